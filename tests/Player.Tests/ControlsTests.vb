''' <summary>Skip, restart, pause and resume, mute, silence auto-skip.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class ControlsTests

    <TearDown>
    Public Sub RemoveStation()
        ' Removes the station that each test builds, even when its assertions fail.
        Station.Remove()
    End Sub

    <Test>
    Public Sub SkipPlaysTheNextRowAndRestartPlaysThePlaylistAgain()
        Station.Build(weatherValid:=False)
        Station.Playlist(Song("One", 30), Song("Two", 30))
        Using form As New MainForm()
            ' Each step pairs a condition with an action. Asserting that the returned count equals
            ' the number of steps demands that every condition was met within the run.
            Dim steps = Station.Script(form, 10,
                [Step](Function() Playing(form, "One"), Sub() form.ButtonSkipSelection.PerformClick()),
                [Step](Function() Logged("Two") = 1, Sub() form.ButtonRestartPlaylist.PerformClick()),
                [Step](Function() Logged("One") = 2))
            Assert.That(steps, [Is].EqualTo(3))
        End Using
        ' The first log line is compared with itself because it carries the start time. The rest
        ' shows One, then Two after the skip, then One again after the restart.
        Assert.That(ProgramLog(), [Is].EqualTo({ProgramLog()(0), "One", "Two", "One"}))
    End Sub

    <Test>
    Public Sub PauseHoldsThePlayerAndResumeGoesOn()
        Station.Build(weatherValid:=False)
        Station.Playlist(Song("One", 30), Song("Two", 30))
        Using form As New MainForm()
            ' Holds player 1's remaining-time text, taken once the alert reads Paused.
            Dim held As String = Nothing
            Dim steps = Station.Script(form, 10,
                [Step](Function() Playing(form, "One"), Sub() form.MenuPauseNow.PerformClick()),
                [Step](Function() form.StatusLabelAlert.Text = "Paused", Sub() held = form.LabelTimeRemainingPlayer1.Text),
                [Step](Function() Date.Now.Second Mod 2 = 0 AndAlso held IsNot Nothing),
                [Step](Function() form.LabelTimeRemainingPlayer1.Text = held, Sub() form.MenuResume.PerformClick()),
                [Step](Function() form.StatusLabelAlert.Text = "" AndAlso form.LabelTimeRemainingPlayer1.Text <> held))
            Assert.That(steps, [Is].EqualTo(5))
        End Using
        ' Skip(2) passes over the start line and "One", leaving only the pause and resume entries.
        Assert.That(ProgramLog().Skip(2), [Is].EqualTo({"Playlist Paused", "Playlist Resumed"}))
    End Sub

    <Test>
    Public Sub MuteSilencesTheMetersAndSilenceSkipsToTheNextRow()
        Station.Build(weatherValid:=False)
        ' The interval is in seconds; the Options test shows 5 becoming a 5000 ms silence timer.
        ' So here, one second of silence after Mute skips to Two.
        Global.Player.My.MySettings.Default.SilenceInterval = 1
        Station.Playlist(Song("One", 30), Song("Two", 30))
        Using form As New MainForm()
            Dim steps = Station.Script(form, 10,
                [Step](Function() Playing(form, "One") AndAlso form.VuMeterPeakLeft.Level > 0, Sub() form.MenuMute.PerformClick()),
                [Step](Function() form.StatusLabelAlert.Text = "Muted" AndAlso form.VuMeterPeakLeft.Level = 0),
                [Step](Function() Logged("Two") = 1))
            Assert.That(steps, [Is].EqualTo(3))
        End Using
    End Sub

    ''' <summary>The row has played in player 1 for a second, as when a user reaches for a control.</summary>
    Private Shared Function Playing(form As MainForm, row As String) As Boolean
        ' Requiring both the log entry and some progress keeps a control from being clicked before
        ' playback has actually begun.
        Return Logged(row) = 1 AndAlso form.ProgressBarPlayer1.Value >= 1
    End Function
End Class
