''' <summary>
''' Carries the success flag for Completed; Average raises it only with True, after AverageDuration
''' is set.
''' </summary>
Friend Class AverageTimeCompletedEventArgs
    Inherits EventArgs

    Private _Completed As Boolean

    Friend Sub New(ByVal completed As Boolean)
        _Completed = completed
    End Sub

    Friend Property Completed() As Boolean
        Get
            Return _Completed
        End Get
        Set(ByVal value As Boolean)
            _Completed = value
        End Set
    End Property
End Class
