Imports AudioTagEditor

''' <summary>The tag editor's file-name jobs: tags from names, names from tags, renames and deletes.</summary>
<TestFixture>
Public Class FileNameTests

    Private _Folder As String
    Private _Form As MainForm

    <SetUp>
    Public Sub ShowTheFolder()
        _Folder = MakeFolder()
        ' Three more copies of the untagged Beta file are made before ShowFolder so that the first
        ' listing includes them: a track-artist-title name, a name with an underscore, a double
        ' space, a bracketed part, a lowercase leading "the" and a trailing ~c, and a name with a
        ' tilde inside it as well as at its end.
        File.Copy(Path.Combine(_Folder, "Beta - Second.mp3"), Path.Combine(_Folder, "03 - Delta - Tune.mp3"))
        File.Copy(Path.Combine(_Folder, "Beta - Second.mp3"), Path.Combine(_Folder, "the_epsilon  band [live]~c.mp3"))
        File.Copy(Path.Combine(_Folder, "Beta - Second.mp3"), Path.Combine(_Folder, "the Mi~crowave~c.mp3"))
        _Form = ShowFolder(_Folder)
    End Sub

    <TearDown>
    Public Sub CloseTheForm()
        _Form.Close()
        Application.DoEvents()
        Directory.Delete(_Folder, True)
        Assert.That(UnansweredDialogs.Take(), [Is].Empty)
    End Sub

    ''' <summary>
    ''' Names reads the folder on disk, not the list, so the checks see the renames that really
    ''' happened.
    ''' </summary>
    Private Function Names() As String()
        Return Directory.GetFiles(_Folder).Select(Function(file) Path.GetFileName(file)).OrderBy(Function(name) name).ToArray
    End Function

    <Test>
    Public Sub CopyFromFileNameFollowsTheAssumeOption()
        SelectFile(_Form, "Beta - Second.mp3")
        ' The default assumption splits the name at " - " into artist and title.
        _Form.ButtonCopyFromFilename.PerformClick()
        Assert.That({_Form.TextBoxArtist.Text, _Form.TextBoxTitle.Text}, [Is].EqualTo({"Beta", "Second"}))

        SelectFile(_Form, "03 - Delta - Tune.mp3")
        _Form.MenuAssumeTrackArtistTitle.PerformClick()
        _Form.ButtonCopyFromFilename.PerformClick()
        Assert.That({_Form.TextBoxTrack.Text, _Form.TextBoxArtist.Text, _Form.TextBoxTitle.Text}, [Is].EqualTo({"03", "Delta", "Tune"}))

        _Form.MenuAssumeArtistTitleTrack.PerformClick()
        ' From here the copy opens one modal dialog, answered Yes; the first two copies open none,
        ' since an unanswered one would be cancelled and listed by the teardown check.
        Using answers As New DialogAnswers(DialogResult.Yes)
            _Form.ButtonCopyFromFilename.PerformClick()
        End Using
        ' ArtistTitleTrack takes the same three parts in another order, so "03" lands in the
        ' artist box and "Tune" in the track box.
        Assert.That({_Form.TextBoxArtist.Text, _Form.TextBoxTitle.Text, _Form.TextBoxTrack.Text}, [Is].EqualTo({"03", "Delta", "Tune"}))

        _Form.MenuAssumeArtistTitle.PerformClick()
        Using answers As New DialogAnswers(DialogResult.Yes)
            _Form.ButtonCopyFromFilename.PerformClick()
        End Using
        ' With only two fields the name splits at its first " - ", and the rest, "Delta - Tune",
        ' becomes the title.
        Assert.That({_Form.TextBoxArtist.Text, _Form.TextBoxTitle.Text}, [Is].EqualTo({"03", "Delta - Tune"}))
    End Sub

    <Test>
    Public Sub RenameFromTagNamesTheFileArtistDashTitleWithOrWithoutTheTrack()

        SelectFile(_Form, "Alpha Band - First Song.mp3")
        _Form.TextBoxTitle.Text = "Renamed"
        _Form.ButtonRenameFromTag.PerformClick()
        Assert.That(Names, Has.Member("Alpha Band - Renamed.mp3"))
        Assert.That(Row(_Form, "Alpha Band - Renamed.mp3").Selected, [Is].True)

        _Form.MenuIncludeTrackNumber.PerformClick()
        _Form.MenuAssumeTrackArtistTitle.PerformClick()
        ' The expected name keeps "First Song", the title still in the file's tag rather than the
        ' typed "Renamed", and "01" is the track 1 lame wrote, padded to two digits; the two
        ' clicks after the rename only switch the options back.
        _Form.ButtonRenameFromTag.PerformClick()
        _Form.MenuIncludeTrackNumber.PerformClick()
        _Form.MenuAssumeArtistTitle.PerformClick()
        Assert.That(Names, Has.Member("01 - Alpha Band - First Song.mp3"))
    End Sub

    <Test>
    Public Sub F2RenamesThroughTheRenameDialog()
        SelectFile(_Form, "Beta - Second.mp3")
        Dim prefilled As String = Nothing
        Using answers As New DialogAnswers()
            ' The action runs while the rename dialog is modal: it reads the name the dialog was
            ' opened with, types a new one and presses OK.
            answers.ThenDo(Sub(dialog)
                               Dim box As TextBox = CType(dialog, RenameDialog).TextBoxFileName
                               prefilled = box.Text
                               box.Text = "Beta - Third.mp3"
                               CType(dialog, RenameDialog).ButtonOk.PerformClick()
                           End Sub)
            Handle(_Form, "MainForm_KeyUp", New KeyEventArgs(Keys.F2))
        End Using
        Assert.That(prefilled, [Is].EqualTo("Beta - Second.mp3"))
        Assert.That(Names, Has.Member("Beta - Third.mp3").And.No.Member("Beta - Second.mp3"))

        Using answers As New DialogAnswers(DialogResult.Cancel)
            Handle(_Form, "MainForm_KeyUp", New KeyEventArgs(Keys.F2))
        End Using
        Assert.That(Names, Has.Member("Beta - Third.mp3"))
    End Sub

    <Test>
    Public Sub CleanupAndTheIndicatorsRenameTheFile()
        SelectFile(_Form, "the_epsilon  band [live]~c.mp3")
        ' Cleanup turns the underscore and the double space into single spaces, capitalises each
        ' word and drops the bracketed part, but keeps the ~c indicator.
        _Form.ContextMenuCleanupFilename.PerformClick()
        Assert.That(Names, Has.Member("The Epsilon Band~c.mp3"))

        ' Each command renames the file that the one before produced; the "!" at the front is the
        ' don't-play indicator.
        _Form.ContextMenuRemoveColdEndingIndicator.PerformClick()
        _Form.ContextMenuRemoveLeadingTheFromFileName.PerformClick()
        _Form.ContextMenuAddDontPlayIndicator.PerformClick()
        Assert.That(Names, Has.Member("!Epsilon Band.mp3"))

        _Form.ContextMenuRemoveDontPlayIndicator.PerformClick()
        _Form.ContextMenuAddLeadingTheToFileName.PerformClick()
        _Form.ContextMenuAddColdEndingIndicator.PerformClick()
        Assert.That(Names, Has.Member("The Epsilon Band~c.mp3"))

        SelectFile(_Form, "the Mi~crowave~c.mp3")
        ' Only the trailing ~c is taken as the indicator, so the tilde inside "Mi~crowave" stays,
        ' and the lowercase leading "the" is removed as well.
        _Form.ContextMenuRemoveColdEndingIndicator.PerformClick()
        _Form.ContextMenuRemoveLeadingTheFromFileName.PerformClick()
        Assert.That(Names, Has.Member("Mi~crowave.mp3"))
    End Sub

    <Test>
    Public Sub DeleteAsksAndDeletesAReadOnlyFileToo()
        File.SetAttributes(Path.Combine(_Folder, "readme.txt"), FileAttributes.ReadOnly)
        SelectFile(_Form, "readme.txt")
        Using answers As New DialogAnswers(DialogResult.No)
            _Form.ContextMenuDelete.PerformClick()
        End Using
        Assert.That(Names, Has.Member("readme.txt"))
        ' Up to three Yes answers are queued for the confirmations this delete may raise; an
        ' answer left over does nothing once the timer is disposed.
        Using answers As New DialogAnswers(DialogResult.Yes, DialogResult.Yes, DialogResult.Yes)
            _Form.ContextMenuDelete.PerformClick()
        End Using
        Assert.That(Names, Has.No.Member("readme.txt"))
        Assert.That(_Form.ListViewObjects.Items.Cast(Of ListViewItem).Select(Function(item) item.Text), Has.No.Member("readme.txt"))
    End Sub

End Class
