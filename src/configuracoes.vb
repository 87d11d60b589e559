Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The settings the rest of the program reads through GetSetting, in four panels: general
''' information, import/export, printing and options. OK saves them; Cancel leaves them as they were.
''' </summary>
Public Class configuracoes

    ''' <summary>
    ''' The database file is always expected in the program's own folder, and import and export copy
    ''' to and from this path.
    ''' </summary>
    Dim BancoDados As String = Application.StartupPath & "\basedeconhecimento.mdb"
    ''' <summary>
    ''' The Jet 4.0 OLE DB provider opens the .mdb file directly.
    ''' </summary>
    Dim strconn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & BancoDados

    ''' <summary>
    ''' VisibleChanged fires both when the dialog is shown and when it is hidden. Reloading every
    ''' field on each show discards edits left by a cancelled visit, so the boxes always start from
    ''' the saved values.
    ''' </summary>
    Private Sub configuracoes_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Nothing is reloaded on hide, so a hidden dialog keeps its last contents until shown
        ' again.
        If Not Me.Visible Then Exit Sub

        ' The lists are filled before the saved choices are put in the boxes, so a saved language
        ' or type can match one of the items.
        Lista(txtLinguagem, "Select * from linguagens order by linguagem", "linguagem")
        Lista(txtTipo, "Select * from tipos", "tipo")

        txtAutor.Text = GetSetting(Application.ProductName, "Opcoes", "Autor", "")
        ' Booleans are stored as the strings "True" and "False" by cmdOk_Click, which CBool reads
        ' back; the default is passed as a string for the same reason.
        chkWeb.Checked = CBool(GetSetting(Application.ProductName, "Impressao", "web", CStr(True)))
        chkTexto.Checked = CBool(GetSetting(Application.ProductName, "Impressao", "texto", CStr(False)))
        txtFonte.Text = GetSetting(Application.ProductName, "Opcoes", "Fonte", "Courier New")
        txtTamanho.Text = GetSetting(Application.ProductName, "Opcoes", "Tamanho", "9")
        txtFonteNote.Text = GetSetting(Application.ProductName, "Opcoes", "FonteNote", "Arial")
        txtTamanhoNote.Text = GetSetting(Application.ProductName, "Opcoes", "TamanhoNote", "8")
        txtLinguagem.Text = GetSetting(Application.ProductName, "Opcoes", "Linguagem", "")
        txtTipo.Text = GetSetting(Application.ProductName, "Opcoes", "Tipo", "")
        chkMinimizarX.Checked = CBool(GetSetting(Application.ProductName, "Opcoes", "MinimizarX", CStr(False)))
        chkMinimizar.Checked = CBool(GetSetting(Application.ProductName, "Opcoes", "Minimizar", CStr(False)))
        chkInicializar.Checked = CBool(GetSetting(Application.ProductName, "Opcoes", "Inicializar", CStr(False)))
        chkIniciar.Checked = CBool(GetSetting(Application.ProductName, "Opcoes", "Iniciar", CStr(False)))
        ' Default "-c" and "-o" apply only while nothing has been saved under the Compilador
        ' section.
        txtExecutavel.Text = GetSetting(Application.ProductName, "Compilador", "Executavel", "")
        txtCompilador.Text = GetSetting(Application.ProductName, "Compilador", "Compilador", "-c")
        txtObjeto.Text = GetSetting(Application.ProductName, "Compilador", "Objeto", "-o")
    End Sub

    ''' <summary>Fills a combo from one column of a table; the empty first item means no default.</summary>
    Private Sub Lista(ByVal combo As ComboBox, ByVal sql As String, ByVal coluna As String)
        ' A fresh table per call, so rows from one query never mix into another combo.
        Dim tabela As New DataTable
        Try
            ' Fill opens the connection itself when it is closed and closes it again afterwards,
            ' so no explicit Open or Close is needed here.
            Dim da As New OleDbDataAdapter(sql, New OleDbConnection(strconn))
            da.Fill(tabela)
            ' Clearing happens only after a successful Fill, so a failed query leaves the combo's
            ' previous items in place.
            combo.Items.Clear()
            ' The empty first item lets the user pick no default; it saves as an empty string, the
            ' same as the GetSetting default.
            combo.Items.Add("")
            For Each linha As DataRow In tabela.Rows
                combo.Items.Add(linha(coluna))
            Next
        Catch ex As Exception
            ' Any failure, such as a missing database file or table, is only reported; the dialog
            ' still opens with whatever the combo held.
            MsgBox("Erro : " & ex.Message)
        End Try
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' Both sizes must pass before anything is written, e.g. "9" passes while "9pt" or an empty
        ' box stops the save; principal later reads these values as numbers.
        If Not IsNumeric(txtTamanho.Text) Or Not IsNumeric(txtTamanhoNote.Text) Then
            MsgBox("Informe o tamanho das fontes em números!", MsgBoxStyle.Information, "Aviso")
            txtTamanho.Focus()
            Exit Sub
        End If

        ' SaveSetting writes under the current user's VB and VBA Program Settings key for the
        ' product name, the same place GetSetting reads from in every form.
        SaveSetting(Application.ProductName, "Opcoes", "Autor", txtAutor.Text)
        SaveSetting(Application.ProductName, "Impressao", "web", CStr(chkWeb.Checked))
        SaveSetting(Application.ProductName, "Impressao", "texto", CStr(chkTexto.Checked))
        SaveSetting(Application.ProductName, "Opcoes", "Fonte", txtFonte.Text)
        SaveSetting(Application.ProductName, "Opcoes", "Tamanho", txtTamanho.Text)
        SaveSetting(Application.ProductName, "Opcoes", "FonteNote", txtFonteNote.Text)
        SaveSetting(Application.ProductName, "Opcoes", "TamanhoNote", txtTamanhoNote.Text)
        SaveSetting(Application.ProductName, "Opcoes", "Linguagem", txtLinguagem.Text)
        SaveSetting(Application.ProductName, "Opcoes", "Tipo", txtTipo.Text)
        SaveSetting(Application.ProductName, "Opcoes", "MinimizarX", CStr(chkMinimizarX.Checked))
        SaveSetting(Application.ProductName, "Opcoes", "Minimizar", CStr(chkMinimizar.Checked))
        SaveSetting(Application.ProductName, "Opcoes", "Inicializar", CStr(chkInicializar.Checked))
        SaveSetting(Application.ProductName, "Opcoes", "Iniciar", CStr(chkIniciar.Checked))
        SaveSetting(Application.ProductName, "Compilador", "Executavel", txtExecutavel.Text)
        SaveSetting(Application.ProductName, "Compilador", "Compilador", txtCompilador.Text)
        SaveSetting(Application.ProductName, "Compilador", "Objeto", txtObjeto.Text)

        ' Setting DialogResult lets a caller that used ShowDialog tell a save from a cancel.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        ' Closing a modal dialog without setting DialogResult leaves it as Cancel, and nothing is
        ' saved.
        Me.Close()
    End Sub

    Private Sub cmdProcurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcurar.Click
        Dim abrir As New OpenFileDialog
        ' Only .mdb files are offered, matching the format of the program's own database.
        abrir.Filter = "Base de Conhecimento|*.mdb"
        If abrir.ShowDialog = DialogResult.OK Then
            txtArquivoImportar.Text = abrir.FileName
        End If
    End Sub

    ''' <summary>Replaces the program's database with the chosen file, then reloads the tree.</summary>
    Private Sub cmdImportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImportar.Click
        ' An empty or wrong path fails here before the user is asked anything.
        If ExisteArquivo(txtArquivoImportar.Text) = False Then
            MsgBox("Arquivo não encontrado!", MsgBoxStyle.Information, "Aviso")
            txtArquivoImportar.Focus()
            Exit Sub
        End If

        ' The current database is only overwritten after an explicit Yes.
        If MsgBox("A base de conhecimento atual será substituída por " & txtArquivoImportar.Text & "." & vbNewLine & "Deseja continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Importar") = MsgBoxResult.Yes Then
            Try
                ' Overwrite is true, so the current file is replaced in place; if the copy fails,
                ' the exception skips the reload and the success message.
                File.Copy(txtArquivoImportar.Text, BancoDados, True)
                ' Reloads the main window's category tree from the newly copied file, through the
                ' default instance of principal.
                principal.vinculaDadosTreeView()
                MsgBox("Base de conhecimento importada com sucesso!", MsgBoxStyle.Information, "Aviso")
            Catch ex As Exception
                MsgBox("Erro: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub cmdExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExportar.Click
        Dim salvar As New SaveFileDialog
        salvar.Filter = "Base de Conhecimento|*.mdb"
        ' Suggests the database's own file name as the export name.
        salvar.FileName = "basedeconhecimento.mdb"
        If salvar.ShowDialog = DialogResult.OK Then
            Try
                ' Overwrite is true because the save dialog has already asked before replacing an
                ' existing file.
                File.Copy(BancoDados, salvar.FileName, True)
                MsgBox("Base de conhecimento exportada com sucesso!", MsgBoxStyle.Information, "Aviso")
            Catch ex As Exception
                MsgBox("Erro: " & ex.Message)
            End Try
        End If
    End Sub

End Class
