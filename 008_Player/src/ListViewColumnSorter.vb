''' <summary>
''' Sorts ListView rows by the text of one column, ignoring case. Pass an instance to
''' ListView.ListViewItemSorter.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer
    ' Specifies the column to be sorted
    Private _ColumnToSort As Integer
    ' Specifies the order in which to sort (i.e. 'Ascending').
    Private _OrderOfSort As SortOrder
    ' Case insensitive comparer object
    Private _ObjectCompare As CaseInsensitiveComparer

    ' Class constructor.  Initializes various elements
    Public Sub New()
        ' Initialize the column to '0'
        ' Initialize the sort order to 'none'
        _OrderOfSort = SortOrder.None
        ' Initialize the CaseInsensitiveComparer object
        _ObjectCompare = New CaseInsensitiveComparer()
    End Sub

    ' This method is inherited from the IComparer interface.  It compares the two objects passed using a case insensitive comparison.
    ' 
    ' <param name="x">First object to be compared</param>
    ' <param name="y">Second object to be compared</param>
    ' <returns>The result of the comparison. "0" if equal, negative if 'x' is less than 'y' and positive if 'x' is greater than 'y'</returns>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' An out-of-range column raises ArgumentOutOfRangeException, which derives from
        ' ArgumentException and is handled below.
        Try
            Dim compareResult As Integer
            Dim listviewX As ListViewItem
            Dim listviewY As ListViewItem

            ' Cast the objects to be compared to ListViewItem objects
            listviewX = DirectCast(x, ListViewItem)
            listviewY = DirectCast(y, ListViewItem)

            ' Compare the two items
            compareResult = _ObjectCompare.Compare(listviewX.SubItems(_ColumnToSort).Text, listviewY.SubItems(_ColumnToSort).Text)

            ' Calculate correct return value based on object comparison
            If _OrderOfSort = SortOrder.Ascending Then
                ' Ascending sort is selected, return normal result of compare operation
                Return compareResult
            ElseIf _OrderOfSort = SortOrder.Descending Then
                ' Descending sort is selected, return negative result of compare operation
                Return (-compareResult)
            Else
                ' Return '0' to indicate they are equal
                Return 0
            End If
        Catch ex As ArgumentException
            ' Rows lacking the sort column compare as equal rather than failing the whole sort.
            Return 0
        End Try
    End Function

    ' Gets or sets the number of the column to which to apply the sorting operation (Defaults to '0').
    Public Property SortColumn() As Integer
        Set(ByVal Value As Integer)

            ' Callers set Order as well. With SortOrder.None every pair compares equal, so the
            ' rows are not reordered in any defined way.
            _ColumnToSort = Value

        End Set
        Get

            Return _ColumnToSort

        End Get
    End Property

    ' Gets or sets the order of sorting to apply (for example, 'Ascending' or 'Descending').
    Public Property Order() As SortOrder
        Set(ByVal Value As SortOrder)

            _OrderOfSort = Value

        End Set
        Get

            Return _OrderOfSort

        End Get
    End Property

End Class
