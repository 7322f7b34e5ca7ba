''' <summary>
''' Under Mono, a DataGridView bound to an empty list makes a pending new row and then shows none of
''' the rows that Fill adds to that list. The grid is bound again once Load has filled the list, so
''' the saved objects show, and the blank pending row that binding leaves is cancelled, as Save
''' would otherwise try to write it.
''' </summary>
Partial Class frmMyObjects

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)
        Me.Best_objectsBindingSource.CancelEdit()
        Me.Best_objectsDataGridView.DataSource = Nothing
        Me.Best_objectsDataGridView.DataSource = Me.Best_objectsBindingSource
        Me.Best_objectsBindingSource.CancelEdit()
    End Sub

End Class
