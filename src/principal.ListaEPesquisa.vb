' Lists, searches and deletes code snippets and categories, and routes the main form's toolbar,
' menu, tray and drag events. Both list-filling methods read codigos rows through a fresh OleDb
' connection and build one ListViewItem per row with the same seven columns, so the double-click
' handler can read the id back from column 6. The delete and move handlers instead use the
' form-level conect_banco connection and ds DataSet, opening and closing the connection around
' each statement. The tree's node level drives most handlers: level 0 nodes are categories whose
' Name holds the category id, and deeper nodes are snippets whose Name holds the snippet id.
Imports System.Data.OleDb
Partial Public Class principal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows every snippet of category cID in lvDetalhes and enables the "add snippet" menu only
    ''' when that category row exists. The menu is disabled first, so a missing category or any
    ''' database error leaves it off.
    ''' </summary>
    Public Sub vinculaDadosListView(ByVal cID As Integer)

        Dim comm As OleDbCommand
        Dim sql As String

        Dim nCone As OleDbConnection
        Dim ds As DataSet
        Dim fotoCat As Integer = 0

        nCone = New OleDbConnection
        ds = New DataSet

        NovoCodigoToolStripMenuItem1.Enabled = False
        ' lblCategoria keeps the current category id as text; the Integer is converted implicitly.
        lblCategoria.Text = cID

        Try
            nCone.ConnectionString = strconn
            nCone.Open()

            ' cID is an Integer, so the concatenated text is always a number.
            sql = "Select * from codigos where idcategoria = " & cID
            comm = New OleDbCommand(sql, nCone)
            Dim da2 As New OleDbDataAdapter(comm)
            ds = New DataSet
            da2.Fill(ds)

            ' Clearing before the loop makes the list show only this category's rows, and an empty
            ' result leaves the list empty.
            Me.lvDetalhes.Items.Clear()

            For c As Integer = 0 To ds.Tables(0).Rows.Count - 1


                Dim titulo As String = ds.Tables(0).Rows(c).Item("titulo").ToString
                Dim tipo As String = ds.Tables(0).Rows(c).Item("tipo").ToString
                Dim autor As String = ds.Tables(0).Rows(c).Item("autor").ToString
                ' Format with "d" gives the short date string of the current culture.
                Dim criado As String = Format(ds.Tables(0).Rows(c).Item("criado"), "d")
                Dim alterado As String = Format(ds.Tables(0).Rows(c).Item("alterado"), "d")
                Dim cod As String = ds.Tables(0).Rows(c).Item("id").ToString
                Dim linguagem As String = ds.Tables(0).Rows(c).Item("linguagem").ToString

                ' Maps the upper-cased tipo to an image index in the list view's image list.
                ' Because the text is upper-cased first, "Sql" and "sql" both give 14, while any
                ' type not listed, including an empty one, falls to 2. PesquisarFontes repeats
                ' this table and must be kept in step with it.
                Select Case tipo.ToUpper
                    Case "SQL"
                        fotoCat = 14
                    Case "MACRO"
                        fotoCat = 17
                    Case "CLASSE"
                        fotoCat = 19
                    Case "PROCEDURE"
                        fotoCat = 22
                    Case "MÉTODO"
                        fotoCat = 20
                    Case "MÓDULO"
                        fotoCat = 21
                    Case "PARAMETROS"
                        fotoCat = 23
                    Case "XML"
                        fotoCat = 18
                    Case "RELATÓRIO"
                        fotoCat = 24
                    Case Else
                        fotoCat = 2
                End Select

                ' The "item1" text is overwritten on the next line; this constructor is used for
                ' its image index.
                Dim lstItem As New ListViewItem("item1", fotoCat)
                lstItem.Text = titulo
                Me.lvDetalhes.Items.Add(lstItem)
                ' Column order must stay tipo, autor, criado, alterado, linguagem, id, because
                ' lvDetalhes_DoubleClick reads the id from SubItems(6).
                lstItem.SubItems.Add(tipo)
                lstItem.SubItems.Add(autor)
                lstItem.SubItems.Add(criado)
                lstItem.SubItems.Add(alterado)
                lstItem.SubItems.Add(linguagem)
                lstItem.SubItems.Add(cod)
            Next

            sql = "Select * from categorias where id = " & cID
            comm = New OleDbCommand(sql, nCone)
            Dim da3 As New OleDbDataAdapter(comm)
            ds = New DataSet
            da3.Fill(ds)

            ' With one matching category the menu reads, for example, "Adicionar [Consultas]" and
            ' is enabled. With no match the loop never runs and the menu stays disabled.
            For c As Integer = 0 To ds.Tables(0).Rows.Count - 1
                NovoCodigoToolStripMenuItem1.Text = "Adicionar [" & ds.Tables(0).Rows(c).Item("categoria").ToString & "]"
                NovoCodigoToolStripMenuItem1.Enabled = True
            Next

            nCone.Close()
        Catch ex As Exception
            ' On any failure the menu is turned off and the connection closed; rows added before
            ' the failure stay in the list.
            MsgBox("Erro : " & ex.Message)
            NovoCodigoToolStripMenuItem1.Enabled = False
            nCone.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Opens the codigo form in edit mode, passing the selected node's Name as the snippet id;
    ''' Remover is disabled in this mode.
    ''' </summary>
    Private Sub EditarCodigo_Click(sender As System.Object, e As System.EventArgs)
        codigo.lblAcao.Text = "Editar"
        codigo.txtCodigo.Text = tvCategorias.SelectedNode.Name
        codigo.btnAdicionar.Enabled = True
        codigo.btnRemover.Enabled = False
        codigo.ShowDialog()
    End Sub

    Private Sub EditarCodigoToolStripButton9_Click(sender As System.Object, e As System.EventArgs)
        ' Any exception raised by the delegated click is ignored.
        On Error Resume Next
        Me.EditarCodigo.PerformClick()
    End Sub

    Private Sub ExcluirCodigo_Click(sender As System.Object, e As System.EventArgs)
        ' TreeNode.ToString returns "TreeNode: " followed by the node text, so removing the prefix
        ' leaves just the text for the confirmation message.
        Dim titulo As String = tvCategorias.SelectedNode.ToString
        titulo = titulo.Replace("TreeNode: ", "")

        If MsgBox("Deseja excluir o código <<" & titulo & ">> ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Excluir Código") = MsgBoxResult.Yes Then
            Try
                conect_banco.ConnectionString = strconn
                conect_banco.Open()

                ' The OleDb provider binds "?" placeholders by position, so the single value added
                ' below fills this one.
                Dim strsql As String = "delete from codigos where id = ?"

                Dim DataAdapter As New OleDbDataAdapter(strsql, conect_banco)
                DataAdapter.SelectCommand.Parameters.AddWithValue("?", CInt(tvCategorias.SelectedNode.Name))
                ' The delete statement runs when Fill executes the adapter's select command. The
                ' DataSet is reset afterwards so leftover tables do not reach the next user of the
                ' form-level ds.
                DataAdapter.Fill(ds)
                ds.Reset()
                conect_banco.Close()
                MsgBox("Código excluido com sucesso!", MsgBoxStyle.Information, "Aviso")
                ' Clicking this item reloads the tree through vinculaDadosTreeView, so the deleted
                ' node disappears.
                AtualizarToolStripMenuItem.PerformClick()

                tvCategorias.Focus()

            Catch ex As Exception
                ' Errors are reported with their source and the connection is closed; this
                ' includes a Name that CInt cannot convert.
                MsgBox("Erro: " & ex.Source & "|" & ex.Message)
                conect_banco.Close()
            End Try
        End If

    End Sub
    Private Sub ExcluirCodigoToolStripButton10_Click(sender As System.Object, e As System.EventArgs)
        Me.ExcluirCodigo.PerformClick()
    End Sub

    Private Sub SplitContainer1_SplitterMoved(sender As System.Object, e As System.Windows.Forms.SplitterEventArgs) Handles SplitContainer1.SplitterMoved
        ' Keeps the search box filling the search group beside Button1 with 20 pixels spare. For
        ' example, a 300-pixel group and a 75-pixel button give a 205-pixel box.
        txtProcurarCategoria2.Width = gbPesquisa.Width - Button1.Width - 20
    End Sub
    Private Sub SplitContainer1_SplitterMoving(sender As System.Object, e As System.Windows.Forms.SplitterCancelEventArgs) Handles SplitContainer1.SplitterMoving


    End Sub
    Private Sub principal_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Dim bln As Boolean

        ' Reads the "Minimizar" option from the application's registry settings under "Opcoes",
        ' defaulting to False when it was never saved.
        bln = CBool(GetSetting(Application.ProductName, "Opcoes", "Minimizar", CStr(False)))

        ' Uses the same width rule as the splitter handler, applied in every state except
        ' minimized.
        If Me.WindowState = FormWindowState.Minimized Then
        Else
            txtProcurarCategoria2.Width = gbPesquisa.Width - Button1.Width - 20
        End If

        If Me.WindowState = FormWindowState.Normal Then
            Me.StartPosition = FormStartPosition.CenterScreen
        End If

        ' Minimizing shows the tray icon and a 500 ms balloon with the form caption. The window is
        ' hidden only when the Minimizar option is True.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.NotifyIcon1.Visible = True
            If bln = True Then
                Me.Hide()
            End If

            NotifyIcon1.BalloonTipText = Me.Text
            NotifyIcon1.ShowBalloonTip(500)

        End If

    End Sub

    ''' <summary>
    ''' Level 0 nodes are categories, so double-clicking one opens the codigo form to create a
    ''' snippet in that category. Deeper nodes open the same form to edit that snippet. Either way,
    ''' the category name shown comes from ToolStripStatusLabel2.
    ''' </summary>
    Private Sub tvCategorias_DoubleClick(sender As Object, e As System.EventArgs) Handles tvCategorias.DoubleClick
        On Error Resume Next
        ' Name holds a numeric id. Converting it to Integer fails for a non-numeric Name, and On
        ' Error Resume Next carries on past the failure.
        Dim cCod As Integer = tvCategorias.SelectedNode.Name

        If tvCategorias.SelectedNode.Level = 0 Then

            codigo.lblAcao.Text = "Novo"
            codigo.txtAutor.Enabled = True
            codigo.lblCategoria.Text = cCod
            codigo.Text = "[Novo] Código Fonte"

        Else

            codigo.lblAcao.Text = "Editar"
            codigo.txtCodigo.Text = tvCategorias.SelectedNode.Name
            codigo.Text = "[Editar] Código Fonte"

        End If

        codigo.lblNomeCategoria.Text = ToolStripStatusLabel2.Text
        codigo.ShowDialog()

    End Sub
    ''' <summary>
    ''' Searches snippets for cTexto and shows the results in lvDetalhes with the same columns as
    ''' vinculaDadosListView. With chkTodos checked, only codigofonte and titulo are searched,
    ''' across every language. Otherwise rows must match the language in txtTipoLinguagem, and the
    ''' text may appear in codigofonte, titulo, anotacoes or tipo. There is no Try block, so
    ''' database errors reach the caller.
    ''' </summary>
    Public Sub PesquisarFontes(ByVal cTexto As String)
        Dim comm As OleDbCommand
        Dim sql As String

        Dim nCone As OleDbConnection
        Dim ds As DataSet
        Dim fotoCat As Integer = 0

        nCone = New OleDbConnection
        ds = New DataSet

        nCone.ConnectionString = strconn
        nCone.Open()

        ' Wrapping the text in % makes LIKE match it anywhere: cTexto "conexao" gives "%conexao%",
        ' which matches "nova conexao aberta". An empty cTexto gives "%%", which matches every
        ' non-null value.
        Dim filtro As String = "%" & cTexto & "%"
        If chkTodos.Checked = True Then
            sql = "Select * from codigos where (codigofonte like ? or titulo like ?)"
        Else
            sql = "Select * from codigos where linguagem = ? AND (codigofonte like ? or titulo like ? or anotacoes like ? or tipo like ?)"
        End If
        comm = New OleDbCommand(sql, nCone)
        ' Parameters are positional, so they are added in exactly the order of the placeholders:
        ' language first, then one filter per LIKE.
        If chkTodos.Checked = True Then
            comm.Parameters.AddWithValue("?", filtro)
            comm.Parameters.AddWithValue("?", filtro)
        Else
            comm.Parameters.AddWithValue("?", txtTipoLinguagem.Text)
            comm.Parameters.AddWithValue("?", filtro)
            comm.Parameters.AddWithValue("?", filtro)
            comm.Parameters.AddWithValue("?", filtro)
            comm.Parameters.AddWithValue("?", filtro)
        End If
        Dim da2 As New OleDbDataAdapter(comm)
        ds = New DataSet
        da2.Fill(ds)

        Me.lvDetalhes.Items.Clear()

        For c As Integer = 0 To ds.Tables(0).Rows.Count - 1


            Dim titulo As String = ds.Tables(0).Rows(c).Item("titulo").ToString
            Dim tipo As String = ds.Tables(0).Rows(c).Item("tipo").ToString
            Dim autor As String = ds.Tables(0).Rows(c).Item("autor").ToString
            Dim criado As String = Format(ds.Tables(0).Rows(c).Item("criado"), "d")
            Dim alterado As String = Format(ds.Tables(0).Rows(c).Item("alterado"), "d")
            Dim cod As String = ds.Tables(0).Rows(c).Item("id").ToString
            Dim linguagem As String = ds.Tables(0).Rows(c).Item("linguagem").ToString

            ' Same type-to-image table as in vinculaDadosListView; unknown types get image 2.
            Select Case tipo.ToUpper
                Case "SQL"
                    fotoCat = 14
                Case "MACRO"
                    fotoCat = 17
                Case "CLASSE"
                    fotoCat = 19
                Case "PROCEDURE"
                    fotoCat = 22
                Case "MÉTODO"
                    fotoCat = 20
                Case "MÓDULO"
                    fotoCat = 21
                Case "PARAMETROS"
                    fotoCat = 23
                Case "XML"
                    fotoCat = 18
                Case "RELATÓRIO"
                    fotoCat = 24
                Case Else
                    fotoCat = 2
            End Select

            Dim lstItem As New ListViewItem("item1", fotoCat)
            lstItem.Text = titulo
            Me.lvDetalhes.Items.Add(lstItem)
            lstItem.SubItems.Add(tipo)
            lstItem.SubItems.Add(autor)
            lstItem.SubItems.Add(criado)
            lstItem.SubItems.Add(alterado)
            lstItem.SubItems.Add(linguagem)
            ' id is the seventh column, index 6, which lvDetalhes_DoubleClick reads back.
            lstItem.SubItems.Add(cod)
        Next

        nCone.Close()

    End Sub
    Private Sub lvDetalhes_DoubleClick(sender As Object, e As System.EventArgs) Handles lvDetalhes.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        ' SubItems(6) is the id column built by the list-filling methods (title 0, tipo 1, autor
        ' 2, criado 3, alterado 4, linguagem 5). The id is passed to MostrarCodigo while the wait
        ' cursor shows.
        MostrarCodigo(CInt(lvDetalhes.Items.Item(lvDetalhes.FocusedItem.Index).SubItems(6).Text))
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub txtProcurarCategoria_TextChanged(sender As Object, e As System.EventArgs) Handles txtProcurarCategoria2.TextChanged
        ' While the user types in the search box, Enter triggers Button1.
        Me.AcceptButton = Button1
    End Sub

    Private Sub AlterarCategoriaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AlterarCategoriaToolStripMenuItem.Click
        EditarCategoria.PerformClick()
    End Sub

    Private Sub ExcluirCategoriaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcluirCategoriaToolStripMenuItem.Click
        ExcluirCategoria.PerformClick()
    End Sub

    Private Sub EditarCódigoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EditarCódigoToolStripMenuItem.Click
        EditarCodigo.PerformClick()
    End Sub

    Private Sub ExcluirCódigoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcluirCódigoToolStripMenuItem.Click
        ExcluirCodigo.PerformClick()
    End Sub

    Private Sub tvCategorias_NodeMouseClick(sender As Object, e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvCategorias.NodeMouseClick
        On Error Resume Next

        ' Categories and snippets get different context menus, chosen by the clicked node's
        ' depth.
        If e.Node.Level = 0 Then
            Me.tvCategorias.ContextMenuStrip = MenuCategoria
        Else
            Me.tvCategorias.ContextMenuStrip = MenuCodigo
        End If

    End Sub

    Private Sub ImprimirToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        On Error Resume Next
        ' Copies the HTML shown in wbNote into the Imprimir form's browser before showing that
        ' form as a dialog.
        Imprimir.wbNote.DocumentText = Me.wbNote.DocumentText
        Imprimir.ShowDialog()
    End Sub

    Private Sub ImprimirToolStripButton1_Click(sender As System.Object, e As System.EventArgs)
        On Error Resume Next
        Me.ImprimirToolStripMenuItem.PerformClick()
    End Sub


    Private Sub ProcurarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        On Error Resume Next

        ' Shows the search group, then sizes the box with the same rule as the resize handlers.
        Me.gbPesquisa.Visible = True
        txtProcurarCategoria2.Width = gbPesquisa.Width - Button1.Width - 20
        txtProcurarCategoria2.Focus()
    End Sub

    Private Sub SobreToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        On Error Resume Next
        AboutBox1.ShowDialog()
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
    End Sub

    Private Sub NovaCategoriaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles NovaCategoriaToolStripMenuItem.Click
        On Error Resume Next
        ' Shows a tray balloon before delegating to the NovaCategoria button.
        NotifyIcon1.BalloonTipText = "Criar nova categoria"
        NotifyIcon1.ShowBalloonTip(500)
        NovaCategoria.PerformClick()
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem6.Click
        On Error Resume Next
        NotifyIcon1.BalloonTipText = "Bloco de Anotações"
        NotifyIcon1.ShowBalloonTip(500)
        ' Uses Show rather than ShowDialog, so the notes window stays open beside the main form.
        blocodeanotacao.Show()
    End Sub
    Private Sub BlocoDeAnotaçõesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)
        Me.ToolStripMenuItem6.PerformClick()
    End Sub

    Private Sub AtualizarToolStripMenuItem_Click_1(sender As System.Object, e As System.EventArgs) Handles AtualizarToolStripMenuItem.Click
        ' Reloads the tree; the delete handlers click this item to refresh after changing the
        ' database.
        vinculaDadosTreeView()
    End Sub

    Private Sub tvCategorias_ItemDrag(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemDragEventArgs) Handles tvCategorias.ItemDrag
        ' Set the drag-and-drop effects.

        ' Stores the effects (Move, Copy etc.) to allow on the drop.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' A left drag starts a move and a right drag a copy; tvCategorias_DragDrop later tests
            ' the chosen effect.
            Me.DoDragDrop(e.Item, DragDropEffects.Move)
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            Me.DoDragDrop(e.Item, DragDropEffects.Copy)
        End If
    End Sub
    Private Sub tvCategorias_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvCategorias.DragEnter
        ' Accepts whichever effect the drag was started with.
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub tvCategorias_DragOver(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvCategorias.DragOver
        ' Selecting the node under the cursor is how DragDrop learns the target's level, through
        ' SelectedNode. GetNodeAt returns Nothing over empty space.
        Dim pt As Point = tvCategorias.PointToClient(New Point(e.X, e.Y))

        ' Select the node under the cursor.
        tvCategorias.SelectedNode = tvCategorias.GetNodeAt(pt)
    End Sub

    Private Sub tvCategorias_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles tvCategorias.DragDrop
        ' Check for valid drop conditions.
        Dim targetPoint As Point = tvCategorias.PointToClient(New Point(e.X, e.Y))
        Dim targetNode As TreeNode = tvCategorias.GetNodeAt(targetPoint)
        Dim draggedNode As TreeNode = CType(e.Data.GetData(GetType(TreeNode)), TreeNode)
        ' The drop is accepted only on an existing node that is neither the dragged node nor one
        ' of its descendants. The selected node, which DragOver set to the node under the cursor,
        ' must also be a level-0 category. This handler changes only the tree nodes; no database
        ' statement runs here.
        If targetNode IsNot Nothing AndAlso
           Not draggedNode.Equals(targetNode) AndAlso
           Not ContainsNode(draggedNode, targetNode) AndAlso
           tvCategorias.SelectedNode.Level = 0 Then

            If e.Effect = DragDropEffects.Move Then
                ' The node is removed from its old parent before being added under the target.
                draggedNode.Remove()

                targetNode.Nodes.Add(draggedNode)
            ElseIf e.Effect = DragDropEffects.Copy Then
                ' A copy adds a clone and leaves the original in place.
                targetNode.Nodes.Add(CType(draggedNode.Clone(), TreeNode))
            End If

            ' Ensure that the node being dropped on is expanded.
            targetNode.Expand()
        End If
    End Sub

    ''' <summary>
    ''' Returns True when node1 is an ancestor of node2, found by walking up node2's parents.
    ''' Example: for category A holding snippet B, ContainsNode(A, B) sees B.Parent = A and returns
    ''' True. ContainsNode(B, A) reaches A.Parent = Nothing and returns False.
    ''' </summary>
    Private Function ContainsNode(ByVal node1 As TreeNode, ByVal node2 As TreeNode) As Boolean
        If node2.Parent Is Nothing Then Return False

        If node2.Parent.Equals(node1) Then Return True

        Return ContainsNode(node1, node2.Parent)
    End Function

    Private Sub MoverPara_Click(sender As System.Object, e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Loads the selected snippet's id, title and language into the moverpara form and shows it as
    ''' a dialog. Any error closes the connection and is otherwise ignored, and the dialog is not
    ''' shown.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Try
            Dim cID As Integer
            Dim rows As Object
            Dim cSql As String

            cID = CInt(tvCategorias.SelectedNode.Name)

            cSql = "select * from codigos where id = " & cID

            Dim DataAdapter As New OleDbDataAdapter(cSql, conect_banco)
            conect_banco.ConnectionString = strconn
            conect_banco.Open()
            ' Reset clears earlier tables from the form-level DataSet, so Tables(0) is this
            ' query's result.
            ds.Reset()
            DataAdapter.Fill(ds)
            dt = ds.Tables(0)
            ' If several rows come back, the last one's values remain in the fields. With none,
            ' the fields keep their previous text.
            For Each rows In dt.Rows
                moverpara.txtCodigo.Text = rows.Item("id")
                moverpara.txtTitulo.Text = rows.Item("titulo")
                moverpara.txtLinguagem.Text = rows.Item("linguagem")
            Next
            conect_banco.Close()

            moverpara.lvCategorias.Focus()
            moverpara.ShowDialog()

        Catch ex As Exception
            conect_banco.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Changing the language reloads the tree and returns the buttons to the no-selection state.
    ''' Only NovaCategoria stays enabled, and the add captions lose their category name.
    ''' </summary>
    Private Sub txtLinguagem_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles txtTipoLinguagem.SelectedIndexChanged
        vinculaDadosTreeView()
        Me.NovaCategoria.Enabled = True
        Me.EditarCategoria.Enabled = False
        Me.ExcluirCategoria.Enabled = False
        Me.NovaCategoriaToolStripMenuItem.Enabled = False
        Me.NovoCodigoToolStripMenuItem1.Enabled = False
        Me.NovoCodigoToolStripMenuItem1.Text = "Adicionar"
        Me.NovoCodigoToolStripMenuItem.Text = "Adicionar"
        Me.NovoCodigo.Enabled = False
        Me.NovoCodigo.Text = "Adicionar"
        Me.EditarCodigo.Enabled = False
        Me.ExcluirCodigo.Enabled = False
        lblTitulo.Text = ""
    End Sub

    Private Sub RibbonButton3_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton3.Click
        Application.Exit()
    End Sub

    Private Sub RibbonButton2_Click(sender As System.Object, e As System.EventArgs) Handles RibbonButton2.Click
        On Error Resume Next
        AboutBox1.ShowDialog()
    End Sub

    Private Sub RibbonButton12_Click(sender As System.Object, e As System.EventArgs)
        vinculaDadosTreeView()
    End Sub

    Private Sub RibbonButton6_Click(sender As System.Object, e As System.EventArgs) Handles NovaCategoria.Click
        ' Opens the categoria form in "Novo" mode with empty fields, so earlier values do not
        ' carry over.
        categoria.lblAcao.Text = "Novo"
        categoria.txtCategoria.Text = ""
        categoria.txtCodigo.Text = ""
        categoria.ShowDialog()
    End Sub

    Private Sub RibbonButton7_Click(sender As System.Object, e As System.EventArgs) Handles EditarCategoria.Click
        Dim titulo As String = tvCategorias.SelectedNode.ToString
        titulo = titulo.Replace("TreeNode: ", "")

        ' Opens the same form in "Editar" mode with the selected node's text and id.
        categoria.lblAcao.Text = "Editar"
        categoria.txtCategoria.Text = titulo
        categoria.txtCodigo.Text = tvCategorias.SelectedNode.Name
        categoria.ShowDialog()
    End Sub

    Private Sub RibbonButton8_Click(sender As System.Object, e As System.EventArgs) Handles ExcluirCategoria.Click

        ' Deletes the selected category only when it holds no snippets, checked by querying
        ' codigos first.
        Dim titulo As String = tvCategorias.SelectedNode.ToString
        titulo = titulo.Replace("TreeNode: ", "")

        If MsgBox("Deseja excluir a categoria " & titulo & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Excluir Categoria") = MsgBoxResult.Yes Then
            Try
                conect_banco.ConnectionString = strconn
                conect_banco.Open()

                Dim strsql2 As String = "select * from codigos where idcategoria = ?"
                Dim DataAdapter2 As New OleDbDataAdapter(strsql2, conect_banco)
                DataAdapter2.SelectCommand.Parameters.AddWithValue("?", CInt(tvCategorias.SelectedNode.Name))
                ds.Reset()
                DataAdapter2.Fill(ds)
                dt = ds.Tables(0)
                ' Any row means the category is in use. The first iteration warns, closes the
                ' connection and leaves without deleting.
                For Each rows In dt.Rows
                    MsgBox("A categoria " & titulo.ToUpper & " contém registros cadastrados." & vbCrLf & "Antes de excluir uma categoria, exclua primeiro os registros.", MsgBoxStyle.Critical, "Aviso")
                    conect_banco.Close()
                    Exit Sub
                Next

                Dim strsql As String = "delete from categorias where id = ?"

                Dim DataAdapter As New OleDbDataAdapter(strsql, conect_banco)
                DataAdapter.SelectCommand.Parameters.AddWithValue("?", CInt(tvCategorias.SelectedNode.Name))
                ' As in ExcluirCodigo, the delete runs through Fill of the adapter's select
                ' command.
                DataAdapter.Fill(ds)
                ds.Reset()
                conect_banco.Close()
                MsgBox("Categoria excluida com sucesso!", MsgBoxStyle.Information, "Aviso")
                AtualizarToolStripMenuItem.PerformClick()

                tvCategorias.Focus()
                ' Sets the add-menu caption to the deleted category's name.
                NovoCodigoToolStripMenuItem1.Text = "Adicionar [" & titulo & "]"

            Catch ex As Exception
                MsgBox("Erro: " & ex.Source & "|" & ex.Message)
                conect_banco.Close()
            End Try
        End If

    End Sub
End Class
