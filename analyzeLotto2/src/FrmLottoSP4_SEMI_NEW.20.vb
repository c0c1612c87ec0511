' Handles keyboard entry of a number in Tnum and decides which amount boxes (Tup, Tdown, Ttod)
' accept input, based on the number's length, its '-' or '/' marks, and six checkboxes that block
' each box. Tnum_KeyPress filters keys and turns '-', space and '+' into checkbox toggles.
' Tnum_KeyUp requires a member and a sheet to be chosen first. Tnum_LostFocus fills CheckBoxกลับ
' with the digit permutations. check_num applies an ordered chain of rules and then empties every
' disabled amount box. clearbox is the shared reset that the failure branches, and any change of a
' blocking checkbox, fall back to.
Imports System.Data.OleDb
Imports analyze_Lotto2.LottoModule
Imports ADODB
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing


Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Resets the entry row. It clears Tnum, disables all three amount boxes and returns focus to
    ''' Tnum. When art is True it first shows an error box with the rejected Tnum text appended. The
    ''' typed amounts survive only while CheckBoxMoney is checked.
    ''' </summary>
    Public Sub clearbox(Optional ByVal art As Boolean = True)

        If art = True Then
            MessageBox.Show("ไม่พบเลข " & Tnum.Text, "แจ้งเหตุการณ์", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
        ' With CheckBoxMoney checked the amounts stay for the next number, so the same stake can
        ' be reused.
        If CheckBoxMoney.Checked = False Then
            Tup.Text = ""
            Tdown.Text = ""
            Ttod.Text = ""
        End If


        Tup.Enabled = False
        Tdown.Enabled = False
        Ttod.Enabled = False
        Tnum.Text = ""
        Tnum.Focus()

    End Sub
    Private Sub Tnum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tnum.KeyPress
        ' Character code 46 ('.') skips every filter below and is accepted as typed.
        If Asc(e.KeyChar) <> 46 Then
            ' Code 47 ('/') leaves the handler before the digit filter, so it reaches the textbox.
            If Asc(e.KeyChar) = 47 Then
                Exit Sub
            End If
            ' Code 45 ('-') is never inserted into Tnum. It only flips CheckBoxMoney, which
            ' decides whether clearbox keeps the amounts.
            If Asc(e.KeyChar) = 45 Then
                If CheckBoxMoney.Checked = False Then
                    CheckBoxMoney.Checked = True
                Else
                    CheckBoxMoney.Checked = False
                End If
                e.Handled = True

            Else
                ' Space (32) and '+' (43) toggle CheckBoxกลับ instead of being typed. A disabled
                ' checkbox is forced unchecked rather than toggled.
                If Asc(e.KeyChar) = 32 Or Asc(e.KeyChar) = 43 Then
                    If CheckBoxกลับ.Enabled = False Then
                        CheckBoxกลับ.Checked = False

                    Else
                        If CheckBoxกลับ.Checked = True Then
                            CheckBoxกลับ.Checked = False

                        Else
                            CheckBoxกลับ.Checked = True
                            ' The sound is started only when the checkbox turns on, and only if
                            ' ButtonSound's caption equals "เปิดเสียง". n is set beforehand.
                            n = "กลับ "
                            If ButtonSound.Text = "เปิดเสียง" Then
                                StartThreadSound()
                            End If
                        End If

                    End If


                    e.Handled = True

                End If


                ' Keys.Back is 8, so backspace passes. Any other key outside '0' to '9' (48 to 57)
                ' is swallowed, including space and '+', which were already handled above.
                If Not Asc(e.KeyChar) = CType(Keys.Back, Byte) Then

                    If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                        e.Handled = True
                    End If
                End If
            End If

        End If
    End Sub
    Private Sub Tnum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyUp

        ' Both รหัสบุคคล and แผ่นที่ must be set before anything typed is kept. Otherwise Tnum is
        ' emptied after every key release.
        If รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาเลือกสมาชิก", "แจ้งเหตุการณ์", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Tnum.Text = ""
            Exit Sub

        End If

        If แผ่นที่ = "" Then
            MessageBox.Show("กรุณาเลือกงวดหวย", "แจ้งเหตุการณ์", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Tnum.Text = ""
            Exit Sub

        End If


    End Sub
    ''' <summary>
    ''' The checkbox is re-enabled first. Every branch that cannot build permutations disables it
    ''' again, and the EnabledChanged handler then unchecks it.
    ''' </summary>
    Private Sub Tnum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.LostFocus
        CheckBoxกลับ.Enabled = True

        If Tnum.Text.Length = 2 And Tnum.Text.IndexOf("/") = -1 And Tnum.Text.IndexOf("-") = -1 Then
            ' A two-digit number shows its reverse, e.g. "12" gives "กลับ 12 = 21".
            CheckBoxกลับ.Text = "กลับ " & Tnum.Text & " = " & Tnum.Text(1) & Tnum.Text(0)

        ElseIf Tnum.Text.Length = 3 And Tnum.Text.IndexOf("/") = -1 And Tnum.Text.IndexOf("-") = -1 Then

            Dim NumSrc As String = Tnum.Text
            Dim ckb0 As Boolean = False
            Dim firstDigit As String = Tnum.Text(0)
            Dim secondDigit As String = Tnum.Text(1)
            Dim thirdDigit As String = Tnum.Text(2)

            ' With a repeated digit only three distinct orderings exist, so a normalised form n0
            ' with the odd digit first is built. For "121", first equals third, so n0 =
            ' "2"&"1"&"1" = "211", giving 211, 121 and 112.
            If firstDigit = secondDigit Or firstDigit = thirdDigit Or secondDigit = thirdDigit Then
                ckb0 = True
            End If

            Dim ar As New ArrayList


            If ckb0 = True Then

                Dim n0 As String = ""
                If firstDigit = secondDigit Then
                    n0 = thirdDigit & firstDigit & firstDigit
                ElseIf firstDigit = thirdDigit Then

                    n0 = secondDigit & firstDigit & firstDigit
                ElseIf secondDigit = thirdDigit Then
                    n0 = firstDigit & secondDigit & secondDigit
                End If

                ar.Add(n0(0) & n0(1) & n0(2))
                ar.Add(n0(1) & n0(0) & n0(2))
                ar.Add(n0(2) & n0(1) & n0(0))
            Else

                ' Three distinct digits give all six orderings. For "123" these are 123, 132, 213,
                ' 231, 312, 321.
                ar.Add(firstDigit & secondDigit & thirdDigit)
                ar.Add(firstDigit & thirdDigit & secondDigit)

                ar.Add(secondDigit & firstDigit & thirdDigit)
                ar.Add(secondDigit & thirdDigit & firstDigit)

                ar.Add(thirdDigit & firstDigit & secondDigit)
                ar.Add(thirdDigit & secondDigit & firstDigit)

            End If

            CheckBoxกลับ.Text = "กลับ "
            ' Each entry is prefixed with " , ", so the caption reads "กลับ  , 211 , 121 , 112".
            For i1 As Integer = 0 To ar.Count - 1
                CheckBoxกลับ.Text = CheckBoxกลับ.Text & " , " & ar.Item(i1)
            Next

            ' Three equal digits, e.g. "111", reverse only to themselves, so the caption is reset
            ' and the checkbox disabled.
            If firstDigit = secondDigit And firstDigit = thirdDigit Then
                CheckBoxกลับ.Text = "กลับ "
                CheckBoxกลับ.Enabled = False
            End If

        Else
            ' Any other length, or a number holding '/' or '-', has no reversal.
            CheckBoxกลับ.Text = "กลับ "
            CheckBoxกลับ.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' The branches are tested in order, so each one only sees text the earlier tests let through.
    ''' A text passes if, after removing '/' and '-', it is numeric, or if it is exactly "กลับ". A
    ''' '.' is allowed only in texts of length two or less. Passing texts enable amount boxes by
    ''' their length, and every failing text goes through clearbox with its message.
    ''' </summary>
    Public Sub check_num()
        Tnum.Text = Trim(Tnum.Text)
        If Tnum.Text = "" Then
            clearbox()
        ElseIf (Not IsNumeric(Tnum.Text.Replace("/", "").Replace("-", "")) Or (Tnum.Text.IndexOf(".") <> -1 And Tnum.Text.Length > 2)) And Tnum.Text <> "กลับ" Then
            clearbox()
        ElseIf Tnum.Text = "ชุด" Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("/") = 0 Then
            clearbox()
        ElseIf Tnum.Text = "กลับชุด" Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("-") = 0 And Tnum.Text.Length > 2 Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("/") = 1 And Tnum.Text.Length > 2 Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 And Tnum.Text = "-" Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 And Tnum.Text = "/" Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 Then
            Ttod.Text = ""

            Tup.Enabled = True
            Tdown.Enabled = True
            Ttod.Enabled = False
        ElseIf Tnum.Text = "กลับ" Then
            Ttod.Text = ""
            ' A checked Check2UP or Check2Down blocks that box for two-character entries. The same
            ' pattern repeats for each two-character form below.
            If Check2UP.Checked = True Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True
            End If
            If Check2Down.Checked = True Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True
            End If

            Ttod.Enabled = False
        ElseIf Tnum.Text.IndexOf("-") = 0 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            If Check2UP.Checked = True Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True
            End If
            If Check2Down.Checked = True Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True
            End If

            Ttod.Enabled = False
        ElseIf Tnum.Text.IndexOf("-") = 1 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            If Check2UP.Checked = True Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True
            End If
            If Check2Down.Checked = True Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True
            End If

            Ttod.Enabled = False
        ElseIf Tnum.Text.IndexOf("/") = 1 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            If Check2UP.Checked = True Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True
            End If
            If Check2Down.Checked = True Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True
            End If

            Ttod.Enabled = False

        ElseIf Tnum.Text.Length = 2 Then

            If Check2Tod.Checked = True Then
                Ttod.Enabled = False
            Else
                Ttod.Enabled = True
            End If
            If Check2UP.Checked = True Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True
            End If
            If Check2Down.Checked = True Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True
            End If

        ElseIf Tnum.Text.IndexOf("/") <> -1 And Tnum.Text.Length >= 3 Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("-") <> -1 And Tnum.Text.Length >= 3 Then
            clearbox()

        ElseIf Tnum.Text.Length = 3 Then

            If CheckBox3Tod.Checked = True Then
                Ttod.Enabled = False
            Else
                Ttod.Enabled = True
            End If
            If Check3UP.Checked = True Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True
            End If
            If Check3Down.Checked = True Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True
            End If

        ElseIf Tnum.Text.Length > 3 Then
            Tup.Text = ""
            Tdown.Text = ""

            Tup.Enabled = False
            Tdown.Enabled = False

            Ttod.Enabled = True
        Else
            clearbox()
        End If

        ' These final steps make sure no disabled box keeps a stale amount from the previous
        ' number.
        If Tup.Enabled = False Then
            Tup.Text = ""
        End If

        If Tdown.Enabled = False Then
            Tdown.Text = ""
        End If

        If Ttod.Enabled = False Then
            Ttod.Text = ""
        End If

    End Sub
    Private Sub Tnum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.TextChanged


    End Sub
    ''' <summary>
    ''' Hides the simple-entry panel and shrinks the form by 102 pixels in height (624 to 522).
    ''' ButtonX3_Click reverses this and refocuses Tnum.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Panel_กรอกอย่างง่าย.Visible = False
        ButtonX3.Visible = True

        Me.Size = New Size(828, 522)

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        Panel_กรอกอย่างง่าย.Visible = True
        ButtonX3.Visible = False
        Me.Size = New Size(828, 624)
        Tnum.Focus()

    End Sub

    ''' <summary>
    ''' Shared by all three amount boxes; sender is late-bound. A '*' in the text turns the box red
    ''' and widens it by WidthInOut once while it is under 100 wide. Without a '*', a box wider than
    ''' 100 shrinks by the same amount. For example, width 80 with WidthInOut 30 grows to 110 and
    ''' later returns to 80.
    ''' </summary>
    Private Sub Tup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ttod.TextChanged, Tdown.TextChanged, Tup.TextChanged
        Try

            If sender.Text.IndexOf("*") <> -1 Then
                sender.BackColor = Color.Red
                If sender.Width < 100 Then
                    sender.Width = sender.Width + WidthInOut
                End If
            Else
                sender.BackColor = System.Drawing.SystemColors.Window
                If sender.Width > 100 Then
                    sender.Width = sender.Width - WidthInOut
                End If

            End If
        Catch ex As Exception
            sender.BackColor = System.Drawing.SystemColors.Window

        End Try

    End Sub

    Private Sub Ttod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ttod.TextChanged

    End Sub

    Private Sub LabelX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX4.Click

    End Sub

    Private Sub Tdown_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tdown.TextChanged

    End Sub
    Private Sub CheckBoxกลับ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.Click
        Tnum.Focus()
    End Sub
    ''' <summary>
    ''' Unchecking on disable keeps a reversal from being applied to a number that has none.
    ''' </summary>
    Private Sub CheckBoxกลับ_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.EnabledChanged
        If CheckBoxกลับ.Enabled = False Then
            CheckBoxกลับ.Checked = False
        End If

    End Sub

    Private Sub PanelEx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PanelEx5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TimerCkhReg_Tick(sender As System.Object, e As System.EventArgs) Handles TimerCkhReg.Tick

    End Sub
    Private Sub CheckBoxTod_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBoxMoney2 is shown exactly while CheckBoxMoney is checked.
    ''' </summary>
    Private Sub CheckBoxMoney_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxMoney.CheckedChanged

        CheckBoxMoney2.Visible = CheckBoxMoney.Checked

    End Sub

    Private Sub CheckBoxDown_CheckedChanged(sender As System.Object, e As System.EventArgs)


    End Sub


    Private Sub CheckBoxกลับ_CheckedChanged(sender As System.Object, e As System.EventArgs)

    End Sub



    Private Sub Check2UP_CheckedChanged(sender As System.Object, e As System.EventArgs)
    End Sub

    Private Sub Check2Down_CheckedChanged(sender As System.Object, e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' Changing any of the six blocking checkboxes discards the current number through
    ''' clearbox(False), which shows no message. The amount boxes are then re-enabled only by the
    ''' next check_num under the new rules.
    ''' </summary>
    Private Sub CHK_ALL(sender As System.Object, e As System.EventArgs) Handles Check2Tod.CheckedChanged, Check3Down.CheckedChanged, Check2Down.CheckedChanged, Check2UP.CheckedChanged, CheckBox3Tod.CheckedChanged, Check3UP.CheckedChanged
        Tnum.Focus()
        Tnum.Text = ""

        clearbox(False)
        Tnum.Focus()
    End Sub


    Private Sub ButtonX4_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX4.Click

        ' Flips the mode flag. Any value other than "เปิด" becomes "เปิด". The layout is then
        ' applied and the flag passed to save_กรอกอย่างง่าย.
        If โหมดกรอกอย่างง่าย = "เปิด" Then
            โหมดกรอกอย่างง่าย = "ปิด"
        Else
            โหมดกรอกอย่างง่าย = "เปิด"
        End If
        chk_อย่างง่าย()
        save_กรอกอย่างง่าย()
        Tnum.Focus()
    End Sub

    Public Sub chk_อย่างง่าย()
        ' Swaps the positions of the Ttod/LabelX7 pair and the Tdown/LabelX6 pair. With "เปิด",
        ' Ttod sits at x 236 to the left of Tdown at 323; otherwise the order is reversed.
        If โหมดกรอกอย่างง่าย = "เปิด" Then
            LabelX7.Location = New Point(258, 24)
            Ttod.Location = New Point(236, 46)
            LabelX6.Location = New Point(346, 22)
            Tdown.Location = New Point(323, 46)

        Else

            LabelX7.Location = New Point(346, 22)
            Ttod.Location = New Point(323, 46)
            LabelX6.Location = New Point(258, 24)
            Tdown.Location = New Point(236, 46)

        End If

    End Sub

    Private Sub Timer5_Tick(sender As System.Object, e As System.EventArgs) Handles Timer5.Tick
        ' Disabling first makes Timer5 fire once per enable before calling GOTO_LAST_ROW(False).
        Timer5.Enabled = False


        GOTO_LAST_ROW(False)
    End Sub

    Private Sub Timer_CHK_SERVER_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_CHK_SERVER.Tick
        ' The timer is paused while CHK_S and CHK_ID run, so a slow check cannot be started again
        ' by the next tick. It restarts only after both return.
        Timer_CHK_SERVER.Enabled = False
        CHK_S()
        CHK_ID()
        Timer_CHK_SERVER.Enabled = True
    End Sub
End Class
