' Create Playlists writes Playlists\EyyyyMMddHH00.xml for every hour from the clocks and
' the categories. The categories' folders hold the small tagged MP3 files in Data/.
<TestFixture>
Public Class CreatePlaylistsTests

    ''' <summary>
    ''' Three folders under one GUID temp root: three songs, one jingle, and nothing.
    ''' </summary>
    Private _music, _jingles, _empty As String

    <SetUp>
    Public Sub SetUp()
        Settings.GetSettings()
        InitApp.InitializeApp()
        ' Old history would change which files a run may pick, and leftover playlists would spoil
        ' the file counts.
        For Each folder In {GlobalMembers.PlaylistsFolder, GlobalMembers.HistoryFolder, GlobalMembers.ClocksFolder}
            For Each f In Directory.GetFiles(folder)
                File.Delete(f)
            Next
        Next
        Dim root = Path.Combine(Path.GetTempPath(), "ManagerTests" & Guid.NewGuid().ToString("N"))
        _music = Directory.CreateDirectory(Path.Combine(root, "Music")).FullName
        _jingles = Directory.CreateDirectory(Path.Combine(root, "Jingles")).FullName
        _empty = Directory.CreateDirectory(Path.Combine(root, "Empty")).FullName
        CopySongs(_music, 3)
        ' song4.mp3 is the only Jingles file, so every Jingles row is Song 4, 5 seconds long.
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "ManagerTestData", "song4.mp3"), Path.Combine(_jingles, "song4.mp3"))

        ClearCategories()
        ' Indexes follow this order (Music 0, Jingles 1, Empty 2), which later tests use to change
        ' single categories.
        AddCategory("Music", _music, 0, SelectionMethod.Random, 4)
        AddCategory("Jingles", _jingles, 0, SelectionMethod.Random, 4)
        AddCategory("Empty", _empty, 0, SelectionMethod.Random, 4)
        GlobalMethods.CheckTimeTemperatureCategories()
        ' The blank last line adds no row: each default hour has exactly three rows, Music,
        ' :Time12 and Jingles.
        File.WriteAllLines(GlobalMembers.DefaultClockFile, {"Music", ":Time12", "Jingles", ""})
        GlobalMembers.MaximumSelectionAttempts = 100
        ' With errors not ignored, a failed pick stops the hour, as the empty-category test
        ' expects.
        GlobalMembers.IgnoreSelectionErrors = False
        GlobalMembers.FillShortHourWithCategory = False
        ' Cancel is shared, so a cancelled run must not leave it set for the next test.
        GeneratePlaylist.Cancel = False
    End Sub

    ' Runs Create Playlists from the panel, as the user does, for the days given; Cancel is pressed
    ' when the panel names the playlist cancelAt. An error box (a failed run) is closed after a
    ' while, so that the test fails instead of waiting.
    Private Shared Sub CreateDays(first As Date, last As Date, Optional done As String = "completed sucessfully", Optional cancelAt As String = Nothing)
        ' Twenty seconds bounds a whole run of up to two days before the watchdog closes stray
        ' windows.
        Using host As New Form, panel As New CreatePlaylists, watchdog As New Timer With {.Interval = 20000}
            AddHandler panel.LabelCurrentPlaylist.TextChanged, Sub()
                                                                   ' Watching the label catches the moment the chosen
                                                                   ' playlist's name appears, so Cancel lands during
                                                                   ' that hour.
                                                                   If cancelAt IsNot Nothing AndAlso panel.LabelCurrentPlaylist.Text.Contains(cancelAt) Then panel.ButtonCancel.PerformClick()
                                                               End Sub
            AddHandler watchdog.Tick, Sub()
                                          For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              If f IsNot host Then f.Close()
                                          Next
                                      End Sub
            watchdog.Start()
            host.Controls.Add(panel)
            host.Show()
            Assert.That(panel.DateTimePickerEndDate.Enabled, [Is].True)
            panel.CheckBoxUseTodayAsStartDate.Checked = False
            panel.DateTimePickerStartDate.Value = first
            panel.DateTimePickerEndDate.Value = last
            panel.ButtonCreatePlaylists.PerformClick()
            ' The third argument is the failure message, so a failed run reports the panel's error
            ' text.
            Assert.That(panel.LabelResults.Text, Does.Contain(done), panel.LabelError.Text)
        End Using
    End Sub

    Private Shared Function Rows(hour As Date) As List(Of XElement)
        ' Playlist files are named EyyyyMMddHH00; for example, 2031-03-04 05:00 gives
        ' E203103040500.xml.
        Dim name = Path.Combine(GlobalMembers.PlaylistsFolder, hour.ToString("'E'yyyyMMddHH'00.xml'"))
        Return XDocument.Load(name).Root.Elements("Selection").ToList()
    End Function

    <Test>
    Public Sub ADayOfPlaylistsFollowsTheDefaultClockAndAnHourlyClock()
        Dim day = New Date(2031, 3, 4) ' a Tuesday
        ' The Tue0500 clock overrides the default clock only for Tuesday 05:00.
        File.WriteAllLines(Path.Combine(GlobalMembers.ClocksFolder, "Tue0500.clk"), {"Jingles", "Music"})

        CreateDays(day, day)

        ' One file per hour, so 24 for a single day.
        Assert.That(Directory.GetFiles(GlobalMembers.PlaylistsFolder, "E*.xml").Length, [Is].EqualTo(24))
        Dim first = Rows(day)
        Assert.That(first.Select(Function(r) r.Element("Category").Value), [Is].EqualTo({"Music", ":Time12", "Jingles"}))
        Assert.That(first(0).Element("Path").Value, Does.StartWith(_music))
        Assert.That(first(0).Element("Artist").Value, Does.StartWith("Artist "))
        Assert.That(first(0).Element("Title").Value, Does.StartWith("Song "))
        Assert.That(CInt(first(0).Element("Seconds").Value), [Is].InRange(2, 4))
        ' The :Time12 row is marked special and keeps the clock entry as its path.
        Assert.That(first(1).Element("Special").Value, [Is].EqualTo("True"))
        Assert.That(first(1).Element("Path").Value, [Is].EqualTo(":Time12"))
        Assert.That(first(2).Element("Title").Value, [Is].EqualTo("Song 4"))
        Assert.That(first(2).Element("Seconds").Value, [Is].EqualTo("5"))
        Dim hourly = Rows(day.AddHours(5))
        Assert.That(hourly.Select(Function(r) r.Element("Category").Value), [Is].EqualTo({"Jingles", "Music"}))
    End Sub

    <Test>
    Public Sub HistoryKeepsAFileOutWithinItsRepeatInterval()
        ' Music: three files, three hours apart at the least; one Music row an hour.
        GlobalCollections.MinimumRepeatInterval(0) = 3
        Dim day = New Date(2031, 3, 4)
        CreateDays(day, day)
        ' Row 0 of each hour is the Music pick, so this lists the 24 Music paths in hour order.
        Dim played = Enumerable.Range(0, 24).Select(Function(h) Rows(day.AddHours(h))(0).Element("Path").Value).ToList()
        For h = 2 To 23
            ' With three files and an interval of 3, each pick differs from the two before it.
            Assert.That(played(h), [Is].Not.EqualTo(played(h - 1)).And.Not.EqualTo(played(h - 2)))
        Next

        ' The next run reads the history the first one saved: at 00:00 only the 21:00 file is free.
        CreateDays(day.AddDays(1), day.AddDays(1))
        Assert.That(Rows(day.AddDays(1))(0).Element("Path").Value, [Is].EqualTo(played(21)))
    End Sub

    <Test>
    Public Sub CancelStopsARunInProgress()
        Dim day = New Date(2031, 3, 4)
        CreateDays(day, day.AddDays(1), "did not complete", cancelAt:="E203103050300")
        ' The hours before the cancelled one (2031-03-05 03:00) are written, none after it.
        Dim written = Enumerable.Range(0, 27).Select(Function(h) day.AddHours(h).ToString("'E'yyyyMMddHH'00.xml'"))
        Assert.That(Directory.GetFiles(GlobalMembers.PlaylistsFolder).Select(Function(f) Path.GetFileName(f)), [Is].EquivalentTo(written))
    End Sub

    <Test>
    Public Sub ACategoryWithNoFilesStopsTheHourWithASelectionError()
        ' Music then Empty, so the second row can never be filled.
        File.WriteAllLines(GlobalMembers.DefaultClockFile, {"Music", "Empty"})
        For Each method In {SelectionMethod.Random, SelectionMethod.Sequential}
            GlobalCollections.SelectionMethod(2) = method
            Dim generator As New GeneratePlaylist
            Dim code As PlaylistError = PlaylistError.None, category As String = Nothing
            AddHandler generator.PlaylistGenerationError, Sub(s, e)
                                                              code = e.ErrorCode
                                                              category = e.Category
                                                          End Sub
            ' Builds the single hour 2031-03-04 07:00 directly, without the panel.
            generator.Year = 2031 : generator.Month = 3 : generator.DayOfMonth = 4 : generator.Hour = 7
            generator.Clock = "Default" : generator.PlaylistName = "E203103040700"

            generator.CreatePlaylist()

            ' The generator's event value is cast to PlaylistError to compare it with the
            ' argument's code.
            Assert.That(code, [Is].EqualTo(CType(GeneratePlaylist.PlaylistEvent.CategorySelectionFailed, PlaylistError)), method.ToString())
            Assert.That(category, [Is].EqualTo("Empty"))
            Assert.That(generator.Complete, [Is].False)
            ' A failed hour writes no playlist file, not even a partial one.
            Assert.That(Directory.GetFiles(GlobalMembers.PlaylistsFolder), [Is].Empty)
        Next
    End Sub

    <Test>
    Public Sub ACategoryOfWavFilesWithNoArtistFillsItsRows()
        Dim tones = Directory.CreateDirectory(Path.Combine(Path.GetDirectoryName(_music), "Tones")).FullName
        For Each name In {"Tone A", "Tone B"}
            ' Needs the sox tool on the path; each call writes a one-second 440 Hz sine WAV at
            ' 8000 Hz, which has no artist tag.
            Using sox = Process.Start("sox", "-n -r 8000 """ & Path.Combine(tones, name & ".wav") & """ synth 1 sine 440")
                sox.WaitForExit()
            End Using
        Next
        AddCategory("Tones", tones, 0, SelectionMethod.Random, 4)
        ' Three Tones rows an hour but only two Tone files, so each method must still fill every
        ' row.
        File.WriteAllLines(GlobalMembers.DefaultClockFile, {"Tones", "Music", "Tones", "Tones"})
        Dim day = New Date(2031, 3, 4)
        For Each method In {SelectionMethod.Random, SelectionMethod.NoRepeat}
            ' Tones was added last, so Count - 1 is its index.
            GlobalCollections.SelectionMethod(GlobalCollections.SelectionMethod.Count - 1) = method
            CreateDays(day, day)
            Assert.That(Rows(day.AddHours(5)).Select(Function(r) r.Element("Title").Value), Has.Exactly(3).StartsWith("Tone"), method.ToString())
        Next
    End Sub

End Class
