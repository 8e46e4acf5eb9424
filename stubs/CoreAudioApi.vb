' Stand-in for CoreAudioApi, the wrapper of the Windows audio endpoint meter that the Player's peak
' meters and silence detector read. There is no sound here, so the default render endpoint's meter
' follows the media-engine stand-in: while a WMPLib.WindowsMediaPlayer plays at a volume above
' zero the peaks follow that volume (0 to 100 gives 0 to 1), and they are zero when nothing plays.
Namespace CoreAudioApi

    Public Enum EDataFlow
        eRender
        eCapture
        eAll
    End Enum

    Public Enum ERole
        eConsole
        eMultimedia
        eCommunications
    End Enum

    Public Class MMDeviceEnumerator
        Public Function GetDefaultAudioEndpoint(dataFlow As EDataFlow, role As ERole) As MMDevice
            Return New MMDevice()
        End Function
    End Class

    Public Class MMDevice
        Public ReadOnly Property AudioMeterInformation As New AudioMeterInformation()
    End Class

    Public Class AudioMeterInformation
        ''' <summary>The loudest playing player's volume as a peak from 0 to 1.</summary>
        Public ReadOnly Property MasterPeakValue As Single
            Get
                Dim peak As Single = 0
                SyncLock WMPLib.WindowsMediaPlayer.Players
                    For Each reference As WeakReference In WMPLib.WindowsMediaPlayer.Players
                        Dim player As WMPLib.WindowsMediaPlayer = TryCast(reference.Target, WMPLib.WindowsMediaPlayer)
                        If player IsNot Nothing AndAlso player.playState = WMPLib.WMPPlayState.wmppsPlaying Then
                            peak = Math.Max(peak, Math.Max(0, Math.Min(100, player.settings.volume)) / 100.0F)
                        End If
                    Next
                End SyncLock
                Return peak
            End Get
        End Property

        ''' <summary>Per channel (0 left, 1 right): both channels carry the master peak.</summary>
        Public ReadOnly Property PeakValues As AudioMeterInformationChannels
            Get
                Return New AudioMeterInformationChannels(MasterPeakValue)
            End Get
        End Property
    End Class

    Public Class AudioMeterInformationChannels
        Private ReadOnly _Peak As Single

        Friend Sub New(peak As Single)
            _Peak = peak
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return 2
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Single
            Get
                If index < 0 OrElse index >= Count Then Throw New ArgumentOutOfRangeException(NameOf(index))
                Return _Peak
            End Get
        End Property
    End Class

End Namespace
