''' <summary>
''' Dialog whose only handler closes the form on ButtonX1.
''' </summary>
Public Class FormSHOWadmin

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
End Class
