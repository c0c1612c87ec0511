''' <summary>
''' Asks the user to reconnect the registered drive. The first button rechecks that drive's serial
''' against REG_COM_CODE and closes only on a match. The second button closes with ISOK still False,
''' for the caller to read.
''' </summary>
Public Class FormMessagebox_Hardlock
    ''' <summary>
    ''' True only once the drive at CheckHardlockPath carries the registered serial again.
    ''' </summary>
    Public ISOK As Boolean = False

    Private Sub FormMessagebox_Hardlock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset on each load so a reused instance never carries an earlier True into a new check.
        ISOK = False
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' The serial is read again on every click, so the user can plug the drive in and retry
        ' without reopening the form.
        ISOK = DriveSN_ตรวจสอบ(CheckHardlockPath) = REG_COM_CODE
        If ISOK Then
            Me.Close()
        Else
            MessageBox.Show("ไม่พบฮาร์ดล็อกที่ลงทะเบียนไว้", "ฮาร์ดล็อก", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
End Class
