' Reacts to selection, keyboard, menu, toolbar and folder-tree events on the main form and keeps
' the form's shared state in step with them. The main path is selecting a list item: Genie
' analyzes the file, its tag fields and album art are copied into the editing controls, and
' controls are enabled or disabled by whether the format is Mpeg, Wma or Wav. _Loading is raised
' around that copy so TagInfoTextChanged can tell filled-in values from user edits, and only user
' edits enable saving and start TimerSave. Menu handlers keep check marks and their option fields
' matching, and the column-hiding options redo the list layout only once _Initialized is set.
' Choosing a folder in the tree clears the editor and loads that folder's files, but only in
' details view.
Imports System.ComponentModel
Imports System.IO
Imports DirectoryTreeview
Imports AudioTagEditor.PublicMethods
Imports System.Drawing
Imports System.Management

Partial Public Class MainForm

    ''' <summary>
    ''' The image now shown in PictureBoxAlbumArt. It is kept so it can be disposed when a later
    ''' selection puts a new picture in the box.
    ''' </summary>
    Private _AlbumArtImage As Drawing.Image
    ''' <summary>
    ''' The stream behind _AlbumArtImage. It is kept alive and disposed together with that image,
    ''' and only after a replacement image has been assigned to the picture box.
    ''' </summary>
    Private _AlbumArtStream As MemoryStream

#Region "Event Handlers"

    'Populate tag info when item is selected
    Private Sub ListViewObjects_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewObjects.ItemSelectionChanged
        ' While _Loading is True, TagInfoTextChanged ignores the TextChanged events raised by
        ' filling the text boxes below. Without this flag, loading a file would enable
        ' ButtonSaveTag and start TimerSave as if the user had edited it.
        _Loading = True

        Try
            ' When the selection moves from one item to another, Windows Forms raises this event
            ' once for the old item with IsSelected False and once for the new item with
            ' IsSelected True. The Else branch below clears state, and this branch fills it again.
            If e.IsSelected = True Then 'is selected
                ContextMenuListView.Enabled = True
                g_ListViewItem = e.Item
                ' The full path is read from the FullName sub-item column, not from the item's
                ' display text, so the path still works if that text shows only a name.
                g_FileName = e.Item.SubItems(_SubItem.FullName).Text
                ' The folder part of the same path; for example, C:\Music\a.mp3 gives C:\Music.
                _CurrentFolder = Path.GetDirectoryName(e.Item.SubItems(_SubItem.FullName).Text)

                ' Every Genie tag, picture and existence property below is read after this call on
                ' the same file. g_AudioFormat is shared with the rest of the form and decides
                ' which branch runs here.
                g_AudioFormat = Genie.AUDIOAnalyzeFile(g_FileName)

                ' Only these three formats get tag editing. Any other file type, even one that
                ' plays, falls to the Else branch, which leaves only file-level menu items
                ' enabled.
                If g_AudioFormat = PublicMethods.AudioFormats.Mpeg Or g_AudioFormat = PublicMethods.AudioFormats.Wma Or g_AudioFormat = PublicMethods.AudioFormats.Wav Then
                    'audio file is good for processing, enable stuff.
                    g_ImageLocation = ""
                    EnableContextMenuItems(True)
                    EnablePlayControls(True)
                    EnableTextBoxes(True)
                    EnableButtons(True)
                    ' These three overrides come after EnableButtons(True), so they end disabled
                    ' whatever that call set. The genre and album-art buttons start off for each
                    ' newly selected file.
                    ButtonAddGenre.Enabled = False
                    ButtonRemoveAlbumArt.Enabled = False
                    ButtonSaveAlbumArt.Enabled = False

                    ' Editing in an external program is offered only when the path stored by
                    ' MenuSetAudioEditor_Click still exists on disk.
                    If File.Exists(_AudioEditor) = True Then
                        ContextMenuEditAudioFile.Enabled = True
                    Else
                        ContextMenuEditAudioFile.Enabled = False
                    End If

                    ' Each delete-tag menu item is enabled only when Genie reports that kind of
                    ' tag in the file.
                    If Genie.ID3V1Exists = True Then
                        ContextMenuId3V1Delete.Enabled = True
                    Else
                        ContextMenuId3V1Delete.Enabled = False
                    End If

                    If Genie.ID3V2Exists = True Then
                        ContextMenuId3V2Delete.Enabled = True
                    Else
                        ContextMenuId3V2Delete.Enabled = False
                    End If

                    TextBoxArtist.Text = Genie.AUDIOArtist
                    TextBoxAlbum.Text = Genie.AUDIOAlbum
                    TextBoxTitle.Text = Genie.AUDIOTitle
                    TextBoxYear.Text = Genie.AUDIOYear
                    TextBoxComment.Text = Genie.AUDIOComment
                    TextBoxTrack.Text = Genie.AUDIOTrack
                    ComboBoxGenre.Text = Genie.AUDIOGenre

                    ' The genre text set just above is replaced in every branch here. A file with
                    ' only an ID3 V1 tag has its numeric genre ID translated. Otherwise a numeric
                    ' genre string such as " 17" is trimmed, converted to 17 and passed to
                    ' TranslateGenre. Any other text, such as Rock, is shown as it is.
                    If Genie.ID3V1Exists = True And Genie.ID3V2Exists = False Then
                        ComboBoxGenre.Text = TranslateGenre(Genie.ID3V1GenreID)
                    ElseIf IsNumeric(Genie.AUDIOGenre) Then
                        ComboBoxGenre.Text = TranslateGenre(CInt(Genie.AUDIOGenre.Trim))
                    Else
                        ComboBoxGenre.Text = Genie.AUDIOGenre
                    End If

                    ' The tag label prefers ID3 kinds. A WMA file is labelled only when it has no
                    ' ID3 tag and both its artist and title are non-empty: Not (A Or B) is true
                    ' only when neither string is empty. A WMA file with an artist but no title
                    ' gets an empty label.
                    If Genie.ID3V1Exists = True And Genie.ID3V2Exists = True Then
                        TextBoxTag.Text = "ID3 V1/V2"
                    ElseIf Genie.ID3V1Exists = True Then
                        TextBoxTag.Text = "ID3 V1"
                    ElseIf Genie.ID3V2Exists = True Then
                        TextBoxTag.Text = "ID3 V2"
                    ElseIf g_AudioFormat = PublicMethods.AudioFormats.Wma And Not (String.IsNullOrEmpty(Genie.WMAArtist) Or String.IsNullOrEmpty(Genie.WMATitle)) Then
                        TextBoxTag.Text = "WMA"
                    Else
                        TextBoxTag.Text = ""
                    End If

                    ' Kept outside the inner Try so the Catch at the end of this block can dispose
                    ' a stream that was created but could not be decoded.
                    Dim Image As Drawing.Image
                    Dim ImageStream As MemoryStream = Nothing
                    Image = Nothing

                    Try
                        ' ID3 V2 pictures take priority. WMA pictures are checked only when the
                        ' file has no ID3 V2 tag, and an ID3 V2 tag without pictures does not fall
                        ' through to them.
                        If Genie.ID3V2Exists = True Then

                            If Genie.ID3V2GetPictures > 0 Then
                                ' Image.FromStream needs its stream to stay open for the life of
                                ' the Image, so on success this stream is left open for
                                ' PictureBoxAlbumArt to use. It is disposed in the Catch
                                ' below, or when the next picture replaces it.
                                ImageStream = New MemoryStream(Genie.ID3V2GetPictureArray(1))
                                ' Only the first picture is shown, index 1 of what
                                ' ID3V2GetPictureArray returns. The True argument asks GDI+ to
                                ' apply any colour management embedded in the image data.
                                Image = Drawing.Image.FromStream(ImageStream, True)

                                Try
                                    ' The new image goes into the picture box before the previous
                                    ' image and stream are disposed, so the box never holds a
                                    ' disposed image. The fields are then pointed at the new pair
                                    ' so the next selection can release them.
                                    PictureBoxAlbumArt.Image = Image
                                    If Not _AlbumArtImage Is Nothing Then _AlbumArtImage.Dispose()
                                    If Not _AlbumArtStream Is Nothing Then _AlbumArtStream.Dispose()
                                    _AlbumArtImage = Image
                                    _AlbumArtStream = ImageStream
                                    EnableAlbumArt(True)

                                Catch ex As Exception
                                    EnableAlbumArt(False)
                                End Try

                            Else
                                EnableAlbumArt(False)
                            End If


                        ElseIf Genie.WMAGetPictures > 0 Then
                            ' WMA album art follows the same steps as the ID3 V2 branch above:
                            ' first picture only, decoded from a MemoryStream that stays open.
                            ImageStream = New MemoryStream(Genie.WMAGetPictureArray(1))
                            Image = Drawing.Image.FromStream(ImageStream, True)

                            Try
                                PictureBoxAlbumArt.Image = Image
                                If Not _AlbumArtImage Is Nothing Then _AlbumArtImage.Dispose()
                                If Not _AlbumArtStream Is Nothing Then _AlbumArtStream.Dispose()
                                _AlbumArtImage = Image
                                _AlbumArtStream = ImageStream
                                EnableAlbumArt(True)

                            Catch ex As Exception
                                EnableAlbumArt(False)
                            End Try
                        Else
                            EnableAlbumArt(False)
                        End If
                    Catch ex As Exception
                        ' A stream whose data cannot be read as an image is disposed here at once,
                        ' because FromStream throws on invalid data.
                        If Not ImageStream Is Nothing Then ImageStream.Dispose()

                    End Try

                    If Genie.ID3V2Exists = True Then
                        TextBoxComposer.Text = Genie.ID3V2Composer
                        TextBoxCopyright.Text = Genie.ID3V2Copyright
                    ElseIf g_AudioFormat = PublicMethods.AudioFormats.Wma And Not (String.IsNullOrEmpty(Genie.WMAArtist) Or String.IsNullOrEmpty(Genie.WMATitle)) Then
                        TextBoxComposer.Text = Genie.WMAComposer
                        TextBoxCopyright.Text = Genie.WMACopyright
                    Else
                        TextBoxComposer.Text = ""
                        TextBoxCopyright.Text = ""
                    End If

                    ' Renaming from tag needs both artist and title to be non-blank after
                    ' trimming. An artist of only spaces keeps the button disabled.
                    ' TagInfoTextChanged repeats this test after edits.
                    If String.IsNullOrEmpty(TextBoxArtist.Text.Trim) = False And String.IsNullOrEmpty(TextBoxTitle.Text.Trim) = False Then
                        ButtonRenameFromTag.Enabled = True
                    Else
                        ButtonRenameFromTag.Enabled = False
                    End If

                    ' A freshly loaded file has nothing to save yet. ButtonSaveTag is turned back
                    ' on only by a user edit in TagInfoTextChanged.
                    ButtonSaveTag.Enabled = False
                Else
                    'it is not a compatible audio file, clear fields
                    EnableTextBoxes(False)
                    ' All controls are first switched off as a group, then the file-level menu
                    ' items below are switched back on. The order matters, because
                    ' EnableContextMenuItems(False) would otherwise undo them.
                    EnableButtons(False)
                    EnableContextMenuItems(False)
                    EnableAlbumArt(False)
                    EnablePlayControls(False)
                    g_ImageLocation = ""

                    ContextMenuProperties.Enabled = True
                    ContextMenuDelete.Enabled = True
                    ContextMenuRename.Enabled = True
                    ContextMenuCleanupFilename.Enabled = True
                    ' Open is offered only when CanOpenFile accepts this path.
                    If CanOpenFile(g_FileName) Then
                        ContextMenuOpenFile.Enabled = True
                    Else
                        ContextMenuOpenFile.Enabled = False
                    End If

                End If
            Else
                ' Deselection, including the half of a selection move that covers the old item,
                ' clears the editor and the shared file and folder state. Handlers that act on
                ' g_FileName therefore see an empty name when nothing is selected.
                EnableTextBoxes(False)
                EnableButtons(False)
                EnableContextMenuItems(False)
                EnableAlbumArt(False)
                EnablePlayControls(False)
                g_ImageLocation = ""
                g_FileName = ""
                _CurrentFolder = ""
            End If
        Catch ex As Exception
            ' Any exception while reading the file shuts down every editing and playback control
            ' and clears the image location and file name. The user is left with a disabled editor
            ' instead of an error dialog.
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableContextMenuItems(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)
            g_ImageLocation = ""
            g_FileName = ""
        End Try

        ' Reset after the Try, so it also runs when the Catch handled an error. Later edits then
        ' count as user changes again.
        _Loading = False
    End Sub


    ''' <summary>
    ''' Keyboard shortcuts for the list: F2 renames and Delete deletes. Both are ignored when no
    ''' item is selected.
    ''' </summary>
    Private Sub ListViewObjects_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListViewObjects.KeyUp

        If ListViewObjects.SelectedItems.Count > 0 Then

            Select Case e.KeyCode
                Case Keys.F2
                    RenameFile()

                Case Keys.Delete
                    DeleteFile()

            End Select
        End If
    End Sub

    'Exit the program on the file menu
    Private Sub MenuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        ' Closing the form goes through the normal Close path, so any FormClosing handling still
        ' runs.
        Me.Close()
    End Sub

    Private Sub MenuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuHelp.Click
        ' The help document is expected next to the executable. It is opened through the shell, so
        ' the program registered for .pdf files shows it.
        If File.Exists(Application.StartupPath & "\DJPro.pdf") Then
            Try
                Dim PropertySheetInfo As New ProcessStartInfo(Application.StartupPath & "\DJPro.pdf")
                PropertySheetInfo.WindowStyle = ProcessWindowStyle.Normal
                Process.Start(PropertySheetInfo)

            Catch ex As Win32Exception
                MessageBox.Show("The Help file cannot be found, or Adobe Reader is not installed. To install Adobe Reader, visit Adobe.com.", g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        Else
            MessageBox.Show("The Help file cannot be found.", g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub MenuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        ' Shown modally with this form as owner, so the main form is blocked until the dialog
        ' closes.
        My.Forms.AboutDialog.ShowDialog(Me)
    End Sub

    Private Sub MenuDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuDetails.Click
        ' The four view handlers check exactly one view menu item and copy the view into _View.
        ' TreeviewFolders_DirectoryTreeNodeSelected loads files only while _View is details.
        TreeViewFolders.SetView(DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_DETAILS)
        MenuDetails.Checked = True
        MenuList.Checked = False
        MenuLargeIcons.Checked = False
        MenuSmallIcons.Checked = False
        _View = DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_DETAILS
        ' Only details view needs columns, so they are created the first time it is chosen, when
        ' none exist yet, and the list is then resized to fit them.
        If ListViewObjects.Columns.Count < 1 Then CreateListViewColumns()

        ResizeListView()
    End Sub

    Private Sub MenuList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuList.Click
        ' List view: same check-mark handling as details, without column creation or resizing.
        TreeViewFolders.SetView(DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_LIST)
        MenuDetails.Checked = False
        MenuList.Checked = True
        MenuLargeIcons.Checked = False
        MenuSmallIcons.Checked = False
        _View = DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_LIST
    End Sub

    Private Sub MenuLargeIcons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuLargeIcons.Click
        ' Large icons map to the tile view type of the tree control.
        TreeViewFolders.SetView(DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_TILE)
        MenuDetails.Checked = False
        MenuList.Checked = False
        MenuLargeIcons.Checked = True
        MenuSmallIcons.Checked = False
        _View = DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_TILE
    End Sub

    Private Sub MenuSmallIcons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSmallIcons.Click
        ' Small icons view. The check marks and _View follow the same pattern as the other view
        ' handlers.
        TreeViewFolders.SetView(DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_SMALLICON)
        MenuDetails.Checked = False
        MenuList.Checked = False
        MenuLargeIcons.Checked = False
        MenuSmallIcons.Checked = True
        _View = DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_SMALLICON
    End Sub

    Private Sub MenuAutoSizeColumns_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAutoSizeColumns.Click
        ' Unlike the toggles further down, this handler does not flip Checked itself. It copies
        ' whatever check state the item has when Click is raised.
        _AutoSizeColumns = MenuAutoSizeColumns.Checked
    End Sub

    Private Sub MenuSaveViewType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSaveViewType.Click
        ' Copies the item's current check state into _SaveViewType, the same way as the auto-size
        ' option.
        _SaveViewType = MenuSaveViewType.Checked
    End Sub

    Private Sub MenuAssumeArtistTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAssumeArtistTitle.Click
        ' The three Assume options act as a radio group. Choosing one checks it, clears the other
        ' two and sets only its own flag. Clicking the item that is already checked does nothing,
        ' so it cannot be unchecked from here.
        If MenuAssumeArtistTitle.Checked = False Then
            MenuAssumeArtistTitle.Checked = True
            MenuAssumeArtistTitleTrack.Checked = False
            MenuAssumeTrackArtistTitle.Checked = False
            _AssumeArtistTitle = True
            _AssumeTrackArtistTitle = False
            _AssumeArtistTitleTrack = False
        End If
    End Sub

    Private Sub MenuAssumeTrackArtistTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAssumeTrackArtistTitle.Click

        ' Same radio-group behaviour, making the track-artist-title order the only active one.
        If MenuAssumeTrackArtistTitle.Checked = False Then
            MenuAssumeArtistTitle.Checked = False
            MenuAssumeArtistTitleTrack.Checked = False
            MenuAssumeTrackArtistTitle.Checked = True
            _AssumeArtistTitle = False
            _AssumeTrackArtistTitle = True
            _AssumeArtistTitleTrack = False
        End If
    End Sub

    Private Sub MenuAssumeArtistTitleTrack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuAssumeArtistTitleTrack.Click
        ' Same radio-group behaviour, making the artist-title-track order the only active one.
        If MenuAssumeArtistTitleTrack.Checked = False Then
            MenuAssumeArtistTitle.Checked = False
            MenuAssumeTrackArtistTitle.Checked = False
            MenuAssumeArtistTitleTrack.Checked = True
            _AssumeArtistTitle = False
            _AssumeTrackArtistTitle = False
            _AssumeArtistTitleTrack = True
        End If
    End Sub

    Private Sub MenuIncludeTrackNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuIncludeTrackNumber.Click
        ' A plain toggle: the check mark and _IncludeTrackNumber are flipped together, so they
        ' always match after a click.
        If MenuIncludeTrackNumber.Checked = True Then
            MenuIncludeTrackNumber.Checked = False
            _IncludeTrackNumber = False
        Else
            MenuIncludeTrackNumber.Checked = True
            _IncludeTrackNumber = True
        End If
    End Sub

    Private Sub MenuSetAudioEditor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSetAudioEditor.Click
        ' OpenFileDialog is a shared component, so every option is set again here. Settings left
        ' by another use of the dialog therefore do not carry over.
        OpenFileDialog.CheckFileExists = True
        OpenFileDialog.CheckPathExists = True
        OpenFileDialog.Filter = "Programs (*.exe)|*.exe"
        OpenFileDialog.Multiselect = False
        OpenFileDialog.RestoreDirectory = True
        OpenFileDialog.ValidateNames = True
        OpenFileDialog.Title = "Select Audio File Editor"

        ' When a particular editor's folder exists under Program Files, the dialog starts there
        ' with its executable already filled in. Otherwise it starts at the Program Files root
        ' with no name.
        If Directory.Exists(System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Audacity") Then
            OpenFileDialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\Audacity"
            OpenFileDialog.FileName = "audacity.exe"
        Else
            OpenFileDialog.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
            OpenFileDialog.FileName = ""
        End If

        Dim Result As DialogResult
        Result = OpenFileDialog.ShowDialog

        ' Only OK replaces _AudioEditor. Cancelling keeps the editor chosen before, which the
        ' selection handler checks with File.Exists.
        If Result = Windows.Forms.DialogResult.OK Then
            _AudioEditor = OpenFileDialog.FileName
        End If

    End Sub

    Private Sub MenuPreserveColdEndingIndicator_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuPreserveColdEndingIndicator.Click
        ' A toggle that flips the check mark and _PreserveColdEndingIndicator together.
        If MenuPreserveColdEndingIndicator.Checked = True Then
            MenuPreserveColdEndingIndicator.Checked = False
            _PreserveColdEndingIndicator = False
        Else
            MenuPreserveColdEndingIndicator.Checked = True
            _PreserveColdEndingIndicator = True
        End If
    End Sub

    Private Sub MenuPromptToCloseMediaPlayer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuPromptToCloseMediaPlayer.Click
        ' A toggle that flips the check mark and _PromptToCloseMediaPlayer together.
        If MenuPromptToCloseMediaPlayer.Checked = True Then
            MenuPromptToCloseMediaPlayer.Checked = False
            _PromptToCloseMediaPlayer = False
        Else
            MenuPromptToCloseMediaPlayer.Checked = True
            _PromptToCloseMediaPlayer = True
        End If
    End Sub

    Private Sub MenuSaveID3V1Tags_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuSaveID3V1Tags.Click
        ' A toggle that flips this item's check mark and _SaveId3v2Tags together, so the field
        ' always follows the item's check state.
        If MenuSaveID3V1Tags.Checked = True Then
            MenuSaveID3V1Tags.Checked = False
            _SaveId3v2Tags = False
        Else
            MenuSaveID3V1Tags.Checked = True
            _SaveId3v2Tags = True
        End If
    End Sub


    Private Sub MenuHideFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideFileName.Click
        ' The column-hiding handlers act only after _Initialized is True. Before that, a click
        ' changes neither the check mark nor the field, and the list is not resized. For example,
        ' once initialized, clicking a checked item unchecks it, sets _HideFileName to False and
        ' calls ResizeListView with the new value.
        If MenuHideFileName.Checked = True And _Initialized = True Then
            MenuHideFileName.Checked = False
            _HideFileName = False
        ElseIf MenuHideFileName.Checked = False And _Initialized = True Then
            MenuHideFileName.Checked = True
            _HideFileName = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideSize.Click
        ' Same pattern as the file-name column, for _HideSize.
        If MenuHideSize.Checked = True And _Initialized = True Then
            MenuHideSize.Checked = False
            _HideSize = False
        ElseIf MenuHideSize.Checked = False And _Initialized = True Then
            MenuHideSize.Checked = True
            _HideSize = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideType.Click
        ' Same pattern, for _HideType.
        If MenuHideType.Checked = True And _Initialized = True Then
            MenuHideType.Checked = False
            _HideType = False
        ElseIf MenuHideType.Checked = False And _Initialized = True Then
            MenuHideType.Checked = True
            _HideType = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideDateModified_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideDateModified.Click
        ' Same pattern, for _HideDateModified.
        If MenuHideDateModified.Checked = True And _Initialized = True Then
            MenuHideDateModified.Checked = False
            _HideDateModified = False
        ElseIf MenuHideDateModified.Checked = False And _Initialized = True Then
            MenuHideDateModified.Checked = True
            _HideDateModified = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideArt.Click
        ' Same pattern, for _HideArt.
        If MenuHideArt.Checked = True And _Initialized = True Then
            MenuHideArt.Checked = False
            _HideArt = False
        ElseIf MenuHideArt.Checked = False And _Initialized = True Then
            MenuHideArt.Checked = True
            _HideArt = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideArtist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideArtist.Click
        ' Same pattern, for _HideArtist.
        If MenuHideArtist.Checked = True And _Initialized = True Then
            MenuHideArtist.Checked = False
            _HideArtist = False
        ElseIf MenuHideArtist.Checked = False And _Initialized = True Then
            MenuHideArtist.Checked = True
            _HideArtist = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideTitle.Click
        ' Same pattern, for _HideTitle.
        If MenuHideTitle.Checked = True And _Initialized = True Then
            MenuHideTitle.Checked = False
            _HideTitle = False
        ElseIf MenuHideTitle.Checked = False And _Initialized = True Then
            MenuHideTitle.Checked = True
            _HideTitle = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideDuration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideDuration.Click
        ' Same pattern, for _HideDuration.
        If MenuHideDuration.Checked = True And _Initialized = True Then
            MenuHideDuration.Checked = False
            _HideDuration = False
        ElseIf MenuHideDuration.Checked = False And _Initialized = True Then
            MenuHideDuration.Checked = True
            _HideDuration = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideAlbum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideAlbum.Click
        ' Same pattern, for _HideAlbum.
        If MenuHideAlbum.Checked = True And _Initialized = True Then
            MenuHideAlbum.Checked = False
            _HideAlbum = False
        ElseIf MenuHideAlbum.Checked = False And _Initialized = True Then
            MenuHideAlbum.Checked = True
            _HideAlbum = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideTrack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideTrack.Click
        ' Same pattern, for _HideTrack.
        If MenuHideTrack.Checked = True And _Initialized = True Then
            MenuHideTrack.Checked = False
            _HideTrack = False
        ElseIf MenuHideTrack.Checked = False And _Initialized = True Then
            MenuHideTrack.Checked = True
            _HideTrack = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideYear.Click
        ' Same pattern, for _HideYear.
        If MenuHideYear.Checked = True And _Initialized = True Then
            MenuHideYear.Checked = False
            _HideYear = False
        ElseIf MenuHideYear.Checked = False And _Initialized = True Then
            MenuHideYear.Checked = True
            _HideYear = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideGenre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideGenre.Click
        ' Same pattern, for _HideGenre.
        If MenuHideGenre.Checked = True And _Initialized = True Then
            MenuHideGenre.Checked = False
            _HideGenre = False
        ElseIf MenuHideGenre.Checked = False And _Initialized = True Then
            MenuHideGenre.Checked = True
            _HideGenre = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideComment.Click
        ' Same pattern, for _HideComment.
        If MenuHideComment.Checked = True And _Initialized = True Then
            MenuHideComment.Checked = False
            _HideComment = False
        ElseIf MenuHideComment.Checked = False And _Initialized = True Then
            MenuHideComment.Checked = True
            _HideComment = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideAudioFormat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideAudioFormat.Click
        ' Same pattern, for _HideAudioFormat.
        If MenuHideAudioFormat.Checked = True And _Initialized = True Then
            MenuHideAudioFormat.Checked = False
            _HideAudioFormat = False
        ElseIf MenuHideAudioFormat.Checked = False And _Initialized = True Then
            MenuHideAudioFormat.Checked = True
            _HideAudioFormat = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideBitRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideBitRate.Click
        ' Same pattern, for _HideBitRate.
        If MenuHideBitRate.Checked = True And _Initialized = True Then
            MenuHideBitRate.Checked = False
            _HideBitRate = False
        ElseIf MenuHideBitRate.Checked = False And _Initialized = True Then
            MenuHideBitRate.Checked = True
            _HideBitRate = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideFrequency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideFrequency.Click
        ' Same pattern, for _HideFrequency.
        If MenuHideFrequency.Checked = True And _Initialized = True Then
            MenuHideFrequency.Checked = False
            _HideFrequency = False
        ElseIf MenuHideFrequency.Checked = False And _Initialized = True Then
            MenuHideFrequency.Checked = True
            _HideFrequency = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideTags_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideTags.Click
        ' Same pattern, for _HideTags.
        If MenuHideTags.Checked = True And _Initialized = True Then
            MenuHideTags.Checked = False
            _HideTags = False
        ElseIf MenuHideTags.Checked = False And _Initialized = True Then
            MenuHideTags.Checked = True
            _HideTags = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub MenuHideFullName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuHideFullName.Click
        ' Same pattern, for _HideFullName.
        If MenuHideFullName.Checked = True And _Initialized = True Then
            MenuHideFullName.Checked = False
            _HideFullName = False
        ElseIf MenuHideFullName.Checked = False And _Initialized = True Then
            MenuHideFullName.Checked = True
            _HideFullName = True
        End If
        If _Initialized = True Then ResizeListView()
    End Sub

    Private Sub PictureBoxAlbumArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxAlbumArt.Click
        ' The album-art form opens modally only when a picture is shown. Clicking an empty picture
        ' box does nothing.
        If PictureBoxAlbumArt.Image Is Nothing = False Then
            My.Forms.AlbumArtForm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Each playback handler serves both the toolbar button and the matching context-menu item, so
    ''' both routes run the same code.
    ''' </summary>
    Private Sub Play_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPlay.Click, ContextMenuPlay.Click
        PlayFile()
    End Sub

    ''' <summary>
    ''' Shares one handler between toolbar and menu, like Play.
    ''' </summary>
    Private Sub PlayEnding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPlayEnding.Click, ContextMenuPlayEnding.Click
        PlayEnding()
    End Sub

    ''' <summary>
    ''' Shares one handler between toolbar and menu, like Play.
    ''' </summary>
    Private Sub Pause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonPause.Click, ContextMenuPause.Click
        PausePlay()
    End Sub

    ''' <summary>
    ''' Shares one handler between toolbar and menu, like Play.
    ''' </summary>
    Private Sub Stop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonStop.Click, ContextMenuStop.Click
        StopPlay()
    End Sub

    Private Sub ToolStripButtonIncreaseVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonIncreaseVolume.Click
        ' True asks AdjustVolume to raise the volume. The decrease button passes False.
        AdjustVolume(True)
    End Sub

    Private Sub ToolStripButtonDecreaseVolume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonDecreaseVolume.Click
        AdjustVolume(False)
    End Sub

    'Enable saving when the tag information is edited.
    Private Sub TagInfoTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxComment.TextChanged, TextBoxTitle.TextChanged, TextBoxArtist.TextChanged, TextBoxAlbum.TextChanged, TextBoxYear.TextChanged, TextBoxTrack.TextChanged, TextBoxComposer.TextChanged, TextBoxCopyright.TextChanged
        ' Runs only for user edits. While the selection handler fills the boxes, _Loading is True
        ' and this handler does nothing.
        If _Loading = False Then
            ButtonSaveTag.Enabled = True
            ' Every user edit also starts TimerSave.
            TimerSave.Start()
            ' Uses the same artist and title test as the selection handler, so renaming from tag
            ' turns off as soon as either field becomes blank.
            If String.IsNullOrEmpty(TextBoxArtist.Text.Trim) = False And String.IsNullOrEmpty(TextBoxTitle.Text.Trim) = False Then
                ButtonRenameFromTag.Enabled = True
            Else
                ButtonRenameFromTag.Enabled = False
            End If
        End If
    End Sub

    Private Sub ToolStripButtonRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButtonRefresh.Click
        ' Reloads the list through RefreshListView.
        RefreshListView()
    End Sub

#Region "CALLBACKS"

    Private Sub TreeviewFolders_DirectoryTreeNodeSelected(ByVal SelPath As String, ByVal Item As DirectoryTreeview.CShItem) Handles TreeViewFolders.DirectoryTreeNodeSelected
        ' Changing folders disables editing and saving at once, because the file whose tags were
        ' shown may no longer be in the list.
        EnableTextBoxes(False)
        ButtonSaveTag.Enabled = False
        ButtonAddGenre.Enabled = False
        g_ImageLocation = ""

        Try
            ' Inside this method, the local Path hides System.IO.Path, so Path.Contains below is
            ' String.Contains on the folder string.
            Dim Path As String = Item.Path
            If Item.IsDisk Then
                Dim DriveInfo As DriveInfo = New DriveInfo(Path)
                ' A drive that is not ready, such as an empty removable drive, only updates the
                ' status text. The handler then exits without loading files or changing
                ' _LastSelectedFolder.
                If DriveInfo.IsReady = False Then
                    ToolStripStatusLabelStatus.Text = Path & " Not Ready"
                    Exit Sub
                End If
            End If

            ' Paths containing "::" are shell namespace items rather than file-system folders, so
            ' they are skipped. Files are also loaded only in details view, and only then is the
            ' folder recorded as _LastSelectedFolder.
            If Path.Contains("::") = False And _View = DirectoryTreeview.DirectoryTreeview.ViewType.LV_VIEW_DETAILS Then
                _LastSelectedFolder = Path
                GetFiles(Path)
            End If

        Catch ex As Exception
            ' Any failure while checking the drive or loading files is shown to the user, with its
            ' message, in an error box.
            MessageBox.Show(ex.Message, g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#End Region

End Class
