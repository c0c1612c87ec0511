' Resets the second column of every row in eight list views on the form to zero, leaving each
' list's rows and first-column text unchanged.
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each row must already have a sub-item at index 1, or the indexer throws; a list with no rows
    ''' simply skips its loop.
    ''' </summary>
    Sub clear_data()
        For i As Integer = 0 To L2up.Items.Count - 1
            ' The integer 0 becomes the text "0" when assigned.
            L2up.Items(i).SubItems(1).Text = 0
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            L3up.Items(i).SubItems(1).Text = 0
        Next
        For i As Integer = 0 To L2down.Items.Count - 1
            L2down.Items(i).SubItems(1).Text = 0
        Next
        For i As Integer = 0 To L3down.Items.Count - 1
            L3down.Items(i).SubItems(1).Text = 0
        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            L2tod.Items(i).SubItems(1).Text = 0
        Next
        For i As Integer = 0 To L3tod.Items.Count - 1
            L3tod.Items(i).SubItems(1).Text = 0
        Next
        For i As Integer = 0 To LrunUp.Items.Count - 1
            LrunUp.Items(i).SubItems(1).Text = 0
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            LrunDown.Items(i).SubItems(1).Text = 0
        Next
    End Sub
End Class
