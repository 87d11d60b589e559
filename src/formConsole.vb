' Runs a hidden, long-lived cmd.exe shell and shows its redirected output and error lines in
' OutputTextBox, so the form acts as a compile console for the C++ code in the fastCodigo editor.
' The shell starts when the form loads and is told to exit when the form closes. Each compile
' writes the editor text to programa.cpp and types two compiler commands into the shell's input.
' Compiler settings are read again on every load and compile, so changes apply without reopening
' the form. Other buttons run the built program in its own console, open, save and print source,
' show find and replace, and copy the code to another form.
Imports System.IO.StreamReader
Imports System.IO
Public Class formConsole
    ''' <summary>
    ''' The one shell process shared by the load, compile and closing handlers; WithEvents lets the
    ''' Handles clauses bind its data-received events.
    ''' </summary>
    Private WithEvents MyProcess As Process
    Private Sub formConsole_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Process.Close releases the component but does not end the shell, so EXIT is typed first
        ' to let cmd.exe quit.
        MyProcess.StandardInput.WriteLine("EXIT")
        MyProcess.StandardInput.Flush()
        MyProcess.Close()
    End Sub

    Private Sub console_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim _executavel As String
        Dim _compilador As String
        Dim _saida As String
        ' All three values come from the "Compilador" section under the product name, with
        ' defaults of an empty executable, "-c" and "-o".
        _executavel = GetSetting(Application.ProductName, "Compilador", "Executavel", "")
        _compilador = GetSetting(Application.ProductName, "Compilador", "Compilador", "-c")
        _saida = GetSetting(Application.ProductName, "Compilador", "Objeto", "-o")
        OutputTextBox.Text = ""
        MyProcess = New Process
        With MyProcess.StartInfo
            .FileName = "CMD.EXE"
            .WorkingDirectory = Application.StartupPath
            .UseShellExecute = False
            .CreateNoWindow = True
            .RedirectStandardInput = True
            .RedirectStandardOutput = True
            .RedirectStandardError = True
        End With

        ' The asynchronous reads need a started process with redirected streams, so Start must
        ' come first; the lines they read are then raised as events on other threads.
        MyProcess.Start()
        MyProcess.BeginErrorReadLine()     'Esse é necessário para que seja saída de erro seja capturada
        MyProcess.BeginOutputReadLine()    'Esse é necessário para que seja saída padrão seja capturada
        AppendOutputText("Iniciando processo: " + MyProcess.StartTime.ToString())
        ' Close does not leave this handler, so Exit Sub skips the file check below. With the
        ' defaults, only an empty executable setting can reach this branch.
        If _executavel = "" Or _compilador = "" Or _saida = "" Then
            MsgBox("Verifique se o executável do compilador foi informado e seus parametros!", MsgBoxStyle.Exclamation, "Atenção")
            Me.Close()
            Exit Sub
        End If
        ' This runs only when all three settings are non-empty; a false result closes the form.
        If ExisteArquivo(_executavel) = False Then
            MsgBox("Não encontramos o compilador, verifique!", MsgBoxStyle.Exclamation, "Atenção")
            Me.Close()
        End If
    End Sub

    Private Sub MyProcess_ErrorDataReceived(ByVal sender As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs) Handles MyProcess.ErrorDataReceived
        ' After the stream ends, e.Data is Nothing, which VB concatenates as an empty string, so
        ' only the prefix is appended.
        AppendOutputText(ControlChars.CrLf & "Erro: " & e.Data)
    End Sub

    Private Sub MyProcess_OutputDataReceived(ByVal sender As Object, ByVal e As System.Diagnostics.DataReceivedEventArgs) Handles MyProcess.OutputDataReceived
        ' The line break goes before each line, so the text box never ends with an empty line.
        AppendOutputText(ControlChars.CrLf & e.Data)
    End Sub

    Private Sub ExecuteButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteButton.Click
        Dim _caminho_programa As String
        Dim _caminho_arquivo As String
        Dim _compilador As String
        Dim _executavel As String
        Dim _saida As String
        Dim _texto As String
        ' The program file is overwritten on every compile.
        _texto = fastCodigo.Text
        _caminho_programa = Application.StartupPath & "\programa.cpp"
        _executavel = GetSetting(Application.ProductName, "Compilador", "Executavel", "")
        _compilador = GetSetting(Application.ProductName, "Compilador", "Compilador", "-c")
        _saida = GetSetting(Application.ProductName, "Compilador", "Objeto", "-o")
        ' The full path, in quotes, so the compiler's folder need not be on PATH.
        _caminho_arquivo = """" & _executavel & """"
        'Chamando o compilador
        System.IO.File.WriteAllText(_caminho_programa, _texto)
        ' Only the box is cleared; the shell and its directory carry over from earlier commands.
        OutputTextBox.Text = ""
        ' With the defaults this queues '"<compiler>" -c programa.cpp', then '"<compiler>" -o
        ' programa programa.cpp'. The relative name resolves because the shell's current directory
        ' is Application.StartupPath, where the file was just written.
        MyProcess.StandardInput.WriteLine(_caminho_arquivo & " " & _compilador & " " & "programa.cpp")
        ' Flushing sends the line at once; cmd.exe runs typed commands one after another, so the
        ' second starts only after the first ends.
        MyProcess.StandardInput.Flush()
        'Linkando o programa
        MyProcess.StandardInput.WriteLine(_caminho_arquivo & " " & _saida & " " & "programa programa.cpp")
        MyProcess.StandardInput.Flush()
        ' This is the expected output path only; it is set whether or not the build worked.
        ToolStripStatusLabel1.Text = Application.StartupPath + "\programa.exe"


    End Sub

    ''' <summary>
    ''' The output events call this from reader threads. When a call is needed, it calls itself
    ''' again through the delegate with Me.Invoke, which blocks until the UI thread appends the
    ''' text. Any error while appending is skipped by On Error Resume Next.
    ''' </summary>
    Private Sub AppendOutputText(ByVal text As String)
        On Error Resume Next
        If OutputTextBox.InvokeRequired Then
            Dim d As New AppendOutputTextDelegate(AddressOf AppendOutputText)
            Me.Invoke(d, New Object() {text})
        Else
            OutputTextBox.AppendText(text)
        End If

    End Sub

    ''' <summary>
    ''' Its signature matches AppendOutputText so the method can pass itself to Invoke.
    ''' </summary>
    Private Delegate Sub AppendOutputTextDelegate(ByVal text As String)


    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ToolStripStatusLabel1.Text = Application.StartupPath + "\programa.exe"
        'Executando
        Shell("cmd.exe /c """ & Application.StartupPath & "\programa.exe"" && pause", AppWinStyle.NormalFocus)

    End Sub

    Private Sub formConsole_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F5 compiles and F10 runs, the same as the buttons.
        If e.KeyCode = Keys.F5 Then
            ExecuteButton.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            ToolStripButton1.PerformClick()
        End If
    End Sub


    Private Sub fastCodigo_KeyDown(sender As Object, e As KeyEventArgs) Handles fastCodigo.KeyDown
        ' Besides F5 and F10, F2 opens, F3 shows find and replace, and F4 saves.
        If e.KeyCode = Keys.F5 Then
            ExecuteButton.PerformClick()
        ElseIf e.KeyCode = Keys.F10 Then
            ToolStripButton1.PerformClick()
        ElseIf e.KeyCode = Keys.F2 Then
            ToolStripButton2.PerformClick()
        ElseIf e.KeyCode = Keys.F3 Then
            ToolStripButton4.PerformClick()
        ElseIf e.KeyCode = Keys.F4 Then
            ToolStripButton3.PerformClick()
        End If
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        fastCodigo.ShowReplaceDialog()
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        If (fastCodigo.Text IsNot Nothing) Then
            Dim pd As New FastColoredTextBoxNS.PrintDialogSettings
            ' The title uses the status label's file name, so after a compile "...\programa.exe"
            ' gives "Programa - programa".
            pd.Title = "Programa - " & Path.GetFileNameWithoutExtension(ToolStripStatusLabel1.Text)
            pd.Header = "&b&w&b"
            ' The author setting is put in front of the fixed footer codes.
            pd.Footer = GetSetting(Application.ProductName, "Opcoes", "Autor", "") & "&b&p"
            fastCodigo.Print(pd)
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If (oDlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            'Leitura das linhas
            Try
                ' The editor and label change only after ReadToEnd succeeds, so a failed read
                ' leaves both as they were.
                Using objReader As New System.IO.StreamReader(oDlg.FileName)
                    fastCodigo.Text = objReader.ReadToEnd
                    ' Save and print read this path later.
                    ToolStripStatusLabel1.Text = oDlg.FileName

                End Using
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Aviso")
            End Try

        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim SaveFile As New SaveFileDialog
        SaveFile.Filter = "C++|*.cpp"
        ' The dialog starts with whatever the label holds, which after a compile or run is the
        ' programa.exe path.
        SaveFile.FileName = ToolStripStatusLabel1.Text
        If SaveFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            System.IO.File.WriteAllText(SaveFile.FileName, fastCodigo.Text)
            ToolStripStatusLabel1.Text = SaveFile.FileName
        End If
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' This replaces the text in codigo's editor and does not merge it.
        codigo.fastCodigo.Text = fastCodigo.Text
        MsgBox("Código transferido!", MsgBoxStyle.Information, "Aviso")
    End Sub
End Class
