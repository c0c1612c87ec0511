Public Class FormEditCust

    ''' <summary>
    ''' True only when the dialog was closed with ButtonOK. The caller fills TextBox1 (name) and
    ''' TextBox2 (limit) before ShowDialog and reads them back afterwards.
    ''' </summary>
    Public ISOK As Boolean = False

    Private Sub FormEditCust_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ISOK = False
            TextBox1.Select()
        End If
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        ISOK = True
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ISOK = False
        Me.Close()
    End Sub

End Class
