' A settings dialog for filtering NGC catalogue rows. On load it copies stored My.Settings values
' into radio-button pairs, category check boxes, two sliders and their "exclude unknown" boxes.
' The estimate button writes the controls back to My.Settings, then counts how many rows of
' frmConstellations.lstNGC pass NGC.ChkNGClFilter and shows that count and its percentage. The two
' slider handlers keep each slider's caption in step with the chosen direction. Every routine
' catches its own exceptions and reports them in a message box together with the routine's name.
Imports System.Windows.Forms
Public Class frmNGCFilter

    Private Sub frmNGCFilter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            loadAllSettings()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub CmdEstimateNGCTotal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEstimateNGCTotal.Click
        Try
            Cursor.Current = Cursors.WaitCursor

            ' Saving comes before counting, so the stored settings match what the dialog shows
            ' when the count is taken.
            saveAllSettings()
            showFilterEffect()

            Cursor.Current = Cursors.Default

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try

    End Sub
    Private Sub loadAllSettings()
        Try
            ' The on/off state is stored as one Boolean, which is mapped onto whichever of the two
            ' radio buttons matches it.
            If My.Settings.NGCFilter_on Then
                RgNGCFilterOn.Checked = True
            Else
                RgNGCFilterOff.Checked = True
            End If
            chkGalaxy.Checked = My.Settings.NGCFilter_galaxy
            chkGlob.Checked = My.Settings.NGCFilter_globCluster
            chkremarkbale.Checked = My.Settings.NGCFilter_remarkable
            chkOpenCluster.Checked = My.Settings.NGCFilter_openCluster
            chkPlanetaryNeb.Checked = My.Settings.NGCFilter_planetaryNeb
            chkveryremarkable.Checked = My.Settings.NGCFilter_veryRemarkable
            chkNebulae.Checked = My.Settings.NGCFilter_Nebulae
            chkStars.Checked = My.Settings.NGCFilter_Stars
            chkMagnificent.Checked = My.Settings.NGCFilter_magnificent
            chkOther.Checked = My.Settings.NGCFilter_other
            chkUnknown.Checked = My.Settings.NGCFilter_unknown

            ' Only the exact string "DIMMER" selects rgNGCBrightLeast; "BRIGHTER", an empty string
            ' or any other value selects rgNGCBrightMost.
            If My.Settings.NGCFilter_magThresholdDirection = "DIMMER" Then
                rgNGCBrightLeast.Checked = True
            Else
                rgNGCBrightMost.Checked = True
            End If

            ' The direction radio is set before the slider, so a ValueChanged raised by this
            ' assignment builds its caption from the loaded direction rather than the previous
            ' one.
            sldNGCBrightness.Value = My.Settings.NGCFilter_magThresholdValue
            ChkExcludeUnknownBrightness.Checked = My.Settings.NGCFilter_excludeUnknownMag

            ' Only "BIGGER" selects rgNGCSizeLeast; any other stored value falls through to
            ' rgNGCSizeMost.
            If My.Settings.NGCFilter_sizeThresholdDirection = "BIGGER" Then
                rgNGCSizeLeast.Checked = True
            Else
                rgNGCSizeMost.Checked = True
            End If

            SldNGCSize.Value = My.Settings.NGCFilter_sizeThresholdValue
            ChkExcludeUnknownSize.Checked = My.Settings.NGCFilter_excludeUnknownSize

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    Private Sub saveAllSettings()
        Try
            If RgNGCFilterOn.Checked = True Then
                My.Settings.NGCFilter_on = True
            Else
                My.Settings.NGCFilter_on = False
            End If
            My.Settings.NGCFilter_galaxy = chkGalaxy.Checked
            My.Settings.NGCFilter_globCluster = chkGlob.Checked
            My.Settings.NGCFilter_remarkable = chkremarkbale.Checked
            My.Settings.NGCFilter_openCluster = chkOpenCluster.Checked
            My.Settings.NGCFilter_planetaryNeb = chkPlanetaryNeb.Checked
            My.Settings.NGCFilter_veryRemarkable = chkveryremarkable.Checked
            My.Settings.NGCFilter_Nebulae = chkNebulae.Checked
            My.Settings.NGCFilter_Stars = chkStars.Checked
            My.Settings.NGCFilter_magnificent = chkMagnificent.Checked
            My.Settings.NGCFilter_other = chkOther.Checked
            My.Settings.NGCFilter_unknown = chkUnknown.Checked

            ' These are the exact strings that loadAllSettings compares against, so a save
            ' followed by a load brings back the same radio choice.
            If rgNGCBrightLeast.Checked Then
                My.Settings.NGCFilter_magThresholdDirection = "DIMMER"
            Else
                My.Settings.NGCFilter_magThresholdDirection = "BRIGHTER"
            End If

            My.Settings.NGCFilter_magThresholdValue = sldNGCBrightness.Value
            My.Settings.NGCFilter_excludeUnknownMag = ChkExcludeUnknownBrightness.Checked

            If rgNGCSizeLeast.Checked Then
                My.Settings.NGCFilter_sizeThresholdDirection = "BIGGER"
            Else
                My.Settings.NGCFilter_sizeThresholdDirection = "SMALLER"
            End If

            My.Settings.NGCFilter_sizeThresholdValue = SldNGCSize.Value
            My.Settings.NGCFilter_excludeUnknownSize = ChkExcludeUnknownSize.Checked

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    Private Sub showFilterEffect()
        Try
            Dim k As Integer = 0
            Dim x As Integer = 0

            Dim classNGC As New NGC

            ' x is the denominator for the percentage; if the list is empty, k / x is 0 / 0 in
            ' Double arithmetic, which gives NaN.
            x = frmConstellations.lstNGC.Count

            For Each r As SelteVanDataSet.ngc2000Row In frmConstellations.lstNGC
                ' DBNull magnitude and diameter values are passed to the filter as 0, so an
                ' unknown value reaches ChkNGClFilter the same way as a real zero.
                If classNGC.ChkNGClFilter(r("description").ToString, Convert.ToSingle(If(IsDBNull(r("magnitude")), 0, r("magnitude"))), Convert.ToSingle(If(IsDBNull(r("diameter")), 0, r("diameter"))), r("type").ToString) = True Then
                    k = k + 1
                End If
            Next

            txtEstimateTotal.Text = k.ToString
            ' VB's / operator yields a Double and Int truncates it. For example, k = 37 and x =
            ' 200 gives 0.185 × 100 = 18.5, which is shown as 18.
            txtEstimatePcnt.Text = Convert.ToString(Int(k / x * 100))

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub sldNGCBrightness_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldNGCBrightness.Scroll

    End Sub

    Private Sub sldNGCBrightness_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldNGCBrightness.ValueChanged
        Try

            ' The caption wording depends on which direction radio is checked when the slider
            ' value changes; it is refreshed only from this event.
            If rgNGCBrightLeast.Checked = True Then
                txtNGCBrightness.Text = "Dimmer than Mag " & sldNGCBrightness.Value.ToString
            Else
                txtNGCBrightness.Text = "Brighter than Mag " & sldNGCBrightness.Value.ToString
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub


    Private Sub SldNGCSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SldNGCSize.ValueChanged
        Try

            If rgNGCSizeLeast.Checked = True Then
                ' Size captions give the slider value in arc seconds, and the direction is read
                ' from rgNGCSizeLeast at the time of the change.
                txtNGCSize.Text = "Bigger than " & SldNGCSize.Value.ToString & " Arc Secs"
            Else
                txtNGCSize.Text = "Smaller than " & SldNGCSize.Value.ToString & " Arc Secs"
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub


End Class
