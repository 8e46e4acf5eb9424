' Keeps the main window in step with a two-player playlist engine. It advances the playlist, shows
' clock, date and temperature, drives the per-player and whole-playlist progress bars and
' countdowns, and previews the next track on whichever player is idle. These routines share
' form-level state: the current row in g_ListViewIndex, the _Player1Playing/_Player2Playing flags,
' the _Duration, _TimeRemaining and _CurrentPosition arrays, and g_SoundTag, which holds the tag
' data of the file last assigned to it. A periodic refresh is expected to call UpdateMainDisplay.
' Track changes are expected to call RestartSelection or SkipSelection, which finish by recoloring
' and re-timing the playlist rows.
Imports System.Threading
Imports System.Globalization
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices

Partial Friend Class MainForm
  Inherits System.Windows.Forms.Form

#Region "Update Displays"
  ''' <summary>
  ''' Moves to the next playlist row, wrapping to the first row after the last, and starts it on
  ''' player one. Both players are stopped first so that no earlier track keeps sounding. It does
  ''' nothing unless a playlist is loaded and playback has started.
  ''' </summary>
  Private Sub RestartSelection()

    Try
      If ((_PlayListLoaded) And (_Started)) Then
        _MediaPlayer1.controls.stop()
        _MediaPlayer2.controls.stop()

        g_ListViewIndex = g_ListViewIndex + 1
        ' The short sleep plus DoEvents gives the media controls time to react to stop() and keeps
        ' the UI responsive before the next file is loaded.
        System.Threading.Thread.Sleep(100)
        Application.DoEvents()

        ' Wrap-around: with 10 rows, index 9 becomes 10, which is greater than 9, so it resets to
        ' 0.
        If g_ListViewIndex > ListViewPlaylist.Items.Count - 1 Then
          g_ListViewIndex = 0
        End If

        ' Retries the load every 100 ms, pumping messages between tries, until LoadSelection
        ' reports success.
        Do Until LoadSelection(g_ListViewIndex, PlayerNo.One) Or (g_ListViewIndex > ListViewPlaylist.Items.Count - 1)
          System.Threading.Thread.Sleep(100)
          Application.DoEvents()
        Loop

        ' Playback is retried the same way until PlaySelection returns True, so the method blocks
        ' (with messages pumped) until the track actually starts.
        Do Until PlaySelection(PlayerNo.One)
          System.Threading.Thread.Sleep(100)
          Application.DoEvents()
        Loop

        ' Colors must be updated after the index changes so the green highlight lands on the new
        ' current row; times are then recomputed from _PlaylistStartTime.
        UpdateListviewColors()
        UpdateListviewTimes()
      End If
    Catch ex As Exception
      LogError(g_ProgramName, "RestartSelection", ex.Message)
    End Try

  End Sub

  ''' <summary>
  ''' Same advance-load-play sequence as RestartSelection, but it only runs when a skip was
  ''' requested through _Skip. The flag is cleared right after the index moves, so one request skips
  ''' exactly one track.
  ''' </summary>
  Private Sub SkipSelection()

    Try
      If ((_PlayListLoaded) And (_Started) And (_Skip)) Then
        _MediaPlayer1.controls.stop()
        _MediaPlayer2.controls.stop()

        System.Threading.Thread.Sleep(100)
        Application.DoEvents()

        g_ListViewIndex = g_ListViewIndex + 1
        _Skip = False

        If g_ListViewIndex > ListViewPlaylist.Items.Count - 1 Then
          g_ListViewIndex = 0
        End If

        Do Until LoadSelection(g_ListViewIndex, PlayerNo.One) Or (g_ListViewIndex > ListViewPlaylist.Items.Count - 1)

          System.Threading.Thread.Sleep(100)
          Application.DoEvents()
        Loop

        Do Until PlaySelection(PlayerNo.One)
          System.Threading.Thread.Sleep(100)
          Application.DoEvents()
        Loop

        UpdateListviewColors()
        UpdateListviewTimes()
      End If
    Catch ex As Exception
      LogError(g_ProgramName, "RestartSelection", ex.Message)
    End Try

  End Sub

  ''' <summary>
  ''' Chooses the status-panel header from the DisplayTemperature, DisplayTime and DisplayDate
  ''' settings and refreshes only the parts enabled. Once playback has started, it then refreshes
  ''' the playlist, the tray tooltip and each playing deck.
  ''' </summary>
  Private Sub UpdateMainDisplay()

    ' Temperature is only considered when the weather data is valid; otherwise the Else branch
    ' picks among time/date combinations alone, ignoring DisplayTemperature.
    If g_WeatherValid Then
      If (g_SoundPlayer.DisplayTemperature = True) And (g_SoundPlayer.DisplayTime = True) And (g_SoundPlayer.DisplayDate = False) Then
        LabelTimePanelHeader.Text = "       Current Time and Temperature"
        If g_SoundPlayer.LocalTime Then
          ' DisplayTime receives the negation of LocalTime: LocalTime True passes False and
          ' LocalTime False passes True.
          DisplayTime(False)
        Else
          DisplayTime(True)
        End If
        DisplayTemperature()

      ElseIf (g_SoundPlayer.DisplayTemperature = True) And (g_SoundPlayer.DisplayTime = True) And (g_SoundPlayer.DisplayDate = True) Then
        LabelTimePanelHeader.Text = "       Current Time, Date and Temperature"
        If g_SoundPlayer.LocalTime Then
          DisplayTime(False)
        Else
          DisplayTime(True)
        End If
        DisplayDate()
        DisplayTemperature()

      ElseIf (g_SoundPlayer.DisplayTemperature = False) And (g_SoundPlayer.DisplayTime = True) And (g_SoundPlayer.DisplayDate = False) Then
        LabelTimePanelHeader.Text = "       Current Time"
        If g_SoundPlayer.LocalTime Then
          DisplayTime(False)
        Else
          DisplayTime(True)
        End If

      ElseIf (g_SoundPlayer.DisplayTemperature = False) And (g_SoundPlayer.DisplayTime = True) And (g_SoundPlayer.DisplayDate = True) Then
        LabelTimePanelHeader.Text = "       Current Time and Date"
        If g_SoundPlayer.LocalTime Then
          DisplayTime(False)
        Else
          DisplayTime(True)
        End If
        DisplayDate()

      ElseIf (g_SoundPlayer.DisplayTemperature = True) And (g_SoundPlayer.DisplayTime = False) And (g_SoundPlayer.DisplayDate = False) Then
        LabelTimePanelHeader.Text = "       Current Temperature"
        DisplayTemperature()

      ElseIf (g_SoundPlayer.DisplayTemperature = False) And (g_SoundPlayer.DisplayTime = False) And (g_SoundPlayer.DisplayDate = True) Then
        LabelTimePanelHeader.Text = "       Current Date"
        DisplayDate()

      ElseIf (g_SoundPlayer.DisplayTemperature = False) And (g_SoundPlayer.DisplayTime = False) And (g_SoundPlayer.DisplayDate = False) Then
        LabelTimePanelHeader.Text = "       Status Panel"
      End If
    Else
      If g_SoundPlayer.DisplayTime = True And g_SoundPlayer.DisplayDate = False Then
        LabelTimePanelHeader.Text = "       Current Time"
        If g_SoundPlayer.LocalTime Then
          DisplayTime(False)
        Else
          DisplayTime(True)
        End If

      ElseIf g_SoundPlayer.DisplayTime And g_SoundPlayer.DisplayDate Then
        LabelTimePanelHeader.Text = "       Current Time and Date"
        If g_SoundPlayer.LocalTime Then
          DisplayTime(False)
        Else
          DisplayTime(True)
        End If
        DisplayDate()

      ElseIf Not (g_SoundPlayer.DisplayTime) And g_SoundPlayer.DisplayDate Then
        LabelTimePanelHeader.Text = "       Current Date"
        DisplayDate()

      ElseIf Not (g_SoundPlayer.DisplayTime) And Not (g_SoundPlayer.DisplayDate) Then
        LabelTimePanelHeader.Text = "       Status Panel"
      End If
    End If

    If _Started Then
      UpdatePlaylistDisplay()

      If (_PlayListLoaded And _Started) Then
        ' The tooltip shows the current row's file name (column 5) without folder or extension,
        ' shortened to 63 characters because a Windows Forms tray icon rejects longer tooltip
        ' text.
        NotifyIconTray.Text = ShortenPath(Path.GetFileNameWithoutExtension(ListViewPlaylist.Items(g_ListViewIndex).SubItems(5).Text), 63)
      Else
        NotifyIconTray.Text = "No Playlist is Loaded"
      End If

      ' Only a deck that is playing gets its progress and volume refreshed; an idle deck keeps
      ' whatever the upcoming preview put there.
      If _Player1Playing Then
        UpdatePlayerDisplay(PlayerNo.One)
        Application.DoEvents()
      End If
      If _Player2Playing Then
        UpdatePlayerDisplay(PlayerNo.Two)
        Application.DoEvents()
      End If
    End If

  End Sub

  ''' <summary>
  ''' Refreshes one deck: it reapplies mute or volume, shows the total length and moves the progress
  ''' bar. Both remaining-time labels are refreshed on every call, whichever deck is passed.
  ''' </summary>
  Private Sub UpdatePlayerDisplay(ByVal playerNumber As PlayerNo)

    ' Volume is reapplied on every refresh, so a change to _Muted or _Volume takes effect on the
    ' next display tick without a separate handler.
    If _Muted Then
      If playerNumber = PlayerNo.One Then
        _MediaPlayer1.settings.volume = 0
      ElseIf playerNumber = PlayerNo.Two Then
        _MediaPlayer2.settings.volume = 0
      End If
    Else
      If playerNumber = PlayerNo.One Then
        _MediaPlayer1.settings.volume = _Volume
      ElseIf playerNumber = PlayerNo.Two Then
        _MediaPlayer2.settings.volume = _Volume
      End If
    End If

    If playerNumber = PlayerNo.One Then
      ' Player one reads slot 0 of _Duration and player two reads slot 1.
      LabelTimePlayer1.Text = FormatDuration(CInt(_Duration(0)), True).Trim()
    ElseIf playerNumber = PlayerNo.Two Then
      LabelTimePlayer2.Text = FormatDuration(CInt(_Duration(1)), True).Trim()
    End If

    UpdatePlayerTimeRemaining(0)
    UpdatePlayerTimeRemaining(1)

    Try
      If playerNumber = PlayerNo.One Then
        ' Adding 0.55 before truncating rounds up from .45: a duration of 180.45 s gives 181.0 and
        ' a maximum of 181, while 180.44 s gives 180.99 and a maximum of 180.
        ProgressBarPlayer1.Maximum = CInt(Int(_Duration(playerNumber) + 0.55))
        ' If the position is outside 0..Maximum, the ProgressBar throws
        ' ArgumentOutOfRangeException, which is swallowed below so a momentary mismatch between
        ' position and duration does not interrupt the refresh.
        ProgressBarPlayer1.Value = CInt(_CurrentPosition(0))
      ElseIf playerNumber = PlayerNo.Two Then
        ProgressBarPlayer2.Maximum = CInt(Int(_Duration(playerNumber) + 0.55))
        ProgressBarPlayer2.Value = CInt(_CurrentPosition(1))
      End If
    Catch ex As ArgumentOutOfRangeException
      ' Ignore
    End Try

  End Sub

  ''' <summary>
  ''' Colors and fills one deck's remaining-time label. PlayerNumber is 0 or 1 and is used directly
  ''' as the index into _TimeRemaining.
  ''' </summary>
  Private Sub UpdatePlayerTimeRemaining(ByVal PlayerNumber As Integer)

    ' Thresholds are checked in order: above 5 gives lime; strictly between 1 and 5 gives yellow;
    ' 0 to 1.5 inclusive gives red. So 3 becomes yellow, 1.2 also becomes yellow because the
    ' yellow test runs first, 1 becomes red, and exactly 5 or a negative value leaves the previous
    ' color.
    If _TimeRemaining(PlayerNumber) > 5 Then
      If PlayerNumber = 0 Then
        LabelTimeRemainingPlayer1.ForeColor = Color.Lime
      ElseIf PlayerNumber = 1 Then
        LabelTimeRemainingPlayer2.ForeColor = Color.Lime
      End If
    ElseIf _TimeRemaining(PlayerNumber) < 5 And _TimeRemaining(PlayerNumber) > 1 Then
      If PlayerNumber = 0 Then
        LabelTimeRemainingPlayer1.ForeColor = Color.Yellow
      ElseIf PlayerNumber = 1 Then
        LabelTimeRemainingPlayer2.ForeColor = Color.Yellow
      End If
    ElseIf _TimeRemaining(PlayerNumber) <= 1.5 And _TimeRemaining(PlayerNumber) >= 0 Then
      If PlayerNumber = 0 Then
        LabelTimeRemainingPlayer1.ForeColor = Color.Red
      ElseIf PlayerNumber = 1 Then
        LabelTimeRemainingPlayer2.ForeColor = Color.Red
      End If
    End If

    If PlayerNumber = 0 Then
      ' CInt rounds the remaining seconds to the nearest whole number, using banker's rounding on
      ' .5, before formatting, so 2.5 is shown as 2 seconds.
      LabelTimeRemainingPlayer1.Text = FormatDuration(CInt(_TimeRemaining(PlayerNumber)), True).Trim()
    ElseIf PlayerNumber = 1 Then
      LabelTimeRemainingPlayer2.Text = FormatDuration(CInt(_TimeRemaining(PlayerNumber)), True).Trim()
    End If

  End Sub

  ''' <summary>
  ''' Shows progress through a fixed one-hour block: the bar runs 0..3600 seconds and the total
  ''' label is always "60:00". Remaining time, its color and elapsed time since _PlaylistStartTime
  ''' are only computed while a playlist is loaded and started.
  ''' </summary>
  Private Sub UpdatePlaylistDisplay()
    Dim Time(1) As Integer
    Dim timeRemaining As Integer

    ProgressBarPlaylist.Visible = True
    LabelPlaylistTime.Text = "60:00"
    LabelPlaylistTime.ForeColor = Color.Lime
    LabelPlaylistHeader.Text = "       Current Playlist: " & FormatPlayListName(_PlayerPlaylist, True)

    If _PlayListLoaded And _Started Then
      ' During the playlist's starting hour the countdown is measured to _EndTime; in any other
      ' hour it falls back to the remaining time of whichever deck is playing, player one taking
      ' precedence.
      If (_StartHour = Date.Now.Hour) Then
        timeRemaining = CInt(_EndTime.Subtract(Date.Now).TotalSeconds)
      ElseIf _Player1Playing Then
        Time(0) = CInt(_Duration(0))
        timeRemaining = CInt(_TimeRemaining(0))
      ElseIf _Player2Playing Then
        Time(1) = CInt(_Duration(1))
        timeRemaining = CInt(_TimeRemaining(1))
      End If

      ProgressBarPlaylist.Maximum = 3600
      ' Fill equals seconds used: 900 s remaining gives a value of 2700 out of 3600. A remaining
      ' time above 3600 would make the difference negative, so the bar is pinned full instead.
      If (3600 - timeRemaining) < 0 Then
        ProgressBarPlaylist.Value = 3600
      Else
        ProgressBarPlaylist.Value = 3600 - timeRemaining
      End If

      ' Colors: above 60 s lime, 11 to 59 s yellow, 10 s or less red; exactly 60 s matches no test
      ' and keeps the previous color.
      If timeRemaining > 60 Then
        LabelPlaylistTimeRemaining.ForeColor = Color.Lime
      End If

      If timeRemaining < 60 And timeRemaining > 10 Then
        LabelPlaylistTimeRemaining.ForeColor = Color.Yellow
      End If

      If timeRemaining <= 10 Then
        LabelPlaylistTimeRemaining.ForeColor = Color.Red
      End If

      LabelPlaylistTimeRemaining.Text = FormatTime(timeRemaining)

      LabelElapsedTime.Text = FormatTime(CInt(Date.Now.Subtract(_PlaylistStartTime).TotalSeconds))
    End If
  End Sub

  ''' <summary>
  ''' Returns the form to its empty state: both decks stopped, playlist rows removed and every deck
  ''' label and album-art box cleared.
  ''' </summary>
  Public Sub SetPlayListNotLoaded()
    ' The flags are cleared before UpdatePlaylistDisplay runs, so that call only resets the
    ' header, bar visibility and total label and skips the timing block, which would otherwise
    ' read the playlist that is about to be removed.
    _PlayListLoaded = False
    _Started = False

    _MediaPlayer1.controls.stop()
    _MediaPlayer2.controls.stop()

    _Paused = False

    StatusLabelFileName.Text = ""
    StatusLabelFileName.Image = My.Resources.DJPro

    UpdatePlaylistDisplay()
    ListViewPlaylist.Items.Clear()

    LabelPlaylistTime.Text = ""
    LabelPlaylistTimeRemaining.Text = ""

    LabelTimePlayer1.Text = ""
    LabelTimeRemainingPlayer1.Text = ""
    LabelArtistPlayer1.Text = ""
    LabelArtistPlayer2.Text = ""
    LabelTitlePlayer1.Text = ""
    LabelTitlePlayer2.Text = ""
    LabelTimePlayer2.Text = ""
    LabelAlbumPlayer1.Text = ""
    LabelAlbumPlayer2.Text = ""
    LabelCategoryPlayer1.Text = ""
    LabelCategoryPlayer2.Text = ""

    PictureBoxPlayer1AlbumArt.Image = Nothing
    PictureBoxPlayer1AlbumArt.Visible = False
    PictureBoxPlayer2AlbumArt.Image = Nothing
    PictureBoxPlayer2AlbumArt.Visible = False

    LabelTimeRemainingPlayer2.Text = ""

    DisablePlayerDisplay(PlayerNo.One)
    DisablePlayerDisplay(PlayerNo.Two)

    ' Pumps pending messages so the cleared labels repaint at once.
    Application.DoEvents()
  End Sub
#End Region

#Region "UpdateUI"
  ''' <summary>
  ''' Fills the idle deck's labels with the next playlist row, so the operator sees what is coming
  ''' up. It runs at most once per track: _UpcomingDisplayed blocks repeats until other code clears
  ''' it.
  ''' </summary>
  Private Sub UpdateUpcomingDisplay()
    Dim AtEndOfPlayList As Boolean
    Dim NextFileName As String = ""
    Dim IndexLast As Integer
    Dim IndexNext As Integer

    Try
      If _UpcomingDisplayed Then Return
      ' A preview only makes sense when exactly one deck is playing; during a crossfade (both) or
      ' when stopped (neither) it returns without changes.
      If _Player1Playing And _Player2Playing Then Return
      If Not _Player1Playing And Not _Player2Playing Then Return

      IndexLast = ListViewPlaylist.Items.Count - 1
      ' IndexNext stays 0 when the current row is the last; AtEndOfPlayList then stops it from
      ' being used.
      If g_ListViewIndex + 1 <= IndexLast Then IndexNext = g_ListViewIndex + 1

      If g_ListViewIndex + 1 > IndexLast Then
        AtEndOfPlayList = True
      Else
        AtEndOfPlayList = False
      End If

      If Not AtEndOfPlayList Then
        NextFileName = ListViewPlaylist.Items(IndexNext).SubItems(5).Text

        ' Column 9 holds a Boolean text flag. When it is True, column 4 names a generated
        ' announcement, and the file to inspect comes from the matching Return...Filename helper
        ' instead of the path in column 5. Text that CBool cannot parse throws and is logged by
        ' the outer handler.
        If CBool(ListViewPlaylist.Items(IndexNext).SubItems(9).Text) Then
          Select Case ListViewPlaylist.Items(IndexNext).SubItems(4).Text.Trim()
            Case ":Time12"
              g_SoundTag.FileName = Return12HrFilename()
            Case ":Time24"
              g_SoundTag.FileName = Return24HrFilename()
            Case ":Celsius"
              g_SoundTag.FileName = ReturnCelsiusFilename()
            Case ":Fahrenheit"
              g_SoundTag.FileName = ReturnFahrenheitFilename()
          End Select
        Else
          g_SoundTag.FileName = NextFileName
        End If

        ' Must follow the FileName assignment, because SetLabelsAndColors reads length, format and
        ' channel data from g_SoundTag.
        SetLabelsAndColors()

        Dim Artist As String = g_SoundTag.Artist
        Dim Title As String = g_SoundTag.Title
        ' Column 4 is shown as the category, and any non-empty category takes precedence over the
        ' tag's comment.
        Dim Category As String = ListViewPlaylist.Items(IndexNext).SubItems(4).Text.Trim()
        Dim Comment As String = g_SoundTag.Comment.Trim
        Dim Album As String = g_SoundTag.Album.Trim

        If _Player1Playing Then
          LabelArtistPlayer2.Text = Artist
          LabelTitlePlayer2.Text = Title
          ' The previous image is detached from the PictureBox before it is disposed, so the
          ' control never paints a disposed bitmap. The array slot then takes ownership of the new
          ' image.
          If _AlbumArt(1) IsNot Nothing Then
            PictureBoxPlayer2AlbumArt.Image = Nothing
            _AlbumArt(1).Dispose()
          End If
          _AlbumArt(1) = Nothing
          ' Album art is always read from the column 5 path, even for generated announcement rows.
          _AlbumArt(1) = ReturnAlbumArtImage(NextFileName)
          If _AlbumArt(1) Is Nothing Then
            PictureBoxPlayer2AlbumArt.Image = Nothing
            PictureBoxPlayer2AlbumArt.Visible = False
            PictureBoxPlayer2AlbumArt.Enabled = False
          Else
            Try 'In case of invalid album art
              PictureBoxPlayer2AlbumArt.Image = _AlbumArt(1)
              PictureBoxPlayer2AlbumArt.Visible = True
              PictureBoxPlayer2AlbumArt.Enabled = True
            Catch ex As Exception
              PictureBoxPlayer2AlbumArt.Image = Nothing
              PictureBoxPlayer2AlbumArt.Visible = False
              PictureBoxPlayer2AlbumArt.Enabled = False
            End Try
          End If
          If Not String.IsNullOrEmpty(Category) Then
            LabelCategoryPlayer2.Text = "Category - " & Category
          ElseIf Not String.IsNullOrEmpty(Comment) Then
            LabelCategoryPlayer2.Text = "Comment - " & Comment
          Else
            LabelCategoryPlayer2.Text = ""
          End If
          If Not String.IsNullOrEmpty(Album) Then
            LabelAlbumPlayer2.Text = "Album - " & Album
          Else
            LabelAlbumPlayer2.Text = ""
          End If
        ElseIf _Player2Playing Then
          LabelArtistPlayer1.Text = Artist
          LabelTitlePlayer1.Text = Title
          If _AlbumArt(0) IsNot Nothing Then
            PictureBoxPlayer1AlbumArt.Image = Nothing
            _AlbumArt(0).Dispose()
          End If
          _AlbumArt(0) = Nothing
          _AlbumArt(0) = ReturnAlbumArtImage(NextFileName)
          If _AlbumArt(0) Is Nothing Then
            PictureBoxPlayer1AlbumArt.Image = Nothing
            PictureBoxPlayer1AlbumArt.Visible = False
            PictureBoxPlayer1AlbumArt.Enabled = False
          Else
            Try 'Invalid Album Art Image
              PictureBoxPlayer1AlbumArt.Image = _AlbumArt(0)
              PictureBoxPlayer1AlbumArt.Visible = True
              PictureBoxPlayer1AlbumArt.Enabled = True
            Catch ex As Exception
              PictureBoxPlayer1AlbumArt.Image = Nothing
              PictureBoxPlayer1AlbumArt.Visible = False
              PictureBoxPlayer1AlbumArt.Enabled = False
            End Try
          End If
          If Not String.IsNullOrEmpty(Category) Then
            LabelCategoryPlayer1.Text = "Category - " & Category
          ElseIf Not String.IsNullOrEmpty(Comment) Then
            LabelCategoryPlayer1.Text = "Comment - " & Comment
          Else
            LabelCategoryPlayer1.Text = ""
          End If
          If Not String.IsNullOrEmpty(Album) Then
            LabelAlbumPlayer1.Text = "Album - " & Album
          Else
            LabelAlbumPlayer1.Text = ""
          End If
        End If
        ' Marks the preview as shown so later refresh ticks return early instead of reloading tags
        ' and album art every time.
        _UpcomingDisplayed = True
      Else
        ' At the last row there is nothing to preview, so the idle deck is blanked. The flag stays
        ' False, so the check is repeated on later calls.
        _UpcomingDisplayed = False
        If _Player1Playing Then
          DisablePlayerDisplay(PlayerNo.Two)
        ElseIf _Player2Playing Then
          DisablePlayerDisplay(PlayerNo.One)
        End If
      End If
    Catch ex As Exception
      LogError(g_ProgramName, "UpdateUpcomingDisplay", ex.Message)
    End Try

  End Sub

  ''' <summary>
  ''' Formats the idle deck as a preview: the technical labels are filled from g_SoundTag and shown
  ''' in light gray. The progress bar and remaining-time label are hidden, and the header changes to
  ''' "Coming Up Next".
  ''' </summary>
  Private Sub SetLabelsAndColors()

    If _Player1Playing Then
      LabelTimePlayer2.Text = FormatDuration(g_SoundTag.Seconds, True).Trim()
      LabelFormatPlayer2.Text = g_SoundTag.FileType
      LabelChannelsPlayer2.Text = g_SoundTag.Channels
      LabelSampleRatePlayer2.Text = g_SoundTag.SampleRate
      LabelBitRatePlayer2.Text = g_SoundTag.BitRate
    ElseIf _Player2Playing Then
      LabelTimePlayer1.Text = FormatDuration(g_SoundTag.Seconds, True).Trim()
      LabelFormatPlayer1.Text = g_SoundTag.FileType
      LabelChannelsPlayer1.Text = g_SoundTag.Channels
      LabelSampleRatePlayer1.Text = g_SoundTag.SampleRate
      LabelBitRatePlayer1.Text = g_SoundTag.BitRate
    End If

    ' The deck that receives the preview is the opposite of the one playing: player one playing
    ' styles player two's controls, and vice versa.
    If _Player1Playing Then
      ProgressBarPlayer2.Visible = False

      LabelArtistPlayer2.Visible = True
      LabelArtistPlayer2.ForeColor = Color.LightGray
      LabelTitlePlayer2.Visible = True
      LabelTitlePlayer2.ForeColor = Color.LightGray

      LabelAlbumPlayer2.Visible = True
      LabelAlbumPlayer2.ForeColor = Color.LightGray

      LabelCategoryPlayer2.Visible = True
      LabelCategoryPlayer2.ForeColor = Color.LightGray
      PictureBoxPlayer2AlbumArt.Visible = True

      LabelTimePlayer2.Visible = True
      LabelTimePlayer2.ForeColor = Color.LightGray
      LabelTimeRemainingPlayer2.Visible = False

      LabelFormatPlayer2.Visible = True
      LabelFormatPlayer2.ForeColor = Color.LightGray
      LabelChannelsPlayer2.Visible = True
      LabelChannelsPlayer2.ForeColor = Color.LightGray
      LabelSampleRatePlayer2.Visible = True
      LabelSampleRatePlayer2.ForeColor = Color.LightGray
      LabelBitRatePlayer2.Visible = True
      LabelBitRatePlayer2.ForeColor = Color.LightGray
    ElseIf _Player2Playing Then
      ProgressBarPlayer1.Visible = False

      LabelArtistPlayer1.Visible = True
      LabelArtistPlayer1.ForeColor = Color.LightGray
      LabelTitlePlayer1.Visible = True
      LabelTitlePlayer1.ForeColor = Color.LightGray

      LabelAlbumPlayer1.Visible = True
      LabelAlbumPlayer1.ForeColor = Color.LightGray

      LabelCategoryPlayer1.Visible = True
      LabelCategoryPlayer1.ForeColor = Color.LightGray
      PictureBoxPlayer1AlbumArt.Visible = True

      LabelTimePlayer1.Visible = True
      LabelTimePlayer1.ForeColor = Color.LightGray
      LabelTimeRemainingPlayer1.Visible = False

      LabelFormatPlayer1.Visible = True
      LabelFormatPlayer1.ForeColor = Color.LightGray
      LabelChannelsPlayer1.Visible = True
      LabelChannelsPlayer1.ForeColor = Color.LightGray
      LabelSampleRatePlayer1.Visible = True
      LabelSampleRatePlayer1.ForeColor = Color.LightGray
      LabelBitRatePlayer1.Visible = True
      LabelBitRatePlayer1.ForeColor = Color.LightGray
    End If

    If _Player2Playing Then
      LabelPlayer1Header.Text = "       Player 1 - Coming Up Next"
      LabelPlayer1Header.ForeColor = Color.LightGray
      LabelPlayer1Header.Image = My.Resources.Cold
      LabelRemainingPlayer1.Visible = False
      LabelTotalPlayer1.ForeColor = Color.LightGray
      LabelTotalPlayer1.Visible = True
    ElseIf _Player1Playing Then
      LabelPlayer2Header.Text = "       Player 2 - Coming Up Next"
      LabelPlayer2Header.ForeColor = Color.LightGray
      LabelPlayer2Header.Image = My.Resources.Cold
      LabelRemainingPlayer2.Visible = False
      LabelTotalPlayer2.ForeColor = Color.LightGray
      LabelTotalPlayer2.Visible = True
    End If

  End Sub

  ''' <summary>
  ''' Colors rows relative to g_ListViewIndex: earlier rows gray, the current row green and scrolled
  ''' into view, later rows black.
  ''' </summary>
  Private Sub UpdateListviewColors()

    Try
      For Each item As ListViewItem In ListViewPlaylist.Items
        ' With g_ListViewIndex = 2, rows 0 and 1 turn gray, row 2 turns green and row 3 onward
        ' turns black.
        If item.Index < g_ListViewIndex Then
          item.ForeColor = Color.Gray
        ElseIf item.Index = g_ListViewIndex Then
          item.ForeColor = Color.Green
          ListViewPlaylist.EnsureVisible(item.Index)
        Else
          item.ForeColor = Color.Black
        End If
      Next

    Catch ex As NullReferenceException
      ' Null reference will be thrown when all items deleted from playlist
    Catch ex As ArgumentException
      'Does not seem to be able catch, "InvalidArgument - Item in a collection was enumerated" when exiting program
    Catch ex As Exception
      LogError(g_ProgramName, "UpdateListViewColors", ex.Message)
    End Try

  End Sub

  ''' <summary>
  ''' Writes each row's scheduled start into the playlist. Column 8 receives the offset in seconds
  ''' from _PlaylistStartTime, and column 0 receives that moment as a clock time in the current
  ''' culture's long time format.
  ''' </summary>
  Private Sub UpdateListviewTimes()
    Dim tempDateTimeFormatter As System.Globalization.DateTimeFormatInfo

    Dim Rolling As Integer
    Dim SecondsCur As Integer
    Dim SecondsLast As Integer
    Dim IndexCur As Integer
    Dim IndexLast As Integer
    Dim NextTime As Date

    Try
      ' A new CultureInfo built from the current LCID supplies the LongTimePattern used for every
      ' row in this pass.
      tempDateTimeFormatter = New System.Globalization.CultureInfo(Globalization.CultureInfo.CurrentCulture.LCID).DateTimeFormat

      For Each item As ListViewItem In ListViewPlaylist.Items
        IndexCur = item.Index

        If IndexCur > 0 Then
          IndexLast = IndexCur - 1
        End If
        ' For each row, Rolling grows by the previous row's seconds from column 7; the first row
        ' has no predecessor and starts at the playlist start.
        If IndexCur > 0 Then SecondsLast = CInt(ListViewPlaylist.Items(IndexLast).SubItems(7).Text)
        SecondsCur = CInt(ListViewPlaylist.Items(IndexCur).SubItems(7).Text)
        ' With a start of 10:00:00 and column 7 values of 180, 240 and 200, the offsets are 0, 180
        ' and 420, and the start times are 10:00:00, 10:03:00 and 10:07:00.
        Rolling = Rolling + SecondsLast
        NextTime = DateAdd(DateInterval.Second, Rolling, _PlaylistStartTime)
        ' Column 8 receives the cumulative offset, not the row's own length, so later code can
        ' read a row's start without summing again.
        item.SubItems(8).Text = CStr(Rolling)
        item.SubItems(0).Text = NextTime.ToString(tempDateTimeFormatter.LongTimePattern)
      Next

    Catch ex As NullReferenceException
      'Null reference will be thrown when all items deleted from playlist
    Catch ex As ArgumentException
      'Does not seem to be able catch, "InvalidArgument - Item in a collection was enumerated" when exiting program
    Catch ex As Exception
      LogError(g_ProgramName, "UpdateListViewTimes", ex.Message)
    End Try

  End Sub
#End Region

End Class
