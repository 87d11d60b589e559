' Lists the categories for the language in txtLinguagem from an Access database, then moves the
' record whose id is in txtCodigo into the category the user picks. ListaCategorias runs on load,
' so txtLinguagem must already hold the language by then. Button1 reads the selected category id
' back from the list, asks for confirmation, updates the codigos row and then clicks the principal
' form's refresh menu item so that form reloads.
Imports System.Data.OleDb

Public Class moverpara
    ''' <summary>
    ''' Jet 4.0 provider pointing at basedeconhecimento.mdb in the application's startup folder.
    ''' </summary>
    Dim strconn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb"
    Dim conn As OleDbConnection
    Dim da As OleDbDataAdapter
    ''' <summary>
    ''' Shared across clicks; its connection string is reassigned and it is closed after each update
    ''' or error.
    ''' </summary>
    Dim conect_banco As New OleDbConnection
    Dim ds As New DataSet
    Dim ds2 As New DataSet
    Dim dr As DataRow
    Dim dt As New DataTable

    Private Sub moverpara_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ListaCategorias()
    End Sub

    Public Sub ListaCategorias()

        Dim conexao As New OleDbConnection
        Dim tabela As New DataSet

        Try

            conexao.ConnectionString = strconn
            conexao.Open()

            ' Jet matches ? placeholders by position, so parameter names are ignored and only the
            ' order added counts.
            Dim sql As String = "Select * from categorias where linguagem=? order by id"
            Dim comando As New OleDbCommand(sql, conexao)
            comando.Parameters.AddWithValue("@linguagem", txtLinguagem.Text)
            Dim adaptador As New OleDbDataAdapter(comando)
            tabela = New DataSet()
            adaptador.Fill(tabela)
            Dim i As Integer
            ' Cleared first so a repeated call does not duplicate rows.
            lvCategorias.Items.Clear()


            For i = 0 To tabela.Tables(0).Rows.Count - 1

                Dim idCat As String
                Dim nomeCategoria As String

                idCat = tabela.Tables(0).Rows(i).Item("id").ToString
                nomeCategoria = tabela.Tables(0).Rows(i).Item("categoria").ToString
                Dim itens As New ListViewItem


                ' The id becomes the item's own text, which Button1 reads back as SubItems(0).
                itens.Text = idCat
                lvCategorias.Items.Add(itens)
                itens.SubItems.Add(nomeCategoria)


            Next i


            conexao.Close()


        Catch ex As Exception
            MsgBox("Erro : " & ex.Message)
            conexao.Close()
        End Try


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim idcategoria As Integer = 0


        If lvCategorias.SelectedItems.Count = 0 Then
            MsgBox("Selecione a categoria!")
            Exit Sub
        Else
            ' The id text is implicitly converted to Integer.
            idcategoria = lvCategorias.SelectedItems(0).SubItems.Item(0).Text
        End If

        Try
            If MsgBox("Deseja mover para esta categoria?", vbQuestion + vbYesNo, "Mover") = vbYes Then
                conect_banco.ConnectionString = strconn
                conect_banco.Open()

                ' The two ? markers bind linguagem and then id, in the order the parameters are
                ' added below.
                Dim sql As String = "update codigos set idcategoria = " & idcategoria & ", linguagem = ? where id=?"
                Dim comando As New OleDbCommand(sql, conect_banco)
                comando.Parameters.AddWithValue("@linguagem", txtLinguagem.Text)
                comando.Parameters.AddWithValue("@id", CInt(txtCodigo.Text))
                Dim dta As New OleDbDataAdapter(comando)
                ' Fill runs the update statement; ds is reset afterwards.
                dta.Fill(ds)

                ds.Reset()
                conect_banco.Close()

                principal.AtualizarToolStripMenuItem.PerformClick()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            conect_banco.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Up or Down arrows move focus to the category list.
    ''' </summary>
    Private Sub txtTitulo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtTitulo.KeyDown
        If e.KeyCode = Keys.Up Then

            lvCategorias.Focus()

        ElseIf e.KeyCode = Keys.Down Then
            lvCategorias.Focus()

        End If
    End Sub
End Class
