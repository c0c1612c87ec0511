Public Class FrmSP_กลับเลข10ตัว

    ''' <summary>
    ''' The numbers that the caller writes to its grid after the dialog closes. It is emptied
    ''' each time the dialog opens and stays empty when the dialog is cancelled.
    ''' </summary>
    Public ReturnNNNN As New List(Of String)

    Private Sub FrmSP_กลับเลข10ตัว_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ReturnNNNN.Clear()
            ListNumbers()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ListNumbers()
    End Sub

    ''' <summary>
    ''' Up to ten numbers, apart by spaces or commas, each with every other order of its
    ''' digits: "12 345" gives 12, 21, 345, 354, 435, 453, 534 and 543.
    ''' </summary>
    Private Sub ListNumbers()
        ListBox1.Items.Clear()
        Dim numbers() As String = TextBox1.Text.Split(New Char() {" "c, ","c}, StringSplitOptions.RemoveEmptyEntries)
        For i As Integer = 0 To Math.Min(numbers.Length, 10) - 1
            If Not numbers(i).All(AddressOf Char.IsDigit) Then Continue For
            If Not ListBox1.Items.Contains(numbers(i)) Then ListBox1.Items.Add(numbers(i))
            For Each n As String In FrmSP_กลับเลข3ตัว.DigitOrders(numbers(i))
                If Not ListBox1.Items.Contains(n) Then ListBox1.Items.Add(n)
            Next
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
