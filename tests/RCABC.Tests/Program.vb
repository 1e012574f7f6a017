Imports System.Threading
Imports Xunit.Runners

''' <summary>
''' Runs the tests of this assembly on one user-interface thread, the way the program runs its
''' forms, and ends with the line "N passed, N failed". The program reads its command line at
''' start, so this runner takes no arguments: with RCABC_START set it starts the program itself
''' instead (see Start).
''' </summary>
Module Program
    Private passed, failed As Integer

    <STAThread>
    Function Main(args As String()) As Integer
        If Environment.GetEnvironmentVariable("RCABC_START") <> "" Then Return Start.Probe(args)
        Ui.Begin()
        Dim runner As AssemblyRunner = AssemblyRunner.WithoutAppDomain(GetType(Program).Assembly.Location)
        runner.OnTestPassed =
            Sub(info)
                Interlocked.Increment(passed)
                Console.WriteLine("[PASS] " & info.TestDisplayName)
            End Sub
        runner.OnTestFailed =
            Sub(info)
                Interlocked.Increment(failed)
                Console.WriteLine("[FAIL] " & info.TestDisplayName & vbLf & info.ExceptionMessage & vbLf & info.ExceptionStackTrace)
            End Sub
        runner.OnExecutionComplete = Sub(info) Ui.Marshal.BeginInvoke(New MethodInvoker(AddressOf Application.ExitThread))
        runner.Start(parallel:=False)
        Application.Run()
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0 AndAlso passed > 0, 0, 1)
    End Function
End Module
