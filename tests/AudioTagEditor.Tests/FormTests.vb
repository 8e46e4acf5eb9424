Imports AudioTagEditor

''' <summary>The tag editor's other jobs: file properties, other programs, playback, views and options.</summary>
<TestFixture>
Public Class FormTests

    Private _Folder As String
    Private _Form As MainForm

    <SetUp>
    Public Sub ShowTheFolder()
        _Folder = MakeFolder()
        _Form = ShowFolder(_Folder)
    End Sub

    <TearDown>
    Public Sub CloseTheForm()
        _Form.Close()
        Application.DoEvents()
        Directory.Delete(_Folder, True)
        Assert.That(UnansweredDialogs.Take(), [Is].Empty)
    End Sub

    <Test>
    Public Sub ThePropertiesDialogShowsTheFileAndItsOKRenamesAndSetsReadOnly()
        SelectFile(_Form, "Alpha Band - First Song.mp3")
        Dim shown As New List(Of String)
        Using answers As New DialogAnswers()
            answers.ThenDo(Sub(dialog)
                               Dim properties As PropertiesDialog = CType(dialog, PropertiesDialog)
                               ' The action reads the dialog's labels before it changes the name
                               ' and the read-only box and presses OK.
                               shown.AddRange({properties.LabelSize.Text, properties.LabelAudioFormat.Text, properties.LabelDuration.Text, properties.LabelBitRate.Text, properties.LabelTags.Text, properties.LabelArtist.Text, properties.LabelTitle.Text})
                               properties.TextBoxFileName.Text = "Alpha.mp3"
                               properties.CheckBoxReadOnly.Checked = True
                               properties.ButtonOk.PerformClick()
                           End Sub)
            _Form.ContextMenuProperties.PerformClick()
        End Using
        ' Apart from the size, these match what MakeFolder gave the file, including the two tags
        ' from --add-id3v2.
        Assert.That(shown.Skip(1), [Is].EqualTo({"MP3", "00:02", "128 Kbps", "ID3v1 and ID3v2 Tags", "Alpha Band", "First Song"}))
        ' Two seconds at 128 kbps is 128000 × 2 / 8 = 32000 bytes of audio before the tags, so the
        ' size shown begins with 32.
        Assert.That(shown(0), Does.StartWith("32"))
        Dim renamed As String = Path.Combine(_Folder, "Alpha.mp3")
        Assert.That(File.Exists(renamed), [Is].True)
        Assert.That(File.GetAttributes(renamed) And FileAttributes.ReadOnly, [Is].EqualTo(FileAttributes.ReadOnly))
        ' Column 17 ends with the new name, so the row was updated for the renamed file.
        Assert.That(Row(_Form, "Alpha.mp3").SubItems(17).Text, Does.EndWith("Alpha.mp3"))
    End Sub

    <Test>
    Public Sub EditRunsTheEditorChosenInOptionsOnTheFile()
        Dim editor As String = Path.Combine(_Folder, "editor.exe")
        Dim log As String = Path.Combine(_Folder, "calls.log")
        ' The editor is a shell script, made executable by chmod, that appends its arguments to
        ' calls.log; $* joins them with spaces, so a path with spaces is logged the same whether
        ' it arrives as one argument or several.
        File.WriteAllText(editor, "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & log & """" & vbLf)
        Process.Start("chmod", "+x """ & editor & """").WaitForExit()
        Using answers As New DialogAnswers()
            answers.ThenFile(editor)
            _Form.MenuSetAudioEditor.PerformClick()
        End Using
        SelectFile(_Form, "Alpha Band - First Song.mp3")
        _Form.TextBoxTitle.Text = "Renamed"
        ' Renaming first shows that Edit passes the file's current path, not the one it had when
        ' it was listed.
        _Form.ButtonRenameFromTag.PerformClick()
        Assert.That(_Form.ContextMenuEditAudioFile.Enabled, [Is].True)
        _Form.ContextMenuEditAudioFile.PerformClick()
        Assert.That(File.ReadAllText(log).Trim, [Is].EqualTo(Path.Combine(_Folder, "Alpha Band - Renamed.mp3")))
        Assert.That(Row(_Form, "Alpha Band - Renamed.mp3").Selected, [Is].True)
    End Sub

    <Test>
    Public Sub PlaybackPlaysPausesSeeksChangesVolumeAndStops()
        ' The player is read from the form's private member through Field, which also handles a
        ' WithEvents property.
        Dim player As QuasaZo.MediaPlayer = CType(Field(_Form, "_MediaPlayer"), QuasaZo.MediaPlayer)
        SelectFile(_Form, "Alpha Band - First Song.mp3")
        _Form.ToolStripButtonPlay.PerformClick()
        Assert.That(player.Playing, [Is].True)
        Assert.That(_Form.ToolStripLabelTotalTime.Text, [Is].EqualTo("00:02"))

        _Form.ToolStripButtonPause.PerformClick()
        Assert.That(player.Playing, [Is].False)
        _Form.ToolStripButtonPause.PerformClick()
        Assert.That(player.Playing, [Is].True)

        _Form.ToolStripButtonDecreaseVolume.PerformClick()
        ' Volume starts at 1000 after the settings reset, and each button moves it by 50.
        Assert.That(player.VolumeAll, [Is].EqualTo(950))
        _Form.ToolStripButtonIncreaseVolume.PerformClick()
        Assert.That(player.VolumeAll, [Is].EqualTo(1000))

        _Form.ToolStripTrackBarPosition.Value = 1500
        ' The player's position must reach at least the value set on the slider, and the test then
        ' waits up to 3 seconds for the two-second file to finish by itself.
        Handle(_Form, "ToolStripTrackBarPosition_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.That(player.CurrentPosition, [Is].GreaterThanOrEqualTo(1500))
        Assert.That(WaitFor(Function() Not player.Playing, 3), [Is].True)

        _Form.ToolStripButtonPlay.PerformClick()
        _Form.ToolStripButtonStop.PerformClick()
        Assert.That(player.Playing Or player.Opened, [Is].False)

        Dim started As Date = Now
        ' Play Ending runs to completion before the click returns, which takes between 1.5 and 5
        ' seconds, and the file is closed afterwards.
        _Form.ToolStripButtonPlayEnding.PerformClick()
        Assert.That((Now - started).TotalSeconds, [Is].InRange(1.5, 5))
        Assert.That(player.Opened, [Is].False)
    End Sub

    <Test>
    Public Sub ViewsAndOptionsAreKeptForTheNextStart()
        _Form.MenuList.PerformClick()
        Assert.That(_Form.ListViewObjects.View, [Is].EqualTo(View.List))
        _Form.MenuLargeIcons.PerformClick()
        Assert.That(_Form.ListViewObjects.View, [Is].EqualTo(View.LargeIcon))
        _Form.MenuSmallIcons.PerformClick()
        Assert.That(_Form.ListViewObjects.View, [Is].EqualTo(View.SmallIcon))
        _Form.MenuHideArtist.PerformClick()
        _Form.MenuPromptToCloseMediaPlayer.PerformClick()
        ' Exit closes the form, so the options chosen so far must be saved by then; ShowFolder is
        ' not called again, so nothing resets them.
        _Form.MenuExit.PerformClick()
        Application.DoEvents()

        ' Once the first form is closed and disposed, My.Forms gives a new MainForm, which starts
        ' from the saved settings.
        _Form = Global.AudioTagEditor.My.MyProject.Forms.MainForm
        _Form.Show()
        Application.DoEvents()
        Assert.That(_Form.ListViewObjects.View, [Is].EqualTo(View.SmallIcon))
        Assert.That({_Form.MenuSmallIcons.Checked, _Form.MenuHideArtist.Checked, _Form.MenuPromptToCloseMediaPlayer.Checked}, [Is].EqualTo({True, True, False}))
        Assert.That(_Form.ListViewObjects.Columns.Cast(Of ColumnHeader).Single(Function(column) column.Text = "Artist").Width, [Is].EqualTo(0))

        _Form.MenuDetails.PerformClick()
        ' The new form lists no files until the folder is selected again.
        SelectFolder(_Form, _Folder)
        ' Hiding a column only sets its width to 0, so the column indices stay the same and the
        ' title is still read from column 6.
        Assert.That(Row(_Form, "Alpha Band - First Song.mp3").SubItems(6).Text, [Is].EqualTo("First Song"))
    End Sub

    <Test>
    Public Sub HelpAboutAndF1OpenTheirWindows()
        ' Without DJPro.pdf Help says so; Mono's help viewer reports that it can't show the file.
        Using answers As New DialogAnswers(DialogResult.OK, DialogResult.Cancel, DialogResult.OK)
            _Form.MenuHelp.PerformClick()
            _Form.MenuAbout.PerformClick()
            Handle(_Form, "MainForm_KeyUp", New KeyEventArgs(Keys.F1))
            ' The second of the three dialogs is the About box, closed with Cancel; the first and
            ' third come from Help and F1.
            Assert.That(answers.Dialogs.Count, [Is].EqualTo(3))
            Assert.That(TypeOf answers.Dialogs(1) Is AboutDialog, [Is].True)
        End Using
        ' Even without the file, the help provider points at DJPro.pdf.
        Assert.That(_Form.HelpProvider1.HelpNamespace, Does.EndWith("DJPro.pdf"))
    End Sub

End Class
