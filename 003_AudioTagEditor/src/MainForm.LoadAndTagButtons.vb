' Provides the tag editor form's startup and its button handlers for saving tags, adding genres,
' filling fields from the file name, renaming from the tag and removing album art. Load restores
' persisted settings into private fields, mirrors them onto the menu check marks, builds the list
' view and leaves the edit controls disabled until a file is chosen. The handlers share
' g_FileName, g_ImageLocation and g_ListViewItem as the current selection, and they read and write
' tags through the shared Genie wrapper. Before changing a file, both writing handlers close the
' media player and temporarily clear the file's read-only attribute, then put it back afterwards.
Option Strict Off
Option Explicit On

Imports System.IO

Imports AudioGenieWrapper

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once when the form loads. Every step sits in one Try, so an exception part way through
    ''' skips the remaining setup and shows a message offering to continue or quit.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The title gains a trial-days suffix only when g_Registered is False.
            Me.Text = CompanyInfo.g_DisplayProductTitle & " Version " & InitializeApp._Version & " Tag Editor"
            If g_Registered = False Then Me.Text &= " (" & g_TrialDaysRemaining & " Trial Days Remaining)"

            ' Fills format names at indexes 0 to 9 of the shared g_FileFormat array, which must be
            ' large enough for index 9.
            g_FileFormat(0) = "NonAudio"
            g_FileFormat(1) = "MP3"
            g_FileFormat(2) = "WMA"
            g_FileFormat(3) = "MONKEY"
            g_FileFormat(4) = "FLAC"
            g_FileFormat(5) = "WAV"
            g_FileFormat(6) = "OGG"
            g_FileFormat(7) = "MPP"
            g_FileFormat(8) = "AAC"
            g_FileFormat(9) = "MP4"

            ' The wrapper registration has its own Try, so a failure here shows a message and
            ' loading continues with the settings below.
            Try
                Genie.DisablePopupKey("YOUR_AUDIOGENIE_POPUP_KEY")
            Catch ex As System.Runtime.InteropServices.COMException
                MessageBox.Show("AudioGenie2 is not registered.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception
                MessageBox.Show("Audio Genie license not accepted.", CompanyInfo.g_DisplayProductTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' Reload rereads the persisted settings before they are copied into the fields, so the
            ' fields and menus start from the stored values.
            My.Settings.Reload()
            _AutoSizeColumns = My.Settings.AutoSizeColumns
            g_Volume = My.Settings.Volume
            _SaveViewType = My.Settings.SaveViewType
            _View = CType(My.Settings.ViewType, DirectoryTreeview.DirectoryTreeview.ViewType)
            _AssumeArtistTitle = My.Settings.AssumeArtistTitle
            _AssumeArtistTitleTrack = My.Settings.AssumeArtistTitleTrack
            _AssumeTrackArtistTitle = My.Settings.AssumeTrackArtistTitle
            _IncludeTrackNumber = My.Settings.IncludeTrackNumber
            _PreserveColdEndingIndicator = My.Settings.PreserveColdEndingIndicator
            _SaveId3v2Tags = My.Settings.SaveId3v2Tags
            _AudioEditor = My.Settings.AudioEditorPath
            _PromptToCloseMediaPlayer = My.Settings.PromptToCloseMediaPlayer
            _AlbumArtFolder = My.Settings.AlbumArtFolder
            _HideFileName = My.Settings.HideFileName
            _HideSize = My.Settings.HideSize
            _HideType = My.Settings.HideType
            _HideDateModified = My.Settings.HideDateModified
            _HideArt = My.Settings.HideArt
            _HideArtist = My.Settings.HideArtist
            _HideTitle = My.Settings.HideTitle
            _HideDuration = My.Settings.HideDuration
            _HideAlbum = My.Settings.HideAlbum
            _HideTrack = My.Settings.HideTrack
            _HideYear = My.Settings.HideYear
            _HideGenre = My.Settings.HideGenre
            _HideComment = My.Settings.HideComment
            _HideAudioFormat = My.Settings.HideAudioFormat
            _HideBitRate = My.Settings.HideBitRate
            _HideFrequency = My.Settings.HideFrequency
            _HideTags = My.Settings.HideTags
            _HideFullName = My.Settings.HideFullName

            ' The splitter position is restored from settings before the list view is built.
            SplitContainerHorizontal.SplitterDistance = My.Settings.HorizontalSplitterDistance
            ' F1 opens the same help file as the Help menu.
            HelpProvider1.HelpNamespace = Application.StartupPath & "\DJPro.pdf"

            ' The menu check marks are set from the fields just loaded, not directly from
            ' My.Settings, so the fields must be filled first.
            MenuAutoSizeColumns.Checked = _AutoSizeColumns
            MenuSaveViewType.Checked = _SaveViewType
            MenuAssumeArtistTitle.Checked = _AssumeArtistTitle
            MenuAssumeArtistTitleTrack.Checked = _AssumeArtistTitleTrack
            MenuAssumeTrackArtistTitle.Checked = _AssumeTrackArtistTitle
            MenuIncludeTrackNumber.Checked = _IncludeTrackNumber
            MenuPreserveColdEndingIndicator.Checked = _PreserveColdEndingIndicator
            MenuPromptToCloseMediaPlayer.Checked = _PromptToCloseMediaPlayer
            ' This menu item shows _SaveId3v2Tags. In ButtonSaveTag_Click that flag decides whether
            ' the ID3V1 tag is written or removed.
            MenuSaveID3V1Tags.Checked = _SaveId3v2Tags
            MenuHideFileName.Checked = _HideFileName
            MenuHideSize.Checked = _HideSize
            MenuHideType.Checked = _HideType
            MenuHideDateModified.Checked = _HideDateModified
            MenuHideArt.Checked = _HideArt
            MenuHideArtist.Checked = _HideArtist
            MenuHideTitle.Checked = _HideTitle
            MenuHideDuration.Checked = _HideDuration
            MenuHideAlbum.Checked = _HideAlbum
            MenuHideTrack.Checked = _HideTrack
            MenuHideYear.Checked = _HideYear
            MenuHideGenre.Checked = _HideGenre
            MenuHideComment.Checked = _HideComment
            MenuHideAudioFormat.Checked = _HideAudioFormat
            MenuHideBitRate.Checked = _HideBitRate
            MenuHideFrequency.Checked = _HideFrequency
            MenuHideTags.Checked = _HideTags
            MenuHideFullName.Checked = _HideFullName

            ' Only one view menu item is checked. A stored value outside the four known views
            ' falls back to checking Details.
            Select Case _View
                Case DirectoryTreeview.DirectoryTreeview.ViewType.Details
                    MenuDetails.Checked = True
                Case DirectoryTreeview.DirectoryTreeview.ViewType.LargeIcon
                    MenuLargeIcons.Checked = True
                Case DirectoryTreeview.DirectoryTreeview.ViewType.List
                    MenuList.Checked = True
                Case DirectoryTreeview.DirectoryTreeview.ViewType.SmallIcon
                    MenuSmallIcons.Checked = True
                Case Else
                    MenuDetails.Checked = True
            End Select

            ' The tree view is given the stored view before the columns are created and sized.
            TreeViewFolders.SetView(_View)

            ' The sorter is attached to the list view before its columns are created.
            _ColumnSorter = New ListViewColumnSorter()
            ListViewObjects.ListViewItemSorter = _ColumnSorter

            CreateListViewColumns()
            ResizeListView()

            ' When the view type is not being saved, _View is replaced by the tree view's
            ' InitialView after it has already been applied, so later saves store that value
            ' instead of the loaded one.
            If _SaveViewType = False Then
                _View = TreeViewFolders.InitialView
            End If

            ' The genre combo box is filled from the list that ReloadGenreList returns.
            ' ButtonAddGenre_Click saves additions back through SaveGenreList.
            Dim genres As System.Collections.Specialized.StringCollection = ReloadGenreList()
            For Each genre As String In genres
                ComboBoxGenre.Items.Add(genre)
            Next

            ' Editing, album art and playback controls stay disabled until a file is selected, and
            ' the current image and file names are cleared to match.
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)

            g_ImageLocation = ""
            g_FileName = ""

            Me.Show()
            Me.Focus()

            ' Set last, so it is True only when every earlier step finished without an exception.
            _Initialized = True

        Catch ex As Exception
            ' Choosing OK leaves the form open with whatever setup finished before the error.
            ' Choosing Cancel calls Application.Exit.
            Dim msgBox As MsgBoxResult
            msgBox = MessageBox.Show("An error has occurred in Tag Editor. The system returned the following information:" & ex.Message & vbNewLine & vbNewLine & _
                    "Click ""OK"" to ignore, ""Cancel"" to close the application.", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
            If msgBox = MsgBoxResult.Cancel Then Application.Exit()
        End Try
    End Sub
    ''' <summary>
    ''' Writes the edited fields to g_FileName in stages: the common tag, then ID3v2 extras, WMA
    ''' extras when the file analyzes as WMA, and finally the ID3v1 tag is written or removed. A
    ''' failed stage shows a message and the remaining stages still run.
    ''' </summary>
    Private Sub ButtonSaveTag_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonSaveTag.Click
        ' The player must release the file before it is written. If the prompt is declined,
        ' nothing is saved.
        If _MediaPlayer.Opened Then
            If _PromptToCloseMediaPlayer Then
                If MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & vbNewLine & "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    _MediaPlayer.StopPlay()
                    _MediaPlayer.Close()

                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor

                    ' DoEvents keeps the form pumping messages until the player reports Opened as
                    ' False.
                    Do While _MediaPlayer.Opened = True
                        Application.DoEvents()
                    Loop

                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else
                    Exit Sub
                End If
            Else
                _MediaPlayer.StopPlay()
                _MediaPlayer.Close()

                Me.UseWaitCursor = True
                Cursor.Current = Cursors.WaitCursor

                Do While _MediaPlayer.Opened = True
                    Application.DoEvents()
                Loop

                Me.UseWaitCursor = False
                Cursor.Current = Cursors.Default
            End If
        End If

        Dim ReadOnlyFile As Boolean

        ' ReadOnlyFile records that the attribute was cleared here, so it can be set again once
        ' all writes have finished.
        If (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
            ReadOnlyFile = True
            Dim msgBox As MsgBoxResult
            msgBox = MessageBox.Show("The file is read-only. Do you want to change the tag information anyway?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If msgBox = MsgBoxResult.Yes Then
                File.SetAttributes(g_FileName, (File.GetAttributes(g_FileName) And Not FileAttributes.ReadOnly))
            Else
                Exit Sub
            End If
        End If

        ' The common AUDIO properties take trimmed text, so a field holding only spaces is saved
        ' as an empty value.
        Genie.AUDIOArtist = TextBoxArtist.Text.Trim
        Genie.AUDIOAlbum = TextBoxAlbum.Text.Trim
        Genie.AUDIOTitle = TextBoxTitle.Text.Trim
        Genie.AUDIOYear = TextBoxYear.Text.Trim
        Genie.AUDIOComment = TextBoxComment.Text.Trim
        Genie.AUDIOTrack = TextBoxTrack.Text.Trim
        Genie.AUDIOGenre = ComboBoxGenre.Text.Trim

        ' The common tag is saved first. The format-specific blocks below save again, each through
        ' its own call.
        If Genie.AUDIOSaveChangesToFile(g_FileName) = False Then
            MessageBox.Show("An error occurred while saving the information." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' The picture is embedded only when g_ImageLocation names an existing file. Its
        ' description is "Artist - Album" built from the text boxes, so "Blue Sun" and "Dawn" give
        ' "Blue Sun - Dawn".
        If Genie.ID3V2Exists Then
            If File.Exists(g_ImageLocation) = True Then
                If Genie.ID3V2SetPicture(g_ImageLocation, TextBoxArtist.Text.Trim & " - " & TextBoxAlbum.Text.Trim, 1, 3, 0) = True Then
                    If Genie.ID3V2SaveChangesToFile(g_FileName) = False Then
                        MessageBox.Show("An error occurred while saving the information." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("An error occurred while saving the picture." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            Genie.ID3V2Composer = TextBoxComposer.Text.Trim
            Genie.ID3V2Copyright = TextBoxCopyright.Text.Trim

            If Genie.ID3V2SaveChangesToFile(g_FileName) = False Then
                MessageBox.Show("An error occurred while saving the information." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' The WMA check calls AUDIOAnalyzeFile on the file after the common save, and this block
        ' mirrors the ID3v2 one.
        If Genie.AUDIOAnalyzeFile(g_FileName) = AudioGenieWrapper.AudioFormatID.adWMA Then
            If File.Exists(g_ImageLocation) = True Then
                If Genie.WMASetPicture(g_ImageLocation, TextBoxArtist.Text.Trim & " - " & TextBoxAlbum.Text.Trim, 1, 3) = True Then
                    If Genie.WMASaveChangesToFile(g_FileName) = False Then
                        MessageBox.Show("An error occurred while saving the information." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("An error occurred while saving the picture." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            Genie.WMAComposer = TextBoxComposer.Text.Trim
            Genie.WMACopyright = TextBoxCopyright.Text.Trim

            If Genie.WMASaveChangesToFile(g_FileName) = False Then
                MessageBox.Show("An error occurred while saving the information." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' Both conditions use And, so both sides are evaluated. When an ID3v2 tag exists and the
        ' flag is True, the same trimmed fields are copied into ID3v1. If that branch is not
        ' taken, the next branch removes an existing ID3v1 tag when the flag is False.
        If Genie.ID3V2Exists And _SaveId3v2Tags = True Then
            Genie.ID3V1Artist = TextBoxArtist.Text.Trim
            Genie.ID3V1Album = TextBoxAlbum.Text.Trim
            Genie.ID3V1Title = TextBoxTitle.Text.Trim
            Genie.ID3V1Year = TextBoxYear.Text.Trim
            Genie.ID3V1Comment = TextBoxComment.Text.Trim
            Genie.ID3V1Track = TextBoxTrack.Text.Trim
            Genie.ID3V1Genre = ComboBoxGenre.Text.Trim

            If Genie.ID3V1SaveChangesToFile(g_FileName) = False Then
                MessageBox.Show("An error occurred while saving the information." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf Genie.ID3V1Exists And _SaveId3v2Tags = False Then
            ' Removal happens only when an ID3v1 tag is already present.
            If Genie.ID3V1RemoveTagFromFile(g_FileName) = False Then
                MessageBox.Show("An error occurred removing the ID3V1 tag." & vbNewLine & Genie.AUDIOGetLastErrorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' The read-only attribute is restored only when this method cleared it. An early Exit Sub
        ' happens before the attribute is changed, so it needs no restore.
        If ReadOnlyFile = True Then
            File.SetAttributes(g_FileName, File.GetAttributes(g_FileName) Or FileAttributes.ReadOnly)
        End If

        ' The row shows the tag as written, as the delete paths do.
        If g_ListViewItem IsNot Nothing Then ChangeAudioItem(g_ListViewItem)

        ' The save button is disabled after every attempt, including ones where a stage reported
        ' an error.
        ButtonSaveTag.Enabled = False
    End Sub
    ''' <summary>
    ''' Adds the combo box text as a genre and saves the combo box's whole item list.
    ''' </summary>
    Private Sub ButtonAddGenre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddGenre.Click
        Try
            ' Text that is empty after trimming adds nothing. There is no duplicate check, so an
            ' existing genre can be added and saved twice.
            If Not String.IsNullOrEmpty(ComboBoxGenre.Text.Trim) Then
                ComboBoxGenre.Items.Add(ComboBoxGenre.Text.Trim)

                ' The saved list is rebuilt from the combo box items in their current order, so
                ' SaveGenreList receives every entry, not just the new one.
                Dim GenreList As New Specialized.StringCollection
                For Each item As Object In ComboBoxGenre.Items
                    GenreList.Add(item.ToString)
                Next
                SaveGenreList(GenreList)
            End If

            ' The button is disabled even when nothing was added.
            ButtonAddGenre.Enabled = False
        Catch ex As Exception
            MessageBox.Show("Error saving genre list: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>
    ''' Fills artist, title and track from the current file name by splitting on hyphens, according
    ''' to the Assume flags.
    ''' </summary>
    Private Sub ButtonCopyFromFilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCopyFromFilename.Click
        Dim fields() As String = {TextBoxArtist.Text, _
                                  TextBoxAlbum.Text, _
                                  TextBoxTitle.Text, _
                                  TextBoxYear.Text, _
                                  TextBoxComment.Text, _
                                  TextBoxTrack.Text, _
                                  ComboBoxGenre.Text}

        ' The fields are joined, so the overwrite prompt appears only when at least one field has
        ' text. No is the default button, and choosing No leaves the fields unchanged.
        If String.IsNullOrEmpty(String.Concat(fields)) = False Then
            If MessageBox.Show("Do you wish to overwrite existing information?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        Dim NewString As String, Temp() As String

        NewString = Path.GetFileNameWithoutExtension(g_FileName)
        ' Text from " [" onward is dropped, then a trailing "~c" is removed. "Blue Sun -
        ' Dawn [live]~c" becomes "Blue Sun - Dawn".
        If NewString.Contains(" [") Then NewString = NewString.Substring(0, NewString.IndexOf(" ["))
        If NewString.EndsWith("~c") Then NewString = NewString.Substring(0, NewString.Length - 2)

        ' A name without any hyphen becomes the title, and the other fields keep their values.
        If NewString.Contains("-") Then
            ' With exactly one hyphen the name always splits into artist and title, whatever the
            ' flags are. "Blue Sun - Dawn" gives artist "Blue Sun" and title "Dawn".
            If NewString.IndexOf("-") = NewString.LastIndexOf("-") Then
                Temp = Split(NewString, "-", 2)
                TextBoxArtist.Text = Temp(0).Trim
                TextBoxTitle.Text = Temp(1).Trim
            ElseIf _AssumeArtistTitleTrack Then
                ' A limit of 3 leaves any further hyphens inside the last piece. "A - B - 07 - x"
                ' puts "07 - x" in the track box.
                Temp = Split(NewString, "-", 3)
                TextBoxArtist.Text = Temp(0).Trim
                TextBoxTitle.Text = Temp(1).Trim
                TextBoxTrack.Text = Temp(2).Trim
            ElseIf _AssumeTrackArtistTitle Then
                Temp = Split(NewString, "-", 3)
                TextBoxTrack.Text = Temp(0).Trim
                TextBoxArtist.Text = Temp(1).Trim
                TextBoxTitle.Text = Temp(2).Trim
            ElseIf _AssumeArtistTitle Then
                Temp = Split(NewString, "-", 2)
                TextBoxArtist.Text = Temp(0).Trim
                TextBoxTitle.Text = Temp(1).Trim
            End If
        Else
            TextBoxTitle.Text = NewString.Trim
        End If
    End Sub
    ''' <summary>
    ''' Renames the current file to "Artist - Title" from the text boxes, keeping the folder and
    ''' extension, with an optional two-digit track number.
    ''' </summary>
    Private Sub ButtonRenameFromTag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuRenameFromTag.Click, ButtonRenameFromTag.Click
        ' A "~c" anywhere in the current path is carried over by placing it just before the
        ' extension, so "x~c.mp3" stays "…~c.mp3".
        Dim isReadOnly As Boolean = g_FileName.Contains("~c")
        Dim folderPath As String = Path.GetDirectoryName(g_FileName)
        Dim ext As String = Path.GetExtension(g_FileName)
        If isReadOnly Then ext = "~c" & ext

        Dim fileName As String
        fileName = TextBoxArtist.Text.Trim & " - " & TextBoxTitle.Text.Trim

        Dim ch As Char

        ' Invalid file-name characters are removed only from the artist and title part, before the
        ' folder and extension are added. An artist of "AC/DC" becomes "ACDC".
        Dim invalidChars As Char() = Path.GetInvalidFileNameChars()
        For Each ch In invalidChars
            If fileName.Contains(ch) Then fileName = fileName.Replace(ch, "")
        Next

        ' Track text such as "7/12" keeps the part before the slash, so "7/12" becomes "07" and
        ' "12" stays "12".
        Dim trackDigit As String = ""
        If _IncludeTrackNumber And Not String.IsNullOrEmpty(TextBoxTrack.Text.Trim) Then
            If TextBoxTrack.Text.Contains("/") Then
                trackDigit = TextBoxTrack.Text.Trim.Substring(0, TextBoxTrack.Text.Trim.IndexOf("/"))
            Else
                trackDigit = TextBoxTrack.Text.Trim
            End If

            ' Text that IsNumeric rejects, such as "A1", clears the track digits, and the name is
            ' built without a track number.
            If IsNumeric(trackDigit) Then
                Dim num As Integer = CInt(Val(trackDigit))
                trackDigit = num.ToString("00")
            Else
                trackDigit = ""
            End If

            ' The track number is placed first or last according to the two track-order flags.
            ' When neither flag is set, it is left out even though _IncludeTrackNumber is on.
            If Not String.IsNullOrEmpty(trackDigit) Then
                If _AssumeTrackArtistTitle Then
                    fileName = folderPath & "\" & trackDigit & " - " & fileName & ext
                ElseIf _AssumeArtistTitleTrack Then
                    fileName = folderPath & "\" & fileName & " - " & trackDigit & ext
                Else
                    fileName = folderPath & "\" & fileName & ext
                End If
            Else
                fileName = folderPath & "\" & fileName & ext
            End If
        Else
            fileName = folderPath & "\" & fileName & ext
        End If

        ' The comparison is an exact string match, so a path that differs only in letter case
        ' still goes to RenameFile.
        If Not g_FileName = fileName Then
            RenameFile(fileName)
        End If
    End Sub
    ''' <summary>
    ''' Removes the embedded picture from the current file, clears the current selection state, and
    ''' then reselects the list row.
    ''' </summary>
    Private Sub ButtonRemoveAlbumArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRemoveAlbumArt.Click
        Dim ReadOnlyFile As Boolean
        Dim error_ As String = ""
        ' currentFile keeps the path because g_FileName is cleared before the read-only attribute
        ' is restored.
        Dim currentFile As String = g_FileName

        Try
            ' Uses the same close-and-wait sequence as ButtonSaveTag_Click. Declining the prompt
            ' leaves the picture in place.
            If _MediaPlayer.Opened Then
                If _PromptToCloseMediaPlayer Then
                    If MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & vbNewLine & "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        _MediaPlayer.StopPlay()
                        _MediaPlayer.Close()

                        Me.UseWaitCursor = True
                        Cursor.Current = Cursors.WaitCursor

                        Do While _MediaPlayer.Opened = True
                            Application.DoEvents()
                        Loop

                        Me.UseWaitCursor = False
                        Cursor.Current = Cursors.Default
                    Else
                        Exit Sub
                    End If
                Else
                    _MediaPlayer.StopPlay()
                    _MediaPlayer.Close()

                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor

                    Do While _MediaPlayer.Opened = True
                        Application.DoEvents()
                    Loop

                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                End If
            End If

            ' Same read-only handling as saving: the attribute is cleared only after the user
            ' agrees, and the flag records that it needs restoring.
            If (File.GetAttributes(g_FileName) And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                ReadOnlyFile = True
                Dim msgBox As MsgBoxResult
                msgBox = MessageBox.Show("The file is read-only. Do you want to delete the picture anyway?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If msgBox = MsgBoxResult.Yes Then
                    File.SetAttributes(g_FileName, (File.GetAttributes(g_FileName) And Not FileAttributes.ReadOnly))
                Else
                    Exit Sub
                End If
            End If

            ' The list row is refreshed from the file after the picture is deleted, and all edit
            ' controls are then disabled until a file is selected again.
            DeletePicture()

            ChangeAudioItem(g_ListViewItem)
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)

            ' The current image and file names are cleared here, which is why later steps use
            ' currentFile.
            g_ImageLocation = ""
            g_FileName = ""

            ButtonRemoveAlbumArt.Enabled = False
            ButtonSaveAlbumArt.Enabled = False

            If _AutoSizeColumns Then ResizeListView()

            ' Deselecting, pumping messages and then reselecting makes the list view raise its
            ' selection-change events for the same row again.
            g_ListViewItem.Selected = False
            Application.DoEvents()
            g_ListViewItem.Selected = True

            ' On success, the attribute is restored here inside the Try.
            If ReadOnlyFile = True Then
                File.SetAttributes(currentFile, File.GetAttributes(currentFile) Or FileAttributes.ReadOnly)
            End If

        Catch ex As PathTooLongException
            ' Each listed exception type only records its message. Other exception types are not
            ' caught here.
            error_ = ex.Message
        Catch ex As UnauthorizedAccessException
            error_ = ex.Message
        Catch ex As ArgumentException
            error_ = ex.Message
        Catch ex As FileNotFoundException
            error_ = ex.Message
        Catch ex As DirectoryNotFoundException
            error_ = ex.Message
        Catch ex As IOException
            error_ = ex.Message
        Catch ex As NotSupportedException
            error_ = ex.Message
        Finally
            ' The Finally block reports the recorded error. If an error interrupted the Try after
            ' the attribute was cleared, it restores read-only, and only when the file still
            ' exists and lacks the flag.
            If Not String.IsNullOrEmpty(error_) Then
                MessageBox.Show("Unable to remove picture from """ & Path.GetFileName(g_FileName) & """" & vbNewLine & "Additional information: " & error_, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            If ReadOnlyFile = True AndAlso Not String.IsNullOrEmpty(error_) AndAlso File.Exists(currentFile) _
                AndAlso (File.GetAttributes(currentFile) And FileAttributes.ReadOnly) <> FileAttributes.ReadOnly Then
                File.SetAttributes(currentFile, File.GetAttributes(currentFile) Or FileAttributes.ReadOnly)
            End If
        End Try
    End Sub
End Class
