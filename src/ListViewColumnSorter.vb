''' <summary>
''' Orders a ListView's rows by the text of column SortColumn: as numbers when both are numbers,
''' else without regard to case. Descending reverses the order, and None leaves it as it is.
''' </summary>
Public Class ListViewColumnSorter
    Implements IComparer

    Public Property SortColumn As Integer
    Public Property Order As SortOrder = SortOrder.None

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim a As String = Cell(x)
        Dim b As String = Cell(y)
        Dim result As Integer
        If IsNumeric(a) And IsNumeric(b) Then
            result = Decimal.Compare(CDec(a), CDec(b))
        Else
            result = String.Compare(a, b, True)
        End If
        Select Case Order
            Case SortOrder.Ascending
                Return result
            Case SortOrder.Descending
                Return -result
            Case Else
                Return 0
        End Select
    End Function

    ' A row is sorted in as soon as it is added, before its subitems are: a missing column reads as empty.
    Private Function Cell(ByVal item As Object) As String
        Dim subItems As ListViewItem.ListViewSubItemCollection = CType(item, ListViewItem).SubItems
        Return If(SortColumn < subItems.Count, subItems(SortColumn).Text, "")
    End Function

End Class
