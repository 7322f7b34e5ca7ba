' The tests share the program's default forms and its database files, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The program's main window, loaded once as the program loads it, and ways to work it.</summary>
Public Module TestSetup

    ''' <summary>
    ''' The tests run in the test host's AppDomain, whose base folder is not the one the build put the
    ''' databases in: DataDirectory points the connection strings there.
    ''' </summary>
    Public Sub UseBuildFolder()
        AppDomain.CurrentDomain.SetData("DataDirectory", IO.Path.GetDirectoryName(GetType(TestSetup).Assembly.Location))
    End Sub

    Public Function MainWindow() As frmConstellations
        UseBuildFolder()
        If Not frmConstellations.Visible Then
            frmConstellations.Show()
            Application.DoEvents()
        End If
        Return frmConstellations
    End Function

    ''' <summary>Enters the grid row of a constellation, as a click on it does.</summary>
    Public Sub ChooseConstellation(code As String)
        Dim grid As DataGridView = MainWindow().DVGConst
        For Each row As DataGridViewRow In grid.Rows
            If row.Cells(0).Value.ToString = code Then grid.CurrentCell = row.Cells(1)
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Runs one of the window's event handlers as its event does.</summary>
    Public Sub Raise(handler As String, e As EventArgs)
        Dim form As frmConstellations = MainWindow()
        form.GetType.GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form.picConstVis, e})
        Application.DoEvents()
    End Sub

    Public Function Mouse(x As Integer, y As Integer, Optional button As MouseButtons = MouseButtons.None) As MouseEventArgs
        Return New MouseEventArgs(button, 1, x, y, 0)
    End Function

    ''' <summary>Where the chart put the first object whose description starts with prefix.</summary>
    Public Function PlottedAt(prefix As String) As Point
        Dim form As frmConstellations = MainWindow()
        Dim flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public
        For Each pos As Object In CType(form.GetType.GetField("gChartObjPos", flags).GetValue(form), ArrayList)
            Dim t As Type = pos.GetType
            If t.GetField("description", flags).GetValue(pos).ToString.StartsWith(prefix) Then
                Return New Point(CInt(t.GetField("Xpos", flags).GetValue(pos)), CInt(t.GetField("YPos", flags).GetValue(pos)))
            End If
        Next
        Throw New InvalidOperationException(prefix & " is not on the chart")
    End Function

    ''' <summary>
    ''' Takes a step as the user does and answers each message box it shows with OK; returns their
    ''' messages, so that an error a handler reports fails the test instead of waiting for the user.
    ''' </summary>
    Public Function MessagesWhile(userStep As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim answer As New Timer With {.Interval = 200}
        AddHandler answer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType.Name = "MessageBoxForm").ToList
                                        shown.Add(box.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(box).ToString)
                                        box.Close()
                                    Next
                                End Sub
        answer.Start()
        Try
            userStep()
        Finally
            answer.Stop()
        End Try
        Return shown
    End Function

    ''' <summary>How many pixels of the chart differ from its background colour.</summary>
    Public Function ChartPixels(form As frmConstellations) As Integer
        Dim back As Integer = form.bmpChart.GetPixel(0, 0).ToArgb
        Dim count As Integer
        For x As Integer = 0 To form.bmpChart.Width - 1 Step 2
            For y As Integer = 0 To form.bmpChart.Height - 1 Step 2
                If form.bmpChart.GetPixel(x, y).ToArgb <> back Then count += 1
            Next
        Next
        Return count
    End Function

End Module
