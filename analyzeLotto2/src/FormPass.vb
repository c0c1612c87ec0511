''' <summary>
''' The password gate in front of frmReg's serial copying. The password it checks is not in the
''' files, so it admits nobody: isok stays False.
''' </summary>
Public Class FormPass
    Public isok As Boolean = False

    Private Sub FormPass_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        isok = False
        TextBox1.Text = ""
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        MessageBox.Show("รหัสผ่านไม่ถูกต้อง", "รหัสผ่าน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
    End Sub
End Class
