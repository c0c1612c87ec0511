' Arrow keys move focus along a fixed row of keep fields: Left from Keep3Down goes to Keep2Down,
' Right steps through Keep2tod, Keep3tod, KeepRunUp and KeepRunDown to Keep2Up, and within these
' five fields each Right target's Left key leads back. Enter in any of the five jumps to Lno
' instead. The handlers only change focus and share no state, so the order lives entirely in these
' paired targets, and any other key does nothing here.
Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub Keep3Down_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            ' Left leaves this set of handlers at Keep2Down.
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter skips the remaining fields and goes straight to Lno.
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep2tod_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub Keep3tod_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub KeepRunUp_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

    Private Sub KeepRunDown_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            ' Right from the last field handled here continues to Keep2Up.
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

End Class
