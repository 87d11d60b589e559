Imports System.IO

''' <summary>The settings dialog and the compiler console, as the program opens them.</summary>
<Collection("programa")>
Public Class ConfiguracoesTests

    ''' <summary>
    ''' Each of the four orb entries opens the settings dialog. The handler records the title and
    ''' the names of the visible panels, then cancels.
    ''' </summary>
    <Fact>
    Public Sub CadaEntradaDoOrbAbreSeuPainelEOkGuarda()
        NaJanela(Sub()
                     Dim f = AbrirPrincipal(Exemplo())
                     Dim paineis As New List(Of String)
                     For Each entrada In {f.RibbonOrbMenuItem10, f.RibbonOrbMenuItem11, f.RibbonOrbMenuItem12, f.RibbonOrbMenuItem13}
                         ' AoAbrir's 50 ms timer is armed before the click so that it finds the
                         ' dialog once it shows. The assertion after the loop relies on each click
                         ' returning only after the dialog has closed.
                         AoAbrir(Of configuracoes)(Sub(c)
                                                       Dim visiveis = {c.Panel5, c.Panel7, c.Panel9, c.Panel11}.Where(Function(p) p.Visible)
                                                       paineis.Add(c.lblTitulo.Text & "=" & String.Join(",", visiveis.Select(Function(p) p.Name)))
                                                       c.cmdCancelar.PerformClick()
                                                   End Sub)
                         entrada.PerformClick()
                     Next
                     ' Exactly one panel shows per entry. For example, the third entry gives
                     ' "Impressão=Panel9".
                     Assert.Equal({"Informações Gerais=Panel5", "Importar / Exportar=Panel7", "Impressão=Panel9", "Opções=Panel11"}, paineis)

                     ' Cancel must discard the typed author. AbrirPrincipal blanked the setting,
                     ' so it reads back empty.
                     AoAbrir(Of configuracoes)(Sub(c)
                                                   c.txtAutor.Text = "Caio"
                                                   c.cmdCancelar.PerformClick()
                                               End Sub)
                     f.RibbonOrbMenuItem10.PerformClick()
                     Assert.Equal("", GetSetting(Application.ProductName, "Opcoes", "Autor", ""))

                     ' The dialog is opened from the printing entry, yet OK still stores author
                     ' and language in the Opcoes section read below. chkWeb must already be
                     ' checked on a fresh setup.
                     AoAbrir(Of configuracoes)(Sub(c)
                                                   Assert.True(c.chkWeb.Checked)
                                                   c.chkTexto.Checked = True
                                                   c.txtAutor.Text = "Caio"
                                                   c.txtLinguagem.Text = "SQL"
                                                   c.cmdOk.PerformClick()
                                               End Sub)
                     f.RibbonOrbMenuItem12.PerformClick()
                     Assert.Equal("Caio", GetSetting(Application.ProductName, "Opcoes", "Autor", ""))
                     Assert.Equal("SQL", GetSetting(Application.ProductName, "Opcoes", "Linguagem", ""))

                     ' Choosing PHP fills the tree with the PHP categories. The selected node is
                     ' the first child of the first category, Banco, which holds two seeded
                     ' snippets.
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(0)
                     Dim botoes As String = Nothing
                     ' Both preview buttons' Enabled states are captured as one string, for
                     ' example "True|True", before the preview is closed.
                     AoAbrir(Of preimpressao)(Sub(p)
                                                  botoes = p.Button2.Enabled & "|" & p.Button1.Enabled
                                                  p.Close()
                                              End Sub)
                     f.ImprimirToolStripMenuItem.PerformClick()
                     Assert.Equal("True|True", botoes)
                 End Sub)
    End Sub

    ''' <summary>
    ''' A copy is exported, the categories are emptied, and the copy is imported back.
    ''' </summary>
    <Fact>
    Public Sub ExportaEImportaABaseDeConhecimento()
        NaJanela(Sub()
                     Dim copia = Path.Combine(Path.GetTempPath(), "copia-base.mdb")
                     ' The old copy is deleted first, so File.Exists below proves that this run
                     ' exported it.
                     File.Delete(copia)
                     Dim f = AbrirPrincipal(Exemplo())
                     ' The single OK answers the message box expected from the export. Any further
                     ' box would also get OK, the default once the queue is empty.
                     Responder(DialogResult.OK)
                     AoAbrir(Of configuracoes)(Sub(c)
                                                   ' EscolherArquivo is armed before cmdExportar, so
                                                   ' its timer can type the path into the file dialog's
                                                   ' combo box and press Save while the export waits.
                                                   EscolherArquivo(copia)
                                                   c.cmdExportar.PerformClick()
                                                   c.cmdCancelar.PerformClick()
                                               End Sub)
                     f.RibbonOrbMenuItem11.PerformClick()
                     Assert.True(File.Exists(copia))

                     ' The rows are deleted behind the program's back. Setting the language again
                     ' makes the tree reload, and it shows no nodes.
                     Executar("delete from categorias")
                     f.txtTipoLinguagem.Text = "PHP"
                     Assert.Equal(0, f.tvCategorias.Nodes.Count)
                     ' Yes answers the import's first box and OK its second. That second text is
                     ' Mensagens(1), since Responder cleared the list.
                     Responder(DialogResult.Yes, DialogResult.OK)
                     AoAbrir(Of configuracoes)(Sub(c)
                                                   ' The path is typed straight into the field, so no
                                                   ' file dialog opens during the import.
                                                   c.txtArquivoImportar.Text = copia
                                                   c.cmdImportar.PerformClick()
                                                   c.cmdCancelar.PerformClick()
                                               End Sub)
                     f.RibbonOrbMenuItem11.PerformClick()
                     Assert.Equal("Aviso: Base de conhecimento importada com sucesso!", Mensagens(1))
                     ' All three seeded categories return. The tree lists only the two whose
                     ' language is PHP.
                     Assert.Equal(3L, Consulta("select count(*) from categorias").Rows(0)(0))
                     Assert.Equal({"Banco", "Vazia"}, f.tvCategorias.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                 End Sub)
    End Sub

    <Fact>
    Public Sub ConsoleCompilaMostraErrosEExecuta()
        NaJanela(Sub()
                     ' The compiler sits off PATH, and the program runs from another current folder.
                     Dim compilador = Path.Combine(Path.GetTempPath(), "meu compilador", "compilar")
                     ' The wrapper forwards every argument to g++. It lives in a folder whose name
                     ' has a space and is made executable with chmod.
                     Directory.CreateDirectory(Path.GetDirectoryName(compilador))
                     File.WriteAllText(compilador, "#!/bin/sh" & vbLf & "exec g++ ""$@""" & vbLf)
                     Diagnostics.Process.Start("chmod", "+x """ & compilador & """").WaitForExit()
                     ' "outra" becomes the current folder during the run. "atual" keeps the
                     ' previous one for the Finally block.
                     Dim atual = Environment.CurrentDirectory, outra = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "console-atual")).FullName
                     Dim saida = Path.Combine(outra, "saida.txt")
                     File.Delete(saida)
                     ' The previous build in Pasta is removed, so the wait loop below ends only on
                     ' this run's compile.
                     File.Delete(Path.Combine(Pasta, "programa"))
                     Dim f = AbrirPrincipal(Exemplo())
                     f.txtTipoLinguagem.Text = "PHP"
                     f.tvCategorias.SelectedNode = f.tvCategorias.Nodes(0).Nodes(0)
                     Dim console As String = Nothing, erro As String = Nothing, voltou As String = Nothing, recusa As String = Nothing
                     ' This OK answers the refusal shown when no compiler is set. Single() then
                     ' demands exactly one recorded box.
                     Responder(DialogResult.OK)
                     AoAbrir(Of codigo)(Sub(c)
                                            ' Waiting lets the codigo form finish loading before
                                            ' its button is forced on and clicked.
                                            Esperar()
                                            c.ToolStripButton19.Enabled = True
                                            c.ToolStripButton19.PerformClick()
                                            recusa = Mensagens.Single()
                                            ' Only after the refusal are the compiler path stored
                                            ' and the current folder switched, so the next click
                                            ' opens the console.
                                            SaveSetting(Application.ProductName, "Compilador", "Executavel", compilador)
                                            Environment.CurrentDirectory = outra
                                            ' The program writes "ola" to a relative path, so the
                                            ' file lands in the current folder, "outra", not in
                                            ' Pasta.
                                            c.fastCodigo.Text = "#include <fstream>" & vbLf & "int main() { std::ofstream(""saida.txt"") << ""ola""; }"
                                            AoAbrir(Of formConsole)(Sub(k)
                                                                        ' F5 compiles. The loop waits up to 60 s for
                                                                        ' "programa" to appear in Pasta, then 1.5 s more for
                                                                        ' the output text.
                                                                        Disparar(k.fastCodigo, "OnKeyDown", New KeyEventArgs(Keys.F5))
                                                                        Dim fim = Date.Now.AddSeconds(60)
                                                                        While Not File.Exists(Path.Combine(Pasta, "programa")) AndAlso Date.Now < fim
                                                                            Esperar(100)
                                                                        End While
                                                                        Esperar(1500)
                                                                        console = k.OutputTextBox.Text
                                                                        ' F10 runs the build. saida.txt appearing in "outra"
                                                                        ' shows that the program ran from the current
                                                                        ' folder.
                                                                        Disparar(k.fastCodigo, "OnKeyDown", New KeyEventArgs(Keys.F10))
                                                                        fim = Date.Now.AddSeconds(20)
                                                                        While Not File.Exists(saida) AndAlso Date.Now < fim
                                                                            Esperar(100)
                                                                        End While
                                                                        ' The undeclared x must yield a compiler error
                                                                        ' naming programa.cpp. The loop polls up to 60 s for
                                                                        ' "error".
                                                                        k.fastCodigo.Text = "int main() { return x; }"
                                                                        k.ExecuteButton.PerformClick()
                                                                        fim = Date.Now.AddSeconds(60)
                                                                        While Not k.OutputTextBox.Text.Contains("error") AndAlso Date.Now < fim
                                                                            Esperar(100)
                                                                        End While
                                                                        erro = k.OutputTextBox.Text
                                                                        ' This OK answers the box that ToolStripButton6
                                                                        ' raises. The later check on "voltou" expects the
                                                                        ' console's last code back in the codigo editor.
                                                                        Responder(DialogResult.OK)
                                                                        k.ToolStripButton6.PerformClick()
                                                                        k.Close()
                                                                    End Sub)
                                            c.ToolStripButton19.PerformClick()
                                            voltou = c.fastCodigo.Text
                                            c.Asterisco.Text = ""
                                            c.Close()
                                        End Sub)
                     ' Finally restores the current folder even if the click throws, because the
                     ' tests share one process.
                     Try
                         f.EditarCodigo.PerformClick()
                     Finally
                         Environment.CurrentDirectory = atual
                     End Try
                     ' These assertions check values captured inside the dialogs, after all of
                     ' them have closed.
                     Assert.Equal("ola", File.ReadAllText(saida))
                     Assert.DoesNotContain("Erro:", console)
                     Assert.Contains("Erro: programa.cpp", erro)
                     Assert.Contains("was not declared", erro)
                     Assert.Equal("int main() { return x; }", voltou)
                     Assert.StartsWith("Atenção: Verifique se o executável do compilador foi informado", recusa)
                 End Sub)
    End Sub

End Class
