Public Class FrmSP_กลับเลข10ตัว
    Inherits FrmSP_เลือกเลข

    Public Sub New()
        Text = "กลับเลข 10 ตัว"
    End Sub

    ''' <summary>
    ''' Up to ten numbers, apart by spaces or commas, each with every other order of its
    ''' digits: "12 345" gives 12, 21, 345, 354, 435, 453, 534 and 543.
    ''' </summary>
    Protected Overrides Sub ListNumbers()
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

End Class
