Public Class FrmSP_กลับเลข4ตัว
    Inherits FrmSP_เลือกเลข

    Public Sub New()
        Text = "กลับเลข 4 ตัว"
    End Sub

    ''' <summary>
    ''' With ShowAll every other order of the four digits is listed; without it only the
    ''' number read backwards, so 1234 gives 4321.
    ''' </summary>
    Protected Overrides Sub ListNumbers()
        ListBox1.Items.Clear()
        Dim number As String = TextBox1.Text.Trim
        If ShowAll Then
            For Each n As String In FrmSP_กลับเลข3ตัว.DigitOrders(number)
                ListBox1.Items.Add(n)
            Next
        ElseIf number <> "" AndAlso number.All(AddressOf Char.IsDigit) Then
            Dim back As String = StrReverse(number)
            If back <> number Then ListBox1.Items.Add(back)
        End If
    End Sub

    Public ShowAll As Boolean

End Class
