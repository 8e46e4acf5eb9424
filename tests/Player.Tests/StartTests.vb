Imports System.Threading

''' <summary>The start behind the licence check.</summary>
<TestFixture, Apartment(ApartmentState.STA)>
Public Class StartTests

    ''' <summary>
    ''' TearDown deletes the temporary root that Station.Build made, so the next test gets fresh
    ''' folders even when an assertion here fails.
    ''' </summary>
    <TearDown>
    Public Sub RemoveStation()
        Station.Remove()
    End Sub

    <Test>
    Public Sub StartsInATrialAndWithNoPlaylistSaysSoAndStartsTheManager()
        ' The current process gives both the name for the duplicate check and the Id under which
        ' the started Manager is looked for.
        Dim current = Process.GetCurrentProcess()
        ' Program.Main exits at once when another process has its name (other test runs here).
        Assume.That(Process.GetProcessesByName(current.ProcessName).Length, [Is].EqualTo(1))
        Station.Build(weatherValid:=False)
        ' The returned worker answers the registration step while Main runs; it is joined after
        ' Main returns so it does not outlive the test.
        Dim user = ContinueAtRegistration()
        ' The message that there is no playlist is answered as the user would.
        Dim messages As New List(Of String)
        ' A Windows Forms timer ticks on this thread's message loop, which Main runs, so every 200
        ' ms it records the title of each open form and closes it.
        Dim timer As New System.Windows.Forms.Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   ' ToArray copies the list first, because closing a form removes
                                   ' it from Application.OpenForms during the loop.
                                   For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                       messages.Add(form.Text)
                                       form.Close()
                                   Next
                               End Sub
        timer.Start()

        ' Main runs on this STA thread and returns only when it ends; the timer keeps ticking
        ' inside its loop.
        Global.Player.Program.Main()

        timer.Dispose()
        user.Join()
        ' A fresh station starts a 30-day trial.
        Assert.That(g_TrialDaysRemaining, [Is].EqualTo(30))
        Assert.That(messages, Has.Member(g_DisplayProductTitle & " Player"))
        ' The Manager is checked only where Manager.exe sits beside the tests; each one found is
        ' ended with its Registration child.
        If File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Manager.exe")) Then
            Dim manager = Children(current.Id, "Manager")
            Assert.That(manager, [Is].Not.Empty, "Manager.exe was started")
            manager.ForEach(AddressOf Station.EndStarted)
        End If
    End Sub

    <Test>
    Public Sub TheDuplicateCheckSurvivesProcessesThatExitMeanwhile()
        AssertTheDuplicateCheckOutlivesExitingProcesses(GetType(Global.Player.Program), Process.GetCurrentProcess().ProcessName)
    End Sub
End Class
