Option Strict On
Option Explicit On
Option Infer Off

' The MediaPlayer events: one class each, so that handlers name the event they handle.

Public Class OpenFileEventArgs
    Inherits EventArgs
End Class

Public Class PlayFileEventArgs
    Inherits EventArgs
End Class

Public Class PauseFileEventArgs
    Inherits EventArgs
End Class

Public Class StopFileEventArgs
    Inherits EventArgs
End Class

Public Class CloseFileEventArgs
    Inherits EventArgs
End Class

''' <summary>
''' Carries the error number of a failed media engine call and the MediaPlayer method that made it.
''' </summary>
Public Class ErrorEventArgs
    Inherits EventArgs

    Private ReadOnly _ErrorNumber As Integer
    Private ReadOnly _Method As String

    Public Sub New(ByVal errorNumber As Integer, ByVal method As String)
        MyBase.New()
        _ErrorNumber = errorNumber
        _Method = method
    End Sub

    Public ReadOnly Property ErrorNumber() As Integer
        Get
            Return _ErrorNumber
        End Get
    End Property

    Public ReadOnly Property Method() As String
        Get
            Return _Method
        End Get
    End Property

End Class
