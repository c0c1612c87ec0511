Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Graphics
Imports System.Drawing.Bitmap
Imports DevComponents.DotNetBar
Imports System.ServiceProcess
Imports System.Data.OleDb

Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    'คีย์เลข 2โต๊ด
    Private Sub Keep2tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep2tod.KeyDown
        ' Right steps through the boxes in a fixed chain: Keep2tod, Keep3tod, KeepRunUp,
        ' KeepRunDown, Keep2Up. Changing one target reorders the rest.
        If e.KeyCode = Keys.Right Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            ' Left mirrors Keep3Down's Right, which leads here, so the two keys undo each other;
            ' retargeting one side needs its pair changed too.
            Keep3Down.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Enter hands the keyboard back to Lno instead of moving on. Keys other than Right,
            ' Left and Enter do nothing here.
            Lno.Focus()
        End If
    End Sub
    'คีย์เลข 3โต๊ด
    Private Sub Keep3tod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Keep3tod.KeyDown
        ' Keep3tod sits between Keep2tod and KeepRunUp in the chain, so its Right and Left point
        ' at those two boxes.
        If e.KeyCode = Keys.Right Then
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep2tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub
    'คีย์เลขวิ่งบน
    Private Sub KeepRunUp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunUp.KeyDown
        If e.KeyCode = Keys.Right Then
            KeepRunDown.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Keep3tod.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            ' Every keep box sends Enter to Lno, so the number list is where typing returns after
            ' a limit is set.
            Lno.Focus()
        End If
    End Sub
    'คีย์เลขวิ่งล่าง
    Private Sub KeepRunDown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KeepRunDown.KeyDown
        ' This is where the Right chain reaches Keep2Up, its last box.
        If e.KeyCode = Keys.Right Then
            Keep2Up.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            ' Right here wraps to Keep2Up, and Keep2Up's Left returns here, so the chain forms a
            ' closed ring.
            KeepRunUp.Focus()
        ElseIf e.KeyCode = Keys.Enter Then
            Lno.Focus()
        End If
    End Sub

End Class
