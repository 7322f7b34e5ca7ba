Imports System.Data.SqlServerCe
Imports VALRILINGraphics.drawGraphics
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Partial Public Class frmConstellations
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Width and height minus 100 assume this 50-pixel margin on each side.
    ''' </summary>
    Private Const GRID_MARGIN As Integer = 50
    Private Const TEXT_OFF As Integer = 12  'when drawing the text for an object the x co-ord has to be be offset to place the text neatly with the object. Depends onthe font size!!

    ''' <summary>
    ''' Draw the requested Messier objects for the given constellation.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DrawMessierObjects(ByVal p_const_code As String)
        'p_const_code = constellation code to identify the Messier objects
        Dim oCalc As New calculations
        ' decMin receives the RA in decimal hours and decSex the dec in decimal degrees.
        Dim decMin, decSex As Double            'decimal representation of ra and dec
        Dim messierNo As String                 'the Messier nbr
        Dim chartObjPos As New frmConstellations.AllChartObjectPositions
        Dim lstDescr As New objectDescription
        'messier data row
        Dim messierDataRow As SelteVanDataSet.messierRow
        ' Any exception ends the whole loop, for example a blank RA or dec field failing
        ' Convert.ToInt32. Later matching rows are then not drawn and MessierCt keeps the count so
        ' far.
        Try
            'clear the Messier count for the given constellation
            MessierCt = 0

            'now cycle thru. the list of M objects that matches the constellation and draw them
            For Each messierDataRow In lstMessier
                ' Column 2 carries the constellation code. Column 1 is passed as the object type
                ' and column 0 is the Messier number.
                If messierDataRow.item(2).ToString = p_const_code Then
                    'convert ra and dec to decimal
                    oCalc.HMStoDecimal(Convert.ToInt32(messierDataRow.item(4).ToString), _
                                       Convert.ToInt32(messierDataRow.item(5)), _
                                         0, _
                                        decMin)
                    ' Seconds are passed as 0, so positions use only hours or degrees and minutes.
                    oCalc.HMStoDecimal(Convert.ToInt32(messierDataRow.item(6).ToString), _
                                       Convert.ToInt32(messierDataRow.item(7)), _
                                       0, _
                                        decSex)
                    messierNo = messierDataRow.item(0).ToString
                    ' This fills Xpos and YPos through ByRef, and the label placement and the
                    ' recorded position below depend on them, so it must come first.
                    DrawConstellationObject(messierDataRow.item(1).ToString, _
                                                decMin, _
                                                decSex, _
                                                chartObjPos.Xpos, _
                                                chartObjPos.YPos)

                    'print the Messier object nbr.
                    drg.VALRILINCurrentX = chartObjPos.Xpos + TEXT_OFF
                    ' The label starts TEXT_OFF pixels right of the symbol at the same y. An
                    ' object at (400, 300) is labelled at (412, 300).
                    drg.VALRILINCurrentY = chartObjPos.YPos

                    drg.VALRILINPrintText(bmpChart, _
                                     "M" & messierNo, _
                                     drg.VALRILINCurrentX, _
                                     drg.VALRILINCurrentY, _
                                     dco.chartObjectTextColour, _
                                     My.Settings.chartObjectFont)

                    '****************
                    'retain the objects' RA, Dec,  Cat Nbr and description
                    lstDescr.SetDescription(objectDescription.objectDescType.Messier, _
                                            decMin, _
                                            decSex, _
                                            messierDataRow)
                    ' lstDescr is shared by every row, so its fields are copied out right after
                    ' SetDescription, before the next row overwrites them.
                    chartObjPos.description = lstDescr.description
                    chartObjPos.descriptionWithBreakOnNotes = lstDescr.descriptionWithNotesBreak
                    chartObjPos.ObjType = objectDescription.objectDescType.Messier
                    chartObjPos.RA = lstDescr.ra
                    chartObjPos.Dec = lstDescr.dec
                    chartObjPos.ID = lstDescr.ID
                    'record the object drawing position on the chart
                    gChartObjPos.Add(chartObjPos)
                    ' Counts only objects drawn for this constellation. It is reset at the start
                    ' of each call.
                    MessierCt = MessierCt + 1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Draw the requested Personal objects for the given constellation
    ''' </summary>
    ''' <param name="p_const_code">Constellation identifier</param>
    ''' <remarks></remarks>
    Private Sub DrawMyObjects(ByVal p_const_code As String)
        Dim oCalc As New calculations
        Dim decMin, decSex As Double
        Dim catNbr As String
        Dim chartObjPos As New frmConstellations.AllChartObjectPositions
        Dim lstDescr As New objectDescription
        'row
        Dim prsrow As myObjectsDataSet.best_objectsRow
        ' As with the other lists, an exception in any row stops the loop, and MyObjectCt keeps
        ' the count so far.
        Try
            'clear the Personal object count for the given constellation
            MyObjectCt = 0
            'now cycle thru. the list of personal objects that matches the constellation and draw them
            For Each prsrow In lstMyObjects
                ' Matched by column name. Unlike the catalogue lists, the seconds of RA and dec
                ' are used here.
                If prsrow.Item("const_code").ToString = p_const_code Then
                    'convert ra and dec to decimal
                    oCalc.HMStoDecimal(Convert.ToInt32(prsrow.Item("ra_hrs").ToString), _
                                       Convert.ToInt32(prsrow.Item("ra_mins")), _
                                       Convert.ToInt32(prsrow.Item("ra_secs")), _
                                       decMin)
                    oCalc.HMStoDecimal(Convert.ToInt32(prsrow.Item("dec_degs").ToString), _
                                       Convert.ToInt32(prsrow.Item("dec_mins")), _
                                       Convert.ToInt32(prsrow.Item("dec_secs")), _
                                       decSex)
                    catNbr = prsrow.Item("ID").ToString
                    DrawConstellationObject(prsrow.Item("type").ToString, _
                                                     decMin, _
                                                     decSex, _
                                                     chartObjPos.Xpos, _
                                                     chartObjPos.YPos)
                    'print the personal object name text
                    drg.VALRILINCurrentX = chartObjPos.Xpos + TEXT_OFF
                    drg.VALRILINCurrentY = chartObjPos.YPos
                    drg.VALRILINPrintText(bmpChart, "MO: " & catNbr, _
                        drg.VALRILINCurrentX, _
                        drg.VALRILINCurrentY, dco.chartObjectTextColour, _
                        My.Settings.chartObjectFont)
                    '*******************************************************************************
                    lstDescr.SetDescription(objectDescription.objectDescType.MyObject, decMin, decSex, prsrow)
                    chartObjPos.description = lstDescr.description
                    chartObjPos.descriptionWithBreakOnNotes = lstDescr.descriptionWithNotesBreak
                    chartObjPos.ObjType = objectDescription.objectDescType.MyObject
                    chartObjPos.RA = lstDescr.ra
                    chartObjPos.Dec = lstDescr.dec
                    chartObjPos.ID = lstDescr.ID


                    'record the object drawing position on the chart
                    gChartObjPos.Add(chartObjPos)

                    MyObjectCt = MyObjectCt + 1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try

    End Sub
    ''' <summary>
    ''' Draw the requested Caldwell objects for a given constellation
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DrawCaldwellObjects(ByVal p_const_code As String)
        'draw the Caldwell objects for the given constellation
        'p_const_code = constellatio code to identify the caldwell objects
        Dim oCalc As New calculations
        Dim decMin, decSex As Double            'decimal representation of ra and dec
        Dim caldNo As String                    'the caldwell nbr
        Dim chartObjPos As New frmConstellations.AllChartObjectPositions
        Dim lstDescr As New objectDescription
        'caldwell data row
        Dim caldRow As SelteVanDataSet.caldwellRow
        Try
            'clear the caldwell count for the given constellation
            CaldwellCt = 0
            'now cycle thru. the list of Caldwell objects that matches the constellation and draw them
            For Each caldRow In lstCaldwell
                ' In this table the constellation code is column 2 and the object type column 3.
                If caldRow.Item(2).ToString = p_const_code Then
                    'convert ra and dec to decimal
                    oCalc.HMStoDecimal(Convert.ToInt32(caldRow.Item("ra_hrs").ToString), _
                                       Convert.ToInt32(caldRow.Item("ra_mins")), _
                                         0, _
                                        decMin)
                    oCalc.HMStoDecimal(Convert.ToInt32(caldRow.Item("dec_degs").ToString), _
                                       Convert.ToInt32(caldRow.Item("dec_mins")), _
                                       0, _
                                        decSex)
                    caldNo = caldRow.Item(0).ToString
                    DrawConstellationObject(caldRow.Item(3).ToString, _
                                             decMin, _
                                             decSex, _
                                              chartObjPos.Xpos, _
                                              chartObjPos.YPos)
                    'print the Caldwell object ID text
                    drg.VALRILINCurrentX = chartObjPos.Xpos + TEXT_OFF
                    drg.VALRILINCurrentY = chartObjPos.YPos
                    drg.VALRILINPrintText(bmpChart, "C" & caldNo, drg.VALRILINCurrentX, _
                        drg.VALRILINCurrentY, dco.chartObjectTextColour, _
                        My.Settings.chartObjectFont)
                    '******************************************************************************
                    lstDescr.SetDescription(objectDescription.objectDescType.Caldwell, _
                                            decMin, _
                                            decSex, _
                                            caldRow)
                    chartObjPos.description = lstDescr.description
                    chartObjPos.descriptionWithBreakOnNotes = lstDescr.descriptionWithNotesBreak
                    chartObjPos.ObjType = objectDescription.objectDescType.Caldwell
                    chartObjPos.RA = lstDescr.ra
                    chartObjPos.Dec = lstDescr.dec
                    chartObjPos.ID = lstDescr.ID
                    'record the object drawing position on the chart
                    gChartObjPos.Add(chartObjPos)
                    CaldwellCt = CaldwellCt + 1
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Draw the requested NGC objects for a given constellation
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DrawNGCObjects(ByVal p_const_code As String)
        'draw the NGC objects for the given constellation
        'p_const_code = constellation code to identify the NGC objects
        Dim oCalc As New calculations           'calculations object
        Dim decMin, decSex As Double            'decimal representation of ra and dec
        Dim ngcNo As String                     'the NGC nbr (number only - type = -99 to force display of number only)
        Dim objType As String                   'object name/type
        Dim chartObjPos As New frmConstellations.AllChartObjectPositions
        Dim ngc As New NGC                      'user control to handle the NGC object
        Dim lstDescr As New objectDescription
        'NGC data row
        Dim NGCRow As SelteVanDataSet.ngc2000Row
        objType = ""
        Try
            'clear the NGC count for the given constellation
            NGCCt = 0
            'now cycle thru. the list of NGC objects that matches the constellation and draw them
            For Each NGCRow In lstNGC
                ' A blank magnitude or diameter is passed to the filter as 0, its unknown value.
                If NGCRow.Item("const_code").ToString = p_const_code Then
                    'convert ra and dec to decimal
                    oCalc.HMStoDecimal(Convert.ToInt32(NGCRow.Item("ra_hrs").ToString), _
                                       Convert.ToInt32(NGCRow.Item("ra_mins")), _
                                         0, _
                                        decMin)
                    oCalc.HMStoDecimal(Convert.ToInt32(NGCRow.Item("dec_degs").ToString), _
                                       Convert.ToInt32(NGCRow.Item("dec_mins")), _
                                       0, _
                                        decSex)
                    ' Rows rejected by ChkNGClFilter are neither drawn, recorded nor counted, so
                    ' NGCCt counts drawn objects only.
                    ngcNo = NGCRow.Item(0).ToString
                    'verify if the NGC catalog object should be drawn or not based on NGC filters and others
                    If (ngc.ChkNGClFilter(NGCRow.Item("description").ToString, _
                                          Convert.ToSingle(If(IsDBNull(NGCRow.Item("magnitude")), 0, NGCRow.Item("magnitude"))), _
                                            Convert.ToSingle(If(IsDBNull(NGCRow.Item("diameter")), 0, NGCRow.Item("diameter"))), _
                                            NGCRow.Item("type").ToString)) = True Then
                        'ok draw the object
                        objType = "NGC" & NGCRow.Item("type").ToString
                        ' The "NGC" prefix makes DrawConstellationObject split the code into
                        ' catalogue "NGC" and the row's type. A blank type leaves just "NGC",
                        ' which is passed whole as the catalogue.
                        DrawConstellationObject(objType, _
                                                     decMin, _
                                                     decSex, _
                                                     chartObjPos.Xpos, _
                                                     chartObjPos.YPos, drawConstObject.NO_MAG)
                        'print the object text
                        drg.VALRILINCurrentX = chartObjPos.Xpos + TEXT_OFF
                        drg.VALRILINCurrentY = chartObjPos.YPos
                        drg.VALRILINPrintText(bmpChart, _
                                    ngcNo, drg.VALRILINCurrentX, _
                                    drg.VALRILINCurrentY, _
                                    dco.chartObjectTextColour, _
                                    My.Settings.chartObjectFont)
                        'get the description
                        lstDescr.SetDescription(objectDescription.objectDescType.NGC, _
                                          decMin, _
                                          decSex, _
                                          NGCRow)
                        chartObjPos.description = lstDescr.description
                        chartObjPos.descriptionWithBreakOnNotes = lstDescr.descriptionWithNotesBreak
                        chartObjPos.ObjType = objectDescription.objectDescType.NGC
                        chartObjPos.RA = lstDescr.ra
                        chartObjPos.Dec = lstDescr.dec
                        chartObjPos.ID = lstDescr.ID
                        'record the object drawing position on the chart
                        gChartObjPos.Add(chartObjPos)

                        NGCCt = NGCCt + 1
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the constellation object(s) on the blank chart
    ''' </summary>
    ''' <param name="p_typ">Object type(or catalog name if no length, as in the case of some constellaions)</param>
    ''' <param name="p_ra">Object ra </param>
    ''' <param name="p_dec">Object dec</param>
    ''' <param name="p_x_pos">Return of x coordinate on chart</param>
    ''' <param name="p_y_pos">Return of y coordinate on chart</param>
    ''' <remarks></remarks>
    Private Sub DrawConstellationObject(ByVal p_typ As String, ByVal p_ra As Double, ByVal p_dec As Double, _
                                        ByRef p_x_pos As Integer, ByRef p_y_pos As Integer, Optional ByVal p_mag As Integer = drawConstObject.NO_MAG, _
                                        Optional ByRef p_highlight As Short = 0, Optional p_spectral_type As String = "")
        'p_highlight = draw with a highlighted box around
        Dim xra As Double = 0       'used if the chart spans across 0 hrs.
        Dim typ As String
        Dim xx As Integer = 0       ' screen x-coordinat
        Dim yy As Integer = 0       ' screen y-coordinta
        Dim catNo As String
        catNo = ""
        typ = ""                    'this is the object "type" 
        Try
            ' Zeroed first, so a failure before the position is worked out hands back 0,0.
            p_x_pos = 0
            p_y_pos = 0
            'code from the constellation Border drawing
            If g_span_0hrs = True Then
                ' Worked example with a 700-pixel x-axis from 23h to 1h (5.833 px per minute): RA
                ' 0.5h becomes 24.5h, 90 minutes past 23h, so x = 700 - 525 + 50 = 225. 23h lands
                ' at 750 and 1h at 50.
                If p_ra < 12 Then
                    xra = p_ra + 24
                Else
                    xra = p_ra
                End If
                'the extra 50 pixels are added to the calculation to off set the x to its correct position
                xx = (g_x_axis_size - (xra - g_max_ra) * 60 * g_pxls_ra_min) + GRID_MARGIN
            Else 'the extra 50 pixels are added to the calculation to off set the x to its correct position
                ' Worked example with a 700-pixel x-axis from 5h to 6h (11.667 px per minute): RA
                ' 5.5h gives 700 - 350 + 50 = 400. g_min_ra lands at 750 and g_max_ra at 50. The
                ' Double result is rounded to the nearest whole pixel when stored in the Integer.
                xx = (g_x_axis_size - (p_ra - g_min_ra) * 60 * g_pxls_ra_min) + GRID_MARGIN
            End If
            'incorporate the margin offset in the y-calculation
            yy = (g_y_axis_size + GRID_MARGIN) - ((p_dec - g_min_dec) * 60 * g_pxls_dec_min)
            'set the return variables
            p_x_pos = xx
            ' yy puts g_min_dec on the bottom edge and g_max_dec on the top margin. With a
            ' 500-pixel y-axis from 10 to 20 degrees (0.833 px per minute), dec 15 gives 550 - 250
            ' = 300.
            p_y_pos = yy
            'activate the object function
            drg.VALRILINCurrentX = xx
            drg.VALRILINCurrentY = yy

            'the code below is to identify catalogues that are not direct objects
            'e.g.hershel400, bayer, etc. that have the same name as the catalogue

            If p_typ.Length > 3 Then
                ' Only codes longer than three characters are split. Everything before this point
                ' must have run, because the symbol is drawn at xx, yy.
                If p_typ.Substring(0, 3) = "NGC" Then
                    'special case to return "NGC" + Catalogue Identifier, e.g. "H" for Herschels
                    catNo = p_typ.Substring(0, 3)
                    typ = Mid$(p_typ, 4)
                End If
                'Herschel 400 is an object as well as a catalogue
                If p_typ.Substring(0, 3) = "HER" Then
                    ' A code starting with HER needs at least 8 characters. Otherwise Substring
                    ' throws and the handler below reports it.
                    catNo = p_typ.Substring(0, 8)
                    typ = Mid$(p_typ, 9)
                End If
                ' The whole code goes as the catalogue and the type stays blank.
                If p_typ.Substring(0, 3) = "GUI" Then
                    catNo = p_typ
                End If
            Else
                ' A code of three characters or fewer goes whole as the catalogue with a blank
                ' type.
                catNo = p_typ
            End If
            dco.drawSkyObject(catNo, xx, yy, p_mag, typ, p_spectral_type)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Function that draws the black border or boundary of the constellation
    ''' </summary>
    Private Sub DrawConstBoundary(ByVal pConstCode As String)
        'pConstCode = constellation code
        Dim aa As Integer                       'increment
        Dim xra As Double
        Dim x1, y1, x2, y2 As Integer          'x, y coordinates
        Try
            'get each coordinate pair and plot the x,y coords
            If g_nbr_pts = 0 Then
                Exit Sub
            End If
            ' This mapping must stay the same as the one in DrawConstellationObject, or objects
            ' will not line up with the border.
            If g_span_0hrs = True Then
                If g_ra(1) < 12 Then
                    xra = g_ra(1) + 24
                Else
                    xra = g_ra(1)
                End If
                x1 = (g_x_axis_size - (xra - g_max_ra) * 60 * g_pxls_ra_min) + GRID_MARGIN
            Else
                x1 = (g_x_axis_size - (g_ra(1) - g_min_ra) * 60 * g_pxls_ra_min) + GRID_MARGIN
            End If
            'incorporate the margin offset in the y-calculation
            y1 = (g_y_axis_size + GRID_MARGIN) - ((g_dec(1) - g_min_dec) * 60 * g_pxls_dec_min)
            'plot the first point
            drg.VALRILINDrawPoint(bmpChart, x1, y1, dco.chartConstBorderColour)
            ' With a single point this loop does not run and only the closing line is drawn.
            For aa = 2 To g_nbr_pts
                If g_span_0hrs = True Then
                    If g_ra(aa) < 12 Then
                        xra = g_ra(aa) + 24
                    Else
                        xra = g_ra(aa)
                    End If
                    'the extra 50 pixels are added to the calculation to off set the x to its correct position
                    x2 = (g_x_axis_size - (xra - g_max_ra) * 60 * g_pxls_ra_min) + GRID_MARGIN
                Else 'the extra 50 pixels are added to the calculation to off set the x to its correct position
                    x2 = (g_x_axis_size - (g_ra(aa) - g_min_ra) * 60 * g_pxls_ra_min) + GRID_MARGIN
                End If

                'incorporate the margin offset in the y-calculation
                y2 = (g_y_axis_size + GRID_MARGIN) - ((g_dec(aa) - g_min_dec) * 60 * g_pxls_dec_min)
                ' At point 16 of SER the outline so far is closed back to its first point. Point
                ' 16 is then plotted without a line and becomes the new first point, so the final
                ' closing line returns to it and a second separate outline is drawn.
                If (pConstCode = "SER" And aa = 16) Then
                    drg.VALRILINDrawLineTo(bmpChart, x1, y1, dco.chartConstBorderColour, 1, Drawing2D.DashStyle.Dash)
                    drg.VALRILINDrawPoint(bmpChart, x2, y2, dco.chartConstBorderColour)
                    'adjust the new position - this is aimed to obviate the dash line showing in draw line to
                    'resolved for the SER constellation
                    x1 = x2
                    y1 = y2
                Else
                    drg.VALRILINDrawLineTo(bmpChart, x2, y2, dco.chartConstBorderColour, 1, Drawing2D.DashStyle.Dash)
                End If
            Next aa
            'the last point (defined as nbr_pts) already has been graphed, join it to the first point with a line
            drg.VALRILINDrawLineTo(bmpChart, x1, y1, dco.chartConstBorderColour, 1, Drawing2D.DashStyle.Dash)
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Calculates the scaling parameters of the constellation grid
    ''' </summary>
    Private Sub CalcConstGridParameters()

        ' Must run after the RA and dec extents and bmpChart are set and before any drawing,
        ' because the draw routines read the axis sizes and the pixels-per-minute values set here.
        Dim oColour As System.Drawing.Color = dco.chartBackColour
        Dim cCalc As New calculations
        Dim d1, d2 As Integer   'these are used to hold the d portion of dms to be used for a modulo 15 calculation
        'other variables
        Dim min1, min2 As Integer
        Dim sec1 As Double
        Dim sec As Double
        Try
            ' With no boundary points every scaling value, axis sizes included, is left as it was.
            If g_nbr_pts = 0 Then
                Exit Sub
            End If
            'get the min and max ra and dec for scaling purposes
            If g_span_0hrs = True Then

                'the span goes thru 0 0H
                'convert to dms
                cCalc.decimalToHMS(g_max_ra, d2, min2, sec1)
                'round the minutes to the nearest whole 15 min unit
                'generate a modulo to use as the basis to round the minutes to the nearest whole 15 minutes.
                If min2 >= 0 And min2 <= 15 Then
                    ' The chart start (g_max_ra) is rounded down to a quarter hour and seconds are
                    ' dropped. 23h20m becomes 23h15m, and minutes 0 to 15 give :00, so 23h15m
                    ' becomes 23h00m.
                    min2 = 0
                ElseIf min2 > 15 And min2 <= 30 Then
                    min2 = 15
                ElseIf min2 > 30 And min2 <= 45 Then
                    min2 = 30
                Else
                    min2 = 45
                End If
                'reset the max ra
                cCalc.HMStoDecimal(d2, min2, 0, g_max_ra)

                cCalc.decimalToHMS(g_min_ra, d2, min2, sec1)
                'round the minutes to the nearest whole 15 min unit
                'generate a modulo to use as the basis to round the minutes to the nearest whole 15 minutes.
                If min2 >= 0 And min2 <= 15 Then
                    ' The chart end (g_min_ra) is rounded up. 1h10m becomes 1h15m, 1h00m also
                    ' becomes 1h15m, and 1h50m carries into the next hour as 2h00m.
                    min2 = 15
                ElseIf min2 > 15 And min2 <= 30 Then
                    min2 = 30
                ElseIf min2 > 30 And min2 <= 45 Then
                    min2 = 45
                Else
                    min2 = 0
                    d2 = d2 + 1
                End If
                'reset the min ra
                cCalc.HMStoDecimal(d2, min2, 0, g_min_ra)
            Else
                ' g_max_ra is rounded up. 5h40m becomes 5h45m, 5h50m becomes 6h00m, and minutes 0
                ' to 15 give :15, so even 5h00m becomes 5h15m.
                cCalc.decimalToHMS(g_max_ra, d1, min1, sec)
                'round the minutes to the nearest whole 15 min unit
                'generate a modulo to use as the basis to round the minutes to the nearest whole 15 minutes.
                If min1 >= 0 And min1 <= 15 Then         'NB> can also be 0
                    min1 = 15
                ElseIf min1 > 15 And min1 <= 30 Then
                    min1 = 30
                ElseIf min1 > 30 And min1 <= 45 Then
                    min1 = 45
                Else
                    min1 = 0
                    d1 = d1 + 1
                End If
                'reset the max ra
                cCalc.HMStoDecimal(d1, min1, 0, g_max_ra)

                cCalc.decimalToHMS(g_min_ra, d1, min1, sec1)
                'round the minutes to the nearest whole 15 min unit
                'generate a modulo to use as the basis to round the minutes to the nearest whole 15 minutes.
                If min1 >= 0 And min1 <= 15 Then
                    ' g_min_ra is rounded down. 4h20m becomes 4h15m, and minutes 0 to 15 give :00,
                    ' so 4h15m becomes 4h00m.
                    min1 = 0
                ElseIf min1 > 15 And min1 <= 30 Then
                    min1 = 15
                ElseIf min1 > 30 And min1 <= 45 Then
                    min1 = 30
                Else
                    min1 = 45
                End If
                'reset the min ra
                cCalc.HMStoDecimal(d1, min1, 0, g_min_ra)

            End If
            'now set up the pixels/min of arc vars for both ra and dec axes !!!
            g_x_axis_size = bmpChart.Width - 100    'the width in pixels of the x-axis (Ra)
            ' Width and height minus 100 leave the 50-pixel margin on each side. An 800 x 600
            ' bitmap gives axes of 700 x 500.
            g_y_axis_size = bmpChart.Height - 100    'the width in pixels of the y-axis (Dec)
            ' Int floors, so the top dec goes to the next whole degree above: 19.4 becomes 20 and
            ' -5.3 becomes -5. The bottom goes at least one degree below: 10.2 becomes 9 and -5.3
            ' becomes -7. Both are clamped to ±90. These overwrite the stored extents, so each
            ' further call widens the dec range by another degree on each side.
            g_max_dec = Int(g_max_dec + 1)
            If g_max_dec > 90 Then
                g_max_dec = 90
            End If
            g_min_dec = Int(g_min_dec - 1)
            If g_min_dec < -90 Then
                g_min_dec = -90
            End If
            'calculate the pixels per minute of arc
            g_pxls_dec_min = (g_y_axis_size) / ((g_max_dec - g_min_dec) * 60)

            ' Across 0h the RA width is 24 - start + end hours. 23h15m to 1h15m gives 2h, which is
            ' 120 minutes, so a 700-pixel axis gets 5.833 px per minute. Without the crossing,
            ' 4h00m to 6h00m gives the same 120 minutes.
            If g_span_0hrs = True Then
                g_pxls_ra_min = g_x_axis_size / ((24 - (g_max_ra) + (g_min_ra)) * 60)
            Else
                g_pxls_ra_min = g_x_axis_size / ((g_max_ra - g_min_ra) * 60)
            End If

        Catch eX As Exception
            MsgBox(eX.Message & vbCrLf & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)

        End Try

    End Sub

End Class
