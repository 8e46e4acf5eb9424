' Saves one playlist per call as an XML file in the playlists folder, named from a checkbox name
' with "CheckBox" removed. Each call advances the progress bar through the shared _Count, keeps
' the prior file as a .bak, and sets _Result, _FileSaved and _FileName. A failed save sets _Abort,
' so later calls return without saving.
Imports System.IO

Partial Class SaveClassicPlaylistDialog
    Inherits System.Windows.Forms.Form

    Private Enum SubItems
        StartTime = 0
        Time = 1
        Artist = 2
        Title = 3
        Folder = 4
        Path = 5
        Number = 6
        Seconds = 7
        TotalSeconds = 8
        Special = 9
        IconIndex = 10
        EndsCold = 11
    End Enum

    ' save playlist(s)
    Private Sub SavePlaylist(ByVal checkBoxName As String)

        ' Once _Abort is set, every later call returns here without touching files or the progress
        ' bar.
        If _Abort Then
            _Result = False
            _FileSaved = False
            _FileName = ""
            Exit Sub
        End If

        ' count
        _Count += 1
        ' _Count must stay within the progress bar's Maximum, or this assignment throws.
        ProgressBarSavePlaylists.Value = _Count

        ' savePlaylist method
        Dim m_EditPlaylists As EditPlaylists = EditPlaylists.CreateInstance
        ' Example: "RockCheckBox" becomes PlaylistsFolder\Rock.xml.
        _FileName = PlaylistsFolder & "\" & checkBoxName.Replace("CheckBox", "") & ".xml"

        ' remove any existing .bak file
        If File.Exists(_FileName) Then
            Dim bakFileName = Path.GetDirectoryName(_FileName) & "\" & Path.GetFileNameWithoutExtension(_FileName) & ".bak"
            ' The old .bak is deleted first because Rename fails when the target already exists.
            If Dir(bakFileName) <> "" Then Kill(bakFileName)
            Rename(_FileName, bakFileName)
        End If

        ' save the playlist
        If Not m_EditPlaylists.SavePlaylist(_FileName) Then
            MessageBox.Show(_FileName & " could not be saved." & vbCrLf & "Check Playlist Folder setting, read-only attribute or hard drive" & vbCrLf & "Save Playlist canceled.", g_DisplayProductTitle & " Manager", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ButtonSave.Enabled = False
            ButtonClose.Enabled = True
            _Result = False
            _FileSaved = False
            _Abort = True
            _FileName = ""
            Exit Sub
        End If

        ' old name to new name
        If FormatPlaylistFileName(_FileName) <> "" Then
            _Result = True
            _FileSaved = True
        Else
            _Result = False
            _FileSaved = False
        End If

    End Sub

End Class
