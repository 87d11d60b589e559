Imports System.IO

''' <summary>The main window's own jobs, each from its start, through principal as the program joins it.</summary>
<Collection("programa")>
Public Class PrincipalTests

    <Fact>
    Public Sub InicioCarregaLinguagensArvoreEArquivos()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal()
                     ' 18 languages are offered; on an empty database the tree is empty and the
                     ' count reads zero.
                     Assert.Equal(18, f.txtTipoLinguagem.Items.Count)
                     Assert.Contains("ADVPL", f.txtTipoLinguagem.Items.Cast(Of Object).Select(Function(i) CStr(i)))
                     Assert.Equal(0, f.tvCategorias.Nodes.Count)
                     Assert.Equal("0 Registro(s) |", f.lblTotalRegistros.Text)
                     ' The file tab's tree starts with a "Local" root, and the imagens folder
                     ' exists under Pasta after start-up.
                     Assert.Equal("Local", f.tvArquivos.Nodes(0).Text)
                     Assert.True(Directory.Exists(Path.Combine(Pasta, "imagens")))
                 End Sub)
    End Sub

    <Fact>
    Public Sub LinguagemMostraSuasCategoriasESeusCodigos()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     ' The PHP sample has two categories, and Banco holds two snippets.
                     Assert.Equal({"Banco", "Vazia"}, f.tvCategorias.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                     Assert.Equal({"Conexao", "Consulta com join"}, f.tvCategorias.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                     ' The icon follows the type: SQL 14, Classe 19.
                     Assert.Equal(19, f.tvCategorias.Nodes(0).Nodes(0).ImageIndex)
                     Assert.Equal(14, f.tvCategorias.Nodes(0).Nodes(1).ImageIndex)
                     ' The total counts the snippets of the chosen language, which is two for PHP.
                     Assert.Equal("2 Registro(s) |", f.lblTotalRegistros.Text)
                     ' The language text "VB,VB.NET" selects the VB sample, whose only category is
                     ' Telas.
                     f.txtTipoLinguagem.Text = "VB,VB.NET"
                     Assert.Equal("Telas", f.tvCategorias.Nodes.Cast(Of TreeNode).Single().Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub CategoriaListaCodigosECodigoMostraNotaAnexosECores()
        NaJanela(Sub()
                     ' Snippet 3 gets the type VB, which the colour check at the end relies on.
                     Dim f = AbrirPrincipal(Exemplo() & ";update codigos set tipo = 'VB' where id = 3")
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0)
                     ' Selecting a category enables New snippet and lists that category's
                     ' snippets.
                     Assert.True(f.NovoCodigo.Enabled)
                     Assert.Equal({"Conexao", "Consulta com join"}, f.lvDetalhes.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                     Dim item = f.lvDetalhes.Items(1)
                     ' The columns after the title are type, author, created, changed, language
                     ' and a last field holding "1"; both dates are today in short format.
                     Assert.Equal({"SQL", "Ana", Format(Date.Today, "d"), Format(Date.Today, "d"), "PHP", "1"}, item.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(1).Select(Function(s) s.Text).ToArray())

                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(1)
                     Assert.Equal("select * from a join b", f.fastCodigo.Text)
                     Assert.True(f.EditarCodigo.Enabled And f.ImprimirToolStripMenuItem.Enabled)
                     Assert.Contains("Junta duas tabelas", f.wbNote.DocumentText)
                     ' The note page shows image attachments as img tags and other attachments as
                     ' links.
                     Assert.Contains("<img src='diagrama.png'>", f.wbNote.DocumentText)
                     Assert.Contains("<a href='script.sql'>script.sql</a>", f.wbNote.DocumentText)

                     f.lvDetalhes.Items(0).Focused = True
                     ' Double-clicking the focused list item loads that snippet into the viewer.
                     Disparar(f.lvDetalhes, "OnDoubleClick", EventArgs.Empty)
                     Assert.Equal("$db = new PDO()", f.fastCodigo.Text)
                     Assert.Contains("Abre a conexao", f.wbNote.DocumentText)

                     f.txtTipoLinguagem.Text = "VB,VB.NET"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(0)
                     f.fastCodigo.Select(0, 3)
                     ' fastCodigo is read as a RichTextBox to get the selection colour; the first
                     ' three characters of the VB snippet must be blue.
                     Assert.Equal(Color.Blue.ToArgb(), CType(f.fastCodigo, RichTextBox).SelectionColor.ToArgb())
                 End Sub)
    End Sub

    <Fact>
    Public Sub PesquisaNaLinguagemOuEmTodas()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     ' The search in PHP ignores case, and "tabelas" matches only through the note
                     ' "Junta duas tabelas".
                     f.txtProcurarCategoria.TextBoxText = "JOIN"
                     f.Pesquisar.PerformClick()
                     Assert.Equal({"Consulta com join"}, f.lvDetalhes.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                     f.txtProcurarCategoria.TextBoxText = "tabelas"
                     f.Pesquisar.PerformClick()
                     Assert.Equal(1, f.lvDetalhes.Items.Count)

                     ' With chkTodos checked, every language is searched, which adds the VB
                     ' snippet.
                     f.chkTodos.Checked = True
                     f.txtProcurarCategoria.TextBoxText = "join"
                     f.Pesquisar.PerformClick()
                     Assert.Equal({"Consulta com join", "Janela com join"}, f.lvDetalhes.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray())
                     ' Across all languages only the code and the title are searched.
                     f.txtProcurarCategoria.TextBoxText = "tabelas"
                     f.Pesquisar.PerformClick()
                     Assert.Equal(0, f.lvDetalhes.Items.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExpandeEFechaTodasAsCategorias()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     ' Expands every category, after which New snippet is disabled.
                     f.RibbonButton12.PerformClick()
                     Assert.True(f.tvCategorias.Nodes(0).IsExpanded)
                     Assert.False(f.NovoCodigo.Enabled)
                     f.RibbonButton13.PerformClick()
                     Assert.False(f.tvCategorias.Nodes(0).IsExpanded)
                 End Sub)
    End Sub

    <Fact>
    Public Sub SobreMostraTituloEVersao()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal()
                     Dim produto As String = Nothing
                     AoAbrir(Of AboutBox1)(Sub(sobre)
                                               produto = sobre.LabelProductName.Text & "|" & sobre.LabelVersion.Text
                                               sobre.OKButton.PerformClick()
                                           End Sub)
                     f.RibbonButton2.PerformClick()
                     ' The about box shows the product name and "Versão " followed by the entry
                     ' assembly's version.
                     Assert.Equal(Application.ProductName & "|Versão " & Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString, produto)
                 End Sub)
    End Sub

    <Fact>
    Public Sub AbaArquivosAbreTextoEImagemEImprime()
        NaJanela(Sub()
                     Dim pasta = Path.Combine(Ajuda.Pasta, "imagens", "Conexao")
                     ' The folder is rebuilt from scratch, so files left by other tests under
                     ' imagens\Conexao do not change the tree.
                     If Directory.Exists(pasta) Then Directory.Delete(pasta, True)
                     Directory.CreateDirectory(pasta)
                     File.WriteAllText(Path.Combine(pasta, "leia.txt"), "texto do anexo")
                     Directory.CreateDirectory(Path.Combine(pasta, "esquemas"))
                     File.WriteAllText(Path.Combine(pasta, "esquemas", "tabelas.sql"), "create table t (id int)")
                     Call New Bitmap(4, 4).Save(Path.Combine(pasta, "figura.png"))
                     Dim f = AbrirPrincipal()
                     f.TabControl1.SelectedTab = f.TabPage2
                     Dim no = f.tvArquivos.Nodes(0).Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "Conexao")
                     Dim subpasta = no.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "esquemas")
                     ' Selecting the subfolder must list its single file.
                     f.tvArquivos.SelectedNode = subpasta
                     Assert.Equal("tabelas.sql", subpasta.Nodes.Cast(Of TreeNode).Single().Text)
                     Dim txt = no.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "leia.txt")
                     f.tvArquivos.SelectedNode = txt
                     ' Pressing Enter on a text file shows it in FastTexto.
                     Disparar(f.tvArquivos, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                     Assert.True(f.FastTexto.Visible)
                     Assert.Equal("texto do anexo", f.FastTexto.Text)

                     Dim previa As Boolean
                     AoAbrir(Of PrintPreviewDialog)(Sub(p)
                                                        previa = p.Document.DocumentName = "leia.txt"
                                                        p.Close()
                                                    End Sub)
                     ' The print preview's document is named after the file.
                     f.ToolStripButton4.PerformClick()
                     Assert.True(previa)

                     f.tvArquivos.SelectedNode = no.Nodes.Cast(Of TreeNode).Single(Function(n) n.Text = "figura.png")
                     ' An image goes to wbOutros instead, and the page ends with an img tag for
                     ' the file.
                     Disparar(f.tvArquivos, "OnKeyUp", New KeyEventArgs(Keys.Enter))
                     Assert.True(f.wbOutros.Visible)
                     Assert.False(f.FastTexto.Visible)
                     Assert.EndsWith("figura.png'>", f.wbOutros.DocumentText)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FecharPerguntaOuMinimiza()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal()
                     ' Answering No keeps the window open.
                     Responder(DialogResult.No)
                     f.Close()
                     Esperar()
                     Assert.Contains("Deseja encerrar a aplicação ?", Mensagens.Single())
                     Assert.False(f.IsDisposed)

                     SaveSetting(Application.ProductName, "Opcoes", "MinimizarX", "True")
                     SaveSetting(Application.ProductName, "Opcoes", "Minimizar", "True")
                     ' With both minimise settings on, closing asks nothing and hides the window,
                     ' showing the tray icon.
                     Responder()
                     f.Close()
                     Esperar()
                     Assert.Empty(Mensagens)
                     Assert.False(f.IsDisposed)
                     Assert.True(f.NotifyIcon1.Visible)

                     ' Sair (Application.Exit) still closes, after the question.
                     Dim sair As New FormClosingEventArgs(CloseReason.ApplicationExitCall, False)
                     ' Yes answers the closing question, so the close is not cancelled.
                     Responder(DialogResult.Yes)
                     ' Raised directly, with the reason set to ApplicationExitCall.
                     Disparar(f, "OnFormClosing", sair)
                     Assert.False(sair.Cancel)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ArrastarCodigoParaOutraCategoria()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     Dim codigo = f.tvCategorias.Nodes(0).Nodes(0)
                     Dim destino = f.tvCategorias.Nodes(1)
                     ' DragEventArgs carries screen coordinates, so the drop point is a spot just
                     ' inside Vazia's bounds, converted to the screen.
                     Dim ponto = f.tvCategorias.PointToScreen(New Point(destino.Bounds.X + 2, destino.Bounds.Y + 2))
                     ' The data object holds the dragged TreeNode itself.
                     Dim dados As New DataObject(codigo)
                     f.tvCategorias.SelectedNode = destino
                     Disparar(f.tvCategorias, "OnDragDrop", New DragEventArgs(dados, 0, ponto.X, ponto.Y, DragDropEffects.Move, DragDropEffects.Move))
                     ' Conexao now sits under Vazia, and Banco keeps one snippet.
                     Assert.Equal("Conexao", destino.Nodes.Cast(Of TreeNode).Single().Text)
                     Assert.Equal(1, f.tvCategorias.Nodes(0).Nodes.Count)
                 End Sub)
    End Sub

End Class
