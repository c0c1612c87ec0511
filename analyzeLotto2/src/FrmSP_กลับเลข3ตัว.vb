''' <summary>
''' A dialog that lists each other order of the digits typed in TextBox1. DigitOrders does the work,
''' and the ten-number and four-digit reverse dialogs reuse it too.
''' </summary>
Public Class FrmSP_กลับเลข3ตัว
    Inherits FrmSP_เลือกเลข

    Public Sub New()
        Text = "กลับเลข 3 ตัว"
    End Sub

    Protected Overrides Sub ListNumbers()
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
        ' The recursion produces number itself as well. It is added only once, so a single Remove
        ' takes it out.
        orders.Remove(number)
        Return orders
    End Function

    Private Shared Sub AddOrders(ByVal head As String, ByVal rest As String, ByVal orders As List(Of String))
        If rest = "" Then
            ' Repeated digits reach the same order more than once: 112 reaches 121 twice, but it
            ' is added once.
            If Not orders.Contains(head) Then orders.Add(head)
            Exit Sub
        End If
        For i As Integer = 0 To rest.Length - 1
            ' Each digit of rest moves in turn to the end of head: "" with "12" leads to "1" with
            ' "2" and "2" with "1", which give "12" and "21".
            AddOrders(head & rest(i), rest.Remove(i, 1), orders)
        Next
    End Sub

End Class
