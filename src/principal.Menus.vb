' Handlers for the main form's ribbon, menu, tray and file-browser controls, most of which fill in
' another form's controls and then open it. Code records are created, edited, deleted or moved
' from either the tvCategorias tree, whose node Name holds the record id, or the lvDetalhes list,
' whose seventh column holds it. The database work shares the form-level conect_banco, strconn, ds
' and dt, so each query sets the connection string, opens the connection, resets or fills ds and
' closes it again, and a delete is followed by a click on AtualizarToolStripMenuItem. The file tab
' keeps a full path in each tvArquivos node's Tag, and AbrirArquivo shows that file either in the
' FastTexto editor or in the wbOutros browser while hiding the other.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Font
Imports System.Runtime.InteropServices

Partial Public Class principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field order and sizes must match the Win32 SHFILEINFO layout. The display name holds MAX_PATH
    ''' characters and 80 is the fixed type-name length, so changing either shifts every field after it.
    ''' </summary>
    Private Structure SHFILEINFO
        Public hIcon As IntPtr ' : icon
        Public iIcon As Integer ' : icoIndex
        Public dwAttributes As Integer ' : SFGAO_ flags
        ''' <summary>
        ''' ByValTStr marshals the string as an inline buffer of SizeConst characters rather than as
        ''' a pointer, which keeps the structure's size fixed; longer text is cut to fit the buffer.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> Public szDisplayName As String
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure

    ''' <summary>
    ''' Without a selected category nothing happens. The node's Name holds the category id and is
    ''' converted implicitly to Integer, so it must be numeric text; the id goes to lblCategoria,
    ''' the status-bar category name to lblNomeCategoria and the current language to txtLinguagem.
    ''' </summary>
    Private Sub RibbonButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovoCodigo.Click
        If IsNothing(tvCategorias.SelectedNode) Then
            Exit Sub
        End If
        Dim idSelecionado As Integer = tvCategorias.SelectedNode.Name
        ' lblAcao is set to "Novo" here and to "Editar" in both edit handlers, and txtCodigo is
        ' emptied so the dialog receives no record id; Adicionar and Remover both start disabled.
        codigo.lblAcao.Text = "Novo"
        codigo.txtCodigo.Text = ""
        codigo.lblNomeCategoria.Text = ToolStripStatusLabel2.Text
        codigo.txtLinguagem.Text = txtTipoLinguagem.Text
        codigo.txtAutor.Enabled = True
        codigo.lblCategoria.Text = idSelecionado
        codigo.btnAdicionar.Enabled = False
        codigo.btnRemover.Enabled = False
        codigo.txtTitulo.Focus()
        codigo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Unlike the new-code handler there is no check for a selected node, so a selection is
    ''' required; the node's Name is passed as the record id in txtCodigo and only Adicionar is
    ''' enabled.
    ''' </summary>
    Private Sub RibbonButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarCodigo.Click
        codigo.lblAcao.Text = "Editar"
        codigo.txtCodigo.Text = tvCategorias.SelectedNode.Name
        codigo.btnAdicionar.Enabled = True
        codigo.btnRemover.Enabled = False
        codigo.ShowDialog()
    End Sub

    Private Sub RibbonButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirCodigo.Click
        ' TreeNode.ToString returns "TreeNode: " followed by the node text, so removing that
        ' prefix leaves only the caption, e.g. "TreeNode: Loop" becomes "Loop" in the confirmation
        ' message.
        Dim textoSelecicionado As String = tvCategorias.SelectedNode.ToString
        textoSelecicionado = textoSelecicionado.Replace("TreeNode: ", "")

        If MsgBox("Deseja excluir o código <<" & textoSelecicionado & ">>?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Excluir Código") = MsgBoxResult.Yes Then
            Try
                conect_banco.ConnectionString = strconn
                conect_banco.Open()
                ' OleDb binds parameters by position, so the "?" name does not matter; the delete
                ' runs as the adapter's SelectCommand when Fill executes it, and ds.Reset then
                ' discards whatever the call left in the shared DataSet.
                Dim sql_del As String = "delete from codigos where id = ?"
                Dim cmd_delete As OleDb.OleDbDataAdapter
                cmd_delete = New OleDb.OleDbDataAdapter(sql_del, conect_banco)
                cmd_delete.SelectCommand.Parameters.AddWithValue("?", CInt(tvCategorias.SelectedNode.Name))
                cmd_delete.Fill(ds)
                ds.Reset()
                conect_banco.Close()
                MsgBox("Código excluido com sucesso!", MsgBoxStyle.Information, "Aviso")
                AtualizarToolStripMenuItem.PerformClick()
                tvCategorias.Focus()
            Catch ex As Exception
                ' On failure the message shows the exception source and text, and the connection
                ' is closed here as well so a later handler can open it again.
                MsgBox("Erro: " & ex.Source & "|" & ex.Message)
                conect_banco.Close()
            End Try
        End If
    End Sub

    Private Sub RibbonButton6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Loads the selected record into the moverpara dialog. ds.Reset runs before Fill so
        ' Tables(0) is this query's result, and if several rows came back, the last row's values
        ' would remain in the fields.
        Dim id_bus As Integer = tvCategorias.SelectedNode.Name
        Dim sql As String = "select * from codigos where id = " & id_bus
        Dim lista As OleDb.OleDbDataAdapter
        lista = New OleDb.OleDbDataAdapter(sql, conect_banco)

        conect_banco.ConnectionString = strconn
        conect_banco.Open()
        ds.Reset()
        lista.Fill(ds)

        ' dt is a shared form field, so this replaces whatever table another handler left there.
        dt = ds.Tables(0)
        For Each valor As Object In dt.Rows
            moverpara.txtCodigo.Text = valor.Item("id")
            moverpara.txtTitulo.Text = valor.Item("titulo")
        Next

        conect_banco.Close()
        moverpara.lvCategorias.Focus()
        moverpara.ShowDialog()
    End Sub

    Private Sub RibbonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirToolStripMenuItem.Click
        ' On Error Resume Next lets execution continue past a failing ShowDialog, so the arrow
        ' cursor is still restored.
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        preimpressao.ShowDialog()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub RibbonButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton14.Click
        On Error Resume Next
        blocodeanotacao.Show()
    End Sub

    Private Sub cmdMoverPara_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMoverPara.Click
        ToolStripMenuItem9.PerformClick()
    End Sub

    Private Sub Pesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Pesquisar.Click
        ' The search text is lower-cased before it is passed to PesquisarFontes.
        PesquisarFontes(txtProcurarCategoria.TextBoxText.ToLower)
    End Sub

    Private Sub RibbonOrbOptionButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonOrbOptionButton1.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Each of the four settings handlers passes True to Paineis for one of Panel5, Panel7, Panel9
    ''' and Panel11 and False for the other three, then sets lblTitulo and opens configuracoes
    ''' modally; here Panel5 is the general-information page and txtAutor gets focus.
    ''' </summary>
    Private Sub RibbonOrbMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonOrbMenuItem10.Click
        On Error Resume Next
        Paineis(configuracoes.Panel5, True) 'informações gerais
        Paineis(configuracoes.Panel11, False)
        Paineis(configuracoes.Panel7, False) ' importate/exportar
        Paineis(configuracoes.Panel9, False) ' impressao
        configuracoes.txtAutor.Focus()
        configuracoes.lblTitulo.Text = "Informações Gerais"
        configuracoes.ShowDialog()
    End Sub

    Private Sub RibbonOrbMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonOrbMenuItem11.Click
        On Error Resume Next
        Paineis(configuracoes.Panel7, True)
        Paineis(configuracoes.Panel11, False)
        Paineis(configuracoes.Panel9, False)
        Paineis(configuracoes.Panel5, False)
        configuracoes.txtArquivoImportar.Focus()
        configuracoes.lblTitulo.Text = "Importar / Exportar"
        configuracoes.ShowDialog()
    End Sub

    ''' <summary>
    ''' This handler and the next have no On Error Resume Next, so an error while preparing
    ''' configuracoes propagates instead of being skipped.
    ''' </summary>
    Private Sub RibbonOrbMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonOrbMenuItem12.Click
        Paineis(configuracoes.Panel9, True)
        Paineis(configuracoes.Panel11, False)
        Paineis(configuracoes.Panel7, False)
        Paineis(configuracoes.Panel5, False)
        configuracoes.lblTitulo.Text = "Impressão"
        configuracoes.ShowDialog()
    End Sub

    Private Sub RibbonOrbMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonOrbMenuItem13.Click
        Paineis(configuracoes.Panel11, True)
        Paineis(configuracoes.Panel9, False)
        Paineis(configuracoes.Panel7, False)
        Paineis(configuracoes.Panel5, False)
        configuracoes.lblTitulo.Text = "Opções"
        configuracoes.txtFonte.Focus()
        configuracoes.ShowDialog()
    End Sub

    Private Sub cmdHtml_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHtml.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        ' The printed page is wbNote's current HTML, a horizontal rule, then ConvertToHTML3's
        ' output for this form; cmdTexto builds the same page from rtbNote through ConvertToHTML2
        ' instead.
        Imprimir.wbNote.DocumentText = wbNote.DocumentText & "<hr>" & ConvertToHTML3(Me)
        Imprimir.ShowDialog()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub EditarCodigoDetalhes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarCodigoDetalhes.Click
        Try
            ' The seventh column (index 6) of the focused row holds the record id. If no row is
            ' focused or the text is not numeric, the exception is swallowed and the dialog is not
            ' shown.
            Dim idcodigo As Integer = lvDetalhes.Items(lvDetalhes.FocusedItem.Index).SubItems(6).Text
            codigo.lblAcao.Text = "Editar"
            codigo.txtCodigo.Text = idcodigo
            codigo.btnAdicionar.Enabled = True
            codigo.btnRemover.Enabled = False
            codigo.ShowDialog()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ExcluirCodigoDetalhes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirCodigoDetalhes.Click
        Try
            Dim idcodigo As Integer = lvDetalhes.Items(lvDetalhes.FocusedItem.Index).SubItems(6).Text
            ' Column 0 supplies the caption for the confirmation. The outer Try silently ends the
            ' click when the row cannot be read, while the inner one reports database errors and
            ' closes the connection.
            Dim textoSelecicionado As String = lvDetalhes.Items(lvDetalhes.FocusedItem.Index).SubItems(0).Text
            If MsgBox("Deseja excluir o código <<" & textoSelecicionado & ">>?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Excluir Código") = MsgBoxResult.Yes Then
                Try
                    conect_banco.ConnectionString = strconn
                    conect_banco.Open()
                    ' Same delete sequence as the tree handler: the parameter is bound by position
                    ' and executed through Fill, the shared DataSet is cleared, then the view is
                    ' refreshed through AtualizarToolStripMenuItem and focus returns to the tree.
                    Dim sql_del As String = "delete from codigos where id = ?"
                    Dim cmd_delete As OleDb.OleDbDataAdapter
                    cmd_delete = New OleDb.OleDbDataAdapter(sql_del, conect_banco)
                    cmd_delete.SelectCommand.Parameters.AddWithValue("?", idcodigo)
                    cmd_delete.Fill(ds)
                    ds.Reset()
                    conect_banco.Close()
                    MsgBox("Código excluido com sucesso!", MsgBoxStyle.Information, "Aviso")
                    AtualizarToolStripMenuItem.PerformClick()
                    tvCategorias.Focus()
                Catch ex As Exception
                    MsgBox("Erro: Excluir Código|" & ex.Message)
                    conect_banco.Close()
                End Try
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub MoverCodigoDetalhes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoverCodigoDetalhes.Click
        Try
            ' This is the same lookup as the tree version, but it also fills txtLinguagem. Errors
            ' end the click silently through the Catch, which closes the connection.
            Dim id_bus As Integer = lvDetalhes.Items(lvDetalhes.FocusedItem.Index).SubItems(6).Text
            Dim sql As String = "select * from codigos where id = " & id_bus
            Dim lista As OleDb.OleDbDataAdapter
            lista = New OleDb.OleDbDataAdapter(sql, conect_banco)

            conect_banco.ConnectionString = strconn
            conect_banco.Open()
            ds.Reset()
            lista.Fill(ds)

            dt = ds.Tables(0)
            For Each valor As Object In dt.Rows
                moverpara.txtCodigo.Text = valor.Item("id")
                moverpara.txtTitulo.Text = valor.Item("titulo")
                moverpara.txtLinguagem.Text = valor.Item("linguagem")
            Next

            conect_banco.Close()
            moverpara.lvCategorias.Focus()
            moverpara.ShowDialog()
        Catch ex As Exception
            conect_banco.Close()
        End Try
    End Sub

    Private Sub RibbonOrbRecentItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonOrbRecentItem2.Click
        On Error Resume Next
        AboutBox1.ShowDialog()
    End Sub

    Private Sub NotifyIcon1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDown
        ' A left click restores the window from the tray: it is shown, maximized and focused,
        ' whatever state it had before.
        If e.Button = MouseButtons.Left Then
            On Error Resume Next
            Me.Show()
            Me.WindowState = FormWindowState.Maximized
            Me.Focus()
        End If
    End Sub

    Private Sub cmdTexto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTexto.Click
        On Error Resume Next

        Me.Cursor = Cursors.WaitCursor
        Imprimir.wbNote.DocumentText = ConvertToHTML2(rtbNote) & "<hr>" & ConvertToHTML3(Me)
        Imprimir.ShowDialog()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub NovoCodigoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovoCodigoToolStripMenuItem.Click, NovoCodigoToolStripMenuItem1.Click
        NovoCodigo.PerformClick()
    End Sub

    Private Sub SobreToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SobreToolStripMenuItem1.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub RibbonButton12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton12.Click
        tvCategorias.ExpandAll()
        ' Expanding the whole tree also clears the details list and disables NovoCodigo; the
        ' collapse handler below does the same.
        NovoCodigo.Enabled = False
        lvDetalhes.Items.Clear()
    End Sub

    Private Sub RibbonButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonButton13.Click
        tvCategorias.CollapseAll()
        NovoCodigo.Enabled = False
        lvDetalhes.Items.Clear()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        'carrega arquivos do path do programa
        ' monto strings com caminho

        Dim DirApp As String = Application.StartupPath & "\imagens"

        ' se o caminho não existe, crio 
        If System.IO.Directory.Exists(DirApp) = False Then
            ' The imagens folder under the program's startup folder is created when missing, so
            ' load_files_treeview always gets an existing directory; both viewers are emptied
            ' first so no earlier file stays on screen.
            System.IO.Directory.CreateDirectory(DirApp)
        End If

        wbOutros.DocumentText = ""
        FastTexto.Text = ""

        load_files_treeview(DirApp)
    End Sub

    Private Sub tvArquivos_AfterCollapse(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvArquivos.AfterCollapse
        ' Collapsed nodes use image 7 and expanded ones image 17 (see AfterExpand). Both normal
        ' and selected indexes are set, so the icon follows expansion rather than selection.
        e.Node.ImageIndex = 7
        e.Node.SelectedImageIndex = 7
    End Sub

    Private Sub tvArquivos_NodeMouseDoubleClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvArquivos.NodeMouseDoubleClick
        ' The node's Tag holds the file's full path.
        AbrirArquivo(e.Node.Tag)
    End Sub

    Private Sub AbrirArquivo(ByVal Arquivo As String)
        ' The lower-cased extension, including its dot, is compared with the list. A match opens
        ' the file in FastTexto, and anything else, including a file with no extension, is
        ' navigated to in wbOutros; e.g. "Main.VB" gives ".vb" and opens as text, while "logo.png"
        ' goes to the browser.
        Dim strext As String = Path.GetExtension(Arquivo).ToLower
        Dim Verificacao As Boolean = False
        Dim listaArquivos As New List(Of String)

        listaArquivos.Add(".txt")
        listaArquivos.Add(".prw")
        listaArquivos.Add(".prx")
        listaArquivos.Add(".ch")
        listaArquivos.Add(".rtf")
        listaArquivos.Add(".vb")
        listaArquivos.Add(".cs")
        listaArquivos.Add(".js")
        listaArquivos.Add(".asp")
        listaArquivos.Add(".aspx")
        listaArquivos.Add(".java")
        listaArquivos.Add(".css")
        listaArquivos.Add(".sql")
        listaArquivos.Add(".csv")
        listaArquivos.Add(".html")
        listaArquivos.Add(".htm")
        listaArquivos.Add(".php")

        ' The loop does not stop at a match, but at most one entry can equal the extension, so the
        ' file is opened once; Verificacao records whether any entry matched.
        For Each item As String In listaArquivos
            If strext = item.ToLower Then
                Verificacao = True
                FastTexto.OpenFile(Arquivo.ToLower)
                wbOutros.Visible = False
                FastTexto.Visible = True
                FastTexto.Dock = DockStyle.Fill
            End If

        Next

        If Verificacao = False Then
            wbOutros.Navigate(Arquivo.ToLower)
            FastTexto.Visible = False
            wbOutros.Visible = True
            wbOutros.Dock = DockStyle.Fill
        End If

        ' The status bar shows the path as passed in, not the lower-cased copy used to open it.
        StatusCaminho.Text = Arquivo
    End Sub

    Private Sub tvArquivos_AfterExpand(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvArquivos.AfterExpand
        e.Node.ImageIndex = 17
        e.Node.SelectedImageIndex = 17
    End Sub

    Private Sub tvArquivos_AfterSelect_1(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvArquivos.AfterSelect
        ' Selecting a node also expands it, so one selection both picks a folder and shows its
        ' contents.
        If tvArquivos.SelectedNode.IsExpanded = False Then
            tvArquivos.SelectedNode.Expand()
        End If
    End Sub

    Private Sub tvArquivos_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvArquivos.Enter
    End Sub

    Private Sub tvArquivos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tvArquivos.KeyDown
        ' Enter opens the selected node's path, and the KeyUp handler below opens it again when
        ' the key is released.
        If e.KeyCode = Keys.Enter Then
            AbrirArquivo(tvArquivos.SelectedNode.Tag)
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        On Error Resume Next
        ' A cancelled dialog leaves both viewers as they were. Only an existing file is read: all
        ' of it goes into FastTexto through a StreamReader, and the browser is hidden and emptied.
        ' StatusCaminho is not updated here, unlike in AbrirArquivo.
        Dim openPath As New OpenFileDialog

        Dim pArquivo As String = ""

        openPath.DefaultExt = "*.txt"
        openPath.Filter = "Arquivos|*.txt;*.asp;*.php;*.prx;*.prw;*.ch;*.vb;*.js;*.java;*.css;*.sql;*.csv;*.html;*.htm"

        If openPath.ShowDialog = Windows.Forms.DialogResult.OK And openPath.FileName.Length > 0 Then
            pArquivo = openPath.FileName

            If File.Exists(pArquivo) Then
                Dim sr As StreamReader = New StreamReader(pArquivo)
                FastTexto.Text = sr.ReadToEnd()
                sr.Close()

                wbOutros.Visible = False
                wbOutros.DocumentText = ""
                FastTexto.Visible = True
                FastTexto.Dock = DockStyle.Fill
            Else
                MsgBox("Arquivo não encontrado!")
            End If

        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor

        ' Whichever viewer is visible is printed. The browser's HTML goes to the Imprimir form
        ' when it is not empty; otherwise the editor prints itself, titled with the selected tree
        ' node's text.
        If wbOutros.Visible = True Then
            If wbOutros.DocumentText <> "" Then
                Imprimir.wbNote.DocumentText = wbOutros.DocumentText
                Imprimir.ShowDialog()
            End If
        Else
            'se é html lá, senão escolhe outro
            If FastTexto.Visible = True Then
                If FastTexto.Text IsNot Nothing Then
                    Dim printSetting As New FastColoredTextBoxNS.PrintDialogSettings
                    printSetting.Title = tvArquivos.SelectedNode.Text
                    printSetting.Header = "&b&w&b"
                    printSetting.Footer = "&b&p"
                    FastTexto.Print(printSetting)
                End If
            End If
        End If

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs on every key release, arrow keys included, so moving through the tree with the keyboard
    ''' opens each node it reaches.
    ''' </summary>
    Private Sub tvArquivos_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tvArquivos.KeyUp
        AbrirArquivo(tvArquivos.SelectedNode.Tag)
    End Sub

    Private Sub tvArquivos_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tvArquivos.MouseClick
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' ToolStripButton6 on formConsole is disabled before the form is shown non-modally.
        formConsole.ToolStripButton6.Enabled = False
        formConsole.Show()
    End Sub

End Class
