' Stand-in for the Windows Forms WebBrowser, whose page renderer Mono does not have. Compiled into
' the program as System.Windows.Forms.WebBrowser (the program's own type is preferred over the
' framework's). It keeps the HTML it is given and shows the document as readable text: tags left
' out, line breaks for br, p, div and hr, link targets and image sources named. Navigate shows a
' local file: text and HTML as text, pictures as pictures. ShowPrintPreviewDialog previews the text.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace Global.System.Windows.Forms

    Public Class WebBrowser
        Inherits Panel

        Private ReadOnly Texto As New RichTextBox() With {.Dock = DockStyle.Fill, .ReadOnly = True, .BorderStyle = BorderStyle.None, .BackColor = Drawing.Color.White}
        Private ReadOnly Figura As New PictureBox() With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom, .Visible = False}
        Private Documento As String = ""

        Public Sub New()
            Controls.Add(Texto)
            Controls.Add(Figura)
        End Sub

        Public Property DocumentText As String
            Get
                Return Documento
            End Get
            Set(value As String)
                Documento = If(value, "")
                Figura.Visible = False
                Texto.Text = ParaTexto(Documento)
            End Set
        End Property

        ''' <summary>The document as readable text.</summary>
        Public Shared Function ParaTexto(html As String) As String
            Dim t As String = Regex.Replace(html, "<(script|style|title)[^>]*>.*?</\1>", "", RegexOptions.Singleline Or RegexOptions.IgnoreCase)
            t = Regex.Replace(Regex.Replace(t, ">\r?\n", ">"), "\r?\n", " ")
            t = Regex.Replace(t, "<img[^>]*src\s*=\s*['""]([^'""]*)['""][^>]*>", "[imagem: $1]", RegexOptions.IgnoreCase)
            t = Regex.Replace(t, "<a[^>]*href\s*=\s*['""]([^'""]*)['""][^>]*>(.*?)</a>", "$2 [$1]", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            t = Regex.Replace(t, "<hr[^>]*>", vbLf & "----------------------------------------" & vbLf, RegexOptions.IgnoreCase)
            t = Regex.Replace(t, "<(br|/p|p|/div|div|/h\d|/tr|/li)\b[^>]*>", vbLf, RegexOptions.IgnoreCase)
            t = Regex.Replace(t, "<[^>]*>", "")
            Return Net.WebUtility.HtmlDecode(t).Replace(ChrW(160), " ").Trim()
        End Function

        Public Sub Navigate(urlString As String)
            Dim caminho As String = Global.FastColoredTextBoxNS.FastColoredTextBox.Arquivo(urlString)
            Select Case Path.GetExtension(caminho).ToLower
                Case ".png", ".jpg", ".jpeg", ".gif", ".bmp"
                    Documento = "<img src='" & urlString & "'>"
                    Figura.ImageLocation = caminho
                    Figura.Visible = True
                    Figura.BringToFront()
                Case Else
                    DocumentText = If(File.Exists(caminho), File.ReadAllText(caminho), "")
            End Select
        End Sub

        Public Sub ShowPrintPreviewDialog()
            Global.FastColoredTextBoxNS.ImpressaoTexto.Visualizar(Texto.Text, Texto.Font, New Global.FastColoredTextBoxNS.PrintDialogSettings() With {.Title = FindForm()?.Text})
        End Sub
    End Class

End Namespace
