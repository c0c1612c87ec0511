Public Class FormChangeGroup

    ''' <summary>
    ''' True only when a group button closed the dialog.
    ''' </summary>
    Public ISOK As Boolean = False
    ''' <summary>
    ''' The group picked: the text of the button that was pressed, which the caller sets to its
    ''' own group names before ShowDialog.
    ''' </summary>
    Public MODE As String = ""

    Private Sub FormChangeGroup_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            ISOK = False
            MODE = ""
        End If
    End Sub

    Private Sub ButtonUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUP.Click, ButtonDOWN.Click
        MODE = CType(sender, Button).Text
        ISOK = True
        Me.Close()
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ISOK = False
        Me.Close()
    End Sub

End Class
