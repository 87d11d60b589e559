' Stand-in for the Jet OLE DB engine behind System.Data.OleDb, which Mono does not implement.
' Written from this program's own calls: the same type names, with only the members the program
' uses, handing the work on to SQLite through Mono.Data.Sqlite. The database is the file named by
' "Data Source=" in the program's connection strings. "?" parameters bind by position; Jet's
' "int identity" column numbers new rows; a "date" column reads back as a Date.
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbException
        Inherits DbException

        Public Sub New(message As String, inner As Exception)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Friend Sqlite As SqliteConnection
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, Sqlite.State)
            End Get
        End Property

        ''' <summary>The file named by Data Source, with Windows' backslashes turned into slashes.</summary>
        Friend Shared Function Arquivo(connectionString As String) As String
            Return Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim().Replace("\", "/")
        End Function

        Public Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("A conexão já está aberta.")
            Try
                Sqlite = New SqliteConnection("Data Source=" & Arquivo(ConnectionString) & ";Version=3;FailIfMissing=True")
                Sqlite.Open()
            Catch ex As SqliteException
                Sqlite = Nothing
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Valores As New List(Of Object)

        ''' <summary>
        ''' Returns the value it was given, unlike System.Data.OleDb, where AddWithValue returns the
        ''' OleDbParameter it creates, so callers here cannot set the parameter's type or size
        ''' afterwards.
        ''' </summary>
        Public Function AddWithValue(parameterName As String, value As Object) As Object
            Valores.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Implements IDisposable

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        ''' <summary>Jet's DDL in SQLite's words: an "int identity" key numbers new rows, Memo is text and a date keeps its text.</summary>
        Private Function Traduzir(sql As String) As String
            If Not Regex.IsMatch(sql, "^\s*CREATE\s+TABLE", RegexOptions.IgnoreCase) Then Return sql
            sql = Regex.Replace(sql, ",\s*CONSTRAINT\s+\[?\w+\]?\s+PRIMARY\s+KEY\s*\(\s*\w+\s*\)", "", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bint\s+identity\b", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "\bMemo\b", "TEXT", RegexOptions.IgnoreCase)
            Return Regex.Replace(sql, "\bdate\b", "DATETEXT", RegexOptions.IgnoreCase)
        End Function

        Friend Function Criar() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then Throw New InvalidOperationException("A conexão não está aberta.")
            Dim cmd As New SqliteCommand(Traduzir(CommandText), Connection.Sqlite)
            For Each valor In Parameters.Valores
                cmd.Parameters.Add(New SqliteParameter() With {.Value = If(valor, DBNull.Value)})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Try
                Using cmd = Criar()
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataSet As DataSet) As Integer
            Dim tabela As DataTable = If(dataSet.Tables.Contains("Table"), dataSet.Tables("Table"), New DataTable("Table"))
            Dim linhas As Integer = Preencher(tabela)
            If tabela.DataSet Is Nothing AndAlso tabela.Columns.Count > 0 Then dataSet.Tables.Add(tabela)
            Return linhas
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Return Preencher(dataTable)
        End Function

        ''' <summary>Runs any statement; when it returns columns, they and their rows go into the table.
        ''' A closed connection is opened and closed again; an open one is left open.</summary>
        Private Function Preencher(tabela As DataTable) As Integer
            Dim conexao As OleDbConnection = SelectCommand.Connection
            Dim abriu As Boolean = conexao.State <> ConnectionState.Open
            If abriu Then conexao.Open()
            Try
                Using cmd = SelectCommand.Criar(), leitor = cmd.ExecuteReader()
                    Dim datas As New List(Of Integer)
                    For i = 0 To leitor.FieldCount - 1
                        Dim nome As String = leitor.GetName(i)
                        If leitor.GetDataTypeName(i).ToUpper = "DATETEXT" Then datas.Add(i)
                        If Not tabela.Columns.Contains(nome) Then
                            tabela.Columns.Add(nome, If(datas.Contains(i), GetType(Date), leitor.GetFieldType(i)))
                        End If
                    Next
                    Dim linhas As Integer = 0
                    While leitor.Read()
                        Dim linha As DataRow = tabela.NewRow()
                        For i = 0 To leitor.FieldCount - 1
                            Dim valor As Object = leitor.GetValue(i)
                            If datas.Contains(i) AndAlso TypeOf valor Is String Then valor = CDate(valor)
                            linha(leitor.GetName(i)) = valor
                        Next
                        tabela.Rows.Add(linha)
                        linhas += 1
                    End While
                    Return linhas
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            Finally
                If abriu Then conexao.Close()
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
