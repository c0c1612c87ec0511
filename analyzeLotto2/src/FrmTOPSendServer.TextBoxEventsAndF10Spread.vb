' Handles text-box events for the form and runs the number-spreading step through a modal question
' dialog. Clicking any of several text boxes runs one of the ตัดยอด routines, and focus landing on
' any Keep box is passed to Lno. F10กระจายเลข and its auto counterpart share one flow: check that
' T1 or TRUN holds input, show Formถามกระจาย, then run กระจายB1, B2 and B3 in that order for each
' option that is ticked and still enabled. The auto counterpart also requires one of the two Auto
' conversion flags and sets Auto_convert_cut around the dialog.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Whenever one of the Keep boxes gains focus, focus moves straight to Lno, so none of these
    ''' boxes can be typed into.
    ''' </summary>
    Private Sub GFO(sender As System.Object, e As System.EventArgs) Handles Keep2Up.GotFocus, Keep2Down.GotFocus, Keep3Up.GotFocus, Keep3Down.GotFocus, Keep2tod.GotFocus, Keep3tod.GotFocus, KeepRunDown.GotFocus, KeepRunUp.GotFocus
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
    ''' <summary>
    ''' Unlike the other boxes, this one reacts on MouseDown, so ตัดยอด3ล่าง runs when the button is
    ''' pressed rather than after a full click.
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

    ''' <summary>
    ''' This handler has no Handles clause, so nothing in this file wires it to an event.
    ''' </summary>
    Private Sub TextBoxX1_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub TextBoxX12_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles TextBoxX12.MouseClick
        Call F10กระจายเลข()
    End Sub
    Sub F10กระจายเลข()
        ' And evaluates both sides. The spread goes ahead when either T1 or TRUN has text, and
        ' stops with an error box only when both are empty.
        If T1.Text = "" And TRUN.Text = "" Then
            MessageBox.Show("ก่อนกระจายเลขต้องคีย์เลขหนึ่งตัวก่อน", "จำกัดเครดิต", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Else

            Formถามกระจาย.ShowDialog()

            ' IS_CUT is read after the modal dialog has closed. When it is False, nothing is
            ' spread.
            If Formถามกระจาย.IS_CUT = True Then

                If Formถามกระจาย.CheckBox1.Enabled = True Then
                    If Formถามกระจาย.CheckBox1.Checked = True Then
                        ' The checkbox is disabled before its spread runs. A later opening of the
                        ' same dialog instance therefore skips that option, so each of B1, B2 and
                        ' B3 runs at most once while the instance keeps that state.
                        Formถามกระจาย.CheckBox1.Enabled = False
                        Call กระจายB1()
                        TextBoxX13.Visible = True

                    End If
                End If

                If Formถามกระจาย.CheckBox2.Enabled = True Then
                    If Formถามกระจาย.CheckBox2.Checked = True Then
                        Formถามกระจาย.CheckBox2.Enabled = False
                        Call กระจายB2()
                        TextBoxX13.Visible = True

                    End If
                End If
                If Formถามกระจาย.CheckBox3.Enabled = True Then
                    If Formถามกระจาย.CheckBox3.Checked = True Then
                        Formถามกระจาย.CheckBox3.Enabled = False
                        Call กระจายB3()
                        TextBoxX13.Visible = True

                    End If
                End If
            Else
                Exit Sub
            End If

        End If


    End Sub


    'สำหรับแอบเรียก Auto

    Sub F10กระจายเลขauto()

        ' The method goes on only when at least one of Auto_3UPto3TOD or Auto_3TODto3UP is True.
        If Auto_3UPto3TOD = True Or Auto_3TODto3UP = True Then
        Else
            Exit Sub
        End If
        ' The flag is cleared before the empty-input check, so it is also False on that early
        ' exit.
        Auto_convert_cut = False
        If T1.Text = "" And TRUN.Text = "" Then
        Exit Sub
        Else
            ' Auto_convert_cut stays True only while the dialog and the spread calls run, and it
            ' is reset right after them. Unlike the manual path, empty input here exits silently
            ' with no message.
            Auto_convert_cut = True
            Formถามกระจาย.ShowDialog()

            If Formถามกระจาย.IS_CUT = True Then

                If Formถามกระจาย.CheckBox1.Enabled = True Then
                    If Formถามกระจาย.CheckBox1.Checked = True Then
                        Formถามกระจาย.CheckBox1.Enabled = False
                        Call กระจายB1()
                        TextBoxX13.Visible = True

                    End If
                End If

                If Formถามกระจาย.CheckBox2.Enabled = True Then
                    If Formถามกระจาย.CheckBox2.Checked = True Then
                        Formถามกระจาย.CheckBox2.Enabled = False
                        Call กระจายB2()
                        TextBoxX13.Visible = True

                    End If
                End If
                If Formถามกระจาย.CheckBox3.Enabled = True Then
                    If Formถามกระจาย.CheckBox3.Checked = True Then
                        Formถามกระจาย.CheckBox3.Enabled = False
                        Call กระจายB3()
                        TextBoxX13.Visible = True

                    End If
                End If
            End If
            Auto_convert_cut = False
        End If


    End Sub


End Class
