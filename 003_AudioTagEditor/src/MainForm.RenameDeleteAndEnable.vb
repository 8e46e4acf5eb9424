' Renames or deletes the selected audio file and switches the form's editing controls on and off
' around those operations. Both RenameFile overloads and DeleteFile follow the same order. First
' they close the media player if it has a file open, then they handle a read-only attribute, then
' they accept the rename or delete the file. Next they set a flag and call ChangeItem on
' g_ListViewItem. Finally they disable the editors and clear g_FileName and g_ImageLocation, so
' nothing acts on the old path until another row is selected. CreateListViewColumns builds the
' columns whose header texts ResizeListView later matches, by string, to hide or size them.
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


#Region "Class Level Methods"

    ''' <summary>
    ''' Interactive rename in which RenameDialog collects the new name, and everything after a
    ''' result of OK treats the rename as accepted. An Exit Sub on any declined prompt still runs
    ''' Finally, but Desc is still empty then, so no error box appears. Any exception type not
    ''' caught below propagates to the caller.
    ''' </summary>
    Private Sub RenameFile()

        ' Remembers that the read-only bit was cleared here, so it can be set again before
        ' leaving.
        Dim UnauthorizedException As Boolean
        ' Holds the message of a caught exception; Finally shows the error box only when this is
        ' non-empty.
        Dim Desc As String = ""

        Try

            Dim myRes As DialogResult

            ' Must stop and close the Media Player if it is playing.
            If _MediaPlayer.Opened Then

                Dim closeRes As DialogResult

                ' When prompting is turned off, the answer is forced to Yes and the player is
                ' closed without asking.
                If _PromptToCloseMediaPlayer Then
                    closeRes = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & vbNewLine & _
                        "Do you want to close the Media Player?" _
                        , CompanyInfo.g_DisplayProductTitle & " Tag Editor" _
                        , MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                Else
                    closeRes = Windows.Forms.DialogResult.Yes
                End If

                ' Any answer other than Yes abandons the whole rename before the file's attributes
                ' or name are touched.
                If closeRes = DialogResult.Yes Then

                    ' Stop the playback of the file.
                    _MediaPlayer.StopPlay()

                    ' Close the Media Player.
                    _MediaPlayer.Close()

                    ' The wait cursor is set both on the form and globally while the loop below
                    ' runs, and both are reset afterwards.
                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor

                    ' Close is not assumed to finish at once: this loop pumps the message queue
                    ' with DoEvents until Opened reports false, so the form keeps repainting while
                    ' it waits.
                    Do While _MediaPlayer.Opened
                        Application.DoEvents()
                    Loop

                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else

                    Exit Sub

                End If

            End If

            ' Determine if the file is read-only.
            If ((IO.File.GetAttributes(g_FileName) And IO.FileAttributes.ReadOnly) = FileAttributes.ReadOnly) Then

                ' Set as soon as the file is found read-only; if the user then declines, Exit Sub
                ' leaves before anything is changed.
                UnauthorizedException = True

                ' Give the user a chance to change his mind and not rename the file.
                myRes = MessageBox.Show("The file is read-only. Do you want to rename it anyway?" _
                    , CompanyInfo.g_DisplayProductTitle & " Tag Editor" _
                    , MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                ' Clearing only the ReadOnly bit with And Not keeps every other attribute, for
                ' example ReadOnly plus Archive becomes just Archive.
                If myRes = DialogResult.Yes Then

                    ' Change the file attributes to normal.
                    IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) And Not IO.FileAttributes.ReadOnly)

                Else

                    Exit Sub

                End If

            End If

            ' A result other than OK skips all the state changes below, and only the read-only
            ' restore step after this block still runs.
            myRes = RenameDialog.ShowDialog()

            If myRes = Windows.Forms.DialogResult.OK Then

                ' Set before ChangeItem is called, so the flag is already true while ChangeItem
                ' works on the selected row.
                g_FileNameChanged = True

                ' g_ListViewItem must still refer to the row of the renamed file here, because the
                ' deselect and reselect below use the same item.
                ChangeItem(g_ListViewItem)

                ' Disable the TextBoxes until a new file is selected.
                EnableTextBoxes(False)

                ' Disable the buttons until a new file is selected.
                EnableButtons(False)

                ' Disable the album art controls until a new file is selected.
                EnableAlbumArt(False)

                ' EnableButtons and EnableAlbumArt both set the Save and Remove album-art buttons,
                ' so of these disable calls the later one decides those two buttons.
                EnablePlayControls(False)

                ' Reset the ImageLocation until a new file is selected.
                g_ImageLocation = ""

                ' Reset the FileName until a new file is selected.
                g_FileName = ""

                ' Column widths are recomputed only when the auto-size option is on; otherwise the
                ' existing widths are left as they are.
                If _AutoSizeColumns Then

                    ResizeListView()

                End If

                ' Mimic clicking another row to ensure the panels are refreshed.
                g_ListViewItem.Selected = False

                ' Deselecting, pumping messages, then reselecting makes the ListView report two
                ' selection changes for the same row, so selection-change handling runs again with
                ' the cleared fields.
                Application.DoEvents()

                g_ListViewItem.Selected = True

            End If

            ' Puts back the read-only bit that was cleared above, using Or so that the other
            ' attributes stay as they are.
            If UnauthorizedException Then

                ' Change the file attributes back to read-only.
                IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) Or IO.FileAttributes.ReadOnly)

            End If

        Catch ex As PathTooLongException
            ' FileNotFoundException, DirectoryNotFoundException and PathTooLongException derive
            ' from IOException, so they must stay above the IOException catch to be reached. Every
            ' branch only captures the message for the Finally block.
            Desc = ex.Message
        Catch ex As UnauthorizedAccessException
            Desc = ex.Message
        Catch ex As ArgumentException
            Desc = ex.Message
        Catch ex As FileNotFoundException
            Desc = ex.Message
        Catch ex As DirectoryNotFoundException
            Desc = ex.Message
        Catch ex As IO.IOException
            Desc = ex.Message
        Catch ex As NotSupportedException
            Desc = ex.Message
        Finally
            ' Runs on normal exit, on Exit Sub and after a caught exception, and the message box
            ' appears only in the last case.
            If Not String.IsNullOrEmpty(Desc) Then

                MessageBox.Show("Unable to rename file """ & Path.GetFileName(g_FileName) & vbNewLine & "Additional information: " & Desc, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End Try

    End Sub


    ''' <summary>
    ''' Non-interactive rename with a name supplied by the caller, which is stored in g_NewFileName
    ''' instead of showing RenameDialog. The steps after that match the parameterless overload, but
    ''' with no confirmation of the name itself. A null or empty name makes the method do nothing at
    ''' all: no prompt appears and no control is reset.
    ''' </summary>
    Private Sub RenameFile(ByVal newFileName As String)

        Dim UnauthorizedException As Boolean
        Dim Desc As String = ""

        Try

            If Not String.IsNullOrEmpty(newFileName) Then

                ' Stored before any prompt, so it stays set even if the user then declines to
                ' close the player or to rename a read-only file.
                g_NewFileName = newFileName

                Dim myRes As DialogResult

                ' Must stop and close the Media Player if it is playing.
                If _MediaPlayer.Opened Then

                    Dim closeRes As DialogResult

                    If _PromptToCloseMediaPlayer Then
                        closeRes = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & vbNewLine & _
                            "Do you want to close the Media Player?" _
                            , CompanyInfo.g_DisplayProductTitle & " Tag Editor" _
                            , MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    Else
                        closeRes = Windows.Forms.DialogResult.Yes
                    End If

                    ' The player is closed the same way as in the parameterless overload;
                    ' declining leaves g_NewFileName set but changes nothing else.
                    If closeRes = DialogResult.Yes Then

                        ' Stop the playback of the file.
                        _MediaPlayer.StopPlay()

                        ' Close the Media Player.
                        _MediaPlayer.Close()

                        Me.UseWaitCursor = True
                        Cursor.Current = Cursors.WaitCursor

                        ' Waits, pumping messages with DoEvents, until the player reports that it
                        ' is closed.
                        Do While _MediaPlayer.Opened
                            Application.DoEvents()
                        Loop

                        Me.UseWaitCursor = False
                        Cursor.Current = Cursors.Default
                    Else

                        Exit Sub

                    End If

                End If

                ' Determine if the file is read-only.
                If ((IO.File.GetAttributes(g_FileName) And IO.FileAttributes.ReadOnly) = FileAttributes.ReadOnly) Then

                    ' Records that ReadOnly must be set again at the end of the block.
                    UnauthorizedException = True

                    ' Give the user a chance to change his mind and not rename the file.
                    myRes = MessageBox.Show("The file is read-only. Do you want to rename it anyway?" _
                        , CompanyInfo.g_DisplayProductTitle & " Tag Editor" _
                        , MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                    If myRes = DialogResult.Yes Then

                        ' Change the file attributes to normal.
                        IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) And Not IO.FileAttributes.ReadOnly)

                    Else

                        Exit Sub

                    End If

                End If

                ' With no dialog step here, the rename counts as accepted as soon as the player is
                ' closed and the read-only check passes.
                g_FileNameChanged = True

                ChangeItem(g_ListViewItem)

                ' Disable the TextBoxes until a new file is selected.
                EnableTextBoxes(False)

                ' Disable the buttons until a new file is selected.
                EnableButtons(False)

                ' Disable the album art controls until a new file is selected.
                EnableAlbumArt(False)

                EnablePlayControls(False)

                ' Reset the ImageLocation until a new file is selected.
                g_ImageLocation = ""

                ' Reset the FileName until a new file is selected.
                g_FileName = ""

                ' Widths are recomputed only when auto-sizing is enabled.
                If _AutoSizeColumns Then

                    ResizeListView()

                End If

                ' Mimic clicking another row to ensure the panels are refreshed.
                g_ListViewItem.Selected = False

                ' Lets the deselect be processed before the row is selected again, so the panels
                ' refresh for the same item.
                Application.DoEvents()

                g_ListViewItem.Selected = True

                ' Here the restore sits inside the non-empty-name block, after the reselect, so it
                ' is skipped entirely when no name was supplied.
                If UnauthorizedException Then

                    ' Change the file attributes back to read-only.
                    IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) Or IO.FileAttributes.ReadOnly)

                End If

            End If

        Catch ex As PathTooLongException
            ' The catch list and Finally behave as in the parameterless overload, with the error
            ' box shown only when a listed exception was caught.
            Desc = ex.Message
        Catch ex As UnauthorizedAccessException
            Desc = ex.Message
        Catch ex As ArgumentException
            Desc = ex.Message
        Catch ex As FileNotFoundException
            Desc = ex.Message
        Catch ex As DirectoryNotFoundException
            Desc = ex.Message
        Catch ex As IO.IOException
            Desc = ex.Message
        Catch ex As NotSupportedException
            Desc = ex.Message
        Finally
            If Not String.IsNullOrEmpty(Desc) Then

                MessageBox.Show("Unable to rename file """ & Path.GetFileName(g_FileName) & vbNewLine & "Additional information: " & Desc, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End Try

    End Sub


    ''' <summary>
    ''' Deletes the selected file after confirmation. The player is closed first under the same rule
    ''' as the rename methods. Then two Yes/No prompts with No as the default button guard the
    ''' delete, and the second appears only for read-only files. On success g_FileDeleted is set and
    ''' ChangeItem is called before the editors are disabled; unlike renaming, the row is not
    ''' deselected and reselected.
    ''' </summary>
    Private Sub DeleteFile()

        Dim Desc As String = ""

        Try

            Dim myRes As DialogResult

            ' Must stop and close the Media Player if it is playing.
            If _MediaPlayer.Opened Then

                Dim closeRes As DialogResult

                If _PromptToCloseMediaPlayer Then
                    closeRes = MessageBox.Show("The Media Player must be stopped and closed before changes can be made to the file." & vbNewLine & _
                        "Do you want to close the Media Player?" _
                        , CompanyInfo.g_DisplayProductTitle & " Tag Editor" _
                        , MessageBoxButtons.YesNo, MessageBoxIcon.Question)

                Else
                    closeRes = Windows.Forms.DialogResult.Yes
                End If

                If closeRes = DialogResult.Yes Then

                    ' Stop the playback of the file.
                    _MediaPlayer.StopPlay()

                    ' Close the Media Player.
                    _MediaPlayer.Close()

                    Me.UseWaitCursor = True
                    Cursor.Current = Cursors.WaitCursor

                    Do While _MediaPlayer.Opened
                        Application.DoEvents()
                    Loop

                    Me.UseWaitCursor = False
                    Cursor.Current = Cursors.Default
                Else

                    Exit Sub

                End If

            End If

            ' MessageBoxDefaultButton.Button2 makes No the default, so pressing Enter does not
            ' delete the file.
            myRes = MessageBox.Show("The file will be permanently deleted. Are you sure?" _
                    , CompanyInfo.g_DisplayProductTitle & " Tag Editor" _
                    , MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If myRes = DialogResult.Yes Then

                ' Cleared again just before the file operations, so only an exception raised from
                ' here on produces the error box.
                Desc = ""

                ' Determine if the file is read-only.
                If ((IO.File.GetAttributes(g_FileName) And IO.FileAttributes.ReadOnly) = FileAttributes.ReadOnly) Then

                    ' Give the user a chance to change his mind and not delete the file.
                    myRes = MessageBox.Show("The file is read-only. Do you want to delete it anyway?" _
                        , CompanyInfo.g_DisplayProductTitle & " Tag Editor" _
                        , MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

                    ' The read-only bit is removed so File.Delete can proceed, and it is not set
                    ' again later in this method.
                    If myRes = DialogResult.Yes Then

                        ' Change the file attributes to normal.
                        IO.File.SetAttributes(g_FileName, IO.File.GetAttributes(g_FileName) And Not IO.FileAttributes.ReadOnly)

                    Else

                        Exit Sub

                    End If

                End If

                ' Delete the file.
                IO.File.Delete(g_FileName)

                ' Reached only if File.Delete returned without throwing, so the flag and
                ' ChangeItem both follow a completed delete.
                g_FileDeleted = True

                ChangeItem(g_ListViewItem)

                ' Disable the TextBoxes until a new file is selected.
                EnableTextBoxes(False)

                ' Disable the buttons until a new file is selected.
                EnableButtons(False)

                ' Disable the album art controls until a new file is selected.
                EnableAlbumArt(False)

                ' Same reset of the editing controls as after a rename, leaving the form with no
                ' file selected.
                EnablePlayControls(False)

                ' Reset the ImageLocation until a new file is selected.
                g_ImageLocation = ""

                ' Reset the FileName until a new file is selected.
                g_FileName = ""

                ' Resize the ListView.
                If _AutoSizeColumns Then

                    ResizeListView()

                End If

            End If

        Catch ex As PathTooLongException
            Desc = ex.Message
        Catch ex As UnauthorizedAccessException
            Desc = ex.Message
        Catch ex As ArgumentException
            Desc = ex.Message
        Catch ex As FileNotFoundException
            Desc = ex.Message
        Catch ex As DirectoryNotFoundException
            Desc = ex.Message
        Catch ex As IO.IOException
            Desc = ex.Message
        Catch ex As NotSupportedException
            Desc = ex.Message
        Finally
            ' The error box names the file and gives the exception text; declining a prompt leaves
            ' Desc empty and shows nothing.
            If Not String.IsNullOrEmpty(Desc) Then

                MessageBox.Show("Unable to delete """ & Path.GetFileName(g_FileName) & vbNewLine & "Additional information: " & Desc, CompanyInfo.g_DisplayProductTitle & " Tag Editor", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        End Try

    End Sub


    ''' <summary>
    ''' Adds one ListView column per entry of three parallel arrays. ColumnNames gives the key,
    ''' ColumnTextNames the header text and colAlignments the alignment, all read at the same
    ''' ColIndex. Each array holds 18 entries in matching order, so a new column must be added to
    ''' all three at the same position; otherwise the lookups throw or pair the wrong values.
    ''' </summary>
    Private Sub CreateListViewColumns()

        ' Starts at 0 by default and advances once per column, so the three arrays are read in
        ' step.
        Dim ColIndex As Integer

        Dim ColumnNames() As String = _
            {"ObjectName", "Size", "FileType", "DateModified", "Art", "Artist", "Title", "Duration" _
            , "Album", "Track", "Year", "Genre", "Comment", "AudioFormat", "BitRate", "Frequency", "Tags" _
            , "FullName"}

        ' ResizeListView matches these exact strings in its Select Case, so changing a header text
        ' here also needs the matching Case changed there.
        Dim ColumnTextNames() As String = _
            {"File Name", "Size", "File Type", "Date Modified", "Art", "Artist", "Title", "Duration" _
            , "Album", "Track", "Year", "Genre", "Comment", "Audio Format", "Bit Rate", "Frequency", "Tags" _
            , "Full Name"}

        ' Numeric columns such as Size, Track, Year and Bit Rate are right-aligned, Art is
        ' centered and the text columns are left-aligned.
        Dim colAlignments() As HorizontalAlignment = _
            {HorizontalAlignment.Left, HorizontalAlignment.Right, HorizontalAlignment.Left, HorizontalAlignment.Right, HorizontalAlignment.Center, HorizontalAlignment.Left, HorizontalAlignment.Left, HorizontalAlignment.Right _
            , HorizontalAlignment.Left, HorizontalAlignment.Right, HorizontalAlignment.Right, HorizontalAlignment.Left, HorizontalAlignment.Left, HorizontalAlignment.Right, HorizontalAlignment.Right, HorizontalAlignment.Right, HorizontalAlignment.Left _
            , HorizontalAlignment.Left}

        ' In WinForms a column width of -2 sizes the column to fit its header text.
        Dim colWidth As Integer = -2

        Dim colName As String
        Dim colTextName As String
        Dim colAlignment As HorizontalAlignment

        ' Passed as the fifth argument of Columns.Add, which in this overload is the image key.
        Dim colTag As String = ""

        ' Create the columns using the values set in the code.

        For Each colName In ColumnNames

            colTextName = ColumnTextNames(ColIndex)
            colAlignment = colAlignments(ColIndex)

            ' Create the column using the column names.
            ListViewObjects.Columns.Add(colName, colTextName, colWidth, colAlignment, colTag)

            ColIndex += 1

        Next

    End Sub

    ''' <summary>
    ''' Walks every column and, by its header text, either hides it with Width 0 when the matching
    ''' _Hide option is on or sizes it to its header. A column whose text matches no Case keeps its
    ''' current width. Because matching is by Text, each Case string must equal the header in
    ''' ColumnTextNames. For example, the column created with text "Bit Rate" is handled by the
    ''' _HideBitRate branch.
    ''' </summary>
    Private Sub ResizeListView()

        For intIndex As Integer = 0 To ListViewObjects.Columns.Count - 1
            Select Case ListViewObjects.Columns(intIndex).Text
                Case "File Name"
                    If _HideFileName Then
                        ' Width 0 hides the column while it stays in the ListView, so column
                        ' indexes and subitem positions do not shift.
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ' HeaderSize refits the column each time, so a column hidden earlier
                        ' becomes visible again once its option is turned off.
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Size"
                    If _HideSize Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "File Type"
                    If _HideType Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Date Modified"
                    If _HideDateModified Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Art"
                    If _HideArt Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Artist"
                    If _HideArtist Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Title"
                    If _HideTitle Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Duration"
                    If _HideDuration Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Album"
                    If _HideAlbum Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Track"
                    If _HideTrack Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Year"
                    If _HideYear Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Genre"
                    If _HideGenre Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Comment"
                    If _HideComment Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Audio Format"
                    If _HideAudioFormat Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Bit Rate"
                    If _HideBitRate Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Frequency"
                    If _HideFrequency Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Tags"
                    If _HideTags Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
                Case "Full Name"
                    If _HideFullName Then
                        ListViewObjects.Columns(intIndex).Width = 0
                    Else
                        ListViewObjects.Columns(intIndex).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                    End If
            End Select
        Next

        ' Force the ListView to refresh its sizing.
        ListViewObjects.Refresh()

    End Sub

    ''' <summary>
    ''' Always blanks the tag fields first, whatever value is, so enabling them also starts from
    ''' empty fields. It then sets Enabled on the ten entry controls and their labels.
    ''' </summary>
    Private Sub EnableTextBoxes(ByVal value As Boolean)

        ' Reset the TextBoxes.
        TextBoxArtist.Text = ""
        TextBoxAlbum.Text = ""
        TextBoxTitle.Text = ""
        TextBoxYear.Text = ""
        TextBoxComment.Text = ""
        TextBoxTrack.Text = ""
        TextBoxTag.Text = ""
        TextBoxComposer.Text = ""
        TextBoxCopyright.Text = ""
        ComboBoxGenre.Text = ""

        ' Enable or disable the text controls and labels.
        TextBoxArtist.Enabled = value
        TextBoxAlbum.Enabled = value
        TextBoxTitle.Enabled = value
        TextBoxYear.Enabled = value
        TextBoxComment.Enabled = value
        TextBoxTrack.Enabled = value
        TextBoxTag.Enabled = value
        TextBoxComposer.Enabled = value
        TextBoxCopyright.Enabled = value
        ComboBoxGenre.Enabled = value

        LabelArtist.Enabled = value
        LabelAlbum.Enabled = value
        LabelTitle.Enabled = value
        LabelYear.Enabled = value
        LabelComment.Enabled = value
        LabelTrack.Enabled = value
        LabelGenre.Enabled = value
        LabelTag.Enabled = value
        LabelComposer.Enabled = value
        LabelCopyright.Enabled = value
        ' Only Enabled is set on this label here, while EnableAlbumArt decides whether it is
        ' visible.
        LabelNoImage.Enabled = value

    End Sub

    ''' <summary>
    ''' ButtonSaveAlbumArt and ButtonRemoveAlbumArt are also set by EnableAlbumArt, so when both
    ''' methods run, the later call decides their state.
    ''' </summary>
    Private Sub EnableButtons(ByVal value As Boolean)

        ' Enable or disable the buttons.
        ButtonSaveTag.Enabled = value
        ButtonAddGenre.Enabled = value
        ButtonCopyFromFilename.Enabled = value
        ButtonRenameFromTag.Enabled = value
        ButtonRemoveAlbumArt.Enabled = value
        ButtonSaveAlbumArt.Enabled = value
        ButtonAddAlbumArt.Enabled = value

    End Sub

    ''' <summary>
    ''' Shows either the picture box or the no-image label. The False branch also drops the
    ''' displayed image, but the True branch loads nothing, so it shows whatever Image already
    ''' holds. Comparing with a True constant makes the ElseIf behave as a plain Else for a Boolean.
    ''' </summary>
    Private Sub EnableAlbumArt(ByVal value As Boolean)

        Const EnableAlbumArtControl As Boolean = True

        If value = False Then

            ' Disable the PictureBox controls.
            PictureBoxAlbumArt.Image = Nothing

            PictureBoxAlbumArt.Visible = False
            LabelNoImage.Visible = True

            ButtonSaveAlbumArt.Enabled = False
            ButtonRemoveAlbumArt.Enabled = False

        ElseIf value = EnableAlbumArtControl Then
            ' Enable the PictureBox controls.
            PictureBoxAlbumArt.Visible = True
            LabelNoImage.Visible = False

            ButtonSaveAlbumArt.Enabled = True
            ButtonRemoveAlbumArt.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Covers only Play and Play Ending, on both the context menu and the tool strip; Pause and
    ''' Stop are not touched here. The two context menu items are also set by
    ''' EnableContextMenuItems, and the later call wins.
    ''' </summary>
    Private Sub EnablePlayControls(ByVal value As Boolean)

        ' Enable or disable the Media Player controls.
        ContextMenuPlay.Enabled = value
        ToolStripButtonPlay.Enabled = value

        ContextMenuPlayEnding.Enabled = value
        ToolStripButtonPlayEnding.Enabled = value

    End Sub

    ''' <summary>
    ''' Sets all 18 context menu items to the same state. Because the second branch compares with a
    ''' True constant, the two branches together cover every Boolean value.
    ''' </summary>
    Private Sub EnableContextMenuItems(ByVal value As Boolean)

        Const EnableContextMenuControl As Boolean = True

        If value = False Then
            ContextMenuAddColdEndingIndicator.Enabled = False
            ContextMenuAddDontPlayIndicator.Enabled = False
            ContextMenuAddLeadingTheToFileName.Enabled = False
            ContextMenuRemoveLeadingTheFromFileName.Enabled = False
            ContextMenuCleanupFilename.Enabled = False
            ContextMenuDelete.Enabled = False
            ContextMenuId3V1Delete.Enabled = False
            ContextMenuId3V2Delete.Enabled = False
            ContextMenuOpenFile.Enabled = False
            ContextMenuPause.Enabled = False
            ContextMenuPlay.Enabled = False
            ContextMenuPlayEnding.Enabled = False
            ContextMenuProperties.Enabled = False
            ContextMenuRemoveColdEndingIndicator.Enabled = False
            ContextMenuRemoveDontPlayIndicator.Enabled = False
            ContextMenuRename.Enabled = False
            ContextMenuRenameFromTag.Enabled = False
            ContextMenuStop.Enabled = False
        ElseIf value = EnableContextMenuControl Then
            ContextMenuAddColdEndingIndicator.Enabled = True
            ContextMenuAddDontPlayIndicator.Enabled = True
            ContextMenuAddLeadingTheToFileName.Enabled = True
            ContextMenuRemoveLeadingTheFromFileName.Enabled = True
            ContextMenuCleanupFilename.Enabled = True
            ContextMenuDelete.Enabled = True
            ContextMenuId3V1Delete.Enabled = True
            ContextMenuId3V2Delete.Enabled = True
            ContextMenuOpenFile.Enabled = True
            ContextMenuPause.Enabled = True
            ContextMenuPlay.Enabled = True
            ContextMenuPlayEnding.Enabled = True
            ContextMenuProperties.Enabled = True
            ContextMenuRemoveColdEndingIndicator.Enabled = True
            ContextMenuRemoveDontPlayIndicator.Enabled = True
            ContextMenuRename.Enabled = True
            ContextMenuRenameFromTag.Enabled = True
            ContextMenuStop.Enabled = True
        End If

    End Sub

#End Region

End Class
