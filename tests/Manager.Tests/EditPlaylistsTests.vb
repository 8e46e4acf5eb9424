Imports System.Reflection

' Edit Playlists through its toolbar, with the dialogs answered as the user does.
<TestFixture>
Public Class EditPlaylistsTests

    ''' <summary>
    ''' The Music folder is made new for each test inside a GUID-named temp folder, and TearDown
    ''' deletes that parent folder.
    ''' </summary>
    Private _music As String
    ''' <summary>
    ''' This is the start of the current hour: 14:37 today gives 14:00 today. The playlist named for
    ''' that hour is the one the panel is expected to open.
    ''' </summary>
    Private _hour As Date = Date.Today.AddHours(Date.Now.Hour)

    <SetUp>
    Public Sub SetUp()
        Settings.GetSettings()
        InitApp.InitializeApp()
        ' Empties the playlists folder so that only the two playlists made below exist. The row
        ' count and the Next/Previous steps depend on that.
        For Each f In Directory.GetFiles(GlobalMembers.PlaylistsFolder)
            File.Delete(f)
        Next
        ' The GUID-named parent keeps separate runs apart, and the songs go into its Music
        ' subfolder.
        _music = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ManagerEdit" & Guid.NewGuid().ToString("N"), "Music")).FullName
        CopySongs(_music, 3)
        ClearCategories()
        AddCategory("Music", _music, 0, SelectionMethod.Sequential, 0)
        GlobalMethods.StoreCategories()
        ' The clock has two Music lines and an empty last line. The opened playlist is expected to
        ' have two rows.
        File.WriteAllLines(GlobalMembers.DefaultClockFile, {"Music", "Music", ""})
        ' This hour's and the next hour's playlists, as Create Playlists writes them.
        For Each h In {_hour, _hour.AddHours(1)}
            ' Each playlist is named E, then yyyyMMddHH, then 00, so 14:00 today gives E, today's
            ' yyyyMMdd, then 1400. The save and file checks below build their names the same way.
            Dim generator As New GeneratePlaylist With {.Year = h.Year, .Month = h.Month, .DayOfMonth = h.Day, .Hour = h.Hour,
                                                        .Clock = "Default", .PlaylistName = h.ToString("'E'yyyyMMddHH'00'")}
            generator.CreatePlaylist()
        Next
    End Sub

    <TearDown>
    Public Sub TearDown()
        ' Removes the whole GUID folder together with the copied songs.
        Directory.Delete(Path.GetDirectoryName(_music), True)
    End Sub

    ' Pumps the panel's messages (its timer enables the toolbar from the selection) until the
    ' button can be pressed, then presses it.
    Private Shared Sub Press(button As ToolStripItem)
        ' Waits at most 3 seconds, then clicks anyway. A button that never enables then shows up
        ' in a later assertion instead of hanging the test.
        Dim until = Date.Now.AddSeconds(3)
        Do Until button.Enabled OrElse Date.Now > until
            ' DoEvents lets the panel's timer tick and update Enabled, and the 20 ms sleep keeps
            ' the loop from spinning.
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        button.PerformClick()
    End Sub

    Private Shared Sub Focus(panel As EditPlaylists, index As Integer)
        ' Clearing first leaves exactly one selected row, the one the next button acts on.
        panel.ListViewEditor.SelectedItems.Clear()
        panel.ListViewEditor.Items(index).Selected = True
        panel.ListViewEditor.Items(index).Focused = True
    End Sub

    Private Shared Function Paths(panel As EditPlaylists) As String()
        ' Column 5 holds the file path. Rows with fewer subitems, such as blank lines, read as an
        ' empty string.
        Return panel.ListViewEditor.Items.Cast(Of ListViewItem).Select(Function(i) If(i.SubItems.Count > 5, i.SubItems(5).Text, "")).ToArray()
    End Function

    ' Closes what is left open over the host after a while: a test fails instead of blocking.
    Private Shared Function Watchdog(host As Form) As Timer
        ' At 8 s this is longer than any wait in these tests, so it only fires when a dialog is
        ' left unanswered. Closing that dialog lets the blocked press return and the test fail.
        Dim timer As New Timer With {.Interval = 8000}
        AddHandler timer.Tick, Sub()
                                   ' ToList copies OpenForms first, because closing a form changes
                                   ' the collection while it is being walked.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot host).ToList()
                                       f.Close()
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    ' Acts in the first dialog that opens over the host, once.
    Private Shared Function OnDialog(host As Form, act As Action(Of Form)) As Timer
        ' Started before the press because the press does not return while the dialog is open. The
        ' tick then runs inside the dialog's own message loop.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialog = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f IsNot host AndAlso f.Visible)
                                   If dialog Is Nothing Then Return
                                   ' Stopped before act, so messages pumped while act works cannot
                                   ' tick again and act on a second dialog.
                                   timer.Stop()
                                   act(dialog)
                               End Sub
        timer.Start()
        Return timer
    End Function

    <Test>
    Public Sub RowsAreCopiedPastedCutInsertedFromACategoryDeletedAndSaved()
        Dim rows As String(), song3 = Path.Combine(_music, "song3.mp3")
        Using host As New Form, panel As New EditPlaylists, dog = Watchdog(host)
            host.Controls.Add(panel)
            host.Show()
            ' The two paths of this hour's playlist, kept to compare the later steps against.
            rows = Paths(panel)
            Assert.That(rows.Length, [Is].EqualTo(2), "this hour's playlist opens")
            Assert.That(Global.QuasaZo.My.MyProject.Forms.MainForm.ToolStripMenuItemExit.Enabled, [Is].True, "Exit is enabled again")
            ' Copying row 0 onto row 1 leaves both rows holding the first path.
            Focus(panel, 0) : Press(panel.ToolStripButtonCopy)
            Focus(panel, 1) : Press(panel.ToolStripButtonPaste)
            Assert.That(Paths(panel), [Is].EqualTo({rows(0), rows(0)}))
            ' The cut, the blank lines and the insert below are expected to net out to the first
            ' path followed by song3.
            Focus(panel, 0) : Press(panel.ToolStripButtonCut)
            Focus(panel, 0) : Press(panel.ToolStripButtonInsertBlankLineBelow)
            Focus(panel, 1)
            Using OnDialog(host, Sub(d)
                                     Dim browse = DirectCast(d, BrowseCategoriesDialog)
                                     browse.ListViewCategories.Items(0).Selected = True
                                     ' Selects the file whose second column is song3's full path,
                                     ' inside the first category.
                                     browse.ListViewFolder.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = song3).Selected = True
                                     browse.ButtonOK.PerformClick()
                                 End Sub)
                Press(panel.ToolStripButtonBrowseCategoriesAndInsertSoundFile)
            End Using
            ' A blank line is put above, then copied and deleted, so copy and delete both act on a
            ' blank row.
            Focus(panel, 0) : Press(panel.ToolStripButtonInsertBlankLineAbove)
            Focus(panel, 0) : Press(panel.ToolStripButtonCopy)
            Focus(panel, 0) : Press(panel.ToolStripButtonDelete)
            Assert.That(Paths(panel), [Is].EqualTo({rows(0), song3}))
            ' Save writes back to this hour's file, which is read after the panel closes.
            Press(panel.ToolStripButtonSave)
        End Using
        Dim saved = XDocument.Load(Path.Combine(GlobalMembers.PlaylistsFolder, _hour.ToString("'E'yyyyMMddHH'00.xml'")))
        Assert.That(saved.Root.Elements("Selection").Select(Function(s) s.Element("Path").Value), [Is].EqualTo({rows(0), song3}))
        ' Both rows keep the Music category, including the row inserted through the category
        ' dialog.
        Assert.That(saved.Root.Elements("Selection").Select(Function(s) s.Element("Category").Value), [Is].EqualTo({"Music", "Music"}))
    End Sub

    <Test>
    Public Sub PlaysAFileInsertedFromDiskSavesAsOpensAndSteps()
        ' other is the Save As target: 2031-03-04 05:00 gives the name E203103040500.
        Dim song2 = Path.Combine(_music, "song2.mp3"), other = New Date(2031, 3, 4, 5, 0, 0)
        Using host As New Form, panel As New EditPlaylists, dog = Watchdog(host)
            host.Controls.Add(panel)
            host.Show()
            ' Insert from a file: Mono's own file dialog, given the name as the user types it.
            Focus(panel, 0) : Press(panel.ToolStripButtonInsertBlankLineAbove)
            Focus(panel, 0)
            Using OnDialog(host, Sub(d)
                                     Dim mono = GetType(FileDialog)
                                     ' Mono's FileDialog keeps its name box and Open button in
                                     ' private fields. Typing the full path there and clicking
                                     ' Open accepts the file as a user would.
                                     CType(mono.GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel.OpenFileDialogSelection), ComboBox).Text = song2
                                     CType(mono.GetField("openSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel.OpenFileDialogSelection), Button).PerformClick()
                                 End Sub)
                Press(panel.ToolStripButtonOpenAndInsertSoundFile)
            End Using
            ' The chosen file fills the blank row inserted above.
            Assert.That(Paths(panel)(0), [Is].EqualTo(song2))

            ' Play, pause and stop through the MediaPlayer.
            Dim player = CType(GetType(EditPlaylists).GetProperty("_MediaPlayer", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(panel), MediaPlayer)
            Press(panel.ToolStripButtonPlay)
            ' Playing is read from the panel's private _MediaPlayer, taken by reflection above.
            Assert.That(player.Playing, [Is].True)
            Press(panel.ToolStripButtonPause)
            Assert.That(player.Playing, [Is].False)
            Press(panel.ToolStripButtonPlay)
            Press(panel.ToolStripButtonStop)
            Assert.That(player.Playing, [Is].False)

            ' Saved, then Next and Previous step through the hours, over an hour with no playlist.
            File.Move(Path.Combine(GlobalMembers.PlaylistsFolder, _hour.AddHours(1).ToString("'E'yyyyMMddHH'00.xml'")), Path.Combine(GlobalMembers.PlaylistsFolder, _hour.AddHours(2).ToString("'E'yyyyMMddHH'00.xml'")))
            ' The next hour's playlist was moved two hours ahead, so Next from this hour has to
            ' pass over an hour with no file.
            Press(panel.ToolStripButtonSave)
            Press(panel.ToolStripButtonNextPlaylist)
            ' Times are compared in short time format, the form the status label is checked to
            ' contain.
            Assert.That(panel.ToolStripStatusLabelDateTime.Text, Does.Contain(_hour.AddHours(2).ToString("t")))
            Press(panel.ToolStripButtonPreviousPlaylist)
            Assert.That(panel.ToolStripStatusLabelDateTime.Text, Does.Contain(_hour.ToString("t")))

            ' Save As another day and hour, then open that one through the Open dialog.
            Using OnDialog(host, Sub(d)
                                     Dim save = DirectCast(d, SavePlaylistDialog)
                                     ' The calendar supplies the day and the time picker the hour,
                                     ' both taken from other.
                                     save.MonthCalendarDate.SetDate(other)
                                     save.DateTimePickerTime.Value = other
                                     save.ButtonOK.PerformClick()
                                 End Sub)
                Press(panel.ToolStripButtonSaveAsPlaylist)
            End Using
            Dim name = other.ToString("'E'yyyyMMddHH'00'")
            Assert.That(File.Exists(Path.Combine(GlobalMembers.PlaylistsFolder, name & ".xml")), [Is].True)
            Using OnDialog(host, Sub(d)
                                     Dim open = DirectCast(d, OpenPlaylistDialog)
                                     ' The Open dialog lists playlist names without the .xml
                                     ' extension.
                                     open.ListViewPlaylists.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name).Selected = True
                                     open.ButtonOK.PerformClick()
                                 End Sub)
                Press(panel.ToolStripButtonOpenPlaylist)
            End Using
            ' The copy saved under the other name keeps song2 in its first row.
            Assert.That(Paths(panel)(0), [Is].EqualTo(song2))
            Assert.That(panel.ToolStripStatusLabelDateTime.Text, Does.Contain(other.ToString("t")))

        End Using
    End Sub

End Class
