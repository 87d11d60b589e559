''' <summary>
''' Builds a Jet database file next to the executable on first run and seeds it with starting data.
''' ValidaBanco checks whether the file exists. Only when it is absent does it create the file
''' through ADOX and then run the table builders in a fixed order. Each builder opens its own OleDb
''' connection with the same connection string. The builders for the languages and types tables fill
''' their tables right after creating them, by calling a separate insert routine on a second
''' connection. Nearly every failure is shown in a message box and swallowed, so callers carry on
''' regardless of what was actually created.
''' </summary>
Module criarbanco
    ''' <summary>
    ''' Returns the full path of the database file whether or not it had to be built, so callers can
    ''' reuse it. No return type is declared, so the result is typed Object and holds a String.
    ''' </summary>
    Public Function ValidaBanco()

        Dim local As String = Application.StartupPath + "\basedeconhecimento.mdb"

        ' File existence is the only check. An existing file is used as is, even if it lacks some
        ' tables, and the table builders are never rerun for it.
        If (Not System.IO.File.Exists(local)) Then


            ' Tables are created only when ADOX reported success. If creation failed, the path is
            ' still returned even though no file may exist.
            If (criarBancoDados() = True) Then

                ' Each builder catches its own errors, so one failing table does not stop the
                ' later ones from being attempted.
                criarTabelaArquivos()

                criarTabelaBlocodeNotas()

                criarTabelaCategorias()

                criarTabelaCodigos()

                criarTabelaLinguagens()

                criarTabelaTipos()

            End If

        End If

        Return local

    End Function


    ''' <summary>
    ''' Creates the empty database file at the same path that ValidaBanco checks. It returns True on
    ''' success, or False after showing the error. Without a declared return type the Boolean comes
    ''' back as Object, which the comparison in ValidaBanco still handles.
    ''' </summary>
    Public Function criarBancoDados()


        Dim cat As ADOX.Catalog
        cat = New ADOX.Catalog
        Dim sucesso As Boolean = False

        Try

            ' The Data Source must match the path used by every connection string in this module.
            ' ADOX Create fails if the file already exists, which ValidaBanco avoids by checking
            ' first.
            cat.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;Jet OLEDB:Engine Type=5")
            ' Releases the local reference to the catalog; this line runs only when Create
            ' succeeded.
            cat = Nothing

            sucesso = True

        Catch ex As Exception

            MsgBox(ex.Message)

            sucesso = False

        End Try

        Return sucesso

    End Function


    ''' <summary>
    ''' Creates the arquivos table, whose rows carry a required integer idcodigo together with a
    ''' file name and a description, each limited to 255 characters.
    ''' </summary>
    Public Sub criarTabelaArquivos()

        ' Connects as Jet's default admin account with an empty password; every builder repeats
        ' this same string.
        Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;User Id=admin;Password=;")

        Dim command2 As New OleDb.OleDbCommand("CREATE TABLE arquivos ( id int identity ,idcodigo int NOT NULL,arquivo NVarchar(255),descricao NVarchar(255),CONSTRAINT [pk_id] PRIMARY KEY (id)) ", connection)

        ' Open sits outside the Try, so a failure to open the file propagates to the caller
        ' instead of being shown in a message box.
        connection.Open()

        ' The OleDbException handler comes first so provider errors get their own caption, and any
        ' other exception falls to the general handler. Both close the connection before leaving.
        Try

            command2.ExecuteNonQuery()

        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message, "OleDbException")

            connection.Close()
            Exit Sub


        Catch ex As Exception

            MessageBox.Show(ex.Message, "GeneralException")
            connection.Close()
            Exit Sub

        End Try

        connection.Close()

    End Sub


    ''' <summary>
    ''' Same pattern as the other builders, for the blocodenotas table, which holds a file name and
    ''' an author per row.
    ''' </summary>
    Public Sub criarTabelaBlocodeNotas()

        Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;User Id=admin;Password=;")

        Dim command2 As New OleDb.OleDbCommand("CREATE TABLE blocodenotas ( id int identity ,arquivo NVarchar(255),autor NVarchar(255),CONSTRAINT [pk_id] PRIMARY KEY (id)) ", connection)

        connection.Open()

        Try

            command2.ExecuteNonQuery()

        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message, "OleDbException")

            connection.Close()
            Exit Sub


        Catch ex As Exception

            MessageBox.Show(ex.Message, "GeneralException")
            connection.Close()
            Exit Sub

        End Try

        connection.Close()

    End Sub

    ''' <summary>
    ''' Creates categorias, pairing a category name with a language stored as text rather than as an
    ''' id from the linguagens table.
    ''' </summary>
    Public Sub criarTabelaCategorias()

        Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;User Id=admin;Password=;")

        Dim command2 As New OleDb.OleDbCommand("CREATE TABLE categorias ( id int identity ,categoria NVarchar(255),linguagem NVarchar(255),CONSTRAINT [pk_id] PRIMARY KEY (id)) ", connection)

        connection.Open()

        Try

            command2.ExecuteNonQuery()

        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message, "OleDbException")

            connection.Close()
            Exit Sub


        Catch ex As Exception

            MessageBox.Show(ex.Message, "GeneralException")
            connection.Close()
            Exit Sub

        End Try

        connection.Close()

    End Sub


    ''' <summary>
    ''' Creates codigos, the widest table. It has a required idcategoria and Memo columns for source
    ''' code and notes, which are not capped at 255 characters like the NVarchar columns. It also
    ''' holds text for type, language and author, plus created and changed dates.
    ''' </summary>
    Public Sub criarTabelaCodigos()

        Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;User Id=admin;Password=;")

        Dim command2 As New OleDb.OleDbCommand("CREATE TABLE codigos ( id int identity ,idcategoria int NOT NULL,titulo NVarchar(255),codigofonte Memo,anotacoes Memo,tipo NVarchar(255),linguagem NVarchar(255),autor NVarchar(255),criado date,alterado date,CONSTRAINT [pk_id] PRIMARY KEY (id)) ", connection)

        connection.Open()

        Try

            command2.ExecuteNonQuery()

        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message, "OleDbException")

            connection.Close()
            Exit Sub


        Catch ex As Exception

            MessageBox.Show(ex.Message, "GeneralException")
            connection.Close()
            Exit Sub

        End Try

        connection.Close()

    End Sub

    ''' <summary>
    ''' Creates linguagens and seeds it only if CREATE TABLE succeeded. If the table already exists,
    ''' the exception skips the seeding.
    ''' </summary>
    Public Sub criarTabelaLinguagens()

        Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;User Id=admin;Password=;")

        Dim command2 As New OleDb.OleDbCommand("CREATE TABLE linguagens ( id int identity ,linguagem NVarchar(255),CONSTRAINT [pk_id] PRIMARY KEY (id)) ", connection)

        connection.Open()

        Try

            command2.ExecuteNonQuery()

            ' Runs while this method's connection is still open. The insert routine opens its own
            ' second connection to the same file and handles its own errors, so an insert failure
            ' never reaches the handlers below.
            criarInseirLinguagens()

        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message, "OleDbException")

            connection.Close()
            Exit Sub


        Catch ex As Exception

            MessageBox.Show(ex.Message, "GeneralException")
            connection.Close()
            Exit Sub

        End Try

        connection.Close()

    End Sub

    ''' <summary>
    ''' Inserts the fixed list of language names one statement at a time on a single connection.
    ''' There is no transaction, so if a statement fails, the rows inserted before it stay and the
    ''' remaining ones are skipped after the message box. The identity column numbers the rows in
    ''' insertion order.
    ''' </summary>
    Public Sub criarInseirLinguagens()

        Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;User Id=admin;Password=;")

        Dim commandL1 As New OleDb.OleDbCommand()

        Dim commandL2 As New OleDb.OleDbCommand()
        Dim commandL3 As New OleDb.OleDbCommand()
        Dim commandL4 As New OleDb.OleDbCommand()
        Dim commandL5 As New OleDb.OleDbCommand()
        Dim commandL6 As New OleDb.OleDbCommand()
        Dim commandL7 As New OleDb.OleDbCommand()
        Dim commandL8 As New OleDb.OleDbCommand()
        Dim commandL9 As New OleDb.OleDbCommand()

        Dim commandL10 As New OleDb.OleDbCommand()
        Dim commandL11 As New OleDb.OleDbCommand()
        Dim commandL12 As New OleDb.OleDbCommand()
        Dim commandL13 As New OleDb.OleDbCommand()
        Dim commandL14 As New OleDb.OleDbCommand()

        Dim commandL15 As New OleDb.OleDbCommand()
        Dim commandL16 As New OleDb.OleDbCommand()
        Dim commandL17 As New OleDb.OleDbCommand()

        Dim commandL18 As New OleDb.OleDbCommand()

        connection.Open()

        Try


            ' Each value is a literal inside the SQL text. A name containing a single quote would
            ' have to be written doubled to keep the statement valid.
            commandL1 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('ADVPL')", connection)

            commandL1.ExecuteNonQuery()


            commandL2 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('ADVPL')", connection)

            commandL2.ExecuteNonQuery()


            commandL3 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('Android')", connection)

            commandL3.ExecuteNonQuery()

            commandL4 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('ASP, ASP.NET')", connection)

            commandL4.ExecuteNonQuery()

            ' Some languages share one row as comma-separated text; for example, 'C,C++,C#' is
            ' stored as a single linguagem value, not as three rows.
            commandL5 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('C,C++,C#')", connection)

            commandL5.ExecuteNonQuery()

            commandL6 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('COBOL')", connection)

            commandL6.ExecuteNonQuery()

            commandL7 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('CSS')", connection)

            commandL7.ExecuteNonQuery()

            commandL8 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('DELPHI')", connection)

            commandL8.ExecuteNonQuery()

            commandL9 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('HTML')", connection)

            commandL9.ExecuteNonQuery()


            commandL10 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('JAVA')", connection)

            commandL10.ExecuteNonQuery()


            commandL11 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('JAVASCRIPT')", connection)

            commandL11.ExecuteNonQuery()


            commandL12 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('MACRO')", connection)

            commandL12.ExecuteNonQuery()

            commandL13 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('OUTROS')", connection)

            commandL13.ExecuteNonQuery()

            commandL14 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('PHP')", connection)

            commandL14.ExecuteNonQuery()

            commandL15 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('SQL')", connection)

            commandL15.ExecuteNonQuery()

            commandL16 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('TEXTO')", connection)

            commandL16.ExecuteNonQuery()

            commandL17 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('VB,VB.NET')", connection)

            commandL17.ExecuteNonQuery()


            commandL18 = New OleDb.OleDbCommand("INSERT INTO linguagens (linguagem) VALUES ('XML')", connection)

            commandL18.ExecuteNonQuery()


        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message, "Inserir linguagens")

            connection.Close()
            Exit Sub


        Catch ex As Exception

            MessageBox.Show(ex.Message, "Inserir linguagens|GeneralException")
            connection.Close()
            Exit Sub

        End Try

        connection.Close()

    End Sub

    ''' <summary>
    ''' Unlike the other builders, this is a Function. It returns True after the table is created
    ''' and seeded, and False after showing an error. ValidaBanco discards the value.
    ''' </summary>
    Public Function criarTabelaTipos()

        Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;User Id=admin;Password=;")

        Dim command2 As New OleDb.OleDbCommand("CREATE TABLE tipos ( id int identity ,tipo NVarchar(255),CONSTRAINT [pk_id] PRIMARY KEY (id)) ", connection)

        connection.Open()

        Try
            command2.ExecuteNonQuery()

            ' Errors inside criarInseirTipos are caught there, so the result set below is True
            ' even when some type rows were not inserted.
            criarInseirTipos()

            ' Assigning to the function name sets the return value without leaving the function,
            ' so execution continues to the Close after End Try.
            criarTabelaTipos = True

        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message, "OleDbException")

            connection.Close()
            Return False

        Catch ex As Exception

            MessageBox.Show(ex.Message, "GeneralException")

            connection.Close()
            Return False

        End Try

        connection.Close()



    End Function

    ''' <summary>
    ''' Seeds tipos with fixed labels in the order shown, on its own connection. Like the language
    ''' seeding it uses no transaction: a failure leaves the earlier rows in place and skips the
    ''' rest.
    ''' </summary>
    Public Sub criarInseirTipos()
        Dim connection As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=" + Application.StartupPath + "\basedeconhecimento.mdb;User Id=admin;Password=;")

        Dim commandTipos1 As New OleDb.OleDbCommand()

        Dim commandTipos2 As New OleDb.OleDbCommand()
        Dim commandTipos3 As New OleDb.OleDbCommand()
        Dim commandTipos4 As New OleDb.OleDbCommand()
        Dim commandTipos5 As New OleDb.OleDbCommand()
        Dim commandTipos6 As New OleDb.OleDbCommand()
        Dim commandTipos7 As New OleDb.OleDbCommand()
        Dim commandTipos8 As New OleDb.OleDbCommand()
        Dim commandTipos9 As New OleDb.OleDbCommand()

        Dim commandTipos10 As New OleDb.OleDbCommand()

        Dim commandTipos11 As New OleDb.OleDbCommand()

        connection.Open()


        Try

            commandTipos1 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Classe')", connection)

            commandTipos1.ExecuteNonQuery()


            ' Accented labels are stored as written, since the NVarchar column holds Unicode text.
            commandTipos2 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Função')", connection)

            commandTipos2.ExecuteNonQuery()


            commandTipos3 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Macro')", connection)

            commandTipos3.ExecuteNonQuery()

            commandTipos4 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Método')", connection)

            commandTipos4.ExecuteNonQuery()

            commandTipos5 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Módulo')", connection)

            commandTipos5.ExecuteNonQuery()

            commandTipos6 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Outros')", connection)

            commandTipos6.ExecuteNonQuery()

            commandTipos7 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Parametros')", connection)

            commandTipos7.ExecuteNonQuery()

            commandTipos8 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Procedure')", connection)

            commandTipos8.ExecuteNonQuery()

            commandTipos9 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('Relatório')", connection)

            commandTipos9.ExecuteNonQuery()

            commandTipos10 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('SQL')", connection)

            commandTipos10.ExecuteNonQuery()

            commandTipos11 = New OleDb.OleDbCommand("INSERT INTO tipos (tipo) VALUES ('XML')", connection)

            commandTipos11.ExecuteNonQuery()

        Catch ex As OleDb.OleDbException

            MessageBox.Show(ex.Message, "Inserir Tipos")

            connection.Close()
            Exit Sub


        Catch ex As Exception

            MessageBox.Show(ex.Message, "Inserir Tipos|GeneralException")
            connection.Close()
            Exit Sub

        End Try

        ' Reached only when all eleven inserts succeeded; the error paths close the connection
        ' themselves.
        connection.Close()
    End Sub

End Module
