Public Class FrmSP_ตอง3
    Inherits FrmSP_เลือกเลข

    Public Sub New()
        Text = "ตอง"
    End Sub

    ''' <summary>
    ''' The three-of-a-kind numbers of the digits typed in TextBox1, or of all ten digits when
    ''' it is empty: "15" gives 111 and 555.
    ''' </summary>
    Protected Overrides Sub ListNumbers()
        ListBox1.Items.Clear()
        Dim digits As String = If(TextBox1.Text.Trim = "", "0123456789", TextBox1.Text.Trim)
        For Each d As Char In digits
            If Char.IsDigit(d) AndAlso Not ListBox1.Items.Contains(New String(d, 3)) Then ListBox1.Items.Add(New String(d, 3))
        Next
    End Sub

End Class
