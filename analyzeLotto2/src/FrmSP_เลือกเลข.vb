''' <summary>
''' The number-list dialogs of the bet-entry screens (reversed, three-of-a-kind, pinned and
''' winning numbers): TextBox1 takes the number, ListBox1 lists the numbers that each dialog's
''' ListNumbers makes of it, TextBox3 the amount that the caller reads. OK hands the list on in
''' ReturnNNNN.
''' </summary>
Public Class FrmSP_เลือกเลข

    ''' <summary>
    ''' The numbers that the caller writes to its grid after the dialog closes. It is emptied
    ''' each time the dialog opens and stays empty when the dialog is cancelled.
    ''' </summary>
    Public ReturnNNNN As New List(Of String)

    Protected Overridable Sub ListNumbers()
    End Sub

    Private Sub FrmSP_เลือกเลข_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ReturnNNNN.Clear()
            ListNumbers()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        ListNumbers()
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
