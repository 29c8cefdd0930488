''' <summary>
''' Runs every test of this assembly in this process, so that the program's
''' folder (Application.StartupPath), where station_info.xml lies, is this one. Prints each
''' test's outcome, each failure's message and a closing line "N passed, N failed"; the exit
''' code is 1 when any test failed. An argument runs only the tests whose full names match it
''' (a regular expression).
''' </summary>
Module Runner

    <STAThread>
    Public Function Main(ByVal args As String()) As Integer
        Dim tests As New NUnit.Framework.Api.NUnitTestAssemblyRunner(New NUnit.Framework.Api.DefaultTestAssemblyBuilder())
        tests.Load(GetType(Runner).Assembly, New Dictionary(Of String, Object) From {{"NumberOfTestWorkers", 0}})
        Dim filter As NUnit.Framework.Interfaces.ITestFilter = NUnit.Framework.Internal.TestFilter.Empty
        If args.Length > 0 Then filter = NUnit.Framework.Internal.TestFilter.FromXml("<filter><test re=""1"">" & System.Security.SecurityElement.Escape(args(0)) & "</test></filter>")
        Dim result As NUnit.Framework.Interfaces.ITestResult = tests.Run(NUnit.Framework.Internal.TestListener.NULL, filter)
        Report(result)
        Console.WriteLine("{0} passed, {1} failed", result.PassCount, result.FailCount)
        Return If(result.FailCount = 0 AndAlso result.PassCount > 0, 0, 1)
    End Function

    Private Sub Report(ByVal result As NUnit.Framework.Interfaces.ITestResult)
        If result.ResultState.Status = NUnit.Framework.Interfaces.TestStatus.Failed AndAlso (Not result.HasChildren OrElse result.ResultState.Site <> NUnit.Framework.Interfaces.FailureSite.Child) Then
            Console.WriteLine("FAILED {0}{1}{2}{1}{3}", result.FullName, vbLf, result.Message, result.StackTrace)
        ElseIf Not result.HasChildren Then
            Console.WriteLine("{0} {1}", result.ResultState.Status, result.FullName)
        End If
        For Each child As NUnit.Framework.Interfaces.ITestResult In result.Children
            Report(child)
        Next
    End Sub

End Module

''' <summary>
''' After the last test, on the thread that ran the tests and so made the windows: closing the
''' windows left open disposes them while the display is there, and ends what they started,
''' such as mplayer. Closed from another thread, they would be left for Mono's finalizers.
''' </summary>
<SetUpFixture>
Public Class CloseWindowsLeftOpen

    <OneTimeTearDown>
    Public Sub CloseAll()
        For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            open.Close()
        Next
    End Sub

End Class
