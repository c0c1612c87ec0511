Public Class FormAddCust

    ''' <summary>
    ''' The code of the customer to add, set by the caller before ShowDialog and shown on the form.
    ''' </summary>
    Public รหัส As String = ""
    ''' <summary>
    ''' True only when the dialog was closed with ButtonOK; the caller then reads the name from
    ''' TextBox1 and the limit from TextBox2.
    ''' </summary>
    Public ISOK As Boolean = False

    Private Sub FormAddCust_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ISOK = False
            LabelCode.Text = รหัส
            TextBox1.Text = ""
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
