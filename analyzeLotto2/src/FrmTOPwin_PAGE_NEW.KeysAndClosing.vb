Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' F1 and Escape are reported as handled after their action; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        If keyData = Keys.F1 Then
            PrintALL()
            Return True
        ElseIf keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Lno_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Lno.MouseWheel

        ' The wheel event carries HandledMouseEventArgs, and setting Handled stops the list's own
        ' wheel scroll, so only the keys below move it. A plain MouseEventArgs here would make the
        ' cast throw.
        Dim h As HandledMouseEventArgs = e
        h.Handled = True
        Lno.Focus()
        ' Only the sign of Delta counts. Every notch moves ten rows, and a Delta of zero scrolls
        ' down.
        If e.Delta > 0 Then

            ' SendKeys goes to the focused control, so Lno takes focus first. Keep ten Up sends
            ' matched with ten Down sends.
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")
            SendKeys.Send("{Up}")

        Else

            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")
            SendKeys.Send("{DOWN}")

        End If

    End Sub

    Private Sub FrmTOPwin_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

End Class
