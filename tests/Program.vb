''' <summary>
''' The test program's entry point, in place of the one xunit.v3 would generate. Once the run ends,
''' the runner starts an exit watchdog with Task.Delay on a pool thread. Mono makes its timer thread
''' on the first timer, and aborts with an assertion when that happens while it shuts down, so Main
''' makes that thread before the run.
''' </summary>
Module Program
    Function Main(ByVal args As String()) As Integer
        Threading.Tasks.Task.Delay(1).Wait()
        Return Xunit.Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult()
    End Function
End Module
