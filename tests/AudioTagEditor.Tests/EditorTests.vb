Imports AudioTagEditor

''' <summary>The tag editor's jobs on a folder of sound files, through its main form.</summary>
<TestFixture>
Public Class EditorTests

    ''' <summary>
    ''' Each test gets its own copy of the template files, so tag edits made by one test never reach
    ''' another.
    ''' </summary>
    Private _Folder As String
    Private _Form As MainForm

    ''' <summary>
    ''' ShowFolder also starts the dialog watcher and resets the settings, so each test begins from
    ''' the default options, whatever an earlier test switched.
    ''' </summary>
    <SetUp>
    Public Sub ShowTheFolder()
        _Folder = MakeFolder()
        _Form = ShowFolder(_Folder)
    End Sub

    <TearDown>
    Public Sub CloseTheForm()
        _Form.Close()
        ' DoEvents lets the form finish closing before its folder is deleted; Take returns and
        ' clears the titles of dialogs the watcher had to cancel, so a dialog that a test left
        ' unanswered fails only that test.
        Application.DoEvents()
        Directory.Delete(_Folder, True)
        Assert.That(UnansweredDialogs.Take(), [Is].Empty)
    End Sub

    Private Function FilePath(ByVal name As String) As String
        Return Path.Combine(_Folder, name)
    End Function

    <Test>
    Public Sub BrowsingAFolderListsEachSoundFilesTagsAndF5AndHeadersWork()
        Dim alpha As ListViewItem = Row(_Form, "Alpha Band - First Song.mp3")
        ' These columns follow from MakeFolder: lame wrote the artist, title, album, track 1, year
        ' 2001 and genre Rock; 00:02 is the two-second sox tone, 128 Kbps is lame's -b 128, 44.1
        ' KHz is sox's -r 44100, and V1/V2 are the two tags that --add-id3v2 leaves.
        Assert.That(alpha.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(5).Take(12).Select(Function(s) s.Text),
                    [Is].EqualTo({"Alpha Band", "First Song", "00:02", "Greatest", "1", "2001", "Rock", "", "MP3", "128 Kbps", "44.1 KHz", "V1/V2"}))
        Assert.That(Row(_Form, "Gamma - Tone.wav").SubItems(13).Text, [Is].EqualTo("WAV"))
        Assert.That(Row(_Form, "readme.txt").SubItems(13).Text, [Is].EqualTo(""))

        ' The copy is made after the list was built, so its row can only appear through F5
        ' reloading the folder.
        File.Copy(FilePath("Beta - Second.mp3"), FilePath("Aardvark.mp3"))
        Handle(_Form, "MainForm_KeyUp", New KeyEventArgs(Keys.F5))
        Assert.That(Row(_Form, "Aardvark.mp3").SubItems(13).Text, [Is].EqualTo("MP3"))

        ' OnColumnClick is protected, so reflection raises a click on the name header; either
        ' order passes, and the count of 5 (four template files plus Aardvark.mp3) shows that
        ' sorting neither drops nor repeats rows.
        _Form.ListViewObjects.GetType().GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(_Form.ListViewObjects, New Object() {New ColumnClickEventArgs(0)})
        Dim names = _Form.ListViewObjects.Items.Cast(Of ListViewItem).Select(Function(item) item.Text).ToList
        Assert.That(names, [Is].Ordered.Descending.Or.Ordered.Ascending)
        Assert.That(names.Count, [Is].EqualTo(5))
    End Sub

    <Test>
    Public Sub SelectingAFileFillsTheEditorAndSaveTagWritesIt()
        ' The row object is kept so that the title column can be checked on this same item after
        ' saving.
        Dim item As ListViewItem = SelectFile(_Form, "Alpha Band - First Song.mp3")
        Assert.That(_Form.TextBoxArtist.Text, [Is].EqualTo("Alpha Band"))
        Assert.That(_Form.ComboBoxGenre.Text, [Is].EqualTo("Rock"))

        _Form.TextBoxTitle.Text = "New Title"
        _Form.TextBoxComposer.Text = "Composer One"
        Assert.That(_Form.ButtonSaveTag.Enabled, [Is].True)
        _Form.ButtonSaveTag.PerformClick()

        Using file = Tag(FilePath("Alpha Band - First Song.mp3"))
            ' Save writes both tags; the composer is checked only in ID3v2, as ID3v1 has no
            ' composer field.
            Assert.That(file.GetTag(TagLib.TagTypes.Id3v2).Title, [Is].EqualTo("New Title"))
            Assert.That(file.GetTag(TagLib.TagTypes.Id3v2).FirstComposer, [Is].EqualTo("Composer One"))
            Assert.That(file.GetTag(TagLib.TagTypes.Id3v1).Title, [Is].EqualTo("New Title"))
        End Using
        Assert.That(item.SubItems(6).Text, [Is].EqualTo("New Title"))
    End Sub

    <Test>
    Public Sub AnEditIsSavedOnItsOwnAfterThreeSeconds()
        SelectFile(_Form, "Beta - Second.mp3")
        _Form.TextBoxArtist.Text = "Beta"
        ' The file started with no tag; WaitFor polls for up to 8 seconds for Save to turn
        ' disabled again, and saving ID3v1 is on by default, hence both tags.
        Assert.That(WaitFor(Function() Not _Form.ButtonSaveTag.Enabled, 8), [Is].True)
        Using file = Tag(FilePath("Beta - Second.mp3"))
            Assert.That(file.Tag.FirstPerformer, [Is].EqualTo("Beta"))
            Assert.That(file.TagTypesOnDisk, [Is].EqualTo(TagLib.TagTypes.Id3v2 Or TagLib.TagTypes.Id3v1))
        End Using
    End Sub

    <Test>
    Public Sub WithSaveID3v1TagsOffASaveRemovesTheID3v1Tag()
        _Form.MenuSaveID3V1Tags.PerformClick()
        SelectFile(_Form, "Alpha Band - First Song.mp3")
        _Form.TextBoxAlbum.Text = "Other"
        _Form.ButtonSaveTag.PerformClick()
        Using file = Tag(FilePath("Alpha Band - First Song.mp3"))
            Assert.That(file.TagTypesOnDisk, [Is].EqualTo(TagLib.TagTypes.Id3v2))
        End Using
        Assert.That(Row(_Form, "Alpha Band - First Song.mp3").SubItems(16).Text, [Is].EqualTo("id3v2.3"))
        _Form.MenuSaveID3V1Tags.PerformClick()
    End Sub

    <Test>
    Public Sub AnAddedGenreStaysInTheList()
        SelectFile(_Form, "Alpha Band - First Song.mp3")
        _Form.ComboBoxGenre.Text = "Radio Jingles"
        _Form.ButtonAddGenre.PerformClick()
        ' Reload drops the in-memory settings and rereads the stored ones, so the check passes
        ' only if the add saved them.
        Global.AudioTagEditor.My.MySettings.Default.Reload()
        Assert.That(Global.AudioTagEditor.My.MySettings.Default.Genres.Contains("Radio Jingles"), [Is].True)
    End Sub

    <Test>
    Public Sub AlbumArtIsAddedWithTheTagViewedExportedAndRemoved()
        SelectFile(_Form, "Beta - Second.mp3")
        Using answers As New DialogAnswers()
            ' The first answer picks cover.jpg in the file dialog; Yes goes to the next modal
            ' dialog the form opens.
            answers.ThenFile(Picture()).ThenAnswer(DialogResult.Yes)
            _Form.ButtonAddAlbumArt.PerformClick()
        End Using
        Assert.That(_Form.ButtonSaveTag.Enabled, [Is].True)
        _Form.ButtonSaveTag.PerformClick()
        Using file = Tag(FilePath("Beta - Second.mp3"))
            Assert.That(file.Tag.Pictures.Select(Function(p) p.Type), [Is].EqualTo({TagLib.PictureType.FrontCover}))
        End Using

        ' Switching away and back reloads the file, so the picture shown comes from the saved tag.
        SelectFile(_Form, "Gamma - Tone.wav")
        SelectFile(_Form, "Beta - Second.mp3")
        Assert.That(_Form.PictureBoxAlbumArt.Image, [Is].Not.Null)
        Using answers As New DialogAnswers(DialogResult.Cancel)
            ' Handle blocks while the album art window is modal; the timer records it and cancels
            ' it, so afterwards it is in Dialogs and its picture can still be read.
            Handle(_Form, "PictureBoxAlbumArt_Click", EventArgs.Empty)
            Assert.That(CType(answers.Dialogs.Single, AlbumArtForm).PictureBoxAlbumArt.Image, [Is].Not.Null)
        End Using

        Dim export As String = FilePath("exported.jpg")
        Using answers As New DialogAnswers()
            answers.ThenFile(export)
            _Form.ButtonSaveAlbumArt.PerformClick()
        End Using
        Assert.That(File.ReadAllBytes(export), [Is].EqualTo(File.ReadAllBytes(Picture())))
        ' The export goes only to the chosen path: nothing named after the sound file may appear
        ' in the working folder.
        Assert.That(File.Exists(Path.Combine(Environment.CurrentDirectory, "Beta - Second.jpg")), [Is].False)

        Using answers As New DialogAnswers(DialogResult.Yes)
            _Form.ButtonRemoveAlbumArt.PerformClick()
        End Using
        ' The removal reaches the file without a Save click.
        Using file = Tag(FilePath("Beta - Second.mp3"))
            Assert.That(file.Tag.Pictures, [Is].Empty)
        End Using
    End Sub

    <Test>
    Public Sub DeletingTheID3v1AndID3v2TagsLeavesNone()
        SelectFile(_Form, "Alpha Band - First Song.mp3")
        Using answers As New DialogAnswers(DialogResult.Yes)
            _Form.ContextMenuId3V1Delete.PerformClick()
        End Using
        Using file = Tag(FilePath("Alpha Band - First Song.mp3"))
            Assert.That(file.TagTypesOnDisk, [Is].EqualTo(TagLib.TagTypes.Id3v2))
        End Using
        Using answers As New DialogAnswers(DialogResult.Yes)
            _Form.ContextMenuId3V2Delete.PerformClick()
        End Using
        Using file = Tag(FilePath("Alpha Band - First Song.mp3"))
            Assert.That(file.TagTypesOnDisk, [Is].EqualTo(TagLib.TagTypes.None))
        End Using
        Assert.That(Row(_Form, "Alpha Band - First Song.mp3").SubItems(5).Text, [Is].EqualTo(""))
    End Sub

End Class
