Imports System.Drawing.Printing

''' <summary>Print (to the PDF printer queue set up as README says), Start Maximised and Help.</summary>
Public Class PrintAndStartTests

    Private Shared ReadOnly Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ''' <summary>Clicks a menu entry that opens a modal dialog, and answers the dialog with its accept button.</summary>
    Private Shared Sub ClickAndAccept(entry As ToolStripItem, Optional accept As Boolean = True)
        Dim before = Application.OpenForms.Cast(Of Form).ToList
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) Not before.Contains(f))
                                    If dialog Is Nothing Then Return
                                    answer.Stop()
                                    If accept AndAlso dialog.AcceptButton IsNot Nothing Then dialog.AcceptButton.PerformClick() Else dialog.Close()
                                End Sub
        answer.Start()
        entry.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Opens Print Preview from its menu entry and closes it; returns how many pages it showed.</summary>
    Private Shared Function PreviewPages(main As frmConstellations) As Integer
        Dim pages As Integer = -1
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    Dim preview = Application.OpenForms.OfType(Of PrintPreviewDialog).FirstOrDefault
                                    If preview Is Nothing Then Return
                                    answer.Stop()
                                    ' Mono's preview control keeps the pages it shows in page_infos.
                                    preview.PrintPreviewControl.Refresh()
                                    pages = CType(GetType(PrintPreviewControl).GetField("page_infos", Flags).GetValue(preview.PrintPreviewControl), Array).Length
                                    preview.Close()
                                End Sub
        answer.Start()
        main.PrintPreviewToolStripMenuItem.PerformClick()
        Application.DoEvents()
        Return pages
    End Function

    ''' <summary>
    ''' In the order a user takes them, Print Preview shows the window image on one page, Print writes
    ''' it through the default queue, and Print Preview shows the page again.
    ''' </summary>
    <Fact>
    Public Sub PreviewPrintAndPreviewAgain_EachGivesThePage()
        Dim main As frmConstellations = MainWindow()
        Dim folder As String = Environment.GetEnvironmentVariable("SELTEVAN_PDF_DIR")
        If String.IsNullOrEmpty(folder) Then folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ChooseConstellation("CRU")
        Assert.Equal(1, PreviewPages(main))
        Dim image = CType(GetType(frmConstellations).GetField("prtFormImage", Flags).GetValue(main), Bitmap)
        Assert.Equal(main.ClientSize, image.Size)

        Dim started As Date = Date.Now.AddSeconds(-1)
        ClickAndAccept(main.PrintToolStripMenuItem)
        Dim printed As Boolean
        For tries As Integer = 1 To 60
            printed = IO.Directory.Exists(folder) AndAlso IO.Directory.GetFiles(folder, "*.pdf").Any(Function(f) IO.File.GetLastWriteTime(f) >= started AndAlso New IO.FileInfo(f).Length > 0)
            If printed Then Exit For
            Threading.Thread.Sleep(500)
        Next
        Assert.True(printed, "no PDF in " & folder)

        Assert.Equal(1, PreviewPages(main))
    End Sub

    <Fact>
    Public Sub StartMaximised_IsKept_AndTheNextStartOpensMaximised()
        Dim main As frmConstellations = MainWindow()
        main.StartMaximisedToolStripMenuItem.PerformClick()
        Dim nextStart As frmConstellations = Nothing
        Try
            Assert.True(My.Settings.MaximiseOnStartup)
            nextStart = New frmConstellations
            nextStart.Show()
            For wait As Integer = 1 To 20
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            Next
            ' Mono reports the state as Normal; the window manager has given it the whole screen.
            Assert.True(nextStart.Width >= Screen.PrimaryScreen.WorkingArea.Width AndAlso nextStart.Height >= Screen.PrimaryScreen.WorkingArea.Height,
                        "not maximised: " & nextStart.Size.ToString)
        Finally
            nextStart?.Close()
            main.StartMaximisedToolStripMenuItem.PerformClick()
        End Try
        Assert.False(My.Settings.MaximiseOnStartup)
    End Sub

    <Fact>
    Public Sub HelpAbout_ShowsTheProgramsTitleVersionAndDescription()
        Dim main As frmConstellations = MainWindow()
        main.helpAbout.PerformClick()
        Application.DoEvents()
        Assert.True(frmAbout.Visible)
        ' Read from the program that runs: under the tests, the test host.
        Assert.Equal({My.Application.Info.Title, "Version " & My.Application.Info.Version.ToString}, {frmAbout.LabelTitle.Text, frmAbout.LabelVersion.Text})
        Assert.Equal("About " & My.Application.Info.Title, frmAbout.Text)
        frmAbout.OKButton.PerformClick()
        Assert.False(frmAbout.Visible)
    End Sub

End Class
