Imports Xunit.Runners

''' <summary>
''' Runs this assembly's tests one after another in this process and prints the count. The
''' working directory is the folder frmCMain previews from, as when the program is started from
''' its output folder.
''' </summary>
Public Module TestRunner

    Public Function Main() As Integer
        IO.Directory.SetCurrentDirectory(Application.StartupPath)
        Dim passed As Integer
        Dim failed As Integer
        Dim finished As New Threading.ManualResetEvent(False)
        Using runner As AssemblyRunner = AssemblyRunner.WithoutAppDomain(GetType(TestRunner).Assembly.Location)
            runner.OnTestPassed = Sub(info) passed += 1
            runner.OnTestFailed =
                Sub(info)
                    failed += 1
                    Console.WriteLine("FAIL " & info.TestDisplayName & ": " & info.ExceptionMessage & vbLf & info.ExceptionStackTrace)
                End Sub
            runner.OnExecutionComplete = Sub(info) finished.Set()
            runner.Start(parallel:=False)
            finished.WaitOne()
            While runner.Status <> AssemblyRunnerStatus.Idle
                Threading.Thread.Sleep(50)
            End While
        End Using
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0 AndAlso passed > 0, 0, 1)
    End Function

End Module
