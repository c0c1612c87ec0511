' Keyboard navigation and form lifecycle for the results entry form. The date picker and the text
' boxes form a chain: Up moves focus to the previous field, while Enter or Down move to the next
' field, in the order DateTimePicker1, สามบน, สองล่าง, สามล่าง1, สามล่าง2, สามหน้า1, สามหน้า2.
' Closing the form is gated by chk() before save() runs. Loading sets Pro_busy around the first
' two loads.
Imports DevComponents.DotNetBar

Partial Public Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub DateTimePicker1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DateTimePicker1.KeyDown

        ' KeyData includes modifier flags, so only a bare Enter or Down matches here; Shift+Enter,
        ' for example, leaves focus where it is.
        If e.KeyData = Keys.Enter Then
            สามบน.Focus()
        ElseIf e.KeyData = Keys.Down Then
            สามบน.Focus()
        End If
    End Sub

    Private Sub TextBoxX1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามบน.KeyDown
        ' Each handler mirrors its neighbours, going back on Up and forward on Enter or Down, so
        ' inserting a field means updating the handlers on both sides of it.
        If e.KeyData = Keys.Up Then
            DateTimePicker1.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            สองล่าง.Focus()
        ElseIf e.KeyData = Keys.Down Then
            สองล่าง.Focus()
        End If
    End Sub


    Private Sub TextBoxX2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สองล่าง.KeyDown
        If e.KeyData = Keys.Up Then
            สามบน.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            สามล่าง1.Focus()
        ElseIf e.KeyData = Keys.Down Then
            สามล่าง1.Focus()
        End If
    End Sub

    Private Sub TextBoxX3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามล่าง1.KeyDown
        If e.KeyData = Keys.Up Then
            สองล่าง.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            สามล่าง2.Focus()
        ElseIf e.KeyData = Keys.Down Then
            สามล่าง2.Focus()
        End If
    End Sub

    Private Sub TextBoxX4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามล่าง2.KeyDown
        If e.KeyData = Keys.Up Then
            สามล่าง1.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            สามหน้า1.Focus()
        ElseIf e.KeyData = Keys.Down Then
            สามหน้า1.Focus()
        End If
    End Sub

    Private Sub TextBoxX5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามหน้า1.KeyDown
        If e.KeyData = Keys.Up Then
            สามล่าง2.Focus()
        ElseIf e.KeyData = Keys.Enter Then
            สามหน้า2.Focus()
        ElseIf e.KeyData = Keys.Down Then
            สามหน้า2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' This is the end of the chain: only Up is handled, so Enter and Down keep focus in this box.
    ''' </summary>
    Private Sub TextBoxX6_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles สามหน้า2.KeyDown
        If e.KeyData = Keys.Up Then
            สามหน้า1.Focus()
        End If
    End Sub
    Private Sub FrmWin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The form stays open whenever chk() returns False; save() is reached only after the check
        ' passes.
        If chk() = False Then
            e.Cancel = True
            Exit Sub
        End If
        save()
    End Sub
    Private Sub FrmWin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pro_busy is True only while loadundata and LoadDA run; loadun is called after the flag
        ' is cleared.
        Pro_busy = True
        loadundata()
        LoadDA()
        Pro_busy = False
        loadun()
    End Sub
End Class
