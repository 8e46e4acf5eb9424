' Handles MainForm's album-art buttons, genre combo box, file context menu and list view events.
' The album-art handlers share g_ImageLocation with g_FileName. Adding art only records a chosen
' picture path for a later tag save. Saving art first extracts the embedded picture to the temp
' folder when no picture path exists, then copies it to a file the user names and remembers that
' folder in _AlbumArtFolder. The tag-deletion handlers close the media player and lift a read-only
' attribute before deleting, then refresh the row and reset the editing controls. Several handlers
' end by deselecting and reselecting g_ListViewItem so the list raises its selection change again
' for that row.
Option Explicit On
Option Strict On

Imports System.Threading.Thread
Imports System.IO
Imports QuasaZo
Imports System.Security.Permissions
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports System.ComponentModel

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Variables "

#End Region

#Region " Album Art "

    ''' <summary>
    ''' Writes nothing to the audio file: it sets g_ImageLocation and enables Save Tag, so the
    ''' chosen picture takes effect only when the tag is later saved.
    ''' </summary>
    Private Sub ButtonAddAlbumArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddAlbumArt.Click
        With Me.OpenFileDialog
            .CheckFileExists = True
            .CheckPathExists = True
            .Filter = "Pictures (*.jpg;*.jpeg;*.gif;*.png)|*.jpg;*.jpeg;*.gif;*.png"
            .Multiselect = False
            .ValidateNames = True
            .Title = "Select Album Art"
            .FileName = ""
            ' Falls back to the user's Pictures folder when _AlbumArtFolder was never set or no
            ' longer exists.
            If Directory.Exists(_AlbumArtFolder) Then
                .InitialDirectory = _AlbumArtFolder
            Else
                .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            End If
        End With
        Dim dr As DialogResult = OpenFileDialog.ShowDialog
        If dr = Windows.Forms.DialogResult.OK Then
            ' Button2 is the default, so pressing Enter answers No and keeps the current picture
            ' reference.
            dr = MessageBox.Show("Are you sure you wish to overwrite existing information?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
            If dr = Windows.Forms.DialogResult.Yes Then
                Try
                    ' The dialog already checks that the file exists; the check below covers a
                    ' file removed after the dialog closed.
                    g_ImageLocation = OpenFileDialog.FileName
                    If File.Exists(g_ImageLocation) Then
                        ' The picture is written with the tag.
                        ButtonSaveTag.Enabled = True
                    Else
                        MessageBox.Show("File cannot be found.", CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Catch ex As Exception
                    MessageBox.Show("Error updating information: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the current picture as a .jpg chosen by the user. If g_ImageLocation names no existing
    ''' file, the embedded picture is first extracted from the audio file. If that extraction fails,
    ''' the handler returns without a message.
    ''' </summary>
    Private Sub ButtonSaveAlbumArt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSaveAlbumArt.Click
        Dim success As Boolean
        Dim temp As String
        ' The extracted picture goes to the temporary folder, e.g. "Song.mp3" gives "Song.jpg" there.
        If File.Exists(g_FileName) And Not File.Exists(g_ImageLocation) Then
            g_ImageLocation = Path.Combine(Path.GetTempPath(), Path.GetFileNameWithoutExtension(g_FileName) & ".jpg")
            success = ReturnAlbumArtFile(g_FileName, g_ImageLocation)
            If Not success Then
                Return
            End If
        End If

        ' Reached with either an added picture or a freshly extracted one; otherwise the click
        ' does nothing.
        If File.Exists(g_ImageLocation) Then
            With Me.SaveFileDialog()
                .CheckPathExists = True
                .Filter = "Picture (*.jpg)|*.jpg"
                ' RestoreDirectory resets the process's current directory after the dialog closes.
                ' The folder the user picked is kept separately in _AlbumArtFolder.
                .RestoreDirectory = True
                .ValidateNames = True
                .Title = "Save Album Art"
                .AddExtension = True
                If Directory.Exists(_AlbumArtFolder) Then
                    .InitialDirectory = _AlbumArtFolder
                Else
                    .InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
                End If
            End With
            Dim dr As DialogResult
            Try
                ' The suggested name is tried in this order: Artist - Album, Artist - Title,
                ' Artist, Title, then "Album Art". Colons and slashes become hyphens and question
                ' marks are dropped. For example, Artist "AC/DC" and Album "Live: 1992?" give
                ' "AC-DC - Live- 1992". Other characters pass through unchanged.
                If Not String.IsNullOrEmpty(TextBoxArtist.Text.Trim) And Not String.IsNullOrEmpty(TextBoxAlbum.Text.Trim) Then
                    temp = TextBoxArtist.Text.Trim & " - " & TextBoxAlbum.Text.Trim
                    temp = temp.Replace(":", "-")
                    temp = temp.Replace("\", "-")
                    temp = temp.Replace("/", "-")
                    temp = temp.Replace("?", "")
                    SaveFileDialog.FileName = temp
                ElseIf Not String.IsNullOrEmpty(TextBoxArtist.Text.Trim) And Not String.IsNullOrEmpty(TextBoxTitle.Text.Trim) Then
                    ' Used only when Album is blank after trimming.
                    temp = TextBoxArtist.Text.Trim & " - " & TextBoxTitle.Text.Trim
                    temp = temp.Replace(":", "-")
                    temp = temp.Replace("\", "-")
                    temp = temp.Replace("/", "-")
                    temp = temp.Replace("?", "")
                    SaveFileDialog.FileName = temp
                ElseIf Not String.IsNullOrEmpty(TextBoxArtist.Text.Trim) Then
                    ' Artist alone is used when both Album and Title are blank.
                    temp = TextBoxArtist.Text.Trim
                    temp = temp.Replace(":", "-")
                    temp = temp.Replace("\", "-")
                    temp = temp.Replace("/", "-")
                    temp = temp.Replace("?", "")
                    SaveFileDialog.FileName = temp
                ElseIf Not String.IsNullOrEmpty(TextBoxTitle.Text.Trim) Then
                    ' Title alone is used only when Artist is blank.
                    temp = TextBoxTitle.Text.Trim
                    temp = temp.Replace(":", "-")
                    temp = temp.Replace("\", "-")
                    temp = temp.Replace("/", "-")
                    temp = temp.Replace("?", "")
                    SaveFileDialog.FileName = temp
                Else
                    SaveFileDialog.FileName = "Album Art"
                End If
                dr = SaveFileDialog.ShowDialog
            Catch ex As Exception
                ' Any exception while building the name or showing the dialog ends up here, and
                ' the dialog is shown again with the plain default name.
                SaveFileDialog.FileName = "Album Art"
                dr = SaveFileDialog.ShowDialog
            End Try

            If dr = Windows.Forms.DialogResult.OK Then
                Try
                    ' The True argument makes the copy replace an existing file. Any overwrite
                    ' confirmation comes from the save dialog itself.
                    My.Computer.FileSystem.CopyFile(g_ImageLocation, SaveFileDialog.FileName, True)
                    ' Updated only after a successful copy, so a failed copy leaves the previous
                    ' start folder for both album-art dialogs.
                    _AlbumArtFolder = Path.GetDirectoryName(SaveFileDialog.FileName)
                Catch ex As Exception
                    MessageBox.Show("Unable to save album art: " & ex.Message, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the first embedded picture of fileName to tempImageFile and returns True only when
    ''' that write reports success. Only analysis results equal to AudioFormats.Mpeg or
    ''' AudioFormats.Wma are examined. Any exception is turned into False, so callers see only
    ''' success or failure.
    ''' </summary>
    Private Shared Function ReturnAlbumArtFile(ByVal fileName As String, ByVal tempImageFile As String) As Boolean
        Try
            If File.Exists(fileName) Then
                Dim info As Integer
                ' The calls below take no file name and rely on the file loaded by this analysis,
                ' so it must run first.
                info = Genie.AUDIOAnalyzeFile(fileName)
                ' Only MPEG and WMA results are handled. Every other result returns False.
                If info = AudioFormats.Mpeg Or info = AudioFormats.Wma Then
                    ' An ID3v2 tag takes precedence. The WMA picture list is consulted only when
                    ' no ID3v2 tag exists.
                    If Genie.ID3V2Exists() Then
                        If Genie.ID3V2GetPictures > 0 Then
                            ' Picture index 1 is requested from whichever picture list was chosen.
                            If Genie.ID3V2GetPicture(1, tempImageFile) Then
                                Return True
                            Else
                                Return False
                            End If
                        End If
                    Else
                        If Genie.WMAGetPictures > 0 Then
                            If Genie.WMAGetPicture(1, tempImageFile) Then
                                Return True
                            Else
                                Return False
                            End If
                        Else
                            Return False
                        End If
                    End If
                Else
                    Return False
                End If
                ' Reached when an ID3v2 tag exists but holds no pictures. The WMA pictures are not
                ' tried in that case.
                Return False
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

#Region " Combo Box Genre "

    ''' <summary>
    ''' Picking an existing entry disables Add Genre, because the entry is already in the list.
    ''' Index 0 and any change made while _Loading leave the button as it is.
    ''' </summary>
    Private Sub ComboBoxGenre_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxGenre.SelectedIndexChanged
        If Not _Loading Then
            If ComboBoxGenre.SelectedIndex > 0 Then
                ButtonAddGenre.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Add Genre is enabled when the trimmed text is not among Items, except that an edited
    ''' selection must also be non-empty. For example, typing "Jazz " when "Jazz" is listed trims to
    ''' "Jazz" and disables the button. With no selection, empty text still enables it.
    ''' </summary>
    Private Sub ComboBoxGenre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxGenre.TextChanged
        If ComboBoxGenre.SelectedIndex < 0 And Not ComboBoxGenre.Items.Contains(ComboBoxGenre.Text.Trim) Then
            ButtonAddGenre.Enabled = True
        ElseIf Not ComboBoxGenre.Items.Contains(ComboBoxGenre.Text.Trim) And Not String.IsNullOrEmpty(ComboBoxGenre.Text.Trim) Then
            ButtonAddGenre.Enabled = True
        ElseIf ComboBoxGenre.Items.Contains(ComboBoxGenre.Text.Trim) Then
            ButtonAddGenre.Enabled = False
        End If
        ' Runs even while _Loading, so any text change, including one made during loading, enables
        ' Save Tag.
        ButtonSaveTag.Enabled = True
    End Sub

#End Region

#Region " Context Menu Delete Tag "

    ''' <summary>
    ''' Removes the ID3v1 tag from g_FileName. The steps run in a fixed order. First the media
    ''' player is closed, then the read-only attribute is lifted, then DeleteID3v1Tag runs, and last
    ''' the row and controls are refreshed. Declining either prompt returns before anything is
    ''' changed.
    ''' </summary>
    Private Sub ContextMenuId3V1Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuId3V1Delete.Click
        Dim errorText As String = String.Empty
        Dim wasReadOnly As Boolean
        Try
            Dim dr As DialogResult
            If _MediaPlayer.Opened Then
                If _PromptToCloseMediaPlayer Then
                    dr = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & vbCrLf & _
                                         "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", _
                                         MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Else
                    ' With prompting turned off, the player is closed without asking.
                    dr = Windows.Forms.DialogResult.Yes
                End If
                If dr = Windows.Forms.DialogResult.Yes Then
                    _MediaPlayer.StopPlay()
                    _MediaPlayer.Close()
                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor
                    ' Pumps messages so the close can complete on the UI thread. The loop has no
                    ' time limit and ends only once Opened reports False.
                    Do While _MediaPlayer.Opened
                        Application.DoEvents()
                    Loop
                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else
                    Return
                End If
            End If

            ' The bitwise And isolates the ReadOnly flag from the other attribute bits.
            If (IO.File.GetAttributes(g_FileName) And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                wasReadOnly = True
                dr = MessageBox.Show("The file is read-only. Do you want to delete the tag anyway?", CompanyInfo.g_DisplayProductTitle & _
                                     " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If dr = Windows.Forms.DialogResult.Yes Then
                    ' Clears only the ReadOnly bit and keeps other attributes such as Hidden or
                    ' Archive.
                    IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) And Not IO.FileAttributes.ReadOnly)
                Else
                    Return
                End If
            End If

            DeleteID3v1Tag()

            ' The row is refreshed from the changed file before g_FileName is cleared below.
            ChangeAudioItem(g_ListViewItem)
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)
            ' Clearing both fields ends the editing session for this file until the row is
            ' selected again.
            g_ImageLocation = ""
            g_FileName = ""
            If _AutoSizeColumns Then
                ResizeListView()
            End If
            ' Deselecting, pumping messages, then reselecting makes the list raise its selection
            ' change again for the same row.
            g_ListViewItem.Selected = False
            Application.DoEvents()
            g_ListViewItem.Selected = True
            If wasReadOnly Then
                IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) Or IO.FileAttributes.ReadOnly)
            End If
            ' Disabled after the deletion, since the tag was just removed.
            ContextMenuId3V1Delete.Enabled = False
        Catch exPath As PathTooLongException
            ' Only the listed file-related exception types are caught. Any other exception leaves
            ' the handler once Finally has run. FileNotFoundException and
            ' DirectoryNotFoundException are listed before IOException, their base type, because
            ' the first matching Catch wins.
            errorText = exPath.Message
        Catch exAccess As UnauthorizedAccessException
            errorText = exAccess.Message
        Catch exArg As ArgumentException
            errorText = exArg.Message
        Catch exFileNot As IO.FileNotFoundException
            errorText = exFileNot.Message
        Catch exDirectoryNot As IO.DirectoryNotFoundException
            errorText = exDirectoryNot.Message
        Catch exIO As IO.IOException
            errorText = exIO.Message
        Catch exNotSupported As NotSupportedException
            errorText = exNotSupported.Message
        Finally
            ' The message is shown only when a caught exception set errorText. A cancelled prompt
            ' shows nothing.
            If Not String.IsNullOrEmpty(errorText) Then
                MessageBox.Show("Unable to remove tag """ & System.IO.Path.GetFileName(g_FileName) & vbCrLf & "Additional information: " & errorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the ID3v1 handler, but calls DeleteID3v2Tag and disables the ID3v2
    ''' delete item afterwards.
    ''' </summary>
    Private Sub ContextMenuId3V2Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuId3V2Delete.Click
        Dim errorText As String = String.Empty
        Dim wasReadOnly As Boolean
        Try
            Dim dr As DialogResult
            If _MediaPlayer.Opened Then
                If _PromptToCloseMediaPlayer Then
                    dr = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & vbCrLf & _
                                         "Do you want to close the Media Player?", CompanyInfo.g_DisplayProductTitle & " Tag Editor", _
                                         MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                Else
                    dr = Windows.Forms.DialogResult.Yes
                End If
                If dr = Windows.Forms.DialogResult.Yes Then
                    _MediaPlayer.StopPlay()
                    _MediaPlayer.Close()
                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor
                    ' Waits, with no time limit, until the player reports it has closed, just as
                    ' in the ID3v1 handler.
                    Do While _MediaPlayer.Opened
                        Application.DoEvents()
                    Loop
                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else
                    Return
                End If
            End If

            If (IO.File.GetAttributes(g_FileName) And IO.FileAttributes.ReadOnly) = IO.FileAttributes.ReadOnly Then
                wasReadOnly = True
                dr = MessageBox.Show("The file is read-only. Do you want to delete the tag anyway?", CompanyInfo.g_DisplayProductTitle _
                                     & " Tag Editor", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If dr = Windows.Forms.DialogResult.Yes Then
                    IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) And Not IO.FileAttributes.ReadOnly)
                Else
                    Return
                End If
            End If

            ' Runs only after the player is closed and any read-only attribute is cleared.
            DeleteID3v2Tag()

            ChangeAudioItem(g_ListViewItem)
            EnableTextBoxes(False)
            EnableButtons(False)
            EnableAlbumArt(False)
            EnablePlayControls(False)
            g_ImageLocation = ""
            g_FileName = ""
            If _AutoSizeColumns Then
                ResizeListView()
            End If
            g_ListViewItem.Selected = False
            Application.DoEvents()
            g_ListViewItem.Selected = True
            If wasReadOnly Then
                IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) Or IO.FileAttributes.ReadOnly)
            End If
            ContextMenuId3V2Delete.Enabled = False
        Catch exPath As PathTooLongException
            ' The catch order matches the ID3v1 handler: the specific IOException subclasses come
            ' before IOException.
            errorText = exPath.Message
        Catch exAccess As UnauthorizedAccessException
            errorText = exAccess.Message
        Catch exArg As ArgumentException
            errorText = exArg.Message
        Catch exFileNot As IO.FileNotFoundException
            errorText = exFileNot.Message
        Catch exDirectoryNot As IO.DirectoryNotFoundException
            errorText = exDirectoryNot.Message
        Catch exIO As IO.IOException
            errorText = exIO.Message
        Catch exNotSupported As NotSupportedException
            errorText = exNotSupported.Message
        Finally
            If Not String.IsNullOrEmpty(errorText) Then
                MessageBox.Show("Unable to remove tag """ & System.IO.Path.GetFileName(g_FileName) & vbCrLf & "Additional information: " & errorText, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End Try
    End Sub

#End Region

#Region " Context Menu Open File "

    ''' <summary>
    ''' Opens the current file through OpenFile when CanOpenFile allows it, then resets the editor
    ''' and reselects the row. Unlike the delete handlers, it does not resize the list columns. An
    ''' empty g_FileName makes the click do nothing.
    ''' </summary>
    Private Sub ContextMenuOpenFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuOpenFile.Click
        Dim fileName As String
        fileName = g_FileName
        If Not String.IsNullOrEmpty(fileName) Then
            If CanOpenFile(fileName) Then
                OpenFile(fileName)
                EnableTextBoxes(False)
                EnableButtons(False)
                EnableAlbumArt(False)
                EnablePlayControls(False)
                g_ImageLocation = ""
                g_FileName = ""
                g_ListViewItem.Selected = False
                Application.DoEvents()
                g_ListViewItem.Selected = True
            End If
        End If
    End Sub

#End Region

#Region " Context Menu Properties "

    ''' <summary>
    ''' Only OK from the properties dialog refreshes the row, here through ChangeItem. It then
    ''' clears the editing state, resizes the columns when _AutoSizeColumns is set and reselects the
    ''' row. Cancel leaves everything unchanged.
    ''' </summary>
    Private Sub ContextMenuProperties_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuProperties.Click
        If Not String.IsNullOrEmpty(g_FileName) Then
            Dim dr As DialogResult = PropertiesDialog.ShowDialog()
            If dr = Windows.Forms.DialogResult.OK Then
                ChangeItem(g_ListViewItem)
                EnableTextBoxes(False)
                EnableButtons(False)
                EnableAlbumArt(False)
                EnablePlayControls(False)
                g_ImageLocation = ""
                g_FileName = ""
                If _AutoSizeColumns Then
                    ResizeListView()
                End If
                g_ListViewItem.Selected = False
                Application.DoEvents()
                g_ListViewItem.Selected = True
            End If
        End If
    End Sub

#End Region

#Region " Context Menu Rename "

    Private Sub ContextMenuRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuRename.Click
        RenameFile()
    End Sub

#End Region

#Region " Confext Menu Delete "

    Private Sub ContextMenuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuDelete.Click
        DeleteFile()
    End Sub

#End Region

#Region " Context Menu Cleanup Filename "

    Private Sub ContextMenuCleanupFilename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuCleanupFilename.Click
        CleanupFilename()
    End Sub

#End Region

#Region " Context Menu Add/Remove Cold Ending "

    ''' <summary>
    ''' The Add item passes False and the Remove item passes True. One routine serves both menu
    ''' items and chooses its action from the flag.
    ''' </summary>
    Private Sub ContextMenuAddColdEndingIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuAddColdEndingIndicator.Click
        RemoveColdEndingIndicator(False)
    End Sub

    Private Sub ContextMenuRemoveColdEndingIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuRemoveColdEndingIndicator.Click
        RemoveColdEndingIndicator(True)
    End Sub

#End Region

#Region " Context Menu Edit Audio File "

    Private Sub ContextMenuEditAudioFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuEditAudioFile.Click
        EditFile()
    End Sub

#End Region

#Region " Context Menu Add/Remove Don't Play "

    ''' <summary>
    ''' The same flag convention applies: the Add item passes False and the Remove item passes True.
    ''' </summary>
    Private Sub ContextMenuAddDontPlayIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuAddDontPlayIndicator.Click
        RemoveDontPlayIndicator(False)
    End Sub

    Private Sub ContextMenuRemoveDontPlayIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuRemoveDontPlayIndicator.Click
        RemoveDontPlayIndicator(True)
    End Sub

#End Region

#Region " Context Menu Add/Remove Leading The "

    ''' <summary>
    ''' The same flag convention applies to the leading-"The" pair.
    ''' </summary>
    Private Sub ContextMenuAddLeadingTheToFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuAddLeadingTheToFileName.Click
        RemoveLeadingThe(False)
    End Sub

    Private Sub ContextMenuRemoveLeadingTheFromFileName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContextMenuRemoveLeadingTheFromFileName.Click
        RemoveLeadingThe(True)
    End Sub

#End Region

#Region " List View "

    Private Sub ListViewObjects_ColumnClick(ByVal sender As Object, ByVal e As ColumnClickEventArgs) Handles ListViewObjects.ColumnClick
        ' Determine whether the clicked column already is the one that is being sorted.
        If (e.Column = _ColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (_ColumnSorter.Order = Windows.Forms.SortOrder.Ascending) Then
                ' A second click on the sorted column flips its direction, and a third click flips
                ' it back.
                _ColumnSorter.Order = Windows.Forms.SortOrder.Descending
            Else
                _ColumnSorter.Order = Windows.Forms.SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            _ColumnSorter.SortColumn = e.Column
            ' A newly clicked column always starts in ascending order.
            _ColumnSorter.Order = Windows.Forms.SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        ListViewObjects.Sort()
    End Sub

    ''' <summary>
    ''' Activating a row opens the file just as the context-menu item does. Unlike that item, it
    ''' keeps g_FileName and does not reselect the row. Any exception is reported in a message box.
    ''' </summary>
    Private Sub ListViewObjects_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewObjects.ItemActivate
        Try
            Dim fileName As String
            fileName = g_FileName
            If Not String.IsNullOrEmpty(fileName) Then
                If CanOpenFile(fileName) Then
                    OpenFile(fileName)
                    EnableTextBoxes(False)
                    EnableButtons(False)
                    EnableAlbumArt(False)
                    EnablePlayControls(False)
                    g_ImageLocation = ""
                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Unable to open file." & vbCrLf & ex.Message, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
