Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

' Runs every test on this (STA) thread, where the program's forms live, and prints the closing line
' "N passed, N failed". An argument, if given, is a regular expression on the test names to run.
Module Program
    ''' <summary>
    ''' WinForms forms need an STA thread, and the tests drive them from this one.
    ''' </summary>
    <STAThread>
    Function Main(args As String()) As Integer
        Dim output As IO.TextWriter = Console.Out
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        ' With zero workers, NUnit runs the tests on the calling thread instead of on worker
        ' threads.
        runner.Load(GetType(Program).Assembly, New Dictionary(Of String, Object) From {{"NumberOfTestWorkers", 0}})
        Dim filter As ITestFilter = TestFilter.Empty
        ' re="1" makes the name a regular expression; Escape keeps characters such as < or & from
        ' breaking the XML filter.
        If args.Length > 0 Then filter = TestFilter.FromXml("<filter><test re=""1"">" & Security.SecurityElement.Escape(args(0)) & "</test></filter>")
        Dim result As ITestResult = runner.Run(New Listener(output), filter)
        output.WriteLine(result.PassCount & " passed, " & result.FailCount & " failed")
        output.Flush()
        ' The exit code is 0 only when no test failed.
        Return If(result.FailCount = 0, 0, 1)
    End Function

    Private Class Listener
        Implements ITestListener
        Private ReadOnly output As IO.TextWriter
        ''' <summary>
        ''' These counts are used only in the watchdog's line; the normal closing line takes its
        ''' counts from the run result.
        ''' </summary>
        Private passed, failed As Integer
        ''' <summary>Ends the run when a test hangs (the program's own code can loop on the UI thread).</summary>
        Private watchdog As Threading.Timer

        Sub New(writer As IO.TextWriter)
            output = writer
        End Sub

        Public Sub TestFinished(result As ITestResult) Implements ITestListener.TestFinished
            ' Suites get no watchdog in TestStarted, so only test cases dispose one here.
            If result.Test.IsSuite Then Return
            ' Stops the finished test's timer before the next test creates its own.
            watchdog.Dispose()
            If result.ResultState.Status = TestStatus.Passed Then
                passed += 1
                output.WriteLine("PASS " & result.FullName)
            Else
                failed += 1
                output.WriteLine("FAIL " & result.FullName & ": " & result.Message & vbLf & result.StackTrace)
            End If
            output.Flush()
        End Sub

        Public Sub TestStarted(test As ITest) Implements ITestListener.TestStarted
            If test.IsSuite Then Return
            ' The timer fires once, after 180000 ms (3 minutes). It runs on a pool thread, so it
            ' can report and exit while the UI thread is stuck; the hung test is counted as failed
            ' + 1.
            watchdog = New Threading.Timer(Sub(state)
                                               output.WriteLine("FAIL " & test.FullName & ": still running after 3 minutes")
                                               output.WriteLine(passed & " passed, " & failed + 1 & " failed")
                                               output.Flush()
                                               Environment.Exit(1)
                                           End Sub, Nothing, 180000, Threading.Timeout.Infinite)
        End Sub

        ''' <summary>
        ''' The interface requires this member, and output from tests is not printed.
        ''' </summary>
        Public Sub TestOutput(testOutput As TestOutput) Implements ITestListener.TestOutput
        End Sub

        Public Sub SendMessage(message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class
End Module
