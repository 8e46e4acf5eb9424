''' <summary>
''' Carries the text for ErrorMessage, such as a missing folder, a mismatched sound file or a
''' missing tag.
''' </summary>
Friend Class AverageTimeErrorEventArgs
    Inherits EventArgs

    Private _ErrorMessage As String

    Friend Sub New(ByVal errorMessage As String)
        _ErrorMessage = errorMessage
    End Sub


    Friend Property ErrorMessage() As String
        Get
            Return _ErrorMessage
        End Get
        Set(ByVal value As String)
            _ErrorMessage = value
        End Set
    End Property
End Class
