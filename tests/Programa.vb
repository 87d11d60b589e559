Imports System.Runtime.InteropServices

''' <summary>
''' Runs the tests and leaves with the runner's exit code at once: Mono 6.8 can abort while it shuts
''' down the runner's timer threads, which would turn a green run red.
''' </summary>
Module Programa

    <DllImport("libc", EntryPoint:="_exit")>
    Private Sub SairJa(codigo As Integer)
    End Sub

    Function Main(args As String()) As Integer
        Dim codigo As Integer = Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
        Console.Out.Flush()
        SairJa(codigo)
        Return codigo
    End Function

End Module
