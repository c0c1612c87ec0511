''' <summary>
''' Query trace: while this window is open (ISHOWWW), LottoModule.connect adds each query it runs to
''' ListView1.
''' </summary>
Public Class FrmTestLog

    Public Shared ISHOWWW As Boolean = False

    Private Sub FrmTestLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ISHOWWW = True
    End Sub

    Private Sub FrmTestLog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ISHOWWW = False
    End Sub
End Class
