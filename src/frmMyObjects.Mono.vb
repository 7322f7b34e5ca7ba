''' <summary>
''' Under Mono, a DataGridView bound to an empty list makes a pending new row and then shows none of
''' the rows that Fill adds to that list, so the grid is bound again once Load has filled it. Mono's
''' grid also adds a row twice when its new-row line is entered, and the first, blank, row then
''' fails its NOT NULL columns and ends the program: new objects are added with the navigator's
''' Add button instead.
''' </summary>
Partial Class frmMyObjects

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.Best_objectsBindingSource.CancelEdit()
        Me.Best_objectsDataGridView.AllowUserToAddRows = False
        Me.Best_objectsDataGridView.DataSource = Nothing
        Me.Best_objectsDataGridView.DataSource = Me.Best_objectsBindingSource
    End Sub

End Class
