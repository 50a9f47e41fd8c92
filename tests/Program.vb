' Runs this assembly's tests with NUnit's own runner, prints each test's outcome and ends with the line
' "N passed, N failed".
Imports NUnit.Framework.Api
Imports NUnit.Framework.Interfaces
Imports NUnit.Framework.Internal

Module Program
    Function Main() As Integer
        Dim runner As New NUnitTestAssemblyRunner(New DefaultTestAssemblyBuilder())
        runner.Load(GetType(Program).Assembly, New Dictionary(Of String, Object)())
        Dim result As ITestResult = runner.Run(New Listener(Console.Out), TestFilter.Empty)
        Console.WriteLine($"{result.PassCount} passed, {result.FailCount} failed")
        Return If(result.ResultState.Status = TestStatus.Passed, 0, 1)
    End Function

    Private Class Listener
        Implements ITestListener

        ' NUnit captures the console while a test runs, so the outcomes go to the console of the start.
        Private ReadOnly console As IO.TextWriter

        Public Sub New(console As IO.TextWriter)
            Me.console = console
        End Sub

        Public Sub TestStarted(test As ITest) Implements ITestListener.TestStarted
        End Sub

        Public Sub TestFinished(result As ITestResult) Implements ITestListener.TestFinished
            If result.Test.IsSuite AndAlso result.ResultState.Site = FailureSite.Child Then Return
            If result.Test.IsSuite AndAlso result.ResultState.Status = TestStatus.Passed Then Return
            console.WriteLine($"{result.ResultState.Status}: {result.Test.FullName}")
            If result.ResultState.Status = TestStatus.Failed Then console.WriteLine(result.Message & vbLf & result.StackTrace)
        End Sub

        Public Sub TestOutput(output As TestOutput) Implements ITestListener.TestOutput
            console.Write(output.Text)
        End Sub

        Public Sub SendMessage(message As TestMessage) Implements ITestListener.SendMessage
        End Sub
    End Class
End Module
