Imports System.Collections

''' <summary>
''' This class is an implementation of the 'IComparer' interface.
''' </summary>
Public Class ListViewColumnSorter
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Specifies the column to be sorted
    ''' </summary>
    Private _ColumnToSort As Integer
    ''' <summary>
    ''' Specifies the order in which to sort (i.e. 'Ascending').
    ''' </summary>
    Private _OrderOfSort As System.Windows.Forms.SortOrder
    ''' <summary>
    ''' Case Insensitive Comparer object
    ''' </summary>
    Private _ObjectCompare As System.Collections.CaseInsensitiveComparer

    ''' <summary>
    ''' Class constructor.  Initializes various elements
    ''' </summary>
    Public Sub New()
        ' Initialize the sort order to 'none'.
        _OrderOfSort = System.Windows.Forms.SortOrder.None

        ' Initialize the CaseInsensitiveComparer object.
        _ObjectCompare = New CaseInsensitiveComparer

    End Sub

    ''' <summary>
    ''' This method is inherited from the 'IComparer' interface.  It compares the two objects passed using a case insensitive comparison.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
        Implements System.Collections.IComparer.Compare
        ' Cells are compared as text, ignoring case, so "abc" equals "ABC" and "10" sorts before
        ' "9".
        Dim Result As Integer

        Try
            ' DirectCast throws InvalidCastException for anything but a ListViewItem, and that
            ' exception is not caught here.
            Dim ListViewX As ListViewItem = DirectCast(x, ListViewItem)
            Dim ListViewY As ListViewItem = DirectCast(y, ListViewItem)

            ' Compare the two items.
            Result = _ObjectCompare.Compare(ListViewX.SubItems(_ColumnToSort).Text, ListViewY.SubItems(_ColumnToSort).Text)

            ' Calculate correct return value based on object comparison.
            If _OrderOfSort = SortOrder.Ascending Then
                ' Ascending sort is selected, return normal result of compare operation
                Return Result
            ElseIf _OrderOfSort = SortOrder.Descending Then
                ' Descending sort is selected, return negative result of compare operation
                Return (-Result)
            Else
                ' Return '0' to indicate they are equal
                Return 0
            End If

        Catch ex As ArgumentException
            ' An item with fewer subitems than SortColumn throws ArgumentOutOfRangeException,
            ' which derives from ArgumentException, so such pairs compare as equal.
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Gets or sets the number of the column to which to apply the sorting operation.
    ''' </summary>
    Public Property SortColumn() As Integer
        Set(ByVal Value As Integer)
            ' The value is not range-checked here. A column an item lacks only shows up in
            ' Compare, where that pair yields 0.
            _ColumnToSort = Value
        End Set
        Get
            Return _ColumnToSort
        End Get
    End Property

    ''' <summary>
    ''' Gets or sets the order of sorting to apply (e.g. 'Ascending' or 'Descending').
    ''' </summary>
    Public Property Order() As System.Windows.Forms.SortOrder
        Set(ByVal Value As SortOrder)
            ' With None, every pair compares equal, so the sort imposes no order.
            _OrderOfSort = Value
        End Set
        Get
            Return _OrderOfSort
        End Get
    End Property

End Class
