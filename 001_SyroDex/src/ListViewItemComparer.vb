''' <summary>
''' Compares two <see cref="ListViewItem"/> instances.
''' </summary>
Friend NotInheritable Class ListViewItemComparer : Implements IComparer
    Private Order As SortOrder
    Private ColumnIndex As Integer
    ''' <summary>
    ''' Initializes a new ListViewItemComparer.
    ''' </summary>
    ''' <param name="Column">The Index of the column to be sorted.</param>
    ''' <param name="Sorting">Specifies whether the column will be sorted ascending or descending.</param>
    Protected Friend Sub New(ByVal Column As Integer, ByVal Sorting As SortOrder)
        ColumnIndex = Column
        Order = Sorting
    End Sub
    ''' <summary>
    ''' Compares two System.Windows.Forms.ListViewItems.
    ''' </summary>
    ''' <param name="x">The first System.Windows.Forms.ListViewItem instance to compare.</param>
    ''' <param name="y">The second System.Windows.Forms.ListViewItem instance to compare.</param>
    ''' <returns>A negative value if x is less than y, 0 if x is equal to y, and a positive value if x is greater than y.</returns>
    Protected Friend Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim itemX As ListViewItem = CType(x, ListViewItem)
        Dim itemY As ListViewItem = CType(y, ListViewItem)

        Dim textX As String
        ' A row with fewer subitems than the column index counts as an empty string, so short rows
        ' sort without an index error.
        If itemX.SubItems.Count <= ColumnIndex Then
            textX = String.Empty
        Else
            textX = itemX.SubItems(ColumnIndex).Text
        End If

        Dim textY As String
        If itemY.SubItems.Count <= ColumnIndex Then
            textY = String.Empty
        Else
            textY = itemY.SubItems(ColumnIndex).Text
        End If

        If Order = SortOrder.Ascending Then
            ' Cells compare by value only when both parse as numbers, so "9" sorts before "10" and
            ' "1.2" before "1.5". A mixed pair falls back to text order.
            If IsNumeric(textX) AndAlso IsNumeric(textY) Then
                Return CDbl(textX).CompareTo(CDbl(textY))
            End If
            Return String.Compare(textX, textY)
        End If

        ' Any order other than Ascending, including None, sorts descending by swapping the
        ' operands.
        If IsNumeric(textX) AndAlso IsNumeric(textY) Then
            Return CDbl(textY).CompareTo(CDbl(textX))
        Else
            Return String.Compare(textY, textX)
        End If
    End Function
End Class
