Imports System.IO
Imports Mono.Data.Sqlite

''' <summary>
''' What the tests share: a fresh database beside the program, the program's default forms, and
''' answers to the message boxes the program shows.
''' </summary>
Module Ajuda

    Public ReadOnly Pasta As String = Application.StartupPath
    Public ReadOnly Banco As String = Path.Combine(Pasta, "basedeconhecimento.mdb")

    ''' <summary>The texts of the message boxes answered since the last call of Responder.</summary>
    Public ReadOnly Mensagens As New List(Of String)

    Private Respostas As New Queue(Of DialogResult)
    Private WithEvents Relogio As New Timer() With {.Interval = 50}

    Private Alvo As Control

    ''' <summary>Runs the test's steps on one thread that keeps a message loop, as the program's own.</summary>
    Public Sub NaJanela(acao As Action)
        If Alvo Is Nothing Then
            Dim pronto As New Threading.ManualResetEvent(False)
            Dim ui As New Threading.Thread(Sub()
                                               Alvo = New Control()
                                               Alvo.CreateControl()
                                               Dim h = Alvo.Handle
                                               pronto.Set()
                                               Application.Run()
                                           End Sub) With {.IsBackground = True}
            ui.SetApartmentState(Threading.ApartmentState.STA)
            ui.Start()
            pronto.WaitOne()
        End If
        Dim erro As Exception = Nothing
        Alvo.Invoke(Sub()
                        Try
                            acao()
                        Catch ex As Exception
                            erro = ex
                        End Try
                    End Sub)
        If erro IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(erro).Throw()
    End Sub

    ''' <summary>Answers the next message boxes, in order, with the given buttons.</summary>
    Public Sub Responder(ParamArray respostas As DialogResult())
        Mensagens.Clear()
        Ajuda.Respostas = New Queue(Of DialogResult)(respostas)
        Relogio.Start()
    End Sub

    Private Sub Relogio_Tick(sender As Object, e As EventArgs) Handles Relogio.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Mensagens.Add(f.Text & ": " & CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f)))
                f.DialogResult = If(Respostas.Count > 0, Respostas.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    ''' <summary>Closes a dialog the program opens, once it shows, after doing what is asked inside it.</summary>
    Public Sub AoAbrir(Of T As Form)(acao As Action(Of T))
        Dim espera As New Timer() With {.Interval = 50}
        AddHandler espera.Tick, Sub()
                                    Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                    If f IsNot Nothing AndAlso f.Visible Then
                                        espera.Stop()
                                        acao(f)
                                    End If
                                End Sub
        espera.Start()
    End Sub

    ''' <summary>Answers the next file dialog the program opens with the given path.</summary>
    Public Sub EscolherArquivo(caminho As String)
        Dim espera As New Timer() With {.Interval = 50}
        AddHandler espera.Tick, Sub()
                                    Dim f = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(x) x.GetType().Name = "DialogForm" AndAlso x.Visible)
                                    If f Is Nothing Then Exit Sub
                                    espera.Stop()
                                    Dim todos = Descendentes(f).ToList()
                                    todos.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = caminho
                                    todos.OfType(Of Button)().First(Function(b) {"Open", "Save"}.Contains(b.Text.Replace("&", ""))).PerformClick()
                                End Sub
        espera.Start()
    End Sub

    Private Iterator Function Descendentes(c As Control) As IEnumerable(Of Control)
        For Each filho As Control In c.Controls
            Yield filho
            For Each neto In Descendentes(filho)
                Yield neto
            Next
        Next
    End Function

    ''' <summary>Lets pending timers and messages run for a while.</summary>
    Public Sub Esperar(Optional ms As Integer = 300)
        Dim fim = Date.Now.AddMilliseconds(ms)
        While Date.Now < fim
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Starts from no database: the next form to open creates it through criarbanco.</summary>
    Public Sub BancoNovo()
        SqliteConnection.ClearAllPools()
        If File.Exists(Banco) Then File.Delete(Banco)
        criarbanco.ValidaBanco()
    End Sub

    Public Function Consulta(sql As String) As DataTable
        Using c As New SqliteConnection("Data Source=" & Banco)
            c.Open()
            Dim t As New DataTable()
            Using cmd As New SqliteCommand(sql, c), r = cmd.ExecuteReader()
                For i = 0 To r.FieldCount - 1
                    t.Columns.Add(r.GetName(i), GetType(Object))
                Next
                While r.Read()
                    t.Rows.Add(Enumerable.Range(0, r.FieldCount).Select(Function(i) If(r.GetDataTypeName(i).ToUpper = "DATETEXT", r.GetString(i), r.GetValue(i))).ToArray())
                End While
            End Using
            Return t
        End Using
    End Function

    ''' <summary>The program's main window as the program joins it (its default instance), open on a new database holding the seed.</summary>
    Public Function AbrirPrincipal(Optional seed As String = "") As principal
        Dim formularios = My.MyProject.Forms
        For Each campo In formularios.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public)
            Dim aberto = TryCast(campo.GetValue(formularios), Form)
            If aberto IsNot Nothing AndAlso Not aberto.IsDisposed Then aberto.Dispose()
        Next
        Dim f As principal
        SaveSetting(Application.ProductName, "Opcoes", "Autor", "")
        DeleteSetting(Application.ProductName)
        BancoNovo()
        For Each comando In seed.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)
            Executar(comando)
        Next
        f = My.MyProject.Forms.principal
        f.Show()
        Esperar(100)
        Return f
    End Function

    ''' <summary>Two PHP categories and one VB, with snippets; the second PHP category is empty.</summary>
    Public Function Exemplo() As String
        Dim hoje As String = CStr(Date.Today)
        Return "insert into categorias (categoria, linguagem) values ('Banco', 'PHP');" &
               "insert into categorias (categoria, linguagem) values ('Vazia', 'PHP');" &
               "insert into categorias (categoria, linguagem) values ('Telas', 'VB,VB.NET');" &
               "insert into codigos (idcategoria,titulo,codigofonte,anotacoes,tipo,linguagem,autor,criado,alterado) values (1,'Consulta com join','select * from a join b','Junta duas tabelas','SQL','PHP','Ana','" & hoje & "','" & hoje & "');" &
               "insert into codigos (idcategoria,titulo,codigofonte,anotacoes,tipo,linguagem,autor,criado,alterado) values (1,'Conexao','$db = new PDO()','Abre a conexao','Classe','PHP','Ana','" & hoje & "','" & hoje & "');" &
               "insert into codigos (idcategoria,titulo,codigofonte,anotacoes,tipo,linguagem,autor,criado,alterado) values (3,'Janela com join','Dim f As New Form','Uma janela','Outros','VB,VB.NET','Rui','" & hoje & "','" & hoje & "');" &
               "insert into arquivos (idcodigo, arquivo) values (1, 'diagrama.png');" &
               "insert into arquivos (idcodigo, arquivo) values (1, 'script.sql')"
    End Function

    ''' <summary>Raises a control's event as a user's action would, through its protected On... method.</summary>
    Public Sub Disparar(controle As Object, metodo As String, args As EventArgs)
        controle.GetType().GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public, Nothing, {args.GetType()}, Nothing).Invoke(controle, {args})
    End Sub

    Public Sub Executar(sql As String)
        Using c As New SqliteConnection("Data Source=" & Banco)
            c.Open()
            Using cmd As New SqliteCommand(sql, c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Module
