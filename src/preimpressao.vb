''' <summary>
''' Fills the Imprimir window's browser with HTML built from principal's content, then shows
''' Imprimir modally. Button2 joins principal's browser text with converted rtbCodigo; Button1 joins
''' converted rtbNote with the converted principal form. Saved Impressao settings decide which
''' button is enabled.
''' </summary>
Public Class preimpressao

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        Imprimir.wbNote.DocumentText = principal.wbNote.DocumentText & "<hr>" & ConvertToHTML(principal.rtbCodigo)
        Me.Cursor = Cursors.Arrow
        Imprimir.ShowDialog()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor

        Imprimir.wbNote.DocumentText = ConvertToHTML2(principal.rtbNote) & "<hr>" & ConvertToHTML3(principal)
        Imprimir.ShowDialog()
        ' Runs only after the modal dialog closes, so the wait cursor stays on this form while
        ' Imprimir is open.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub preimpressao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Missing settings fall back to web enabled and texto disabled, so by default only Button2
        ' works.
        Dim web As Boolean = CBool(GetSetting(Application.ProductName, "Impressao", "web", CStr(True)))
        Dim texto As Boolean = CBool(GetSetting(Application.ProductName, "Impressao", "texto", CStr(False)))
        Button1.Enabled = texto
        Button2.Enabled = web

        Dim ToolTipAviso As New ToolTip
        ToolTipAviso.ToolTipTitle = Me.Text
        ToolTipAviso.UseFading = True
        ToolTipAviso.UseAnimation = True
        ToolTipAviso.IsBalloon = True
        ToolTipAviso.ShowAlways = True
        ToolTipAviso.AutoPopDelay = 5000
        ToolTipAviso.InitialDelay = 1000
        ToolTipAviso.ReshowDelay = 500
        ToolTipAviso.IsBalloon = True
        ToolTipAviso.SetToolTip(Button2, "Utilize esta opção para imprimir com imagens")
    End Sub
End Class
