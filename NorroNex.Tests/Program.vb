Imports System.Runtime.InteropServices

''' <summary>
''' Runs the tests as xunit's generated entry point does, then leaves at once with the result.
''' Mono's own shutdown fails here: it finalizes the tray icon of the window that main() starts
''' hidden, which no test can reach to close, and that finalizer crashes or hangs; xunit's watchdog
''' for foreground threads races the shutdown too.
''' </summary>
Friend Class Program
    <DllImport("libc")>
    Private Shared Sub _exit(ByVal status As Integer)
    End Sub

    Public Shared Function Main(ByVal args As String()) As Integer
        Dim result As Integer
        Using runner As New Xunit.Runner.InProc.SystemConsole.ConsoleRunner(args)
            result = runner.EntryPoint(Console.In, Console.Out).GetAwaiter().GetResult()
        End Using
        Console.Out.Flush()
        _exit(result)
        Return result
    End Function
End Class
