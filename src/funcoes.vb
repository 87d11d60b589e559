Imports System.IO
Imports System.Text

''' <summary>
''' Helpers shared by the forms: files beside the program, HTML from the text boxes for printing,
''' and the panels of the settings dialog.
''' </summary>
Module funcoes

    Public Function ExisteArquivo(ByVal Arquivo As String) As Boolean
        Return File.Exists(Arquivo)
    End Function

    ''' <summary>The file's size as the lists show it, in KB.</summary>
    Public Function TamanhoArquivo(ByVal Arquivo As String) As String
        If Not File.Exists(Arquivo) Then Return ""
        Return Format(New FileInfo(Arquivo).Length / 1024, "0.00") & " KB"
    End Function

    ''' <summary>The file's last change, as the lists show it.</summary>
    Public Function DataArquivo(ByVal Arquivo As String) As String
        If Not File.Exists(Arquivo) Then Return ""
        Return CStr(File.GetLastWriteTime(Arquivo))
    End Function

    ''' <summary>A new random file name with the given extension, e.g. ".png".</summary>
    Public Function NomeAleatorio(ByVal Extensao As String) As String
        Return Guid.NewGuid().ToString("N") & Extensao
    End Function

    ''' <summary>The code box's text as HTML, with its fonts and colours; line breaks and spaces kept.</summary>
    Public Function ConvertToHTML(ByVal Caixa As RichTextBox) As String
        Dim html As New StringBuilder()
        Dim inicio As Integer = 0
        While inicio < Caixa.TextLength
            Caixa.Select(inicio, 1)
            Dim fonte As Font = Caixa.SelectionFont
            Dim cor As Color = Caixa.SelectionColor
            Dim fim As Integer = inicio + 1
            While fim < Caixa.TextLength
                Caixa.Select(fim, 1)
                If Not Equals(Caixa.SelectionFont, fonte) OrElse Caixa.SelectionColor <> cor Then Exit While
                fim += 1
            End While
            If fonte Is Nothing Then fonte = Caixa.Font
            Dim estilo As String = "font-family:'" & fonte.Name & "';font-size:" & fonte.SizeInPoints & "pt;color:" & ColorTranslator.ToHtml(cor) & ";"
            If fonte.Bold Then estilo &= "font-weight:bold;"
            If fonte.Italic Then estilo &= "font-style:italic;"
            If fonte.Underline Then estilo &= "text-decoration:underline;"
            Dim trecho As String = Net.WebUtility.HtmlEncode(Caixa.Text.Substring(inicio, fim - inicio))
            html.Append("<span style=""" & estilo & """>" & trecho.Replace("  ", "&nbsp; ").Replace(vbLf, "<br>" & vbLf) & "</span>")
            inicio = fim
        End While
        Caixa.Select(0, 0)
        Return html.ToString()
    End Function

    ''' <summary>The note's text as HTML, with its fonts and colours.</summary>
    Public Function ConvertToHTML2(ByVal Caixa As RichTextBox) As String
        Return ConvertToHTML(Caixa)
    End Function

    ''' <summary>The main window's highlighted code as HTML.</summary>
    Public Function ConvertToHTML3(ByVal Janela As principal) As String
        Return Janela.fastCodigo.Html
    End Function

    ''' <summary>Readies the code box for ConvertToHTML: the configured code font on the whole text.</summary>
    Public Sub ParaHtml(ByVal Caixa As RichTextBox)
        Caixa.SelectAll()
        Caixa.SelectionFont = New Font(GetSetting(Application.ProductName, "Opcoes", "Fonte", "Courier New"), CSng(GetSetting(Application.ProductName, "Opcoes", "Tamanho", "9")))
        Caixa.Select(0, 0)
    End Sub

    Public Function ConvertRtfToText(ByVal Rtf As String) As String
        Using Caixa As New RichTextBox()
            Caixa.Rtf = Rtf
            Return Caixa.Text
        End Using
    End Function

    ''' <summary>Shows or hides one panel of the settings dialog; the shown one fills the dialog.</summary>
    Public Sub Paineis(ByVal Painel As Panel, ByVal Visivel As Boolean)
        Painel.Visible = Visivel
        If Visivel Then
            Painel.Dock = DockStyle.Fill
            Painel.BringToFront()
        End If
    End Sub

End Module
