' The tests share the program's default forms and its database files, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The program's main window, loaded once as the program loads it.</summary>
Public Module TestSetup

    Public Function MainWindow() As frmConstellations
        If Not frmConstellations.Visible Then
            frmConstellations.Show()
            Application.DoEvents()
        End If
        Return frmConstellations
    End Function

    ''' <summary>Enters the grid row of a constellation, as a click on it does.</summary>
    Public Sub ChooseConstellation(code As String)
        Dim grid As DataGridView = MainWindow().DVGConst
        For Each row As DataGridViewRow In grid.Rows
            If row.Cells(0).Value.ToString = code Then grid.CurrentCell = row.Cells(1)
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>How many pixels of the chart differ from its background colour.</summary>
    Public Function ChartPixels(form As frmConstellations) As Integer
        Dim back As Integer = form.bmpChart.GetPixel(0, 0).ToArgb
        Dim count As Integer
        For x As Integer = 0 To form.bmpChart.Width - 1 Step 2
            For y As Integer = 0 To form.bmpChart.Height - 1 Step 2
                If form.bmpChart.GetPixel(x, y).ToArgb <> back Then count += 1
            Next
        Next
        Return count
    End Function

End Module
