''' <summary>
''' Lookup dialog. Set lovObject before showing it. After OK, read the picked row from outObjectNbr
''' and outObjectConstCode.
''' </summary>
Public Class frmLOV
    Private _LOVObject As String
    ''' <summary>
    ''' Stays "" until OK is pressed on a row, so closing the window any other way returns empty
    ''' strings.
    ''' </summary>
    Private _outObjectNbr As String = ""                'object number
    ''' <summary>
    ''' Filled from the second grid column when OK is pressed.
    ''' </summary>
    Private _outObjectConstCode As String = ""          'object const code

    Property outObjectNbr As String 'object number
        Get
            Return _outObjectNbr
        End Get
        Set(ByVal value As String)
            _outObjectNbr = value
        End Set
    End Property
    Property outObjectConstCode As String    'object const code
        Get
            Return _outObjectConstCode
        End Get
        Set(ByVal value As String)
            _outObjectConstCode = value
        End Set
    End Property
    ''' <summary>
    ''' Selects which query and column layout populateGrid uses.
    ''' </summary>
    Property lovObject As String    'object type of LOV

        Get
            Return _LOVObject
        End Get
        Set(ByVal value As String)
            _LOVObject = value
        End Set
    End Property


    Private Sub frmLOV_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' lovObject must already hold one of the type names handled in populateGrid, since the
        ' title and query both come from it.
        Me.Text = "List Of Values (" & Me.lovObject & ")"
        ' Errors are caught inside populateGrid, so the cursor is always restored afterwards.
        Cursor.Current = Cursors.WaitCursor
        Call populateGrid(Me.lovObject)
        Cursor.Current = Cursors.Default
    End Sub
    '-------------------------------------------------
    'populateGrid - populate the grid 
    '-------------------------------------------------
    Private Sub populateGrid(ByVal pType As String)
        Try
            Dim sql As String = ""
            ' Eight slots, indices 0-7, one for each of col1-col8. Slots left blank give an empty
            ' header on a hidden column.
            Dim ColHeaderName As String() = New String(7) {"", "", "", "", "", "", "", ""}
            ' Columns stay hidden unless a case below turns them on.
            Dim DataVisible As Boolean() = New Boolean(7) {False, False, False, False, False, False, False, False}
            Dim indCol As Integer                           'index of column added
            Dim LOVList As SelteVan.LOVList

            Dim myList As New List(Of LOVList)          'list of LOVlist collection classses to be filled in with data
            Dim myDataTable As New DataTable            'datatable return from sql select

            ' Drops any earlier binding before the grid is set up again.
            dgvLOV.DataSource = Nothing
            Dim utils As New dataUtils
            utils.initReadOnlyDataViewGrid(dgvLOV, True)

            'Reset select for this type of click from Form 1
            Select Case pType
                ' Reads the brightest_stars table in nbr order. Six columns are shown.
                Case "STAR NAME"
                    sql = "SELECT b.common_name as col1, b.const_code as col2, b.bayer_name as col3, b.vis_mag as col4, b.spectral as col5, b.dist_ly as col6, '' as col7, '' as col8" &
                  " FROM brightest_stars b" &
                  " order by b.nbr"
                    DataVisible(0) = True                   'set column number 1 to visible
                    DataVisible(1) = True                   'set column number 2 to visible
                    DataVisible(2) = True                   'set column number 3 to visible
                    DataVisible(3) = True                   'set column number 4 to visible
                    DataVisible(4) = True                   'set column number 5 to visible
                    DataVisible(5) = True                   'set column number 6 to visible
                    ColHeaderName(0) = "Name"              'column 1 heading name
                    ColHeaderName(1) = "Const"              'column 2 heading name
                    ColHeaderName(2) = "Bayer name"         'column 3 heading name
                    ColHeaderName(3) = "Mag"                'column 4 heading name
                    ColHeaderName(4) = "Spectral"            'column 5 heading name
                    ColHeaderName(5) = "Dist (ly)"         'column 6 heading name

                Case "MESSIER"
                    'SQL to retrieve data from database based on object selected by user
                    sql = "SELECT nbr as col1, const_code as col2, type as col3, magnitude as col4" &
                                    " ,comments as col5" &
                                    ", '' as col6" &
                                    ", '' as col7" &
                                    ", '' as col8" &
                                    " FROM messier" &
                                    " order by nbr"
                    DataVisible(0) = True                   'set column number 1 to visible
                    DataVisible(1) = True                   'set column number 2 to visible
                    DataVisible(2) = True                   'set column number 3 to visible
                    DataVisible(3) = True                   'set column number 4 to visible
                    DataVisible(4) = True                   'set column number 5 to visible
                    ColHeaderName(0) = "Nbr"                'column 1 heading name
                    ColHeaderName(1) = "Const"              'column 2 heading name
                    ColHeaderName(2) = "Type"               'column 3 heading name
                    ColHeaderName(3) = "Magnitude"          'column 4 heading name
                    ColHeaderName(4) = "Comments"           'column 5 heading name
                Case "CALDWELL"
                    'SQL to retrieve data from database based on object selected by user
                    sql = "SELECT nbr as col1, const as col2, type as col3, magnitude as col4" &
                        ",comments as col5" &
                        ", '' as col6" &
                        ", '' as col7" &
                        ", '' as col8" &
                        " FROM caldwell" &
                        " order by nbr"
                    DataVisible(0) = True                   'set column number 1 to visible
                    DataVisible(1) = True                   'set column number 2 to visible
                    DataVisible(2) = True                   'set column number 3 to visible
                    DataVisible(3) = True                   'set column number 4 to visible
                    DataVisible(4) = True                   'set column number 5 to visible
                    ColHeaderName(0) = "Nbr"                'column 1 heading name
                    ColHeaderName(1) = "Const"              'column 2 heading name
                    ColHeaderName(2) = "Type"               'column 3 heading name
                    ColHeaderName(3) = "Magnitude"          'column 4 heading name
                    ColHeaderName(4) = "Comments"           'column 5 heading name
                ' Diameter is rounded to two decimals, e.g. 12.3456 shows as 12.35.
                Case "NGC"
                    'SQL to retrieve data from database based on object selected by user
                    sql = "SELECT id as col1, const_code as col2, type as col3, round(diameter,2) as col4" &
                        ", magnitude as col5" &
                        ", description as col6" &
                        ", '' as col7" &
                        ", '' as col8" &
                        " FROM ngc2000" &
                        " order by id"
                    DataVisible(0) = True                   'set column number 1 to visible
                    DataVisible(1) = True                   'set column number 2 to visible
                    DataVisible(2) = True                   'set column number 3 to visible
                    DataVisible(3) = True                   'set column number 4 to visible
                    DataVisible(4) = True                   'set column number 5 to visible
                    DataVisible(5) = True                   'set column number 6 to visible
                    ColHeaderName(0) = "ID"                'column 1 heading name
                    ColHeaderName(1) = "Const"              'column 2 heading name
                    ColHeaderName(2) = "Type"               'column 3 heading name
                    ColHeaderName(3) = "Diam"          'column 4 heading name
                    ColHeaderName(4) = "Magnitude"           'column 5 heading name
                    ColHeaderName(5) = "Description"          'column 6 heading name
                ' Only stars flagged align_yn = 1 are listed, sorted by constellation rather than
                ' by number.
                Case "ALIGN STAR"
                    'SQL to retrieve data from database based on object selected by user
                    sql = "SELECT l.star_nbr as col1, l.const_code as col2" &
                      ", l.name as col3, l.mag as col4, '' as col5" &
                      ", '' as col6, '' as col7, '' as col8" &
                      " FROM lx200_stars l" &
                      " WHERE l.align_yn = 1" &
                      " order by l.const_code"
                    DataVisible(0) = True                   'set column number 1 to visible
                    DataVisible(1) = True                   'set column number 2 to visible
                    DataVisible(2) = True                   'set column number 3 to visible
                    DataVisible(3) = True                   'set column number 4 to visible
                    ColHeaderName(0) = "Nbr"                'column 1 heading name
                    ColHeaderName(1) = "Const"              'column 2 heading name
                    ColHeaderName(2) = "Name"               'column 3 heading name
                    ColHeaderName(3) = "Mag"                'column 4 heading name
                ' Seven columns are shown, including name and description.
                Case "BEST OBJECT"
                    'SQL to retrieve data from database based on object selected by user
                    sql = "SELECT b.ID as col1, b.const_code as col2, b.type as col3, b.size as col4, b.magnitude as col5" &
                        ", b.name as col6" &
                        ", b.description as col7" &
                        ", '' as col8" &
                        " FROM best_objects b" &
                        " order by b.ID"
                    DataVisible(0) = True                   'set column number 1 to visible
                    DataVisible(1) = True                   'set column number 2 to visible
                    DataVisible(2) = True                   'set column number 3 to visible
                    DataVisible(3) = True                   'set column number 4 to visible
                    DataVisible(4) = True                   'set column number 5 to visible
                    DataVisible(5) = True                   'set column number 6 to visible
                    DataVisible(6) = True                   'set column number 7 to visible
                    ColHeaderName(0) = "ID"                 'column 1 heading name
                    ColHeaderName(1) = "Const"              'column 2 heading name
                    ColHeaderName(2) = "Type"               'column 3 heading name
                    ColHeaderName(3) = "Size"               'column 4 heading name
                    ColHeaderName(4) = "Magnitude"          'column 5 heading name
                    ColHeaderName(5) = "Name"               'column 6 heading name
                    ColHeaderName(6) = "Description"        'column 7 heading name
                ' Seven columns are shown. col5 holds the object's NGC number.
                Case "HERSCHEL"
                    'SQL to retrieve data from database based on object selected by user
                    sql = "SELECT herschelnbr as col1, const_code as col2" &
                                    ", type as col3, mag as col4" &
                                    " ,ngc as col5" &
                                    ", size as col6" &
                                    ", notes as col7" &
                                    ", '' as col8" &
                                    " FROM herschel400" &
                                    " order by herschelnbr"
                    DataVisible(0) = True                   'set column number 1 to visible
                    DataVisible(1) = True                   'set column number 2 to visible
                    DataVisible(2) = True                   'set column number 3 to visible
                    DataVisible(3) = True                   'set column number 4 to visible
                    DataVisible(4) = True                   'set column number 5 to visible
                    DataVisible(5) = True                   'set column number 6 to visible
                    DataVisible(6) = True                   'set column number 7 to visible
                    ColHeaderName(0) = "Nbr"                'column 1 heading name
                    ColHeaderName(1) = "Const"              'column 2 heading name
                    ColHeaderName(2) = "Type"               'column 3 heading name
                    ColHeaderName(3) = "Magnitude"          'column 4 heading name
                    ColHeaderName(4) = "NGC"                'column 5 heading name
                    ColHeaderName(5) = "Size"              'column 6 heading name
                    ColHeaderName(6) = "Notes"             'column 7 heading name
                Case Else
                    MsgBox("Invalid type of " & "'" & pType & "'" & " passed to FrmLOV")
            End Select

            'get the datatable
            Select Case pType
                ' Favourite objects are read with GetMyObjectsDataTableFromSelect. Every other
                ' type uses GetDataTableFromSelect.
                Case "BEST OBJECT"
                    myDataTable = basSQLGetAllTableData.GetMyObjectsDataTableFromSelect(sql, "lov")
                Case Else
                    myDataTable = basSQLGetAllTableData.GetDataTableFromSelect(sql, "lov")
            End Select

            For Each dr As DataRow In myDataTable.Rows()
                ' Every query must alias all eight columns col1 to col8, using '' for unused ones.
                ' A missing alias throws here and leaves the grid empty. DBNull.ToString gives "",
                ' so null fields become empty strings.
                LOVList = New SelteVan.LOVList(dr("col1").ToString, dr("col2").ToString, dr("col3").ToString, dr("col4").ToString,
                                                        dr("col5").ToString, dr("col6").ToString, dr("col7").ToString, dr("col8").ToString)
                myList.Add(LOVList)
            Next

            ' Columns are added in array order, so grid column index 0-7 always matches col1-col8
            ' and the ColHeaderName and DataVisible slots.
            For indColumn As Int16 = 0 To 7
                'add the grid with db column names

                indCol = dgvLOV.Columns.Add("col" & (indColumn + 1).ToString, ColHeaderName(indColumn)) 'add column name
                ' A value only shows if the bound LOVList item has a property with this exact
                ' name.
                dgvLOV.Columns(indCol).DataPropertyName = "col" & (indColumn + 1).ToString              'data property name for column

                dgvLOV.Columns(indCol).Visible = DataVisible(indColumn)

            Next
            dgvLOV.DataSource = myList
            ' Columns are sized to their content first, so the Fill column gets only the width
            ' left over.
            dgvLOV.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            'set last visible column to be the last fill
            If DataVisible(7) Then

                dgvLOV.Columns("col8").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ElseIf DataVisible(6) Then
                dgvLOV.Columns("col7").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ElseIf DataVisible(5) Then
                dgvLOV.Columns("col6").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ElseIf DataVisible(4) Then
                dgvLOV.Columns("col5").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ElseIf DataVisible(3) Then
                dgvLOV.Columns("col4").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ElseIf DataVisible(2) Then
                dgvLOV.Columns("col3").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ElseIf DataVisible(1) Then
                dgvLOV.Columns("col2").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ElseIf DataVisible(0) Then
                dgvLOV.Columns("col1").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If

            dgvLOV.Focus()

        Catch ex As Exception
            ' Any failure while loading leaves the grid partly built. The dialog still opens.
            MsgBox(ex.Message & vbCrLf &
                           "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try

    End Sub
    '-------------------------------------------------
    'On ok button, set outObjects to the current row
    '-------------------------------------------------
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Try
            ' Cells 0 and 1 are col1 and col2, so every query must select the object number first
            ' and the constellation code second. With no rows, CurrentRow is Nothing and the error
            ' is only reported, leaving the dialog open.
            Me.outObjectNbr = dgvLOV.CurrentRow.Cells.Item(0).Value.ToString    'object nbr
            Me.outObjectConstCode = dgvLOV.CurrentRow.Cells.Item(1).Value.ToString   'object const code

            ' No DialogResult is set here. If the form is shown modally, closing leaves it as
            ' Cancel, so callers must check the out properties to know whether a row was picked.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf &
                           "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click anywhere on the grid takes the current row, which need not be the row under
    ''' the pointer.
    ''' </summary>
    Private Sub dgvLOV_DoubleClick(sender As Object, e As EventArgs) Handles dgvLOV.DoubleClick
        Try
            'dgvLOV_DoubleClick click routine
            btnOK_Click(sender, e)

        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf &
                           "In Sub: " & System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Try
    End Sub

End Class
