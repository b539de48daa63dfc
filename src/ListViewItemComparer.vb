' Orders ListViewItems by the text of one sub-item column, for use as a ListView sorter.
Imports System
Imports System.Collections
Imports System.Windows.Forms

Class ListViewItemComparer
    Implements IComparer
    ''' <summary>
    ''' Index into SubItems; the default constructor picks column 0 ascending.
    ''' </summary>
    Private col As Integer
    Private order As SortOrder
    Public Sub New()
        col = 0
        order = SortOrder.Ascending
    End Sub
    Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
        Me.col = column
        Me.order = order
    End Sub
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        ' Compare as date				
        Try
            Dim dateX As DateTime, dateY As DateTime
            Dim compareDate As Integer
            ' If either text fails to parse as a date, the exception is swallowed and the pair is
            ' compared as strings instead; two dates sort chronologically, while a date against
            ' plain text falls through to string order.
            dateX = DateTime.Parse((CType(x, ListViewItem).SubItems(col).Text))
            dateY = DateTime.Parse((CType(y, ListViewItem).SubItems(col).Text))
            compareDate = DateTime.Compare(dateX, dateY)
            ' Negating flips the order; any value other than Descending, including None, sorts
            ' ascending.
            If order = SortOrder.Descending Then
                compareDate = compareDate * -1
            End If
            Return compareDate
        Catch
        End Try
        ' Compare as string				
        Dim compareString As Integer
        compareString = [String].Compare(CType(x, ListViewItem).SubItems(col).Text, (CType(y, ListViewItem).SubItems(col).Text))
        If order = SortOrder.Descending Then
            compareString = compareString * -1
        End If
        Return compareString
    End Function
End Class
