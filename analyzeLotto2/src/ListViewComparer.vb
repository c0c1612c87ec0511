''' <summary>
''' Column sorter for list views: compares the text of one column, as numbers when both texts are
''' numbers (so amounts such as "1,500" order by value), else as dates when both are dates, else
''' as text. SortOrder.Descending reverses the order.
''' </summary>
Public Class ListViewComparer
    Implements System.Collections.IComparer

    Private ReadOnly col As Integer
    Private ReadOnly order As SortOrder

    Public Sub New(ByVal column As Integer, ByVal order As SortOrder)
        Me.col = column
        Me.order = order
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim a As String = CType(x, ListViewItem).SubItems(col).Text
        Dim b As String = CType(y, ListViewItem).SubItems(col).Text
        Dim na, nb As Double
        Dim da, db As Date
        Dim result As Integer
        If Double.TryParse(a, na) AndAlso Double.TryParse(b, nb) Then
            result = na.CompareTo(nb)
        ElseIf Date.TryParse(a, da) AndAlso Date.TryParse(b, db) Then
            result = da.CompareTo(db)
        Else
            result = String.Compare(a, b)
        End If
        If order = SortOrder.Descending Then Return -result
        Return result
    End Function
End Class
