' On load the form enables Timer1, whose first tick switches the timer off and calls คำนวนทั้งหมด
' once, so the work starts after loading finishes.
Partial Public Class Formความเสี่ยง
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Formความเสี่ยง_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Switching the timer off first means later ticks never repeat คำนวนทั้งหมด.
        Timer1.Enabled = False

        คำนวนทั้งหมด()
    End Sub

End Class
