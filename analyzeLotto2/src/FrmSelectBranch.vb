''' <summary>
''' Picks a branch of LottoDoc.mas_branch. Choosing one sets Branch_ID; cancelling leaves it as
''' the caller set it.
''' </summary>
Public Class FrmSelectBranch

    Private Sub FrmSelectBranch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DataGridView1.DataSource = connect("SELECT * FROM LottoDoc.mas_branch").Tables(0)
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Branch_ID = DataGridView1.CurrentRow.Cells("id").Value
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
