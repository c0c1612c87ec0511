' Restores nine list controls after a batch edit and gives eight Keep input boxes keyboard
' navigation. The Keep handlers form one ring. Right moves focus to the next box in the order 2Up,
' 3Up, 2Down, 3Down, 2tod, 3tod, RunUp, RunDown and back to 2Up. Left moves the opposite way, and
' Enter always jumps to Lno.
Partial Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Style Designer "
    ''' <summary>
    ''' Ends an edit pass over Lno, the up, down and tod lists and the run lists in three sweeps.
    ''' Layout is resumed on all nine first, then redraw is released with EndUpdate, and only then
    ''' are the lists enabled again, so none takes input while still suspended.
    ''' </summary>
    Public Sub EndEditALL()
        Lno.ResumeLayout()
        L2up.ResumeLayout()
        L3up.ResumeLayout()
        L2down.ResumeLayout()
        L3down.ResumeLayout()
        L2tod.ResumeLayout()
        L3tod.ResumeLayout()
        LrunDown.ResumeLayout()
        LrunUp.ResumeLayout()
        Lno.EndUpdate()
        L2up.EndUpdate()
        L3up.EndUpdate()
        L2down.EndUpdate()
        L3down.EndUpdate()
        L2tod.EndUpdate()
        L3tod.EndUpdate()
        LrunDown.EndUpdate()
        LrunUp.EndUpdate()
        Lno.Enabled = True
        L2up.Enabled = True
        L3up.Enabled = True
        L2down.Enabled = True
        L3down.Enabled = True
        L2tod.Enabled = True
        L3tod.Enabled = True
        LrunDown.Enabled = True
        LrunUp.Enabled = True
    End Sub
    ''' <summary>
    ''' Each handler reacts only to Right, Left and Enter, and leaves e.Handled unset, so other keys
    ''' and the default key processing still reach the box.
    ''' </summary>
    Private Sub Keep2Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            ' Left from the first box in the ring wraps to the last one, KeepRunDown.
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter leaves the Keep boxes and puts focus on the Lno list, the same target from
            ' every box.
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3Up_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Up.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Up.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3Down_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3Down.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep2tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub Keep3tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    ''' <summary>
    ''' To change the ring order, edit the Right target of one box and the Left target of its
    ''' neighbour together, or the two directions stop mirroring each other.
    ''' </summary>
    Private Sub KeepRunUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        If e.KeyCode = Keys.Right Then
            ' Right from the last box wraps round to Keep2Up, closing the ring that Keep2Up's Left
            ' branch opens.
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

#End Region
End Class
