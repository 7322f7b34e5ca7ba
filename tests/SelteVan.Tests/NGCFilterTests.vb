''' <summary>The NGC filter: its form, its estimate and the rules of NGC.ChkNGClFilter.</summary>
Public Class NGCFilterTests

    ''' <summary>
    ''' Both window steps below run through MessagesWhile, so any message box a handler shows is
    ''' answered and fails the test through Assert.Empty instead of blocking the run.
    ''' </summary>
    <Fact>
    Public Sub Estimate_CountsTheNGCObjectsOfTheOneTypeKept_AndTheChartDrawsOnlyThose()
        Dim main As frmConstellations = MainWindow()
        Try
            ' The tick runs on the UI message loop and polls every 100 ms until the filter window
            ' exists, then works it as a user would, so the test needs no second thread.
            Dim check As New Timer With {.Interval = 100}
            Dim estimate As String = ""
            AddHandler check.Tick, Sub()
                                       Dim filter = Application.OpenForms.OfType(Of frmNGCFilter).FirstOrDefault
                                       If filter Is Nothing Then Return
                                       check.Stop()
                                       filter.RgNGCFilterOn.Checked = True
                                       ' Every type box except galaxies is cleared, so the
                                       ' estimate counts one type only.
                                       For Each box In {filter.chkGlob, filter.chkOpenCluster, filter.chkPlanetaryNeb, filter.chkNebulae, filter.chkStars, filter.chkOther, filter.chkUnknown}
                                           box.Checked = False
                                       Next
                                       filter.chkGalaxy.Checked = True
                                       filter.CmdEstimateNGCTotal.PerformClick()
                                       ' The total and the percentage are joined by a space: 3
                                       ' kept of 15 seeded objects gives 3/15 = 20 percent, read
                                       ' as "3 20".
                                       estimate = filter.txtEstimateTotal.Text & " " & filter.txtEstimatePcnt.Text
                                       filter.Close()
                                   End Sub
            ' NGC 2024's magnitude is blank in the catalogue: it is drawn, and so are the objects after it.
            ChooseConstellation("ORI")
            Assert.Empty(MessagesWhile(AddressOf main.ShowNGC.PerformClick))
            ' The label counts the NGC objects drawn for the current constellation, so it shows
            ' the filter's effect on the chart.
            Assert.Equal("NGC: 5", main.lblCurrObjNGC.Text)
            ChooseConstellation("AND")
            Assert.Equal("NGC: 4", main.lblCurrObjNGC.Text)
            ' The timer starts just before the click, so its ticks are already running when the
            ' filter window appears.
            check.Start()
            Assert.Empty(MessagesWhile(AddressOf main.btnNGCFilter.PerformClick))
            Application.DoEvents()
            ' Three of the fifteen seeded NGC objects are galaxies; two of them lie in Andromeda.
            Assert.Equal("3 20", estimate)
            ' Closing the window leaves the filter on, and the Andromeda count falls from 4 to its
            ' 2 galaxies.
            Assert.True(My.Settings.NGCFilter_on)
            Assert.Equal("NGC: 2", main.lblCurrObjNGC.Text)
        Finally
            ' Reset puts the filter settings back to their defaults for later tests, and a second
            ' click on ShowNGC matches the one above.
            My.Settings.Reset()
            MessagesWhile(AddressOf main.ShowNGC.PerformClick)
        End Try
    End Sub

    <Fact>
    Public Sub FilterRules_HoldAsWritten()
        ' ChkNGClFilter takes description, magnitude, size and type and returns whether the object
        ' is kept; it reads My.Settings on each call, so each change below takes effect at once.
        Dim ngc As New NGC
        Try
            My.Settings.NGCFilter_on = False
            My.Settings.NGCFilter_galaxy = False
            ' With the filter off, even a galaxy whose type box is cleared is kept.
            Assert.True(ngc.ChkNGClFilter("", 30, 0, "GX"))
            My.Settings.NGCFilter_on = True
            Assert.False(ngc.ChkNGClFilter("", 9, 5, "GX"))
            My.Settings.NGCFilter_galaxy = True
            My.Settings.NGCFilter_openCluster = False
            Assert.True(ngc.ChkNGClFilter("", 9, 5, "GX"))
            Assert.False(ngc.ChkNGClFilter("", 9, 5, "OC"))

            ' Earlier settings stay in force, so each later case must also pass them: galaxy kept,
            ' open cluster dropped. With a threshold of 10, BRIGHTER drops 11, while DIMMER drops
            ' 9 and keeps 11.
            My.Settings.NGCFilter_magThresholdValue = 10
            My.Settings.NGCFilter_magThresholdDirection = "BRIGHTER"
            Assert.False(ngc.ChkNGClFilter("", 11, 5, "GX"))
            My.Settings.NGCFilter_magThresholdDirection = "DIMMER"
            Assert.False(ngc.ChkNGClFilter("", 9, 5, "GX"))
            Assert.True(ngc.ChkNGClFilter("", 11, 5, "GX"))

            ' With a size threshold of 5, BIGGER drops 3, while SMALLER drops 6 and keeps 3.
            My.Settings.NGCFilter_sizeThresholdValue = 5
            My.Settings.NGCFilter_sizeThresholdDirection = "BIGGER"
            Assert.False(ngc.ChkNGClFilter("", 11, 3, "GX"))
            My.Settings.NGCFilter_sizeThresholdDirection = "SMALLER"
            Assert.False(ngc.ChkNGClFilter("", 11, 6, "GX"))
            Assert.True(ngc.ChkNGClFilter("", 11, 3, "GX"))

            ' Unknown magnitude or size is 0: kept unless excluded.
            Assert.True(ngc.ChkNGClFilter("", 0, 0, "GX"))
            My.Settings.NGCFilter_excludeUnknownMag = True
            Assert.False(ngc.ChkNGClFilter("", 0, 3, "GX"))
            My.Settings.NGCFilter_excludeUnknownSize = True
            Assert.False(ngc.ChkNGClFilter("", 11, 0, "GX"))

            ' Leading marks grade a description: "!!!", "!!" and "!" (also as in "!,"). Clearing a
            ' grade's setting drops descriptions of that grade, and a description with no marks is
            ' still kept.
            My.Settings.NGCFilter_magnificent = False
            Assert.False(ngc.ChkNGClFilter("!!! eeB", 11, 3, "GX"))
            Assert.True(ngc.ChkNGClFilter("!! vB", 11, 3, "GX"))
            My.Settings.NGCFilter_veryRemarkable = False
            Assert.False(ngc.ChkNGClFilter("!! vB", 11, 3, "GX"))
            My.Settings.NGCFilter_remarkable = False
            Assert.False(ngc.ChkNGClFilter("!, vB", 11, 3, "GX"))
            Assert.True(ngc.ChkNGClFilter("vB", 11, 3, "GX"))
        Finally
            My.Settings.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub Decode_ReadsADescriptionWithDoubleOrLeadingSpacesAsWithOne()
        ' MainWindow points DataDirectory at the build folder and loads the program before any
        ' decode runs.
        MainWindow()
        Dim ngc As New NGC, type As String = "", plain As String = "", spaced As String = ""
        ngc.GetNGCDecodes("GX", type, "pB S", plain)
        Assert.Contains("small", plain)
        For Each description In {"pB  S", " pB S"}
            ngc.GetNGCDecodes("GX", type, description, spaced)
            ' Type code GX must decode to "Galaxy", and the spaced descriptions must give the same
            ' text as "pB S".
            Assert.Equal({"Galaxy", plain}, {type, spaced})
        Next
    End Sub

    ''' <summary>
    ''' From no saved settings, the filter's settings saved and read back as an exit and the next start
    ''' do: a criterion left at its default keeps it, and one the user saved keeps its value through a
    ''' start that leaves it.
    ''' </summary>
    <Fact>
    Public Sub FilterSettings_KeepTheirDefaultsAndSavedValuesAcrossStarts()
        ' No saved settings: the file the last save wrote is removed.
        My.Settings.Save()
        ' The newest user.config under local application data is taken as the file the save just
        ' wrote; deleting it lets Reload start from defaults.
        Dim saved = New IO.DirectoryInfo(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)).GetFiles("user.config", IO.SearchOption.AllDirectories)
        saved.OrderBy(Function(f) f.LastWriteTimeUtc).Last.Delete()
        My.Settings.Reload()
        Try
            My.Settings.NGCFilter_on = True
            ' Two save-and-reload rounds stand for an exit and the next start, done twice.
            For start As Integer = 1 To 2
                My.Settings.Save()
                My.Settings.Reload()
            Next
            ' The size direction is never set here, so "BIGGER" is its default surviving both
            ' rounds.
            Assert.Equal("BIGGER", My.Settings.NGCFilter_sizeThresholdDirection)
            Assert.True(My.Settings.NGCFilter_on)
        Finally
            My.Settings.Reset()
        End Try
    End Sub

End Class
