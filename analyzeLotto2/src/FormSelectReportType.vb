Public Class FormSelectReportType

    ''' <summary>
    ''' True only when ButtonOK closed the dialog. Radio1 then tells the caller to print the
    ''' summary split by group.
    ''' </summary>
    Public IS_OK As Boolean = False

    Private Sub FormSelectReportType_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then IS_OK = False
    End Sub

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        IS_OK = True
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        IS_OK = False
        Me.Close()
    End Sub

End Class
