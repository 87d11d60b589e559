#Region "Imports"

Imports FastColoredTextBoxNS
Imports System.IO
Imports System.Data.OleDb

#End Region


Partial Public Class principal
    Inherits System.Windows.Forms.Form

#Region "Eventos"

    ''' <summary>
    ''' Decides whether a close request minimises the window, ends the program after confirmation,
    ''' or is cancelled.
    ''' </summary>
    Private Sub principal_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' The setting comes back as the string "True" or "False" written by the settings dialog
        ' and is converted to Boolean here.
        Dim OpcaoMinimizar As Boolean = GetSetting(Application.ProductName, "Opcoes", "MinimizarX", False)

        ' Only a close started by the user, such as the title bar X, becomes a minimise. Any other
        ' reason, including the Application.Exit from the exit menu, reaches the question below.
        If OpcaoMinimizar And e.CloseReason = CloseReason.UserClosing Then
            Me.WindowState = FormWindowState.Minimized
            e.Cancel = True
        Else
            Dim escolha As DialogResult
            ' Button2 makes No the default answer, so pressing Enter keeps the program open.
            escolha = MessageBox.Show("Deseja encerrar a aplicação ?", "Encerrar", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If escolha = DialogResult.No Then
                e.Cancel = True
            End If

        End If

    End Sub

    Private Sub principal_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim tips As ToolTip
        Dim OpcaoIniMax As Boolean
        Dim OpcaoIniciarJuntoWindows As Boolean

        ' Both options are the check boxes saved by the settings dialog under the Opcoes section.
        OpcaoIniMax = GetSetting(Application.ProductName, "Opcoes", "Inicializar", False)

        OpcaoIniciarJuntoWindows = GetSetting(Application.ProductName, "Opcoes", "Iniciar", False)

        ' Together with the next check, this hides the window whenever Iniciar is true, whatever
        ' Inicializar holds.
        If OpcaoIniMax = True And OpcaoIniciarJuntoWindows = True Then
            Me.Hide()
        End If

        If OpcaoIniMax = False And OpcaoIniciarJuntoWindows = True Then
            Me.Hide()
        End If

        ' If the database is missing, offers to download it into the program folder. Declining
        ' leaves it missing, and the loaders below then report their errors in message boxes.
        If funcoes.ExisteArquivo(BancoDados) = False Then
            If MsgBox("O arquivo basedeconhecimento.mdb não existe, deseja baixá-lo?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Atenção") = MsgBoxResult.Yes Then
                My.Computer.Network.DownloadFile("http://downloads.example/softwares/basedeconhecimento/basedeconhecimento.mdb",
                Application.StartupPath & "\basedeconhecimento.mdb")
            End If
        End If


        ' The title is built first because the tooltip title and tray balloon below copy it.
        Me.Text = NomePrograma & " " & VersaoPrograma

        'tooltip's

        tips = New ToolTip
        'determina o título
        tips.ToolTipTitle = Me.Text


        'efeito do surgimento
        tips.UseFading = True

        'efeito de desaparecimento
        tips.UseAnimation = True

        'formato estilo balão
        tips.IsBalloon = True

        'o tooltip é mostrado mesmo que o form que o contenha esteja inativo
        tips.ShowAlways = True

        'tempo de vida (em milisegundos)
        tips.AutoPopDelay = 5000

        'tempo que leva para aparecer (em milésimos de segundo)
        tips.InitialDelay = 1000

        'tempo para aparecer entre um controle e outro
        tips.ReshowDelay = 500
        tips.IsBalloon = True

        ' Expose the ToolTip and assign the ToolTip text for the TreeView and TextBox.
        tips.SetToolTip(txtProcurarCategoria2, "Digite aqui o que deseja procurar")

        tips.SetToolTip(tvCategorias, "Clique sobre a categoria ou código para visualizar")

        'notify icon
        NotifyIcon1.BalloonTipText = Me.Text
        NotifyIcon1.Visible = True
        SobreToolStripMenuItem1.Text = "Sobre " & NomePrograma & " " & VersaoPrograma
        lblTitulo.Text = "Sobre " & NomePrograma & " " & VersaoPrograma

        RibbonOrbRecentItem2.Text = NomePrograma & " " & VersaoPrograma

        ' The language list is filled before its text is set, so the saved language can match one
        ' of the items.
        ListaLinguagens()

        txtTipoLinguagem.Text = NomeLinguagem

        ' Must come after the language text is set, because its category query filters on
        ' txtTipoLinguagem.Text.
        vinculaDadosTreeView()

        FastTexto.Visible = False

        wbOutros.Visible = False

        Me.ToolStripButton3.PerformClick()

        Label4.Text = "Versão: " & Application.ProductVersion

    End Sub

    ''' <summary>
    ''' Fills the language combo with every row of the linguagens table, sorted by name.
    ''' </summary>
    Public Sub ListaLinguagens()

        Dim Colunas3(0) As DataColumn
        Dim dt3 As New DataTable

        Try

            ' conn and da are reused by the form's other loaders and replaced on each call.
            conn = New OleDb.OleDbConnection(strconn)

            da = New OleDb.OleDbDataAdapter("Select * from linguagens order by linguagem", conn)

            dt3.Clear()
            ' Fill opens and closes the connection by itself, so the Close below finds it already
            ' closed.
            da.Fill(dt3)
            ' Setting the key on id checks uniqueness, so duplicate ids in the table raise an
            ' error and are reported by the Catch.
            Colunas3(0) = dt3.Columns("id")
            dt3.PrimaryKey = Colunas3
            conn.Close()

            ' Clearing first keeps repeated calls from listing each language twice.
            txtTipoLinguagem.Items.Clear()

            For i = 0 To dt3.Rows.Count - 1
                txtTipoLinguagem.Items.Add(dt3.Rows(i).Item("linguagem"))
            Next

        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds the category tree for the chosen language. Categories become top-level nodes, and
    ''' their codes become child nodes with an icon chosen by code type. Node Names hold the row ids
    ''' that AfterSelect, MostrarCodigo and the delete handler use.
    ''' </summary>
    Public Sub vinculaDadosTreeView()

        'Vincula dados ao treeView tvCategorias, carrega as categorias e os itens que pertencem á categoria

        Dim codV As String = ""
        Dim ContadorRegistros As Integer = 0
        Dim ContadorTotalRegistros As Integer = 0
        Dim Icone As Integer = 0

        Dim i, k As Integer

        Dim Colunas2(0) As DataColumn

        Dim dt As New DataTable
        Dim dts As New DataTable

        ToolStripStatusLabel2.Text = ""
        ' Adding a code needs a category selected, and AfterSelect enables this again for a
        ' category node.
        NovoCodigo.Enabled = False

        wbNote.DocumentText = ""
        fastCodigo.Text = ""

        lvDetalhes.Items.Clear()

        lblTitulo.Text = NomePrograma & " " & VersaoPrograma

        Try

            conn = New OleDb.OleDbConnection(strconn)

            da = New OleDb.OleDbDataAdapter("Select * from categorias where linguagem = ? order by categoria", conn)
            ' OLE DB parameters are positional, so the name is ignored and the value fills the
            ' single "?" in the query.
            da.SelectCommand.Parameters.AddWithValue("@linguagem", txtTipoLinguagem.Text)

            dt.Clear()
            da.Fill(dt)

            Colunas2(0) = dt.Columns("id")
            dt.PrimaryKey = Colunas2

            ' All codes are loaded at once and matched to their categories in memory below.
            da = New OleDb.OleDbDataAdapter("Select * from codigos order by titulo", conn)
            dts.Clear()
            da.Fill(dts)
            Colunas2(0) = dts.Columns("id")
            dts.PrimaryKey = Colunas2

            conn.Close()

            tvCategorias.Nodes.Clear()
            tvCategorias.ImageList = ImageList1

            ' Each category node gets its id as key and image 1, the closed folder that
            ' BeforeCollapse also uses.
            For i = 0 To dt.Rows.Count - 1

                'Vincula as categorias e sub-categorias
                tvCategorias.Nodes.Add(dt.Rows(i).Item("id"), dt.Rows(i).Item("categoria"), 1)

                For k = 0 To dts.Rows.Count - 1
                    ' Every category is compared with every code, e.g. 20 categories and 500 codes
                    ' make 10,000 comparisons.
                    If dt.Rows(i).Item("id") = dts.Rows(k).Item("idcategoria") Then
                        ContadorRegistros += 1

                        codV = CStr(dts.Rows(k).Item("tipo"))

                        ' Matching is case-insensitive through ToUpper, but accents must match,
                        ' e.g. "Método" gets icon 20 while "Metodo" falls through to icon 2.
                        If codV.ToUpper = "SQL" Then

                            Icone = 14
                        ElseIf codV.ToUpper = "MACRO" Then
                            Icone = 17
                        ElseIf codV.ToUpper = "CLASSE" Then
                            Icone = 19
                        ElseIf codV.ToUpper = "PROCEDURE" Then
                            Icone = 22
                        ElseIf codV.ToUpper = "MÉTODO" Then
                            Icone = 20
                        ElseIf codV.ToUpper = "MÓDULO" Then
                            Icone = 21
                        ElseIf codV.ToUpper = "PARAMETROS" Then
                            Icone = 23
                        ElseIf codV.ToUpper = "XML" Then
                            Icone = 18
                        ElseIf codV.ToUpper = "RELATÓRIO" Then
                            Icone = 24
                        Else
                            Icone = 2
                        End If

                        ' Nodes(i) is the category added in this same pass, because the tree was
                        ' cleared first and categories are added in row order.
                        tvCategorias.Nodes(i).Nodes.Add(dts.Rows(k).Item("id"), dts.Rows(k).Item("titulo"), Icone, Icone)

                    End If

                Next
                ' The per-category count is folded into the total and then reset for the next
                ' category.
                ContadorTotalRegistros = ContadorTotalRegistros + ContadorRegistros
                ContadorRegistros = 0
            Next

            AtualizarToolStripMenuItem.Enabled = True


            wbNote.Focus()
            ' E.g. three categories holding 4, 0 and 2 codes show "6 Registro(s) |".
            lblTotalRegistros.Text = ContadorTotalRegistros & " Registro(s) |"

        Catch ex As Exception
            ' On any failure, refresh is disabled so it cannot be clicked against a broken
            ' database.
            AtualizarToolStripMenuItem.Enabled = False
            MsgBox("Erro : " & ex.Message)
        End Try

    End Sub

    Private Sub ExpandirTudoToolStripMenuItem_Click(sender As Object, e As EventArgs)
        tvCategorias.ExpandAll()
    End Sub

    Private Sub SairToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SairToolStripMenuItem1.Click
        Dim escolha As DialogResult
        escolha = MessageBox.Show("Deseja encerrar a aplicação ?", "Encerrar", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If escolha = Windows.Forms.DialogResult.Yes Then
            Application.Exit()
        End If
    End Sub

    ''' <summary>
    ''' Configures menus, buttons and panels for the selected node. A category shows its list and
    ''' the about page, and a code is shown through MostrarCodigo.
    ''' </summary>
    Private Sub tvCategorias_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvCategorias.AfterSelect

        Dim titulo As String
        titulo = tvCategorias.SelectedNode.ToString

        Me.UseWaitCursor = True
        Me.Cursor = Cursors.WaitCursor

        ' A node's ToString returns "TreeNode: " plus its text, so removing that prefix leaves the
        ' plain title.
        titulo = titulo.Replace("TreeNode: ", "")

        ' Expanding a collapsed node also fires AfterExpand, which switches it to the open-folder
        ' icon.
        If tvCategorias.SelectedNode.IsExpanded = True Then
        Else
            tvCategorias.SelectedNode.Expand()
        End If

        ' Level 0 nodes are categories, and their Name is the category id.
        If e.Node.Level = 0 Then

            ''Menu de Contexto no tree
            NovaCategoria.Enabled = True
            EditarCategoria.Enabled = True
            ExcluirCategoria.Enabled = True
            NovaCategoriaToolStripMenuItem.Enabled = True
            NovoCodigoToolStripMenuItem1.Enabled = True

            NovoCodigoToolStripMenuItem1.Text = "Adicionar [" & titulo & "]"

            NovoCodigoToolStripMenuItem.Text = "Adicionar [" & titulo & "]"

            'Exibe na barra de status a categoria
            ToolStripStatusLabel2.Text = "Categoria: " & titulo
            NovoCodigo.Enabled = True

            NovoCodigo.Text = "Adicionar"
            NovoCodigo.ToolTip = "Adicionar [" & titulo & "]"


            EditarCodigo.Enabled = False
            ExcluirCodigo.Enabled = False

            ImprimirToolStripMenuItem.Enabled = False
            wbNote.DocumentText = ""
            fastCodigo.Text = ""
            rtbCodigo.Text = ""

            lblTitulo.Text = ""
            vinculaDadosListView(e.Node.Name)
            lblTitulo.Text = NomePrograma & " " & VersaoPrograma
            ' The page is expected as sobre.html in the program's folder.
            wbNote.Navigate(Application.StartupPath & "\sobre.html")
            StatusWeb.Text = ""
            StatusStrip2.Visible = False

            cmdMoverPara.Enabled = False

        End If

        ' Any node with a parent is a code. Its Parent is always a TreeNode, so the type check
        ' below holds for every child.
        If e.Node.Parent Is Nothing = False Then
            If e.Node.Parent.GetType Is GetType(TreeNode) = True Then

                NovaCategoria.Enabled = True
                EditarCategoria.Enabled = False
                ExcluirCategoria.Enabled = False
                NovaCategoriaToolStripMenuItem.Enabled = True
                NovoCodigoToolStripMenuItem1.Enabled = False
                NovoCodigoToolStripMenuItem1.Text = "Adicionar [" & titulo & "]"
                NovoCodigo.Enabled = False
                EditarCodigo.Enabled = True
                ExcluirCodigo.Enabled = True

                lblTitulo.Text = titulo

                ' Name holds the code id set in vinculaDadosTreeView and is converted to Integer
                ' for the call.
                MostrarCodigo(e.Node.Name)
                StatusStrip2.Visible = True

                NovoCodigo.Text = "Adicionar"

            End If
        End If

        ToolStripStatusLabel1.Text = ""
        Me.UseWaitCursor = False
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Image 0 is the open folder and image 1 the closed one, as set on each category node.
    ''' </summary>
    Private Sub tvCategorias_AfterExpand(sender As Object, e As TreeViewEventArgs) Handles tvCategorias.AfterExpand

        'altera icone selecionado para pasta aberta
        e.Node.ImageIndex = 0
        e.Node.SelectedImageIndex = 0
    End Sub

    Private Sub tvCategorias_BeforeCollapse(sender As Object, e As TreeViewCancelEventArgs) Handles tvCategorias.BeforeCollapse
        'altera icone selecionado para pasta fechada
        e.Node.ImageIndex = 1
        e.Node.SelectedImageIndex = 1
    End Sub

    Private Sub NovaCategoria_Click(sender As Object, e As EventArgs)

        ' The fields of the shared category dialog are reset each time, since its default instance
        ' keeps values from earlier uses.
        categoria.lblAcao.Text = "Novo"

        categoria.txtCategoria.Text = ""
        categoria.txtCodigo.Text = ""
        categoria.ShowDialog()

    End Sub

    Private Sub EditarCategoria_Click(sender As Object, e As EventArgs)

        Dim titulo As String

        ' Same "TreeNode: " prefix removal as in AfterSelect, giving the category's visible title.
        titulo = tvCategorias.SelectedNode.ToString

        titulo = titulo.Replace("TreeNode: ", "")


        categoria.lblAcao.Text = "Editar"
        categoria.txtCategoria.Text = titulo
        categoria.ShowDialog()
    End Sub

    Private Sub NovoCategoriaToolStripButton5_Click(sender As Object, e As EventArgs)
        NovaCategoria.PerformClick()
    End Sub

    Private Sub EditarCategoriaToolStripButton6_Click(sender As Object, e As EventArgs)
        EditarCategoria.PerformClick()
    End Sub

    Private Sub ExcluirCategoriaToolStripButton7_Click(sender As Object, e As EventArgs)
        ExcluirCategoria.PerformClick()
    End Sub

    Private Sub ExcluirCategoria_Click(sender As Object, e As EventArgs)

        Dim titulo As String

        titulo = tvCategorias.SelectedNode.ToString

        titulo = titulo.Replace("TreeNode: ", "")

        ' The check for codes and the delete both run only after the user confirms.
        If MsgBox("Deseja excluir a categoria " & titulo & "?", vbYesNo + vbQuestion, "Excluir Categoria") = vbYes Then

            Try

                conect_banco.ConnectionString = strconn

                conect_banco.Open()

                ' The category id comes from the selected node's Name, which vinculaDadosTreeView
                ' set to the row's id.
                sql = "select * from codigos where idcategoria = " & tvCategorias.SelectedNode.Name

                With Me
                    da = New OleDb.OleDbDataAdapter(sql, conect_banco)
                    ds.Reset()
                    da.Fill(ds)
                    dt = ds.Tables(0)

                    ' The body runs only if at least one code belongs to the category. It warns,
                    ' closes the connection and leaves on the first row, so a category that holds
                    ' codes is never deleted.
                    For Each l In dt.Rows
                        MsgBox("A categoria " & titulo.ToUpper & " contém registros cadastrados." & vbNewLine & "Antes de excluir uma categoria, exclua primeiro os registros.", MsgBoxStyle.Critical, "Aviso")

                        conect_banco.Close()

                        Exit Sub

                    Next
                End With

                ' The delete is run as the adapter's select command, and Fill executes it; with no
                ' result set, nothing is added to ds.
                sql = "delete from categorias where id = ?"
                With Me
                    da = New OleDb.OleDbDataAdapter(sql, conect_banco)
                    da.SelectCommand.Parameters.AddWithValue("@id", CInt(tvCategorias.SelectedNode.Name))
                    ' CInt turns the node Name back into the numeric id the positional parameter
                    ' expects.
                    da.Fill(ds)
                    ds.Reset()
                End With

                conect_banco.Close()
                MsgBox("Categoria excluida com sucesso!", MsgBoxStyle.Information, "Aviso")

                ' The tree is refreshed through the refresh menu item's own click handler.
                AtualizarToolStripMenuItem.PerformClick()
                tvCategorias.Focus()
                NovoCodigoToolStripMenuItem1.Text = "Adicionar [" & titulo & "]"

            Catch ex As Exception
                MsgBox("Erro: " & ex.Source & "|" & ex.Message)
                conect_banco.Close()
            End Try

        End If


    End Sub

    Private Sub NovoCodigo_Click(sender As Object, e As EventArgs)

        Dim Indice As Integer

        ' Name is converted implicitly to Integer. The button is enabled only while a category
        ' node, whose Name is its id, is selected.
        Indice = tvCategorias.SelectedNode.Name

        codigo.lblAcao.Text = "Novo"
        codigo.txtCodigo.Text = ""
        codigo.lblNomeCategoria.Text = ToolStripStatusLabel2.Text
        codigo.txtLinguagem.Text = txtTipoLinguagem.Text
        codigo.txtAutor.Enabled = True
        ' The category id is passed to the code dialog through this label's text.
        codigo.lblCategoria.Text = Indice

        codigo.btnAdicionar.Enabled = False
        codigo.btnRemover.Enabled = False

        codigo.txtTitulo.Focus()

        codigo.ShowDialog()
    End Sub

    Private Sub NovoCodigoToolStripButton8_Click(sender As Object, e As EventArgs)
        NovoCodigo.PerformClick()

    End Sub

    Private Sub OpçõesToolStripMenuItem_Click(sender As Object, e As EventArgs)
        configuracoes.ShowDialog()
    End Sub

    ''' <summary>
    ''' Loads one code by id and shows it three ways: plain text in rtbCodigo, syntax-highlighted in
    ''' fastCodigo, and notes with attached files as an HTML page in wbNote.
    ''' </summary>
    Public Sub MostrarCodigo(ByVal cID As Integer)

        Dim oCon As New OleDb.OleDbConnection
        Dim oDS, oDS2 As New DataSet
        Dim DBResponse As Integer = 0
        Dim caminhoeextensao, extensao As String
        Dim cmd As OleDbCommand
        Dim cmd2 As OleDbCommand
        Dim da, da2 As OleDb.OleDbDataAdapter

        caminhoeextensao = ""
        extensao = ""

        oCon.ConnectionString = strconn

        oCon.Open()

        ' cID is an Integer, so the concatenated query can only hold a number.
        sql = "Select * from codigos where id = " & cID

        cmd = New OleDbCommand(sql, oCon)

        da = New OleDbDataAdapter(cmd)

        oDS = New DataSet
        da.Fill(oDS)

        rtbNote.Rtf = ""
        StatusWeb.Text = "Aguarde..."
        cmdMoverPara.Enabled = False
        PainelPesquisar.Enabled = False
        ImprimirToolStripMenuItem.Enabled = False

        ' If no row matches, the body never runs, so printing, move and search stay disabled as
        ' set just above.
        For DBResponse = 0 To oDS.Tables(0).Rows.Count - 1

            Dim idCodigo As Integer
            Dim strResults As String

            Dim strCodigoFonte As String
            Dim strAnotacoes As String
            Dim idCategoria As Integer
            Dim strLinguagem As String
            Dim strTipoCodigo As String
            Dim strTitulo As String

            idCodigo = oDS.Tables(0).Rows(DBResponse)("id").ToString
            strTitulo = oDS.Tables(0).Rows(DBResponse)("titulo").ToString

            strCodigoFonte = oDS.Tables(0).Rows(DBResponse)("codigofonte").ToString
            strAnotacoes = oDS.Tables(0).Rows(DBResponse)("anotacoes").ToString
            idCategoria = oDS.Tables(0).Rows(DBResponse)("idcategoria").ToString
            strLinguagem = oDS.Tables(0).Rows(DBResponse)("linguagem").ToString
            strTipoCodigo = oDS.Tables(0).Rows(DBResponse)("tipo").ToString

            'Estilos css
            strResults = "<html><title>" & strTitulo & "</title>"
            strResults = strResults & "<style>"
            strResults = strResults & "*,html,body,span {font:Normal 8pt Arial;} "
            strResults = strResults & ".margem {margin-right:5px;background:#e8e8e8;color:#000000;width:10px;}"
            strResults = strResults & ".quadro {border:1px solid #e8e8e8;}"

            strResults = strResults & "</style><body>"

            ' Refreshes the detail list for the code's own category.
            vinculaDadosListView(idCategoria)

            lblTitulo.Text = "Linguagem: " & strLinguagem & " - Fonte: " & strTitulo


            rtbCodigo.Text = strCodigoFonte

            ' Applies the configured code font to the whole text as a selection format.
            funcoes.ParaHtml(rtbCodigo)

            fastCodigo.Text = strCodigoFonte

            'Formata Código
            fastCodigo.ClearStylesBuffer()
            ' Every previous style is cleared, so highlighting from the last code cannot carry
            ' over.
            fastCodigo.Range.ClearStyle(StyleIndex.All)
            ' Puts SameWordsStyle back in the first style slot before the language's highlighting
            ' styles are added.
            InitStylesPriority()

            ' Types are compared in upper case, and any type not listed is highlighted with the
            ' PHP rules.
            Select Case strTipoCodigo.ToUpper

                ' ADVPL uses the PHP rules with "//" as comment prefix, and OnTextChanged
                ' reapplies the text processing with those settings.
                Case "ADVPL" : fastCodigo.Language = FastColoredTextBoxNS.Language.PHP : fastCodigo.CommentPrefix = "//" : fastCodigo.OnTextChanged()
                Case "VB" : fastCodigo.Language = FastColoredTextBoxNS.Language.VB
                Case "MACRO" : fastCodigo.Language = FastColoredTextBoxNS.Language.VB
                Case "HTML" : fastCodigo.Language = FastColoredTextBoxNS.Language.HTML
                Case "SQL" : fastCodigo.Language = FastColoredTextBoxNS.Language.SQL
                Case "PROCEDURE" : fastCodigo.Language = FastColoredTextBoxNS.Language.SQL
                Case "PHP" : fastCodigo.Language = FastColoredTextBoxNS.Language.PHP

                Case Else : fastCodigo.Language = FastColoredTextBoxNS.Language.PHP

            End Select

            ' Highlights the whole text now instead of waiting for the next edit.
            fastCodigo.OnSyntaxHighlight(New TextChangedEventArgs(fastCodigo.Range))


            ' Notes stored as RTF begin with "{\rtf1\"; anything else is loaded as plain text.
            If Mid(strAnotacoes, 1, 7) = "{\rtf1\" Then

                rtbNote.Rtf = strAnotacoes
            Else

                rtbNote.Text = strAnotacoes

            End If

            ' NomeFonte and TamanhoFonte were read from the settings when the form was built, so a
            ' font changed in the settings dialog shows here only after that.
            rtbCodigo.Font = New Font(NomeFonte, TamanhoFonte, FontStyle.Regular)
            rtbNote.Font = New Font(NomeFonteNote, TamanhoFonteNote, FontStyle.Regular)

            sql = "Select * from arquivos where idcodigo = " & idCodigo

            cmd2 = New OleDbCommand(sql, oCon)

            da2 = New OleDbDataAdapter(cmd2)

            oDS2 = New DataSet
            da2.Fill(oDS2)

            ' The note is converted with its own fonts and colours and then followed by a rule
            ' that separates it from the attachment list.
            strResults = strResults & "<font face=""Arial"" size=""8pt"">" & funcoes.ConvertToHTML2(rtbNote) & "<hr>"


            For CheckFiles = 0 To oDS2.Tables(0).Rows.Count - 1

                caminhoeextensao = oDS2.Tables(0).Rows(CheckFiles)("arquivo").ToString

                extensao = Path.GetExtension(caminhoeextensao)

                ' The extension check is case-insensitive, so ".PNG" also shows inline as an
                ' image; every other file becomes a link.
                If extensao.ToLower = ".png" Or extensao.ToLower = ".jpg" Or extensao.ToLower = ".gif" Or extensao.ToLower = ".bmp" Then
                    strResults = strResults & "<br><img src='" & oDS2.Tables(0).Rows(CheckFiles)("arquivo").ToString & "'>"

                Else
                    ' The link target is the path as stored in the table, and its text is only the
                    ' file name.
                    strResults = strResults & "<br>Fonte: <a href='" & oDS2.Tables(0).Rows(CheckFiles)("arquivo").ToString & "'>" & Path.GetFileName(oDS2.Tables(0).Rows(CheckFiles)("arquivo").ToString) & "</a>"

                End If


            Next

            strResults = strResults & "</body></html>"

            ' Setting DocumentText replaces the whole page shown for the previous code.
            wbNote.DocumentText = strResults

            ImprimirToolStripMenuItem.Enabled = True
            cmdMoverPara.Enabled = True
            PainelPesquisar.Enabled = True

            wbNote.Focus()

            StatusWeb.Text = "CTRL+F para pesquisar"

        Next

        ' The adapters were given an already open connection, so they leave it open and it is
        ' closed once here.
        oCon.Close()

    End Sub

#End Region

End Class
