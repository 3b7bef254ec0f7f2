Imports System.Collections
Imports System.Windows.Forms

''' <summary>
''' This class is an implementation of the 'IComparer' interface.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    ''' <summary>
    ''' Specifies the column to be sorted
    ''' </summary>
    Friend ColumnToSort As Integer
    ''' <summary>
    ''' Specifies the order in which to sort (i.e. 'Ascending').
    ''' </summary>
    Friend OrderOfSort As SortOrder
    ''' <summary>
    ''' Case insensitive comparer object
    ''' </summary>
    Private ObjectCompare As CaseInsensitiveComparer

    ''' <summary>
    ''' Class constructor.  Initializes various elements
    ''' </summary>
    Public Sub New()
        ' Initialize the column to '0'.
        ColumnToSort = 0

        ' Initialize the sort order to 'none'.
        OrderOfSort = SortOrder.None

        ' Initialize the CaseInsensitiveComparer object.
        ObjectCompare = New CaseInsensitiveComparer()
    End Sub

    ''' <summary>
    ''' This method is inherited from the IComparer interface.  It compares the two objects passed using a case insensitive comparison.
    ''' </summary>
    ''' <param name="x">First object to be compared</param>
    ''' <param name="y">seconds object to be compared</param>
    ''' <returns>The result of the comparison. "0" if equal, negative if 'x' is
    ''' less than 'y' and positive if 'x' is greater than 'y'.
    ''' </returns>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim compareResult As Integer
        ' Cells are compared as text, case-insensitively under the current culture, so numbers
        ' sort by character: "10" comes before "9" ascending.
        Dim listviewX As ListViewItem
        Dim listviewY As ListViewItem

        ' Any failure, such as a column index past an item's last subitem or an object that is not
        ' a ListViewItem, is logged and the pair counts as equal.
        Try
            ' Cast the objects to be compared to ListViewItem objects.
            listviewX = CType(x, ListViewItem)
            listviewY = CType(y, ListViewItem)

            ' Compare the two items.
            compareResult = ObjectCompare.Compare(listviewX.SubItems(ColumnToSort).Text, listviewY.SubItems(ColumnToSort).Text)

            ' If ascending order of sort...
            If OrderOfSort = SortOrder.Ascending Then
                ' ... return result of the compare.
                Return compareResult
            ElseIf OrderOfSort = SortOrder.Descending Then
                ' ... Returns the negatives if descending order sort required 
                Return (-compareResult)
            Else
                ' ... return "0" to indicate equal objects.
                Return 0
            End If

        Catch ex As Exception
            ' This runs for every failing pair, so one bad column can log once per comparison
            ' during a single sort.
            AppendSB("ClassListViewSort: Compare")
            AppendSB("Message: " & ex.Message)
            AppendSB("Stack: " & ex.StackTrace)
            LogGSB()
            ' Returning zero keeps the exception from leaving Compare during ListView.Sort.
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Gets and Sets the column to sort.  We get and set this value so
    ''' that we know for this object which column to sort, rather than having
    ''' to sort on one column, store that and then anytime we wan to sort reset 
    ''' the column to sort.
    ''' </summary>
    ''' <value>Integer - the column to sort.</value>
    Public Property SortColumn() As Integer
        Get
            Return ColumnToSort
        End Get
        Set(ByVal newSortColumn As Integer)
            ' Setting this does not re-sort; the list keeps its order until sorted again.
            ColumnToSort = newSortColumn
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the current sort order.  We get and set this value so
    ''' that we know for this object which order to sort, rather than having
    ''' to sort on one order, store that and then anytime we wan to sort reset 
    ''' the sort order.
    ''' </summary>
    ''' <value>SortOrder - the sort order</value>
    Public Property Order() As SortOrder
        Get
            Return OrderOfSort
        End Get
        Set(ByVal newSortOrder As SortOrder)
            ' Descending negates the ascending result; None makes every pair compare equal.
            OrderOfSort = newSortOrder
        End Set
    End Property

End Class
