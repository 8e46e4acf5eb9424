''' <summary>Automatic playback through the main window.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class PlaybackTests

    <TearDown>
    Public Sub RemoveStation()
        Station.Remove()
    End Sub

    <Test>
    Public Sub RowsPlayInOrderThroughBothPlayersWithAnnouncements()
        Station.Build(weatherValid:=True, temperature:="72")
        Station.TimeFiles()
        ' The 72 °F file for the :Fahrenheit row; Station.TimeFiles supplies the files for the
        ' :Time12 row.
        Wav(Path.Combine(Station.Root, "Fahrenheit", "72.wav"), 1)
        Station.Playlist(Song("One", 3), Special(":Time12"), Song("Two", 2), Special(":Fahrenheit"), Song("Three", 2))
        ' With an unregistered copy and 30 days left, the window title must end with "(30 Trial
        ' Days Remaining)".
        g_Registered = False
        g_TrialDaysRemaining = 30
        Dim played As New List(Of String), headers As New HashSet(Of String)
        Dim startTimes As String() = Nothing, loaded As Date
        Using form As New MainForm()
            ' On each poll, the start times are captured once all five rows are listed, together
            ' with the moment that happens. A file name is appended only when it differs from the
            ' last one. Both players' headers are collected. The run ends when One is logged a
            ' second time, after the playlist starts over.
            Dim ok = Station.Run(form, 20, Function()
                                               If startTimes Is Nothing AndAlso form.ListViewPlaylist.Items.Count = 5 Then loaded = Date.Now : startTimes = form.ListViewPlaylist.Items.Cast(Of ListViewItem).Select(Function(i) i.Text.Trim()).ToArray()
                                               If played.LastOrDefault() <> form.StatusLabelFileName.Text Then played.Add(form.StatusLabelFileName.Text)
                                               headers.Add(form.LabelPlayer1Header.Text.Trim() & ": " & form.LabelTitlePlayer1.Text)
                                               headers.Add(form.LabelPlayer2Header.Text.Trim() & ": " & form.LabelTitlePlayer2.Text)
                                               Return Logged("One") = 2
                                           End Function)
            Assert.That(ok, "the playlist did not start again after its last row")
            Assert.That(form.Text, Does.EndWith("(30 Trial Days Remaining)"))
            Assert.That(form.LabelTime.Text, [Is].Not.Empty)
            Assert.That(form.LabelTime.Height, [Is].AtLeast(form.LabelTime.PreferredHeight), "the time is tall enough to be drawn")
            Assert.That(form.LabelTemperature.Height, [Is].AtLeast(form.LabelTemperature.PreferredHeight), "the temperature is tall enough to be drawn")
        End Using

        ' The start line carries the current hour with the minutes at zero, for example 14:37
        ' gives the short time of 14:00. The time check is compared within a minute by
        ' TimeLineComparer.
        Assert.That(Station.ProgramLog(), [Is].EqualTo({
            "First Playlist Started: " & Date.Now.ToLongDateString() & " " & New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, Date.Now.Hour, 0, 0).ToShortTimeString(),
            "One", "Announcement: Current Time (Local): " & Date.Now.ToString(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern),
            "Two", "Announcement: Current Temperature: 72 ºF", "Three", "One"}).Using(New TimeLineComparer()))
        ' Running past the last row reloads the playlist.
        Assert.That(File.ReadAllText(Path.Combine(Station.Root, "Logs", "Error.log")), Does.Contain("Message: Restarted because playlist was too short or user has skipped too many selections."))
        Assert.That(played.Any(Function(file) file.StartsWith(Path.Combine(Station.Root, "Time12"))), "the :Time12 row played this minute's file")
        Assert.That(played, Has.Member(Path.Combine(Station.Root, "Fahrenheit") & "\72.wav"))
        Assert.That(headers, Has.Member("Player 1 - Now Playing: One").And.Member("Player 1 - Now Playing: Two").And.Member("Player 2 - Now Playing: 72"))
        Assert.That(headers, Has.Member("Player 1 - Coming Up Next: Two"), "the coming row is shown in the idle player")
        ' The first row starts when the playlist starts; each later row when the one before ends.
        Dim first = Date.Parse(startTimes(0)), second = Date.Parse(startTimes(1))
        Assert.That(Math.Abs((first - loaded).TotalSeconds), [Is].LessThan(1.5))
        Assert.That(second - first, [Is].EqualTo(TimeSpan.FromSeconds(3)))
    End Sub

    <Test>
    Public Sub TemperatureRowPlaysTheZeroFileWhenTheWeatherIsInvalid()
        Station.Build(weatherValid:=False)
        ' Both files exist, so the check shows which one is chosen: 00 when the weather is
        ' invalid.
        Wav(Path.Combine(Station.Root, "Fahrenheit", "00.wav"), 1)
        Wav(Path.Combine(Station.Root, "Fahrenheit", "72.wav"), 1)
        Station.Playlist(Song("One", 1), Special(":Fahrenheit"), Song("Two", 1))
        Dim played As New List(Of String)
        Using form As New MainForm()
            Station.Run(form, 12, Function()
                                      played.Add(form.StatusLabelFileName.Text)
                                      ' Stops once Two has been logged, after the temperature row.
                                      Return Station.ProgramLog().Contains("Two")
                                  End Function)
        End Using
        Assert.That(played, Has.Member(Path.Combine(Station.Root, "Fahrenheit") & "\00.wav").And.No.Member(Path.Combine(Station.Root, "Fahrenheit") & "\72.wav"))
    End Sub

    <Test>
    Public Sub ATemperatureRowNearTheTopOfTheFirstPlaylistPlays()
        Station.Build(weatherValid:=True, temperature:="65")
        Wav(Path.Combine(Station.Root, "Fahrenheit", "65.wav"), 1)
        Station.Playlist(Song("One", 1), Special(":Fahrenheit"), Song("Two", 1))
        Using form As New MainForm()
            Assert.That(Station.Run(form, 10, Function() Logged("Two") = 1), "the rows after the temperature did not play")
        End Using
    End Sub

    <Test>
    Public Sub ARowThatNeverStartsPlayingIsPassedOver()
        Station.Build(weatherValid:=False)
        ' Silent has a length of 0, so it never starts playing.
        Station.Playlist(Song("One", 1), Song("Silent", 0), Song("Two", 1))
        Using form As New MainForm()
            Assert.That(Station.Run(form, 20, Function() Logged("Two") = 1), "the player stayed on the silent row")
        End Using
    End Sub

    <Test>
    Public Sub CelsiusShowsAndAnnouncesTheStoredFahrenheitConverted()
        Station.Build(weatherValid:=True, temperature:="72")
        g_SoundPlayer.DisplayCelsius = True
        g_SoundPlayer.DisplayFahrenheit = False
        Wav(Path.Combine(Station.Root, "Celsius", "22.wav"), 1)
        Station.TimeFiles()
        Station.Playlist(Song("One", 3), Special(":Time12"), Song("Two", 2), Special(":Celsius"), Song("Three", 2))
        Dim played As New List(Of String), shown As New HashSet(Of String)
        Using form As New MainForm()
            Station.Run(form, 15, Function()
                                      played.Add(form.StatusLabelFileName.Text)
                                      shown.Add(form.LabelTemperature.Text)
                                      Return Station.ProgramLog().Contains("Three")
                                  End Function)
        End Using
        Assert.That(played, Has.Member(Path.Combine(Station.Root, "Celsius") & "\22.wav"))
        ' The shown temperature is 22°C, converted from the stored 72, and never the unconverted
        ' "72°C".
        Assert.That(shown, Has.Member("22°C").And.No.Member("72°C"))
    End Sub

    ''' <summary>Log lines match when equal, or when both are time checks within a minute of each other.</summary>
    Private Class TimeLineComparer
        Implements IEqualityComparer(Of String)
        Public Overloads Function Equals(x As String, y As String) As Boolean Implements IEqualityComparer(Of String).Equals
            Const check As String = "Announcement: Current Time (Local): "
            If x.StartsWith(check) AndAlso y.StartsWith(check) Then
                ' Two time-check lines match when their times differ by at most a minute: "10:05"
                ' matches "10:06" but not "10:07". Any other pair must be equal.
                Return Math.Abs((Date.Parse(x.Substring(check.Length)) - Date.Parse(y.Substring(check.Length))).TotalMinutes) <= 1
            End If
            Return x = y
        End Function
        Public Overloads Function GetHashCode(obj As String) As Integer Implements IEqualityComparer(Of String).GetHashCode
            ' A constant hash puts every string in one bucket, so each comparison is decided by
            ' Equals. Time-check lines a minute apart would otherwise be able to hash differently.
            Return 0
        End Function
    End Class
End Class
