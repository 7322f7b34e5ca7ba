''' <summary>
''' Under Mono, a DataGridView bound to an empty list makes a pending new row and then shows none of
''' the rows that Fill adds to that list, so the pending row is cancelled and the grid and navigator
''' are reset once Load has filled it. Mono's grid also mishandles the rows that AddNew leaves pending:
''' entering its new-row line adds a row twice, a row it commits is shown twice, and a cell value it
''' cannot commit pushes the half-filled row into the table all the same, where the NOT NULL columns
''' threw out of the key handling and ended the program. New objects are therefore added to the table
''' with the navigator's Add button, and the dataset leaves the NOT NULL columns to the database,
''' which refuses an incomplete object at Save with the code's message.
''' Mono's ContainerControl.Validate does nothing, so the grid ends its edit before a save; and a
''' row deleted while one of its cells is in edit is first taken out of the edit.
''' </summary>
Partial Class frmMyObjects

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.Best_objectsBindingSource.CancelEdit()
        Me.Best_objectsDataGridView.AllowUserToAddRows = False
        Me.Best_objectsDataGridView.DataSource = Nothing
        Me.Best_objectsDataGridView.DataSource = Me.Best_objectsBindingSource
        Me.Best_objectsBindingSource.ResetBindings(False)
        Me.Best_objectsBindingNavigator.AddNewItem = Nothing
        Me.MyObjectsDataSet.EnforceConstraints = False
    End Sub

    Private Sub AddObject(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
        Me.MyObjectsDataSet.best_objects.Addbest_objectsRow(Me.MyObjectsDataSet.best_objects.Newbest_objectsRow())
        Me.Best_objectsBindingSource.MoveLast()
    End Sub

    ''' <summary>Runs before the navigator's own Delete, which handles the button after this form.</summary>
    Private Sub LeaveEditBeforeDelete(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        Me.Best_objectsDataGridView.CancelEdit()
    End Sub

    ''' <summary>
    ''' Mono's grid never raises RowValidating, so the row just left is checked as another is entered
    ''' and what it still lacks is flagged; Mono cannot keep that row current.
    ''' </summary>
    Private rowLeft As Integer = -1
    Private Sub CheckRowLeft(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles Best_objectsDataGridView.RowEnter
        If rowLeft <> e.RowIndex AndAlso rowLeft >= 0 AndAlso rowLeft < Me.Best_objectsDataGridView.Rows.Count Then
            Best_objectsDataGridView_RowValidating(sender, New DataGridViewCellCancelEventArgs(e.ColumnIndex, rowLeft))
        End If
        rowLeft = e.RowIndex
    End Sub

    Public Shadows Function Validate() As Boolean
        Return Me.Best_objectsDataGridView.EndEdit() And MyBase.Validate()
    End Function

End Class
