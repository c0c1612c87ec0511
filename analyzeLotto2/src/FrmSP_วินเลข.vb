Public Class FrmSP_วินเลข
    Inherits FrmSP_เลือกเลข
    Friend WithEvents CheckBoxUPDOWN As CheckBox

    Public Sub New()
        Text = "วินเลข"
        ' The up-and-down choice sits above the buttons, which move down to make room for it.
        CheckBoxUPDOWN = New CheckBox With {.Location = New Point(12, 296), .Name = "CheckBoxUPDOWN", .Size = New Size(233, 30), .TabIndex = 5, .Text = "บน-ล่าง"}
        Controls.Add(CheckBoxUPDOWN)
        Button1.Top += 38
        Button2.Top += 38
        ClientSize = New Size(ClientSize.Width, ClientSize.Height + 38)
    End Sub

    ''' <summary>
    ''' Every two-digit number made of two different digits typed in TextBox1, in both
    ''' orders: "123" gives 12, 13, 21, 23, 31 and 32.
    ''' </summary>
    Protected Overrides Sub ListNumbers()
        ListBox1.Items.Clear()
        Dim digits As String = New String(TextBox1.Text.Where(AddressOf Char.IsDigit).Distinct().ToArray())
        For Each a As Char In digits
            For Each b As Char In digits
                If a <> b Then ListBox1.Items.Add(a & b)
            Next
        Next
    End Sub

End Class
