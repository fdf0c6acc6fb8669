Imports System.Collections
Imports System.Windows.Forms

''' <summary>
''' Sorts ListView Items by the Text of a Column
''' </summary>
Public Class ListViewColumnSorter : Implements IComparer

    'The Column of the Control that Should Be Sorted
    Private ColumnToSort As Integer
    'The Order of Sorting to use (Ascending, Descending, or None)
    Private OrderOfSort As SortOrder
    'The CaseInsensitiveComparer Object
    Private ObjectCompare As CaseInsensitiveComparer

    ''' <summary>
    ''' Initializes the Column Sorter
    ''' </summary>
    Public Sub New()
        'Initialize the Column to 0
        ColumnToSort = 0
        'Initialize the sort order to 'None'
        OrderOfSort = SortOrder.None
        'Initialize the CaseInsensitiveComparer Object
        ObjectCompare = New CaseInsensitiveComparer()
    End Sub

    ''' <summary>
    ''' Performs the Comparison of the two Objects
    ''' </summary>
    ''' <param name="x"> Object to Compare </param>
    ''' <param name="y"> Object to Compare </param>
    ''' <returns> The result of the Comparison, 
    ''' Positive Number x > y, 0 x = y, negative number x < y </returns>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        ' The text of column ColumnToSort is compared without case, so numbers and dates sort as
        ' text: "10" comes before "9".
        Dim ListItemX, ListItemY As ListViewItem
        Dim compareResult As Integer

        ' Cast the objects to be compared to ListViewItem
        ListItemX = CType(x, ListViewItem)
        ' Both arguments must be ListViewItem, or the cast throws.
        ListItemY = CType(y, ListViewItem)

        ' Compare the two values
        compareResult = ObjectCompare.Compare(ListItemX.SubItems(ColumnToSort).Text, ListItemY.SubItems(ColumnToSort).Text)

        ' Return the proper result for the sort order
        If OrderOfSort = SortOrder.Ascending Then
            Return compareResult
        ElseIf OrderOfSort = SortOrder.Descending Then
            ' Negating the result reverses the order without a second comparer.
            Return -compareResult
        Else
            ' With SortOrder.None every pair compares equal, so sorting gives no defined order.
            Return 0
        End If

    End Function

    ''' <summary>
    ''' Gets or sets the number of the column to be sorted
    ''' </summary>
    Public Property SortColumn() As Integer
        Get
            Return ColumnToSort
        End Get
        Set(ByVal Value As Integer)
            ' No range check: every item must have a subitem at this index, or Compare throws.
            ' Index 0 is the item's own text.
            ColumnToSort = Value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the order of sorting to use
    ''' </summary>
    Public Property Order() As SortOrder
        Get
            Return OrderOfSort
        End Get
        Set(ByVal Value As SortOrder)
            OrderOfSort = Value
        End Set
    End Property

End Class
