' Stand-in for WMPLib, the Windows Media Player engine (a host and a sound device that can't be
' had here). It plays nothing: URL takes a file and its duration (read by TagLibSharp), play,
' pause and stop move through the play states, the position advances with the clock, and at the
' end of the file the player is Stopped. Used by Player (008) and the QuasaZo MediaPlayer (010).

Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
    End Enum

    Public Class WindowsMediaPlayer

        Private _URL As String = ""
        Private _State As WMPPlayState = WMPPlayState.wmppsUndefined
        ' Seconds into the file when play last started or the position was last set.
        Private _Offset As Double
        Private ReadOnly _Clock As New System.Diagnostics.Stopwatch()

        Public ReadOnly Property settings As New WMPSettings()
        Public ReadOnly Property controls As WMPControls
        Public ReadOnly Property currentMedia As New WMPMedia()

        ''' <summary>Every player made, so that the CoreAudioApi stand-in's meter can follow what plays.</summary>
        Friend Shared ReadOnly Players As New List(Of WeakReference)

        Public Sub New()
            controls = New WMPControls(Me)
            SyncLock Players
                Players.Add(New WeakReference(Me))
            End SyncLock
        End Sub

        Public Property URL As String
            Get
                Return _URL
            End Get
            Set(ByVal value As String)
                close()
                If String.IsNullOrEmpty(value) Then Return
                Using tagFile As TagLib.File = TagLib.File.Create(value)
                    currentMedia.duration = tagFile.Properties.Duration.TotalSeconds
                End Using
                _URL = value
                _State = WMPPlayState.wmppsStopped
                If settings.autoStart Then controls.play()
            End Set
        End Property

        Public ReadOnly Property playState As WMPPlayState
            Get
                Update()
                Return _State
            End Get
        End Property

        Public Sub close()
            _URL = ""
            currentMedia.duration = 0
            _Offset = 0
            _Clock.Reset()
            _State = WMPPlayState.wmppsUndefined
        End Sub

        ' Playing ends by itself once the clock passes the end of the file.
        Private Sub Update()
            If _State = WMPPlayState.wmppsPlaying AndAlso _Offset + _Clock.Elapsed.TotalSeconds >= currentMedia.duration Then
                MoveTo(WMPPlayState.wmppsStopped, 0)
            End If
        End Sub

        Private Sub MoveTo(ByVal state As WMPPlayState, ByVal position As Double)
            _State = state
            _Offset = position
            If state = WMPPlayState.wmppsPlaying Then _Clock.Restart() Else _Clock.Reset()
        End Sub

        Public Class WMPSettings
            Public Property autoStart As Boolean = True
            Public Property volume As Integer = 50
        End Class

        Public Class WMPMedia
            ''' <summary>Seconds.</summary>
            Public Property duration As Double
        End Class

        Public Class WMPControls

            Private ReadOnly _Player As WindowsMediaPlayer

            Friend Sub New(ByVal player As WindowsMediaPlayer)
                _Player = player
            End Sub

            Public Sub play()
                If _Player._State = WMPPlayState.wmppsStopped OrElse _Player._State = WMPPlayState.wmppsPaused Then
                    _Player.MoveTo(WMPPlayState.wmppsPlaying, _Player._Offset)
                End If
            End Sub

            Public Sub pause()
                If _Player.playState = WMPPlayState.wmppsPlaying Then
                    _Player.MoveTo(WMPPlayState.wmppsPaused, currentPosition)
                End If
            End Sub

            Public Sub [stop]()
                If _Player._State <> WMPPlayState.wmppsUndefined Then _Player.MoveTo(WMPPlayState.wmppsStopped, 0)
            End Sub

            ''' <summary>Seconds into the file.</summary>
            Public Property currentPosition As Double
                Get
                    _Player.Update()
                    Return _Player._Offset + _Player._Clock.Elapsed.TotalSeconds
                End Get
                Set(ByVal value As Double)
                    If _Player._State = WMPPlayState.wmppsUndefined Then Return
                    _Player.MoveTo(_Player._State, Math.Max(0, Math.Min(value, _Player.currentMedia.duration)))
                End Set
            End Property

        End Class

    End Class

End Namespace
