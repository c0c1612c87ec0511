''' <summary>
''' Shown by ReadSettingsConfig when the registration code matched a drive's serial: it tells the
''' user which one (การลงทะเบียน).
''' </summary>
Public Class FormHardLockfound

    Private Sub FormHardLockfound_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LabelX1.Text = การลงทะเบียน
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX1.Click
        Me.Close()
    End Sub
End Class
