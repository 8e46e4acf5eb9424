' The Manager's screens, through their own code.
<TestFixture>
Public Class ManagerTests

    <SetUp>
    Public Sub SetUp()
        ' Settings are loaded and the app initialized before each test, as in the other fixtures.
        Settings.GetSettings()
        InitApp.InitializeApp()
    End Sub

    ' Every 300 ms, presses the button named answer in the open windows that asked picks.
    Private Shared Function Answering(answer As String, asked As Func(Of Form, Boolean)) As Timer
        ' Keeps pressing until it is disposed, so it can answer each of several dialogs in turn.
        Dim timer As New Timer With {.Interval = 300}
        ' Ampersands are dropped, so a mnemonic caption such as &Yes matches Yes.
        AddHandler timer.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(asked).SelectMany(Function(f) f.Controls.OfType(Of Button)()).Where(Function(b) b.Text.Replace("&", "") = answer).ToList().ForEach(Sub(b) b.PerformClick())
        timer.Start()
        Return timer
    End Function

    <Test>
    Public Sub TheFourSpecialCategoriesAreAddedAndSavedIntoCategoriesXml()
        ' With no categories file and none in memory, the four special categories have to be
        ' created from nothing.
        If File.Exists(GlobalMembers.CategoryFile) Then File.Delete(GlobalMembers.CategoryFile)
        ClearCategories()

        Assert.That(GlobalMethods.CheckTimeTemperatureCategories(), [Is].True)
        ' Clearing the names before loading shows that they come back from the file, not from
        ' memory.
        GlobalCollections.CategoryName.Clear()
        Assert.That(GlobalMethods.LoadCategories(), [Is].True)

        ' The names are expected in this order, which puts :Time12 at index 2 for the Folder check
        ' below.
        Assert.That(GlobalCollections.CategoryName, [Is].EqualTo({":Celsius", ":Fahrenheit", ":Time12", ":Time24"}))
        Assert.That(GlobalCollections.SelectionMethod.Distinct(), [Is].EqualTo({SelectionMethod.Special}))
        Assert.That(GlobalCollections.Folder(2), [Is].EqualTo(GlobalMembers.Time12Folder))
    End Sub

    <Test>
    Public Sub TheClockEditorAddsUpTheAverageTimesOfItsLines()
        ' Names and average times are added in step, so each name's time sits at the same index.
        GlobalCollections.CategoryName.Add("ClockTestA")
        GlobalCollections.AverageTime.Add(200)
        GlobalCollections.CategoryName.Add("ClockTestB")
        GlobalCollections.AverageTime.Add(100)
        Dim clock = Clocks.CreateInstance()

        ' A, B, A adds up to 200 + 100 + 200 = 500. The trailing line feed adds an empty line that
        ' counts nothing.
        clock.RichTextBoxEdit.Text = "ClockTestA" & vbLf & "ClockTestB" & vbLf & "ClockTestA" & vbLf

        Assert.That(clock.ToolStripStatusLabelTime.Text, [Is].EqualTo(FormatMethods.FormatLongTime(500)))
    End Sub

    <Test>
    Public Sub SaveAndNextAfterSaveAsHourlyClockWorkOnThatClock()
        ' Only the clocks written here exist, so Next from Tue 08:00 has only Wed 09:00 to reach.
        For Each f In Directory.GetFiles(GlobalMembers.ClocksFolder)
            File.Delete(f)
        Next
        File.WriteAllText(Path.Combine(GlobalMembers.ClocksFolder, "Wed0900.clk"), "Music" & vbCrLf)
        File.WriteAllText(GlobalMembers.DefaultClockFile, "Music" & vbCrLf)
        ' The default clock is the open file before Save As.
        GlobalMembers.LastFileOpened = GlobalMembers.DefaultClockFile ' the default clock is open
        Dim clock = Clocks.CreateInstance()
        clock.RichTextBoxEdit.Text = "Jingles"
        Using dialog As New SaveHourlyClockDialog With {.EditText = clock.RichTextBoxEdit.Text}
            dialog.Show()
            ' Only Tuesday 08:00 is checked, so the editor's text now belongs to that clock.
            dialog.CheckBoxTue0800.Checked = True
            dialog.ButtonSave.PerformClick()
        End Using

        clock.RichTextBoxEdit.Text = "Jingles" & vbLf & "Music"
        ' Save after Save As is expected to write Tue0800.clk and leave the default clock's text
        ' as it was.
        Global.QuasaZo.My.MyProject.Forms.MainForm.ToolStripButtonSave.PerformClick()
        Assert.That(File.ReadAllLines(Path.Combine(GlobalMembers.ClocksFolder, "Tue0800.clk")), [Is].EqualTo({"Jingles", "Music"}))
        Assert.That(File.ReadAllText(GlobalMembers.DefaultClockFile), [Is].EqualTo("Music" & vbCrLf))

        ' Wed0900.clk is the only other clock, so Next lands on it.
        clock.ButtonNext.PerformClick()
        Assert.That(clock.TextBoxEditHeader.Text, [Is].EqualTo("Wednesday 09:00"))

        ' Back over unsaved text: Yes with a save that fails (a folder holds the backup's name),
        ' then Cancel, both keep this clock and its text; Save then writes it here.
        clock.RichTextBoxEdit.Text = "Talk"
        ' A folder holding the name Wed0900.bak makes the save that Yes starts fail.
        Dim backup = Directory.CreateDirectory(Path.Combine(GlobalMembers.ClocksFolder, "Wed0900.bak"))
        For Each answer In {"Yes", "Cancel"}
            ' The answering timer is disposed after each Back, so one round's answer cannot be
            ' pressed in the next round.
            Using press = Answering(answer, Function(f) f.Text = "File Not Saved")
                clock.ButtonBack.PerformClick()
            End Using
            ' The answer is passed as the failure message, so a failure names its round.
            Assert.That(clock.TextBoxEditHeader.Text & " " & clock.RichTextBoxEdit.Text, [Is].EqualTo("Wednesday 09:00 Talk"), answer)
        Next
        ' With the folder gone, Save can write Wed0900.clk.
        backup.Delete()
        Global.QuasaZo.My.MyProject.Forms.MainForm.ToolStripButtonSave.PerformClick()
        Assert.That(File.ReadAllLines(Path.Combine(GlobalMembers.ClocksFolder, "Wed0900.clk")), [Is].EqualTo({"Talk"}))
        Assert.That(File.ReadAllLines(Path.Combine(GlobalMembers.ClocksFolder, "Tue0800.clk")), [Is].EqualTo({"Jingles", "Music"}))
    End Sub

    <Test>
    Public Sub WithoutADefaultClockTheEditorDoesNotClaimOne()
        If File.Exists(GlobalMembers.DefaultClockFile) Then File.Delete(GlobalMembers.DefaultClockFile)
        GlobalCollections.CategoryName.Add("ClockTestA")
        Dim clock = Clocks.CreateInstance()
        clock.RichTextBoxEdit.Text = ""

        ' Opening the default clock when none exists on disk has to leave the editor with no file
        ' claimed.
        clock.OpenDefaultClock()

        Assert.That(clock.TextBoxEditHeader.Text, [Is].EqualTo("No File is Loaded"))
        Assert.That(clock.DefaultClockLoaded, [Is].False)
    End Sub

    <Test>
    Public Sub BackupCopiesTheDefaultClockTheCategoriesAndTheZippedClocks()
        File.WriteAllText(GlobalMembers.DefaultClockFile, "Music" & vbCrLf)
        File.WriteAllText(GlobalMembers.CategoryFile, "<Categories />")
        File.WriteAllText(Path.Combine(GlobalMembers.ClocksFolder, "Mon0700.clk"), "Music" & vbCrLf)
        ' With the removable drive off, the backup goes to BackupFolder, a new temp folder on each
        ' run.
        GlobalMembers.UseRemovableDrive = False
        GlobalMembers.BackupFolder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ManagerBackup" & Guid.NewGuid().ToString("N"))).FullName
        Using host As New Form, panel As New BackupRestore
            host.Controls.Add(panel)
            host.Show()

            ' Restore is not checked here, so the press is expected to make a backup.
            panel.ButtonBackupRestore.PerformClick()

            Assert.That(panel.LabelResults.Text, Does.Contain("compelted sucessfully"))
        End Using
        Assert.That(File.ReadAllText(Path.Combine(GlobalMembers.BackupFolder, "Default.clk")), [Is].EqualTo("Music" & vbCrLf))
        Assert.That(File.Exists(Path.Combine(GlobalMembers.BackupFolder, "Categories.xml")), [Is].True)
        ' The clocks are expected to be zipped into Clocks.zip, with Mon0700.clk found by entry
        ' name.
        Using zip = IO.Compression.ZipFile.OpenRead(Path.Combine(GlobalMembers.BackupFolder, "Clocks.zip"))
            Assert.That(zip.Entries.Select(Function(e) e.Name), Does.Contain("Mon0700.clk"))
        End Using
    End Sub

    <Test>
    Public Sub RestoreWithoutZippedClocksKeepsTheClockFiles()
        File.WriteAllText(Path.Combine(GlobalMembers.ClocksFolder, "Mon0700.clk"), "Music" & vbCrLf)
        ' Writes the categories file, which is copied into the backup folder below.
        GlobalMethods.StoreCategories()
        GlobalMembers.UseRemovableDrive = False
        GlobalMembers.BackupFolder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ManagerBackup" & Guid.NewGuid().ToString("N"))).FullName
        ' The backup holds the default clock and the categories but no Clocks.zip.
        File.WriteAllText(Path.Combine(GlobalMembers.BackupFolder, "Default.clk"), "Music" & vbCrLf)
        File.Copy(GlobalMembers.CategoryFile, Path.Combine(GlobalMembers.BackupFolder, "Categories.xml"))
        ' Yes answers every window other than the host, covering whatever the restore asks.
        Using host As New Form, panel As New BackupRestore, yes = Answering("Yes", Function(f) f IsNot host)
            host.Controls.Add(panel)
            host.Show()
            panel.RadioButtonRestore.Checked = True

            panel.ButtonBackupRestore.PerformClick()

            Assert.That(panel.LabelResults.Text, Does.Contain("Restore completed"))
        End Using
        ' With no zip to restore from, the existing clock file has to survive.
        Assert.That(File.Exists(Path.Combine(GlobalMembers.ClocksFolder, "Mon0700.clk")), [Is].True, "the clock file is kept")
    End Sub

    <Test>
    Public Sub SaveAsNamesThePlaylistForTheChosenDayAndTime()
        Using dialog As New SavePlaylistDialog
            dialog.Show()
            ' The day comes from the calendar and the hour from the picker: 2031-03-04 05:00 gives
            ' E203103040500.xml.
            dialog.MonthCalendarDate.SetDate(New Date(2031, 3, 4))
            dialog.DateTimePickerTime.Value = New Date(2031, 3, 4, 5, 0, 0)
            dialog.ButtonOK.PerformClick()
            Assert.That(dialog.FileName, [Is].EqualTo("E203103040500.xml"))
        End Using
    End Sub

End Class
