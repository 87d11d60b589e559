' Stand-in for the FastColoredTextBox library (namespace FastColoredTextBoxNS), which no package
' registry serves. Written from this program's own calls: an editable RichTextBox that colours the
' matches of the patterns the program sets (TextStyle, MarkerStyle), raises TextChanged with the
' changed range, finds and replaces, prints with a preview, exports HTML and opens files. Language
' colours, under the program's own patterns, the comments (green), strings (brown), numbers
' (magenta) and a short list of keywords (blue; HTML: tag names blue, attribute names maroon) of
' CSharp, VB, HTML, SQL, PHP and JS; Custom colours nothing. Folding is not rebuilt; the
' properties that only the designers set are kept and draw nothing.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.FastColoredTextBoxNS

    Public Enum Language
        Custom
        CSharp
        VB
        HTML
        SQL
        PHP
        JS
    End Enum

    ''' <summary>
    ''' Only None and All exist here, while the library's StyleIndex also has one flag for each
    ''' style slot, so no single style can be named by index through this enum.
    ''' </summary>
    Public Enum StyleIndex As UShort
        None = 0
        All = &HFFFF
    End Enum

    Public Enum BracketsHighlightStrategy
        Strategy1
        Strategy2
    End Enum

    Public Structure Place
        Public iChar As Integer
        Public iLine As Integer
        Public Shared ReadOnly Empty As New Place()
    End Structure

    Public MustInherit Class Style
    End Class

    Public Class TextStyle
        Inherits Style

        Public ForeBrush As Brush
        Public BackgroundBrush As Brush
        Public FontStyle As FontStyle

        Public Sub New(foreBrush As Brush, backgroundBrush As Brush, fontStyle As FontStyle)
            Me.ForeBrush = foreBrush
            Me.BackgroundBrush = backgroundBrush
            Me.FontStyle = fontStyle
        End Sub
    End Class

    Public Class MarkerStyle
        Inherits Style

        Public BackgroundBrush As Brush

        Public Sub New(backgroundBrush As Brush)
            Me.BackgroundBrush = backgroundBrush
        End Sub
    End Class

    Public Class TextChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property ChangedRange As Range

        Public Sub New(changedRange As Range)
            Me.ChangedRange = changedRange
        End Sub
    End Class

    Public Class PrintDialogSettings
        ''' <summary>In Header and Footer, &amp;w is the title, &amp;p the page number and &amp;b separates the left, centre and right parts.</summary>
        Public Property Title As String = ""
        Public Property Header As String = ""
        Public Property Footer As String = ""
    End Class

    ''' <summary>The whole text of a FastColoredTextBox; styles set on it colour the matches of a pattern.</summary>
    Public Class Range
        Private ReadOnly tb As FastColoredTextBox

        Public Sub New(tb As FastColoredTextBox)
            Me.tb = tb
        End Sub

        Public Property Start As Place
            Get
                Return New Place()
            End Get
            Set(value As Place)
                tb.Select(0, 0)
            End Set
        End Property

        Public Sub SetStyle(style As Style, regexPattern As String)
            SetStyle(style, regexPattern, RegexOptions.None)
        End Sub

        Public Sub SetStyle(style As Style, regexPattern As String, options As RegexOptions)
            For Each m As Match In Regex.Matches(tb.Text, regexPattern, options)
                Dim g As Group = m.Groups("range")
                If Not g.Success Then g = m
                If g.Length > 0 Then tb.Marcas.Add(Tuple.Create(g.Index, g.Length, style))
            Next
            tb.Pintar()
        End Sub

        Public Sub ClearStyle(ParamArray styles As Style())
            tb.Marcas.RemoveAll(Function(marca) styles.Contains(marca.Item3))
            tb.Pintar()
        End Sub

        ''' <summary>
        ''' The mask is ignored and every mark is removed, both the program's own styles and the
        ''' Language colours. The library removes only the styles whose bits are set in the mask.
        ''' </summary>
        Public Sub ClearStyle(styles As StyleIndex)
            tb.Marcas.Clear()
            tb.Pintar()
        End Sub

        ''' <summary>
        ''' Both folding calls do nothing here, while the library sets and clears the markers that
        ''' let blocks of lines be folded.
        ''' </summary>
        Public Sub ClearFoldingMarkers()
        End Sub

        Public Sub SetFoldingMarkers(startFoldingPattern As String, finishFoldingPattern As String)
        End Sub
    End Class

    ''' <summary>
    ''' The library's control derives from UserControl and draws its own text. This one is a
    ''' RichTextBox, so inherited RichTextBox members such as Rtf, SelectionFont and
    ''' SelectionBackColor can be reached through it, and Pintar relies on them.
    ''' </summary>
    Public Class FastColoredTextBox
        Inherits RichTextBox
        Implements ISupportInitialize

        Friend ReadOnly Marcas As New List(Of Tuple(Of Integer, Integer, Style))
        Private ReadOnly Estilos As New List(Of Style)
        Private Pintando As Boolean
        Private ReadOnly Desfeitos As New Stack(Of String), Refeitos As New Stack(Of String)
        Private Anterior As String = ""
        Private Restaurando As Boolean
        ''' <summary>True while TextChanged runs: the styles its handlers set are shown once, after it.</summary>
        Private Adiando As Boolean

        Public Shadows Event TextChanged As EventHandler(Of TextChangedEventArgs)

        Public Property Language As Language

        ''' <summary>The styles that Language colours with, by the name of the pattern's group.</summary>
        Private Shared ReadOnly Cores As New Dictionary(Of String, Style) From {
            {"comentario", New TextStyle(Brushes.Green, Nothing, FontStyle.Italic)},
            {"texto", New TextStyle(Brushes.Brown, Nothing, FontStyle.Italic)},
            {"numero", New TextStyle(Brushes.Magenta, Nothing, FontStyle.Regular)},
            {"palavra", New TextStyle(Brushes.Blue, Nothing, FontStyle.Regular)},
            {"atributo", New TextStyle(Brushes.Maroon, Nothing, FontStyle.Regular)}}

        Private Const ComentarioC As String = "//.*|/\*[\s\S]*?(?:\*/|\z)"
        Private Const TextoC As String = "@?""(?:\\.|[^""\\\n])*""|'(?:\\.|[^'\\\n])*'"

        ''' <summary>One pattern a language: at each place, the first of comment, string, number or keyword that starts there takes it.</summary>
        Private Shared ReadOnly Sintaxes As New Dictionary(Of Language, Regex) From {
            {Language.CSharp, Sintaxe(ComentarioC, TextoC, "abstract|bool|break|case|catch|char|class|const|continue|default|define|do|double|else|enum|false|float|for|foreach|if|include|int|long|namespace|new|null|private|protected|public|return|static|string|struct|switch|this|throw|true|try|typedef|unsigned|using|var|void|while", RegexOptions.None)},
            {Language.VB, Sintaxe("'.*|\bREM\b.*", """(?:""""|[^""\n])*""", "And|As|Boolean|ByRef|ByVal|Call|Case|Catch|Class|Const|Dim|Do|Each|Else|ElseIf|End|Exit|False|For|Function|If|Imports|In|Integer|Is|Loop|Me|Module|New|Next|Not|Nothing|Or|Private|Property|Public|Return|Select|Set|Shared|String|Sub|Then|To|True|Try|While|With", RegexOptions.IgnoreCase)},
            {Language.SQL, Sintaxe("--.*|/\*[\s\S]*?(?:\*/|\z)", "'(?:''|[^'])*'", "add|alter|and|as|asc|begin|by|create|delete|desc|distinct|drop|end|exec|from|group|having|in|inner|insert|into|is|join|left|like|not|null|on|or|order|procedure|right|select|set|table|top|union|update|values|view|where", RegexOptions.IgnoreCase)},
            {Language.PHP, Sintaxe(ComentarioC & "|#.*", TextoC, "array|as|break|case|class|const|echo|else|elseif|extends|false|for|foreach|function|global|if|include|isset|new|null|private|public|require|return|static|switch|true|while", RegexOptions.IgnoreCase)},
            {Language.JS, Sintaxe(ComentarioC, TextoC & "|`[^`]*`", "break|case|catch|class|const|else|export|extends|false|final|for|function|if|implements|import|let|new|null|package|private|protected|public|return|static|super|switch|this|throw|true|try|typeof|var|void|while", RegexOptions.None)},
            {Language.HTML, New Regex("(?<comentario><!--[\s\S]*?(?:-->|\z))|(?<=</?)(?<palavra>[A-Za-z][\w:-]*)|(?<atributo>\b[A-Za-z][\w:-]*(?=\s*=))|(?<==\s*)(?<texto>""[^""]*""|'[^']*')|(?<numero>\b\d+(?:\.\d+)?\b)")}}

        Private Shared Function Sintaxe(comentario As String, texto As String, palavras As String, opcoes As RegexOptions) As Regex
            Return New Regex("(?<comentario>" & comentario & ")|(?<texto>" & texto & ")|(?<numero>\b(?:0x[0-9a-fA-F]+|\d+(?:\.\d+)?)\b)|(?<palavra>\b(?:" & palavras & ")\b)", opcoes)
        End Function

        ''' <summary>Puts the marks of Language first, under the program's own, in place of its previous ones.</summary>
        Private Sub Realcar()
            Marcas.RemoveAll(Function(marca) Cores.ContainsValue(marca.Item3))
            Dim padrao As Regex = Nothing
            If Not Sintaxes.TryGetValue(Language, padrao) Then Return
            Dim novas As New List(Of Tuple(Of Integer, Integer, Style))
            For Each m As Match In padrao.Matches(Text)
                For Each cor In Cores
                    If m.Groups(cor.Key).Success Then novas.Add(Tuple.Create(m.Groups(cor.Key).Index, m.Groups(cor.Key).Length, cor.Value))
                Next
            Next
            Marcas.InsertRange(0, novas)
        End Sub

        Public Property IsChanged As Boolean
        Public Property CommentPrefix As String
        Public Property LeftBracket As Char
        Public Property RightBracket As Char
        Public Property LeftBracket2 As Char
        Public Property RightBracket2 As Char
        Public Property AllowSeveralTextStyleDrawing As Boolean
        Public Property AutoCompleteBracketsList As Char()
        Public Property AutoScrollMinSize As Size
        Public Property BackBrush As Brush
        Public Property BracketsHighlightStrategy As BracketsHighlightStrategy
        Public Property ChangedLineColor As Color
        Public Property CharHeight As Integer
        Public Property CharWidth As Integer
        Public Property CurrentLineColor As Color
        Public Property DescriptionFile As String
        Public Property DisabledColor As Color
        Public Property HighlightFoldingIndicator As Boolean
        Public Property IndentBackColor As Color
        Public Property IsReplaceMode As Boolean
        Public Property LineNumberColor As Color
        Public Property Paddings As Padding
        Public Shadows Property SelectionColor As Color
        Public Property ServiceLinesColor As Color
        Public Property ShowFoldingLines As Boolean
        Public Property TextAreaBorderColor As Color
        Public Property Zoom As Integer

        Public ReadOnly Property Range As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        ''' <summary>
        ''' Selection gives the whole text here, the same as Range. In the library it is the current
        ''' selection, so a style or Start set through it here reaches the whole text, not just the
        ''' selected part.
        ''' </summary>
        Public ReadOnly Property Selection As Range
            Get
                Return New Range(Me)
            End Get
        End Property

        ''' <summary>The text as HTML: escaped, line breaks kept, coloured ranges in their colours.</summary>
        Public ReadOnly Property Html As String
            Get
                Dim texto As String = Text
                Dim estilo(texto.Length - 1) As TextStyle
                For Each marca In Marcas
                    If TypeOf marca.Item3 Is TextStyle Then
                        For i = marca.Item1 To Math.Min(marca.Item1 + marca.Item2, texto.Length) - 1
                            estilo(i) = marca.Item3
                        Next
                    End If
                Next
                Dim sb As New StringBuilder("<div style=""font-family:" & Font.Name & ";"">")
                Dim i0 As Integer = 0
                While i0 < texto.Length
                    Dim i1 As Integer = i0
                    While i1 < texto.Length AndAlso estilo(i1) Is estilo(i0)
                        i1 += 1
                    End While
                    Dim trecho As String = Net.WebUtility.HtmlEncode(texto.Substring(i0, i1 - i0)).Replace(" ", "&nbsp;").Replace(vbLf, "<br>" & vbLf)
                    Dim s As TextStyle = estilo(i0)
                    If s Is Nothing Then
                        sb.Append(trecho)
                    Else
                        Dim css As String = ""
                        If TypeOf s.ForeBrush Is SolidBrush Then css &= "color:" & ColorTranslator.ToHtml(CType(s.ForeBrush, SolidBrush).Color) & ";"
                        If s.FontStyle.HasFlag(FontStyle.Bold) Then css &= "font-weight:bold;"
                        If s.FontStyle.HasFlag(FontStyle.Italic) Then css &= "font-style:italic;"
                        sb.Append("<span style=""" & css & """>" & trecho & "</span>")
                    End If
                    i0 = i1
                End While
                Return sb.Append("</div>").ToString()
            End Get
        End Property

        Public Sub ClearStylesBuffer()
            Estilos.Clear()
            Marcas.Clear()
            Pintar()
        End Sub

        Public Function AddStyle(style As Style) As Integer
            Estilos.Add(style)
            Return Estilos.Count - 1
        End Function

        ''' <summary>Raises TextChanged for the whole text.</summary>
        Public Overloads Sub OnTextChanged()
            IsChanged = True
            Adiando = True
            Try
                RaiseEvent TextChanged(Me, New TextChangedEventArgs(Range))
            Finally
                Adiando = False
            End Try
            Pintar()
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If Pintando Then Return
            If Not Restaurando AndAlso Text <> Anterior Then
                Desfeitos.Push(Anterior)
                Refeitos.Clear()
            End If
            Anterior = Text
            Marcas.Clear()
            Realcar()
            OnTextChanged()
        End Sub

        ''' <summary>Undo and redo step through every change of the text, also those the program makes.</summary>
        Public Shadows Sub Undo()
            If Desfeitos.Count = 0 Then Return
            Refeitos.Push(Text)
            Restaurar(Desfeitos.Pop())
        End Sub

        Public Shadows Sub Redo()
            If Refeitos.Count = 0 Then Return
            Desfeitos.Push(Text)
            Restaurar(Refeitos.Pop())
        End Sub

        Public Shadows Sub ClearUndo()
            Desfeitos.Clear()
            Refeitos.Clear()
        End Sub

        Private Sub Restaurar(texto As String)
            Restaurando = True
            Text = texto
            Restaurando = False
        End Sub

        ''' <summary>
        ''' The argument is ignored and the whole text is highlighted again. The library's
        ''' highlighter works from the changed range that the argument carries.
        ''' </summary>
        Public Sub OnSyntaxHighlight(args As TextChangedEventArgs)
            Realcar()
            Pintar()
        End Sub

        Public Sub DoCaretVisible()
            ScrollToCaret()
        End Sub

        Public Sub OpenFile(fileName As String)
            ' Before reading, the name goes through Arquivo, which turns backslashes into slashes
            ' and matches each part of a rooted path without regard to case. The library opens the
            ' name exactly as given.
            Text = File.ReadAllText(Arquivo(fileName))
        End Sub

        ''' <summary>The file as Windows finds it: with slashes, and letter case that need not match.</summary>
        Friend Shared Function Arquivo(nome As String) As String
            Dim caminho As String = nome.Replace("\", "/")
            If File.Exists(caminho) OrElse Not caminho.StartsWith("/") Then Return caminho
            Dim achado As String = "/"
            For Each parte In caminho.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
                Dim dentro = If(Directory.Exists(achado), Directory.GetFileSystemEntries(achado), New String() {})
                achado = If(dentro.FirstOrDefault(Function(e) String.Equals(Path.GetFileName(e), parte, StringComparison.OrdinalIgnoreCase)), Path.Combine(achado, parte))
            Next
            Return achado
        End Function

        ''' <summary>
        ''' Shows the colours of the styled ranges; the rest of the text keeps the box's font and colour.
        ''' The text goes back into the box once, as RTF, since Mono's RichTextBox lays the whole text
        ''' out again for every selection that changes colour.
        ''' </summary>
        Friend Sub Pintar()
            If Pintando OrElse Adiando Then Return
            Pintando = True
            Dim inicio As Integer = SelectionStart, tamanho As Integer = SelectionLength
            Try
                Dim texto As String = Text
                Dim cor(texto.Length - 1) As Color, estilo(texto.Length - 1) As FontStyle
                For i = 0 To texto.Length - 1
                    cor(i) = ForeColor
                    estilo(i) = Font.Style
                Next
                For Each marca In Marcas
                    Dim s As TextStyle = TryCast(marca.Item3, TextStyle)
                    If s Is Nothing Then Continue For
                    For i = marca.Item1 To Math.Min(marca.Item1 + marca.Item2, texto.Length) - 1
                        If TypeOf s.ForeBrush Is SolidBrush Then cor(i) = CType(s.ForeBrush, SolidBrush).Color
                        estilo(i) = s.FontStyle
                    Next
                Next
                Dim cores As New List(Of Color)
                Dim corpo As New StringBuilder()
                Dim muda As Func(Of Integer, Boolean) = Function(i) i = 0 OrElse i = texto.Length OrElse cor(i) <> cor(i - 1) OrElse estilo(i) <> estilo(i - 1)
                For i = 0 To texto.Length - 1
                    If muda(i) Then
                        If Not cores.Contains(cor(i)) Then cores.Add(cor(i))
                        corpo.Append("\plain\f0\fs" & CInt(Font.SizeInPoints * 2) & "\cf" & cores.IndexOf(cor(i)) + 1 &
                                     If(estilo(i).HasFlag(FontStyle.Bold), "\b", "") & If(estilo(i).HasFlag(FontStyle.Italic), "\i", "") &
                                     If(estilo(i).HasFlag(FontStyle.Underline), "\ul", "") & " ")
                    End If
                    Dim c As Char = texto(i)
                    If c = "\"c Or c = "{"c Or c = "}"c Then
                        corpo.Append("\" & c)
                    ElseIf c = vbLf Then
                        corpo.Append("\par" & vbLf)
                    ElseIf c = vbTab Then
                        corpo.Append("\tab ")
                    ElseIf AscW(c) < 32 Or AscW(c) > 126 Then
                        corpo.Append("\u" & AscW(c) & "?")
                    Else
                        corpo.Append(c)
                    End If
                Next
                MyBase.Rtf = "{\rtf1\ansi\deff0{\fonttbl{\f0 " & Font.Name & ";}}{\colortbl ;" &
                             String.Concat(cores.Select(Function(x) "\red" & x.R & "\green" & x.G & "\blue" & x.B & ";")) & "}" & corpo.ToString() & "}"
                ' Mono's RTF reader gives a run one character long inside a line the format of the run
                ' before it: those are set here.
                For i = 1 To texto.Length - 1
                    If Not (muda(i) And muda(i + 1)) Or Char.IsWhiteSpace(texto(i)) Then Continue For
                    [Select](i, 1)
                    If cor(i) <> cor(i - 1) Then MyBase.SelectionColor = cor(i)
                    If estilo(i) <> estilo(i - 1) Then SelectionFont = New Font(Font, estilo(i))
                Next
                For Each marca In Marcas
                    Dim m As MarkerStyle = TryCast(marca.Item3, MarkerStyle)
                    If m Is Nothing OrElse Not TypeOf m.BackgroundBrush Is SolidBrush Then Continue For
                    [Select](marca.Item1, marca.Item2)
                    MyBase.SelectionBackColor = CType(m.BackgroundBrush, SolidBrush).Color
                Next
                [Select](inicio, tamanho)
            Finally
                Pintando = False
            End Try
        End Sub

        Public Sub ShowFindDialog()
            Call New LocalizarForm(Me, False).Show(FindForm())
        End Sub

        Public Sub ShowReplaceDialog()
            Call New LocalizarForm(Me, True).Show(FindForm())
        End Sub

        Public Overloads Sub Print(settings As PrintDialogSettings)
            ' The text is printed without colours, one unwrapped line per row, and the preview is
            ' always shown. The library prints the coloured text through a WebBrowser and shows
            ' the page setup, print or preview dialogs only when its settings ask for them.
            ImpressaoTexto.Visualizar(Text, Font, settings)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The find and replace dialog: find selects the next occurrence; replace replaces every one.</summary>
    Friend Class LocalizarForm
        Inherits Form

        Private ReadOnly Caixa As FastColoredTextBox
        Private ReadOnly txtLocalizar As New TextBox() With {.Left = 100, .Top = 10, .Width = 200}
        Private ReadOnly txtSubstituir As New TextBox() With {.Left = 100, .Top = 40, .Width = 200}

        Public Sub New(caixa As FastColoredTextBox, substituir As Boolean)
            Me.Caixa = caixa
            Text = If(substituir, "Substituir", "Localizar")
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ClientSize = New Size(410, If(substituir, 75, 45))
            Controls.Add(New Label() With {.Text = "Localizar:", .Left = 10, .Top = 13, .Width = 85})
            Controls.Add(txtLocalizar)
            Dim btnProximo As New Button() With {.Text = "Próximo", .Left = 310, .Top = 8, .Width = 90}
            AddHandler btnProximo.Click, Sub() LocalizarProximo()
            Controls.Add(btnProximo)
            AcceptButton = btnProximo
            If substituir Then
                Controls.Add(New Label() With {.Text = "Substituir por:", .Left = 10, .Top = 43, .Width = 85})
                Controls.Add(txtSubstituir)
                Dim btnTodos As New Button() With {.Text = "Substituir todos", .Left = 310, .Top = 38, .Width = 90}
                AddHandler btnTodos.Click, Sub() SubstituirTodos()
                Controls.Add(btnTodos)
            End If
        End Sub

        Public Sub LocalizarProximo()
            If txtLocalizar.Text = "" Then Return
            ' The search always ignores case and matches the text literally, with none of the
            ' library find dialog's options for matching case, whole words or regular expressions.
            ' After the last match it wraps around to the first one.
            Dim i As Integer = Caixa.Text.IndexOf(txtLocalizar.Text, Caixa.SelectionStart + Caixa.SelectionLength, StringComparison.CurrentCultureIgnoreCase)
            If i < 0 Then i = Caixa.Text.IndexOf(txtLocalizar.Text, StringComparison.CurrentCultureIgnoreCase)
            If i >= 0 Then
                Caixa.Select(i, txtLocalizar.Text.Length)
                Caixa.ScrollToCaret()
            End If
        End Sub

        Public Sub SubstituirTodos()
            If txtLocalizar.Text = "" Or Caixa.ReadOnly Then Return
            Caixa.Text = Regex.Replace(Caixa.Text, Regex.Escape(txtLocalizar.Text), txtSubstituir.Text.Replace("$", "$$"), RegexOptions.IgnoreCase)
        End Sub
    End Class

    ''' <summary>Prints a text in pages with a header and a footer, shown first in a print preview.</summary>
    Friend Class ImpressaoTexto
        Public Shared Sub Visualizar(texto As String, fonte As Font, settings As PrintDialogSettings)
            Dim linhas As String() = texto.Replace(vbCr, "").Split(ControlChars.Lf)
            Dim proxima As Integer = 0, pagina As Integer = 0
            Dim documento As New PrintDocument() With {.DocumentName = settings.Title}
            AddHandler documento.BeginPrint, Sub()
                                                 proxima = 0
                                                 pagina = 0
                                             End Sub
            AddHandler documento.PrintPage,
                Sub(sender As Object, e As PrintPageEventArgs)
                    pagina += 1
                    Dim area As Rectangle = e.MarginBounds
                    Dim y As Single = area.Top
                    Cabecalho(e.Graphics, settings.Header, settings.Title, pagina, area, area.Top - fonte.GetHeight(e.Graphics) * 2)
                    While proxima < linhas.Length AndAlso y + fonte.GetHeight(e.Graphics) <= area.Bottom
                        e.Graphics.DrawString(linhas(proxima), fonte, Brushes.Black, area.Left, y)
                        y += fonte.GetHeight(e.Graphics)
                        proxima += 1
                    End While
                    Cabecalho(e.Graphics, settings.Footer, settings.Title, pagina, area, area.Bottom + fonte.GetHeight(e.Graphics))
                    e.HasMorePages = proxima < linhas.Length
                End Sub
            Using previa As New PrintPreviewDialog() With {.Document = documento, .Width = 800, .Height = 600}
                previa.ShowDialog()
            End Using
        End Sub

        Private Shared Sub Cabecalho(g As Graphics, modelo As String, titulo As String, pagina As Integer, area As Rectangle, y As Single)
            Dim partes As String() = modelo.Replace("&w", titulo).Replace("&p", CStr(pagina)).Split(New String() {"&b"}, StringSplitOptions.None)
            Dim alinhamentos As StringAlignment() = {StringAlignment.Near, StringAlignment.Center, StringAlignment.Far}
            Using fonte As New Font("Arial", 9)
                For i = 0 To Math.Min(partes.Length, 3) - 1
                    g.DrawString(partes(i), fonte, Brushes.Black, New RectangleF(area.Left, y, area.Width, fonte.GetHeight(g) + 2), New StringFormat() With {.Alignment = alinhamentos(i)})
                Next
            End Using
        End Sub
    End Class

End Namespace
