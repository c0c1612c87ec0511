' Bounces focus from the eight Keep boxes to Lno, and turns clicks on three text boxes into a
' simulated F3 key press.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub GFO(sender As System.Object, e As System.EventArgs) Handles Keep2Up.GotFocus, Keep2Down.GotFocus, Keep2tod.GotFocus, Keep3Up.GotFocus, Keep3Down.GotFocus, Keep3tod.GotFocus, KeepRunUp.GotFocus, KeepRunDown.GotFocus
        ' Focus moves on as soon as it arrives, so the caret never stays in a Keep box.
        Lno.Focus()
    End Sub

    Private Sub TextBoxX18_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX18.MouseClick
        ' SendKeys sends to whichever window is active.
        SendKeys.Send("{F3}")
    End Sub

    Private Sub TextBoxX1_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX1.MouseClick
        SendKeys.Send("{F3}")
    End Sub

    Private Sub TextBoxX19_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX19.MouseClick
        SendKeys.Send("{F3}")
    End Sub
End Class
