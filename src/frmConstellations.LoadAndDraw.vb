' Loads every star and deep-sky catalogue from the database into ArrayList fields when the form
' opens, then draws one constellation chart on demand from those in-memory lists.
' frmConstellations_Load sizes the chart bitmaps, fills each list with DataRows through one Get*
' loader per table, and populates the grid. drawConstellation works out the RA/Dec window with
' GetBoundaryPoints, clears bmpChart, draws each layer whose checkbox is ticked, and then
' refreshes the count labels. The loaders must run before any drawing. GetBoundaryPoints must run
' before CalcConstGridParameters and the Draw* calls, because it sets the g_min_ra..g_max_dec
' limits they read. The zoom path reuses scale values left over from the previous draw.
Imports System.Data.SqlServerCe
Imports System.Linq
Imports VALRILINImage
Imports System.Reflection


Partial Public Class frmConstellations

    Inherits System.Windows.Forms.Form
    'Chart Page Setup

    Private Sub frmConstellations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every load step shares this one Try, so an exception in any loader shows a message
        ' naming this sub and skips all later steps, leaving their lists unset.
        Try
            ' A fresh PageSettings gives the page setup dialog default settings to edit.
            prtPageSetup = New PageSetupDialog
            prtPageSetup.PageSettings = New System.Drawing.Printing.PageSettings

            ' The wait cursor covers the whole load and is set back to default only after the last
            ' loader has finished.
            Cursor.Current = Cursors.WaitCursor

            ' Maximising happens before Show, so the form is sized before it appears and before
            ' the picture box size is read for the bitmaps.
            If My.Settings.MaximiseOnStartup = True Then
                Me.WindowState = Windows.Forms.FormWindowState.Maximized
            End If

            ' Showing and refreshing the form before the long database reads paints the window,
            ' including the splash picture, while the lists load.
            Me.Show()
            Refresh()


            ' The chart bitmap is sized from the picture box after any maximise above, so it
            ' matches the maximised size. bmpZoomBox always has the same size as bmpChart.
            bmpChart = New Bitmap(picConstVis.Width, picConstVis.Height)
            bmpZoomBox = New Bitmap(bmpChart.Width, bmpChart.Height)
            ' The zoom rectangle corners start at zero; GetBoundaryPoints reads them only when a
            ' draw is asked for with pZoom set.
            g_zoom_x_start = 0
            g_zoom_y_start = 0
            g_zoom_x_end = 0
            g_zoom_y_end = 0

            ' The magnitude box is seeded from the saved setting; drawConstellation converts this
            ' text to the integer magnitude limit for the star layers.
            starMag.Text = My.Settings.chartStarMag.ToString


            ' The picture box background uses the same colour that drawConstellation fills the
            ' bitmap with, so any area outside the bitmap matches the chart.
            picConstVis.BackColor = dco.chartBackColour

            ' Get all constellations
            GetAllConstellations()

            ' Get all constellation boundary points
            GetConstBoundaryPoints()

            'Get all constellation shapes
            GetAllConstellationShapes()

            ' Get all deep-sky objects
            GetAllNGC()
            ' Each loader replaces its list with a new ArrayList, so calling one again reloads
            ' that catalogue rather than appending to it.
            getAllMessier()
            GetAllCaldwell()
            GetAllHerschel()
            GetAllmyobjects()

            ' Get all stars
            GetAllBrightestStars()
            ' Tycho-2 stars are loaded here only down to magnitude 10; GetAllTychoStarsByRAandDec
            ' overwrites the same list with a region query instead.
            GetAllTychoStars(10)
            GetAllBestDoubleStars()
            GetGCVSStars()

            'Get LX200 Stars
            GetAllLX200Stars()

            ' Get all NGC types and descriptions for each
            GetAllNGCTypesAndDescriptions()

            ' Populate grid
            PopulateConstGrid()

            ' The splash picture is hidden only after every list is loaded and the grid is filled.
            pbSplash.Visible = False

            Cursor.Current = Cursors.Default


        Catch ex As Exception : MsgBox(ex.Message + vbNewLine + "In Sub: " + MethodInfo.GetCurrentMethod.Name, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Passing an empty code, the default, loads every constellation; any other code loads only the
    ''' matching rows.
    ''' </summary>
    Private Sub GetAllConstellations(Optional ByVal pConstCode As String = "")

        Dim theDataTable As DataTable
        Dim rec As DataRow

        If pConstCode = "" Then
            theDataTable = basSQLGetAllTableData.GetAllConstellationsAsDataTable
        Else
            theDataTable = basSQLGetAllTableData.GetAllConstellationsByCodeAsDataTable(pConstCode)
        End If

        ' Create a new arraylist
        lstConstellations = New ArrayList(theDataTable.Rows.Count)
        ' Rows go into the list unchanged. Readers such as GetBoundaryPoints cast each entry to a
        ' typed dataset row, so the query must return rows of that type.
        For Each rec In theDataTable.Rows
            lstConstellations.Add(rec)
        Next


    End Sub

    ''' <summary>
    ''' Loaded once at startup; draw routines filter this list by the chart limits rather than
    ''' querying again.
    ''' </summary>
    Private Sub GetAllBrightestStars()
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.GetAllBrightestStarsAsDataTable

        'Create the arraylist
        lstBrightestStars = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstBrightestStars.Add(rec)
        Next

    End Sub

    ''' <summary>
    ''' pMag is handed to the query as the faintest magnitude to load; the form load passes 10.
    ''' </summary>
    Private Sub GetAllTychoStars(ByVal pMag As Integer)
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.GetAllTychoToMagAsDataTable(pMag)

        'Create the arraylist
        lstTychoStars = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstTychoStars.Add(rec)
        Next

    End Sub

    Private Sub GetAllTychoStarsByRAandDec(ByVal praLow As Int16, ByVal pRAHigh As Int16, ByVal pdecLow As Int16, ByVal pdecHigh As Int16)
        Dim theTable As New Tycho2DataSet.TYCHO2DataTable
        Dim taTyc As New Tycho2DataSetTableAdapters.TYCHO2TableAdapter
        Dim raLow, raHigh As Int16
        Dim rec As DataRow

        ' Ra is stored in degrees but we get it in hours......
        raLow = Convert.ToInt16(praLow * 15)
        ' The inputs are whole hours, so any fraction of an hour is already lost. For example, 5h
        ' becomes 75° and 23h becomes 345°; the largest value, 24 × 15 = 360, still fits in Int16.
        raHigh = Convert.ToInt16(pRAHigh * 15)
        ' Only RA is converted; the declination bounds go to the query unchanged, in degrees.
        theTable = taTyc.GetDataByRAandDecRange(raLow, raHigh, pdecLow, pdecHigh)

        'Create the arraylist
        lstTychoStars = New ArrayList(theTable.Rows.Count)
        ' After this call the Tycho list holds only this region's stars, not the magnitude-limited
        ' set loaded at startup.
        For Each rec In theTable.Rows
            lstTychoStars.Add(rec)
        Next

    End Sub

    ''' <summary>
    ''' Every NGC row is kept; DrawNGCObjects receives a constellation code at draw time.
    ''' </summary>
    Private Sub GetAllNGC()
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.GetAllNGCAsDataTable

        'Create the arraylist
        lstNGC = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstNGC.Add(rec)
        Next

    End Sub

    Private Sub getAllMessier()
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.getAllMessierAsDataTable

        'Create the arraylist
        lstMessier = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstMessier.Add(rec)
        Next

    End Sub

    Private Sub GetAllCaldwell()
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.getAllCaldwellAsDataTable

        'Create the arraylist
        lstCaldwell = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstCaldwell.Add(rec)
        Next

    End Sub

    Private Sub GetAllHerschel()
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.getAllHerschelAsDataTable

        'Create the arraylist
        lstHerschel = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstHerschel.Add(rec)
        Next

    End Sub

    Private Sub GetAllmyobjects()
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.getAllMyObjectsAsDataTable

        'Create the arraylist
        lstMyObjects = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstMyObjects.Add(rec)
        Next

    End Sub

    ''' <summary>
    ''' GetBoundaryPoints scans this list, matching column 2 to a constellation code and reading
    ''' columns 0 and 1 as RA and Dec.
    ''' </summary>
    Private Sub GetConstBoundaryPoints()
        ' Get all constellation boundary points
        Dim theDataTable As DataTable
        Dim rec As DataRow
        theDataTable = basSQLGetAllTableData.GetConstBoundaryPointsAsDataTable

        lstConstBoundaryPoints = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstConstBoundaryPoints.Add(rec)
        Next

    End Sub

    ''' <summary>
    ''' Shape rows are loaded in full; DrawConstFigure is given the constellation code when the
    ''' figure is drawn.
    ''' </summary>
    Private Sub GetAllConstellationShapes()
        ' Get all constellation figures
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.GetAllConstellationShapesAsDataTable

        'Create the arraylist
        lstConstShapes = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstConstShapes.Add(rec)
        Next


    End Sub

    Private Sub GetAllBestDoubleStars()
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.GetAllBestDoubleStarsAsDataTable

        'Create the arraylist
        lstBestDoubleStars = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstBestDoubleStars.Add(rec)
        Next

    End Sub

    ''' <summary>
    ''' Variable-star rows come from the GCVS query and feed DrawVariableStars and the GCVS count
    ''' label.
    ''' </summary>
    Private Sub GetGCVSStars()

        'Get the variable stars
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.GetAllVariableStarsAsDataTable

        'Create the arraylist
        lstGCVSStars = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstGCVSStars.Add(rec)
        Next

    End Sub

    Private Sub GetAllLX200Stars()

        'Get the lx200 alignment stars
        Dim theDataTable As DataTable
        Dim rec As DataRow

        theDataTable = basSQLGetAllTableData.GetAllLX200StarsAsDataTable

        'Create the arraylist
        lstLX200Stars = New ArrayList(theDataTable.Rows.Count)
        For Each rec In theDataTable.Rows
            lstLX200Stars.Add(rec)
        Next


    End Sub

    ''' <summary>
    ''' Two separate queries fill two lists, one of NGC types and one of NGC descriptions, each
    ''' sized to its own row count.
    ''' </summary>
    Private Sub GetAllNGCTypesAndDescriptions()
        ' Get all NGC types and put in a list
        Dim theDataTable As DataTable
        Dim recType, recDescription As DataRow

        theDataTable = basSQLGetAllTableData.GetAllNGCTypesAsDataTable
        lstNGCTypes = New ArrayList(theDataTable.Rows.Count)
        For Each recType In theDataTable.Rows
            lstNGCTypes.Add(recType)

        Next

        theDataTable = basSQLGetAllTableData.GetAllNGCDescriptionsAsDataTable
        lstNGCDescriptions = New ArrayList(theDataTable.Rows.Count)
        For Each recDescription In theDataTable.Rows
            lstNGCDescriptions.Add(recDescription)
        Next

    End Sub

    ''' <summary>
    ''' pName is only read, although it is passed ByRef. pSpanRA0HrYN equal to "Y" marks a
    ''' constellation that crosses 0h of RA. pZoom takes the limits from the zoom rectangle instead
    ''' of from the boundary points.
    ''' </summary>
    Private Sub drawConstellation(ByVal pCode As String, ByRef pName As String, ByVal pSpanRA0HrYN As String, Optional ByVal pZoom As Boolean = False)
        'Draws the constellation
        Dim lStarMag As Integer
        Try

            ' The previous Graphics is disposed before a new one is made over bmpChart, so only
            ' one is held at a time.
            If bmpChartGraphics IsNot Nothing Then bmpChartGraphics.Dispose()
            bmpChartGraphics = System.Drawing.Graphics.FromImage(bmpChart)

            Cursor.Current = Cursors.WaitCursor

            ' Counts and the object position list are cleared so the labels and the positions
            ' describe only this drawing; each draw routine adds to them.
            initObjectCounts()
            gChartObjPos.Clear()
            ' An empty box falls back to the saved magnitude. Non-numeric text makes
            ' Convert.ToInt32 throw, the catch shows a message, and nothing is drawn.
            If starMag.Text = "" Then starMag.Text = My.Settings.chartStarMag.ToString
            lStarMag = Convert.ToInt32(starMag.Text)

            ' The current code, name and span flag are kept in shared fields so the same chart can
            ' be redrawn later.
            gCurrConstCode = pCode
            gCurrConstName = pName
            gCurrSpanRA0HrYN = pSpanRA0HrYN
            If pSpanRA0HrYN = "Y" Then
                g_span_0hrs = True
            Else
                g_span_0hrs = False
            End If

            ' If no boundary points match, GetBoundaryPoints shows a message and returns, leaving
            ' the limits from the previous chart, and drawing continues with them.
            GetBoundaryPoints(pCode, pZoom)

            ' Filling the whole bitmap with the background colour erases the previous chart before
            ' any layer is drawn.
            drg.VALRILINFillRectangle(bmpChart, 0, 0, bmpChart.Width, bmpChart.Height, dco.chartBackColour)


            ' Runs after the limits are set, because the grid parameters depend on them.
            CalcConstGridParameters()

            ' Draw lines for the constellation outline
            If ShowConstellationBorders.Checked = True Then
                DrawConstBoundary(pCode)
            End If

            ' The star layers are filtered by the RA/Dec window and the magnitude limit; the
            ' object layers below are given only the constellation code.
            If ShowBrightStars.Checked = True Then
                DrawBrightStars(g_min_ra, g_max_ra, g_min_dec, g_max_dec, lStarMag)
            End If

            If ShowTycho2Stars.Checked = True Then
                DrawTychoStars(g_min_ra, g_max_ra, g_min_dec, g_max_dec, lStarMag)
            End If

            If ShowDoubleStars.Checked Then
                DrawBestDoubleStars(g_min_ra, g_max_ra, g_min_dec, g_max_dec)
            End If

            If ShowVariableStars.Checked Then
                DrawVariableStars(g_min_ra, g_max_ra, g_min_dec, g_max_dec, lStarMag)
            End If

            If ShowLX200AlignStars.Checked = True Then
                DrawLX200AlignStars(g_min_ra, g_max_ra, g_min_dec, g_max_dec, lStarMag, False, True)
            End If

            If ShowConstellationShapes.Checked = True Then
                DrawConstFigure(pCode)
            End If

            ' Layers are painted in this order, so later layers such as NGC objects are drawn over
            ' earlier ones.
            If ShowMessier.Checked = True Then
                DrawMessierObjects(pCode)
            End If

            If ShowHerschel400.Checked = True Then
                DrawHerschel400Objects(pCode)
            End If

            If ShowCaldwell.Checked = True Then
                DrawCaldwellObjects(pCode)
            End If

            If ShowMyObjects.Checked = True Then
                DrawMyObjects(pCode)
            End If

            If ShowNGC.Checked = True Then
                DrawNGCObjects(pCode)
            End If

            ' The grid is drawn last, on top of every layer. The checkbox state is passed as an
            ' argument, so DrawGrid is called on every redraw.
            DrawGrid(ShowRADecGrid.Checked)
            ' The picture box is given the bitmap only after all drawing is finished.
            Me.picConstVis.Image = bmpChart
            Cursor.Current = Cursors.Default
            ' The labels are updated after every draw routine has run, because those routines set
            ' the counts.
            showObjectCounts()
            ' gLoading goes up once for each chart that finishes without an exception.
            gLoading = gLoading + 1


        Catch ex As Exception : MsgBox(ex.Message + vbNewLine + "In Sub: " + MethodInfo.GetCurrentMethod.Name, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' All ten counters are reset to zero; a layer that is switched off keeps zero because its draw
    ''' routine is skipped.
    ''' </summary>
    Private Sub initObjectCounts()

        Try

            BrightestStarsCt = 0
            TychoStarsCt = 0
            NGCCt = 0
            MessierCt = 0
            CaldwellCt = 0
            Herschel400Ct = 0
            MyObjectCt = 0
            BestDoubleStarsCt = 0
            LX200StarsCt = 0
            GCVSCt = 0
        Catch ex As Exception : MsgBox(ex.Message + vbNewLine + "In Sub: " + MethodInfo.GetCurrentMethod.Name, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Each of the nine labels is shown enabled in a plain font when its layer is ticked, and
    ''' disabled in italic when it is not.
    ''' </summary>
    Private Sub showObjectCounts()

        'This sub shows the number of objects drawn in the chart on the screen

        Try
            If ShowBrightStars.Checked = True Then
                lblCurrObjBrightStars.Font = ObjectLabelFontNoItalic
                lblCurrObjBrightStars.Enabled = True
            Else
                lblCurrObjBrightStars.Font = ObjectLabelFontItalic
                lblCurrObjBrightStars.Enabled = False
            End If
            If ShowTycho2Stars.Checked = True Then
                lblCurrObjTychoStars.Font = ObjectLabelFontNoItalic
                lblCurrObjTychoStars.Enabled = True
            Else
                lblCurrObjTychoStars.Font = ObjectLabelFontItalic
                lblCurrObjTychoStars.Enabled = False
            End If
            If ShowMessier.Checked = True Then
                lblCurrObjMessier.Font = ObjectLabelFontNoItalic
                lblCurrObjMessier.Enabled = True
            Else
                lblCurrObjMessier.Font = ObjectLabelFontItalic
                lblCurrObjMessier.Enabled = False
            End If
            If ShowCaldwell.Checked = True Then
                lblCurrObjCaldwell.Font = ObjectLabelFontNoItalic
                lblCurrObjCaldwell.Enabled = True
            Else
                lblCurrObjCaldwell.Font = ObjectLabelFontItalic
                lblCurrObjCaldwell.Enabled = False
            End If
            If ShowHerschel400.Checked = True Then
                lblCurrObjHerschel.Font = ObjectLabelFontNoItalic
                lblCurrObjHerschel.Enabled = True
            Else
                lblCurrObjHerschel.Font = ObjectLabelFontItalic
                lblCurrObjHerschel.Enabled = False
            End If
            If ShowNGC.Checked = True Then
                lblCurrObjNGC.Font = ObjectLabelFontNoItalic
                lblCurrObjNGC.Enabled = True
            Else
                lblCurrObjNGC.Font = ObjectLabelFontItalic
                lblCurrObjNGC.Enabled = False
            End If
            If ShowMyObjects.Checked = True Then
                lblMyObject.Font = ObjectLabelFontNoItalic
                lblMyObject.Enabled = True
            Else
                lblMyObject.Font = ObjectLabelFontItalic
                lblMyObject.Enabled = False
            End If
            If ShowLX200AlignStars.Checked = True Then
                lblCurrObjectsLX200AlignStars.Font = ObjectLabelFontNoItalic
                lblCurrObjectsLX200AlignStars.Enabled = True
            Else
                lblCurrObjectsLX200AlignStars.Font = ObjectLabelFontItalic
                lblCurrObjectsLX200AlignStars.Enabled = False
            End If
            If ShowVariableStars.Checked = True Then
                lblCurrObjGVCS.Font = ObjectLabelFontNoItalic
                lblCurrObjGVCS.Enabled = True
            Else
                lblCurrObjGVCS.Font = ObjectLabelFontItalic
                lblCurrObjGVCS.Enabled = False
            End If

            ' Label text is set whether or not the layer is shown, so an unticked layer reads 0.
            lblCurrObjBrightStars.Text = "Bright Stars: " + BrightestStarsCt.ToString
            lblCurrObjTychoStars.Text = "Tycho-2 Stars: " + TychoStarsCt.ToString
            lblCurrObjMessier.Text = "Messier: " + MessierCt.ToString
            lblCurrObjCaldwell.Text = "Caldwell: " + CaldwellCt.ToString
            lblCurrObjHerschel.Text = "Herschel: " + Herschel400Ct.ToString
            lblCurrObjNGC.Text = "NGC: " + NGCCt.ToString
            lblMyObject.Text = "My Objects: " + MyObjectCt.ToString
            lblCurrObjectsLX200AlignStars.Text = "LX200 Align Stars: " + LX200StarsCt.ToString
            lblCurrObjGVCS.Text = "GCVS Stars: " + GCVSCt.ToString


        Catch ex As Exception : MsgBox(ex.Message + vbNewLine + "In Sub: " + MethodInfo.GetCurrentMethod.Name, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' There are two modes. Without zoom, the RA/Dec window comes from the constellation's boundary
    ''' points. With zoom, the pixel corners of the zoom rectangle are converted back to RA/Dec
    ''' using the scale and limits of the last chart drawn.
    ''' </summary>
    Private Sub GetBoundaryPoints(ByVal p_const_code As String, ByVal pZoom As Boolean)

        Dim I As Integer
        Dim J As Integer

        Try


            ' Points are stored from index 1 upward in g_ra and g_dec; index 0 is left unused.
            If pZoom = False Then
                I = 0
                J = 1


                Dim newDt As Integer = 100
                ReDim g_ra(newDt)
                ReDim g_dec(newDt)

                Dim BoundaryRow As SelteVanDataSet.constellation_boundariesRow
                For Each BoundaryRow In lstConstBoundaryPoints

                    ' The match is an exact, case-sensitive string comparison of column 2 with the
                    ' code.
                    If BoundaryRow.Item(2).ToString = p_const_code Then
                        I = I + 1
                        If I = newDt Then
                            newDt = newDt + GRID_MARGIN
                            ReDim Preserve g_ra(newDt)
                            ReDim Preserve g_dec(newDt)
                        End If
                        g_ra(I) = Convert.ToDouble(BoundaryRow.Item(0).ToString)
                        g_dec(I) = Convert.ToDouble(BoundaryRow.Item(1).ToString)

                    End If
                Next

                ' The arrays are trimmed to indices 0..I+1, one slot past the last stored point.
                ReDim Preserve g_ra(I + 1)
                ReDim Preserve g_dec(I + 1)

                g_nbr_pts = I

                ' With no points found, the sub returns before changing any limit.
                If I = 0 Then
                    MsgBox("Could not find any boundary points for constellation " + p_const_code)
                    Exit Sub
                End If

                ' Set starting RA and dec limits
                If g_span_0hrs Then
                    g_max_ra = 24
                    g_min_ra = 0
                Else
                    ' The starting values -1 and 25 lie outside 0..24, and -91 and 91 lie outside
                    ' any declination, so the first point always replaces them.
                    g_max_ra = -1
                    g_min_ra = 25
                End If
                g_max_dec = -91
                g_min_dec = 91

                For J = 1 To I

                    ' Work out the minimum and maximum ra and dec for the constellation
                    If g_span_0hrs Then
                        ' A point at exactly 12h falls in both ranges and can set either limit.
                        If g_ra(J) >= 12 And g_ra(J) <= 24 Then
                            If g_ra(J) < g_max_ra Then g_max_ra = g_ra(J)
                        End If
                    Else
                        If g_ra(J) > g_max_ra Then g_max_ra = g_ra(J)
                    End If

                    If g_span_0hrs Then
                        If g_ra(J) >= 0 And g_ra(J) <= 12 Then
                            If g_ra(J) > g_min_ra Then g_min_ra = g_ra(J)
                        End If
                    Else
                        If g_ra(J) < g_min_ra Then g_min_ra = g_ra(J)
                    End If

                    If g_dec(J) > g_max_dec Then g_max_dec = g_dec(J)
                    If g_dec(J) < g_min_dec Then g_min_dec = g_dec(J)
                Next J
            Else
                ' Dividing a pixel offset by g_pxls_ra_min and then by 60 turns pixels into hours
                ' of RA, or into degrees for Dec with g_pxls_dec_min.
                Dim x1, y1, x2, y2 As Double


                ' On a chart crossing 0h, offsets are measured from the left edge and subtracted
                ' from g_min_ra. With g_min_ra 1.2 and offsets of 0.5h and 2h, x1 is 0.7 and x2 is
                ' -0.8, which wraps to 23.2, so the zoom still crosses 0h.
                If g_span_0hrs Then
                    x1 = (g_zoom_x_start - GRID_MARGIN) / g_pxls_ra_min
                    x2 = (g_zoom_x_end - GRID_MARGIN) / g_pxls_ra_min

                    x1 = g_min_ra - (x1 / 60)
                    x2 = g_min_ra - (x2 / 60)


                    If x2 < 0 Then
                        x2 = 24 - Math.Abs(x2)
                        g_max_ra = x2
                        g_min_ra = x1
                    Else
                        g_span_0hrs = False
                        g_max_ra = x1
                        g_min_ra = x2
                    End If
                Else
                    ' Without the 0h span, RA grows leftward from the right edge, so the right
                    ' corner (x_end) gives the smaller RA. Both values are computed before
                    ' g_min_ra is overwritten, because both read its old value.
                    x1 = (g_x_axis_size - g_zoom_x_end + GRID_MARGIN) / g_pxls_ra_min
                    x2 = (g_x_axis_size - g_zoom_x_start + GRID_MARGIN) / g_pxls_ra_min

                    x1 = (x1 / 60) + g_min_ra
                    x2 = g_min_ra + (x2 / 60)
                    g_max_ra = x2
                    g_min_ra = x1
                End If


                ' Dec grows upward from the bottom edge, so the lower corner (y_end) gives the
                ' minimum. As with RA, both are computed from the old g_min_dec before either
                ' limit is assigned.
                y2 = (g_y_axis_size - g_zoom_y_end + GRID_MARGIN) / g_pxls_dec_min
                y1 = (g_y_axis_size - g_zoom_y_start + GRID_MARGIN) / g_pxls_dec_min

                y2 = (y2 / 60) + g_min_dec
                y1 = ((y1 / 60) + g_min_dec)

                g_max_dec = y1
                g_min_dec = y2

            End If

        Catch ex As Exception : MsgBox(ex.Message + vbNewLine + "In Sub: " + MethodInfo.GetCurrentMethod.Name, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' For each Herschel row in the given constellation, this converts its sexagesimal RA and Dec
    ''' to decimal, draws the symbol and number label, and adds a position record with a description
    ''' to gChartObjPos.
    ''' </summary>
    Private Sub DrawHerschel400Objects(ByVal p_const_code As String)
        Dim Calc As New calculations
        Dim hra As Double = 0 'declared as a double otherwise it get rounded when it is converted
        Dim hdecl As Double = 0
        Dim hnbr As String = ""
        Dim objIDStr As String
        Dim ChartObjPos As New AllChartObjectPositions

        Dim ra As String = ""
        Dim dec As String = ""

        Dim desc As New objectDescription
        Dim objStr As String = ""

        Try
            ' Zeroing here repeats what initObjectCounts did, so the count is correct even when
            ' this routine is called on its own.
            Herschel400Ct = 0
            Dim rowDSOverlay As SelteVanDataSet.herschel400Row
            For Each rowDSOverlay In lstHerschel
                If rowDSOverlay.Item("const_code").ToString = p_const_code Then
                    ra = rowDSOverlay.Item("RA").ToString 'returns hh:mm
                    ' Dec is read as "+dd:mm" or "-dd:mm". The substring (0, 3) keeps the sign
                    ' with the degrees, so "-05:23" gives -5 and 23; "-00:28" keeps it only in
                    ' the text, which signs the result.
                    dec = rowDSOverlay.Item("DEC").ToString 'returns +-dd:mm
                    ' RA must be at least five characters in hh:mm form. A shorter or non-numeric
                    ' value throws, and the catch then ends the whole Herschel layer for this
                    ' draw, leaving later rows undrawn.
                    Calc.HMStoDecimal(Convert.ToInt32(ra.Substring(0, 2)), Convert.ToInt32(ra.Substring(3, 2)), 0, hra)
                    Calc.HMStoDecimal(Convert.ToInt32(dec.Substring(0, 3)), Convert.ToInt32(dec.Substring(4, 2)), 0, hdecl)
                    If dec.StartsWith("-") Then hdecl = -Math.Abs(hdecl)

                    hnbr = rowDSOverlay.Item("herschelnbr").ToString
                    objStr = "HERSCHEL" + rowDSOverlay.Item("type").ToString

                    ' Xpos and YPos are read right after this call, so the label and the position
                    ' record rely on DrawConstellationObject storing the symbol's pixel position
                    ' in them.
                    DrawConstellationObject(objStr, hra, hdecl, ChartObjPos.Xpos, ChartObjPos.YPos, drawConstObject.NO_MAG, 0, "")
                    objIDStr = hnbr
                    ' The number label starts TEXT_OFF pixels to the right of the symbol, on the
                    ' same Y.
                    drg.VALRILINCurrentX = ChartObjPos.Xpos + TEXT_OFF
                    drg.VALRILINCurrentY = ChartObjPos.YPos

                    drg.VALRILINPrintText(bmpChart, objIDStr, drg.VALRILINCurrentX, drg.VALRILINCurrentY, dco.chartObjectTextColour, My.Settings.chartObjectFont)

                    ' The record added to gChartObjPos pairs the pixel position with the
                    ' description text, type, RA, Dec and ID taken from desc.
                    desc.SetDescription(objectDescription.objectDescType.Herschel, hra, hdecl, rowDSOverlay)
                    ChartObjPos.description = desc.description
                    ChartObjPos.descriptionWithBreakOnNotes = desc.descriptionWithNotesBreak
                    ChartObjPos.ObjType = objectDescription.objectDescType.Herschel
                    ChartObjPos.RA = desc.ra
                    ChartObjPos.Dec = desc.dec
                    ChartObjPos.ID = desc.ID
                    gChartObjPos.Add(ChartObjPos)

                    ' The count goes up only after the object has been drawn and recorded, so it
                    ' matches the number of complete entries even if a later row fails.
                    Herschel400Ct = Herschel400Ct + 1
                End If
            Next
        Catch ex As Exception : MsgBox(ex.Message + vbNewLine + "In Sub: " + MethodInfo.GetCurrentMethod.Name, MsgBoxStyle.OkOnly)
        End Try
    End Sub

End Class
