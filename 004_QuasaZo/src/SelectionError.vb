' Two event-argument types carry values from the code that raises an event to its handlers: one
' holds a single Boolean flag, the other an integer selection error paired with a category string.
' Each copies its constructor arguments into private fields and exposes them as read/write
' properties, so a handler can overwrite a value after the event is raised.
#Region "Imports Statements"


#End Region

Friend Class SelectedEventArgs
    Inherits System.EventArgs

    Private _Selected As Boolean

#Region "Constructor"

    Friend Sub New(ByVal selected As Boolean)
        _Selected = selected
    End Sub

#End Region

#Region "Properties"

    Friend Property Selected() As Boolean
        Get
            Return _Selected
        End Get
        Set(ByVal value As Boolean)
            _Selected = value
        End Set
    End Property

#End Region

End Class

Friend Class SelectionErrorEventArgs
    Inherits System.EventArgs

    Private _SelectionError As Integer
    Private _Category As String

#Region "Constructor"

    ''' <summary>
    ''' Neither argument is checked, so the category may be Nothing or empty.
    ''' </summary>
    Friend Sub New(ByVal selectionError As Integer, ByVal category As String)
        _SelectionError = selectionError
        _Category = category
    End Sub

#End Region

#Region "Properties"

    Friend Property SelectionError() As Integer
        Get
            Return _SelectionError
        End Get
        Set(ByVal value As Integer)
            _SelectionError = value
        End Set
    End Property

    Friend Property Category() As String
        Get
            Return _Category
        End Get
        Set(ByVal value As String)
            _Category = value
        End Set
    End Property

#End Region

End Class
