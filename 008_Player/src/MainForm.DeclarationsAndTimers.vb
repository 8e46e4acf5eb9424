Option Strict On

Imports System.IO
Imports System.Text



Partial Friend Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Member Declarations "
    Private _Muted As Boolean
    Private _Paused As Boolean
    Private _Player1Playing As Boolean
    Private _Player2Playing As Boolean
    Private _Player1ColdFlag As Boolean
    Private _Player2ColdFlag As Boolean
    Private _Player1Loaded As Boolean
    Private _Player2Loaded As Boolean
    Private _Player1Stopped As Boolean
    Private _Player2Stopped As Boolean
    Private _MediaPlayer1 As WMPLib.WindowsMediaPlayer
    Private _MediaPlayer2 As WMPLib.WindowsMediaPlayer
    Private _Device As CoreAudioApi.MMDevice

    Public WithEvents ToolStripButtonMute As System.Windows.Forms.ToolStripButton
#End Region

#Region "Enums"
    Private Enum _OpenOption
        GeneralOptions
        OverlapAdjust
        Advanced
    End Enum
    ''' <summary>
    ''' Indexes the two-slot player arrays: One is slot 0, Two is slot 1.
    ''' </summary>
    Private Enum PlayerNo
        One = 0
        Two = 1
    End Enum
#End Region

#Region "Methods"
    Private Sub ToggleMute()
        If _Muted = True Then
            _Muted = False
            ' Paused is tested before Muted, so the status bar shows Paused whenever playback is
            ' paused, whatever the mute state.
            If _Paused Then
                StatusLabelAlert.Text = "Paused"
                StatusLabelAlert.Image = My.Resources.PauseNow
            ElseIf _Muted Then
                StatusLabelAlert.Text = "Muted"
                StatusLabelAlert.Image = My.Resources.Mute
            Else
                StatusLabelAlert.Text = ""
                StatusLabelAlert.Image = Nothing
            End If
            ContextMenuTrayMute.Checked = False
            ToolStripButtonMute.Image = My.Resources.UnMuted
            ContextMenuTrayMute.Image = My.Resources.UnMuted
        Else
            _Muted = True
            If _Paused Then
                StatusLabelAlert.Text = "Paused"
                StatusLabelAlert.Image = My.Resources.PauseNow
            ElseIf _Muted Then
                StatusLabelAlert.Text = "Muted"
                StatusLabelAlert.Image = My.Resources.Mute
            Else
                StatusLabelAlert.Text = ""
                StatusLabelAlert.Image = Nothing
            End If
            ContextMenuTrayMute.Checked = True
            ToolStripButtonMute.Image = My.Resources.Mute
            ContextMenuTrayMute.Image = My.Resources.Mute
        End If
    End Sub

    Private Shared Function Return12HrFilename() As String
        Try
            Dim hrs As String
            Dim mns As String

            ' Local time takes precedence over UTC when both announcements are enabled. If neither
            ' is enabled, or on any error after logging, the result is an empty string.
            If g_SoundPlayer.AnnLocalTime = True Then
                Dim minutes As Integer
                Dim seconds As Integer
                Dim hours As Integer
                Dim current As Date = Date.Now.ToLocalTime
                hours = current.Hour
                minutes = current.Minute
                seconds = current.Second
                ' Rounds to the nearest minute and carries into the hour. For example, 14:59:45
                ' becomes "1500", and 23:59:31 wraps to "0000".
                If seconds > 30 Then minutes = minutes + 1
                If minutes > 59 Then
                    minutes = 0
                    hours = hours + 1
                End If
                If hours > 23 Then hours = 0

                ' Both parts are padded to two digits, giving a four-character HHMM name in front
                ' of the extension.
                hrs = CStr(hours)
                If Len(hrs) = 1 Then hrs = "0" & hrs
                mns = CStr(minutes)
                If Len(mns) = 1 Then mns = "0" & mns

                Return g_Location.Time12hrFolder & "\" & hrs & mns & g_SoundPlayer.Time12HrExt
            ElseIf g_SoundPlayer.AnnUTCTime = True Then
                Dim minutes As Integer
                Dim seconds As Integer
                Dim hours As Integer
                Dim current As Date = Date.Now.ToUniversalTime
                hours = current.Hour
                minutes = current.Minute
                seconds = current.Second
                If seconds > 30 Then minutes = minutes + 1
                If minutes > 59 Then
                    minutes = 0
                    hours = hours + 1
                End If
                If hours > 23 Then hours = 0

                hrs = CStr(hours)
                If Len(hrs) = 1 Then hrs = "0" & hrs
                mns = CStr(minutes)
                If Len(mns) = 1 Then mns = "0" & mns

                Return g_Location.Time12hrFolder & "\" & hrs & mns & g_SoundPlayer.Time12HrExt
            Else
                Return ""
            End If
        Catch ex As Exception
            ErrorLog.LogError(g_ProgramName, "Return12HrFileName", ex.Message)
            Return ""
        End Try
    End Function

    Private Shared Function Return24HrFilename() As String
        Dim hrs As String = ""
        Dim mns As String = ""

        Try
            ' Same rules as the 12-hour version, with the 24-hour folder and extension.
            If g_SoundPlayer.AnnLocalTime = True Then
                Dim minutes As Integer
                Dim seconds As Integer
                Dim hours As Integer
                Dim current As Date = Date.Now.ToLocalTime
                hours = current.Hour
                minutes = current.Minute
                seconds = current.Second
                If seconds > 30 Then minutes = minutes + 1
                If minutes > 59 Then
                    minutes = 0
                    hours = hours + 1
                End If
                If hours > 23 Then hours = 0

                hrs = CStr(hours)
                If Len(hrs) = 1 Then hrs = "0" & hrs
                mns = CStr(minutes)
                If Len(mns) = 1 Then mns = "0" & mns

                Return g_Location.Time24hrFolder & "\" & hrs & mns & g_SoundPlayer.Time24HrExt
            ElseIf g_SoundPlayer.AnnUTCTime = True Then
                Dim minutes As Integer
                Dim seconds As Integer
                Dim hours As Integer
                Dim current As Date = Date.Now.ToUniversalTime
                hours = current.Hour
                minutes = current.Minute
                seconds = current.Second
                ' Same rounding as the local branch. For example, 09:14:31 UTC gives "0915".
                If seconds > 30 Then minutes = minutes + 1
                If minutes > 59 Then
                    minutes = 0
                    hours = hours + 1
                End If
                If hours > 23 Then hours = 0

                hrs = CStr(hours)
                If Len(hrs) = 1 Then hrs = "0" & hrs
                mns = CStr(minutes)
                If Len(mns) = 1 Then mns = "0" & mns

                Return g_Location.Time24hrFolder & "\" & hrs & mns & g_SoundPlayer.Time24HrExt
            Else
                Return ""
            End If
        Catch ex As Exception
            ErrorLog.LogError(g_ProgramName, "Return24HrFilename", ex.Message)
            Return ""
        End Try
    End Function

    Private Shared Function ReturnCelsiusFilename() As String
        Try
            ' The stored Fahrenheit temperature goes into the name in whole Celsius degrees, for
            ' example 72 gives "22" plus the extension. When the weather is not valid, or an error
            ' occurs, the fixed "00" file is used instead.
            If g_TwcWeatherValid.TWCWeatherValid = True Then
                Return g_Location.CelsiusFolder & "\" & CInt((CDbl(g_TWCCurrentConditions.Temperature) - 32) * 5 / 9).ToString() & g_SoundPlayer.CelsiusExt
            Else
                Return g_Location.CelsiusFolder & "\00" & g_SoundPlayer.CelsiusExt
            End If
        Catch ex As Exception
            ErrorLog.LogError(g_ProgramName, "ReturnCelsiusFilename", ex.Message)
            Return g_Location.CelsiusFolder & "\00" & g_SoundPlayer.CelsiusExt
        End Try
    End Function

    Private Shared Function ReturnFahrenheitFilename() As String
        Try
            ' Falls back to the same "00" name as the Celsius version when the weather is invalid
            ' or on error.
            If g_TwcWeatherValid.TWCWeatherValid = True Then
                Return g_Location.FahrenheitFolder & "\" & g_TWCCurrentConditions.Temperature & g_SoundPlayer.FahrenheitExt
            Else
                Return g_Location.FahrenheitFolder & "\00" & g_SoundPlayer.FahrenheitExt
            End If
        Catch ex As Exception
            ErrorLog.LogError(g_ProgramName, "ReturnFahrenheitFilename", ex.Message)
            Return g_Location.FahrenheitFolder & "\00" & g_SoundPlayer.FahrenheitExt
        End Try
    End Function

    ' Shows the audio file ID3 information
    Private Sub DisplayBalloonTip(ByVal fileName As String)
        Dim title As StringBuilder = New StringBuilder
        Dim body As StringBuilder = New StringBuilder
        Dim bitRate As String
        ' The tag reader is shared, so its FileName must be set before any property is read.
        ' Otherwise the values would describe the previous file.
        PublicMethods.g_SoundTag.FileName = fileName
        Dim duration As String = PublicMethods.g_SoundTag.Duration
        Dim artist As String = PublicMethods.g_SoundTag.Artist
        Dim album As String = PublicMethods.g_SoundTag.Title
        Dim category As String = GetLastFolderName(fileName)
        Dim fileType As String = PublicMethods.g_SoundTag.FileType
        bitRate = PublicMethods.g_SoundTag.BitRate
        Dim sampleRate As String = PublicMethods.g_SoundTag.SampleRate
        Dim genre As String = PublicMethods.g_SoundTag.Genre
        Dim year As String = PublicMethods.g_SoundTag.Year

        body.AppendLine("Format: " & fileType)
        body.AppendLine("Duration: " & duration)
        body.AppendLine("Bit Rate: " & bitRate)
        body.AppendLine("Sample Rate: " & sampleRate)
        ' Genre, year and category lines are left out when they are empty. Format, duration and
        ' rates always appear.
        If Not String.IsNullOrEmpty(genre) Then
            body.AppendLine("Genre: " & genre)
        End If
        If Not String.IsNullOrEmpty(year) Then
            body.AppendLine("Year: " & year)
        End If

        If Not String.IsNullOrEmpty(category) Then
            body.AppendLine("Category: " & category)
        End If
        ' The title is "artist - title" when both exist, either one alone when the other is empty,
        ' and "Untitled" when both are empty.
        If String.IsNullOrEmpty(artist) And String.IsNullOrEmpty(album) Then
            title.Append("Untitled")
        ElseIf String.IsNullOrEmpty(artist) And String.IsNullOrEmpty(album) = False Then
            title.Append(album)
        ElseIf String.IsNullOrEmpty(artist) = False And String.IsNullOrEmpty(album) Then
            title.Append(artist)
        Else
            title.Append(artist & " - " & album)
        End If

        With NotifyIconTray
            .BalloonTipIcon = ToolTipIcon.None
            If title Is Nothing = False Then .BalloonTipTitle = title.ToString
            If body Is Nothing = False Then .BalloonTipText = body.ToString
            ' The timeout is in milliseconds.
            .ShowBalloonTip(15000)
        End With
    End Sub
#End Region

#Region "Events"
    ' Controls everything requiring a short update period
    Private Sub TimerUpdate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerUpdate.Tick
        ' VUMeter
        VuMeterPeakLeft.Level = CInt((_Device.AudioMeterInformation.PeakValues(0) * 100))
        VuMeterPeakRight.Level = CInt((_Device.AudioMeterInformation.PeakValues(1) * 100))

        ' Silence Detector
        Dim level As Integer
        level = CInt((_Device.AudioMeterInformation.MasterPeakValue * 100))

        If level > 0 Then
            ToolStripLabelSilenceDetector.Image = My.Resources.SilenceOk
            TimerSilence.Stop()
        Else
            ToolStripLabelSilenceDetector.Image = My.Resources.SilenceBad
            TimerSilence.Start()
        End If
    End Sub

    ' This gets the playstate values from the Media Players
    Private Sub TimerPlayState_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerPlayState.Tick
        ' Paused leaves the Loaded flag as it was. Stopped still counts as loaded because the
        ' media stays open. Every other state clears both Loaded and Playing.
        Dim plyr1State As WMPLib.WMPPlayState = _MediaPlayer1.playState
        Dim plyr2State As WMPLib.WMPPlayState = _MediaPlayer2.playState

        Select Case plyr1State
            Case WMPLib.WMPPlayState.wmppsPaused
                _Player1Playing = False
            Case WMPLib.WMPPlayState.wmppsPlaying
                _Player1Playing = True
                _Player1Loaded = True
            Case WMPLib.WMPPlayState.wmppsStopped
                _Player1Stopped = True
                _Player1Loaded = True
                _Player1Playing = False
            Case Else
                _Player1Loaded = False
                _Player1Playing = False
        End Select

        Select Case plyr2State
            Case WMPLib.WMPPlayState.wmppsPaused
                _Player2Playing = False
            Case WMPLib.WMPPlayState.wmppsPlaying
                _Player2Playing = True
                _Player2Loaded = True
            Case WMPLib.WMPPlayState.wmppsStopped
                _Player2Stopped = True
                _Player2Loaded = True
                _Player2Playing = False
            Case Else
                _Player2Loaded = False
                _Player2Playing = False
        End Select

        ' Duration and position are refreshed only while loaded. Otherwise the last values stay in
        ' the arrays and are still read by the overlap timer.
        If _Player1Loaded Then
            _Duration(0) = _MediaPlayer1.currentMedia.duration
            _CurrentPosition(0) = _MediaPlayer1.controls.currentPosition
            _TimeRemaining(0) = _Duration(0) - _CurrentPosition(0)
        End If


        If _Player2Loaded Then
            _Duration(1) = _MediaPlayer2.currentMedia.duration
            _CurrentPosition(1) = _MediaPlayer2.controls.currentPosition
            _TimeRemaining(1) = _Duration(1) - _CurrentPosition(1)
        End If

        ' A remaining time of exactly zero marks the player as finished, even if the play state
        ' has not moved off Playing yet.
        If _TimeRemaining(0) = 0 And _Player1Loaded Then
            _Player1Loaded = False
            _Player1Playing = False
        End If
        If _TimeRemaining(1) = 0 And _Player2Loaded Then
            _Player2Loaded = False
            _Player2Playing = False
        End If
    End Sub

    ' Durations less than specified will have a shorter overlap 
    Private Sub TimerOverlap_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerOverlap.Tick
        ' Player 1 is checked first, so only one player's overlap is recomputed per tick even when
        ' both are playing.
        If _Player1Playing Then
            If _Player1ColdFlag = True Then
                ' Converts the millisecond setting to seconds and adds 0.1 s. For example, an
                ' OverlapCold of 500 gives 0.6 s.
                _Overlap(0) = (g_SoundPlayer.OverlapCold / 1000) + 0.1
                LabelPlayer1Header.Image = My.Resources.Cold
            ElseIf _Duration(0) > g_SoundPlayer.OverlapCutOver Then
                _Overlap(0) = (g_SoundPlayer.OverlapLong / 1000) + 0.1
                LabelPlayer1Header.Image = My.Resources.UnMuted
            Else
                _Overlap(0) = (g_SoundPlayer.OverlapShort / 1000) + 0.1
                LabelPlayer1Header.Image = My.Resources.ShortOverlap
            End If
        ElseIf _Player2Playing Then
            If _Player2ColdFlag = True Then
                _Overlap(1) = (g_SoundPlayer.OverlapCold / 1000) + 0.1
                LabelPlayer2Header.Image = My.Resources.Cold
            ElseIf _Duration(1) > g_SoundPlayer.OverlapCutOver Then
                _Overlap(1) = (g_SoundPlayer.OverlapLong / 1000) + 0.1
                LabelPlayer2Header.Image = My.Resources.UnMuted
            Else
                _Overlap(1) = (g_SoundPlayer.OverlapShort / 1000) + 0.1
                LabelPlayer2Header.Image = My.Resources.ShortOverlap
            End If
        End If

        ' The indicator shows active only while both players play at once, which is during the
        ' crossover itself.
        If _Player1Playing And _Player2Playing Then
            ToolStripLabelOverlap.Image = My.Resources.OverlapActive
        Else
            ToolStripLabelOverlap.Image = My.Resources.OverlapInactive
        End If
    End Sub

    ' Skip the selection when silence is detected
    Private Sub TimerSilence_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerSilence.Tick
        ' Stopping after the click means one skip per silent stretch. If silence continues, the
        ' next update tick starts the timer again, so another skip follows one interval later.
        ButtonSkipSelection.PerformClick()
        TimerSilence.Stop()
    End Sub
#End Region
End Class
