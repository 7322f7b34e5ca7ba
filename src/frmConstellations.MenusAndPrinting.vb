' Handles the constellation chart form's grid, button and menu events, and prints a snapshot of
' the form. Grid selection, the filter dialog, the display options, the star magnitude box and the
' colour toggle all redraw through drawConstellation, using the current constellation held in
' gCurrConstCode, gCurrConstName and gCurrSpanRA0HrYN. Print and print preview first copy the
' form's client area into prtFormImage. The shared PrintDocument pd then renders that bitmap in
' pd_PrintPage, scaled or not depending on the fit option. Clicking the visibility picture fills
' and shows a popup for the current object.
Option Strict On
Imports System.Data.SqlServerCe
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports VALRILINImage
Partial Public Class frmConstellations
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One chart object's screen position, its text (with and without note breaks), its type and
    ''' its RA and Dec as strings.
    ''' </summary>
    Private Structure AllChartObjectPositions
        Dim ID As String
        Dim Xpos As Integer
        Dim YPos As Integer
        Dim description As String
        Dim descriptionWithBreakOnNotes As String
        Dim ObjType As objectDescription.objectDescType
        Dim RA As String
        Dim Dec As String
    End Structure

    ''' <summary>
    ''' Reads grid cells by fixed position: 0 code, 1 name, 2 RA 0h span flag, 3 Dec, 4 RA. An empty
    ''' cell value makes ToString throw, which the message box below reports.
    ''' </summary>
    Private Sub DVGConst_RowEnter1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DVGConst.RowEnter
        Dim myConstID As String = ""
        Dim myConstRA As Single
        Dim myConstName As String = ""
        Dim myConstDec As Single
        Dim mySpaninRA0HrYN As String = ""
        Try

            myConstID = DVGConst.Rows(e.RowIndex).Cells(0).Value.ToString
            myConstName = DVGConst.Rows(e.RowIndex).Cells(1).Value.ToString
            mySpaninRA0HrYN = DVGConst.Rows(e.RowIndex).Cells(2).Value.ToString
            myConstDec = Convert.ToSingle(DVGConst.Rows(e.RowIndex).Cells(3).Value.ToString)
            myConstRA = Convert.ToSingle(DVGConst.Rows(e.RowIndex).Cells(4).Value.ToString)
            ' A blank span flag is treated as "N" before it is passed to drawConstellation.
            If mySpaninRA0HrYN = "" Then
                mySpaninRA0HrYN = "N"
            End If
            ' Skips the redraw when the entered row is the constellation already drawn, so
            ' re-entering the same row costs nothing.
            If myConstID <> "" And (gCurrConstCode <> myConstID) Then
                drawConstellation(myConstID, myConstName, mySpaninRA0HrYN, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' The list is reloaded with an empty argument, then the grid is rebuilt from it.
            GetAllConstellations("")
            PopulateConstGrid()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    Private Sub btnMyObjects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMyObjects.Click
        Try
            Dim frm As New frmMyObjects
            frm.Show()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub btnNGCFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNGCFilter.Click
        Try
            Dim frm As New frmNGCFilter
            ' ShowDialog is modal, so the redraw runs only after the filter form closes and picks
            ' up whatever it changed.
            frm.ShowDialog()
            drawConstellation(gCurrConstCode, gCurrConstName, gCurrSpanRA0HrYN, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves every chart display menu item; each click redraws the current
    ''' constellation with the options as they now stand.
    ''' </summary>
    Private Sub MenuOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ShowBrightStars.Click, _
        ShowTycho2Stars.Click, ShowRADecGrid.Click, ShowConstellationBorders.Click, ShowConstellationShapes.Click, _
        ShowNGC.Click, ShowMyObjects.Click, ShowMessier.Click, ShowCaldwell.Click, ShowLX200AlignStars.Click, _
        ShowDoubleStars.Click, ShowVariableStars.Click, _
        ShowBrightStarNames.Click, ShowHerschel400.Click
        Try
            drawConstellation(gCurrConstCode, gCurrConstName, gCurrSpanRA0HrYN, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub starMag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles starMag.Click
        Try
            ' Accepts 0 to 11 inclusive: "11" is saved and redrawn, "12" is rejected here, and
            ' non-numeric text such as "abc" throws in Convert.ToInt32 and reaches the same
            ' message in the Catch.
            If Convert.ToInt32(starMag.Text) < 0 Or Convert.ToInt32(starMag.Text) > 11 Then
                MsgBox("Star magnitude must be between 0 and 11")
                Exit Sub
            Else
                ' The value is stored in settings before the redraw, which therefore draws with
                ' the new magnitude.
                My.Settings.chartStarMag = Convert.ToInt32(starMag.Text)
                drawConstellation(gCurrConstCode, gCurrConstName, gCurrSpanRA0HrYN, False)
            End If
        Catch ex As Exception
            MsgBox("Star magnitude must be between 0 and 11")
        End Try
    End Sub

    Private Sub helpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpAbout.Click
        Try
            frmAbout.Show()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub


    Private Sub HelpDonations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpDonations.Click
        Try
            frmDonation.Show()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub helpWebSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpWebSite.Click
        Try
            Dim hlp As New help
            hlp.InvokeGarvaTiaWebSite()
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub HelpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpHelp.Click
        Try
            ' Process.Start opens the file with the application associated with it; any failure
            ' reports the configured file name.
            Process.Start(My.Settings.HelpFileName)
        Catch ex As Exception
            MessageBox.Show(ex.Message & ". Could not show the pdf file " & My.Settings.HelpFileName, "Unexpected Error")
        End Try
    End Sub
    Private Sub ScalePageToFitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ScalePageToFitToolStripMenuItem.Click
        Try

            ' The checked state is flipped by hand and only read later, in pd_PrintPage, when a
            ' page is rendered.
            ScalePageToFitToolStripMenuItem.Checked = Not ScalePageToFitToolStripMenuItem.Checked


        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try

    End Sub
    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageSetupToolStripMenuItem.Click
        Try
            ' Attaching pd makes the dialog edit pd's page settings; pd_PrintPage reads Landscape
            ' from prtPageSetup.PageSettings.
            prtPageSetup.Document = pd
            prtPageSetup.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try

    End Sub
    Private Sub PrintPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click
        Try
            ' The previous snapshot is disposed before it is replaced, so only one bitmap is held;
            ' the new snapshot is taken before the dialog opens.
            If prtFormImage IsNot Nothing Then prtFormImage.Dispose()
            prtFormImage = GetFormImageForPrinting()

            prtPreview.Document = pd
            prtPreview.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try

    End Sub

    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        Try
            If prtFormImage IsNot Nothing Then prtFormImage.Dispose()
            prtFormImage = GetFormImageForPrinting()
            ' Selection and page range choices are offered, but pd_PrintPage always emits exactly
            ' one page.
            prtDialog.AllowSelection = True
            prtDialog.AllowSomePages = True
            pd.DocumentName = "SelteVan"
            prtDialog.Document = pd
            ' Printing starts only when the user confirms the dialog; on cancel the fresh snapshot
            ' is kept until the next print or preview.
            If prtDialog.ShowDialog = DialogResult.OK Then
                pd.Print()
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the form's client area, pixel for pixel from its top left corner, into a new bitmap
    ''' of the same size. The caller owns the returned bitmap. On any exception a message is shown
    ''' and Nothing is returned.
    ''' </summary>
    Private Function GetFormImageForPrinting() As Bitmap
        Try
            Dim formGraphics As System.Drawing.Graphics = Me.CreateGraphics
            ' The bitmap is created compatible with the form's Graphics, so its resolution matches
            ' the screen's.
            Dim backBuffer As New Bitmap(Me.ClientRectangle.Width, Me.ClientRectangle.Height(), formGraphics)
            Dim backBuffer_Graphics As Graphics = Graphics.FromImage(backBuffer)

            Dim FormHandle As IntPtr
            Dim OffScreenHDC As IntPtr

            ' GDI device contexts are taken from both Graphics objects because BitBlt works on
            ' HDCs, not on Graphics.
            FormHandle = formGraphics.GetHdc()
            OffScreenHDC = backBuffer_Graphics.GetHdc()

            BitBlt(OffScreenHDC, 0, 0, (Me.ClientRectangle.Width), (Me.ClientRectangle.Height()), FormHandle, 0, 0, 13369376)

            ' Each HDC must be released before its Graphics is used or disposed, since GDI+ cannot
            ' draw on a Graphics while its HDC is held.
            formGraphics.ReleaseHdc(FormHandle)
            backBuffer_Graphics.ReleaseHdc(OffScreenHDC)
            formGraphics.Dispose()
            backBuffer_Graphics.Dispose()

            Return backBuffer
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Draws the snapshot at the page origin in one page. With fit checked it is stretched into a
    ''' fixed 1070 by 830 box for landscape, or 830 by 1070 for portrait, whatever the bitmap's own
    ''' aspect ratio. Otherwise it is drawn at its natural size.
    ''' </summary>
    Public Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pd.PrintPage
        Try
            If ScalePageToFitToolStripMenuItem.Checked Then
                If prtPageSetup.PageSettings.Landscape Then

                    e.Graphics.DrawImage(prtFormImage, 0, 0, 1070, 830)

                Else

                    e.Graphics.DrawImage(prtFormImage, 0, 0, 830, 1070)

                End If
            Else
                e.Graphics.DrawImage(prtFormImage, 0, 0)
            End If
            ' Printing always stops after this one page.
            e.HasMorePages = False

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub ShowBlackOnWhite1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub picConstVis_Click(sender As System.Object, e As System.EventArgs) Handles picConstVis.Click
        ' Does nothing when no object is selected. Otherwise it builds a title and picture for the
        ' object type.
        If CurrentObject.CurrentObjectType <> CurrentObject.objectTYpe.noObject Then
            Dim image As Image = Nothing
            Dim messierOrCaldwell As Boolean = False
            Dim nbrstring As String = ""
            Select Case CurrentObject.CurrentObjectType
                Case CurrentObject.objectTYpe.caldwell
                    ' Only Caldwell, Messier and NGC objects fetch an image and set
                    ' messierOrCaldwell. Herschel, planet and star objects get only a title, and
                    ' stars use the bare number as that title.
                    image = img.getImage(CurrentObject.CurrentObjectNbr, imageType.Caldwell)
                    nbrstring = "Caldwell " & CurrentObject.CurrentObjectNbr
                    messierOrCaldwell = True
                Case CurrentObject.objectTYpe.messier
                    image = img.getImage(CurrentObject.CurrentObjectNbr, imageType.Messier)
                    nbrstring = "Messier " & CurrentObject.CurrentObjectNbr
                    messierOrCaldwell = True
                Case CurrentObject.objectTYpe.herschel
                    nbrstring = "Herschel " & CurrentObject.CurrentObjectNbr
                Case CurrentObject.objectTYpe.ngc
                    image = img.getImage(CurrentObject.CurrentObjectNbr, imageType.NGC)
                    nbrstring = "NGC " & CurrentObject.CurrentObjectNbr
                    messierOrCaldwell = True
                Case CurrentObject.objectTYpe.planet
                    nbrstring = "Planet " & CurrentObject.CurrentObjectNbr
                Case CurrentObject.objectTYpe.star
                    nbrstring = CurrentObject.CurrentObjectNbr
            End Select
            frmItemInfoPopup.Text = nbrstring
            ' The popup text is the description, then the position, then the notes, with a blank
            ' line between each.
            frmItemInfoPopup.txtItemInfo.Text = CurrentObject.CurrentObjectDescriptionWithBreak & vbNewLine & vbNewLine & "RA & Dec: " & CurrentObject.CurrentObjectPositionn & vbNewLine & vbNewLine & CurrentObject.CurrentObjectNotes
            If messierOrCaldwell Then
                frmItemInfoPopup.picItemInfo.BackgroundImage = image
            Else
                ' Every type without a fetched image shows the NoImageAvailable resource instead.
                frmItemInfoPopup.picItemInfo.BackgroundImage = My.Resources.NoImageAvailable
            End If
            frmItemInfoPopup.BringToFront()
            ' frmItemInfoPopup is used as a single shared form, so each click replaces its
            ' contents and brings it to the front instead of opening another window.
            frmItemInfoPopup.Show()
            frmItemInfoPopup.BringToFront()

        End If
    End Sub

    Private Sub StartMaximisedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles StartMaximisedToolStripMenuItem.Click
        ' The setting copies the item's checked state as it stands at click time.
        If StartMaximisedToolStripMenuItem.Checked Then
            My.Settings.MaximiseOnStartup = True
        Else
            My.Settings.MaximiseOnStartup = False
        End If
    End Sub

    Private Sub ChartViewblackAndWhiteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles showBlackOnWhite.Click
        Try
            ' The check mark is toggled here, and the chosen dco colour scheme follows it before
            ' the chart is redrawn.
            showBlackOnWhite.Checked = Not showBlackOnWhite.Checked
            If showBlackOnWhite.Checked Then
                dco.setBlackOnWhiteColours()
            Else
                dco.setDefaultColours()
            End If
            drawConstellation(gCurrConstCode, gCurrConstName, gCurrSpanRA0HrYN, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub ShowBlackOnWhite2_Click(sender As Object, e As EventArgs) Handles ShowBlackOnWhite2.Click
        ' The second menu item reuses the handler, so it toggles showBlackOnWhite's check state
        ' rather than its own.
        ChartViewblackAndWhiteToolStripMenuItem_Click(sender, e)
    End Sub
End Class
