Imports System.Data.OleDb

''' <summary>
''' Load reads lblAcao ("Novo" or "Editar") and, when editing, txtCategoria and txtCodigo, so these
''' must be filled before the form is shown.
''' </summary>
Public Class categoria
    ''' <summary>
    ''' The OK and timer handlers share this connection, and each closes it on both the success and
    ''' the error path, so its connection string can be set again before the next open.
    ''' </summary>
    Private conect_banco As New OleDbConnection

    Dim ds As New DataSet
    Dim dr As DataRow
    Dim dt As New DataTable
    ''' <summary>
    ''' The database file is expected in the application's startup folder.
    ''' </summary>
    Dim strconn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Application.StartupPath & "\basedeconhecimento.mdb"
    Dim conn As OleDb.OleDbConnection
    Dim da As OleDb.OleDbDataAdapter


    Private Sub cmdCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancelar.Click
        Me.Close()
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        If txtCategoria.Text = "" Then
            MsgBox("Digite a categoria!", vbInformation, "Aviso")
            txtCategoria.Focus()
            Exit Sub
        End If

        conect_banco.ConnectionString = strconn
        ' Inicia codigo SOMENTE 
        ' para INSERT
        If lblAcao.Text = "Novo" And txtCodigo.Text = "" Then
            Try
                conect_banco.Open()
                ' OleDb binds ? placeholders by position, so parameters must be added in
                ' question-mark order; their names do not matter.
                Dim strinsert As String = "insert into categorias (categoria,linguagem) values (?,?)"
                Dim da As New OleDbDataAdapter(strinsert, conect_banco)
                da.SelectCommand.Parameters.AddWithValue("@categoria", txtCategoria.Text)
                da.SelectCommand.Parameters.AddWithValue("@linguagem", txtLinguagem.Text)
                ' Fill runs the command text; the statement returns no rows, and Reset then
                ' empties ds.
                da.Fill(ds)
                ds.Reset()
                conect_banco.Close()
                MsgBox("Categoria incluida com sucesso!", vbInformation, "Aviso")
                ' Clicking the main form's menu item refreshes its view after the change.
                principal.AtualizarToolStripMenuItem.PerformClick()
                Me.Close()
            Catch ex As Exception
                MsgBox("Erro: " + ex.Source + "|" + ex.Message)
                conect_banco.Close()
            End Try
        Else
            Try
                conect_banco.Open()
                Dim strAlterar As String = "update categorias set categoria = ?,linguagem = ? where id=?"
                Dim da As New OleDbDataAdapter(strAlterar, conect_banco)
                da.SelectCommand.Parameters.AddWithValue("@categoria", txtCategoria.Text)
                da.SelectCommand.Parameters.AddWithValue("@linguagem", txtLinguagem.Text)
                ' CInt throws on text such as "" or "abc", and the Catch below reports it.
                da.SelectCommand.Parameters.AddWithValue("@id", CInt(txtCodigo.Text))
                da.Fill(ds)
                ds.Reset()
                conect_banco.Close()
                MsgBox("Categoria alterada com sucesso!", vbInformation, "Aviso")
                principal.AtualizarToolStripMenuItem.PerformClick()
                Me.Close()
            Catch ex As Exception
                MsgBox("Erro: " + ex.Source + "|" + ex.Message)
                conect_banco.Close()
            End Try
        End If
    End Sub

    Private Sub categoria_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If txtCategoria.Text = "" And lblAcao.Text = "Editar" Then
            MsgBox("Categoria não informada!", vbInformation, "Aviso")
            Me.Close()
        End If
        If txtCategoria.Text <> "" And lblAcao.Text = "Editar" Then
            ' Enabling the timer defers the lookup to its first tick, after Load has finished.
            Timer1.Enabled = True
        End If
        AcceptButton = cmdOk

        ListaLinguagens()

        ' This runs after the combo list is filled, so the main form's language is the default;
        ' when editing, the timer tick later replaces it with the stored language.
        txtLinguagem.Text = principal.txtTipoLinguagem.Text
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first so the lookup runs only once.
        Timer1.Enabled = False
        Try
            conect_banco.ConnectionString = strconn
            conect_banco.Open()
            Dim strquery As String = "select * from categorias where id = ?"
            Dim adp As New OleDbDataAdapter(strquery, conect_banco)
            ' Val yields 0 for non-numeric text, so an empty code queries id 0 instead of
            ' throwing, and "12abc" gives 12.
            adp.SelectCommand.Parameters.AddWithValue("@id", CInt(Val(txtCodigo.Text)))
            ' Reset drops earlier tables, so Tables(0) is this result.
            ds.Reset() : adp.Fill(ds)
            dt = ds.Tables(0)

            ' Each matching row overwrites the boxes, so the last row wins, and no match leaves
            ' them unchanged.
            For Each dr In dt.Rows
                txtCodigo.Text = dr.Item("id")
                txtLinguagem.Text = dr.Item("linguagem")
            Next
            conect_banco.Close()
        Catch ex As Exception
            MsgBox("Erro: " + ex.Source + "|" + ex.Message)
            conect_banco.Close()
        End Try
    End Sub

    Public Sub ListaLinguagens()
        Dim dt As New DataTable
        Dim pk(0) As DataColumn

        Try
            conn = New System.Data.OleDb.OleDbConnection(strconn)
            da = New OleDb.OleDbDataAdapter("Select * from linguagens order by linguagem", conn)
            dt.Clear()
            ' Fill opens the closed connection itself and closes it again when done.
            da.Fill(dt)
            pk(0) = dt.Columns("id")
            dt.PrimaryKey = pk
            conn.Close()

            ' Clearing first keeps repeated calls from duplicating the entries.
            txtLinguagem.Items.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                txtLinguagem.Items.Add(dt.Rows(i)("linguagem"))
            Next i
        Catch ex As Exception
            MsgBox("Erro : " + ex.Message)
        End Try

    End Sub

    Private Sub txtCategoria_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCategoria.KeyDown
        ' Both Up and Down move focus from the category box to the language box.
        If e.KeyCode = Keys.Up Then
            txtLinguagem.Focus()
        ElseIf e.KeyCode = Keys.Down Then
            txtLinguagem.Focus()
        End If
    End Sub
End Class
