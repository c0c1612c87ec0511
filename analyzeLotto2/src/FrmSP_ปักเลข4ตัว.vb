Public Class FrmSP_ปักเลข4ตัว
    Inherits FrmSP_เลือกเลข

    Public Sub New()
        Text = "ปักเลข 4 ตัว"
    End Sub

    ''' <summary>
    ''' The four-digit numbers that fit the pattern in TextBox1, where "/" stands for the
    ''' missing digits, each from 0 to 9: "12/" gives 1200 to 1299, and "1/5" gives 1005, 1015 to
    ''' 1995. A pattern without "/" is taken as it is.
    ''' </summary>
    Protected Overrides Sub ListNumbers()
        ListBox1.Items.Clear()
        Dim pattern As String = TextBox1.Text.Trim
        Dim cut As Integer = pattern.IndexOf("/")
        Dim head As String = If(cut = -1, pattern, pattern.Substring(0, cut))
        Dim tail As String = If(cut = -1, "", pattern.Substring(cut + 1).Replace("/", ""))
        Dim missing As Integer = 4 - head.Length - tail.Length
        If (head & tail) <> "" AndAlso Not (head & tail).All(AddressOf Char.IsDigit) Then Exit Sub
        If missing < 0 OrElse (cut = -1 And missing <> 0) OrElse (cut <> -1 And missing = 0) Then Exit Sub
        For i As Integer = 0 To CInt(10 ^ missing) - 1
            ListBox1.Items.Add(head & If(missing = 0, "", i.ToString(New String("0"c, missing))) & tail)
        Next
    End Sub

End Class
