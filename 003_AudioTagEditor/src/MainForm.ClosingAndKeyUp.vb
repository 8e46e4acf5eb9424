' Handles main-form shutdown and form-level function-key shortcuts. On closing, any playback is
' stopped and waited out before the player is closed. The session's option fields and the splitter
' position are then saved to user settings, the window is hidden, and the folder tree and object
' list are disposed.
Imports QuasaZo

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region



    ''' <summary>
    ''' The order matters: playback ends before Close, and every setting is assigned before the
    ''' single Save call.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If _MediaPlayer.Playing Then
            _MediaPlayer.StopPlay()
            ' Application.DoEvents keeps processing window messages while this waits for Playing
            ' to become false.
            Do While _MediaPlayer.Playing
                Application.DoEvents()
            Loop
        End If

        If Not (_MediaPlayer Is Nothing) Then _MediaPlayer.Close()

        ' These assignments only change in-memory values; none persist until My.Settings.Save runs
        ' below.
        My.Settings.Volume = PublicMethods.g_Volume
        My.Settings.SaveViewType = _SaveViewType
        My.Settings.ViewType = _View
        My.Settings.AutoSizeColumns = _AutoSizeColumns
        My.Settings.AssumeArtistTitle = _AssumeArtistTitle
        My.Settings.AssumeArtistTitleTrack = _AssumeArtistTitleTrack
        My.Settings.AssumeTrackArtistTitle = _AssumeTrackArtistTitle
        My.Settings.IncludeTrackNumber = _IncludeTrackNumber
        My.Settings.PreserveColdEndingIndicator = _PreserveColdEndingIndicator
        My.Settings.SaveId3v2Tags = _SaveId3v2Tags
        My.Settings.AudioEditorPath = _AudioEditor
        My.Settings.PromptToCloseMediaPlayer = _PromptToCloseMediaPlayer
        ' Unlike the neighbouring values, this is read from the live control at closing time.
        My.Settings.HorizontalSplitterDistance = SplitContainerHorizontal.SplitterDistance
        My.Settings.AlbumArtFolder = _AlbumArtFolder
        My.Settings.HideFileName = _HideFileName
        My.Settings.HideSize = _HideSize
        My.Settings.HideType = _HideType
        My.Settings.HideDateModified = _HideDateModified
        My.Settings.HideArt = _HideArt
        My.Settings.HideArtist = _HideArtist
        My.Settings.HideTitle = _HideTitle
        My.Settings.HideDuration = _HideDuration
        My.Settings.HideAlbum = _HideAlbum
        My.Settings.HideTrack = _HideTrack
        My.Settings.HideYear = _HideYear
        My.Settings.HideGenre = _HideGenre
        My.Settings.HideComment = _HideComment
        My.Settings.HideAudioFormat = _HideAudioFormat
        My.Settings.HideBitRate = _HideBitRate
        My.Settings.HideFrequency = _HideFrequency
        My.Settings.HideTags = _HideTags
        My.Settings.HideFullName = _HideFullName
        My.Settings.Save()

        Visible = False

        If Not (TreeViewFolders Is Nothing) Then TreeViewFolders.Dispose()
        If Not (ListViewObjects Is Nothing) Then ListViewObjects.Dispose()
    End Sub


    ''' <summary>
    ''' Only F1, F2 and F5 are acted on; every other key falls through with no effect.
    ''' </summary>
    Private Sub MainForm_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp

        Select Case e.KeyCode

            ' F1 opens the help file named by HelpProvider1's HelpNamespace, parented to this
            ' form.
            Case Keys.F1
                'Global help
                Help.ShowHelp(Me, HelpProvider1.HelpNamespace)
            Case Keys.F2
                RenameFile()
            Case Keys.F5
                RefreshListView()
        End Select

    End Sub

End Class
