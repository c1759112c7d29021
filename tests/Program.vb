' Ends the process as soon as the tests have run: under Mono, the runner's exit watchdog on the
' thread pool can otherwise start a timer while the runtime shuts down, which aborts the process.
Module Program
    Sub Main(args As String())
        Environment.Exit(Runner.InProc.SystemConsole.ConsoleRunner.Run(args).GetAwaiter().GetResult())
    End Sub
End Module
