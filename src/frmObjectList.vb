Public Class frmObjectList
    ''' <summary>
    ''' Holds the constellation code that each source row's code column is compared against when the
    ''' list is built.
    ''' </summary>
    Private _mconstCode As String
    ''' <summary>
    ''' Used only for the window title, so "Orion" yields "Orion Objects". It plays no part in which
    ''' rows are chosen.
    ''' </summary>
    Private _mconstName As String
    Private constObjType As Type
    ''' <summary>
    ''' Must be set before the form loads, because Load builds the grid straight away from this
    ''' code. With no code set, no row matches and the grid is empty.
    ''' </summary>
    Public Property constCode() As String
        Get
            Return _mconstCode
        End Get
        Set(value As String)
            _mconstCode = value
        End Set
    End Property
    Public Property constname() As String
        Get
            Return _mconstName
        End Get
        Set(value As String)
            _mconstName = value
        End Set
    End Property
    ''' <summary>
    ''' Sets the title and builds the grid once at startup. After that, only the checkbox click
    ''' handlers rebuild it.
    ''' </summary>
    Private Sub frmObjectList_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = _mconstName & " Objects"
            populateGrid()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the whole table on every call. It unbinds the old data, gathers the matching rows,
    ''' defines the columns, binds the list and then sizes the columns.
    ''' </summary>
    Private Sub populateGrid()
        Try
            Cursor.Current = Cursors.WaitCursor
            ' Unbinding first means the grid holds no old list while it is set up again and the
            ' columns are added.
            dgrdConstObjects.DataSource = Nothing

            ' The rows are gathered before the grid is touched. If a source fails,
            ' GetAllConstObjects shows its own message and this still receives the rows collected
            ' before the failure.
            Dim constObjects As List(Of constObjectList) = GetAllConstObjects(_mconstCode)

            Dim myDataUtils As New dataUtils
            myDataUtils.initReadOnlyDataViewGrid(dgrdConstObjects, True)
            Dim colIdx As Integer
            'add the columns
            colIdx = dgrdConstObjects.Columns.Add("source", "Source")
            ' DataPropertyName ties each column to the constObjectList member of that name. If a
            ' member there is renamed, the matching string here must change too.
            dgrdConstObjects.Columns.Item(colIdx).DataPropertyName = "source"

            colIdx = dgrdConstObjects.Columns.Add("nbr", "Nbr")
            dgrdConstObjects.Columns.Item(colIdx).DataPropertyName = "nbr"

            colIdx = dgrdConstObjects.Columns.Add("Type", "Type")
            dgrdConstObjects.Columns.Item(colIdx).DataPropertyName = "Type"

            colIdx = dgrdConstObjects.Columns.Add("magnitude", "Mag")
            dgrdConstObjects.Columns.Item(colIdx).DataPropertyName = "magnitude"

            colIdx = dgrdConstObjects.Columns.Add("raStr", "RA")
            dgrdConstObjects.Columns.Item(colIdx).DataPropertyName = "raStr"

            colIdx = dgrdConstObjects.Columns.Add("decStr", "Dec")
            dgrdConstObjects.Columns.Item(colIdx).DataPropertyName = "decStr"

            colIdx = dgrdConstObjects.Columns.Add("notes", "Notes")
            dgrdConstObjects.Columns.Item(colIdx).DataPropertyName = "notes"


            ' Binding comes after the columns exist, so each column fills from the property named
            ' on it.
            dgrdConstObjects.DataSource = constObjects

            ' Every column is first sized to its content, and then Notes takes the remaining
            ' width. The lookup by "notes" depends on the name given when that column was added.
            dgrdConstObjects.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            dgrdConstObjects.Columns("notes").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Cursor.Current = Cursors.Default
            dgrdConstObjects.Focus()

        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
    ''' <summary>
    ''' Walks each source whose box is checked, in a fixed order: bright stars, Messier, Caldwell,
    ''' Herschel, NGC, own objects, then best doubles. It keeps rows whose constellation code equals
    ''' pConstCode and maps each one into a constObjectList of source label, id, type, magnitude, RA
    ''' hours and minutes, Dec degrees and minutes, and notes. The grid lists rows in this order.
    ''' </summary>
    Private Function GetAllConstObjects(ByVal pConstCode As String) As List(Of constObjectList)
        Dim aList As List(Of constObjectList) = New List(Of constObjectList)
        ' Declared at function level, but only the Herschel branch fills ra and dec.
        Dim ra As String = ""
        Dim dec As String = ""
        Try

            Dim cCalc As New calculations
            Dim degs, mins As Int32
            Dim secs As Double
            Dim objStr As String

            If showBrightStars.Checked Then
                For Each row As SelteVanDataSet.brightest_starsRow In frmConstellations.lstBrightestStars
                    ' A star with an empty common name is listed under its Bayer name instead.
                    If row("common_name").ToString <> "" Then
                        objStr = row("common_name").ToString
                    Else
                        objStr = row("bayer_name").ToString
                    End If
                    ' Dec is converted for every bright star before the constellation test. A
                    ' value that cannot be converted, even in another constellation's row,
                    ' therefore stops the whole build.
                    cCalc.decimalToHMS(Convert.ToDouble(row.Item("dec")), degs, mins, secs)
                    ' Between 0 and -1 the degrees are 0, so the minutes carry the sign.
                    If degs = 0 And Convert.ToDouble(row.Item("dec")) < 0 Then mins = -mins

                    ' RA comes from the ra_hrs and ra_mins text, which must hold whole numbers for
                    ' Convert.ToInt32 to accept it.
                    If row("const_code").ToString = pConstCode Then
                        ' The notes join distance and spectral class, so 640 and M2 give "Dist.
                        ' 640, Spectral: M2".
                        Dim objs As New constObjectList("Bright Star", objStr, "STAR", row("vis_mag").ToString, Convert.ToInt32(row("ra_hrs").ToString), Convert.ToInt32(row("ra_mins").ToString), degs, mins, "Dist. " & row("dist_ly").ToString & ", Spectral: " & row("spectral").ToString)
                        aList.Add(objs)
                    End If
                Next
            End If

            If showMessier.Checked Then
                For Each row As SelteVanDataSet.messierRow In frmConstellations.lstMessier
                    ' Unlike bright stars, Messier rows already hold Dec as separate degree and
                    ' minute columns, so no conversion is needed.
                    If row("const_code").ToString = pConstCode Then
                        Dim objs As New constObjectList("Messier", row("nbr").ToString, row("type").ToString, row("magnitude").ToString, _
                                                        Convert.ToInt32(row("ra_hrs")), Convert.ToInt32(row("ra_mins")), Convert.ToInt32(row("dec_degs")), Convert.ToInt32(row("dec_mins")), row("comments").ToString)
                        aList.Add(objs)
                    End If
                Next
            End If

            If showCaldwell.Checked Then
                For Each row As SelteVanDataSet.caldwellRow In frmConstellations.lstCaldwell
                    ' Caldwell rows keep the constellation in a column named "const", not
                    ' "const_code".
                    If row("const").ToString = pConstCode Then
                        Dim objs As New constObjectList("Caldwell", row("nbr").ToString, row("type").ToString, row("magnitude").ToString, _
                                                        Convert.ToInt32(row("ra_hrs")), Convert.ToInt32(row("ra_mins")), Convert.ToInt32(row("dec_degs")), Convert.ToInt32(row("dec_mins")), row("comments").ToString)
                        aList.Add(objs)
                    End If
                Next
            End If

            If showHerschel400.Checked Then
                For Each row As SelteVanDataSet.herschel400Row In frmConstellations.lstHerschel
                    If row("const_code").ToString = pConstCode Then
                        ' Herschel rows keep position as text cut at fixed offsets. In "ra",
                        ' characters 0-1 are RA hours and 3-4 are minutes. In "dec", characters
                        ' 0-2 are signed degrees and 4-5 are minutes. For example, "05 34.5" gives
                        ' 5 and 34, and "+22 01" gives 22 and 1. The minutes take the sign too, so
                        ' "-00 28" stays south. Shorter text throws and ends the whole build.
                        ra = row("RA").ToString
                        dec = row("DEC").ToString
                        ' The minutes are built from the sign character plus two digits, so "+22
                        ' 01" yields the text "+01", which converts to 1.
                        Dim objs As New constObjectList("Herschel", row("herschelnbr").ToString, row("type").ToString, row("mag").ToString, _
                                                        Convert.ToInt32(ra.Substring(0, 2)), Convert.ToInt32(ra.Substring(3, 2)), Convert.ToInt32(dec.Substring(0, 3)), Convert.ToInt32(dec.Substring(0, 1) & dec.Substring(4, 2)), row("notes").ToString)
                        aList.Add(objs)
                    End If
                Next
            End If

            If showNGC.Checked Then
                For Each row As SelteVanDataSet.ngc2000Row In frmConstellations.lstNGC
                    If row("const_code").ToString = pConstCode Then
                        Dim objs As New constObjectList("NGC", row("id").ToString, row("type").ToString, row("magnitude").ToString, _
                                                        Convert.ToInt32(row("ra_hrs")), Convert.ToInt32(row("ra_mins")), Convert.ToInt32(row("dec_degs")), Convert.ToInt32(row("dec_mins")), row("description").ToString)
                        aList.Add(objs)
                    End If
                Next
            End If

            If showBestObjects.Checked Then
                For Each row As myObjectsDataSet.best_objectsRow In frmConstellations.lstMyObjects
                    If row("const_code").ToString = pConstCode Then
                        ' The notes join the object's name and description with one space between
                        ' them.
                        Dim objs As New constObjectList("My Object", row("ID").ToString, row("type").ToString, row("magnitude").ToString, _
                                                         Convert.ToInt32(row("ra_hrs")), Convert.ToInt32(row("ra_mins")), Convert.ToInt32(row("dec_degs")), Convert.ToInt32(row("dec_mins")), row("name").ToString & " " & row("Description").ToString)
                        aList.Add(objs)
                    End If
                Next
            End If
            If showBestDoubleStars.Checked Then
                For Each row As SelteVanDataSet.double_stars_bestRow In frmConstellations.lstBestDoubleStars
                    If row("const_code").ToString = pConstCode Then
                        ' The dec_sign text is put in front of both degrees and minutes, so sign
                        ' "-" with 5 and 30 gives -5 and -30, and an empty sign leaves both
                        ' positive. This keeps the minutes south even when the degrees are 0. The
                        ' magnitude column shows both stars as text, such as "4.1,5.2".
                        Dim objs As New constObjectList("Best Doubles", row("object").ToString, "DBL", row("mag1").ToString & "," & row("mag2").ToString, _
                                                        Convert.ToInt32(row("ra_hrs").ToString), Convert.ToInt32(row("ra_mins").ToString), Convert.ToInt32(row("dec_sign").ToString & row("dec_degs").ToString), Convert.ToInt32(row("dec_sign").ToString & row("dec_mins").ToString), row("notes").ToString & "Separation:" & row("separation").ToString)
                        aList.Add(objs)
                    End If
                Next
            End If
            ' The list may be empty when no box is checked or no row matches the code.
            Return aList
        Catch ex As Exception
            ' After any failure, the message names this function and the rows from the sources
            ' read so far are still returned, so the grid shows a partial result rather than
            ' nothing.
            MsgBox(ex.Message & vbCrLf + "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
            Return aList
        End Try
    End Function
    ''' <summary>
    ''' Every checkbox handler only calls populateGrid. Each rebuild therefore reads all the current
    ''' checks, not just the box that was clicked.
    ''' </summary>
    Private Sub showMessier_Click(sender As System.Object, e As System.EventArgs) Handles showMessier.Click
        Try
            populateGrid()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub showCaldwell_Click(sender As System.Object, e As System.EventArgs) Handles showCaldwell.Click
        Try
            populateGrid()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub showNGC_Click(sender As System.Object, e As System.EventArgs) Handles showNGC.Click
        Try
            populateGrid()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub showBrightStars_Click(sender As System.Object, e As System.EventArgs) Handles showBrightStars.Click
        Try
            populateGrid()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub


    Private Sub showBestDoubleStars_Click(sender As System.Object, e As System.EventArgs) Handles showBestDoubleStars.Click
        Try
            populateGrid()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub showBestObjects_Click(sender As System.Object, e As System.EventArgs) Handles showBestObjects.Click
        Try
            populateGrid()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub

    Private Sub showHerschel400_Click(sender As System.Object, e As System.EventArgs) Handles showHerschel400.Click
        Try
            populateGrid()
        Catch ex As Exception
            MsgBox(ex.Message + vbCrLf + "In Sub: " + System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try
    End Sub
End Class
