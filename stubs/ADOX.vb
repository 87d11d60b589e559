' Stand-in for ADOX, the Windows COM library that creates Access database files. Written from this
' program's own call: Catalog.Create makes the empty database file named by "Data Source=", which
' the OleDb stand-in then opens through SQLite.
Imports Mono.Data.Sqlite

Namespace Global.ADOX

    Public Class Catalog
        Public Function Create(connectString As String) As Object
            Dim arquivo As String = System.Data.OleDb.OleDbConnection.Arquivo(connectString)
            If IO.File.Exists(arquivo) Then Throw New InvalidOperationException("O banco de dados já existe: " & arquivo)
            SqliteConnection.CreateFile(arquivo)
            Return Nothing
        End Function
    End Class

End Namespace
