Imports System.Threading

' The start through Program.Main, behind the licence check (a trial).
<TestFixture, Apartment(ApartmentState.STA)>
Public Class StartTests

    ' Runs Program.Main as the user starts the Manager: at the Registration window the user
    ' presses Continue once it has loaded (the window is closed, then Loaded goes back to False);
    ' every window of the Manager is read and closed. Returns the titles and texts seen.
    Private Shared Function Start() As List(Of String)
        Dim user = ContinueAtRegistration()
        Dim seen As New List(Of String)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 500}
            AddHandler timer.Tick, Sub()
                                       For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.Opacity > 0).ToList()
                                           seen.Add(f.Text)
                                           Dim box = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                           If box IsNot Nothing Then seen.Add(CStr(box.GetValue(f)))
                                           seen.AddRange(f.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                           ' In the main window the user opens the artist, then the selection report page.
                                           If TypeOf f Is MainForm Then
                                               For Each link In {"LinkLabelCreateArtistReport_LinkClicked", "LinkLabelCreateSelectionReport_LinkClicked"}
                                                   GetType(MainForm).GetMethod(link, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, Nothing})
                                               Next
                                           End If
                                           f.Close()
                                       Next
                                   End Sub
            timer.Start()
            Program.Main()
        End Using
        user.Join()
        Return seen
    End Function

    ' Program.Main runs once a process (its panels are shared instances), so the first start is
    ' run: it says to restart, writes Categories.xml and shows the main window in the trial.
    <Test>
    Public Sub TheFirstStartInitializesInTheTrial()
        ' Program.Main exits at once when another process has its name (other test runs here).
        Assume.That(Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName).Length, [Is].EqualTo(1))
        Settings.GetSettings()
        InitApp.InitializeApp()
        If File.Exists(GlobalMembers.CategoryFile) Then File.Delete(GlobalMembers.CategoryFile)

        Dim seen = Start()

        Assert.That(seen, Has.Member("Initializing... Restart application before use."))
        Assert.That(seen, Has.Some.EndsWith("Manager (30 Trial Days Remaining)"))
        Assert.That(File.Exists(GlobalMembers.CategoryFile), [Is].True)
        ' The page taken out of the window is disposed as it closes, before Mono's finalizers
        ' would release its buffers after the X connection is gone.
        Assert.That(CreateArtistReport.CreateInstance().IsDisposed, [Is].True)
    End Sub

    ' The duplicate check reads the names of all processes; one that exits meanwhile (here a
    ' stream of short-lived ones) must not fail the start.
    <Test>
    Public Sub TheDuplicateCheckOutlivesProcessesThatExit()
        AssertTheDuplicateCheckOutlivesExitingProcesses(GetType(Program), "Manager")
    End Sub

End Class
