''' <summary>The chart jobs of the main window, through the handlers as the program wires them.</summary>
Public Class ChartJobTests

    <Fact>
    Public Sub DisplayOption_TurnsItsLayerOffAndGreysItsCount()
        Dim form As frmConstellations = MainWindow()
        ChooseConstellation("CRU")
        Dim before As Integer = ChartPixels(form)
        form.ShowConstellationShapes.PerformClick()
        form.ShowCaldwell.PerformClick()
        Application.DoEvents()
        Try
            Assert.True(form.lblCurrObjCaldwell.Font.Italic)
            Assert.False(form.lblCurrObjCaldwell.Enabled)
            Assert.True(ChartPixels(form) < before)
        Finally
            form.ShowConstellationShapes.PerformClick()
            form.ShowCaldwell.PerformClick()
        End Try
        Assert.True(form.lblCurrObjCaldwell.Enabled)
        Assert.Equal("Caldwell: 3", form.lblCurrObjCaldwell.Text)
    End Sub

    <Fact>
    Public Sub StarMagnitude_RedrawsToTheLimitAndKeepsIt()
        Dim form As frmConstellations = MainWindow()
        ChooseConstellation("ORI")
        form.starMag.SelectedItem = "4"
        Application.DoEvents()
        Dim few As String = form.lblCurrObjTychoStars.Text
        Assert.Equal(4, My.Settings.chartStarMag)
        form.starMag.SelectedItem = "10"
        Application.DoEvents()
        Assert.Equal(10, My.Settings.chartStarMag)
        Assert.NotEqual(few, form.lblCurrObjTychoStars.Text)
    End Sub

    <Fact>
    Public Sub Pointer_ShowsPositionAndTheObjectUnderIt_AndAClickShowsItsDetails()
        Dim form As frmConstellations = MainWindow()
        ChooseConstellation("ORI")
        Raise("picConstVis_MouseMove", Mouse(3, 3))
        Assert.StartsWith("RA: 0", form.currRA.Text)
        Assert.Equal(Cursors.Default, form.picConstVis.Cursor)
        Dim m42 As Point = PlottedAt("M42")
        Raise("picConstVis_MouseMove", Mouse(m42.X, m42.Y))
        Assert.StartsWith("Object: M42", form.currObject.Text)
        Assert.Equal(Cursors.Cross, form.picConstVis.Cursor)
        Raise("picConstVis_Click", EventArgs.Empty)
        Assert.Equal("Messier 42", frmItemInfoPopup.Text)
        Assert.Contains("RA & Dec: ", frmItemInfoPopup.txtItemInfo.Text)
        Assert.Equal(64, frmItemInfoPopup.picItemInfo.BackgroundImage.Width)
        ' A star has no picture lookup: it shows the no-image picture.
        Dim rigel As Point = PlottedAt("Star Name: Rigel")
        Raise("picConstVis_MouseMove", Mouse(rigel.X, rigel.Y))
        Raise("picConstVis_Click", EventArgs.Empty)
        Assert.Equal(My.Resources.NoImageAvailable.Width, frmItemInfoPopup.picItemInfo.BackgroundImage.Width)
        frmItemInfoPopup.Hide()
    End Sub

    <Fact>
    Public Sub Zoom_DrawsTheDraggedBox_AndDoubleClickRestores()
        Dim form As frmConstellations = MainWindow()
        For Each code As String In {"ORI", "AND"}
            ChooseConstellation(code)
            Dim whole As String = form.lblCurrObjTychoStars.Text
            Dim centre As New Point(form.picConstVis.Width \ 2, form.picConstVis.Height \ 2)
            Raise("picConstVis_MouseDown", Mouse(centre.X - 60, centre.Y - 60, MouseButtons.Left))
            Raise("picConstVis_MouseMove", Mouse(centre.X + 60, centre.Y + 60, MouseButtons.Left))
            Raise("picConstVis_MouseUp", Mouse(centre.X + 60, centre.Y + 60, MouseButtons.Left))
            Assert.NotEqual(whole, form.lblCurrObjTychoStars.Text)
            Raise("picConstVis_DoubleClick", EventArgs.Empty)
            Assert.Equal(whole, form.lblCurrObjTychoStars.Text)
        Next
        ' A box from just east of Mirach (1h 10m) across 0h keeps Mirach, as a bright and a Tycho-2 star.
        Dim mirach As Point = PlottedAt("Star Name: Mirach"), alpheratz As Point = PlottedAt("Star Name: Alpheratz")
        Raise("picConstVis_MouseDown", Mouse(mirach.X - 10, mirach.Y - 20, MouseButtons.Left))
        Raise("picConstVis_MouseMove", Mouse(alpheratz.X + 60, alpheratz.Y + 20, MouseButtons.Left))
        Raise("picConstVis_MouseUp", Mouse(alpheratz.X + 60, alpheratz.Y + 20, MouseButtons.Left))
        Try
            PlottedAt("Star Name: Mirach")
            PlottedAt("Tycho-2 Star, Vis. Mag: 2.05")
        Finally
            Raise("picConstVis_DoubleClick", EventArgs.Empty)
        End Try
    End Sub

    ''' <summary>Mintaka lies 18' south of the equator: each catalogue plots it there, and the pointer reads it so.</summary>
    <Fact>
    Public Sub JustSouthOfTheEquator_IsPlottedAndReadSouth()
        Dim form As frmConstellations = MainWindow()
        form.ShowLX200AlignStars.PerformClick()
        Try
            ChooseConstellation("ORI")
            Dim star As Point = PlottedAt("Star Name: Mintaka")
            Assert.Equal(star.Y, PlottedAt("LX200 Align Star Mintaka").Y)
            Raise("picConstVis_MouseMove", Mouse(star.X, star.Y))
            Assert.Equal("Dec: -00:18", form.currDec.Text)
        Finally
            form.ShowLX200AlignStars.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub BlackOnWhite_BothEntriesSwitchTheChartAndBack()
        Dim form As frmConstellations = MainWindow()
        ChooseConstellation("SER")
        form.showBlackOnWhite.PerformClick()
        Application.DoEvents()
        Assert.Equal(Color.White.ToArgb, form.bmpChart.GetPixel(1, 1).ToArgb)
        form.ShowBlackOnWhite2.PerformClick()
        Application.DoEvents()
        Assert.Equal(Color.Black.ToArgb, form.bmpChart.GetPixel(1, 1).ToArgb)
    End Sub

    <Fact>
    Public Sub Resize_RedrawsAtTheNewSize()
        Dim form As frmConstellations = MainWindow()
        ChooseConstellation("ORI")
        form.Size = New Size(form.Width + 120, form.Height + 80)
        Application.DoEvents()
        Assert.Equal(form.picConstVis.Size, form.bmpChart.Size)
        Assert.True(ChartPixels(form) > 500)
    End Sub

End Class
