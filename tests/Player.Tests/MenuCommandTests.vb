''' <summary>Options, appearance, editing the running playlist, tag info, logs.</summary>
<TestFixture, Apartment(Threading.ApartmentState.STA)>
Public Class MenuCommandTests

    ''' <summary>
    ''' Returns the project's default MainForm, which the dialogs address. Tests that create their
    ''' own MainForm get a separate window.
    ''' </summary>
    Private Shared ReadOnly Property Main As MainForm
        Get
            Return Global.Player.My.MyProject.Forms.MainForm
        End Get
    End Property

    ''' <summary>
    ''' The program's own window, which the dialogs address, is never shown here, so Load never makes
    ''' its players; its play-state timer, which reads them, is stopped before any message loop runs.
    ''' Left running, it threw once, from whichever window's DoEvents came next (now and then the
    ''' playlist load of a test's player, which then played nothing).
    ''' </summary>
    <SetUp>
    Public Sub StopTheHiddenWindowsPlayStateTimer()
        Main.TimerPlayState.Stop()
    End Sub

    <TearDown>
    Public Sub RemoveStation()
        Station.Remove()
        ' The favorites dialog opens on the folder chosen last (this process's state).
        g_FavoriteIndex = 0
    End Sub

    <Test>
    Public Sub OptionsOpenWithTheStoredValuesApplyChangesAndPersistsCancelKeepsThem()
        Station.Build(weatherValid:=False)
        ' Makes sure the current user's Run key exists. The check after Apply opens it with
        ' OpenSubKey, which returns Nothing for a missing key.
        Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run").Close()
        ' Shows up in the dialog as NumericUpDown12HourFiles = 3.
        g_SoundPlayer.Time12FileTime = 3
        ' Preselects the dialog's tab, which the next assertion confirms as index 2.
        g_OptionsTab = 2
        Using dialog As New OptionsDialog()
            dialog.Show()
            Assert.That(dialog.TabControlOptions.SelectedIndex, [Is].EqualTo(2))
            ' These are the values loaded when the dialog is shown. SetPlayerDefaultSettings at
            ' the end brings back SilenceInterval 15 and OverlapLong 6000, so they match the
            ' defaults.
            Assert.That({dialog.TrackBarLongOverlap.Value, dialog.TrackBarShortOverlap.Value, dialog.TrackBarColdOverlap.Value, dialog.TrackBarOverlapCutOver.Value}, [Is].EqualTo({6000, 250, 250, 70}))
            Assert.That({dialog.NumericUpDownSilenceInterval.Value, dialog.NumericUpDown12HourFiles.Value, dialog.NumericUpDown24HourFiles.Value}, [Is].EqualTo({15, 3, 2}))
            Assert.That(dialog.RadioButtonPriorityHigh.Checked AndAlso dialog.CheckBoxDisplayTemp.Checked AndAlso dialog.RadioButtonFahrenheit.Checked)
            ' Apply starts disabled because showing the dialog changes nothing.
            Assert.That(dialog.ButtonApply.Enabled, [Is].False)

            dialog.NumericUpDownSilenceInterval.Value = 5
            ' The fine value is added to the coarse one: 6000 + 100 gives the OverlapLong of 6100
            ' checked after Apply.
            dialog.TrackBarLongOverlapFine.Value = 100
            dialog.CheckBoxDisplayTemp.CheckState = CheckState.Unchecked
            dialog.CheckBoxDisplayDecimalDegree.CheckState = CheckState.Checked
            dialog.CheckBoxCloseToNotifyArea.CheckState = CheckState.Checked
            dialog.CheckBoxStartWindows.CheckState = CheckState.Checked
            dialog.RadioButtonPriorityNormal.Checked = True
            dialog.RadioButton12HrMp3.Checked = True
            ' The slogan is trimmed when applied, so " Hits all day " reaches the main window's
            ' label as "Hits all day".
            dialog.TextBoxSlogan.Text = " Hits all day "
            dialog.ButtonApply.PerformClick()

            Assert.That(g_SoundPlayer.SilenceInterval, [Is].EqualTo(5))
            ' The stored interval is in seconds and the timer in milliseconds: 5 becomes 5000.
            Assert.That(Main.TimerSilence.Interval, [Is].EqualTo(5000))
            Assert.That(g_SoundPlayer.OverlapLong, [Is].EqualTo(6100))
            Assert.That(g_SoundPlayer.DisplayTemperature, [Is].False)
            Assert.That(g_SoundPlayer.DisplayDecimalDegree AndAlso g_SoundPlayer.CloseToNotifyArea AndAlso g_SoundPlayer.StartWithWindows)
            Assert.That({g_SoundPlayer.Priority, g_SoundPlayer.Time12HrExt, Main.LabelSlogan.Text}, [Is].EqualTo({"Normal", ".mp3", "Hits all day"}))
            ' Once StartWithWindows is applied, the Run value named DJPro holds the executable
            ' path.
            Assert.That(Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValue("DJPro"), [Is].EqualTo(Application.ExecutablePath))
            ' Reload rereads the stored settings, so a 5 afterwards shows that Apply persisted the
            ' value and did not just keep it in memory.
            Global.Player.My.MySettings.Default.Reload()
            Assert.That(Global.Player.My.MySettings.Default.SilenceInterval, [Is].EqualTo(5))

            ' Cancel, and No to saving the changes.
            dialog.NumericUpDownSilenceInterval.Value = 9
            ' Cancel after a change brings up a modal question, and PerformClick does not return
            ' until it closes. The timer is started before the click so that its ticks run inside
            ' that modal loop. Each tick closes every form except this dialog and Main. Closing
            ' the box counts as No, as the unchanged SilenceInterval of 5 confirms.
            Dim timer As New System.Windows.Forms.Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' ToArray takes a snapshot first, because closing a form
                                       ' changes Application.OpenForms while it is being
                                       ' enumerated.
                                       For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f IsNot dialog AndAlso f IsNot Main).ToArray()
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            dialog.ButtonCancel.PerformClick()
            ' Disposed as soon as the modal loop returns, so it cannot close windows opened later.
            timer.Dispose()
            Assert.That(g_SoundPlayer.SilenceInterval, [Is].EqualTo(5))
        End Using

        ' Resets the player settings, undoing what Apply changed; this includes DisplayTemperature
        ' going back to True.
        SetPlayerDefaultSettings()
        Assert.That({g_SoundPlayer.SilenceInterval, g_SoundPlayer.OverlapLong}, [Is].EqualTo({15, 6000}))
        Assert.That(g_SoundPlayer.DisplayTemperature)
    End Sub

    <Test>
    Public Sub AppearanceMenusSetThePanelsAndTheSetting()
        Station.Build(weatherValid:=False)
        For Each choice In {Main.MenuBlue, Main.MenuTeal, Main.MenuCharcoal}
            ' Clearing the image first means a non-null image after the click proves that the
            ' click set it.
            Main.PanelPlayer1.BackgroundImage = Nothing
            choice.PerformClick()
            ' The stored appearance is the menu text with its & access-key markers removed.
            Assert.That(g_SoundPlayer.Appearance, [Is].EqualTo(choice.Text.Replace("&", "")))
            ' Exactly one of the three color menus is checked: the one just clicked.
            Assert.That({Main.MenuBlue, Main.MenuTeal, Main.MenuCharcoal}.Where(Function(m) m.Checked), [Is].EqualTo({choice}))
            Assert.That(Main.PanelPlayer1.BackgroundImage, [Is].Not.Null)
        Next
    End Sub

    <Test>
    Public Sub TheRunningPlaylistIsEditedAndAnInsertedTimeCheckPlays()
        Station.Build(weatherValid:=False)
        Station.TimeFiles()
        Station.Playlist(Song("One", 3), Song("Two", 2), Song("Three", 2), Song("Four", 2), Song("Five", 2))
        ' Slot 0 is the one the favorites dialog opens on, since g_FavoriteIndex is 0.
        g_FavoriteFolders(0) = Path.Combine(Station.Root, "Music")
        ' Joins column 3 of each row, for example "One Two Three Four Five" before any edit.
        Dim order = Function(form As MainForm) String.Join(" ", form.ListViewPlaylist.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text))
        Dim seen As New List(Of String)
        Using form As New MainForm()
            ' The context commands act on the focused row, so each edit sets it first.
            Dim focus = Sub(index As Integer) form.ListViewPlaylist.FocusedItem = form.ListViewPlaylist.Items(index)
            Dim steps = Station.Script(form, 25,
                [Step](Function() Logged("One") = 1, Sub()
                                                          ' Each index refers to the list as the previous edit
                                                          ' left it. Row 3 is Four before the first move up;
                                                          ' after it, focus(2) is Four again, which moves back
                                                          ' down.
                                                          focus(3) : form.ContextMenuMoveUp.PerformClick() : seen.Add(order(form))
                                                          focus(2) : form.ContextMenuMoveDown.PerformClick() : seen.Add(order(form))
                                                          focus(4) : form.ContextMenuDelete.PerformClick() : seen.Add(order(form))
                                                          focus(2) : form.ContextMenuMoveDown.PerformClick() : seen.Add(order(form))
                                                          focus(2) : form.ContextMenuMoveDown.PerformClick() : seen.Add(order(form))
                                                          ' The seen entry after this click already holds
                                                          ' Time12. So the dialog is answered inside its modal
                                                          ' loop before PerformClick returns, and the row
                                                          ' lands right after the focused Three.
                                                          focus(2) : form.ContextMenuInsertFavorite.PerformClick() : seen.Add(order(form))
                                                      End Sub),
                [Step](Function() Answer(Of FavoritesDialog)(Sub(dialog)
                                                                 ' Choosing the time check by name and returning OK
                                                                 ' inserts a row shown as Time12.
                                                                 g_FavoriteFileName = "TimeCheck"
                                                                 dialog.DialogResult = DialogResult.OK
                                                             End Sub)),
                [Step](Function() Logged("Four") = 1))
            Assert.That(steps, [Is].EqualTo(3))
        End Using
        ' The trace runs as follows. Four moves up to "One Two Four Three Five" and back down to
        ' the start. Deleting Five gives four rows. Three moves down and then Four moves down,
        ' restoring the order. The insert comes last.
        Assert.That(seen, [Is].EqualTo({"One Two Four Three Five", "One Two Three Four Five", "One Two Three Four", "One Two Four Three", "One Two Three Four", "One Two Three Time12 Four"}))
        ' Index 4 follows the start line, One, Two and Three, so it is the announcement of the
        ' inserted time check.
        Assert.That(ProgramLog()(4), Does.StartWith("Announcement: Current Time (Local): "))
    End Sub

    <Test>
    Public Sub AFileAFavoriteAndATemperatureCheckAreInsertedAndPlay()
        ' 72 °F shown in Celsius is (72 − 32) × 5 / 9 = 22.2, so the 22.wav file made below is the
        ' one expected.
        Station.Build(weatherValid:=True, temperature:="72")
        g_SoundPlayer.DisplayCelsius = True
        g_SoundPlayer.DisplayFahrenheit = False
        ' Wav returns the path it wrote, and the assertions later look for that path among the
        ' played files.
        Wav(Path.Combine(Station.Root, "Celsius", "22.wav"), 1)
        Station.Playlist(Song("One", 30), Song("Two", 1), Song("Three", 1), Song("Four", 1))
        g_SoundPlayer.LastOpenFolder = Path.Combine(Station.Root, "Common")
        Dim inserted = Wav(Path.Combine(Station.Root, "Common", "Inserted.wav"), 1)
        g_FavoriteFolders(0) = Path.Combine(Station.Root, "Music")
        ' Slot 3 is the folder the second favorite is picked from, by its combo index 3.
        g_FavoriteFolders(3) = Path.Combine(Station.Root, "AppData")
        Dim jingle = Wav(Path.Combine(Station.Root, "AppData", "Jingle.wav"), 1)
        ' The Open button of Mono's file dialog (its own fields; the dialog is modal).
        Dim field = Function(name As String) GetType(FileDialog).GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Takes each row's column 5 with backslashes turned into slashes, so
        ' GetFileNameWithoutExtension splits it on this platform. For example, a path ending in
        ' \Inserted.wav gives "Inserted", while a special row such as ":Celsius" stays as it is.
        Dim paths = Function(form As MainForm) String.Join(" ", form.ListViewPlaylist.Items.Cast(Of ListViewItem).Select(Function(i) Path.GetFileNameWithoutExtension(i.SubItems(5).Text.Replace("\", "/"))))
        Dim played As New HashSet(Of String), temperatureEnabled As Boolean, order As String = Nothing
        Using form As New MainForm()
            ' The user selects a music row past the next one and picks an insert command.
            Dim menu = Function(index As Integer, item As ToolStripMenuItem) New Action(Sub()
                                                                                             ' Clears the selection first, so only the chosen row
                                                                                             ' is selected, and then also focuses it.
                                                                                             form.ListViewPlaylist.SelectedItems.Clear()
                                                                                             form.ListViewPlaylist.Items(index).Selected = True
                                                                                             form.ListViewPlaylist.FocusedItem = form.ListViewPlaylist.Items(index)
                                                                                             item.PerformClick()
                                                                                         End Sub)
            ' The button is fetched before the dialog opens. Its Visible flag and its form's
            ' Visible flag later show that the modal dialog is up.
            Dim open = DirectCast(field("openSaveButton").GetValue(form.OpenFileDialog), Button)
            Dim steps = Station.Script(form, 30,
                [Step](Function() Logged("One") = 1, menu(2, form.ContextMenuInsertFile)),
                [Step](Function() open.Visible AndAlso open.FindForm().Visible, Sub()
                                                                                   ' Typing the full path and pressing Open chooses the
                                                                                   ' file, and the row count goes from 4 to 5.
                                                                                   DirectCast(field("fileNameComboBox").GetValue(form.OpenFileDialog), ComboBox).Text = inserted
                                                                                   open.PerformClick()
                                                                               End Sub),
                [Step](Function() form.ListViewPlaylist.Items.Count = 5, menu(3, form.ContextMenuInsertFavorite)),
                [Step](Function() Answer(Of FavoritesDialog)(Sub(dialog)
                                                                 ' Recorded here so it can be asserted after the run;
                                                                 ' the weather is valid in this test.
                                                                 temperatureEnabled = dialog.LinkLabelTemperatureCheck.Enabled
                                                                 g_FavoriteFileName = "TemperatureCheck"
                                                                 dialog.DialogResult = DialogResult.OK
                                                             End Sub)),
                [Step](Function() form.ListViewPlaylist.Items.Count = 6, menu(3, form.ContextMenuInsertFavorite)),
                [Step](Function() Answer(Of FavoritesDialog)(Sub(dialog)
                                                                 ' Index 3 matches g_FavoriteFolders(3). Its first
                                                                 ' item is Jingle.wav, as the expected order shows.
                                                                 dialog.ComboBoxFavorites.SelectedIndex = 3
                                                                 dialog.ListViewFolder.Items(0).Selected = True
                                                                 dialog.ButtonOK.PerformClick()
                                                             End Sub), Sub() form.ButtonSkipSelection.PerformClick()),
                [Step](Function()
                           ' Every file name seen is collected. The order is re-read on each poll,
                           ' so its last value is the one taken when Four starts.
                           played.Add(form.StatusLabelFileName.Text)
                           order = paths(form)
                           Return Logged("Four") = 1
                       End Function))
            Assert.That(steps, [Is].EqualTo(7))
        End Using
        ' Each insert goes right after the selected row. The temperature check was inserted after
        ' Inserted first, and Jingle after the same row later, so Jingle sits in front of it.
        Assert.That(order, [Is].EqualTo("One Two Three Inserted Jingle :Celsius Four"))
        Assert.That(temperatureEnabled, "the temperature check is offered while the weather is valid")
        ' The player builds the Celsius path with a backslash before the file name.
        Assert.That(played, Has.Member(inserted).And.Member(jingle).And.Member(Path.Combine(Station.Root, "Celsius") & "\22.wav"))
        Assert.That(ProgramLog(), Has.Member("Announcement: Current Temperature: 22 ºC"))
    End Sub

    <Test>
    Public Sub TagInfoAndAlbumArtShowTheCurrentTrackAndTheLogMenusFollowTheLogs()
        Station.Build(weatherValid:=False)
        ' Mp3 rows carry the tags and the 8-pixel-wide art that the assertions expect.
        Station.Playlist(Mp3("One", 30), Mp3("Two", 30))
        Dim shown As String() = Nothing, artWidth As Integer
        ' A click on player 1's art, as the mouse gives it.
        Dim click = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using form As New MainForm()
            Dim steps = Station.Script(form, 15,
                [Step](Function() Logged("One") = 1 AndAlso form.MenuSoundTag.Enabled, Sub() form.MenuSoundTag.PerformClick()),
                [Step](Function() Answer(Of TagForm)(Sub(tags) shown = {tags.LabelArtistValue.Text, tags.LabelTitleValue.Text, tags.LabelAlbumValue.Text, tags.LabelDurationValue.Text,
                                                                          CStr(tags.PictureBoxAlbumArt.Image IsNot Nothing)}),
                       Sub() click.Invoke(form.PictureBoxPlayer1AlbumArt, {EventArgs.Empty})),
                [Step](Function() Answer(Of AlbumArtForm)(Sub(art) artWidth = art.PictureBoxAlbumArt.Image.Width)),
                [Step](Function() form.MenuProgramLog.Enabled, Sub() form.MenuClearProgramLogAtStartup.PerformClick()))
            Assert.That(steps, [Is].EqualTo(4))
            Assert.That(form.MenuClearProgramLogAtStartup.Checked AndAlso g_SoundPlayer.ClearProgramLogAtStartup)
        End Using
        Assert.That(shown, [Is].EqualTo({"Artist One", "Title One", "Album One", ":30", "True"}))
        Assert.That(artWidth, [Is].EqualTo(8), "the album art view shows the track's cover")
    End Sub
    <Test>
    Public Sub LogViewRunManagerHelpAndAboutStartOrShowTheirWindows()
        Station.Build(weatherValid:=False)
        Station.Playlist(Song("One", 30), Song("Two", 30))
        ' This process's id, under which the started notepad and Manager processes are looked for.
        Dim me_ = Process.GetCurrentProcess().Id
        Dim captions As New List(Of String)
        Using form As New MainForm()
            Dim steps = Station.Script(form, 15,
                [Step](Function() Logged("One") = 1 AndAlso form.MenuProgramLog.Enabled, Sub() form.MenuProgramLog.PerformClick()),
                [Step](Function() Children(me_, "notepad").Any(), Sub() form.MenuRunManager.PerformClick()),
                [Step](Function() Children(me_, "Manager").Any(), Sub() form.MenuHelp.PerformClick()),
                [Step](Function() Answer(Of Form)(Sub(box) captions.Add(box.Text)), Sub() form.MenuAbout.PerformClick()),
                [Step](Function() Answer(Of AboutDialog)(Sub(about) captions.Add(about.Text))))
            Assert.That(steps, [Is].EqualTo(5))
        End Using
        Dim notepad = Children(me_, "notepad")
        ' Reads the started notepad's command line from /proc, which must name Program.log.
        Assert.That(File.ReadAllText("/proc/" & notepad(0).Id & "/cmdline"), Does.Contain("Program.log"))
        ' Ends each process the menus started, so none outlive the test.
        notepad.Concat(Children(me_, "Manager")).ToList().ForEach(AddressOf Station.EndStarted)
        ' The first caption is the box raised by Help; the About dialog's caption follows it.
        Assert.That(captions(0), [Is].EqualTo(g_DisplayProductTitle & " Player"), "the help file is missing, and the player says so")
        Assert.That(captions, [Is].Not.Empty)
    End Sub
End Class
