' Draws the chart frame, the RA and dec grid with its labels, and three star catalogues onto the
' shared bitmap bmpChart, and rebuilds the bitmaps when the form is resized. All drawing goes
' through drg's fill, line and text calls. These calls share state: the axis sizes g_x_axis_size
' and g_y_axis_size, the pixel scales g_pxls_dec_min and g_pxls_ra_min, the RA and dec limits, and
' g_span_0hrs, which marks a window that crosses 0 h so that RA runs from the left edge through 0
' into 23 h. Each star routine resets its own counter, tests every row against the window, draws
' matches with DrawConstellationObject and appends a position and description record to
' gChartObjPos. The resize handler recreates bmpChart and bmpZoomBox at the picture box size, then
' redraws the current constellation through drawConstellation.
Imports SelteVan.SelteVanDataSetTableAdapters
Imports VALRILINGraphics

Partial Public Class frmConstellations
    Inherits System.Windows.Forms.Form

    ' These constants are used for drawing the grid lines and chart objects

    ''' <summary>
    ''' Sub draws the grid lines 
    ''' </summary>
    Private Sub DrawGrid(ByVal pDrawGrid As Boolean)
        ' Paints the frame in a fixed order: refill the four margin strips, outline the grid,
        ' print the corner RA and dec labels, then draw the interior dec and RA lines with their
        ' labels. When pDrawGrid is True the interior lines are dotted and cross the whole grid;
        ' when False only short solid ticks are drawn in the margins.
        Dim lnum As Double
        Dim lnCalcs As New calculations
        Dim lnMaxLines As Integer
        Dim lnhr, lnmin As Integer
        Dim lndsec As Double
        Dim lndecstep As Short
        Dim lnlblVal As Single

        Try
            ' clear off the ra and dec under the grid so that it does not overflow
            drg.VALRILINFillRectangle(bmpChart, 0, 0, bmpChart.Width, GRID_MARGIN, dco.chartBackColour)
            drg.VALRILINFillRectangle(bmpChart, 0, 0, GRID_MARGIN, bmpChart.Height, dco.chartBackColour)
            drg.VALRILINFillRectangle(bmpChart, 0, bmpChart.Height - GRID_MARGIN, bmpChart.Width, GRID_MARGIN, dco.chartBackColour)
            drg.VALRILINFillRectangle(bmpChart, bmpChart.Width - GRID_MARGIN, 0, GRID_MARGIN, bmpChart.Height, dco.chartBackColour)

            ' The border's top-left corner is at (GRID_MARGIN, GRID_MARGIN), so every later line
            ' and label position is offset by GRID_MARGIN from this rectangle.
            drg.VALRILINEmptyRectangle(bmpChart, GRID_MARGIN, GRID_MARGIN, g_x_axis_size, g_y_axis_size, dco.chartRADecLineColour, 1)

            'ra
            If g_span_0hrs Then
                ' In a window that crosses 0 h the left edge shows g_min_ra and the right edge
                ' g_max_ra; each value is printed both above and below the grid, giving four
                ' corner labels.
                drg.VALRILINCurrentX = TEXT_OFF + 26
                drg.VALRILINCurrentY = TEXT_OFF + 18
                lnCalcs.decimalToHMS(g_min_ra, lnhr, lnmin, lndsec)
                ' An hour of 24 is printed as 00 so corner labels stay in the 00 to 23 range; the
                ' same fold is repeated for every corner.
                If lnhr = 24 Then
                    lnhr = 0
                End If
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

                drg.VALRILINCurrentY = TEXT_OFF + 18
                drg.VALRILINCurrentX = GRID_MARGIN + g_x_axis_size - TEXT_OFF
                lnCalcs.decimalToHMS(g_max_ra, lnhr, lnmin, lndsec)
                If lnhr = 24 Then
                    lnhr = 0
                End If
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

                drg.VALRILINCurrentX = TEXT_OFF + 26
                drg.VALRILINCurrentY = g_y_axis_size + GRID_MARGIN + TEXT_OFF
                lnCalcs.decimalToHMS(g_min_ra, lnhr, lnmin, lndsec)
                If lnhr = 24 Then
                    lnhr = 0
                End If
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

                drg.VALRILINCurrentY = g_y_axis_size + GRID_MARGIN + TEXT_OFF
                drg.VALRILINCurrentX = GRID_MARGIN + g_x_axis_size - TEXT_OFF
                lnCalcs.decimalToHMS(g_max_ra, lnhr, lnmin, lndsec)
                If lnhr = 24 Then
                    lnhr = 0
                End If
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)
            Else
                ' Without the wrap the sides are swapped: the larger RA is at the left edge and
                ' the smaller at the right, so RA rises from right to left.
                drg.VALRILINCurrentX = TEXT_OFF + 26
                drg.VALRILINCurrentY = TEXT_OFF + 18
                lnCalcs.decimalToHMS(g_max_ra, lnhr, lnmin, lndsec)
                If lnhr = 24 Then
                    lnhr = 0
                End If
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

                drg.VALRILINCurrentY = TEXT_OFF + 18
                drg.VALRILINCurrentX = GRID_MARGIN + g_x_axis_size - TEXT_OFF
                lnCalcs.decimalToHMS(g_min_ra, lnhr, lnmin, lndsec)
                If lnhr = 24 Then
                    lnhr = 0
                End If
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

                drg.VALRILINCurrentX = TEXT_OFF + 26
                drg.VALRILINCurrentY = g_y_axis_size + GRID_MARGIN + TEXT_OFF
                lnCalcs.decimalToHMS(g_max_ra, lnhr, lnmin, lndsec)
                If lnhr = 24 Then
                    lnhr = 0
                End If
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

                drg.VALRILINCurrentY = g_y_axis_size + GRID_MARGIN + TEXT_OFF
                drg.VALRILINCurrentX = GRID_MARGIN + g_x_axis_size - TEXT_OFF
                lnCalcs.decimalToHMS(g_min_ra, lnhr, lnmin, lndsec)
                If lnhr = 24 Then
                    lnhr = 0
                End If
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

            End If

            ' draw the max and min dec
            drg.VALRILINCurrentX = TEXT_OFF + 8
            ' Dec corner labels use the "00" format, which rounds to whole degrees and pads, so
            ' 23.6 prints as 24 and -5 as -05; the maximum sits at the top edge and the minimum is
            ' raised by TEXT_OFF from the bottom edge.
            drg.VALRILINCurrentY = GRID_MARGIN
            drg.VALRILINPrintText(bmpChart, g_max_dec.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

            drg.VALRILINCurrentX = TEXT_OFF + 8
            drg.VALRILINCurrentY = g_y_axis_size + GRID_MARGIN - TEXT_OFF
            drg.VALRILINPrintText(bmpChart, g_min_dec.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

            drg.VALRILINCurrentX = g_x_axis_size + GRID_MARGIN + TEXT_OFF + 8
            drg.VALRILINCurrentY = GRID_MARGIN
            drg.VALRILINPrintText(bmpChart, g_max_dec.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

            drg.VALRILINCurrentX = g_x_axis_size + GRID_MARGIN + TEXT_OFF + 8
            drg.VALRILINCurrentY = g_y_axis_size + GRID_MARGIN - TEXT_OFF
            drg.VALRILINPrintText(bmpChart, g_min_dec.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

            'draw the dec lines
            If Int(Math.Abs(g_max_dec - g_min_dec)) >= 15 Then
                ' A dec span of 15 degrees or more gets a line every 5 degrees, and a narrower
                ' span gets one every degree; for example, 30 down to 10 is a span of 20 and a
                ' step of 5.
                lndecstep = 5
            Else
                lndecstep = 1
            End If

            ' Convert.ToInt32 rounds to the nearest integer (halves to even), so 30 to 10 gives
            ' 20/5 = 4 lines; labels count down from g_max_dec because the top edge is the larger
            ' dec.
            lnMaxLines = Convert.ToInt32(Math.Abs(g_max_dec - g_min_dec) / lndecstep)
            lnlblVal = Convert.ToSingle(g_max_dec)
            'this formula calculates point on xdiff therefore length of decimal minutes is 1/60 therefore the pixels_100 * decimal minutes
            For lnum = 1 To lnMaxLines
                ' Each line lies lnum steps below the top border, where one step is lndecstep*60
                ' arc minutes times g_pxls_dec_min pixels per minute; in the example the lines are
                ' labelled 25, 20, 15 and 10.
                drg.VALRILINCurrentY = Convert.ToInt32(GRID_MARGIN + (lnum * ((lndecstep * 60) * (g_pxls_dec_min))))
                ' A line that lands on or past the bottom border is skipped along with its labels,
                ' so lnlblVal is lowered only for lines that are drawn.
                If drg.VALRILINCurrentY < g_y_axis_size + GRID_MARGIN Then
                    If pDrawGrid Then
                        ' The dotted line starts in the left margin at TEXT_OFF + 33 and runs 5
                        ' pixels past the right border, the same extents the solid ticks cover in
                        ' the other branch.
                        drg.VALRILINDrawLine(bmpChart, TEXT_OFF + 33, drg.VALRILINCurrentY, GRID_MARGIN + g_x_axis_size + 5, drg.VALRILINCurrentY, dco.chartRADecLineColour, 1, Drawing2D.DashStyle.Dot)
                    Else
                        drg.VALRILINDrawLine(bmpChart, TEXT_OFF + 33, drg.VALRILINCurrentY, GRID_MARGIN, drg.VALRILINCurrentY, dco.chartRADecLineColour, 1, Drawing2D.DashStyle.Solid)
                        drg.VALRILINDrawLine(bmpChart, GRID_MARGIN + g_x_axis_size, drg.VALRILINCurrentY, GRID_MARGIN + g_x_axis_size + 5, drg.VALRILINCurrentY, dco.chartRADecLineColour, 1, Drawing2D.DashStyle.Solid)
                    End If
                    

                    lnlblVal -= lndecstep

                    drg.VALRILINCurrentX = TEXT_OFF + 8
                    ' Label positions use 58 rather than 60 minutes per degree, so each label sits
                    ' lnum*lndecstep*2*g_pxls_dec_min pixels above its line, an offset that grows
                    ' further down the chart.
                    drg.VALRILINCurrentY = Convert.ToInt32(GRID_MARGIN + (lnum * ((lndecstep * 58) * (g_pxls_dec_min))))
                    drg.VALRILINPrintText(bmpChart, lnlblVal.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

                    drg.VALRILINCurrentX = g_x_axis_size + GRID_MARGIN + TEXT_OFF + 8
                    drg.VALRILINCurrentY = Convert.ToInt32(GRID_MARGIN + (lnum * ((lndecstep * 58) * (g_pxls_dec_min))))
                    drg.VALRILINPrintText(bmpChart, lnlblVal.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)
                End If
            Next

            'draw the ra lines
            Dim lnramins As Short = 30
            ' RA lines are spaced 30 minutes apart, or 15 when the window is under 3.5 hours wide;
            ' with the wrap the width is measured across 0 h, so g_max_ra 22 and g_min_ra 1 give
            ' 24 - 22 + 1 = 3 hours, a 15-minute step and 3/0.25 = 12 intervals.
            If g_span_0hrs Then
                If (24 - g_max_ra) + g_min_ra < 3.5 Then
                    lnramins = 15
                End If
                lnMaxLines = Convert.ToInt32((24 - g_max_ra + g_min_ra) / (lnramins / 60))
                ' The label starts from the left-edge value, which is g_min_ra when wrapped and
                ' g_max_ra otherwise, and is lowered by one step for each line.
                lnlblVal = Convert.ToSingle(g_min_ra)
            Else
                If g_max_ra - g_min_ra < 3.5 Then
                    lnramins = 15
                End If
                lnMaxLines = Convert.ToInt32((g_max_ra - g_min_ra) / (lnramins / 60))
                lnlblVal = Convert.ToSingle(g_max_ra)
            End If


            ' Only interior lines are drawn; lnum stops at lnMaxLines - 1 because both edges lie
            ' on the border and already carry corner labels, so the 12-interval example draws 11
            ' lines.
            For lnum = 1 To lnMaxLines - 1
                ' X is lnum steps of lnramins RA minutes times g_pxls_ra_min pixels per minute,
                ' measured right of the left border.
                drg.VALRILINCurrentX = Convert.ToInt32(GRID_MARGIN + (lnum * ((lnramins) * (g_pxls_ra_min))))
                If pDrawGrid Then
                    drg.VALRILINDrawLine(bmpChart, drg.VALRILINCurrentX, GRID_MARGIN, drg.VALRILINCurrentX, g_y_axis_size + GRID_MARGIN, dco.chartRADecLineColour, 1, Drawing2D.DashStyle.Dot)
                Else
                    ' Without the grid, one tick runs from the top border up to TEXT_OFF + 33 and
                    ' another runs 5 pixels down from the bottom border.
                    drg.VALRILINDrawLine(bmpChart, drg.VALRILINCurrentX, GRID_MARGIN, drg.VALRILINCurrentX, TEXT_OFF + 33, dco.chartRADecLineColour, 1, Drawing2D.DashStyle.Solid)
                    drg.VALRILINCurrentY = GRID_MARGIN + g_y_axis_size
                    drg.VALRILINDrawLine(bmpChart, drg.VALRILINCurrentX, GRID_MARGIN + g_y_axis_size, drg.VALRILINCurrentX, GRID_MARGIN + g_y_axis_size + 5, dco.chartRADecLineColour, 1, Drawing2D.DashStyle.Solid)
                End If

                If g_span_0hrs Then
                    ' The step is subtracted before the label is formatted, so the first interior
                    ' line shows the left-edge value minus one step. A negative value is folded
                    ' back by 24: starting at 1.0 with 15-minute steps, the fourth line shows 0:00
                    ' and the fifth reaches -0.25, which becomes 23.75 and prints 23:45.
                    lnlblVal = Convert.ToSingle(lnlblVal - (lnramins / 60))
                    If lnlblVal < 0 Then
                        lnlblVal = (24 - System.Math.Abs(lnlblVal))
                    End If
                Else
                    lnlblVal = Convert.ToSingle(lnlblVal - (lnramins / 60))
                End If
                lnCalcs.decimalToHMS(lnlblVal, lnhr, lnmin, lndsec)
                drg.VALRILINCurrentY = TEXT_OFF + 18
                ' The same HH:MM label is printed above and below the grid, shifted left of its
                ' line by TEXT_OFF.
                drg.VALRILINCurrentX = Convert.ToInt32(GRID_MARGIN + (lnum * ((lnramins) * (g_pxls_ra_min))) - TEXT_OFF)
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)

                drg.VALRILINCurrentX = Convert.ToInt32(GRID_MARGIN + (lnum * ((lnramins) * (g_pxls_ra_min))) - TEXT_OFF)
                drg.VALRILINCurrentY = g_y_axis_size + GRID_MARGIN + TEXT_OFF
                drg.VALRILINPrintText(bmpChart, lnhr.ToString("00") & ":" & lnmin.ToString("00"), drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartRADecLineColour, My.Settings.ChartAxisLabelsFont)
            Next
        Catch ex As Exception
            ' A failure shows the message and the method name; anything already drawn stays on
            ' bmpChart and the remaining lines are not drawn.
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every size change of the form: the chart and zoom-box bitmaps are recreated at the
    ''' picture box's current size, and the current constellation, if one is set, is drawn again
    ''' onto the new chart bitmap.
    ''' </summary>
    Private Sub frmConstellations_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' A zero width would make the Bitmap constructor throw, so in that case the old
            ' bitmaps are kept unchanged.
            If picConstVis.Width = 0 Then Return

            ' if the form is resized then resize the chart; the old bitmaps are released, once
            ' the picture box no longer shows them
            picConstVis.Image = Nothing
            ' The graphics object draws onto the old chart bitmap, so it is disposed before that
            ' bitmap; this method does not create a new one.
            If bmpChartGraphics IsNot Nothing Then bmpChartGraphics.Dispose()
            If bmpChart IsNot Nothing Then bmpChart.Dispose()
            bmpChart = New Bitmap(picConstVis.Width, picConstVis.Height)

            'clear picture drawing area
            If bmpZoomBox IsNot Nothing Then bmpZoomBox.Dispose()
            ' The zoom-box bitmap takes its size from bmpChart, so the two always match after a
            ' resize.
            bmpZoomBox = New Bitmap(bmpChart.Width, bmpChart.Height)

            ' An empty gCurrConstCode means no constellation is current, and nothing is drawn onto
            ' the new bitmap.
            If gCurrConstCode <> "" Then
                drawConstellation(gCurrConstCode, gCurrConstName, gCurrSpanRA0HrYN, False)
            End If

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

    End Sub

#Region "Draw Objects"

    ''' <summary>
    ''' Draws LX 200 stars within the bounds
    ''' </summary>
    Private Sub DrawLX200AlignStars(ByVal pRaMin As Double, ByVal pRAMax As Double, ByVal pDecMin As Double, ByVal pDecMax As Double, _
                              ByVal pMagMax As Integer, ByVal pAllLX200Stars As Boolean, ByVal pLX200AlignStars As Boolean)
        ' Plots LX200 rows that are marked for alignment, lie strictly inside the RA and dec
        ' window and have a magnitude no greater than pMagMax. Each drawn star gets a GUIDE
        ' symbol, a text label to its right and a record in gChartObjPos, and LX200StarsCt counts
        ' them. Columns 0 and 8 form the label, 1 and 2 hold RA hours and minutes, 4 and 5 dec
        ' degrees and minutes, and 6 the magnitude.
        Dim calcs As New calculations
        Dim lx200_dec_min As Integer
        Dim star_Ra, star_Dec, star_Mag As Double
        Dim objStarLabel As String
        Dim StarAlign As Boolean
        Dim objChartStruct As New AllChartObjectPositions
        Dim objDesc As New objectDescription
        Dim lx200star As SelteVanDataSet.lx200_starsRow

        star_Ra = 0.0
        lx200_dec_min = 0
        star_Dec = 0.0
        objStarLabel = ""
        star_Mag = 0.0

        Try
            ' The counter is reset on every call, so it counts only the stars drawn in this pass.
            LX200StarsCt = 0

            'loop through each star and draw those within the bounds
            For Each lx200star In lstLX200Stars
                ' RA is built from whole hours and minutes with zero seconds; for example, 5 h 30
                ' m gives 5.5 hours.
                calcs.HMStoDecimal(Convert.ToInt32(lx200star.Item(1).ToString), Convert.ToInt32(lx200star.Item(2)), 0, star_Ra)
                ' The dec sign is held in its own column and is applied to the degrees before
                ' conversion, and to the result, as 0 degrees cannot carry it.
                If lx200star.Item("dec_sign").ToString = "-" Then
                    lx200_dec_min = -(Convert.ToInt32(lx200star.Item(4).ToString))
                Else
                    lx200_dec_min = Convert.ToInt32(lx200star.Item(4).ToString)
                End If
                calcs.HMStoDecimal(lx200_dec_min, Convert.ToInt32(lx200star.Item(5)), 0, star_Dec)
                ' For example, 0 degrees 30 minutes with sign "-" converts to 0.5 and is then
                ' forced to -0.5.
                If lx200star.Item("dec_sign").ToString = "-" Then star_Dec = -Math.Abs(star_Dec)

                objStarLabel = lx200star.Item(0).ToString & " (" & lx200star.Item(8).ToString & ")"
                star_Mag = Convert.ToDouble(lx200star.Item(6).ToString)
                ' Only the text "1" in align_yn marks an alignment star; any other value counts as
                ' not aligned.
                If lx200star.Item("align_yn").ToString = "1" Then
                    StarAlign = True
                Else
                    StarAlign = False
                End If
                'draw the stars
                If g_span_0hrs And ((star_Ra > pRAMax And star_Ra < 24) Or (star_Ra < pRaMin And star_Ra >= 0)) And (star_Dec > pDecMin And star_Dec < pDecMax) And star_Mag <= pMagMax Or _
                    Not g_span_0hrs And (star_Ra > pRaMin And star_Ra < pRAMax) And (star_Dec > pDecMin And star_Dec < pDecMax) And star_Mag <= pMagMax Then
                    ' The enclosing test relies on And binding tighter than Or, which gives two
                    ' alternatives. A wrapped window accepts RA above pRAMax up to 24 or below
                    ' pRaMin down to 0, so with 22 and 1 a star at 23.5 or 0.5 passes and one at
                    ' 12 fails; a plain window accepts RA strictly between pRaMin and pRAMax.
                    ' Stars that pass but are not alignment stars are not drawn.
                    If StarAlign Then
                        ' The label is placed TEXT_OFF to the right of objChartStruct.Xpos and
                        ' YPos as they stand after DrawConstellationObject returns.
                        DrawConstellationObject("GUIDE", star_Ra, star_Dec, objChartStruct.Xpos, objChartStruct.YPos, Convert.ToInt32(star_Mag), 0, "")
                        drg.VALRILINCurrentX = objChartStruct.Xpos + TEXT_OFF
                        drg.VALRILINCurrentY = objChartStruct.YPos
                        drg.VALRILINPrintText(bmpChart, "LX ALIGN: " & objStarLabel, drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartObjectTextColour, My.Settings.chartObjectFont)
                        objDesc.SetDescription(objectDescription.objectDescType.LX200Star, star_Ra, star_Dec, lx200star)
                        objChartStruct.description = objDesc.description
                        objChartStruct.descriptionWithBreakOnNotes = objDesc.descriptionWithNotesBreak
                        objChartStruct.ObjType = objectDescription.objectDescType.LX200Star
                        objChartStruct.RA = objDesc.ra
                        objChartStruct.Dec = objDesc.dec
                        objChartStruct.ID = objDesc.ID
                        gChartObjPos.Add(objChartStruct)
                        LX200StarsCt = LX200StarsCt + 1
                    End If
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Draws bright stars within the bounds
    ''' </summary>
    Private Sub DrawBrightStars(ByVal pRaMin As Double, ByVal pRAMax As Double, ByVal pDecMin As Double, ByVal pDecMax As Double, ByVal pMagMax As Integer)
        ' Plots bright-star rows inside a window widened by about half an hour of RA and half a
        ' degree of dec, drawing each as a "BS" symbol with an optional name. Each star is
        ' recorded in gChartObjPos and counted in BrightestStarsCt. The window is first reduced to
        ' whole-number Byte bounds, so the per-star tests compare against integers.
        Dim star_Ra, star_Dec As Double
        Dim decSign As String
        Dim calcs As New calculations
        Dim objStarLabel As String = ""
        Dim inRange As Boolean
        Dim decstatus As String = ""
        Dim decMaxPos, decMinPos As Byte
        Dim raMaxPos, raMinPos As Byte
        Dim starMagnitude As Double
        Dim objStarname As String = ""
        Dim objChartStruct As New AllChartObjectPositions
        Dim objDesc As New objectDescription
        Dim star As SelteVanDataSet.brightest_starsRow

        Try
            BrightestStarsCt = 0

            'get all stars within 0.5 of these boundaries and plot them this prevents stars at the edges of the chart 
            'not to be cut off
            If pDecMin <= 0 And pDecMax <= 0 Then
                ' decstatus selects the form of the dec test used below: "-" when both limits are
                ' at or below 0 (including both being 0), "+" when both are at or above 0, and
                ' "+/-" when the window straddles the equator.
                decstatus = "-"
            ElseIf pDecMin >= 0 And pDecMax >= 0 Then
                decstatus = "+"
            Else
                decstatus = "+/-"
            End If


            If g_span_0hrs Then
                ' In the wrapped case the chart covers RA from pRAMax up to 24 and from 0 up to
                ' pRaMin. The widening therefore lowers pRAMax by 0.5 and raises pRaMin by 0.5
                ' before rounding. The 0.5 check keeps the argument to CByte non-negative, because
                ' a value that rounds below zero is outside the Byte range and raises an
                ' OverflowException.
                If pRAMax <= 0.5 Then
                    raMaxPos = 0
                Else
                    ' For example, pRAMax 22.3 becomes 21.8 and rounds to 22, and pRaMin 1.4
                    ' becomes 1.9 and rounds to 2.
                    raMaxPos = CByte(pRAMax - 0.5)
                End If
                raMinPos = CByte(pRaMin + 0.5)
            Else
                ' Without the wrap the window runs from pRaMin to pRAMax, and both ends are pushed
                ' outward by 0.5 before CByte rounds to the nearest integer (halves to even);
                ' pRaMin 5.2 and pRAMax 7.8 give 5 and 8.
                raMaxPos = CByte(pRAMax + 0.5)
                If pRaMin <= 0.5 Then
                    raMinPos = 0
                Else
                    raMinPos = CByte(pRaMin - 0.5)
                End If

            End If

            ' A Byte holds no sign, so the dec bounds are stored as magnitudes. For a southern top
            ' edge the 0.5 is added before the absolute value is taken: pDecMax -10.2 gives
            ' |-9.7|, which rounds to 10, so on a southern chart decMaxPos is the smaller
            ' magnitude.
            If pDecMax < 0 Then
                decMaxPos = CByte(Math.Abs(pDecMax + 0.5))
            Else
                decMaxPos = CByte(pDecMax + 0.5)
            End If

            ' The bottom edge moves 0.5 further south, so pDecMin -30.2 gives 30.7, which rounds
            ' to 31. A northern bottom edge of 0.5 or less becomes 0, so CByte never receives a
            ' negative value.
            If pDecMin < 0 Then
                decMinPos = CByte(Math.Abs(pDecMin - 0.5))
            ElseIf pDecMin <= 0.5 Then
                decMinPos = 0
            Else
                decMinPos = CByte(pDecMin - 0.5)
            End If

            'loop through each star and draw those within the bounds
            For Each star In lstBrightestStars

                inRange = False
                starMagnitude = Convert.ToDouble(star.Item("vis_mag"))
                ' When names are off, objStarname keeps whatever value it already had, but it is
                ' never printed.
                If ShowBrightStarNames.Checked Then
                    objStarname = star.Item("common_name").ToString
                    If objStarname = "" Then
                        objStarname = star.Item("bayer_name").ToString
                    End If
                End If
                ' RA comes from whole hours and minutes with no seconds; dec is read directly as
                ' decimal degrees, and a dec of exactly 0 counts as positive.
                calcs.HMStoDecimal(Convert.ToInt32(star.Item("ra_hrs").ToString), Convert.ToInt32(star.Item("ra_mins").ToString), 0, star_Ra)
                star_Dec = Convert.ToDouble(star.Item("dec").ToString)
                If star_Dec >= 0 Then
                    decSign = "+"
                Else
                    decSign = "-"
                End If

                ' In a one-sided window |dec| is compared against magnitude bounds: northern stars
                ' need decMinPos ≤ |dec| ≤ decMaxPos, and southern stars need decMaxPos ≤ |dec| ≤
                ' decMinPos, so with bounds 10 and 31 a star at -20 passes. The clause for the
                ' other hemisphere has its bounds in reverse order and matches only if both bounds
                ' round to the same value.
                If decstatus = "-" Or decstatus = "+" Then
                    If g_span_0hrs Then
                        ' Wrapped windows accept RA from raMaxPos up to 24 or from 0 up to
                        ' raMinPos, both inclusive; bounds of 22 and 2 admit 23.5 and 1.5 but not
                        ' 12.
                        If (star_Ra >= raMaxPos And star_Ra <= 24 Or star_Ra >= 0 And star_Ra <= raMinPos) And _
                        (decSign = "+" And System.Math.Abs(star_Dec) >= decMinPos And System.Math.Abs(star_Dec) <= (decMaxPos) Or decSign = "-" And System.Math.Abs(star_Dec) >= decMaxPos And System.Math.Abs(star_Dec) <= decMinPos) Then
                            inRange = True
                        End If
                    Else
                        If star_Ra >= raMinPos And star_Ra <= raMaxPos And (decSign = "+" And System.Math.Abs(star_Dec) >= decMinPos And System.Math.Abs(star_Dec) <= (decMaxPos) Or decSign = "-" And System.Math.Abs(star_Dec) >= decMaxPos And System.Math.Abs(star_Dec) <= decMinPos) Then
                            inRange = True
                        End If
                    End If
                Else
                    ' A window that crosses the equator measures each hemisphere from 0: northern
                    ' stars up to decMaxPos and southern stars up to decMinPos in magnitude. For
                    ' pDecMin -5.3 and pDecMax 8.1 these bounds are 6 and 9, so stars at -5.9 and
                    ' 8.4 both pass.
                    If g_span_0hrs Then
                        If (star_Ra >= raMaxPos And star_Ra <= 24 Or star_Ra >= 0 And star_Ra <= raMinPos) And _
                        (decSign = "+" And star_Dec >= 0 And star_Dec <= decMaxPos Or decSign = "-" And System.Math.Abs(star_Dec) >= 0 And System.Math.Abs(star_Dec) <= (decMinPos)) Then
                            inRange = True
                        End If
                    Else
                        If star_Ra >= raMinPos And star_Ra <= raMaxPos And (decSign = "+" And System.Math.Abs(star_Dec) >= 0 And System.Math.Abs(star_Dec) <= decMaxPos Or decSign = "-" And System.Math.Abs(star_Dec) >= 0 And System.Math.Abs(star_Dec) <= decMinPos) Then
                            inRange = True
                        End If

                    End If

                End If

                If inRange = True Then
                    'draw the stars
                    objStarLabel = "BS"
                    ' Convert.ToInt32 rounds the magnitude with halves to even, so 2.5 is passed
                    ' as 2 and 3.5 as 4.
                    DrawConstellationObject(objStarLabel, star_Ra, star_Dec, objChartStruct.Xpos, objChartStruct.YPos, Convert.ToInt32(starMagnitude), 0, "")
                    objDesc.SetDescription(objectDescription.objectDescType.BrightStar, star_Ra, star_Dec, star)
                    objChartStruct.description = objDesc.description
                    objChartStruct.descriptionWithBreakOnNotes = objDesc.descriptionWithNotesBreak
                    objChartStruct.ObjType = objectDescription.objectDescType.BrightStar
                    objChartStruct.RA = objDesc.ra
                    objChartStruct.Dec = objDesc.dec
                    objChartStruct.ID = objDesc.ID
                    gChartObjPos.Add(objChartStruct)
                    If ShowBrightStarNames.Checked Then
                        ' The name is printed at the position held in objChartStruct after the
                        ' symbol has been drawn.
                        drg.VALRILINPrintText(bmpChart, objStarname, objChartStruct.Xpos, objChartStruct.YPos, dco.chartObjectTextColour, My.Settings.chartStarNameFont)
                    End If
                    BrightestStarsCt = BrightestStarsCt + 1
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' Draws TYCHO stars within the bounds
    ''' </summary>
    Private Sub DrawTychoStars(ByVal pRaMin As Double, ByVal pRAMax As Double, ByVal pDecMin As Double, ByVal pDecMax As Double, ByVal pMagMax As Integer)
        ' Uses the same windowing and range tests as DrawBrightStars, applied to Tycho-2 rows,
        ' with two differences: rows are first filtered by VT magnitude strictly below pMagMax,
        ' and RA is read in degrees and converted to hours. Matches are drawn with the "BS"
        ' symbol, recorded as TychoStar in gChartObjPos and counted in TychoStarsCt.
        Dim star_Ra, star_Dec As Double
        Dim decSign As String
        Dim calcs As New calculations
        Dim objStarLabel As String = ""
        Dim inRange As Boolean
        Dim decstatus As String = ""
        Dim decMaxPos, decMinPos As Byte
        Dim raMaxPos, raMinPos As Byte
        Dim starMagnitude As Double
        Dim objStarname As String = ""
        Dim objChartStruct As New AllChartObjectPositions
        Dim objDesc As New objectDescription
        Dim star As Tycho2DataSet.TYCHO2Row

        Try
            TychoStarsCt = 0

            'get all stars within 0.5 of these boundaries and plot them this prevents stars at the edges of the chart 
            'not to be cut off
            If pDecMin <= 0 And pDecMax <= 0 Then
                decstatus = "-"
            ElseIf pDecMin >= 0 And pDecMax >= 0 Then
                decstatus = "+"
            Else
                decstatus = "+/-"
            End If


            If g_span_0hrs Then
                If pRAMax <= 0.5 Then
                    raMaxPos = 0
                Else
                    raMaxPos = CByte(pRAMax - 0.5)
                End If
                raMinPos = CByte(pRaMin + 0.5)
            Else
                raMaxPos = CByte(pRAMax + 0.5)
                If pRaMin <= 0.5 Then
                    raMinPos = 0
                Else
                    raMinPos = CByte(pRaMin - 0.5)
                End If

            End If

            If pDecMax < 0 Then
                decMaxPos = CByte(Math.Abs(pDecMax + 0.5))
            Else
                decMaxPos = CByte(pDecMax + 0.5)
            End If

            If pDecMin < 0 Then
                decMinPos = CByte(Math.Abs(pDecMin - 0.5))
            ElseIf pDecMin <= 0.5 Then
                decMinPos = 0
            Else
                decMinPos = CByte(pDecMin - 0.5)
            End If

            'loop through each star and draw those within the bounds
            For Each star In lstTychoStars

                inRange = False
                starMagnitude = Convert.ToDouble(star.Item("VT"))
                ' The magnitude test is strict, so with pMagMax 9 a star of VT 9.0 is skipped;
                ' only rows that pass are converted and range-tested.
                If starMagnitude < pMagMax Then
                    ' One hour of RA is 15 degrees, so an RA of 90 degrees gives 6 hours.
                    star_Ra = Convert.ToDouble(star.Item("RA")) / 15 'convert to hrs
                    star_Dec = Convert.ToDouble(star.Item("Dec"))
                    If star_Dec >= 0 Then
                        decSign = "+"
                    Else
                        decSign = "-"
                    End If

                    If decstatus = "-" Or decstatus = "+" Then
                        If g_span_0hrs Then
                            If (star_Ra >= raMaxPos And star_Ra <= 24 Or star_Ra >= 0 And star_Ra <= raMinPos) And _
                            (decSign = "+" And System.Math.Abs(star_Dec) >= decMinPos And System.Math.Abs(star_Dec) <= (decMaxPos) Or decSign = "-" And System.Math.Abs(star_Dec) >= decMaxPos And System.Math.Abs(star_Dec) <= decMinPos) Then
                                inRange = True
                            End If
                        Else
                            If star_Ra >= raMinPos And star_Ra <= raMaxPos And (decSign = "+" And System.Math.Abs(star_Dec) >= decMinPos And System.Math.Abs(star_Dec) <= (decMaxPos) Or decSign = "-" And System.Math.Abs(star_Dec) >= decMaxPos And System.Math.Abs(star_Dec) <= decMinPos) Then
                                inRange = True
                            End If
                        End If
                    Else
                        If g_span_0hrs Then
                            If (star_Ra >= raMaxPos And star_Ra <= 24 Or star_Ra >= 0 And star_Ra <= raMinPos) And _
                            (decSign = "+" And star_Dec >= 0 And star_Dec <= decMaxPos Or decSign = "-" And System.Math.Abs(star_Dec) >= 0 And System.Math.Abs(star_Dec) <= (decMinPos)) Then
                                inRange = True
                            End If
                        Else
                            If star_Ra >= raMinPos And star_Ra <= raMaxPos And (decSign = "+" And System.Math.Abs(star_Dec) >= 0 And System.Math.Abs(star_Dec) <= decMaxPos Or decSign = "-" And System.Math.Abs(star_Dec) >= 0 And System.Math.Abs(star_Dec) <= decMinPos) Then
                                inRange = True
                            End If

                        End If

                    End If

                    If inRange = True Then
                        'draw the stars
                        DrawConstellationObject("BS", star_Ra, star_Dec, objChartStruct.Xpos, objChartStruct.YPos, Convert.ToInt32(starMagnitude), 0, "")
                        objDesc.SetDescription(objectDescription.objectDescType.TychoStar, star_Ra, star_Dec, star)
                        objChartStruct.description = objDesc.description
                        objChartStruct.descriptionWithBreakOnNotes = objDesc.descriptionWithNotesBreak
                        objChartStruct.ObjType = objectDescription.objectDescType.TychoStar
                        objChartStruct.RA = objDesc.ra
                        objChartStruct.Dec = objDesc.dec
                        objChartStruct.ID = objDesc.ID
                        gChartObjPos.Add(objChartStruct)
                        If ShowBrightStarNames.Checked Then
                            drg.VALRILINPrintText(bmpChart, objStarname, objChartStruct.Xpos, objChartStruct.YPos, dco.chartObjectTextColour, My.Settings.chartStarNameFont)
                        End If
                        TychoStarsCt = TychoStarsCt + 1
                    End If

                End If

            Next

        Catch ex As Exception
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub
#End Region

End Class
