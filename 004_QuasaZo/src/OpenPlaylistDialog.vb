''' <summary>
''' Lists enhanced playlist files from PlaylistsFolder and returns the one the user picks through
''' the FileName property. On load the list view is configured and PopulateListView adds one row per
''' file matching E*.xml: the name without extension, plus long date and short time columns decoded
''' from that name by TranslateEnchancedFileNameToDate. Selecting a row stores its name and updates
''' the label; activating a row or pressing OK closes with OK, and Cancel closes with Cancel.
''' </summary>
Public Class OpenPlaylistDialog
    Private _FileName As String
    Private _SelectedIndex As Integer

    Private Sub OpenPlaylistDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelSelectedPlaylist.Text = "Selected Playlist:"
        ' Grid lines are off when the OS major version number is 5 and on for every other value.
        If Environment.OSVersion.Version.Major = 5 Then
            ListViewPlaylists.GridLines = False
        Else
            ListViewPlaylists.GridLines = True
        End If
        With ListViewPlaylists
            .CheckBoxes = False
            .FullRowSelect = True
            .MultiSelect = False
            .Scrollable = True
            ' Names are E followed by fixed-width year, month, day and hour digits, so ascending
            ' text order is also chronological order.
            .Sorting = System.Windows.Forms.SortOrder.Ascending
        End With
        PopulateListView()

    End Sub

    ''' <summary>
    ''' OK closes without checking for a selection; if no row was ever selected, FileName returns
    ''' Nothing.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ListViewPlaylists_ItemActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewPlaylists.ItemActivate
        If ListViewPlaylists.SelectedItems.Count > 0 Then
            _FileName = ListViewPlaylists.FocusedItem.Text
            LabelSelectedPlaylist.Text = _FileName
        End If
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub ListViewPlaylists_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListViewPlaylists.ItemSelectionChanged
        If e.IsSelected Then
            _SelectedIndex = e.ItemIndex
            _FileName = ListViewPlaylists.Items.Item(e.ItemIndex).Text
            Dim listItem As ListViewItem = ListViewPlaylists.Items.Item(e.ItemIndex)
            ' SubItems 1 and 2 are the long date and short time that PopulateListView adds to
            ' every row, so the label reads as name, then date and time.
            Dim playlistDateTime As String = listItem.SubItems(1).Text & " " & listItem.SubItems(2).Text
            LabelSelectedPlaylist.Text = "Selected Playlist: " & _FileName & " for " & playlistDateTime
        End If
    End Sub

    Public ReadOnly Property FileName() As String
        Get
            Return _FileName
        End Get
    End Property

    Private Sub PopulateListView()
        Dim listItem As ListViewItem
        ' Clearing first lets the list be rebuilt without duplicate rows.
        ListViewPlaylists.Items.Clear()
        Dim directoryInfo As New System.IO.DirectoryInfo(PlaylistsFolder)
        For Each fileInfo As IO.FileInfo In directoryInfo.GetFiles("E*.xml")
            ' A name that cannot be decoded still gets a row, showing the date and time of
            ' DateTime.MinValue.
            Dim date_Renamed As DateTime = TranslateEnchancedFileNameToDate(System.IO.Path.GetFileNameWithoutExtension(fileInfo.FullName))
            listItem = ListViewPlaylists.Items.Add(IO.Path.GetFileNameWithoutExtension(fileInfo.FullName))
            listItem.SubItems.Add(date_Renamed.ToLongDateString)
            listItem.SubItems.Add(date_Renamed.ToShortTimeString)
        Next fileInfo
    End Sub

    ' Name: TranslateEnchancedFileNameToDate
    ' Input: Enhanced File Name "EYYYYMMDDHH" or access file name "YYYYMMDDHH"
    ' Output: DateTime
    ' Description:  Extract date parts from file name, set minutes and seconds to zero
    '               and return date. If the file name is invalid, return DateTime.MinValue.
    ' Used By:  PopulateListView
    Private Shared Function TranslateEnchancedFileNameToDate(ByVal playlistFileName As String) As DateTime
        Dim month As Integer
        Dim day As Integer
        Dim hour As Integer
        Dim minute As Integer
        Dim second As Integer
        Dim year As Integer


        Try
            ' Remove file path if any
            playlistFileName = System.IO.Path.GetFileNameWithoutExtension(playlistFileName)

            ' Remove leading E if any
            If playlistFileName.StartsWith("E") Then
                ' Only one leading E is removed. StartsWith is case-sensitive, so a lowercase e is
                ' kept and the numeric parse below fails, returning MinValue.
                playlistFileName = playlistFileName.Substring(1)
            End If

            ' Extract date parts from file name
            year = CInt(playlistFileName.Substring(0, 4))
            ' Fixed positions: characters 0-3 are the year, 4-5 the month, 6-7 the day and 8-9 the
            ' hour. Anything past the tenth character is ignored, and a shorter name makes
            ' Substring throw.
            month = CInt(playlistFileName.Substring(4, 2))
            day = CInt(playlistFileName.Substring(6, 2))
            hour = CInt(playlistFileName.Substring(8, 2))
            minute = 0
            second = 0
            ' An out-of-range part, such as month 13 or hour 24, makes the constructor throw,
            ' which also ends in MinValue.
            Return New DateTime(year, month, day, hour, minute, second)
        Catch ex As Exception
            Return DateTime.MinValue
        End Try
    End Function

End Class
