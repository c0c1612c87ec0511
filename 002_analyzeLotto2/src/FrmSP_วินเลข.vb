Public Class FrmSP_วินเลข

    ''' <summary>
    ''' The numbers that the caller writes to its grid after the dialog closes. It is emptied
    ''' each time the dialog opens and stays empty when the dialog is cancelled.
    ''' </summary>
    Public ReturnNNNN As New List(Of String)

    Private Sub FrmSP_วินเลข_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ReturnNNNN.Clear()
            ListNumbers()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ListNumbers()
    End Sub

    ''' <summary>
    ''' Every two-digit number made of two different digits typed in TextBox1, in both
    ''' orders: "123" gives 12, 13, 21, 23, 31 and 32.
    ''' </summary>
    Private Sub ListNumbers()
        ListBox1.Items.Clear()
        Dim digits As String = New String(TextBox1.Text.Where(AddressOf Char.IsDigit).Distinct().ToArray())
        For Each a As Char In digits
            For Each b As Char In digits
                If a <> b Then ListBox1.Items.Add(a & b)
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
