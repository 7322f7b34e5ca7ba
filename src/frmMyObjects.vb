''' <summary>
''' Lets the user edit a table of sky objects in a grid that is bound through a binding source to a
''' typed DataSet. The table loads when the form opens, and all changes are written back through a
''' TableAdapterManager on save. Checks happen at two levels that share the same rules: required
''' fields, a numeric magnitude, and integer RA and Dec parts in fixed ranges. CellValidating only
''' marks the cell being left with error text and never blocks, while RowValidating runs the
''' Is...Good functions in order and cancels leaving the row when one fails. CellEnter puts a hint
''' for the current column into txtHelp, and DataError handles values the bound column types reject.
''' </summary>
Public Class frmMyObjects

    ''' <summary>
    ''' Saves the grid's edits to the database. The three steps must run in this order so the row
    ''' still being typed is part of the changes sent.
    ''' </summary>
    Private Sub Best_objectsBindingNavigatorSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Best_objectsBindingNavigatorSaveItem.Click
        Try

            ' Validate raises the validating events of the control losing focus, so the grid's
            ' cell and row checks run before anything is committed.
            Me.Validate()
            ' EndEdit pushes the row currently being edited from the binding source into the
            ' DataSet table; without it UpdateAll would not see that row's latest values.
            Me.Best_objectsBindingSource.EndEdit()
            ' UpdateAll sends the inserted, changed and deleted rows of the tables it manages to
            ' the database; a database error goes to the Catch below, and the user sees only its
            ' message.
            Me.TableAdapterManager.UpdateAll(Me.MyObjectsDataSet)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the bound table once when the form opens, so the grid shows the stored rows through
    ''' the binding source.
    ''' </summary>
    Private Sub frmMyObjects_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Fill loads every row the table adapter's select query returns into the best_objects
            ' table of the DataSet; the grid follows through its binding.
            Me.Best_objectsTableAdapter.Fill(Me.MyObjectsDataSet.best_objects)


        Catch ex As Exception
            ' GetCurrentMethod.Name adds the handler's own name, here frmMyObjects_Load, to the
            ' message so the user can tell where the failure came from.
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try

    End Sub
    ''' <summary>
    ''' Runs as the user leaves a cell and checks only that cell's text. It sets ErrorText to show
    ''' an error icon but never sets e.Cancel, so the user can still move on; RowValidating is what
    ''' stops a bad row.
    ''' </summary>
    Private Sub Best_objectsDataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles Best_objectsDataGridView.CellValidating
        Try
            Dim iFormattedValue As String = ""
            ' The old error is cleared first, so a corrected value loses its icon; each block
            ' below may then set a new message.
            Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = Nothing
            ' FormattedValue is the text as typed in the cell, not yet converted to the column's
            ' type, so the checks work on strings.
            iFormattedValue = e.FormattedValue.ToString()

            ' Column names are compared exactly here, case included, unlike CellEnter, which
            ' upper-cases them; renaming a grid column silently turns its check off.
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_ID" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "ID must be entered and unique"
                End If
            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_type" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Type must be entered"
                End If
            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_const_code" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Constellation code must be entered"
                End If
            End If

            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_magnitude" Then
                Try
                    ' Single.Parse follows the current culture, so whether "4,5" or "4.5" is
                    ' accepted depends on the machine's settings; the parsed value is discarded.
                    Dim s = Single.Parse(iFormattedValue)
                Catch ex As FormatException

                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Invalid format - magnitude must be an number"

                End Try
                ' The empty check comes after the parse on purpose: an empty string first fails
                ' Single.Parse and gets the format message, and this line then overwrites it with
                ' the more useful "must be entered".
                If iFormattedValue.Length = 0 Then

                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Magnitude must be entered"
                End If
            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_size" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Size must be entered"
                End If
            End If

            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_ra_hrs" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "RA Hrs must be entered"
                Else
                    ' Integer.Parse decides the format; text like "5.5" or "x" raises
                    ' FormatException and goes to the Catch. A value too large for Integer, such
                    ' as "99999999999", raises OverflowException instead, which only the outer
                    ' Catch handles, with a message box.
                    Try
                        Dim s = Integer.Parse(iFormattedValue)

                        ' Both ends are inclusive: "0" and "23" pass, while "24" or "-1" get the
                        ' range message. Or evaluates both comparisons, which is harmless here
                        ' because the text already parsed.
                        If Convert.ToInt32(iFormattedValue) < 0 Or Convert.ToInt32(iFormattedValue) > 23 Then
                            Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "RA Hrs must be between 0 and 23"
                        End If
                    Catch ex As FormatException

                        Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Invalid format - RA Hrs must be an integer"

                    End Try

                End If

            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_ra_mins" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "RA Mins must be entered"
                Else
                    Try
                        Dim s = Integer.Parse(iFormattedValue)

                        ' Minutes allow 0 to 59, so "60" is rejected and "59" passes.
                        If Convert.ToInt32(iFormattedValue) < 0 Or Convert.ToInt32(iFormattedValue) > 59 Then
                            Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "RA Mins must be between 0 and 59"
                        End If
                    Catch ex As FormatException

                        Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Invalid format - RA Mins must be an integer"

                    End Try
                End If
            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_ra_secs" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "RA Secs must be entered"
                Else
                    Try
                        Dim s = Integer.Parse(iFormattedValue)

                        ' Seconds are whole numbers only; "30" passes, but "30.5" fails
                        ' Integer.Parse and gets the format message.
                        If Convert.ToInt32(iFormattedValue) < 0 Or Convert.ToInt32(iFormattedValue) > 59 Then
                            Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "RA Secs must be between 0 and 59"
                        End If
                    Catch ex As FormatException

                        Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Invalid format - RA Secs must be an integer"

                    End Try
                End If
            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_dec_degs" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Dec Degrees must be entered"
                Else

                    Try
                        ' Integer.Parse accepts a leading sign, so "+45" and "-45" both parse; the
                        ' only Dec part allowed to be negative is the degrees.
                        Dim s = Integer.Parse(iFormattedValue)

                        ' The range is -90 to +90 inclusive, so "-90" passes and "91" or "-91"
                        ' fails.
                        If Convert.ToInt32(iFormattedValue) < -90 Or Convert.ToInt32(iFormattedValue) > 90 Then
                            Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Dec Degrees must be between -90 and +90"
                        End If
                    Catch ex As FormatException

                        Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Invalid format - Dec Degrees must be an integer"

                    End Try

                End If
            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_dec_mins" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Dec Mins must be entered"
                Else
                    Try
                        Dim s = Integer.Parse(iFormattedValue)

                        ' Dec minutes follow the same 0 to 59 rule as RA minutes.
                        If Convert.ToInt32(iFormattedValue) < 0 Or Convert.ToInt32(iFormattedValue) > 59 Then
                            Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Dec mins must be between 0 and 59"
                        End If
                    Catch ex As FormatException

                        Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Invalid format - Dec mins must be an integer"

                    End Try
                End If
            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_dec_secs" Then
                If iFormattedValue.Length = 0 Then
                    Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Dec Secs must be entered"
                Else
                    Try
                        Dim s = Integer.Parse(iFormattedValue)

                        ' Dec seconds are checked like RA seconds; a sign is accepted by the
                        ' parse, but "-5" then fails the range check.
                        If Convert.ToInt32(iFormattedValue) < 0 Or Convert.ToInt32(iFormattedValue) > 59 Then
                            Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Dec secs must be between 0 and 59"
                        End If
                    Catch ex As FormatException

                        Best_objectsDataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = "Invalid format - Dec secs must be an integer"

                    End Try
                End If
            End If
            ' The name and description blocks contain no checks, so any text, including an empty
            ' one, is accepted for these columns.
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_name" Then

            End If
            If Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name = "col_description" Then

            End If

        Catch ex As Exception
            ' Any unexpected exception, such as an OverflowException from the parses above, is
            ' shown with the handler's name and the edit then goes on.
            MsgBox(ex.Message & vbNewLine & "In Sub: " & System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Try

    End Sub
    ''' <summary>
    ''' Shows a usage hint for the column of the cell the user has just entered, in txtHelp.
    ''' </summary>
    Private Sub Best_objectsDataGridView_CellEnter(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Best_objectsDataGridView.CellEnter

        Try
            ' Upper-casing the name makes the Case labels match however the column's name is
            ' capitalised.
            Dim strColumn As String = Me.Best_objectsDataGridView.Columns(e.ColumnIndex).Name.ToUpper
            ' A column not listed below leaves txtHelp holding the previous column's hint, because
            ' nothing clears it first.
            Select Case strColumn

                Case "COL_ID"
                    txtHelp.Text = "Enter a unique ID for the object"
                    Exit Sub
                Case "COL_TYPE"

                    txtHelp.Text = "Enter the object type"
                    Exit Sub

                Case "COL_CONST_CODE"
                    txtHelp.Text = "Enter the constellation code"
                    Exit Sub


                Case "COL_MAGNITUDE"

                    txtHelp.Text = "Enter the magnitude"
                    Exit Sub

                Case "COL_SIZE"
                    txtHelp.Text = "Enter the size"
                    Exit Sub

                Case "COL_RA_HRS"
                    txtHelp.Text = "Enter RA Hrs (0-23)"
                    Exit Sub

                Case "COL_RA_MINS"
                    txtHelp.Text = "Enter RA minutes (0-59)"
                    Exit Sub

                Case "COL_RA_SECS"
                    txtHelp.Text = "Enter RA seconds (0-59)"
                    Exit Sub

                Case "COL_DEC_DEGS"
                    txtHelp.Text = "Enter Dec degrees ([+/-]0-90)"
                    Exit Sub


                Case "COL_DEC_MINS"
                    txtHelp.Text = "Enter Dec minutes (0-59)"
                    Exit Sub


                Case "COL_DEC_SECS"
                    txtHelp.Text = "Enter Dec sconds (0-59)"
                    Exit Sub

                Case "COL_NAME"
                    txtHelp.Text = "Enter a name for the object"
                    Exit Sub

                Case "COL_DESCRIPTION"
                    txtHelp.Text = "Enter a description for the object"
                    Exit Sub

            End Select

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Unexpected Error")
        End Try

    End Sub
    Private Sub Best_objectsDataGridView_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Best_objectsDataGridView.CellContentClick

    End Sub
    ''' <summary>
    ''' Called when the grid cannot convert or commit a cell value to its bound column, for example
    ''' text typed into a numeric field.
    ''' </summary>
    Private Sub Best_objectsDataGridView_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles Best_objectsDataGridView.DataError
        Try
            MsgBox("Data Error, please change value or cancel editing via the Escape Key. " & vbNewLine & vbNewLine & _
                   "Error Text: " & e.Exception.Message)
            ' Setting ThrowException to False stops the grid from rethrowing the exception after
            ' the message; the user stays on the cell and can fix the value or press Escape.
            e.ThrowException = False
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Unexpected Error")
        End Try

    End Sub
    ''' <summary>
    ''' Checks every cell of the row the user is leaving and keeps them on that row until all checks
    ''' pass. Unlike CellValidating, it catches fields the user never entered.
    ''' </summary>
    Private Sub Best_objectsDataGridView_RowValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles Best_objectsDataGridView.RowValidating
        Try
            Dim row As DataGridViewRow = Me.Best_objectsDataGridView.Rows(e.RowIndex)
            ' The blank new-row line holds no object until something is typed in it.
            If row.IsNewRow Then Exit Sub

            ' The row-level error is cleared before the checks, so a row that now passes loses its
            ' icon; a failing check below sets it again.
            Best_objectsDataGridView.Rows(e.RowIndex).ErrorText = Nothing
            ' Each cell is found through its column's name, not a fixed index, so the grid's
            ' columns can be reordered without breaking these lookups.
            Dim cellID As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_ID").Index)
            Dim cellType As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_type").Index)
            Dim cellConstCode As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_const_code").Index)
            Dim cellMagnitude As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_magnitude").Index)
            Dim cellSize As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_size").Index)
            Dim cellRaHrs As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_ra_hrs").Index)
            Dim cellRaMins As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_ra_mins").Index)
            Dim cellRaSecs As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_ra_secs").Index)
            Dim cellDecDegs As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_dec_degs").Index)
            Dim cellDecMins As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_dec_mins").Index)
            Dim cellDecSecs As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_dec_secs").Index)
            Dim cellName As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_name").Index)
            Dim cellDescription As DataGridViewCell = row.Cells(Best_objectsDataGridView.Columns("col_description").Index)

            ' AndAlso stops at the first failure, so only that field's message is set. For
            ' example, with an empty type and a bad RA hour, the user sees only the type error
            ' until it is fixed. Setting e.Cancel to True keeps focus on the row.
            e.Cancel = Not (IsIDGood(cellID) _
                                 AndAlso IsTypeGood(cellType) _
                                 AndAlso IsConstCodeGood(cellConstCode) _
                                 AndAlso IsMagGood(cellMagnitude) _
                                 AndAlso IsSizeGood(cellSize) _
                                 AndAlso IsRAHrsGood(cellRaHrs) _
                                 AndAlso IsRAMinsGood(cellRaMins) _
                                 AndAlso IsRASecsGood(cellRaSecs) _
                                 AndAlso IsDecDegsGood(cellDecDegs) _
                                 AndAlso IsDecMinsGood(cellDecMins) _
                                 AndAlso IsDecSecsGood(cellDecSecs) _
                                 AndAlso IsNameGood(cellName) _
                                 AndAlso IsDescriptionGood(cellDescription))


        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Requires a non-empty ID and sets the message on both the cell and the row. If the cell's
    ''' Value is Nothing, ToString throws; the empty Catch then lets the function end without
    ''' Return, and VB gives the default False.
    ''' </summary>
    Private Function IsIDGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            ' The row cannot be left with an empty ID; whether the ID is unique is not checked
            ' here.
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter a unique ID"
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter a unique ID"
                Return False
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires a non-empty type. It uses the same pattern as IsIDGood, so a Nothing value also
    ''' ends in False.
    ''' </summary>
    Private Function IsTypeGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter a type"
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter a type"
                Return False
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires a non-empty constellation code. Any text passes, so the code's content is not
    ''' checked against a list.
    ''' </summary>
    Private Function IsConstCodeGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter a constellation code"
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter a constellation code"
                Return False
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires a non-empty magnitude that parses as a Single under the current culture. Fractions
    ''' and negatives such as "-1.5" pass.
    ''' </summary>
    Private Function IsMagGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter a magnitude"
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter a magnitude"
                Return False
            End If

            Try
                ' A parse failure sets only the row's error text; the cell's own ErrorText stays
                ' cleared from the line above.
                Dim s = Single.Parse(cell.Value.ToString)
            Catch ex As FormatException
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Invalid format - magnitude must be an number"
                Return False
            End Try

            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires a non-empty size; its content is not parsed, so any text passes.
    ''' </summary>
    Private Function IsSizeGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter the size"
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter the size"
                Return False
            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires an integer RA hour from 0 to 23 inclusive. For example, "12" returns True, "24"
    ''' returns False with the range message, and "1.5" returns False with the format message.
    ''' </summary>
    Private Function IsRAHrsGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter Ra Hrs (0-23)"
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter RA Hrs (0-23) "
                Return False
            Else
                Try
                    ' A value outside Integer's range raises OverflowException, which this inner
                    ' Catch does not handle; the outer empty Catch then makes the function return
                    ' False with no message set.
                    Dim s = Integer.Parse(cell.Value.ToString)

                    If Convert.ToInt32(cell.Value.ToString) < 0 Or Convert.ToInt32(cell.Value.ToString) > 23 Then

                        Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "RA Hrs must be between 0 and 23"
                        Return False
                    End If
                Catch ex As FormatException

                    Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Invalid format - RA Hrs must be an integer"
                    Return False
                End Try


            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires an integer RA minute from 0 to 59; it follows the same steps as IsRAHrsGood with a
    ''' different upper limit.
    ''' </summary>
    Private Function IsRAMinsGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter RA Mins (0-59) "
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter RA Mins (0-59) "
                Return False
            Else
                Try
                    Dim s = Integer.Parse(cell.Value.ToString)

                    If Convert.ToInt32(cell.Value.ToString) < 0 Or Convert.ToInt32(cell.Value.ToString) > 59 Then

                        Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "RA Mins must be between 0 and 59"
                        Return False
                    End If
                Catch ex As FormatException

                    Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Invalid format - RA Mins must be an integer"
                    Return False
                End Try


            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires an integer RA second from 0 to 59. Only whole seconds pass, so "12.5" is rejected.
    ''' </summary>
    Private Function IsRASecsGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter RA secs (0-59) "
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter RA secs (0-59) "
                Return False
            Else
                Try
                    Dim s = Integer.Parse(cell.Value.ToString)

                    If Convert.ToInt32(cell.Value.ToString) < 0 Or Convert.ToInt32(cell.Value.ToString) > 59 Then

                        Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "RA Secs must be between 0 and 59"
                        Return False
                    End If
                Catch ex As FormatException

                    Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Invalid format - RA Secs must be an integer"
                    Return False
                End Try


            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires an integer Dec degree from -90 to +90 inclusive. This is the only field whose check
    ''' accepts negative values.
    ''' </summary>
    Private Function IsDecDegsGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter Dec degrees ([+/-] 0 - 90 "
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter Dec degrees ([+/-] 0 - 90 "
                Return False
            Else
                Try
                    Dim s = Integer.Parse(cell.Value.ToString)

                    ' For example, "-90" and "90" both return True, while "95" returns False with
                    ' the range message on the row.
                    If Convert.ToInt32(cell.Value.ToString) < -90 Or Convert.ToInt32(cell.Value.ToString) > 90 Then

                        Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Dec Degrees must be between -90 and +90"
                        Return False
                    End If
                Catch ex As FormatException

                    Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Invalid format - Dec Degrees must be an integer"
                    Return False
                End Try


            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires an integer Dec minute from 0 to 59; a leading "+" parses, so "+30" passes.
    ''' </summary>
    Private Function IsDecMinsGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter Dec mins (0-59)"
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter Dec Mins (0-59) "
                Return False
            Else
                Try
                    Dim s = Integer.Parse(cell.Value.ToString)

                    If Convert.ToInt32(cell.Value.ToString) < 0 Or Convert.ToInt32(cell.Value.ToString) > 59 Then

                        Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Dec mins must be between 0 and 59"
                        Return False
                    End If
                Catch ex As FormatException

                    Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Invalid format - Dec mins must be an integer"
                    Return False
                End Try


            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Requires an integer Dec second from 0 to 59, checked in the same way as the Dec minutes.
    ''' </summary>
    Private Function IsDecSecsGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing
            If cell.Value.ToString.Length = 0 Then
                cell.ErrorText = "Please enter dec secs (0-59)"
                Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Please enter dec secs (0-59)"
                Return False
            Else
                Try
                    Dim s = Integer.Parse(cell.Value.ToString)

                    If Convert.ToInt32(cell.Value.ToString) < 0 Or Convert.ToInt32(cell.Value.ToString) > 59 Then
                        Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Dec secs must be between 0 and 59"
                        Return False
                    End If
                Catch ex As FormatException

                    Best_objectsDataGridView.Rows(cell.RowIndex).ErrorText = "Invalid format - Dec secs must be an integer"
                    Return False
                End Try


            End If
            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Only clears the cell's error and returns True, so any name, including an empty one, is
    ''' accepted.
    ''' </summary>
    Private Function IsNameGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing

            Return True
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Like IsNameGood, it accepts any description; it stays in the AndAlso chain last, where a
    ''' True result lets the row be left.
    ''' </summary>
    Private Function IsDescriptionGood(ByRef cell As DataGridViewCell) As Boolean
        Try
            cell.ErrorText = Nothing

            Return True
        Catch ex As Exception
        End Try
    End Function
End Class
