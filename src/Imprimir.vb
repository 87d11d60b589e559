''' <summary>
''' Form whose toolbar button opens the print preview dialog for wbNote.
''' </summary>
Public Class Imprimir

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        wbNote.ShowPrintPreviewDialog()
    End Sub
End Class
