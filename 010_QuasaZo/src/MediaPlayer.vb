Option Strict On
Option Explicit On
Option Infer Off

Imports WMPLib

''' <summary>
''' Opens and plays one sound file at a time through the media engine. Times are in milliseconds
''' and the volume runs from 0 to 1000. Callers wait on Opened and Playing: Close clears Opened,
''' StopPlay clears Playing, and Playing ends by itself at the end of the file.
''' </summary>
Public Class MediaPlayer

#Region " Declarations "

    Private ReadOnly _Player As New WindowsMediaPlayer()
    Private _Opened As Boolean
    Private _VolumeAll As Integer = 1000
    ' Watches a playing file so that StopFile is raised when it ends by itself.
    Private WithEvents _EndTimer As New Timer() With {.Interval = 200}

    Public Event OpenFile As EventHandler(Of OpenFileEventArgs)
    Public Event PlayFile As EventHandler(Of PlayFileEventArgs)
    Public Event PauseFile As EventHandler(Of PauseFileEventArgs)
    Public Event StopFile As EventHandler(Of StopFileEventArgs)
    Public Event CloseFile As EventHandler(Of CloseFileEventArgs)
    Public Event ErrorNumber As EventHandler(Of ErrorEventArgs)

    ''' <param name="device">The output device; the media engine has one.</param>
    Public Sub New(ByVal device As Integer)
        _Player.settings.autoStart = False
    End Sub

#End Region

#Region " Properties "

    Public ReadOnly Property Opened() As Boolean
        Get
            Return _Opened
        End Get
    End Property

    Public ReadOnly Property Playing() As Boolean
        Get
            Return _Player.playState = WMPPlayState.wmppsPlaying
        End Get
    End Property

    Public Property VolumeAll() As Integer
        Get
            Return _VolumeAll
        End Get
        Set(ByVal value As Integer)
            _VolumeAll = Math.Max(0, Math.Min(1000, value))
            _Player.settings.volume = _VolumeAll \ 10
        End Set
    End Property

    Public ReadOnly Property Duration() As Long
        Get
            Return CLng(_Player.currentMedia.duration * 1000)
        End Get
    End Property

    Public ReadOnly Property CurrentPosition() As Long
        Get
            Return CLng(_Player.controls.currentPosition * 1000)
        End Get
    End Property

#End Region

#Region " Public Methods "

    Public Sub Open(ByVal fileName As String)
        Try
            _Player.URL = fileName
            _Opened = True
            RaiseEvent OpenFile(Me, New OpenFileEventArgs())
        Catch ex As Exception
            _Opened = False
            RaiseEvent ErrorNumber(Me, New ErrorEventArgs(ex.HResult, "Open"))
        End Try
    End Sub

    Public Sub Play()
        If Not _Opened Then Return
        _Player.controls.play()
        _EndTimer.Start()
        RaiseEvent PlayFile(Me, New PlayFileEventArgs())
    End Sub

    ''' <summary>Pauses a playing file; a paused file plays on.</summary>
    Public Sub Pause()
        If _Player.playState = WMPPlayState.wmppsPaused Then
            Play()
        ElseIf Playing Then
            _Player.controls.pause()
            _EndTimer.Stop()
            RaiseEvent PauseFile(Me, New PauseFileEventArgs())
        End If
    End Sub

    Public Sub StopPlay()
        _Player.controls.stop()
        _EndTimer.Stop()
        RaiseEvent StopFile(Me, New StopFileEventArgs())
    End Sub

    Public Sub Close()
        _EndTimer.Stop()
        _Player.close()
        _Opened = False
        RaiseEvent CloseFile(Me, New CloseFileEventArgs())
    End Sub

    ''' <param name="position">Milliseconds into the file.</param>
    Public Sub Seek(ByVal position As Long)
        If _Opened Then _Player.controls.currentPosition = position / 1000.0
    End Sub

#End Region

#Region " Events "

    Private Sub _EndTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _EndTimer.Tick
        If Not Playing Then
            _EndTimer.Stop()
            RaiseEvent StopFile(Me, New StopFileEventArgs())
        End If
    End Sub

#End Region

End Class
