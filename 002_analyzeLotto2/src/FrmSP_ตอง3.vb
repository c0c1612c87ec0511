Public Class FrmSP_ตอง3

    ''' <summary>
    ''' The numbers that the caller writes to its grid after the dialog closes. It is emptied
    ''' each time the dialog opens and stays empty when the dialog is cancelled.
    ''' </summary>
    Public ReturnNNNN As New List(Of String)

    Private Sub FrmSP_ตอง3_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ReturnNNNN.Clear()
            ListNumbers()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ListNumbers()
    End Sub

    ''' <summary>
    ''' The three-of-a-kind numbers of the digits typed in TextBox1, or of all ten digits when
    ''' it is empty: "15" gives 111 and 555.
    ''' </summary>
    Private Sub ListNumbers()
        ListBox1.Items.Clear()
        Dim digits As String = If(TextBox1.Text.Trim = "", "0123456789", TextBox1.Text.Trim)
        For Each d As Char In digits
            If Char.IsDigit(d) AndAlso Not ListBox1.Items.Contains(New String(d, 3)) Then ListBox1.Items.Add(New String(d, 3))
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
