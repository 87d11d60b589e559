' Edits one code-snippet record stored in an Access database opened through the Jet OLE DB
' provider, along with its notes and its attached image files. On load, the type and language
' combos are filled from their tables. In edit mode a one-shot timer then reads the record by id
' into the title, author, code and notes editors. Saving validates the header fields and then
' either inserts a new row or updates the existing one, and only the update path also writes
' attachment paths to the arquivos table. The type and language combos choose a FastColoredTextBox
' language and set the shared lang field, which turns the custom highlighter in
' fastCodigo_TextChanged on or off. The Asterisco label acts as the unsaved-changes flag:
' text-changed handlers set it, and loading or saving clears it.
Imports FastColoredTextBoxNS
Imports System.Text.RegularExpressions

Public Class codigo

    ''' <summary>
    ''' The database file sits in the application's startup folder, and the connection string uses
    ''' the Jet 4.0 provider, so the process must be able to load that provider.
    ''' </summary>
    Dim BancoDados As String = Application.StartupPath & "\basedeconhecimento.mdb"
    Dim strconn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BancoDados

    Dim conn As OleDb.OleDbConnection
    Dim da As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Connection shared by the save, load, file-list and remove routines. Each of them opens it
    ''' and closes it again, including in its catch block. The remove routine does not set
    ''' ConnectionString itself, so it depends on an earlier load, save or list call having set it.
    ''' </summary>
    Dim conect_banco As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Dataset reused by several queries. Each caller resets it before Fill so that Tables(0) holds
    ''' only the result of that caller's query.
    ''' </summary>
    Dim ds As New DataSet
    Dim ds2 As New DataSet
    Dim dr As DataRow
    Dim dt As New DataTable
    ''' <summary>
    ''' Font choices come from the registry section "Opcoes" for this product, with the shown
    ''' defaults used when a key is absent.
    ''' </summary>
    Dim NomeFonte As String = GetSetting(Application.ProductName, "Opcoes", "Fonte", "Courier New")
    ''' <summary>
    ''' GetSetting returns a string, which is implicitly converted to Integer here. A non-numeric
    ''' stored value would therefore throw while the form is being constructed.
    ''' </summary>
    Dim TamanhoFonte As Integer = GetSetting(Application.ProductName, "Opcoes", "Tamanho", 9)

    Dim NomeFonteNote As String = GetSetting(Application.ProductName, "Opcoes", "FonteNote", "Arial")
    Dim TamanhoFonteNote As Integer = GetSetting(Application.ProductName, "Opcoes", "TamanhoNote", 12)

    Dim FundoBloco As String = "255,255,255"
    Dim CorFuncao As String = "255,0,255"
    Dim CorOperador As String = "255,0,0"
    Dim CorOutros As String = "0,0,0"
    Dim CorPalavra As String = "0,0,160"
    Dim CorComentarios As String = "0,128,128"

    ''' <summary>
    ''' Set by whichever of the Tipo or Linguagem combos changed last. The custom highlighter in
    ''' fastCodigo_TextChanged runs while it equals "PHP" or "ADVPL".
    ''' </summary>
    Dim lang As String = "PHP"

    Dim BlueStyle As TextStyle = New TextStyle(Brushes.Blue, Nothing, FontStyle.Regular)
    Dim BoldStyle As TextStyle = New TextStyle(Nothing, Nothing, FontStyle.Bold Or FontStyle.Underline)
    Dim GrayStyle As TextStyle = New TextStyle(Brushes.Gray, Nothing, FontStyle.Regular)
    Dim MagentaStyle As TextStyle = New TextStyle(Brushes.Magenta, Nothing, FontStyle.Regular)
    Dim GreenStyle As TextStyle = New TextStyle(Brushes.Green, Nothing, FontStyle.Italic)
    Dim BrownStyle As TextStyle = New TextStyle(Brushes.Brown, Nothing, FontStyle.Italic)
    Dim MaroonStyle As TextStyle = New TextStyle(Brushes.Maroon, Nothing, FontStyle.Regular)

    ''' <summary>
    ''' Marker style with a mostly transparent gray brush (alpha 40). It is registered in the
    ''' editor's style buffer by InitStylesPriority.
    ''' </summary>
    Dim SameWordsStyle As MarkerStyle = New MarkerStyle(New SolidBrush(Color.FromArgb(40, Color.Gray)))

    Public Sub New()
        InitializeComponent()
        ' This must run after InitializeComponent, because fastCodigo does not exist until the
        ' designer code has created it.
        InitStylesPriority()
    End Sub

    ''' <summary>
    ''' Empties fastCodigo's style buffer and registers SameWordsStyle before any highlighter style.
    ''' Both combo handlers call this again after clearing all styles, so the marker is always
    ''' re-added first.
    ''' </summary>
    Private Sub InitStylesPriority()
        fastCodigo.ClearStylesBuffer()
        fastCodigo.AddStyle(SameWordsStyle)
    End Sub

    Private Sub codigo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only when the dirty mark is set and the code editor is not empty, so
        ' changes made only to the notes do not trigger it. Choosing Yes runs the save handler.
        ' Either answer lets the close continue, because e.Cancel is never set.
        If Asterisco.Text = "*" And fastCodigo.Text <> "" Then

            Dim Resposta As MsgBoxResult
            Resposta = MsgBox("Foi identificado que houve modificação no texto, deseja salvar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Salvar?")
            If Resposta = vbYes Then
                cmdSalvar.PerformClick()
                Exit Sub
            Else
                Exit Sub
            End If

        End If
    End Sub

    ''' <summary>
    ''' Widths are recomputed from the current form size, and the minimized state is skipped.
    ''' Example: an 800-pixel-wide form gives txtTitulo a width of 750.
    ''' </summary>
    Private Sub codigo_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If Me.WindowState <> FormWindowState.Minimized Then
            txtTitulo.Width = Me.Width - 50
            txtLinguagem.Width = Me.Width - (txtAutor.Width + txtTipo.Width + 75)
            txtDescricao.Width = Panel3.Width - (btnAdicionar.Width + btnEditar.Width + btnEditar.Width)
        End If
    End Sub


    ''' <summary>
    ''' The combos are filled first, so the registry defaults assigned below can match existing
    ''' items. lblAcao is expected to hold "Novo" or "Editar" before the form loads.
    ''' </summary>
    Private Sub codigo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ListaTipos()
        ListaLinguagens()

        TabControl1.SelectedIndex = 0

        ' New record: author, type and language come from the registry defaults, all editors get
        ' the configured fonts, and every content field and the attachment list are cleared.
        If lblAcao.Text = "Novo" Then
            txtAutor.Text = GetSetting(Application.ProductName, "Opcoes", "Autor", "")
            txtTipo.Text = GetSetting(Application.ProductName, "Opcoes", "Tipo", "")
            txtLinguagem.Text = GetSetting(Application.ProductName, "Opcoes", "Linguagem", "")
            rtbCodigo.Font = New Font(NomeFonte, TamanhoFonte, FontStyle.Regular)
            fastCodigo.Font = New Font(NomeFonte, TamanhoFonte, FontStyle.Regular)
            rtbNote.Font = New Font(NomeFonteNote, TamanhoFonteNote, FontStyle.Regular)
            FastNote.Font = New Font(NomeFonteNote, TamanhoFonteNote, FontStyle.Regular)
            txtCodigo.Text = ""
            txtTitulo.Text = ""
            lblTitulo.Text = ""
            rtbCodigo.Text = ""
            rtbNote.Text = ""
            fastCodigo.Text = ""
            FastNote.Text = ""
            lvArquivos.Items.Clear()
        End If

        ' In edit mode with an id present, the record is not read here. Timer1 reads it on its
        ' first tick, after Load has finished.
        If txtCodigo.Text <> "" And lblAcao.Text = "Editar" Then
            Timer1.Enabled = True
        End If

        ' The caret is put back at the start, the editor is marked unchanged and undo history is
        ' discarded, so the initial content cannot be undone.
        fastCodigo.Selection.Start = Place.Empty
        fastCodigo.DoCaretVisible()
        fastCodigo.IsChanged = False
        fastCodigo.ClearUndo()

        ' This overrides the language default assigned above with the value from the main form's
        ' field.
        txtLinguagem.Text = principal.txtTipoLinguagem.Text

        txtTitulo.Focus()
    End Sub

    ''' <summary>
    ''' Reads every row of tipos into a new table and replaces the type combo's items with its
    ''' "tipo" values, in the order the query returns them. On a failure the message is shown and
    ''' the combo is left as it was, because Items.Clear runs only after Fill succeeds.
    ''' </summary>
    Sub ListaTipos()

        Dim tabela As DataTable

        Dim pk(0) As DataColumn


        tabela = New DataTable

        Try
            conn = New OleDb.OleDbConnection(strconn)

            da = New OleDb.OleDbDataAdapter("Select * from tipos", conn)

            tabela.Clear()

            ' Fill opens the closed connection itself and closes it again when it finishes.
            da.Fill(tabela)

            pk(0) = tabela.Columns("id")

            tabela.PrimaryKey = pk

            conn.Close()

            txtTipo.Items.Clear()

            For I As Integer = 0 To tabela.Rows.Count - 1

                txtTipo.Items.Add(tabela.Rows(I).Item("tipo"))

            Next

        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as ListaTipos, but the query sorts by language name, so the combo lists
    ''' languages alphabetically.
    ''' </summary>
    Sub ListaLinguagens()

        Dim tabela As DataTable

        Dim pk(0) As DataColumn


        tabela = New DataTable

        Try
            conn = New OleDb.OleDbConnection(strconn)

            da = New OleDb.OleDbDataAdapter("Select * from linguagens order by linguagem", conn)

            tabela.Clear()

            da.Fill(tabela)

            pk(0) = tabela.Columns("id")

            tabela.PrimaryKey = pk

            conn.Close()

            txtLinguagem.Items.Clear()

            For I As Integer = 0 To tabela.Rows.Count - 1

                txtLinguagem.Items.Add(tabela.Rows(I).Item("linguagem"))

            Next

        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Gives focus back to the main form's tree and closes this form. FormClosing may still ask
    ''' whether to save.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        principal.tvCategorias.Focus()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks title, author, type and language in that order, and stops at the first empty one with
    ''' focus placed on it. A new record with no id is inserted. Every other case updates the row
    ''' whose id is in txtCodigo and then records any new attachment paths.
    ''' </summary>
    Private Sub cmdSalvar_Click(sender As System.Object, e As System.EventArgs) Handles cmdSalvar.Click
        Dim HoraAgora As Date = Date.Now
        ' Formatting with "d" and assigning the result back to a Date drops the time part, so a
        ' save at 14:35 keeps only the day. CStr later turns this value into a short-date string
        ' in the current culture.
        Dim DataAgora As Date = Format(HoraAgora, "d")


        Dim Comando As OleDb.OleDbDataAdapter
        Dim sql As String


        If txtTitulo.Text = "" Then
            MsgBox("Digite o titulo do código!", MsgBoxStyle.Information, "Aviso")
            txtTitulo.Focus()
            Exit Sub
        ElseIf txtAutor.Text = "" Then
            MsgBox("Digite o autor do código!", MsgBoxStyle.Information, "Aviso")
            txtAutor.Focus()
            Exit Sub
        ElseIf txtTipo.Text = "" Then
            MsgBox("Informe o tipo!", MsgBoxStyle.Information, "Aviso")
            txtTipo.Focus()
            Exit Sub
        ElseIf txtLinguagem.Text = "" Then
            MsgBox("Informe a linguagem!", MsgBoxStyle.Information, "Aviso")
            txtLinguagem.Focus()
            Exit Sub
        End If

        ' The connection string is set before either branch, so the shared connection can open
        ' even if no other routine has set it yet.
        conect_banco.ConnectionString = strconn
        If lblAcao.Text = "Novo" And txtCodigo.Text = "" Then
            Try
                conect_banco.Open()

                rtbCodigo.Font = New Font(NomeFonte, TamanhoFonte, FontStyle.Regular)
                fastCodigo.Font = New Font(NomeFonte, TamanhoFonte, FontStyle.Regular)
                rtbNote.Font = New Font(NomeFonteNote, TamanhoFonteNote, FontStyle.Regular)
                rtbNote.ForeColor = Color.Black
                FastNote.Font = New Font(NomeFonteNote, TamanhoFonteNote, FontStyle.Regular)
                FastNote.ForeColor = Color.Black

                ' OLE DB binds "?" placeholders by position and ignores parameter names. The
                ' AddWithValue calls below must therefore follow the column order exactly. The
                ' created and altered dates both receive the same value.
                sql = "insert into codigos (idcategoria,titulo,codigofonte,anotacoes,tipo,linguagem,autor,criado,alterado) values (?, ?, ?, ?, ?, ?, ?, ?, ?)"

                Comando = New System.Data.OleDb.OleDbDataAdapter(sql, conect_banco)
                ' CInt throws if lblCategoria does not hold a number, and the catch below reports
                ' it.
                Comando.SelectCommand.Parameters.AddWithValue("?", CInt(lblCategoria.Text))
                Comando.SelectCommand.Parameters.AddWithValue("?", txtTitulo.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", fastCodigo.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", FastNote.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", txtTipo.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", txtLinguagem.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", txtAutor.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", CStr(DataAgora))
                Comando.SelectCommand.Parameters.AddWithValue("?", CStr(DataAgora))

                ' Fill executes the insert through the adapter's SelectCommand. Reset then
                ' discards whatever empty table that produced.
                Comando.Fill(ds)
                ds.Reset()

                conect_banco.Close()

                ' The dirty mark is cleared before Me.Close, so FormClosing does not ask to save
                ' again.
                Asterisco.Text = ""
                txtCodigo.Text = ""

                MsgBox("Código incluido com sucesso!", MsgBoxStyle.Information, "Aviso")

                ' Refreshes the main form's tree through its menu item, then highlights the node
                ' or nodes whose text equals the new title.
                principal.AtualizarToolStripMenuItem.PerformClick()


                FindInTreeView(principal.tvCategorias.Nodes, txtTitulo.Text)
                ' The new row's id is never read back. Attachments are handled only on the update
                ' path, and the attachments tab refuses to open in Novo mode.
                Me.Close()
                Exit Sub

            Catch ex As Exception
                MsgBox("Erro: " & ex.Source & "|" & ex.Message)
                conect_banco.Close()
            End Try

        Else

            ' Reached in Editar mode, and also in Novo mode when an id is already present. If
            ' txtCodigo is empty, CInt fails inside the try and the error is reported.
            Try
                conect_banco.Open()

                rtbCodigo.Font = New Font(NomeFonte, TamanhoFonte, FontStyle.Regular)
                fastCodigo.Font = New Font(NomeFonte, TamanhoFonte, FontStyle.Regular)
                rtbNote.Font = New Font(NomeFonteNote, TamanhoFonteNote, FontStyle.Regular)
                rtbNote.ForeColor = Color.Black
                FastNote.Font = New Font(NomeFonteNote, TamanhoFonteNote, FontStyle.Regular)
                FastNote.ForeColor = Color.Black
                ' Parameters bind in this order: title, type, language, code, notes, altered date,
                ' id. Author, category and creation date are not changed by this statement.
                sql = "update codigos set titulo = ?, tipo = ?, linguagem = ?, codigofonte = ?, anotacoes = ?, alterado = ? where id = ?"
                Comando = New System.Data.OleDb.OleDbDataAdapter(sql, conect_banco)
                Comando.SelectCommand.Parameters.AddWithValue("?", txtTitulo.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", txtTipo.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", txtLinguagem.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", fastCodigo.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", FastNote.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", CStr(DataAgora))
                Comando.SelectCommand.Parameters.AddWithValue("?", CInt(txtCodigo.Text))
                Comando.Fill(ds)
                ds.Reset()

                '=========================== Grava Arquivos ============================
                Dim i As Integer = 0
                ' Inserts a row for each listed path that does not yet exist anywhere in arquivos,
                ' whatever its idcodigo. Example: with two listed files of which the first is
                ' already stored, only the second is inserted.
                For Each li As ListViewItem In lvArquivos.Items

                    'gravar caminhos

                    sql = "SELECT arquivo FROM arquivos WHERE arquivo = ?"

                    Comando = New System.Data.OleDb.OleDbDataAdapter(sql, conect_banco)
                    Comando.SelectCommand.Parameters.AddWithValue("?", li.SubItems(0).Text)
                    ' The reset empties the shared dataset so that Tables(0) after Fill contains
                    ' only this lookup's rows.
                    ds.Reset()

                    Comando.Fill(ds)

                    'preenche o datatable
                    dt = ds.Tables(0)

                    Dim row1

                    i = 0

                    ' Counts the rows returned by the lookup. A count of zero means the path is
                    ' not stored yet.
                    For Each row1 In dt.Rows()
                        i = i + 1
                    Next

                    If i = 0 Then
                        sql = "insert into arquivos (idcodigo,arquivo) values (?, ?)"
                        Comando = New System.Data.OleDb.OleDbDataAdapter(sql, conect_banco)
                        Comando.SelectCommand.Parameters.AddWithValue("?", CInt(txtCodigo.Text))
                        Comando.SelectCommand.Parameters.AddWithValue("?", li.SubItems(0).Text)
                        Comando.Fill(ds)
                        ds.Reset()
                    End If

                Next
                '=========================================================================================================

                Asterisco.Text = ""
                conect_banco.Close()

                principal.AtualizarToolStripMenuItem.PerformClick()

                ' The lookup uses node keys, so the main tree's top-level category nodes must be
                ' keyed by the category id text. If no node has that key, the lookup returns
                ' Nothing and this line throws into the catch, after the update has already been
                ' written.
                principal.tvCategorias.Nodes(lblCategoria.Text).Expand()

                FindInTreeView(principal.tvCategorias.Nodes, txtTitulo.Text)

                Dim Resposta As MsgBoxResult
                ' Answering Yes leaves the form open with the dirty mark already cleared.
                Resposta = MsgBox("Código alterado com sucesso!" & vbNewLine & "Deseja continuar editando?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Aviso")
                If Resposta = vbNo Then
                    Me.Close()
                    Exit Sub
                End If

            Catch ex As Exception
                MsgBox("Erro: " & ex.Source & "|" & ex.Message)
                conect_banco.Close()

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Walks the whole tree depth-first and compares text case-insensitively. Every match turns
    ''' blue and becomes the selected node, so when several nodes share the title, the last one
    ''' visited stays selected.
    ''' </summary>
    Private Sub FindInTreeView(ByVal tncoll As TreeNodeCollection, ByVal strNode As String)

        For Each tn As TreeNode In tncoll

            If tn.Text.ToLower = strNode.ToLower Then

                tn.ForeColor = Color.Blue
                tn.TreeView.SelectedNode = tn

            End If

            FindInTreeView(tn.Nodes, strNode)
        Next

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Any statement that fails is skipped and execution continues with the next one. For
        ' example, a DBNull column makes its assignment fail and leaves that control unchanged.
        On Error Resume Next

        Dim Comando As OleDb.OleDbDataAdapter
        Dim sql As String

        sql = "select * from codigos where id = ?"
        Comando = New System.Data.OleDb.OleDbDataAdapter(sql, conect_banco)
        ' If txtCodigo is not numeric, this line fails and is skipped, and the query then runs
        ' without its parameter value.
        Comando.SelectCommand.Parameters.AddWithValue("?", CInt(txtCodigo.Text))


        ' The code editor is cleared first, so it stays empty if no row matches the id.
        fastCodigo.Text = ""


        conect_banco.ConnectionString = strconn

        conect_banco.Open()

        ds.Reset()
        Comando.Fill(ds)
        dt = ds.Tables(0)

        ' The query is by id, so normally one row at most is returned. Every matching row
        ' overwrites the same controls.
        For Each row In dt.Rows()
            txtCodigo.Text = row.Item("id")
            lblCategoria.Text = row.Item("idcategoria")
            txtAutor.Text = row.Item("autor")
            txtTitulo.Text = row.Item("titulo")
            lblTitulo.Text = txtTitulo.Text
            txtTipo.Text = row.Item("tipo")
            txtLinguagem.Text = row.Item("linguagem")
            rtbNote.Text = row.Item("anotacoes")
            FastNote.Text = row.Item("anotacoes")
            ' The stored code may be RTF or plain text. rtbCodigo always receives it as RTF.
            rtbCodigo.Rtf = row.Item("codigofonte")

            rtbNote.ForeColor = Color.Black
            FastNote.ForeColor = Color.Black

            ' Values that begin with the six characters "{\rtf1" are converted to plain text for
            ' fastCodigo. Any other value is loaded as it is.
            If Mid$(row.Item("codigofonte"), 1, 6) = "{\rtf1" Then
                fastCodigo.Text = funcoes.ConvertRtfToText(row.Item("codigofonte"))
            Else
                fastCodigo.Text = row.Item("codigofonte")
            End If

            ' Runs after the text has been set, so loading does not count as an undoable edit or
            ' as a change.
            fastCodigo.Selection.Start = Place.Empty
            fastCodigo.DoCaretVisible()
            fastCodigo.IsChanged = False
            fastCodigo.ClearUndo()

            ' The author can be edited only when the stored record has no author.
            If txtAutor.Text = "" Then
                txtAutor.Enabled = True
            Else
                txtAutor.Enabled = False
            End If

            ' Enables adding attachments, since this form now has a record id.
            btnAdicionar.Enabled = True
            ' Filling the editors fired TextChanged, which set "*". Clearing it last leaves a
            ' freshly loaded record marked clean.
            Asterisco.Text = ""
        Next

        conect_banco.Close()

        ' Disabling the timer makes this load run once per edit session.
        Timer1.Enabled = False

        fastCodigo.Focus()

    End Sub


    ''' <summary>
    ''' Copies each chosen file into a folder named after the title, under imagens in the startup
    ''' folder. The copy gets a new name from NomeAleatorio that keeps the original extension. The
    ''' list item shows the copy's path, with size and date taken from the source file. The path is
    ''' written to the database only when the record is saved.
    ''' </summary>
    Private Sub btnAdicionar_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionar.Click

        Dim ext As String = ""
        Dim nomeGerado As String = ""
        ' The title becomes part of the folder name. Characters that are not allowed in paths make
        ' CreateDirectory throw, and the catch reports the error.
        Dim DiretorioNovo As String = Application.StartupPath & "\imagens\" & txtTitulo.Text

        Try

            Dim resposta As DialogResult = oDlg.ShowDialog

            If resposta = DialogResult.OK Then
                For Each file As String In oDlg.FileNames

                    If Not System.IO.Directory.Exists(DiretorioNovo) Then
                        System.IO.Directory.CreateDirectory(DiretorioNovo)
                    End If

                    ext = System.IO.Path.GetExtension(file)
                    nomeGerado = DiretorioNovo & "\" & NomeAleatorio(ext)
                    ' Overwrite is True, so a copy whose generated name collides with an existing
                    ' file replaces that file.
                    My.Computer.FileSystem.CopyFile(file, nomeGerado, True)

                    ' Cria um objeto ListViewItem como 
                    ' primeiro campo.
                    Dim lstItem As New ListViewItem()
                    lstItem.Text = nomeGerado
                    lvArquivos.Items.Add(lstItem)

                    ' Cria os campos adicionais para o 
                    ' primeiro objeto ListViewItem.
                    lstItem.SubItems.Add(TamanhoArquivo(file))
                    lstItem.SubItems.Add(DataArquivo(file))

                    btnRemover.Enabled = True
                Next
            End If

        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
        End Try
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        ' Tab 2 holds the attachments. In Novo mode it is refused and the control switches back to
        ' tab 0, which raises this event again and puts focus in the code editor.
        If TabControl1.SelectedIndex = 2 And lblAcao.Text = "Novo" Then
            MsgBox("Insira imagens apenas no modo de Edição!", MsgBoxStyle.Information, "Aviso")
            TabControl1.SelectedIndex = 0
            Exit Sub
        ElseIf TabControl1.SelectedIndex = 0 Then
            fastCodigo.Focus()
        ElseIf TabControl1.SelectedIndex = 1 Then
            FastNote.Focus()
        End If


        ' In edit mode the list is reloaded from the database every time the tab opens. Items
        ' added but not yet saved disappear from the list at that point.
        If TabControl1.SelectedIndex = 2 And lblAcao.Text = "Editar" Then
            ListarArquivos()
            btnAdicionar.Focus()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation, deletes the rows whose path equals the focused item and whose code id is
    ''' this record. The list is then reloaded. The copied file stays on disk. If no item has focus,
    ''' the NullReferenceException is caught and the connection is closed.
    ''' </summary>
    Private Sub btnRemover_Click(sender As System.Object, e As System.EventArgs) Handles btnRemover.Click

        Dim Comando As OleDb.OleDbDataAdapter

        Dim sql As String

        Try
            Dim resposta As MsgBoxResult
            resposta = MsgBox("Deseja excluir o arquivo?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Excluir Arquivo")
            If resposta = vbYes Then
                conect_banco.Open()

                sql = "SELECT arquivo FROM arquivos WHERE arquivo = ? and idcodigo = ?"

                Comando = New System.Data.OleDb.OleDbDataAdapter(sql, conect_banco)
                Comando.SelectCommand.Parameters.AddWithValue("?", lvArquivos.FocusedItem.Text)
                Comando.SelectCommand.Parameters.AddWithValue("?", CInt(txtCodigo.Text))
                ds.Reset()

                Comando.Fill(ds)

                'preenche o datatable
                dt = ds.Tables(0)

                Dim row1

                ' The same DELETE runs once per row found. The first run removes every matching
                ' row, and later runs delete nothing.
                For Each row1 In dt.Rows()
                    sql = "DELETE FROM arquivos WHERE arquivo = ? and idcodigo = ?"
                    Dim Comando2 As OleDb.OleDbDataAdapter
                    Comando2 = New System.Data.OleDb.OleDbDataAdapter(sql, conect_banco)
                    Comando2.SelectCommand.Parameters.AddWithValue("?", lvArquivos.FocusedItem.Text)
                    Comando2.SelectCommand.Parameters.AddWithValue("?", CInt(txtCodigo.Text))
                    ' Uses the second dataset, so the lookup result held in ds is not replaced
                    ' while the loop reads it.
                    Comando2.Fill(ds2)
                    ds2.Reset()

                Next

                conect_banco.Close()

                ListarArquivos()

                MsgBox("Arquivo removido com sucesso!", MsgBoxStyle.Information, "Aviso")

                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
            conect_banco.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the list items with one item per stored path for this record's id. Each item gets
    ''' the size and date that TamanhoArquivo and DataArquivo return for that path.
    ''' </summary>
    Public Sub ListarArquivos()

        lvArquivos.Items.Clear()

        Try
            '=========================================================================================================
            '                           #listarnota
            '=========================================================================================================
            Dim Comando As OleDb.OleDbDataAdapter
            Dim sql As String

            ' Sets the connection string itself, so listing works even when called before any load
            ' or save.
            conect_banco.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BancoDados
            conect_banco.Open()


            sql = "select * from arquivos where idcodigo = ?"
            Comando = New System.Data.OleDb.OleDbDataAdapter(sql, conect_banco)
            Comando.SelectCommand.Parameters.AddWithValue("?", CInt(txtCodigo.Text))

            ds.Reset()

            Comando.Fill(ds)

            'preenche o datatable
            dt = ds.Tables(0)

            For I As Integer = 0 To ds.Tables(0).Rows.Count - 1

                ' Cria um objeto ListViewItem como primeiro campo.
                Dim linha As String = ds.Tables(0).Rows(I).Item("arquivo").ToString

                Dim lstItem As New ListViewItem()
                lstItem.Text = linha
                lvArquivos.Items.Add(lstItem)

                lstItem.SubItems.Add(TamanhoArquivo(linha))
                lstItem.SubItems.Add(DataArquivo(linha))
            Next

            conect_banco.Close()

        Catch ex As Exception
            MsgBox("Erro: " & ex.Message)
            conect_banco.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Opens the preview dialog only if the focused path exists. Backslashes are converted to
    ''' forward slashes before the image is loaded.
    ''' </summary>
    Private Sub lvArquivos_DoubleClick(sender As Object, e As System.EventArgs) Handles lvArquivos.DoubleClick

        If ExisteArquivo(lvArquivos.FocusedItem.Text) = True Then
            preview.ImagemArquivo.Load(lvArquivos.FocusedItem.Text.Replace("\", "/"))
            preview.ShowDialog()
        End If

    End Sub

    Private Sub ToolStripButton1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton1.Click
        fastCodigo.Undo()
    End Sub

    Private Sub ToolStripButton2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton2.Click
        fastCodigo.Redo()
    End Sub


    ''' <summary>
    ''' Reapplies the configured font after every change and sets the dirty mark.
    ''' </summary>
    Private Sub rtbCodigo_TextChanged(sender As System.Object, e As System.EventArgs) Handles rtbCodigo.TextChanged

        rtbCodigo.Font = New Font(NomeFonte, TamanhoFonte, FontStyle.Regular)

        Asterisco.Text = "*"
    End Sub


    Private Sub ToolStripButton5_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        FastNote.Undo()
    End Sub

    Private Sub ToolStripButton6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click
        FastNote.Redo()
    End Sub

    ''' <summary>
    ''' Builds the new font from rtbNote's base font, so the selection's style is replaced rather
    ''' than combined. Bold followed by italic leaves italic only. The button's checked state
    ''' follows its own clicks, not the actual style of the current selection.
    ''' </summary>
    Private Sub ToolStripButton9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton9.Click
        If ToolStripButton9.Checked = False Then
            Dim fonte As Font = New Font(rtbNote.Font, FontStyle.Bold)
            rtbNote.SelectionFont = fonte
            ToolStripButton9.Checked = True
        Else
            ToolStripButton9.Checked = False
            Dim fonte As Font = New Font(rtbNote.Font, FontStyle.Regular)
            rtbNote.SelectionFont = fonte
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as the bold button, applied to italic.
    ''' </summary>
    Private Sub ToolStripButton10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton10.Click
        If ToolStripButton10.Checked = False Then
            Dim fonte As Font = New Font(rtbNote.Font, FontStyle.Italic)
            rtbNote.SelectionFont = fonte
            ToolStripButton10.Checked = True
        Else
            ToolStripButton10.Checked = False
            Dim fonte As Font = New Font(rtbNote.Font, FontStyle.Regular)
            rtbNote.SelectionFont = fonte
        End If
    End Sub

    ''' <summary>
    ''' Same toggle as the bold button, applied to underline.
    ''' </summary>
    Private Sub ToolStripButton11_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton11.Click
        If ToolStripButton11.Checked = False Then
            Dim fonte As Font = New Font(rtbNote.Font, FontStyle.Underline)
            rtbNote.SelectionFont = fonte
            ToolStripButton11.Checked = True
        Else
            ToolStripButton11.Checked = False
            Dim fonte As Font = New Font(rtbNote.Font, FontStyle.Regular)
            rtbNote.SelectionFont = fonte
        End If
    End Sub

    Private Sub codigo_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Modifiers must equal Control exactly, so Ctrl+Shift+S does not save.
        If e.KeyCode = Keys.S AndAlso e.Modifiers = Keys.Control Then
            cmdSalvar.PerformClick()
        ElseIf e.KeyCode = Keys.F1 Then
            AboutBox1.ShowDialog()
        End If
    End Sub

    Private Sub RecortarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RecortarToolStripMenuItem.Click
        FastNote.Cut()
    End Sub

    Private Sub CopiarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopiarToolStripMenuItem.Click
        FastNote.Copy()
    End Sub

    Private Sub ColarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ColarToolStripMenuItem.Click
        FastNote.Paste()
    End Sub

    ''' <summary>
    ''' Mirrors the title into the label after every key release.
    ''' </summary>
    Private Sub txtTitulo_KeyUp(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyUp
        lblTitulo.Text = txtTitulo.Text
    End Sub

    Private Sub codigo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub ToolStripButton3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton3.Click
        fastCodigo.ShowFindDialog()
    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        fastCodigo.ShowReplaceDialog()
    End Sub

    Private Sub ToolStripButton13_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton13.Click
        ' Default file name is the title, and only .html is offered.
        Dim SaveFileDialog As New SaveFileDialog()
        Dim File As String = ""

        SaveFileDialog.Filter = "HTML|*.html"
        SaveFileDialog.FileName = txtTitulo.Text

        If SaveFileDialog.ShowDialog = DialogResult.OK Then
            File = fastCodigo.Html
            ' In Visual Basic, "\n" is the literal two characters backslash and n, not a line
            ' break. Every such pair in the generated HTML is replaced with a real newline, and
            ' the result is wrapped in html tags.
            File = "<html>" & File.Replace("\n", Environment.NewLine) & "</html>"
            System.IO.File.WriteAllText(SaveFileDialog.FileName, File)
        End If
    End Sub

    ''' <summary>
    ''' The custom highlighter runs only for PHP and ADVPL. Other languages rely on the editor's
    ''' built-in highlighting. The dirty mark is set on every change, including programmatic loads,
    ''' which is why the loaders clear it afterwards.
    ''' </summary>
    Private Sub fastCodigo_TextChanged(sender As Object, e As TextChangedEventArgs) Handles fastCodigo.TextChanged
        If lang = "PHP" Or lang = "ADVPL" Then
            CSharpSyntaxHighlight(e)
        End If

        Asterisco.Text = "*"

    End Sub

    ''' <summary>
    ''' Restyles only the changed range. Only parentheses are matched as brackets, because the
    ''' second bracket pair is switched off with NullChar. The styles this method manages are
    ''' cleared first, so the results depend only on the current text.
    ''' </summary>
    Private Sub CSharpSyntaxHighlight(ByVal e As TextChangedEventArgs)
        fastCodigo.LeftBracket = "("c
        fastCodigo.RightBracket = ")"c
        fastCodigo.LeftBracket2 = ControlChars.NullChar
        fastCodigo.RightBracket2 = ControlChars.NullChar

        'clear style of changed range
        e.ChangedRange.ClearStyle(BlueStyle, BoldStyle, GrayStyle, MagentaStyle, GreenStyle, BrownStyle)

        'string highlight
        e.ChangedRange.SetStyle(BrownStyle, """.*?""|'.+?'")
        'comment highlight
        e.ChangedRange.SetStyle(GreenStyle, "//.*$", RegexOptions.Multiline)
        e.ChangedRange.SetStyle(GreenStyle, "(/\*.*?\*/)|(/\*.*)", RegexOptions.Singleline)
        e.ChangedRange.SetStyle(GreenStyle, "(/\*.*?\*/)|(.*\*/)", RegexOptions.Singleline Or RegexOptions.RightToLeft)
        'number highlight
        e.ChangedRange.SetStyle(MagentaStyle, "\b\d+[\.]?\d*([eE]\-?\d+)?[lLdDfF]?\b|\b0x[a-fA-F\d]+\b")
        'attribute highlight
        e.ChangedRange.SetStyle(GrayStyle, "^\s*(?<range>\[.+?\])\s*$", RegexOptions.Multiline)
        'class name highlight
        e.ChangedRange.SetStyle(BoldStyle, "\b(user|User|Static|static|function|Function|include)\s+(?<range>\w+?)\b")
        'keyword highlighting
        e.ChangedRange.SetStyle(BlueStyle, "\b(MSCBSAY|MSCBBEGIN|MSCBCLOSEPRINTER|Close|xfilial|posicione|MSCBPRINTER|DIALOG |EndDo|SetPrvt|CriaSx1|Pergunte|OemToAnsi|TFont|getNextAlias|New|Alias |table|dbGoTop|SetPortrait|dDataBase|DtoC|SubStr|alltrim|MSBAR|dbSkip()|EndPage|Preview()|PutSx1|PrintDialog|TRSection|TRCell|SetLineStyle|Section|SetTotalInLine|SetMeter|IncMeter()|Init()|PrintLine()|ThinLine()|Finish()|FwNoAccent|changequery|tcgenqry|Extenso|DbGotop()|TCBrowse|TCColumn|AddColumn|SetArray|bWhen |lUseDefaultColors |CENTER|LEFT|RIGHT|TITLE |Browse:|GoTop()|Refresh(.t.)|Refresh()|SetFocus()|NextNumero|EndCase|BUTTON |ACTION |MsgRun|SetCodeBar|!file|FERROR()|FSEEK|fClose|FT_FUse|FT_FGOTOP() |fOpen|FT_FREADLN()|FT_FSKIP()|FT_FUse()|Get|combobox|listbox|MSGET|CHECKBOX|RADIO|MSCOMBOBOX|GROUP|MSPANEL|FOLDER|RegToMemory|DBTREE|DEFINE DBTREE|DBENDTREE|MsNewGetDados|GD_INSERT|GD_DELETE|GD_UPDATE|AllwaysTrue|MsMGet)\b|user\b|return\b")

        'clear folding markers
        e.ChangedRange.ClearFoldingMarkers()

        'set folding markers
        e.ChangedRange.SetFoldingMarkers("{", "}") 'allow to collapse brackets block
        ' Lets a block from "user" down to the next "return" collapse, in addition to brace blocks
        ' and block comments.
        e.ChangedRange.SetFoldingMarkers("user\b", "return\b")
        e.ChangedRange.SetFoldingMarkers("/\*", "\*/") 'allow to collapse comment block
    End Sub

    ''' <summary>
    ''' Sets lang to the type text, clears every style, re-registers the marker style and chooses a
    ''' built-in language. Types not listed fall back to PHP. Because lang becomes the type text,
    ''' types other than PHP and ADVPL switch the custom highlighter off.
    ''' </summary>
    Private Sub txtTipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtTipo.SelectedIndexChanged

        lang = txtTipo.Text
        fastCodigo.ClearStylesBuffer()
        fastCodigo.Range.ClearStyle(StyleIndex.All)
        InitStylesPriority()

        Select Case lang
            Case "ADVPL"
                ' ADVPL uses the PHP lexer with "//" as the comment prefix. OnTextChanged raises
                ' TextChanged again, so the custom highlighter restyles the whole text now that
                ' lang is ADVPL.
                fastCodigo.Language = Language.PHP
                fastCodigo.CommentPrefix = "//"
                fastCodigo.OnTextChanged()
            Case "VB"
                fastCodigo.Language = Language.VB
            Case "Macro"
                fastCodigo.Language = Language.VB
            Case "HTML"
                fastCodigo.Language = Language.HTML
            Case "SQL"
                fastCodigo.Language = Language.SQL
            Case "Procedure"
                fastCodigo.Language = Language.SQL
            Case "PHP"
                fastCodigo.Language = Language.PHP
            Case Else
                fastCodigo.Language = Language.PHP
        End Select

        ' Highlights the entire text at once, so the new language takes effect without waiting for
        ' an edit.
        fastCodigo.OnSyntaxHighlight(New TextChangedEventArgs(fastCodigo.Range))

    End Sub

    ''' <summary>
    ''' Same flow as the type handler, but keyed on the language text. The case labels must match
    ''' the combo items exactly; for example, "VB,VB.NET" has no space while "ASP, ASP.NET" has one.
    ''' The compile button is enabled only for "C,C++,C#", and both JAVA and JAVASCRIPT use the JS
    ''' lexer.
    ''' </summary>
    Private Sub txtLinguagem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles txtLinguagem.SelectedIndexChanged

        lang = txtLinguagem.Text

        fastCodigo.ClearStylesBuffer()
        fastCodigo.Range.ClearStyle(StyleIndex.All)
        InitStylesPriority()

        ToolStripButton19.Enabled = False
        Select Case lang
            Case "ADVPL"
                fastCodigo.Language = Language.PHP
                fastCodigo.CommentPrefix = "//"
                fastCodigo.OnTextChanged()
            Case "VB,VB.NET"
                fastCodigo.Language = Language.VB
            Case "ASP, ASP.NET"
                fastCodigo.Language = Language.VB
            Case "MACRO"
                fastCodigo.Language = Language.VB
            Case "HTML"
                fastCodigo.Language = Language.HTML
            Case "SQL"
                fastCodigo.Language = Language.SQL
            Case "PHP"
                fastCodigo.Language = Language.PHP
            Case "C,C++,C#"
                fastCodigo.Language = Language.CSharp
                ToolStripButton19.Enabled = True
            Case "JAVA"
                fastCodigo.Language = Language.JS
            Case "JAVASCRIPT"
                fastCodigo.Language = Language.JS
            Case Else
                fastCodigo.Language = Language.PHP
        End Select

        fastCodigo.OnSyntaxHighlight(New TextChangedEventArgs(fastCodigo.Range))
    End Sub

    Private Sub ToolStripButton14_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton14.Click
        If fastCodigo.Text IsNot Nothing Then
            Dim settings As PrintDialogSettings = New PrintDialogSettings()
            settings.Title = txtTitulo.Text
            ' The "&" codes in the header and footer are placeholders that FastColoredTextBox's
            ' Print fills in. The footer starts with the author's name.
            settings.Header = "&b" & "&w" & "&b"
            settings.Footer = txtAutor.Text & "&b" & "&p"

            fastCodigo.Print(settings)
        End If
    End Sub

    Private Sub ToolStripButton15_Click(sender As Object, e As EventArgs) Handles ToolStripButton15.Click
        FastNote.ShowFindDialog()
    End Sub

    Private Sub ToolStripButton16_Click(sender As Object, e As EventArgs) Handles ToolStripButton16.Click
        FastNote.ShowReplaceDialog()
    End Sub

    Private Sub ToolStripButton17_Click(sender As Object, e As EventArgs) Handles ToolStripButton17.Click
        If FastNote.Text IsNot Nothing Then
            Dim settings As PrintDialogSettings = New PrintDialogSettings()
            settings.Title = txtTitulo.Text
            settings.Header = "&b" & "&w" & "&b"
            settings.Footer = txtAutor.Text & "&b" & "&p"

            FastNote.Print(settings)
        End If
    End Sub

    Private Sub ToolStripButton18_Click(sender As Object, e As EventArgs) Handles ToolStripButton18.Click
        ' Toggles Panel5 and keeps the state on ToolStripButton8's checked flag, not on this
        ' button's own flag.
        If ToolStripButton8.Checked = True Then
            Panel5.Visible = False
            ToolStripButton8.Checked = False
            ToolStripButton8.CheckState = CheckState.Unchecked
        Else
            Panel5.Visible = True
            ToolStripButton8.Checked = True
            ToolStripButton8.CheckState = CheckState.Checked
        End If
    End Sub

    Private Sub txtAutor_KeyDown(sender As Object, e As KeyEventArgs) Handles txtAutor.KeyDown
        ' Up and Down move between the header fields: title goes to author, author goes to type,
        ' and Up from the title wraps to the language.
        If e.KeyCode = Keys.Up Then
            txtTitulo.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            txtTipo.Focus()
        End If
    End Sub

    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Down Then
            txtAutor.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLinguagem.Focus()
        End If
    End Sub

    Private Sub ToolStripButton19_Click(sender As Object, e As EventArgs) Handles ToolStripButton19.Click
        ' Reads the compiler path and its two option strings from the registry section
        ' "Compilador". The option strings default to "-c" and "-o", and the path has no default.
        Dim CompiladorExecutavel As String = GetSetting(Application.ProductName, "Compilador", "Executavel", "")
        Dim CompiladorCompilador As String = GetSetting(Application.ProductName, "Compilador", "Compilador", "-c")
        Dim CompiladorObjeto As String = GetSetting(Application.ProductName, "Compilador", "Objeto", "-o")

        ' All three values must be non-empty, and the executable must exist on disk, before the
        ' console form opens.
        If CompiladorExecutavel = "" Or CompiladorCompilador = "" Or CompiladorObjeto = "" Then
            MsgBox("Verifique se o executável do compilador foi informado e seus parametros!", MsgBoxStyle.Exclamation, "Atenção")
            Exit Sub
        End If

        If ExisteArquivo(CompiladorExecutavel) = False Then
            MsgBox("Não encontramos o compilador, verifique!", MsgBoxStyle.Exclamation, "Atenção")
            Exit Sub
        End If

        ' Copies the current code into the console form, enables its button and shows it modally.
        formConsole.fastCodigo.Text = fastCodigo.Text
        formConsole.ToolStripButton6.Enabled = True
        formConsole.ShowDialog()

    End Sub

End Class
