' Lets the user browse, add, edit and remove podcast feeds held in seven parallel lists on
' Program, one list each for name, download minute, file name, remove-picture flag, download
' folder, URL and active flag. PopulateListView copies those lists into ListViewFeeds with one row
' per index, and selecting a row loads that row into the edit controls. Save, Remove and Browse
' then work on the list entry at _SelectedIndex. Any edit-control change event enables Save, and
' loading or saving a row disables it again. Add, edit and remove write straight into the shared
' lists, so Cancel does not undo them.
Imports System.Windows.Forms

Public Class AddRemoveDialog

    ''' <summary>
    ''' True only while a ListView row is selected; Remove does nothing when this is False.
    ''' </summary>
    Dim _FeedSelected As Boolean
    ''' <summary>
    ''' Row index last selected, which is also the index into every Program feed list; it starts at
    ''' 0 and is reset to 0 after a removal.
    ''' </summary>
    Dim _SelectedIndex As Integer

    Private Sub AddRemoveDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        PopulateListView()
    End Sub

    Private Sub ButtonBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        Dim result As DialogResult

        With FolderBrowserDialog1
            .Description = "Choose or Create Download Folder"
            ' Pre-selects the folder of the last selected row, read from sub-item 4, only when
            ' that index still exists.
            If _SelectedIndex < ListViewFeeds.Items.Count Then
                .SelectedPath = ListViewFeeds.Items(_SelectedIndex).SubItems(4).Text
            End If
            .ShowNewFolderButton = True
            result = .ShowDialog
            If result = Windows.Forms.DialogResult.OK Then
                TextBoxDownloadFolder.Text = .SelectedPath
                ButtonSaveChanges.Enabled = True
            End If
        End With

    End Sub

    Private Sub ButtonAddFeed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddFeed.Click

        ' Blanks the edit controls so Save starts from empty fields; _SelectedIndex is left as it
        ' was.
        ClearInfo()
        MessageBox.Show("Enter the feed information and press ""Save Changes"" when ready.", CompanyInfo.g_DisplayProductTitle + " Podcast Downloader", MessageBoxButtons.OK)
        ButtonAddFeed.Enabled = False
    End Sub

    Private Sub ButtonRemoveFeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRemoveFeed.Click
        If _FeedSelected Then
            Try
                ' Acts only if the remembered row is still selected in the ListView.
                If ListViewFeeds.Items(_SelectedIndex).Selected Then
                    ' Removes the same index from all seven lists in one pass so they stay
                    ' aligned; removing index 1 from three feeds shifts the old index 2 down to 1
                    ' in every list.
                    Program.g_FeedName.RemoveAt(_SelectedIndex)
                    Program.g_FeedDownloadMinute.RemoveAt(_SelectedIndex)
                    Program.g_FeedFileName.RemoveAt(_SelectedIndex)
                    Program.g_FeedRemovePicture.RemoveAt(_SelectedIndex)
                    Program.g_FeedDownloadFolder.RemoveAt(_SelectedIndex)
                    Program.g_FeedUrl.RemoveAt(_SelectedIndex)
                    Program.g_FeedActive.RemoveAt(_SelectedIndex)
                    _SelectedIndex = 0
                    _FeedSelected = False
                    ClearInfo()
                    ' The rows are rebuilt from the shortened lists, so row indexes match list
                    ' indexes again.
                    PopulateListView()
                End If
            Catch ex As NullReferenceException

            Catch ex As ArgumentOutOfRangeException

            End Try
            ButtonSaveChanges.Enabled = False
        End If
    End Sub

    Private Sub ButtonSaveChanges_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSaveChanges.Click
        ' Every text box must be non-empty; the minute and the check boxes always have a value.
        If String.IsNullOrEmpty(TextBoxDownloadFolder.Text) Or String.IsNullOrEmpty(TextBoxFeedName.Text) Or String.IsNullOrEmpty(TextBoxFeedUrl.Text) Or String.IsNullOrEmpty(TextBoxFileName.Text) Then
            MessageBox.Show("All text boxes must be completed. No entries are optional.", CompanyInfo.g_DisplayProductTitle + " Podcast Downloader", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else
            Try
                ' Update or add is decided by the name: with row 2 named "News" selected, a name
                ' of "News" overwrites index 2, while a name of "News2" appends a new feed at the
                ' end and keeps "News" unchanged.
                If _SelectedIndex < ListViewFeeds.Items.Count AndAlso ListViewFeeds.Items(_SelectedIndex).Text = TextBoxFeedName.Text Then
                    Program.g_FeedName.Item(_SelectedIndex) = TextBoxFeedName.Text
                    ' The minute is stored as text, for example 15 becomes "15", and is read back
                    ' with CInt when a row is selected.
                    Program.g_FeedDownloadMinute.Item(_SelectedIndex) = NumericUpDownMinute.Value.ToString
                    Program.g_FeedFileName.Item(_SelectedIndex) = TextBoxFileName.Text
                    ' Flags are stored as the strings "True" and "False", which the selection
                    ' handler compares against "True".
                    Dim removePictureStr As String = ""
                    If CheckBoxRemovePicture.Checked = True Then
                        removePictureStr = "True"
                    Else
                        removePictureStr = "False"
                    End If
                    Program.g_FeedRemovePicture.Item(_SelectedIndex) = removePictureStr
                    Program.g_FeedDownloadFolder.Item(_SelectedIndex) = TextBoxDownloadFolder.Text
                    Program.g_FeedUrl.Item(_SelectedIndex) = TextBoxFeedUrl.Text
                    ' The same local variable is reused here to hold the active flag.
                    If CheckBoxActive.Checked = True Then
                        removePictureStr = "True"
                    Else
                        removePictureStr = "False"
                    End If
                    Program.g_FeedActive.Item(_SelectedIndex) = removePictureStr
                Else
                    ' Appends to all seven lists in the same order, so the new feed takes the same
                    ' new index in each list.
                    Program.g_FeedName.Add(TextBoxFeedName.Text)
                    Program.g_FeedDownloadMinute.Add(NumericUpDownMinute.Value.ToString)
                    Program.g_FeedFileName.Add(TextBoxFileName.Text)
                    If CheckBoxRemovePicture.Checked = True Then
                        Program.g_FeedRemovePicture.Add("True")
                    Else
                        Program.g_FeedRemovePicture.Add("False")
                    End If
                    Program.g_FeedDownloadFolder.Add(TextBoxDownloadFolder.Text)
                    Program.g_FeedUrl.Add(TextBoxFeedUrl.Text)
                    If CheckBoxActive.Checked = True Then
                        Program.g_FeedActive.Add("True")
                    Else
                        Program.g_FeedActive.Add("False")
                    End If
                End If
                ' Rebuilds the rows so edits and new feeds show up. Save is re-enabled for the
                ' next feed entry.
                PopulateListView()
                ButtonAddFeed.Enabled = True
            Catch ex As NullReferenceException

            Catch ex As ArgumentOutOfRangeException

            End Try
        End If
        ListViewFeeds.Refresh()
        ButtonSaveChanges.Enabled = False
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ' Sets the result read by the code that opened the dialog. The feed lists have already
        ' been changed by Save and Remove.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CheckBoxRemovePicture_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxRemovePicture.CheckedChanged
        ButtonSaveChanges.Enabled = True
    End Sub

    Private Sub CheckBoxActive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxActive.CheckedChanged
        ButtonSaveChanges.Enabled = True
    End Sub

    Private Sub ListViewFeeds_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewFeeds.ItemSelectionChanged
        If e.IsSelected Then
            _SelectedIndex = e.ItemIndex
            With ListViewFeeds
                TextBoxFeedName.Text = .Items(_SelectedIndex).Text
                ' An empty minute cell is shown as 0 instead of being passed to CInt.
                If Not String.IsNullOrEmpty(.Items(_SelectedIndex).SubItems(1).Text) Then
                    ' Sub-item positions 1 to 6 follow the order in which PopulateListView adds
                    ' the columns.
                    NumericUpDownMinute.Value = CInt(.Items(_SelectedIndex).SubItems(1).Text)
                Else
                    NumericUpDownMinute.Value = 0
                End If
                TextBoxFileName.Text = .Items(_SelectedIndex).SubItems(2).Text
                Dim removePictureStr As String = .Items(_SelectedIndex).SubItems(3).Text
                If removePictureStr = "True" Then
                    CheckBoxRemovePicture.Checked = True
                Else
                    CheckBoxRemovePicture.Checked = False
                End If
                TextBoxDownloadFolder.Text = .Items(_SelectedIndex).SubItems(4).Text
                TextBoxFeedUrl.Text = .Items(_SelectedIndex).SubItems(5).Text
                removePictureStr = .Items(_SelectedIndex).SubItems(6).Text
                If removePictureStr = "True" Then
                    CheckBoxActive.Checked = True
                Else
                    CheckBoxActive.Checked = False
                End If
            End With
            ButtonSaveChanges.Enabled = False
            ButtonRemoveFeed.Enabled = True
            _FeedSelected = True
        Else
            ButtonRemoveFeed.Enabled = False
            _FeedSelected = False
        End If
    End Sub

    Private Sub NumericUpDownMinute_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownMinute.ValueChanged
        ButtonSaveChanges.Enabled = True
    End Sub

    Private Sub TextBoxFeedName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFeedName.TextChanged
        ButtonSaveChanges.Enabled = True
    End Sub

    Private Sub TextBoxFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFileName.TextChanged
        ButtonSaveChanges.Enabled = True
    End Sub

    Private Sub TextBoxDownloadFolder_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDownloadFolder.TextChanged
        ButtonSaveChanges.Enabled = True
    End Sub

    Private Sub TextBoxFeedUrl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxFeedUrl.TextChanged
        ButtonSaveChanges.Enabled = True
    End Sub

    ''' <summary>
    ''' Sizes each column to its header text. Columns with zero width are skipped so hidden columns
    ''' stay hidden.
    ''' </summary>
    Private Shared Sub ResizeListView(ByVal lvw As ListView)
        Dim nCol As Integer
        With lvw
            For nCol = 0 To .Columns.Count - 1
                If .Columns(nCol).Width > 0 Then
                    .Columns(nCol).AutoResize(ColumnHeaderAutoResizeStyle.HeaderSize)
                End If
            Next nCol
            .Refresh()
        End With
    End Sub

    ''' <summary>
    ''' Changing these values raises their change handlers, so Save can become enabled as a side
    ''' effect.
    ''' </summary>
    Private Sub ClearInfo()
        TextBoxFeedName.Text = ""
        TextBoxFileName.Text = ""
        TextBoxDownloadFolder.Text = ""
        TextBoxFeedUrl.Text = ""
        NumericUpDownMinute.Value = 0
        CheckBoxRemovePicture.Checked = False
        CheckBoxActive.Checked = False
    End Sub

    ''' <summary>
    ''' Rebuilds every row from the Program lists, using g_FeedName.Count as the row count.
    ''' </summary>
    Private Sub PopulateListView()
        Try
            ' Clearing first avoids duplicate rows when this runs again after Save or Remove.
            ListViewFeeds.Items.Clear()
            Dim i As Integer

            For i = 0 To Program.g_FeedName.Count - 1
                ' Column order is name, minute, file name, remove-picture, folder, URL, active,
                ' and the selection handler reads them back by these positions.
                With ListViewFeeds.Items.Add(Program.g_FeedName.Item(i))
                    .SubItems.Add(Program.g_FeedDownloadMinute.Item(i))
                    .SubItems.Add(Program.g_FeedFileName.Item(i))
                    .SubItems.Add(Program.g_FeedRemovePicture.Item(i))
                    .SubItems.Add(Program.g_FeedDownloadFolder.Item(i))
                    .SubItems.Add(Program.g_FeedUrl.Item(i))
                    .SubItems.Add(Program.g_FeedActive.Item(i))
                End With
            Next
        Catch ex As NullReferenceException

        Catch ex As ArgumentOutOfRangeException

        End Try
        ' Runs even if filling stopped early, for example when one list is shorter than g_FeedName
        ' and raises ArgumentOutOfRangeException.
        ResizeListView(ListViewFeeds)
    End Sub
End Class
