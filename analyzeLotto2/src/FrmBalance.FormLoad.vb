' Loading the form resets it through Clear, then enables Timer1 to start ticking.
Partial Public Class FrmBalance
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub FrmBalance_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Clear()
        Timer1.Enabled = True
    End Sub

End Class
