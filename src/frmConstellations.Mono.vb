''' <summary>
''' Under Mono, the print preview leaves pd's PrintController set to its own preview controller,
''' inside a status-dialog controller, and puts its own in only where pd's is not already such a
''' one; the print dialog wraps pd's controller in another at each OK. With one pd for both, Print
''' after Print Preview printed to the preview, and Print Preview after Print printed again and
''' showed no page. pd therefore goes back to the standard controller as either is chosen.
''' </summary>
Partial Public Class frmConstellations

    Private Sub UseStandardPrintController(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewToolStripMenuItem.Click, PrintToolStripMenuItem.Click
        pd.PrintController = New System.Drawing.Printing.StandardPrintController
    End Sub

End Class
