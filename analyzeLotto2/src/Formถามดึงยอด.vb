''' <summary>
''' Confirmation prompt whose IS_ok ends True only when ButtonX1 closes it, for the caller to read
''' afterwards.
''' </summary>
Public Class Formถามดึงยอด

    Public IS_ok As Boolean = False
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        IS_ok = True
        Me.Close()
    End Sub

    Private Sub Formถามดึงยอด_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Reset on each load, so reopening a reused form never reports an earlier answer.
        IS_ok = False

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        IS_ok = False
        Me.Close()
    End Sub
End Class
