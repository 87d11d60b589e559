Imports System.IO

''' <summary>The dialogs as the main window opens them: categories, snippets, attachments, move, print.</summary>
<Collection("programa")>
Public Class DialogosTests

    ''' <summary>
    ''' Reads the category names of every language straight from the database, in id order, so a
    ''' test can check rows the tree does not show. With the sample data plus one inserted row, this
    ''' gives Banco, Vazia, Telas and then the added category.
    ''' </summary>
    Private Function Categorias() As String()
        Return Consulta("select categoria from categorias order by id").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
    End Function

    <Fact>
    Public Sub NovaCategoriaERecusaNomeVazio()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal()
                     f.txtTipoLinguagem.Text = "PHP"
                     ' Two OK answers, one for each notice: the first click, with the name still
                     ' empty, is refused, and the second click adds "Arquivos".
                     Responder(DialogResult.OK, DialogResult.OK)
                     AoAbrir(Of categoria)(Sub(c)
                                               c.cmdOk.PerformClick()
                                               Esperar()
                                               c.txtCategoria.Text = "Arquivos"
                                               c.cmdOk.PerformClick()
                                           End Sub)
                     ' The dialog handler is registered above, before this click shows the
                     ' category dialog; the handler then drives the dialog from inside.
                     f.NovaCategoria.PerformClick()
                     Assert.Equal({"Aviso: Digite a categoria!", "Aviso: Categoria incluida com sucesso!"}, Mensagens)
                     Assert.Equal("Arquivos", f.tvCategorias.Nodes.Cast(Of TreeNode).Single().Text)
                     ' The node's Name carries the new row's id, which is 1 on an empty database.
                     Assert.Equal("1", f.tvCategorias.Nodes(0).Name)
                     ' The new category takes its language from the main window's language box,
                     ' not from the dialog.
                     Assert.Equal("PHP", Consulta("select linguagem from categorias").Rows(0)(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub EditarCategoriaSoDaLinguagemEscolhida()
        NaJanela(Sub()
                     ' Adds a second "Vazia", under JAVA, so that renaming only the PHP one can be
                     ' told apart from renaming every category of that name.
                     Dim f = AbrirPrincipal(Exemplo() & ";insert into categorias (categoria, linguagem) values ('Vazia', 'JAVA')")
                     f.txtTipoLinguagem.Text = "PHP"
                     ' Node 1 is the PHP "Vazia"; node 0 is "Banco".
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(1)
                     Dim linguagem As String = Nothing
                     Responder(DialogResult.OK)
                     AoAbrir(Of categoria)(Sub(c)
                                               Esperar()
                                               linguagem = c.txtLinguagem.Text
                                               c.txtCategoria.Text = "Vazia mesmo"
                                               c.cmdOk.PerformClick()
                                           End Sub)
                     f.EditarCategoria.PerformClick()
                     Assert.Equal("Aviso: Categoria alterada com sucesso!", Mensagens.Single())
                     ' The dialog shows the language chosen in the main window.
                     Assert.Equal("PHP", linguagem)
                     ' Only the PHP row changes: the list reads Banco, Vazia mesmo, Telas, and the
                     ' JAVA Vazia keeps its name.
                     Assert.Equal({"Banco", "Vazia mesmo", "Telas", "Vazia"}, Categorias())
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExcluirCategoriaSoQuandoVaziaESoDaLinguagemEscolhida()
        NaJanela(Sub()
                     ' The JAVA "Vazia" gets id 4 and a snippet of its own, so it is not empty,
                     ' while the PHP "Vazia" is empty.
                     Dim f = AbrirPrincipal(Exemplo() & ";insert into categorias (categoria, linguagem) values ('Vazia', 'JAVA');" &
                                            "insert into codigos (idcategoria,titulo,tipo,linguagem) values (4,'StringUtils','Classe','JAVA')")
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0)
                     ' Yes confirms the deletion and OK closes the notice that follows; the notice
                     ' is the second message, hence index 1.
                     Responder(DialogResult.Yes, DialogResult.OK)
                     f.ExcluirCategoria.PerformClick()
                     Assert.StartsWith("Aviso: A categoria BANCO contém registros cadastrados.", Mensagens(1))
                     ' Banco still holds snippets, so no category row is removed.
                     Assert.Equal(4, Categorias().Length)

                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(1)
                     Responder(DialogResult.Yes, DialogResult.OK)
                     f.ExcluirCategoria.PerformClick()
                     Assert.Equal("Aviso: Categoria excluida com sucesso!", Mensagens(1))
                     ' The PHP Vazia is gone, while the JAVA category of the same name, which
                     ' holds a snippet, stays.
                     Assert.Equal({"Banco", "Telas", "Vazia"}, Categorias())
                     ' Only Banco is left in the PHP tree.
                     Assert.Equal(1, f.tvCategorias.Nodes.Count)
                 End Sub)
    End Sub

    <Fact>
    Public Sub NovoCodigoComCtrlSERecusaCamposVazios()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     ' The author saved in the settings is expected to fill the dialog's author
                     ' box.
                     SaveSetting(Application.ProductName, "Opcoes", "Autor", "Bia")
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(1)
                     ' Three OK answers for the three Ctrl+S presses: the first is refused for the
                     ' missing title, the second for the missing type, and the third succeeds.
                     Responder(DialogResult.OK, DialogResult.OK, DialogResult.OK)
                     AoAbrir(Of codigo)(Sub(c)
                                            Assert.Equal("Bia", c.txtAutor.Text)
                                            ' Ctrl+S is raised through the form's own key handler;
                                            ' at this point the title is still empty.
                                            Disparar(c, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S))
                                            c.txtTitulo.Text = "Laço"
                                            ' The type is emptied so that the second save fails on
                                            ' the type alone.
                                            c.txtTipo.Text = ""
                                            Disparar(c, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S))
                                            c.txtTipo.Text = "Outros"
                                            c.fastCodigo.Text = "for ($i = 0; $i < 3; $i++) {}"
                                            c.FastNote.Text = "Conta até três"
                                            Disparar(c, "OnKeyDown", New KeyEventArgs(Keys.Control Or Keys.S))
                                        End Sub)
                     f.NovoCodigo.PerformClick()
                     Assert.Equal({"Aviso: Digite o titulo do código!", "Aviso: Informe o tipo!", "Aviso: Código incluido com sucesso!"}, Mensagens)
                     Dim linha = Consulta("select idcategoria, titulo, codigofonte, anotacoes, tipo, linguagem, autor, criado from codigos where titulo = 'Laço'").Rows(0)
                     ' Category 2 is the selected PHP "Vazia". The language comes from the main
                     ' window and the author from the setting, and the creation date must equal
                     ' today, compared as text.
                     Assert.Equal({"2", "Laço", "for ($i = 0; $i < 3; $i++) {}", "Conta até três", "Outros", "PHP", "Bia", CStr(Date.Today)}, linha.ItemArray.Select(Function(v) CStr(v)).ToArray())
                     ' The new snippet appears under its category in the tree.
                     Assert.Equal("Laço", f.tvCategorias.Nodes(1).Nodes.Cast(Of TreeNode).Single().Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub EditarCodigoComAnexosGuardadosUmaVez()
        NaJanela(Sub()
                     ' A small image written to the temp folder serves as the attachment.
                     Dim figura = Path.Combine(Path.GetTempPath(), "figura-anexo.png")
                     Call New Bitmap(8, 8).Save(figura)
                     ' Stores the code of snippet 2 as rich text, so the test can check that it
                     ' opens as plain text.
                     Dim f = AbrirPrincipal(Exemplo() & ";update codigos set codigofonte = '{\rtf1\ansi $db = new PDO()}' where id = 2")
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(0)
                     Dim anexos As String() = Nothing, aberto As String = Nothing
                     Dim previa As Size
                     ' Three Yes answers for the confirmations met during this editing session.
                     Responder(DialogResult.Yes, DialogResult.Yes, DialogResult.Yes)
                     AoAbrir(Of codigo)(Sub(c)
                                            Esperar()
                                            Assert.Equal("Conexao", c.txtTitulo.Text)
                                            aberto = c.fastCodigo.Text
                                            c.fastCodigo.Text = "$db = new PDO($dsn);"
                                            ' Tab index 2 holds the attachment list.
                                            c.TabControl1.SelectedIndex = 2
                                            EscolherArquivo(figura)
                                            c.btnAdicionar.PerformClick()
                                            Esperar()
                                            c.cmdSalvar.PerformClick()
                                            ' Saving twice must still store the image only once,
                                            ' as the single-entry check below shows.
                                            c.cmdSalvar.PerformClick()
                                            c.ListarArquivos()
                                            ' The file names are read after refreshing the list
                                            ' explicitly.
                                            anexos = c.lvArquivos.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                            AoAbrir(Of preview)(Sub(p)
                                                                    previa = p.ImagemArquivo.Image.Size
                                                                    p.Close()
                                                                End Sub)
                                            ' Double-clicking the focused item opens the preview
                                            ' dialog handled just above, which records the image
                                            ' size.
                                            c.lvArquivos.Items(0).Focused = True
                                            Disparar(c.lvArquivos, "OnDoubleClick", EventArgs.Empty)
                                            c.btnRemover.PerformClick()
                                            ' Clearing the asterisk marks the text as unchanged,
                                            ' so closing does not ask to save.
                                            c.Asterisco.Text = ""
                                            c.Close()
                                        End Sub)
                     f.EditarCodigo.PerformClick()
                     ' The rich text stored in the database reaches the editor as plain text.
                     Assert.Equal("$db = new PDO()", aberto)
                     Assert.Single(anexos)
                     ' The copy goes to imagens\<title>\ under a 32-hex-digit name and keeps the
                     ' original extension.
                     Assert.Matches("\\imagens\\Conexao\\[0-9a-f]{32}\.png$", anexos(0))
                     ' Removing the attachment later still leaves this copied file on disk.
                     Assert.True(File.Exists(anexos(0).Replace("\", "/")))
                     Assert.Equal(New Size(8, 8), previa)
                     Assert.Equal("Aviso: Arquivo removido com sucesso!", Mensagens.Last())
                     ' No attachment row remains for snippet 2 after the removal.
                     Assert.Equal(0L, Consulta("select count(*) from arquivos where idcodigo = 2").Rows(0)(0))
                     ' The saved code is the plain text typed into the editor, not rich text.
                     Assert.Equal("$db = new PDO($dsn);", Consulta("select codigofonte from codigos where id = 2").Rows(0)(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub ExcluirCodigoDaArvoreEDaLista()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     ' Node 0.0 is "Conexao".
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(0)
                     Responder(DialogResult.Yes, DialogResult.OK)
                     f.ExcluirCodigo.PerformClick()
                     Assert.Equal("Aviso: Código excluido com sucesso!", Mensagens(1))
                     ' "Consulta com join" is the only snippet left in Banco.
                     Assert.Equal("Consulta com join", f.tvCategorias.Nodes(0).Nodes.Cast(Of TreeNode).Single().Text)

                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0)
                     ' With the category selected, the detail list holds the one remaining
                     ' snippet; the focused item is the one deleted.
                     f.lvDetalhes.Items(0).Focused = True
                     Responder(DialogResult.Yes, DialogResult.OK)
                     f.ExcluirCodigoDetalhes.PerformClick()
                     Assert.Equal(0, f.tvCategorias.Nodes(0).Nodes.Count)
                     ' Only the VB snippet, "Janela com join", remains.
                     Assert.Equal(1L, Consulta("select count(*) from codigos").Rows(0)(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub MoverCodigoParaOutraCategoria()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(0)
                     Dim lista As String() = Nothing
                     ' OK for the refusal when nothing is selected, then Yes to confirm the move.
                     Responder(DialogResult.OK, DialogResult.Yes)
                     AoAbrir(Of moverpara)(Sub(m)
                                               ' Column 1 of the list holds the category names, and
                                               ' only the PHP categories are listed.
                                               lista = m.lvCategorias.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray()
                                               ' Pressed with no selection, which gives the
                                               ' "Selecione a categoria" notice.
                                               m.Button1.PerformClick()
                                               m.lvCategorias.Items(1).Selected = True
                                               m.lvCategorias.Items(1).Focused = True
                                               m.Button1.PerformClick()
                                               m.Close()
                                           End Sub)
                     f.cmdMoverPara.PerformClick()
                     Assert.Equal({"Banco", "Vazia"}, lista)
                     Assert.EndsWith(": Selecione a categoria!", Mensagens(0))
                     Assert.Equal("Mover: Deseja mover para esta categoria?", Mensagens(1))
                     ' Snippet 2, Conexao, now points at category 2, Vazia.
                     Assert.Equal(2L, Consulta("select idcategoria from codigos where id = 2").Rows(0)(0))
                     Assert.Equal("Conexao", f.tvCategorias.Nodes(1).Nodes.Cast(Of TreeNode).Single().Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub ImprimirEmHtmlComPrevia()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     ' Node 0.1 is "Consulta com join", whose note is "Junta duas tabelas".
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(1)
                     Dim opcoes As String = Nothing, pagina As String = Nothing, previa As Boolean
                     AoAbrir(Of preimpressao)(Sub(p)
                                                  ' Records which of the two print choices are enabled
                                                  ' for this snippet; Button2 leads to the HTML page.
                                                  opcoes = p.Button2.Enabled & "|" & p.Button1.Enabled
                                                  AoAbrir(Of Imprimir)(Sub(i)
                                                                           pagina = i.wbNote.DocumentText
                                                                           AoAbrir(Of PrintPreviewDialog)(Sub(v)
                                                                                                              previa = True
                                                                                                              v.Close()
                                                                                                          End Sub)
                                                                           ' The toolbar button is expected to open a print
                                                                           ' preview, which the handler above closes at once.
                                                                           i.ToolStripButton1.PerformClick()
                                                                           i.Close()
                                                                       End Sub)
                                                  p.Button2.PerformClick()
                                                  p.Close()
                                              End Sub)
                     f.ImprimirToolStripMenuItem.PerformClick()
                     Assert.Equal("True|False", opcoes)
                     Assert.Contains("Junta duas tabelas", pagina)
                     ' Spaces are turned into &nbsp; here, so the check passes whether the page
                     ' writes the code with plain or with non-breaking spaces.
                     Assert.Contains("join&nbsp;b", pagina.Replace(" ", "&nbsp;"))
                     Assert.True(previa)
                 End Sub)
    End Sub

End Class
