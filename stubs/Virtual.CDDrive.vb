' Stand-in for the Virtual.CDDrive audio CD player used by CDRipperEncoder (006). A CD drive is a
' device, so this is a plain stand-in with no sound: it plays the tracks of the Virtual.Ripper
' stand-in disc (the VIRTUAL_CD folder) as a state machine whose position advances with the clock,
' and stops by itself at the end of the track.
Imports Virtual.Ripper

Namespace Virtual.CDDrive

    Public Class CDDevice

        ''' <summary>Play: playing; Pause: paused; Resume: not playing, ready to play.</summary>
        Public Enum PlayStatus
            Play
            Pause
            [Resume]
        End Enum

        Private _status As PlayStatus = PlayStatus.Resume
        Private _started As DateTime
        Public Property CurrentTrack As Integer = 1
        Public ReadOnly Property CurrentDrive As Integer

        Public ReadOnly Property CDAvailable As Boolean
            Get
                Return VirtualDisc.TrackFiles().Length > 0
            End Get
        End Property

        Public Sub ChangeDrive(index As Integer)
            [Stop]()
            _CurrentDrive = index
        End Sub

        Private ReadOnly Property Length As TimeSpan
            Get
                Return TimeSpan.FromSeconds(VirtualDisc.TrackBytes(CurrentTrack) / 176400.0)
            End Get
        End Property

        ''' <summary>Playing ends by itself once the track's length has passed.</summary>
        Public ReadOnly Property Status As PlayStatus
            Get
                If _status = PlayStatus.Play AndAlso DateTime.Now - _started >= Length Then _status = PlayStatus.Resume
                Return _status
            End Get
        End Property

        ''' <summary>The current track's length as m:ss.</summary>
        Public ReadOnly Property TrackDuration As String
            Get
                Dim time = Length
                Return String.Format("{0}:{1:00}", CInt(Math.Floor(time.TotalMinutes)), time.Seconds)
            End Get
        End Property

        Public Sub Play()
            If VirtualDisc.TrackBytes(CurrentTrack) = 0 Then Return
            _started = DateTime.Now
            _status = PlayStatus.Play
        End Sub

        Public Sub [Stop]()
            _status = PlayStatus.Resume
        End Sub

        Public Sub Closing()
            [Stop]()
        End Sub

    End Class

End Namespace
