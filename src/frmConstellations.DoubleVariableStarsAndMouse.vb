Imports VALRILINGraphics
Imports VALRILINImage
Imports System.Data.SqlServerCe
Imports System.Drawing.Drawing2D
Imports System.Math

Partial Public Class frmConstellations
    Inherits System.Windows.Forms.Form

    Private Const NO_OBJECT_PRESENT As String = "Object: No object under mouse pointer"

    Private Sub DrawBestDoubleStars(ByVal pRaMin As Double, ByVal pRAMax As Double, ByVal pDecMin As Double, ByVal pDecMax As Double)
        ' These limits are Bytes, so each widened Double is rounded to a whole number when
        ' assigned. With Abs applied, southern values are stored as magnitudes, not signed
        ' degrees.
        Dim limDegMax As Byte
        Dim limDegMin As Byte
        Dim limRAMax As Byte
        Dim limRAMin As Byte
        Dim degs As Integer
        Dim decDec As Double
        Dim magnitude As Double
        Dim name As String
        Dim raDec As Double
        Dim decstatus As String = ""
        Dim calc As New calculations
        name = ""
        magnitude = 0

        Try
            Dim InRange As Boolean
            Dim objChartStruct As AllChartObjectPositions = New AllChartObjectPositions
            Dim objDescription As objectDescription = New objectDescription

            'assume the user does not ant to see any bdouble stars
            BestDoubleStarsCt = 0

            ' decstatus is "-" when the whole range is at or south of 0, "+" when at or north of
            ' 0, and "+/-" when it straddles the equator. It picks which set of declination tests
            ' is used.
            If pDecMin <= 0 And pDecMax <= 0 Then
                decstatus = "-"
            ElseIf pDecMin >= 0 And pDecMax >= 0 Then
                decstatus = "+"
            Else
                decstatus = "+/-"
            End If

            ' When the chart crosses 0h, pRAMax is the evening-side start and pRaMin the
            ' small-hours end. A star passes if its RA is from limRAMax to 24 or from 0 to
            ' limRAMin. For 22.7 and 1.3 that gives 22h to 24h plus 0h to 2h. Both sides get the
            ' half-hour widening.
            If g_span_0hrs Then
                'if min and max dec have the same sign and if they span 0 degrees, then
                'star can be found in 2 separate declination areas. Get max RA for the part of the 
                'graph area from -6 to 0
                If pRAMax <= 0.5 Then
                    limRAMax = 0
                Else
                    limRAMax = pRAMax - 0.5
                End If
                'get the min RA for the part of the graph from 0 to 6
                limRAMin = pRaMin + 0.5
            Else
                'get the max and min RAs for either the + or - dec promixing 0hrs
                limRAMax = pRAMax + 0.5
                ' The half-unit widening is clamped at 0. For 10.2h to 12.8h the limits are 9.7 →
                ' 10 and 13.3 → 13.
                If pRaMin <= 0.5 Then
                    limRAMin = 0
                Else
                    limRAMin = pRaMin - 0.5
                End If
            End If
            'the degrees used to limit the stars to include. Will use the max and min values calculated from the lines used to draw constellation shape
            If pDecMax < 0 Then
                ' Southern limits are stored as positive sizes. limDegMax comes from the
                ' declination nearer 0 and limDegMin from the one further south, so the southern
                ' tests below read |dec| >= limDegMax and <= limDegMin. For -40.2 to -20.3,
                ' limDegMax = 19.8 → 20 and limDegMin = 40.7 → 41.
                limDegMax = Abs(pDecMax + 0.5)
            Else
                limDegMax = pDecMax + 0.5
            End If
            ' Northern example: 20.3 to 40.2 gives limDegMin = 19.8 → 20 and limDegMax = 40.7 →
            ' 41.
            If pDecMin < 0 Then
                limDegMin = Abs(pDecMin - 0.5)
            ElseIf pDecMin <= 0.5 Then
                limDegMin = 0
            Else
                limDegMin = pDecMin - 0.5
            End If

            ' For all double stars
            For Each objDoubleStar As SelteVanDataSet.double_stars_bestRow In lstBestDoubleStars
                InRange = False
                calc.HMStoDecimal(objDoubleStar("ra_hrs").ToString, objDoubleStar("ra_mins"), 0, raDec)
                ' The sign comes from dec_sign, and the tests below check dec_sign with
                ' Abs(decDec) rather than the sign of decDec. A row with 0 degrees therefore still
                ' falls on the side its sign column says.
                If objDoubleStar("dec_sign").ToString = "-" Then
                    degs = 0 - CInt(objDoubleStar("dec_degs").ToString)
                Else
                    degs = objDoubleStar("dec_degs").ToString
                End If

                calc.HMStoDecimal(degs, objDoubleStar("dec_mins"), 0, decDec)
                If objDoubleStar("dec_sign").ToString = "-" Then decDec = -Abs(decDec)
                name = objDoubleStar("name").ToString
                magnitude = objDoubleStar("mag1").ToString
                If decstatus = "-" Or decstatus = "+" Then
                    If g_span_0hrs Then
                        'if the graph crosses the 0hrs ra and the dec lines the same side of 0 (eg both in the +, or both in the - areas).
                        'Just check that the RA and the dec are within limits given the 0 hrs crossing
                        If ((raDec >= limRAMax And raDec <= 24) Or (raDec >= 0 And raDec <= limRAMin)) And _
                        ((objDoubleStar("dec_sign").ToString = "+" And Abs(decDec) >= limDegMin And Abs(decDec) <= limDegMax) Or _
                        (objDoubleStar("dec_sign").ToString = "-" And Abs(decDec) >= limDegMax And Abs(decDec) <= limDegMin)) Then
                            InRange = True
                        End If
                    Else
                        'if the graph doesn't cross the 0hrs, then need to set the RA and then one or other of the max and min decs
                        If (raDec >= limRAMin And raDec <= limRAMax) And _
                            ((objDoubleStar("dec_sign").ToString = "+" And Abs(decDec) >= limDegMin And Abs(decDec) <= limDegMax) Or _
                            (objDoubleStar("dec_sign").ToString = "-" And Abs(decDec) >= limDegMax And Abs(decDec) <= limDegMin)) Then
                            InRange = True
                        End If
                    End If
                Else
                    ' When the range straddles the equator, northern stars are tested from 0 up to
                    ' limDegMax and southern stars by |dec| from 0 up to limDegMin.
                    If g_span_0hrs Then
                        'if the graph crosses the 0hrs ra and the dec lines the same side of 0 (eg both in the +, or both in the - areas).
                        'Just check that the RA and the dec are within limits given the 0 hrs crossing
                        If ((raDec >= limRAMax And raDec <= 24) Or (raDec >= 0 And raDec <= limRAMin)) And _
                        ((objDoubleStar("dec_sign").ToString = "+" And decDec >= 0 And decDec <= limDegMax) Or _
                        (objDoubleStar("dec_sign").ToString = "-" And Abs(decDec) >= 0 And Abs(decDec) <= limDegMin)) Then
                            InRange = True
                        End If
                        'if the graph doesn't cross the 0hrs, then need to set the RA and then one or other of the max and min decs
                    ElseIf (raDec >= limRAMin And raDec <= limRAMax) And _
                            ((objDoubleStar("dec_sign").ToString = "+" And Abs(decDec) >= 0 And Abs(decDec) <= limDegMax) Or _
                            (objDoubleStar("dec_sign").ToString = "-" And Abs(decDec) >= 0 And Abs(decDec) <= limDegMin)) Then
                        InRange = True
                    End If
                End If

                ' Each drawn star is also added to gChartObjPos so that mouse hover can find it.
                ' BestDoubleStarsCt counts only the stars that passed.
                If InRange Then
                    BestDoubleStarsCt = BestDoubleStarsCt + 1
                    DrawConstellationObject("DS", raDec, decDec, objChartStruct.Xpos, objChartStruct.YPos, CType(magnitude, Integer), 0, "")
                    objDescription.SetDescription(objectDescription.objectDescType.DoubleStar, raDec, decDec, objDoubleStar)
                    objChartStruct.description = objDescription.description
                    objChartStruct.descriptionWithBreakOnNotes = objDescription.descriptionWithNotesBreak
                    objChartStruct.ObjType = objectDescription.objectDescType.DoubleStar
                    objChartStruct.RA = objDescription.ra
                    objChartStruct.Dec = objDescription.dec
                    objChartStruct.ID = objDescription.ID
                    gChartObjPos.Add(objChartStruct)
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same RA/Dec box and the same 0h and equator handling as DrawBestDoubleStars. The
    ''' only addition is a brightness filter, with GCVSCt counting the stars drawn.
    ''' </summary>
    Private Sub DrawVariableStars(ByVal pRaMin As Double, ByVal pRAMax As Double, ByVal pDecMin As Double, ByVal pDecMax As Double, ByVal pMagMax As Integer)
        Dim limDegMax As Byte
        Dim limDegMin As Byte
        Dim limRAMax As Byte
        Dim limRAMin As Byte
        Dim degs As Integer
        Dim decDec As Double
        Dim magnitude As Double
        Dim name As String
        Dim raDec As Double
        Dim decstatus As String = ""
        Dim calc As New calculations
        name = ""
        magnitude = 0

        Try
            Dim InRange As Boolean
            Dim objChartStruct As AllChartObjectPositions = New AllChartObjectPositions
            Dim objDescription As objectDescription = New objectDescription

            'assume the user does not want to see any variable stars
            GCVSCt = 0

            If pDecMin <= 0 And pDecMax <= 0 Then
                decstatus = "-"
            ElseIf pDecMin >= 0 And pDecMax >= 0 Then
                decstatus = "+"
            Else
                decstatus = "+/-"
            End If

            If g_span_0hrs Then
                'if min and max dec have the same sign and if they span 0 degrees, then
                'star can be found in 2 separate declination areas. Get max RA for the part of the 
                'graph area from -6 to 0
                If pRAMax <= 0.5 Then
                    limRAMax = 0
                Else
                    limRAMax = pRAMax - 0.5
                End If
                'get the min RA for the part of the graph from 0 to 6
                limRAMin = pRaMin + 0.5
            Else
                'get the max and min RAs for either the + or - dec promixing 0hrs
                limRAMax = pRAMax + 0.5
                If pRaMin <= 0.5 Then
                    limRAMin = 0
                Else
                    limRAMin = pRaMin - 0.5
                End If
            End If
            'the degrees used to limit the stars to include. Will use the max and min values calculated from the lines used to draw constellation shape
            If pDecMax < 0 Then
                limDegMax = Abs(pDecMax + 0.5)
            Else
                limDegMax = pDecMax + 0.5
            End If
            If pDecMin < 0 Then
                limDegMin = Abs(pDecMin - 0.5)
            ElseIf pDecMin <= 0.5 Then
                limDegMin = 0
            Else
                limDegMin = pDecMin - 0.5
            End If


            ' GCVS stars
            For Each objVarStar As SelteVanDataSet.gcvs_starsRow In lstGCVSStars
                magnitude = objVarStar("max_mag").ToString
                ' Lower magnitudes are brighter. Stars whose maximum brightness is fainter than
                ' pMagMax are dropped before any position work.
                If magnitude <= pMagMax Then
                    calc.HMStoDecimal(objVarStar("ra_hrs").ToString, objVarStar("ra_mins"), 0, raDec)
                    If objVarStar("dec_sign").ToString = "-" Then
                        degs = 0 - CInt(objVarStar("dec_degs").ToString)
                    Else
                        degs = objVarStar("dec_degs").ToString
                    End If
                    calc.HMStoDecimal(degs, objVarStar("dec_mins"), 0, decDec)
                    If objVarStar("dec_sign").ToString = "-" Then decDec = -Abs(decDec)
                    InRange = False
                    If decstatus = "-" Or decstatus = "+" Then
                        If g_span_0hrs Then
                            'if the graph crosses the 0hrs ra and the dec lines the same side of 0 (eg both in the +, or both in the - areas).
                            'Just check that the RA and the dec are within limits given the 0 hrs crossing
                            If ((raDec >= limRAMax And raDec <= 24) Or (raDec >= 0 And raDec <= limRAMin)) And _
                            ((objVarStar("dec_sign").ToString = "+" And Abs(decDec) >= limDegMin And Abs(decDec) <= limDegMax) Or _
                            (objVarStar("dec_sign").ToString = "-" And Abs(decDec) >= limDegMax And Abs(decDec) <= limDegMin)) Then
                                InRange = True
                            End If
                        Else
                            'if the graph doesn't cross the 0hrs, then need to set the RA and then one or other of the max and min decs
                            If (raDec >= limRAMin And raDec <= limRAMax) And _
                                ((objVarStar("dec_sign").ToString = "+" And Abs(decDec) >= limDegMin And Abs(decDec) <= limDegMax) Or _
                                (objVarStar("dec_sign").ToString = "-" And Abs(decDec) >= limDegMax And Abs(decDec) <= limDegMin)) Then
                                InRange = True
                            End If
                        End If
                    Else
                        If g_span_0hrs Then
                            'if the graph crosses the 0hrs ra and the dec lines the same side of 0 (eg both in the +, or both in the - areas).
                            'Just check that the RA and the dec are within limits given the 0 hrs crossing
                            If ((raDec >= limRAMax And raDec <= 24) Or (raDec >= 0 And raDec <= limRAMin)) And _
                            ((objVarStar("dec_sign").ToString = "+" And decDec >= 0 And decDec <= limDegMax) Or _
                            (objVarStar("dec_sign").ToString = "-" And Abs(decDec) >= 0 And Abs(decDec) <= limDegMin)) Then
                                InRange = True
                            End If
                            'if the graph doesn't cross the 0hrs, then need to set the RA and then one or other of the max and min decs
                        ElseIf (raDec >= limRAMin And raDec <= limRAMax) And _
                                ((objVarStar("dec_sign").ToString = "+" And Abs(decDec) >= 0 And Abs(decDec) <= limDegMax) Or _
                                (objVarStar("dec_sign").ToString = "-" And Abs(decDec) >= 0 And Abs(decDec) <= limDegMin)) Then
                            InRange = True
                        End If
                    End If
                    If InRange Then
                        GCVSCt = GCVSCt + 1
                        DrawConstellationObject("VS", raDec, decDec, objChartStruct.Xpos, objChartStruct.YPos, CType(magnitude, Integer), 0, "")
                        objDescription.SetDescription(objectDescription.objectDescType.VarStar, raDec, decDec, objVarStar)
                        objChartStruct.description = objDescription.description
                        objChartStruct.descriptionWithBreakOnNotes = objDescription.descriptionWithNotesBreak
                        objChartStruct.ObjType = objectDescription.objectDescType.VarStar
                        objChartStruct.RA = objDescription.ra
                        objChartStruct.Dec = objDescription.dec
                        objChartStruct.ID = objDescription.ID
                        gChartObjPos.Add(objChartStruct)
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    ''' <summary>
    ''' Rows for pConstCode are drawn in list order. Column 1 equal to 1 lifts the pen (move only),
    ''' and any other value draws a line from the previous point. The list order therefore defines
    ''' the figure's path.
    ''' </summary>
    Private Sub DrawConstFigure(ByVal pConstCode As String)
        Dim decFrom, raFrom, raFrom1 As Double
        Dim penFlag As Integer
        Dim Xpos, Ypos As Integer

        Try
            For Each constFig As SelteVanDataSet.constellation_shapesRow In lstConstShapes
                If constFig(0).ToString = pConstCode Then
                    penFlag = constFig(1).ToString
                    raFrom = CDbl(constFig(2).ToString)
                    decFrom = CDbl(constFig(3).ToString)

                    If g_span_0hrs = True Then
                        'due to 0hrs spanning, move every raFrom below 12 hrs from const_shapes up by 24 hrs
                        If raFrom < 12.0 Then
                            raFrom1 = raFrom + 24
                        Else
                            raFrom1 = raFrom
                        End If

                        'now get the pixel position and draw a line
                        Xpos = CInt(g_x_axis_size - (raFrom1 - g_max_ra) * 60 * g_pxls_ra_min + GRID_MARGIN)
                    Else
                        raFrom1 = raFrom
                        Xpos = CInt(g_x_axis_size - (raFrom1 - g_min_ra) * 60 * g_pxls_ra_min + GRID_MARGIN)
                    End If

                    ' Declination grows upward: Y falls as dec rises above g_min_dec, by 60 times
                    ' g_pxls_dec_min per degree.
                    Ypos = CInt(g_y_axis_size + GRID_MARGIN - (decFrom - g_min_dec) * 60 * g_pxls_dec_min)

                    If penFlag = 1 Then
                        'move to
                        drg.VALRILINCurrentX = Xpos
                        drg.VALRILINCurrentY = Ypos
                    Else
                        drg.VALRILINDrawLineTo(bmpChart, Xpos, Ypos, dco.chartConstShapeColour, 1, DashStyle.Solid)
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub starMag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles starMag.KeyPress
        ' Typing is swallowed, so the magnitude can only be changed by picking a listed value.
        e.Handled = True
    End Sub

    Private Sub starMag_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles starMag.SelectedIndexChanged
        Try
            ' Nothing has been drawn yet, so there is nothing to redraw.
            If gCurrConstCode = "" Then Exit Sub
            ' Accepted range is 0 to 11 inclusive. Text that is not a number makes CType throw,
            ' and the Catch shows the same message.
            If CType(starMag.Text, Integer) < 0 Or CType(starMag.Text, Integer) > 11 Then
                MsgBox("Star magnitude must be between 0 and 11")
            Else
                ' The setting is saved before the redraw.
                My.Settings.chartStarMag = CType(starMag.Text, Integer)
                drawConstellation(gCurrConstCode, gCurrConstName, gCurrSpanRA0HrYN, False)
            End If
        Catch ex As Exception
            MsgBox("Star magnitude must be between 0 and 11")
        End Try
    End Sub

    Private Sub picConstVis_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picConstVis.DoubleClick
        Try
            ' Redraws with zoom False, returning to the full constellation view after a zoom.
            drawConstellation(gCurrConstCode, gCurrConstName, gCurrSpanRA0HrYN, False)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub picConstVis_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picConstVis.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Start and end are both set to the press point, so a click without a drag fails
                ' the size test in MouseUp.
                g_zoom_x_start = e.X
                g_zoom_y_start = e.Y
                g_zoom_x_end = e.X
                g_zoom_y_end = e.Y
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub picConstVis_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picConstVis.MouseMove
        Dim calc As New calculations
        Dim raDec, decDec As Double
        Dim deg, mins As Integer
        Dim secs As Double
        Dim lXLow, lXHigh, lYLow, lYHigh As Integer

        Try
            CurrentObject.CurrentObjectConst = ""
            CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.noObject
            CurrentObject.CurrentObjectNbr = ""
            CurrentObject.CurrentObjectNotes = ""

            If g_span_0hrs Then
                ' Inverse of the X formula in DrawConstFigure. When spanning, values past 24h are
                ' wrapped back into 0 to 24.
                raDec = (g_x_axis_size - e.X + GRID_MARGIN) / g_pxls_ra_min
                raDec = (raDec / 60) + g_max_ra
                If raDec >= 24 Then
                    raDec = raDec - 24
                End If
            Else
                raDec = (g_x_axis_size - e.X + GRID_MARGIN) / g_pxls_ra_min
                raDec = raDec / 60 + g_min_ra
            End If
            decDec = (g_y_axis_size - e.Y + GRID_MARGIN) / g_pxls_dec_min
            decDec = decDec / 60 + g_min_dec

            calc.decimalToHMS(raDec, deg, mins, secs)
            currRA.Text = "RA: " & deg.ToString("00") & ":" & mins.ToString("00")
            calc.decimalToHMS(decDec, deg, mins, secs)
            currDec.Text = "Dec: " & If(decDec < 0, "-", "") & Math.Abs(deg).ToString("#00") & ":" & mins.ToString("00")

            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The clean chart is copied into bmpZoomBox on every move, which erases the
                ' previous rubber band. bmpChart itself never carries the rectangle.
                Dim grZoomBox As Graphics = Graphics.FromImage(bmpZoomBox)
                grZoomBox.DrawImage(bmpChart, 0, 0)
                g_zoom_x_end = e.X
                g_zoom_y_end = e.Y
                drg.VALRILINEmptyRectangle(bmpZoomBox, g_zoom_x_start, g_zoom_y_start, e.X - g_zoom_x_start, e.Y - g_zoom_y_start, Color.White, 1)
                picConstVis.Image = bmpZoomBox
                grZoomBox.Dispose()
            End If

            lXLow = e.X - MOUSE_PROXIMITY
            lXHigh = e.X + MOUSE_PROXIMITY
            ' Any object within 6 pixels each way counts as a hit.
            lYLow = e.Y - MOUSE_PROXIMITY
            lYHigh = e.Y + MOUSE_PROXIMITY

            If CheckForMouseObject(lXLow, lXHigh, lYLow, lYHigh) Then
                picConstVis.Cursor = Cursors.Cross
            Else
                picConstVis.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    ''' <summary>
    ''' Scans every plotted object inside the box, and later star hits overwrite earlier ones. The
    ''' scan stops at the first Caldwell, Messier, NGC, Herschel or MyObject hit, so those win over
    ''' stars found afterwards. A Tycho star never replaces an already chosen bright star. If an
    ''' exception occurs before the last assignment, False is returned.
    ''' </summary>
    Private Function CheckForMouseObject(ByVal lxLow As Integer, ByVal lxHigh As Integer, ByVal lyLow As Integer, ByVal lyHigh As Integer) As Boolean
        Dim ObjSelected As Boolean = False
        Dim objType As objectDescription.objectDescType
        'reset the object that is under the mouse
        CurrentObject.CurrentObjectConst = ""
        CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.noObject
        CurrentObject.CurrentObjectNbr = ""
        CurrentObject.CurrentObjectNotes = ""
        CurrentObject.CurrentObjectPositionn = ""
        CurrentObject.CurrentObjectDescription = ""
        CurrentObject.CurrentObjectDescriptionWithBreak = ""
        objType = objectDescription.objectDescType.NoObject

        Try
            currObject.Text = NO_OBJECT_PRESENT
            Dim selectedObject As AllChartObjectPositions = New AllChartObjectPositions
            For Each objPos As AllChartObjectPositions In gChartObjPos
                If objPos.Xpos >= lxLow And objPos.Xpos <= lxHigh And objPos.YPos >= lyLow And objPos.YPos <= lyHigh Then
                    If objType = objectDescription.objectDescType.BrightStar And objPos.ObjType = objectDescription.objectDescType.TychoStar Then
                        Continue For
                    End If
                    ' On a hit, the status bar shows the object's own RA/Dec in place of the
                    ' pointer position set in MouseMove.
                    currObject.Text = "Object: " & objPos.description
                    currRA.Text = "RA: " & objPos.RA
                    currDec.Text = "Dec: " & objPos.Dec
                    objType = objPos.ObjType
                    ObjSelected = True
                    selectedObject = objPos
                    If objPos.ObjType = objectDescription.objectDescType.Caldwell Or objPos.ObjType = objectDescription.objectDescType.Messier Or _
                        objPos.ObjType = objectDescription.objectDescType.MyObject Or objPos.ObjType = objectDescription.objectDescType.NGC Or _
                        objPos.ObjType = objectDescription.objectDescType.Herschel Or objPos.ObjType = objectDescription.objectDescType.MyObject Then
                        Exit For
                    End If
                End If
            Next

            If ObjSelected Then
                Select Case selectedObject.ObjType
                    Case objectDescription.objectDescType.Caldwell
                        CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.caldwell
                    Case objectDescription.objectDescType.Messier
                        CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.messier
                    Case objectDescription.objectDescType.NGC
                        CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.ngc
                    Case objectDescription.objectDescType.BrightStar, objectDescription.objectDescType.TychoStar, _
                        objectDescription.objectDescType.DoubleStar, objectDescription.objectDescType.VarStar, _
                        objectDescription.objectDescType.LX200Star
                        CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.star
                    Case objectDescription.objectDescType.Herschel
                        CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.herschel
                    Case objectDescription.objectDescType.MyObject
                        CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.myobject
                    Case Else
                        CurrentObject.CurrentObjectType = CurrentObject.objectTYpe.noObject
                End Select
                CurrentObject.CurrentObjectNbr = selectedObject.ID
                CurrentObject.CurrentObjectNotes = ""
                CurrentObject.CurrentObjectPositionn = selectedObject.RA & " " & selectedObject.Dec
                CurrentObject.CurrentObjectDescription = selectedObject.description
                CurrentObject.CurrentObjectDescriptionWithBreak = selectedObject.descriptionWithBreakOnNotes
            End If

            CheckForMouseObject = ObjSelected
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Function

    Private Sub picConstVis_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picConstVis.MouseUp
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Zoom happens only after a drag of more than 10 pixels both right and down.
                ' Smaller or reversed drags just restore bmpChart, which removes the rubber band.
                If g_zoom_x_end > g_zoom_x_start + 10 And g_zoom_y_end > g_zoom_y_start + 10 Then
                    currObject.Text = NO_OBJECT_PRESENT
                    drawConstellation(gCurrConstCode, gCurrConstName, gCurrSpanRA0HrYN, True)
                Else
                    picConstVis.Image = bmpChart
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub btnListObjects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListObjects.Click
        Try
            Dim objectList As New frmObjectList
            ' The code and name are set before Show, and the list opens without blocking this
            ' window.
            objectList.constCode = gCurrConstCode
            objectList.constname = gCurrConstName
            objectList.Show()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub btnFindObject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFindObject.Click
        Try
            Dim findObjectForm As New frmFindConstObj
            ' ShowDialog blocks until the finder closes. An empty findObjectConst means no
            ' constellation came back and the grid is left unchanged.
            findObjectForm.ShowDialog()
            If findObjectForm.findObjectConst <> "" Then
                GetAllConstellations(findObjectForm.findObjectConst)
                PopulateConstGrid()
            End If
            findObjectForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub PopulateConstGrid()
        Try
            Dim duConstGrid As New dataUtils

            ' The source is detached before columns are rebuilt. Columns bind by DataPropertyName;
            ' code, span flag and midpoints stay in each row but are hidden.
            DVGConst.DataSource = Nothing
            duConstGrid.initReadOnlyDataViewGrid(DVGConst, True)

            Dim iColumn As Integer
            iColumn = DVGConst.Columns.Add("code", "code")
            DVGConst.Columns(iColumn).DataPropertyName = "code"
            DVGConst.Columns(iColumn).Visible = False
            iColumn = DVGConst.Columns.Add("name", "Constellation")
            DVGConst.Columns(iColumn).DataPropertyName = "name"
            DVGConst.Columns(iColumn).Visible = True
            iColumn = DVGConst.Columns.Add("span_ra_0hr_yn", "span_ra_0hr_yn")
            DVGConst.Columns(iColumn).DataPropertyName = "span_ra_0hr_yn"
            DVGConst.Columns(iColumn).Visible = False
            iColumn = DVGConst.Columns.Add("ra_mid_point", "ra_mid_point")
            DVGConst.Columns(iColumn).DataPropertyName = "ra_mid_point"
            DVGConst.Columns(iColumn).Visible = False
            iColumn = DVGConst.Columns.Add("dec_mid_point", "dec_mid_point")
            DVGConst.Columns(iColumn).DataPropertyName = "dec_mid_point"
            DVGConst.Columns(iColumn).Visible = False

            DVGConst.DataSource = lstConstellations

            ' Columns are sized to the displayed cells first, then the name column is set to fill
            ' the remaining width.
            DVGConst.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells)
            DVGConst.Columns("name").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            DVGConst.Focus()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

End Class
