''' <summary>
''' This class is an implementation of the 'IComparer' interface.
''' </summary>
Public Class ListViewComparer
    Implements IComparer

    ' Specifies the column to be sorted
    Private m_ColumnNumber As Integer
    ' Specifies the order in which to sort (i.e. 'Ascending').
    Private m_SortOrder As SortOrder

    ''' <summary>
    ''' Class constructor.  Initializes various elements
    ''' </summary>
    Public Sub New(ByVal column_number As Integer, ByVal sort_order As SortOrder)
        ' Initialize the column to sort by.
        m_ColumnNumber = column_number

        ' Initialize the sort order.
        m_SortOrder = sort_order
    End Sub

    ''' <summary>
    ''' This method is inherited from the IComparer interface.
    ''' It compares the text of the two items in the sort column.
    ''' </summary>
    ''' <param name="x">First object to be compared</param>
    ''' <param name="y">Second object to be compared</param>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim listviewX As ListViewItem
        Dim listviewY As ListViewItem
        Dim string_x As String
        Dim string_y As String

        ' Cast the objects to be compared to ListViewItem objects.
        listviewX = CType(x, ListViewItem)
        ' Both arguments must be ListViewItems, or CType throws.
        listviewY = CType(y, ListViewItem)


        ' A row with fewer subitems than the column index sorts as empty text instead of throwing.
        ' For example, column 2 on a row with subitems 0 and 1 gives "".
        If listviewX.SubItems.Count <= m_ColumnNumber Then
            string_x = ""
        Else
            string_x = listviewX.SubItems(m_ColumnNumber).Text
        End If

        If listviewY.SubItems.Count <= m_ColumnNumber Then
            string_y = ""
        Else
            ' Text compares by the current culture, so "10" sorts before "9".
            string_y = listviewY.SubItems(m_ColumnNumber).Text
        End If

        ' Determine whether the sort order is ascending.
        If m_SortOrder = SortOrder.Ascending Then
            ' Return the comparison of the text in the 
            ' ListViewItem objects.
            Compare = String.Compare(string_x, string_y)
        Else
            ' Swapping the arguments reverses the order. Any order other than Ascending, including
            ' None, sorts descending.
            Compare = String.Compare(string_y, string_x)
        End If
    End Function
End Class
