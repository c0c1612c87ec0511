' Routes mouse actions on particular text boxes of the form to matching routines, and pushes focus
' away from eight Keep boxes onto Lno. The TextBoxX12 click handler opens the Formถามกระจาย dialog
' modally, reads its IS_CUT flag and check boxes once it closes, and from them runs กระจายB1,
' กระจายB2, both or neither.
Imports Microsoft.Office.Interop
Imports DevComponents.DotNetBar.Metro
Imports System.Data.Odbc
Imports DevComponents.DotNetBar.Rendering
Imports System.Runtime.InteropServices.Marshal
Imports System.Data.OleDb
Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Any time one of the eight Keep boxes gains focus, whether by Tab or by click, focus moves
    ''' straight to Lno, so keyboard input lands in Lno rather than in those boxes.
    ''' </summary>
    Private Sub GFO(sender As Object, e As System.EventArgs) Handles KeepRunDown.GotFocus, KeepRunUp.GotFocus, Keep2tod.GotFocus, Keep3tod.GotFocus, Keep2Up.GotFocus, Keep3Up.GotFocus, Keep3Down.GotFocus, Keep2Down.GotFocus
        Lno.Focus()
    End Sub

    Private Sub TextBoxX18_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX18.MouseClick
        ตัดยอด()

    End Sub

    Private Sub TextBoxX3_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX3.MouseClick
        ตัดยอด2บน()

    End Sub

    Private Sub TextBoxX5_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX5.MouseClick
        ตัดยอด3บน()

    End Sub

    Private Sub TextBoxX4_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX4.MouseClick
        ตัดยอด2ล่าง()

    End Sub

    Private Sub TextBoxX7_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX7.MouseClick
        ตัดยอด2โต๊ด()

    End Sub

    Private Sub TextBoxX6_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX6.MouseClick
        ตัดยอด3โต๊ด()

    End Sub

    Private Sub TextBoxX11_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX11.MouseClick
        ตัดยอดวิ่งบน()

    End Sub

    Private Sub TextBoxX10_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX10.MouseClick
        ตัดยอดวิ่งล่าง()

    End Sub

    Private Sub TextBoxX1_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX1.MouseClick
        ส่งExcel()

    End Sub

    ''' <summary>
    ''' This handler uses MouseDown, unlike the MouseClick handlers above, so ตัดยอด3ล่าง runs as
    ''' soon as the button is pressed, before it is released.
    ''' </summary>
    Private Sub TextBoxX8_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX8.MouseDown
        ตัดยอด3ล่าง()
    End Sub

    Private Sub TextBoxX8_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxX8.TextChanged

    End Sub

    Private Sub TextBoxX18_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxX18.TextChanged

    End Sub

    Private Sub TextBoxX3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxX3.TextChanged

    End Sub

    Private Sub TextBoxX1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub

    Private Sub TextBoxX12_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX12.MouseClick
        F10กระจายเลข()

    End Sub
    Public Sub F10กระจายเลข()
        ' ShowDialog blocks until the dialog closes, so IS_CUT and the check box states read below
        ' are the ones the user left.
        Formถามกระจาย.ShowDialog()
        ' When IS_CUT is not True, the method does nothing.
        If Formถามกระจาย.IS_CUT = True Then

            ' Disabling the check box before running the spread means a later F10กระจายเลข call
            ' skips this branch while the box stays disabled. If both boxes are enabled and
            ' checked, กระจายB1 runs first and then กระจายB2.
            If Formถามกระจาย.CheckBox1.Enabled = True Then
                If Formถามกระจาย.CheckBox1.Checked = True Then
                    Formถามกระจาย.CheckBox1.Enabled = False
                    กระจายB1()
                    ' TextBoxX13 is made visible whenever at least one spread routine has run.
                    TextBoxX13.Visible = True
                End If
            End If
            If Formถามกระจาย.CheckBox2.Enabled = True Then
                If Formถามกระจาย.CheckBox2.Checked = True Then
                    Formถามกระจาย.CheckBox2.Enabled = False
                    กระจายB2()
                    TextBoxX13.Visible = True
                End If
            End If
        End If

    End Sub

End Class
