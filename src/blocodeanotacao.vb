' Implements a rich-text note pad. Notes are stored as RTF files on disk and indexed in the
' blocodenotas table of a Jet database beside the executable, with one row per file holding id,
' path and author. Loading, opening, saving and deleting share state kept in labels: StatusLabel
' is "[Novo]" or "[Editar]", lblArquivo holds the open path, lblID is empty, "gravado" or a row
' id, and Asterisco shows "*" after edits. The save button chooses its database work from that
' state, and each database change rebuilds lvDetalhes through ListaArquivos. Separate fields drive
' an incremental find that marks matches in red.
Imports System.Data.OleDb

Public Class blocodeanotacao

    ''' <summary>
    ''' Jet 4.0 connection string for basedeconhecimento.mdb in the startup folder. Each database
    ''' routine opens and closes its own connection with it, so the file must be reachable whenever
    ''' a save, list refresh or delete runs.
    ''' </summary>
    Dim strconn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\basedeconhecimento.mdb"
    Dim conn As OleDbConnection
    Dim da As OleDbDataAdapter
    Dim conect_banco As New OleDbConnection
    Dim ds As New DataSet
    Dim dr As DataRow
    ''' <summary>
    ''' Receives the lookup result only while saving a note that was opened by path.
    ''' </summary>
    Dim dt As New DataTable

    ''' <summary>
    ''' Options are read from the registry through GetSetting, under the product name and the
    ''' "Opcoes" section. The last argument is the value used when the key is absent.
    ''' </summary>
    Private NomeFonte As String = GetSetting(Application.ProductName, "Opcoes", "Fonte", "Courier New")
    Private TamanhoFonte As Integer = GetSetting(Application.ProductName, "Opcoes", "Tamanho", 9)
    Private NomeFonteNote As String = GetSetting(Application.ProductName, "Opcoes", "FonteNote", "Arial")
    Private TamanhoFonteNote As Integer = GetSetting(Application.ProductName, "Opcoes", "TamanhoNote", 8)
    Dim NomePrograma As String = Application.ProductName
    Dim VersaoPrograma As String = "v." & Application.ProductVersion
    ''' <summary>
    ''' Author written into every row this form inserts or updates. It is also half of the lookup
    ''' key when a note opened by path is saved.
    ''' </summary>
    Dim NomeAutor As String = GetSetting(Application.ProductName, "Opcoes", "Autor", "")


    ''' <summary>
    ''' The list is filled once at load. Later refreshes come from the refresh button and from saves
    ''' and deletes.
    ''' </summary>
    Private Sub blocodeanotacao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListaArquivos()
    End Sub

    ''' <summary>
    ''' Starts a new note: both rich text boxes are cleared and the state becomes "[Novo]", so the
    ''' next save asks for a path and inserts a row. lblID and lblArquivo keep their old values, but
    ''' the "[Novo]" save branch does not read them.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As Object, e As EventArgs) Handles ToolStripButton7.Click
        Me.rtbBloco.Rtf = ""
        Me.preview.Rtf = ""
        StatusLabel.Text = "[Novo]"
        Asterisco.Text = ""
    End Sub
    Private Sub ToolStripButton10_Click(sender As Object, e As EventArgs) Handles ToolStripButton10.Click
        ' Resume Next lets each step run on after a failure; the Err checks below decide whether
        ' the load is kept.
        On Error Resume Next
        Dim openDialog As New OpenFileDialog()
        Dim NomeArquivo As String = ""

        openDialog.DefaultExt = "*.bda"
        openDialog.Filter = "Blocos de Anotações|*.bda"

        If openDialog.ShowDialog() = Windows.Forms.DialogResult.OK And openDialog.FileName.Length > 0 Then
            NomeArquivo = openDialog.FileName
            If IO.File.Exists(NomeArquivo) Then
                Dim ArquivoSR As New IO.StreamReader(NomeArquivo)
                ' Kept so that a file which is not RTF does not cost the note that was open.
                Dim anterior As String = Me.rtbBloco.Rtf
                Me.rtbBloco.Rtf = ArquivoSR.ReadToEnd()
                ' Mono empties the box when the file is not rich text; Windows keeps the open note.
                If Err.Number <> 0 Then Me.rtbBloco.Rtf = anterior
                ' Mono's RTF reader keeps the closing paragraph mark as a line break; Windows' drops it.
                If Me.rtbBloco.Text.EndsWith(vbLf) Then Me.rtbBloco.Select(Me.rtbBloco.TextLength - 1, 1) : Me.rtbBloco.SelectedText = ""
                ArquivoSR.Close()
                ' Err still holds the failure from the Rtf assignment, so a rejected file shows
                ' this message and leaves the labels pointing at the previous note.
                If Err.Number <> 0 Then MsgBox("Erro: Abrir|" & Err.Description) : Exit Sub
                StatusLabel.Text = "[Editar]"
                ' A note opened by path has no known row id. The empty lblID makes the next save
                ' look the row up by author and path, and insert one if it is missing.
                lblID.Text = ""
                lblArquivo.Text = NomeArquivo
                Asterisco.Text = ""
            Else
                MsgBox("Arquivo não encontrado!")

            End If
        End If
    End Sub
    ''' <summary>
    ''' Save takes one of five paths from the state labels. Empty text only focuses the editor.
    ''' "[Novo]" asks for a path, writes the RTF and inserts a row. "[Editar]" with "gravado" only
    ''' rewrites the file. "[Editar]" with an empty id rewrites the file, looks the row up and
    ''' inserts one if absent. "[Editar]" with a numeric id rewrites the file and updates that row's
    ''' author.
    ''' </summary>
    Private Sub ToolStripButton9_Click(sender As Object, e As EventArgs) Handles ToolStripButton9.Click
        Dim saveDialog As New SaveFileDialog()
        Dim conn As New OleDbConnection
        Dim ds As New DataSet
        Dim Sql As String
        ' The inner Split breaks the text at spaces and keeps the first piece. For "Lista de
        ' compras" that piece is "Lista", which becomes the suggested file name.
        Dim arr() As String = Split(Split(Me.rtbBloco.Text)(0))

        saveDialog.DefaultExt = "*.bda"
        saveDialog.Filter = "Blocos de Anotações|*.bda"
        saveDialog.FileName = arr(0)
        If rtbBloco.Text = "" Then
            rtbBloco.Focus()
        ElseIf StatusLabel.Text = "[Novo]" Then
            If saveDialog.ShowDialog() = Windows.Forms.DialogResult.OK And saveDialog.FileName.Length > 0 Then
                ' The file is written before the database work, so a failed insert still leaves
                ' the RTF on disk while the state stays "[Novo]".
                rtbBloco.SaveFile(saveDialog.FileName, RichTextBoxStreamType.RichText)
                Try
                    conn.ConnectionString = strconn
                    conn.Open()
                    Sql = "insert into blocodenotas (arquivo,autor) values (?,?)"
                    ' OleDb parameters are positional, so the AddWithValue order must match the
                    ' two ? marks. Fill runs the insert through the adapter's select command.
                    Dim da As New OleDbDataAdapter(Sql, conn)
                    da.SelectCommand.Parameters.AddWithValue("@arquivo", saveDialog.FileName)
                    da.SelectCommand.Parameters.AddWithValue("@autor", NomeAutor)
                    da.Fill(ds)
                    ds.Reset()
                    conn.Close()
                    Call ListaArquivos()
                    StatusLabel.Text = "[Editar]"
                    ' "gravado" sends later saves down the rewrite-only branch, because the row
                    ' now exists.
                    lblID.Text = "gravado"
                    lblArquivo.Text = saveDialog.FileName
                    Asterisco.Text = ""
                    MsgBox("O arquivo foi salvo!", MsgBoxStyle.Information, "Aviso")
                Catch ex As Exception
                    MsgBox("Erro: Salvar|" & ex.Message)
                    conn.Close()
                End Try
            End If
        ElseIf StatusLabel.Text = "[Editar]" And lblID.Text = "gravado" Then
            rtbBloco.SaveFile(lblArquivo.Text, RichTextBoxStreamType.RichText)
            Asterisco.Text = ""
            MsgBox("O arquivo foi salvo!", MsgBoxStyle.Information, "Aviso")
        ElseIf StatusLabel.Text = "[Editar]" And lblID.Text = "" Then
            rtbBloco.SaveFile(lblArquivo.Text, RichTextBoxStreamType.RichText)
            Asterisco.Text = ""
            Try
                conn.ConnectionString = strconn
                conn.Open()
                ' Author and path are matched together, so the same path saved under another
                ' author gets its own row.
                Sql = "select * from blocodenotas where autor = ? and arquivo = ?"
                Dim da1 As New OleDbDataAdapter(Sql, conn)
                da1.SelectCommand.Parameters.AddWithValue("@autor", NomeAutor)
                da1.SelectCommand.Parameters.AddWithValue("@arquivo", lblArquivo.Text)
                Dim cont As Integer = 0
                ' Clearing the local DataSet first makes Tables(0) the result of this query alone.
                ds.Reset()
                da1.Fill(ds)
                dt = ds.Tables(0)
                ' cont counts the matching rows. lblID briefly takes the last row's id but is
                ' overwritten with "gravado" below.
                For Each row As Object In dt.Rows
                    cont = cont + 1
                    Me.lblID.Text = row.Item("id")
                Next
                If cont = 0 Then
                    Sql = "insert into blocodenotas (arquivo,autor) values (?,?)"
                    Dim da As New OleDbDataAdapter(Sql, conn)
                    da.SelectCommand.Parameters.AddWithValue("@arquivo", lblArquivo.Text)
                    da.SelectCommand.Parameters.AddWithValue("@autor", NomeAutor)
                    da.Fill(ds)
                    ds.Reset()
                End If
                conn.Close()
                Call ListaArquivos()
                StatusLabel.Text = "[Editar]"
                Asterisco.Text = ""
                lblID.Text = "gravado"
                MsgBox("O arquivo foi salvo!", MsgBoxStyle.Information, "Aviso")
            Catch ex As Exception
                MsgBox("Erro: Salvar|" & ex.Message)
                conn.Close()
            End Try

        ElseIf StatusLabel.Text = "[Editar]" And lblID.Text <> "" And lblID.Text <> "gravado" Then
            ' The note came from the list, so lblID holds its row id and CInt converts it back to
            ' a number. lblID stays numeric afterwards, so each later save repeats this author
            ' update.
            rtbBloco.SaveFile(lblArquivo.Text, RichTextBoxStreamType.RichText)
            Try
                conn.ConnectionString = strconn
                conn.Open()
                Sql = "update blocodenotas set autor = ? where id = ?"
                Dim da As New OleDbDataAdapter(Sql, conn)
                da.SelectCommand.Parameters.AddWithValue("@autor", NomeAutor)
                da.SelectCommand.Parameters.AddWithValue("@id", CInt(lblID.Text))
                da.Fill(ds)
                ds.Reset()
                conn.Close()
                Call ListaArquivos()
                StatusLabel.Text = "[Editar]"
                Asterisco.Text = ""
                MsgBox("O arquivo foi salvo!", MsgBoxStyle.Information, "Aviso")
            Catch ex As Exception
                MsgBox("Erro: Salvar|" & ex.Message)
                conn.Close()
            End Try

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds lvDetalhes from all rows ordered by path, one item per row with the columns id,
    ''' path, author, size and date. Its own connection and DataSet keep it apart from the caller's.
    ''' On failure a message is shown.
    ''' </summary>
    Private Sub ListaArquivos()
        Dim connex As New OleDbConnection
        Dim dataset As New DataSet
        Dim Sql As String
        Dim command As OleDbCommand

        Try
            connex.ConnectionString = strconn
            connex.Open()
            Sql = "Select * from blocodenotas order by arquivo"
            command = New OleDbCommand(Sql, connex)
            Dim dataadapter As New OleDbDataAdapter(command)
            dataset = New DataSet()
            dataadapter.Fill(dataset)

            ' The list is cleared only after the query has succeeded, so a failed open keeps the
            ' old list on screen.
            lvDetalhes.Items.Clear()
            For r As Integer = 0 To dataset.Tables(0).Rows.Count - 1
                Dim sCodigo As String = dataset.Tables(0).Rows(r)("id").ToString()
                Dim sArquivo As String = dataset.Tables(0).Rows(r)("arquivo").ToString()
                Dim sAutor As String = dataset.Tables(0).Rows(r)("autor").ToString()
                Dim sTamanho As String = ""
                Dim sData As String = ""

                ' Size and date come from funcoes only when it reports the path as present.
                ' Otherwise both columns get a single space, so a row whose file is gone still
                ' appears.
                If funcoes.ExisteArquivo(sArquivo) Then
                    sTamanho = funcoes.TamanhoArquivo(dataset.Tables(0).Rows(r)("arquivo").ToString())
                    sData = funcoes.DataArquivo(dataset.Tables(0).Rows(r)("arquivo").ToString())
                Else
                    sTamanho = " "
                    sData = " "
                End If

                Dim lvItem As New ListViewItem()
                lvItem.Text = sCodigo
                lvDetalhes.Items.Add(lvItem)
                lvItem.SubItems.Add(sArquivo)
                lvItem.SubItems.Add(sAutor)
                lvItem.SubItems.Add(sTamanho)
                lvItem.SubItems.Add(sData)
            Next r
            connex.Close()
        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
            connex.Close()
        End Try
    End Sub
    Private Sub lvDetalhes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvDetalhes.DoubleClick
        On Error Resume Next
        Dim fileName As String
        Dim fileID As Integer

        ' Column 0 holds the row id and column 1 the path, in the order ListaArquivos wrote them.
        fileID = lvDetalhes.Items.Item(lvDetalhes.FocusedItem.Index).SubItems.Item(0).Text
        fileName = lvDetalhes.Items.Item(lvDetalhes.FocusedItem.Index).SubItems.Item(1).Text

        If IO.File.Exists(fileName) Then
            Dim ArquivoSR As New IO.StreamReader(fileName)
            Dim anterior As String = Me.rtbBloco.Rtf
            Me.rtbBloco.Rtf = ArquivoSR.ReadToEnd()
            ' Mono empties the box when the file is not rich text; Windows keeps the open note.
            If Err.Number <> 0 Then Me.rtbBloco.Rtf = anterior
            ' Mono's RTF reader keeps the closing paragraph mark as a line break; Windows' drops it.
            If Me.rtbBloco.Text.EndsWith(vbLf) Then Me.rtbBloco.Select(Me.rtbBloco.TextLength - 1, 1) : Me.rtbBloco.SelectedText = ""
            ArquivoSR.Close()
            If Err.Number <> 0 Then MsgBox("Erro: Abrir|" & Err.Description) : Exit Sub
            StatusLabel.Text = "[Editar]"
            ' A numeric lblID makes the next save update this row instead of looking it up.
            lblID.Text = fileID
            lblArquivo.Text = fileName
            Asterisco.Text = ""
        Else
            MsgBox("Arquivo não encontrado!")
        End If

    End Sub

    Private Sub rtbBloco_TextChanged(sender As Object, e As EventArgs) Handles rtbBloco.TextChanged
        ' Also fires when the box is loaded in code, which is why each load and save sets
        ' Asterisco back to empty after touching the text.
        Asterisco.Text = "*"
    End Sub
    Private Sub ToolStripButton11_Click(sender As Object, e As EventArgs) Handles ToolStripButton11.Click
        ListaArquivos()
    End Sub
    Private Sub ToolStripButton12_Click(sender As Object, e As EventArgs) Handles ToolStripButton12.Click
        ' Deletes the focused list entry: the file first, then its row. A file that could not be
        ' deleted shows the error and keeps its row. A file already missing from disk only has its
        ' row removed.
        On Error Resume Next
        Dim fileID As Integer
        Dim fileName As String

        fileID = lvDetalhes.Items.Item(lvDetalhes.FocusedItem.Index).SubItems.Item(0).Text
        fileName = lvDetalhes.Items.Item(lvDetalhes.FocusedItem.Index).SubItems.Item(1).Text

        ' A focused entry with an empty path column stops here, before the confirmation.
        If fileName = "" Then
            MsgBox("Não há arquivo selecionado para excluir!", MsgBoxStyle.Critical, "Aviso")
            Exit Sub
        End If
        Dim retorno
        retorno = MsgBox("Deseja excluir o arquivo definitivamente?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Apagar arquivo")
        If retorno = vbYes Then

            If System.IO.File.Exists(fileName) Then
                System.IO.File.Delete(fileName)
                If Err.Number <> 0 Then MsgBox("Erro: Excluir|" & Err.Description) : Exit Sub
                Call ApagarArquivo(fileName, fileID)
            Else
                Call ApagarArquivo(fileName, fileID)
            End If
            ' The editor is cleared only when the deleted path is the one currently open.
            If fileName = lblArquivo.Text Then
                Me.rtbBloco.Rtf = ""
                Me.preview.Rtf = ""
                lblID.Text = ""
                lblArquivo.Text = ""
                Asterisco.Text = ""
                ' Only the deleted note's editor is reset to a new note.
                ToolStripButton7.PerformClick()
            End If
            MsgBox("Arquivo Excluido")
            ' ApagarArquivo has already refreshed the list; this call rebuilds it again after the
            ' message.
            Call ListaArquivos()
        End If
    End Sub
    ''' <summary>
    ''' Removes the row by id alone, whatever its path or author, and then rebuilds the list.
    ''' </summary>
    Private Sub ApagarArquivo(ByVal Arquivo As String, ByVal ID As Integer)
        Dim Sql As String = ""
        Dim conn As New OleDbConnection
        Dim ds As New DataSet
        Try
            conn.ConnectionString = strconn
            conn.Open()
            Sql = "delete from blocodenotas where id = " & ID
            Dim da As New OleDbDataAdapter(Sql, conn)
            da.Fill(ds)
            ds.Reset()
            conn.Close()
            Call ListaArquivos()
        Catch ex As Exception
            MsgBox("Erro: Excluir|" & ex.Message)
            conn.Close()
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        rtbBloco.Undo()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        rtbBloco.Redo()
    End Sub

    ''' <summary>
    ''' Toggles bold on the selection. SelectionFont is Nothing when the selection spans several
    ''' fonts, and the button then does nothing. The new font carries only the chosen style, so
    ''' clicking on bold italic text gives Regular.
    ''' </summary>
    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        If (rtbBloco.SelectionFont IsNot Nothing) Then
            Dim currentFont As System.Drawing.Font = rtbBloco.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbBloco.SelectionFont.Bold = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Bold
            End If

            rtbBloco.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as bold, applied to underline; the new style replaces any other style on the
    ''' selection.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        If (rtbBloco.SelectionFont IsNot Nothing) Then
            Dim currentFont As System.Drawing.Font = rtbBloco.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbBloco.SelectionFont.Underline = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Underline
            End If

            rtbBloco.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as bold, applied to italic; the new style replaces any other style on the
    ''' selection.
    ''' </summary>
    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        If (rtbBloco.SelectionFont IsNot Nothing) Then
            Dim currentFont As System.Drawing.Font = rtbBloco.SelectionFont
            Dim newFontStyle As System.Drawing.FontStyle

            If rtbBloco.SelectionFont.Italic = True Then
                newFontStyle = FontStyle.Regular
            Else
                newFontStyle = FontStyle.Italic
            End If

            rtbBloco.SelectionFont = New Font(currentFont.FontFamily, currentFont.Size, newFontStyle)
        End If
    End Sub

    ''' <summary>
    ''' Finds the next occurrence of the trimmed search text between start and the end of the text,
    ''' marks it red and moves start past it. For "abc abc" and "abc": the first press marks 0 and
    ''' start becomes 3. The second press restores the colour at 0, marks 4 and sets start to 7. A
    ''' third press has no range left, only restores the colour, and startindex becomes -1.
    ''' </summary>
    Private Sub ToolStripButton6_Click(sender As Object, e As EventArgs) Handles ToolStripButton6.Click
        Dim EndIndex As Integer

        ' An empty search box skips the search, so startindex keeps the result of the previous
        ' press.
        If txtProcurar.Text.Length > 0 Then
            startindex = FindMyText(txtProcurar.Text.Trim, start, rtbBloco.Text.Length)
        End If

        If startindex >= 0 Then
            ' Set the end index to be the searched item (Length), from the start index
            EndIndex = txtProcurar.Text.Trim.Length
            rtbBloco.Select(startindex, EndIndex)
            ' Mono's Find does not select the match as Windows' does: the colour follows the Select.
            rtbBloco.SelectionColor = Color.Red
            ' The next search starts right after this match, so overlapping matches are skipped:
            ' "aa" in "aaa" is found only at 0.
            start = startindex + EndIndex
        End If
    End Sub

    ''' <summary>
    ''' Returns the index of the next match between searchStart and searchEnd, or -1, and records it
    ''' in indexOfSearchText. After a miss indexOfSearchText is -1, so later calls return -1 until
    ''' txtProcurar_TextChanged resets it to 0.
    ''' </summary>
    Public Function FindMyText(ByVal txtToSearch As String, ByVal searchStart As Integer, ByVal searchEnd As Integer) As Integer

        ' Unselect the previously searched string
        If searchStart > 0 AndAlso searchEnd > 0 AndAlso indexOfSearchText >= 0 Then
            ' The previous match gets the text's own colour back. indexOfSearchText >= 0 means the
            ' previous search found something.
            rtbBloco.Select(indexOfSearchText, txtToSearch.Length)
            rtbBloco.SelectionColor = rtbBloco.ForeColor
        End If

        ' Set the return value to -1 by default.
        FindMyText = -1

        ' A valid starting index should be specified.
        ' if indexOfSearchText = -1, the end of search
        If searchStart >= 0 AndAlso indexOfSearchText >= 0 Then

            ' A valid ending index
            If searchEnd > searchStart OrElse searchEnd = -1 Then

                ' Find the position of search string in RichTextBox
                indexOfSearchText = rtbBloco.Find(txtToSearch, searchStart, searchEnd, RichTextBoxFinds.None)

                ' Determine whether the text was found in the text box.
                If indexOfSearchText <> -1 Then
                    ' Return the index to the specified search text.
                    FindMyText = indexOfSearchText
                End If
            End If
        End If
    End Function
    ''' <summary>
    ''' Search state shared by the find button and FindMyText. start is where the next search
    ''' begins, indexOfSearchText is the last match or -1 after a miss, and startindex is the latest
    ''' result.
    ''' </summary>
    Dim start As Integer = 0
    Dim indexOfSearchText As Integer = 0
    Dim startindex As Integer = 0

    ''' <summary>
    ''' Any change to the search text restarts from the top and re-enables searching after a miss.
    ''' </summary>
    Private Sub txtProcurar_TextChanged(sender As Object, e As EventArgs) Handles txtProcurar.TextChanged
        start = 0
        indexOfSearchText = 0
    End Sub

    ''' <summary>
    ''' F3 repeats the find, the same as clicking the find button.
    ''' </summary>
    Private Sub blocodeanotacao_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        If (e.KeyCode = Keys.F3) Then
            ToolStripButton6.PerformClick()
        End If
    End Sub

    Private Sub rtbBloco_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles rtbBloco.KeyDown
        If (e.KeyCode = Keys.F3) Then
            ToolStripButton6.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same find as the button and F3.
    ''' </summary>
    Private Sub txtProcurar_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtProcurar.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ToolStripButton6.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Builds a print preview. The note's RTF is copied into the preview box, and
    ''' funcoes.ConvertToHTML turns that box into the page body. The page, titled with the program
    ''' name, is shown modally in Imprimir's wbNote.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As Object, e As EventArgs) Handles ToolStripButton8.Click
        Dim msgConteudoHTML As String = "<html><title>" & NomePrograma & "</title><body>"

        preview.Rtf = rtbBloco.Rtf
        msgConteudoHTML = msgConteudoHTML & funcoes.ConvertToHTML(preview)
        msgConteudoHTML = msgConteudoHTML & "</body></html>"

        Imprimir.wbNote.DocumentText = msgConteudoHTML
        Imprimir.ShowDialog()

    End Sub

End Class
