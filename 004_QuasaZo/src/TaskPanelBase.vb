''' <summary>
''' Declares a Friend class with no members of its own.
''' </summary>
Friend Class TaskPanelBase

End Class
