Public Class FormReportChange
    ''' <summary>
    ''' The registration code of the machine being replaced, set by the caller before ShowDialog.
    ''' </summary>
    Public COM_ID As String = ""

    Private Sub FormReportChange_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LabelX1.Text = "รหัสเครื่อง : " & COM_ID
        TextBox1.Text = ""
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        LOG("แจ้งเปลี่ยนเครื่อง " & COM_ID & " : " & TextBox1.Text, True)
        Me.Close()
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
