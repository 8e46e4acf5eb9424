Option Strict On
Option Explicit On
Option Infer Off

''' <summary>
''' Carries the selected item, its index and a selection flag. The control raises this only with
''' IsSelected True.
''' </summary>
Public Class IconPickerEventArgs
    Inherits EventArgs

    ''' <summary>
    ''' The three fields hold the constructor values, but the public setters can replace them
    ''' afterwards, so any holder of this instance can change what later readers see.
    ''' </summary>
    Private _IsSelected As Boolean
    Private _Item As ListViewItem
    Private _ItemIndex As Integer

    ''' <summary>
    ''' Values are stored exactly as passed, with no checks, so a Nothing item or a negative index
    ''' is kept as given.
    ''' </summary>
    Public Sub New(ByVal listItem As ListViewItem, ByVal listItemIndex As Integer, ByVal selected As Boolean)
        MyBase.New()
        _Item = listItem
        _ItemIndex = listItemIndex
        _IsSelected = selected
    End Sub

    Public Property Item() As ListViewItem
        Get
            Return _Item
        End Get
        Set(ByVal value As ListViewItem)
            _Item = value
        End Set
    End Property

    ''' <summary>
    ''' The index is stored separately from Item, so setting one does not update the other.
    ''' </summary>
    Public Property ItemIndex() As Integer
        Get
            Return _ItemIndex
        End Get
        Set(ByVal value As Integer)
            _ItemIndex = value
        End Set
    End Property

    Public Property IsSelected() As Boolean
        Get
            Return _IsSelected
        End Get
        Set(ByVal value As Boolean)
            _IsSelected = value
        End Set
    End Property

End Class
