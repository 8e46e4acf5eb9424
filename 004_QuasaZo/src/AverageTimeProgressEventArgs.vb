''' <summary>
''' Carries the running number of files Average has processed, counting from 1 up to the FileCount
''' set beforehand.
''' </summary>
Friend Class AverageTimeProgressEventArgs
    Inherits EventArgs

    Private _FileCount As Integer

    Friend Sub New(ByVal fileCount As Integer)
        _FileCount = fileCount
    End Sub

    Friend Property FileCount() As Integer
        Get
            Return _FileCount
        End Get
        Set(ByVal value As Integer)
            _FileCount = value
        End Set
    End Property
End Class
