''' <summary>The main window as the program starts it, and its charts.</summary>
Public Class MainWindowTests

    <Fact>
    Public Sub Start_ListsEveryConstellationAndHidesTheSplash()
        Dim form As frmConstellations = MainWindow()
        Assert.False(form.pbSplash.Visible)
        Dim names = form.DVGConst.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToArray
        Assert.Equal({"Orion", "Andromeda", "Serpens", "Crux"}, names)
    End Sub

    <Fact>
    Public Sub ChoosingAConstellation_DrawsItsChartAndCounts()
        Dim form As frmConstellations = MainWindow()
        ChooseConstellation("ORI")
        Assert.Equal("Bright Stars: 8", form.lblCurrObjBrightStars.Text)
        Assert.Equal("Messier: 3", form.lblCurrObjMessier.Text)
        Assert.True(ChartPixels(form) > 500)
        ' Andromeda spans 0h: its chart runs across the wrap of right ascension.
        ChooseConstellation("AND")
        Assert.Equal("Messier: 3", form.lblCurrObjMessier.Text)
        Assert.Equal("Caldwell: 3", form.lblCurrObjCaldwell.Text)
        Assert.Equal("Bright Stars: 5", form.lblCurrObjBrightStars.Text)
        Assert.True(ChartPixels(form) > 500)
    End Sub

End Class
