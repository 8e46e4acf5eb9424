Imports System.Reflection
Imports Virtual.Ripper
Imports Virtual.MultiMedia.Mp3
Imports CDRipperEncoder

<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class CDRipperEncoderTests

    ''' <summary>
    ''' The disc id that WriteEntry files each CD database entry under, and that TextBoxDiskID is
    ''' expected to show once the disc has been identified.
    ''' </summary>
    Private Const DiscId As String = "05000202"
    ''' <summary>
    ''' _root is a fresh folder for each test and holds the disc, ripped and encoded folders.
    ''' _freedb lies beside the program instead, so TearDown deletes it separately. _folder keeps
    ''' the working directory so TearDown can restore it.
    ''' </summary>
    Private _root, _disc, _freedb, _ripped, _encoded, _folder As String
    ''' <summary>
    ''' Created last in SetUp and disposed first in TearDown; it records message boxes and answers
    ''' modal windows for the whole test.
    ''' </summary>
    Private _user As User

    ''' <summary>
    ''' The program's own default settings object; values written here and saved are what a MainForm
    ''' opened afterwards reads.
    ''' </summary>
    Private Shared ReadOnly Property Settings As Global.CDRipperEncoder.My.MySettings
        Get
            Return Global.CDRipperEncoder.My.MySettings.Default
        End Get
    End Property

    <SetUp>
    Public Sub SetUp()
        ' A random name keeps each test's files apart from leftovers of earlier runs.
        _root = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        _disc = Path.Combine(_root, "disc")
        ' The test configuration names the CD database site, a folder beside the program.
        _freedb = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, Settings.MainFreeDBSiteAddress)
        _ripped = Path.Combine(_root, "ripped")
        _encoded = Path.Combine(_root, "encoded")
        For Each folder In {_disc, _ripped, _encoded}
            Directory.CreateDirectory(folder)
        Next
        ' 1.5 s gives 44100 * 1.5 = 66150 samples and 1 s gives 44100; the rip tests check exactly
        ' these sizes.
        WriteTrack(Path.Combine(_disc, "01.wav"), 1.5)
        WriteTrack(Path.Combine(_disc, "02.wav"), 1)
        WriteEntry(_freedb, "misc", "Test Artist / Test Album")
        ' StartsInATrialAndWarnsWhenThereIsNoDrive clears this variable and then expects the
        ' no-drives warning, so the listed drive depends on it.
        Environment.SetEnvironmentVariable("VIRTUAL_CD", _disc)
        ' Drive D:'s root: links named D: and D:\ to the disc in the working folder, as the README gives it.
        _folder = Environment.CurrentDirectory
        ' The working directory must be _root before ln runs, because the links and their relative
        ' target "disc" are resolved from it.
        Environment.CurrentDirectory = _root
        For Each name In {"D:", "'D:\'"}
            ' WaitForExit makes sure both links exist before the program starts looking for
            ' drives.
            Process.Start(New ProcessStartInfo("ln", "-s disc " & name) With {.UseShellExecute = False}).WaitForExit()
        Next
        CompanyInfo.SetCompany()
        InitializeApp.InitApp()
        Settings.Temp = _root
        ' With this template, the entry's artist and first title give "Test Artist - First
        ' Song.wav", the name the rip and encode tests look for.
        Settings.FileNameTemplate = "Artist - SongTitle"
        Settings.RippedTrackFolder = _ripped
        Settings.EncodedTrackFolder = _encoded
        ' Off, so a disc is identified only when a test clicks Identify;
        ' OptionsPersistAcrossARestart turns it on through the menu.
        Settings.IdentifyUponLoad = False
        Settings.DeleteAfterEncoding = False
        ' Saved so that a MainForm created later loads these values rather than earlier ones.
        Settings.Save()
        _user = New User()
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' The timer is stopped first so it cannot touch windows or the registry while the folders
        ' are being removed.
        _user.Dispose()
        Environment.SetEnvironmentVariable("VIRTUAL_CD", Nothing)
        ' The working directory is restored before _root is deleted, so later tests do not run
        ' from a removed folder.
        Environment.CurrentDirectory = _folder
        Directory.Delete(_root, True)
        Directory.Delete(_freedb, True)
    End Sub

    ''' <summary>A CD-format (44.1 kHz, 16-bit, stereo) wave file of a tone, the right channel at the given share.</summary>
    Private Shared Sub WriteTrack(path As String, seconds As Double, Optional right As Double = 1)
        ' For example, 1.5 s gives CInt(66150) samples; each sample is 4 bytes (two 16-bit
        ' channels).
        Dim samples = CInt(44100 * seconds)
        Using w As New BinaryWriter(File.Create(path))
            ' The RIFF size counts everything after its own 8 bytes: 36 header bytes plus the
            ' data. For 1 s that is 36 + 176400 = 176436, and the whole file is 44 + 176400 bytes.
            w.Write("RIFF".ToCharArray()) : w.Write(36 + samples * 4) : w.Write("WAVEfmt ".ToCharArray())
            ' fmt chunk: 16 bytes long, PCM (1), 2 channels, 44100 Hz, 176400 bytes/s (44100 * 4),
            ' 4-byte frames, 16 bits per sample.
            w.Write(16) : w.Write(1S) : w.Write(2S) : w.Write(44100) : w.Write(176400) : w.Write(4S) : w.Write(16S)
            w.Write("data".ToCharArray()) : w.Write(samples * 4)
            For i = 0 To samples - 1
                ' A 440 Hz sine at amplitude 8000. The right channel is that value scaled by
                ' right, so right:=0 leaves it silent.
                Dim v = CShort(8000 * Math.Sin(2 * Math.PI * 440 * i / 44100))
                w.Write(v) : w.Write(CShort(v * right))
            Next
        End Using
    End Sub

    Private Shared Sub WriteEntry(site As String, category As String, discTitle As String)
        Directory.CreateDirectory(Path.Combine(site, category))
        ' DTITLE is split at " / " into artist and album by the program, as the asserts expect.
        ' TTITLE1 holds "/" and "?", which end up as "Second-Song" in file names.
        File.WriteAllLines(Path.Combine(site, category, DiscId), {"# xmcd", "DISCID=" & DiscId, "DTITLE=" & discTitle,
            "DYEAR=2024", "DGENRE=Test", "TTITLE0=First Song", "TTITLE1=Second/Song?", "EXTD=", "EXTT0=", "EXTT1=", "PLAYORDER="})
    End Sub

    Private Shared Function Open() As MainForm
        Dim form As New MainForm()
        form.Show()
        ' DoEvents lets Load and the pending messages run before a test starts clicking.
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Item(form As MainForm, name As String) As ToolStripItem
        Dim bar = CType(form.Controls.Find("ToolStripRipper", True)(0), ToolStrip)
        ' Top-level items of the ToolStripRipper bar are found directly. Otherwise each drop-down
        ' button's items are searched; DropDownItems returns Nothing when the name is absent, and
        ' First throws if no button has it.
        If bar.Items.ContainsKey(name) Then Return bar.Items(name)
        Return bar.Items.OfType(Of ToolStripDropDownButton)().Select(Function(b) b.DropDownItems(name)).First(Function(i) i IsNot Nothing)
    End Function

    Private Shared Function Find(Of T As Control)(form As Form, name As String) As T
        ' Searches all nested controls and takes the first match; an unknown name throws on the
        ' (0) index.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Field(form As MainForm, name As String) As Object
        ' Reads a private instance field of MainForm by reflection, so the name must match the
        ' field exactly.
        Return GetType(MainForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

    <Test>
    Public Sub StartsInATrialAndWarnsWhenThereIsNoDrive()
        ' With no disc folder, no drive is found, which is what makes the warning appear.
        Environment.SetEnvironmentVariable("VIRTUAL_CD", Nothing)
        Dim title As String = Nothing
        ' Date.MaxValue marks "not yet" for both moments.
        Dim shown As Date = Date.MaxValue
        Dim closeAt As Date = Date.MaxValue
        Using watch As New Timer With {.Interval = 100}
            AddHandler watch.Tick,
                Sub()
                    Dim key = Registry.CurrentUser.CreateSubKey("Software\System Software\Quartz\DJP3")
                    ' Records the first tick on which Registration.exe has set Loaded.
                    If CStr(key.GetValue("Loaded")) = "True" AndAlso shown = Date.MaxValue Then shown = Date.Now
                    If Date.Now - shown > TimeSpan.FromSeconds(2) Then
                        ' Continue at the Registration window a moment after it shows: that window
                        ' ends, and once it has exited Loaded goes back to False.
                        EndRegistration()
                        key.SetValue("Loaded", "False")
                        ' Resetting shown keeps the registration from being ended a second time.
                        shown = Date.MaxValue
                    End If
                    ' The warning comes from Load; the window is closed a moment after it (or after 15 s).
                    Dim main = Application.OpenForms.OfType(Of MainForm)().FirstOrDefault()
                    If main IsNot Nothing Then
                        ' A 15 s fallback, so the test ends even if the warning never comes.
                        If closeAt = Date.MaxValue Then closeAt = Date.Now.AddSeconds(15)
                        ' Once a message has been seen, the close is brought forward to 0.5 s, but
                        ' never pushed later.
                        If _user.Messages.Count > 0 AndAlso closeAt > Date.Now.AddSeconds(0.5) Then closeAt = Date.Now.AddSeconds(0.5)
                        If Date.Now > closeAt Then
                            title = main.Text
                            main.Close()
                        End If
                    End If
                End Sub
            watch.Start()
            ' Main blocks until the main form closes; the timer ticks run on its message loop.
            Program.Main()
            Assert.That(_user.Messages, Has.Some.Contains("no CD drives have been detected"))
        End Using
        ' A fresh trial is expected, so the title shows 30 days.
        Assert.That(title, Does.EndWith("CD Ripper / Encoder (30 Trial Days Remaining)"))
    End Sub

    <Test>
    Public Sub ListsTheDriveAndLoadsAndEjectsTheDisc()
        Using form = Open()
            Dim drive As New CDDrive()
            ' A separate CDDrive on the same letter lets the test observe what the form's eject
            ' button does to the disc.
            drive.Open("D"c)
            Assert.That(CType(Item(form, "ToolStripComboBoxDrive"), ToolStripComboBox).Items, [Is].EqualTo({"D"c}))
            ' The first click ejects, so the disc is no longer ready; the second click loads it
            ' again.
            Item(form, "ToolStripButtonLoadEjectCD").PerformClick()
            Assert.That(drive.IsCDReady(), [Is].False)
            Item(form, "ToolStripButtonLoadEjectCD").PerformClick()
            Assert.That(drive.IsCDReady(), [Is].True)
        End Using
    End Sub

    <Test>
    Public Sub IdentifiesTheDiscFromTheSiteFolder()
        ' On the first start and on a second one, after the close has saved the settings.
        For Each start In {1, 2}
            Using form = Open()
                Item(form, "ToolStripButtonIdentifyTracks").PerformClick()
                Assert.That(Find(Of TextBox)(form, "TextBoxAlbumArtist").Text, [Is].EqualTo("Test Artist"), "start " & start)
                Assert.That(Find(Of TextBox)(form, "TextBoxAlbumTitle").Text, [Is].EqualTo("Test Album"))
                Assert.That(Find(Of TextBox)(form, "TextBoxDiskID").Text, [Is].EqualTo(DiscId))
                Assert.That(Find(Of TextBox)(form, "TextBoxNumberOfTracks").Text, [Is].EqualTo("2"))
                form.Close()
            End Using
        Next
    End Sub

    <Test>
    Public Sub SeveralMatchesAreChosenFromAndNoMatchIsReported()
        ' A second entry with the same disc id in another category gives two matches. Answer picks
        ' index 1, which the assert expects to be this entry.
        WriteEntry(_freedb, "rock", "Other Artist / Other Album")
        _user.Answer = Sub(window)
                           Dim dialog = CType(window, QueryResultDialog)
                           dialog.ListBoxResults.SelectedIndex = 1
                           dialog.ButtonOK.PerformClick()
                       End Sub
        Using form = Open()
            Item(form, "ToolStripButtonIdentifyTracks").PerformClick()
            Assert.That(Find(Of TextBox)(form, "TextBoxAlbumArtist").Text, [Is].EqualTo("Other Artist"))

            ' With both categories gone, the next lookup has no match and the program reports code
            ' 202.
            Directory.Delete(Path.Combine(_freedb, "rock"), True)
            Directory.Delete(Path.Combine(_freedb, "misc"), True)
            Item(form, "ToolStripButtonIdentifyTracks").PerformClick()
            Assert.That(_user.Messages, Has.Some.Contains("Code: 202 (No match found)"))
        End Using
    End Sub

    <Test>
    Public Sub PlaysAndStopsTheSelectedTrack()
        Using form = Open()
            Item(form, "ToolStripButtonIdentifyTracks").PerformClick()
            ' The second row is selected, so Play is expected to start track 2.
            Find(Of ListView)(form, "ListViewRipper").Items(1).Selected = True
            Dim device = CType(Field(form, "_CDDevice"), Virtual.CDDrive.CDDevice)
            Item(form, "ToolStripButtonPlay").PerformClick()
            Assert.That(device.Status, [Is].EqualTo(Virtual.CDDrive.CDDevice.PlayStatus.Play))
            Assert.That(device.CurrentTrack, [Is].EqualTo(2))
            Item(form, "ToolStripButtonStop").PerformClick()
            Assert.That(device.Status, [Is].Not.EqualTo(Virtual.CDDrive.CDDevice.PlayStatus.Play))
        End Using
    End Sub

    <Test>
    Public Sub RipsTheCheckedTracksAndRefusesToCloseMeanwhile()
        Using form = Open()
            Item(form, "ToolStripButtonIdentifyTracks").PerformClick()
            For Each row As ListViewItem In Find(Of ListView)(form, "ListViewRipper").Items
                row.Checked = True
            Next
            ' Once the status says the first track is being ripped, the user closes the window (a
            ' message that the rip's own DoEvents takes).
            Dim status = Find(Of StatusStrip)(form, "StatusStripMain").Items("ToolStripStatusLabelStatus")
            AddHandler status.TextChanged, Sub()
                                               ' BeginInvoke posts the Close, so it runs inside the
                                               ' rip's DoEvents rather than in this handler. User
                                               ' closes the question box without answering, and the
                                               ' rip then runs to the end.
                                               If status.Text.StartsWith("Ripping track 1 ") Then form.BeginInvoke(New Action(AddressOf form.Close))
                                           End Sub
            Item(form, "ToolStripButtonRip").PerformClick()

            Assert.That(_user.Messages, Has.Member("Do you want to cancel the current rip?"))
            Assert.That(form.IsDisposed, [Is].False)
            ' 66150 samples * 4 bytes + 44 header bytes = 264644.
            Assert.That(New FileInfo(Path.Combine(_ripped, "Test Artist - First Song.wav")).Length, [Is].EqualTo(44 + 66150 * 4))
            Assert.That(New FileInfo(Path.Combine(_ripped, "Test Artist - Second-Song.wav")).Length, [Is].EqualTo(44 + 44100 * 4))
        End Using
    End Sub

    <Test>
    Public Sub RipsTheSelectedTrackToTheChosenPath()
        Dim chosen = Path.Combine(_root, "chosen.wav")
        Dim proposed As String = Nothing
        _user.Answer = Sub(window)
                           ' The Save dialog is recognised by the combo box whose text is the
                           ' proposed .wav name; the chosen full path is typed over it before Save
                           ' is pressed.
                           Dim fileName = All(window).OfType(Of ComboBox)().First(Function(c) c.Text.EndsWith(".wav"))
                           proposed = fileName.Text
                           fileName.Text = chosen
                           All(window).OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                       End Sub
        Using form = Open()
            Item(form, "ToolStripButtonIdentifyTracks").PerformClick()
            Find(Of ListView)(form, "ListViewRipper").Items(1).Selected = True
            Item(form, "ToolStripButtonRipTo").PerformClick()
        End Using
        Assert.That(proposed, [Is].EqualTo("Test Artist - Second-Song.wav"))
        Assert.That(New FileInfo(chosen).Length, [Is].EqualTo(44 + 44100 * 4))
    End Sub

    Private Shared Function All(control As Control) As IEnumerable(Of Control)
        ' Flattens the control tree depth first, each parent before its children.
        Return control.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    <Test>
    Public Sub EncodesTheRippedWavesToMp3AndDeletesThem()
        Dim wave = Path.Combine(_ripped, "Test Artist - First Song.wav")
        ' Written under the name the template gives, with a silent right channel, so the channel
        ' check after decoding has something to tell apart.
        WriteTrack(wave, 1, right:=0)
        Using form = Open()
            ' Mode switches the list from disc tracks to the ripped wave files.
            Item(form, "ToolStripButtonMode").PerformClick()
            Dim list = Find(Of ListView)(form, "ListViewRipper")
            Assert.That(list.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text), [Is].EqualTo({"Test Artist - First Song.wav"}))
            form.EditMp3Writer1.Config = New Mp3WriterConfig() With {.BitRate = 192}
            ' Turns deleting on, since SetUp saved it off; the wave is expected to be gone
            ' afterwards.
            Item(form, "MenuDeleteWaveFilesAfterEncoding").PerformClick()
            list.Items(0).Checked = True
            Item(form, "ToolStripButtonEncodeTracks").PerformClick()
        End Using
        Dim mp3 = File.ReadAllBytes(Path.Combine(_encoded, "Test Artist - First Song.mp3"))
        ' MPEG-1 layer III frame header; bitrate index 11 is 192 kbit/s.
        Assert.That(mp3(0), [Is].EqualTo(&HFF))
        ' Masking bit 0 drops the protection flag. &HFA is the rest of the sync bits, version
        ' MPEG-1 and layer III.
        Assert.That(mp3(1) And &HFE, [Is].EqualTo(&HFA))
        ' The upper four bits of the third header byte are the bitrate index.
        Assert.That(mp3(2) >> 4, [Is].EqualTo(11))
        Assert.That(File.Exists(wave), [Is].False)
        ' The tone was in the left channel only, and stays there.
        Dim decoded = Path.Combine(_root, "decoded.wav")
        Process.Start(New ProcessStartInfo("lame", "--quiet --decode """ & Path.Combine(_encoded, "Test Artist - First Song.mp3") & """ " & decoded) With {.UseShellExecute = False}).WaitForExit()
        Dim pcm = File.ReadAllBytes(decoded)
        ' Frame i starts at byte 44 + i * 4, and the channel adds 0 or 2. Samples are scaled to
        ' -1..1. The 8000-amplitude sine gives about 8000 / 32768 / sqrt(2) ≈ 0.17 on the left
        ' channel.
        Dim rms = Function(channel As Integer) Math.Sqrt(Enumerable.Range(0, (pcm.Length - 44) \ 4).Average(Function(i) (BitConverter.ToInt16(pcm, 44 + i * 4 + channel * 2) / 32768.0) ^ 2))
        Assert.That(rms(0), [Is].GreaterThan(0.1))
        Assert.That(rms(1), [Is].LessThan(0.001))
    End Sub

    <Test>
    Public Sub OptionsPersistAcrossARestart()
        ' Empty folders make the program choose its own defaults, which the second open checks.
        Settings.RippedTrackFolder = ""
        Settings.EncodedTrackFolder = ""
        Settings.Temp = ""
        Settings.Save()
        Using form = Open()
            ' Only the one linked drive is expected in the list.
            Assert.That(CType(Item(form, "ToolStripComboBoxDrive"), ToolStripComboBox).Items.Count, [Is].EqualTo(1))
            Item(form, "MenuIdentifyUponLoad").PerformClick()
            form.Close()
        End Using
        Dim ripped = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic), "CD Ripper", "Ripped Tracks")
        Using form = Open()
            ' Backslashes are turned into slashes to compare with the path that Path.Combine
            ' builds.
            Assert.That(Field(form, "_RippedTrackFolder").ToString().Replace("\", "/"), [Is].EqualTo(ripped))
            Assert.That(CType(Item(form, "MenuIdentifyUponLoad"), ToolStripMenuItem).Checked, [Is].True)
        End Using
    End Sub

    <Test>
    Public Sub ServerSetupSwitchesToTheChosenSite()
        Dim mirror = Path.Combine(_root, "mirror")
        WriteEntry(mirror, "misc", "Mirror Artist / Mirror Album")
        ' The sites file lists the mirror path as another server for the setup dialog to offer.
        File.WriteAllText(Path.Combine(_freedb, "sites"), mirror & vbLf)
        _user.Answer = Sub(window)
                           ' Index 1 is expected to be the mirror from the sites file.
                           Find(Of ComboBox)(window, "ComboBoxDefaultServer").SelectedIndex = 1
                           Find(Of Button)(window, "ButtonOK").PerformClick()
                       End Sub
        Using form = Open()
            Item(form, "ToolStripButtonSetup").PerformClick()
            Item(form, "ToolStripButtonIdentifyTracks").PerformClick()
            Assert.That(Find(Of TextBox)(form, "TextBoxAlbumArtist").Text, [Is].EqualTo("Mirror Artist"))
        End Using
    End Sub

    <Test>
    Public Sub HelpAndAbout()
        Dim product As String = Nothing
        _user.Answer = Sub(window)
                           ' The product title is read before the About dialog is closed, and it
                           ' is checked after the form is gone.
                           product = CType(window, AboutDialog).LabelProductTitle.Text
                           window.Close()
                       End Sub
        Using form = Open()
            Item(form, "MenuHelp").PerformClick()
            ' Help comes first, so the missing-file message is recorded before About opens.
            Item(form, "MenuAbout").PerformClick()
            Assert.That(_user.Messages, Has.Member("The Help file cannot be found."))
        End Using
        Assert.That(product, [Is].EqualTo("Virtual DJ 3"))
    End Sub

End Class
