Imports System.IO

''' <summary>The snippet editor's tools and the notepad, as the main window opens them.</summary>
<Collection("programa")>
Public Class FerramentasTests

    ''' <summary>
    ''' Returns the colour of the first character of the first place where the fragment occurs; as a
    ''' side effect it moves the box's selection.
    ''' </summary>
    Private Shared Function Cor(caixa As RichTextBox, trecho As String) As Color
        caixa.Select(caixa.Text.IndexOf(trecho), 1)
        Return caixa.SelectionColor
    End Function

    <Fact>
    Public Sub EditorColoreAdvplLocalizaSubstituiEExportaHtml()
        NaJanela(Sub()
                     Dim html = Path.Combine(Path.GetTempPath(), "codigo-exportado.html")
                     ' The file is deleted first, so an export left by an earlier run cannot pass
                     ' the checks.
                     File.Delete(html)
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(0)
                     Dim cores As Color() = Nothing, trocado As String = Nothing, desfeito As String = Nothing
                     AoAbrir(Of codigo)(Sub(c)
                                            Esperar()
                                            c.txtLinguagem.Text = "ADVPL"
                                            ' The language is switched to ADVPL before the text is
                                            ' set. The colours read next are expected from its
                                            ' rules: comment green, xfilial blue, the string
                                            ' brown, a bracket black.
                                            c.fastCodigo.Text = "User Function Teste() // comentario" & vbLf & "xfilial(""SA1"")"
                                            cores = {Cor(c.fastCodigo, "comentario"), Cor(c.fastCodigo, "xfilial"), Cor(c.fastCodigo, """SA1"""), Cor(c.fastCodigo, "(")}

                                            AoAbrir(Of FastColoredTextBoxNS.LocalizarForm)(Sub(d)
                                                                 ' The dialog's first text box takes the search term
                                                                 ' and the second takes the replacement.
                                                                 Dim caixas = d.Controls.OfType(Of TextBox).ToList()
                                                                 ' The lower-case "teste" still replaces "Teste", so
                                                                 ' replace-all ignores case here.
                                                                 caixas(0).Text = "teste"
                                                                 caixas(1).Text = "Principal"
                                                                 d.Controls.OfType(Of Button).Single(Function(b) b.Text = "Substituir todos").PerformClick()
                                                                 d.Close()
                                                             End Sub)
                                            ' Opens the find-and-replace dialog that the handler
                                            ' above drives.
                                            c.ToolStripButton4.PerformClick()
                                            Esperar()
                                            trocado = c.fastCodigo.Text
                                            ' Undo brings the old name back.
                                            c.ToolStripButton1.PerformClick()
                                            desfeito = c.fastCodigo.Text

                                            EscolherArquivo(html)
                                            ' Exports the code as HTML to the chosen file; the
                                            ' comment keeps its green italic style, and its space
                                            ' becomes &nbsp;.
                                            c.ToolStripButton13.PerformClick()
                                            ' Cleared so that closing does not ask to save.
                                            c.Asterisco.Text = ""
                                            c.Close()
                                        End Sub)
                     f.EditarCodigo.PerformClick()
                     Assert.Equal({Color.Green.ToArgb(), Color.Blue.ToArgb(), Color.Brown.ToArgb(), Color.Black.ToArgb()}, cores.Select(Function(x) x.ToArgb()).ToArray())
                     Assert.Equal("User Function Principal() // comentario" & vbLf & "xfilial(""SA1"")", trocado)
                     Assert.Contains("Teste", desfeito)
                     Dim pagina = File.ReadAllText(html)
                     Assert.StartsWith("<html>", pagina)
                     Assert.Contains("<span style=""color:Green;font-style:italic;"">//&nbsp;comentario</span>", pagina)
                 End Sub)
    End Sub

    <Fact>
    Public Sub FecharComAlteracaoPerguntaESalvaEImprime()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(0)
                     Dim titulos As New List(Of String)
                     Responder(DialogResult.Yes, DialogResult.Yes)
                     AoAbrir(Of codigo)(Sub(c)
                                            Esperar()
                                            ' Both print buttons must open a preview whose
                                            ' document is named after the snippet's title.
                                            For Each botao In {c.ToolStripButton14, c.ToolStripButton17}
                                                AoAbrir(Of PrintPreviewDialog)(Sub(v)
                                                                                   titulos.Add(v.Document.DocumentName)
                                                                                   v.Close()
                                                                               End Sub)
                                                botao.PerformClick()
                                            Next
                                            ' Changing the text after printing makes closing ask
                                            ' whether to save.
                                            c.fastCodigo.Text = "$db = new PDO($dsn, $usuario);"
                                            c.Close()
                                        End Sub)
                     f.EditarCodigo.PerformClick()
                     Assert.Equal({"Conexao", "Conexao"}, titulos)
                     Assert.Equal("Salvar?: Foi identificado que houve modificação no texto, deseja salvar?", Mensagens(0))
                     ' Answering Yes stores the new code in the database.
                     Assert.Equal("$db = new PDO($dsn, $usuario);", Consulta("select codigofonte from codigos where id = 2").Rows(0)(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub BlocoDeAnotacoesSalvaListaAbreProcuraEExclui()
        NaJanela(Sub()
                     ' The file is deleted first, so the save cannot reuse a file left by an
                     ' earlier run.
                     Dim nota = Path.Combine(Path.GetTempPath(), "reuniao.bda")
                     File.Delete(nota)
                     Dim f = AbrirPrincipal()
                     SaveSetting(Application.ProductName, "Opcoes", "Autor", "Bia")
                     f.RibbonButton14.PerformClick()
                     ' The notepad opened by the ribbon button is the project's default form
                     ' instance.
                     Dim b = My.MyProject.Forms.blocodeanotacao
                     Assert.True(b.Visible)
                     b.rtbBloco.Text = "Lembrete da reuniao de sexta"
                     ' Two OK answers are supplied, though the first save shows only one notice,
                     ' as the single-message check confirms.
                     Responder(DialogResult.OK, DialogResult.OK)
                     EscolherArquivo(nota)
                     b.ToolStripButton9.PerformClick()
                     Esperar()
                     Assert.Equal("Aviso: O arquivo foi salvo!", Mensagens.Single())
                     Assert.True(File.Exists(nota))
                     ' The list row shows the id 1, the full path and the author taken from the
                     ' setting.
                     Assert.Equal({"1", nota, "Bia"}, b.lvDetalhes.Items(0).SubItems.Cast(Of ListViewItem.ListViewSubItem).Take(3).Select(Function(s) s.Text).ToArray())

                     ' Clears the editor; the double-click then reloads the note from its file and
                     ' shows its id.
                     b.ToolStripButton7.PerformClick()
                     Assert.Equal("", b.rtbBloco.Text)
                     b.lvDetalhes.Items(0).Focused = True
                     Disparar(b.lvDetalhes, "OnDoubleClick", EventArgs.Empty)
                     Assert.Equal("Lembrete da reuniao de sexta", b.rtbBloco.Text)
                     Assert.Equal("1", b.lblID.Text)

                     ' Selects "Lembrete", the first 8 characters, and makes it bold.
                     b.rtbBloco.Select(0, 8)
                     b.ToolStripButton3.PerformClick()
                     Assert.True(b.rtbBloco.SelectionFont.Bold)
                     b.txtProcurar.Text = "a"
                     ' Each F3 goes to the next match of "a": first index 10, in "da", then index
                     ' 17, in "reuniao".
                     Disparar(b.rtbBloco, "OnKeyDown", New KeyEventArgs(Keys.F3))
                     Disparar(b.rtbBloco, "OnKeyDown", New KeyEventArgs(Keys.F3))
                     Assert.Equal(17, b.rtbBloco.SelectionStart)
                     Assert.Equal("Lembrete da reuniao de sexta", b.rtbBloco.Text)
                     ' Only the current match is painted red; the earlier match at index 10 is
                     ' black again, and the text itself is unchanged.
                     Assert.Equal({Color.Black.ToArgb(), Color.Red.ToArgb()}, {Cor(b.rtbBloco, "a r").ToArgb(), Cor(b.rtbBloco, "ao").ToArgb()})
                     b.txtProcurar.Text = "sexta"
                     Disparar(b.rtbBloco, "OnKeyDown", New KeyEventArgs(Keys.F3))
                     Assert.Equal("sexta", b.rtbBloco.SelectedText)

                     Responder(DialogResult.OK)
                     b.ToolStripButton9.PerformClick()
                     Esperar()
                     ' Saving a note that is already registered updates it instead of adding a
                     ' row.
                     Assert.Equal(1L, Consulta("select count(*) from blocodenotas").Rows(0)(0))
                     ' The file is written as rich text.
                     Assert.StartsWith("{\rtf", File.ReadAllText(nota))

                     Dim pagina As String = Nothing
                     AoAbrir(Of Imprimir)(Sub(i)
                                              pagina = i.wbNote.DocumentText
                                              i.Close()
                                          End Sub)
                     b.ToolStripButton8.PerformClick()
                     ' The printed HTML keeps the bold of the first word.
                     Assert.Contains("font-weight:bold;"">Lembrete</span>", pagina)

                     b.lvDetalhes.Items(0).Focused = True
                     Responder(DialogResult.Yes, DialogResult.OK)
                     b.ToolStripButton12.PerformClick()
                     Esperar()
                     ' Deleting removes the file, the list entry and the table row.
                     Assert.False(File.Exists(nota))
                     Assert.Equal(0, b.lvDetalhes.Items.Count)
                     Assert.Equal(0L, Consulta("select count(*) from blocodenotas").Rows(0)(0))
                 End Sub)
    End Sub

    <Fact>
    Public Sub NotaAbertaDoDiscoERegistradaUmaVez()
        NaJanela(Sub()
                     Dim nota = Path.Combine(Path.GetTempPath(), "do-disco.bda")
                     ' A note is written as rich text outside the program, to be opened from disk.
                     Using caixa As New RichTextBox() With {.Text = "Nota escrita fora"}
                         caixa.SaveFile(nota, RichTextBoxStreamType.RichText)
                     End Using
                     Dim f = AbrirPrincipal()
                     f.RibbonButton14.PerformClick()
                     Dim b = My.MyProject.Forms.blocodeanotacao
                     EscolherArquivo(nota)
                     b.ToolStripButton10.PerformClick()
                     Assert.Equal("Nota escrita fora", b.rtbBloco.Text)
                     ' Saving twice appends " 1" and then " 2", each time to the same file.
                     For Each vez In {1, 2}
                         b.rtbBloco.AppendText(" " & vez)
                         Responder(DialogResult.OK)
                         b.ToolStripButton9.PerformClick()
                         Esperar()
                     Next
                     ' The id label reads "gravado" and the table has one row, so a note first
                     ' opened from disk is registered only once.
                     Assert.Equal("gravado", b.lblID.Text)
                     Assert.Equal(1L, Consulta("select count(*) from blocodenotas").Rows(0)(0))
                     EscolherArquivo(nota)
                     b.ToolStripButton10.PerformClick()
                     ' Reopening the file gives both additions.
                     Assert.Equal("Nota escrita fora 1 2", b.rtbBloco.Text)

                     ' Deleting another entry keeps the open note; a file that is not rich text leaves its path alone.
                     Dim outra = Path.Combine(Path.GetTempPath(), "outra.bda"), ruim = Path.Combine(Path.GetTempPath(), "ruim.bda")
                     File.WriteAllText(outra, "{\rtf1 outra}")
                     File.WriteAllText(ruim, "{\rtf1 abc \'zz}")
                     ' The rows are inserted directly; ToolStripButton11 reloads the list so that
                     ' they appear.
                     Executar("insert into blocodenotas (arquivo, autor) values ('" & outra & "', ''); insert into blocodenotas (arquivo, autor) values ('" & ruim & "', '')")
                     b.ToolStripButton11.PerformClick()
                     b.lvDetalhes.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = outra).Focused = True
                     Responder(DialogResult.Yes, DialogResult.OK)
                     b.ToolStripButton12.PerformClick()
                     Esperar()
                     ' Deleting the other note leaves the open text untouched.
                     Assert.Equal("Nota escrita fora 1 2", b.rtbBloco.Text)
                     ' OK for the notice expected when the bad file is opened.
                     Responder(DialogResult.OK)
                     EscolherArquivo(ruim)
                     b.ToolStripButton10.PerformClick()
                     ' The open file's path stays that of the current note.
                     Assert.Equal(nota, b.lblArquivo.Text)
                     Assert.Equal("Nota escrita fora 1 2", b.rtbBloco.Text)
                     b.lvDetalhes.Items.Cast(Of ListViewItem).Single(Function(i) i.SubItems(1).Text = ruim).Focused = True
                     Responder(DialogResult.OK)
                     Disparar(b.lvDetalhes, "OnDoubleClick", EventArgs.Empty)
                     Assert.Equal(nota, b.lblArquivo.Text)
                     ' Opening the bad file from the list also keeps the path, but it clears the
                     ' id label.
                     Assert.Equal("", b.lblID.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Crypto_TextoAcentuadoVoltaInteiro()
        ' A round trip with the same key must return the accented text unchanged.
        Assert.Equal("Função ação", Crypto.Decrypt(Crypto.Encrypt("Função ação", "chave"), "chave"))
    End Sub

End Class
