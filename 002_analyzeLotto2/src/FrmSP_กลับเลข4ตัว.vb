Public Class FrmSP_กลับเลข4ตัว

    ''' <summary>
    ''' The numbers that the caller writes to its grid after the dialog closes. It is emptied
    ''' each time the dialog opens and stays empty when the dialog is cancelled.
    ''' </summary>
    Public ReturnNNNN As New List(Of String)

    Private Sub FrmSP_กลับเลข4ตัว_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ReturnNNNN.Clear()
            ListNumbers()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ListNumbers()
    End Sub

    ''' <summary>
    ''' With ShowAll every other order of the four digits is listed; without it only the
    ''' number read backwards, so 1234 gives 4321.
    ''' </summary>
    Private Sub ListNumbers()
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
