' Linked into the test projects whose programs count their own processes at the start.

Friend Module ProcessStorm

    ''' <summary>
    ''' Calls the program's private CheckForDuplicateProcess(name) of the given module 20 times while
    ''' two shells start and end short processes, as on a busy machine; none of the calls may throw.
    ''' </summary>
    Friend Sub AssertTheDuplicateCheckOutlivesExitingProcesses(programModule As Type, name As String)
        Dim check = programModule.GetMethod("CheckForDuplicateProcess", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static)
        Dim busy = Enumerable.Range(0, 2).Select(Function(i) Process.Start(New ProcessStartInfo("sh", "-c ""while :; do /bin/true; done""") With {.UseShellExecute = False})).ToList()
        Try
            For attempt As Integer = 1 To 20
                Assert.That(Sub() check.Invoke(Nothing, {name}), Throws.Nothing)
            Next
        Finally
            busy.ForEach(Sub(p) p.Kill())
        End Try
    End Sub

End Module
