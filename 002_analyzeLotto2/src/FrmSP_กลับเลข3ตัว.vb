Public Class FrmSP_กลับเลข3ตัว

    ''' <summary>
    ''' The numbers that the caller writes to its grid after the dialog closes. It is emptied
    ''' each time the dialog opens and stays empty when the dialog is cancelled.
    ''' </summary>
    Public ReturnNNNN As New List(Of String)

    Private Sub FrmSP_กลับเลข3ตัว_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ReturnNNNN.Clear()
            ListNumbers()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ListNumbers()
    End Sub

    Private Sub ListNumbers()
        ListBox1.Items.Clear()
        For Each n As String In DigitOrders(TextBox1.Text.Trim)
            ListBox1.Items.Add(n)
        Next
    End Sub

    ''' <summary>
    ''' Every other order of the digits of number, each once: 123 gives 132, 213, 231, 312 and
    ''' 321, and 112 gives 121 and 211. Anything but digits gives none.
    ''' </summary>
    Friend Shared Function DigitOrders(ByVal number As String) As List(Of String)
        Dim orders As New List(Of String)
        If number = "" OrElse Not number.All(AddressOf Char.IsDigit) Then Return orders
        AddOrders("", number, orders)
        orders.Remove(number)
        Return orders
    End Function

    Private Shared Sub AddOrders(ByVal head As String, ByVal rest As String, ByVal orders As List(Of String))
        If rest = "" Then
            If Not orders.Contains(head) Then orders.Add(head)
            Exit Sub
        End If
        For i As Integer = 0 To rest.Length - 1
            AddOrders(head & rest(i), rest.Remove(i, 1), orders)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ReturnNNNN.Clear()
        For Each n As String In ListBox1.Items
            ReturnNNNN.Add(n)
        Next
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ReturnNNNN.Clear()
        Me.Close()
    End Sub

End Class
