' Handles the number entry box Tnum on the lottery entry form. Key presses are filtered so that
' mostly digits reach the box, and each key release first makes sure รหัสบุคคล and แผ่นที่ are
' filled in. When focus leaves Tnum, the text of CheckBoxกลับ is rebuilt to list the number's
' digit permutations. check_num then validates the text and, from its shape and the Check2/Check3
' boxes, decides which of the amount boxes Tup, Tdown and Ttod may be filled; clearbox is the
' shared reset for rejected or abandoned entries. Timer4_Tick restores the saved window placement
' with bounds checks.
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Resets the entry row after a rejected number, or silently when art is False (as CHK_ALL
    ''' does). It disables all three amount boxes and clears and refocuses Tnum. The stop message is
    ''' built from Tnum.Text, so it has to run before Tnum is cleared below.
    ''' </summary>
    Sub clearbox(Optional ByVal art As Boolean = True)
        If art = True Then
            MessageBox.Show("กรุณาตรวจสอบ " + Tnum.Text + ChrW(3648) + ChrW(3621) + ChrW(3684) + ChrW(3621) + ChrW(3610) + ChrW(3609) + ChrW(3637) + ChrW(3657) + ChrW(3648) + ChrW(3619) + ChrW(3662) + ChrW(3629) + ChrW(3618) + ChrW(3609) + ChrW(3634), "ตรวจสอบ", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

        ' While CheckBoxMoney is checked the amounts are kept, so the same amounts carry over to
        ' the next number; only enabling is reset.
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
    ''' <summary>
    ''' Per-keystroke filter: '.' (46) and '/' (47) are let through. '-' (45) toggles CheckBoxMoney
    ''' and '+' (43) or space toggles CheckBoxกลับ; both are swallowed. Any other key that is not
    ''' backspace or a digit is dropped.
    ''' </summary>
    Private Sub Tnum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tnum.KeyPress
        If Asc(e.KeyChar) = 46 Then
        ElseIf Asc(e.KeyChar) = 47 Then
            ' Leaves before the digit filter below, so '/' reaches the box as typed.
            Exit Sub
        ElseIf Asc(e.KeyChar) = 45 Then
            If CheckBoxMoney.Checked = False Then
                CheckBoxMoney.Checked = True
            Else
                CheckBoxMoney.Checked = False
            End If
            e.Handled = True
        Else
            If Asc(e.KeyChar) = Keys.Space Or Asc(e.KeyChar) = 43 Then
                ' A disabled CheckBoxกลับ means the current number has no permutations (see
                ' Tnum_LostFocus), so the toggle can only turn it off.
                If CheckBoxกลับ.Enabled = False Then
                    CheckBoxกลับ.Checked = False
                ElseIf CheckBoxกลับ.Checked = True Then
                    CheckBoxกลับ.Checked = False

                Else
                    CheckBoxกลับ.Checked = True
                    ' n is assigned before StartThreadSound is started, so this order has to be
                    ' kept.
                    n = ChrW(3585) + ChrW(3621) + ChrW(3633) + ChrW(3610)
                    StartThreadSound()
                End If
                e.Handled = True
            End If
            If Not Asc(e.KeyChar) = 8 Then

                ' Keys.D0 and Keys.D9 are 48 and 57, the character codes of '0' and '9', so this
                ' keeps only digits; space and '+' also land here but are already handled.
                If Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9 Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every key release, so no number can stay in Tnum until รหัสบุคคล and then แผ่นที่
    ''' are set. Focus moves to the box for the missing value before the message shows.
    ''' </summary>
    Private Sub Tnum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyUp

        If รหัสบุคคล = "" Then
            TextBoxX1.Focus()
            MessageBox.Show(ChrW(3585) + ChrW(3619) + ChrW(3640) + ChrW(3603) + ChrW(3634) + ChrW(3651) + ChrW(3626) + ChrW(3656) + ChrW(3619) + ChrW(3627) + ChrW(3633) + ChrW(3626) + ChrW(3610) + ChrW(3640) + ChrW(3588) + ChrW(3588) + ChrW(3621), "ตรวจสอบ", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Tnum.Text = ""
        ElseIf แผ่นที่ = "" Then
            TextBoxX2.Focus()
            MessageBox.Show(ChrW(3585) + ChrW(3619) + ChrW(3640) + ChrW(3603) + ChrW(3634) + ChrW(3651) + ChrW(3626) + ChrW(3656) + ChrW(3649) + ChrW(3613) + ChrW(3656) + ChrW(3609) + ChrW(3607) + ChrW(3637) + ChrW(3656), "ตรวจสอบ", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Tnum.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Re-enables CheckBoxกลับ first, because only the branches below decide whether it must be
    ''' disabled again. For a plain two-digit number the label shows the number and its reverse,
    ''' e.g. "12" gives "... 12 21".
    ''' </summary>
    Private Sub Tnum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.LostFocus
        CheckBoxกลับ.Enabled = True
        If Tnum.Text.Length = 2 And Tnum.Text.IndexOf(ChrW(3594)) = -1 And Tnum.Text.IndexOf(ChrW(3608)) = -1 Then
            CheckBoxกลับ.Text = ChrW(3585) + ChrW(3621) + ChrW(3633) + ChrW(3610) + " " + Tnum.Text + " " + _
             Tnum.Text.Chars(1) + _
                  Tnum.Text.Chars(0)
        ElseIf Tnum.Text.Length = 3 And Tnum.Text.IndexOf(ChrW(3594)) = -1 And Tnum.Text.IndexOf(ChrW(3608)) = -1 Then
            Dim n1, n2, n3 As String
            Dim strTNum As String = Tnum.Text
            Dim ckk As Boolean = False
            n1 = Tnum.Text.Chars(0)
            n2 = Tnum.Text.Chars(1)
            n3 = Tnum.Text.Chars(2)
            ' Any repeated digit leaves only three distinct arrangements instead of six.
            If n1 = n2 Or n1 = n3 Or n2 = n3 Then ckk = True


            Dim lname As New ArrayList
            If ckk = True Then
                Dim STLOG As String = ""
                ' STLOG puts the single digit first and the repeated pair after it, e.g. "121"
                ' gives "211". The three adds then place the single digit at positions 0, 1 and 2:
                ' 211, 121, 112.
                If n1 = n2 Then
                    STLOG = n3 + n1 + n1
                ElseIf n1 = n3 Then
                    STLOG = n2 + n1 + n1
                ElseIf n2 = n3 Then
                    STLOG = n1 + n2 + n2
                End If
                lname.Add(STLOG(0) + STLOG(1) + STLOG(2))
                lname.Add(STLOG(1) + STLOG(0) + STLOG(2))
                lname.Add(STLOG(2) + STLOG(1) + STLOG(0))

            Else

                ' All digits differ: all six orderings, e.g. "123" gives 123, 132, 213, 231, 312,
                ' 321.
                lname.Add(n1 + n2 + n3)
                lname.Add(n1 + n3 + n2)
                lname.Add(n2 + n1 + n3)
                lname.Add(n2 + n3 + n1)
                lname.Add(n3 + n1 + n2)
                lname.Add(n3 + n2 + n1)
            End If
            CheckBoxกลับ.Text = ChrW(3585) + ChrW(3621) + ChrW(3633) + ChrW(3610)
            For k As Integer = 0 To lname.Count - 1
                ' Each arrangement is appended after a '#' separator.
                CheckBoxกลับ.Text &= "#" & lname(k)
            Next

            ' Three equal digits also set ckk and would list the same number three times, so the
            ' label is reset instead. Disabling also unchecks the box through
            ' CheckBoxกลับ_EnabledChanged.
            If n1 = n2 And n1 = n3 Then
                CheckBoxกลับ.Text = ChrW(3585) + ChrW(3621) + ChrW(3633) + ChrW(3610)
                CheckBoxกลับ.Enabled = False
            End If
        Else
            CheckBoxกลับ.Text = ChrW(3585) + ChrW(3621) + ChrW(3633) + ChrW(3610)
            CheckBoxกลับ.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Trims Tnum, then walks an ElseIf chain in which the first match wins, so the rejection rules
    ''' must stay ahead of the length rules. Every rejection calls clearbox with its message. Each
    ''' accepted shape enables only the amount boxes whose matching Check box is unchecked.
    ''' </summary>
    Sub check_num()

        Tnum.Text = Trim(Tnum.Text)
        If Tnum.Text = "" Then
            clearbox()
        ElseIf Not IsNumeric(Tnum.Text.Replace(ChrW(3594), "").Replace(ChrW(3608), "")) And Not Tnum.Text = ChrW(3604) + Chr(254) + ChrW(3607) Then

            clearbox()
        ElseIf Tnum.Text.IndexOf(".") <> -1 And Tnum.Text.Length >= 3 Then
            clearbox()
        ElseIf Tnum.Text = ChrW(3641) + ChrW(3604) + ChrW(3586) Then
            clearbox()
        ElseIf Tnum.Text.IndexOf(ChrW(3594)) = 0 Then
            clearbox()
        ElseIf Tnum.Text = ChrW(3606) + Chr(165) + ChrW(3641) + ChrW(3626) Then
            clearbox()
        ElseIf Tnum.Text.IndexOf(ChrW(3608)) = 0 And Tnum.Text.Length > 2 Then
            clearbox()
        ElseIf Tnum.Text.IndexOf(ChrW(3594)) = 1 And Tnum.Text.Length > 2 Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 And Tnum.Text = ChrW(3608) Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 And Tnum.Text = ChrW(3594) Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 Then

            Ttod.Text = ""
            Tup.Enabled = True
            Tdown.Enabled = True

            Ttod.Enabled = False
        ElseIf Tnum.Text = ChrW(3604) + Chr(254) + ChrW(3607) Then

            Ttod.Text = ""
            If Check2UP.Checked Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True

            End If
            If Check2Down.Checked Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True

            End If

            Ttod.Enabled = False

        ElseIf Tnum.Text.IndexOf(ChrW(3608)) = 0 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            If Check2UP.Checked Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True

            End If
            If Check2Down.Checked Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True

            End If
            Ttod.Enabled = False
        ElseIf Tnum.Text.IndexOf(ChrW(3608)) = 1 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            If Check2UP.Checked Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True

            End If
            If Check2Down.Checked Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True

            End If
            Ttod.Enabled = False
        ElseIf Tnum.Text.IndexOf(ChrW(3594)) = 1 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            If Check2UP.Checked Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True

            End If
            If Check2Down.Checked Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True

            End If
            Ttod.Enabled = False
        ElseIf Tnum.Text.Length = 2 Then
            If Check2Tod.Checked Then
                Ttod.Enabled = False
            Else
                Ttod.Enabled = True

            End If

            If Check2UP.Checked Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True

            End If
            If Check2Down.Checked Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True

            End If
        ElseIf Not Tnum.Text.IndexOf(ChrW(3594)) = -1 And Tnum.Text.Length >= 3 Then
            clearbox()
        ElseIf Not Tnum.Text.IndexOf(ChrW(3608)) = -1 And Tnum.Text.Length >= 3 Then
            clearbox()
        ElseIf Tnum.Text.Length = 3 Then

            If CheckBox3Tod.Checked Then
                Ttod.Enabled = False
            Else
                Ttod.Enabled = True

            End If

            If Check3UP.Checked Then
                Tup.Enabled = False
            Else
                Tup.Enabled = True

            End If
            If Check3Down.Checked Then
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
        ' Clears every disabled box so an amount from an earlier number cannot be saved with this
        ' one, except the amounts clearbox keeps while CheckBoxMoney is checked.
        If Not (CheckBoxMoney.Checked AndAlso Tnum.Text = "") Then
            If Not Tup.Enabled Then
                Tup.Text = ""
            End If
            If Not Tdown.Enabled Then
                Tdown.Text = ""
            End If
            If Not Ttod.Enabled Then
                Ttod.Text = ""
            End If
        End If
    End Sub

    Private Sub Tnum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.TextChanged


    End Sub

    ''' <summary>
    ''' Hides the simple-entry panel and grows Panel4 and shifts PanelSp by 105 pixels;
    ''' ButtonX3_Click reverses it by the same amount. Both work from the current size, so they must
    ''' alternate to keep the layout stable.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel_กรอกอย่างง่าย.Visible = False
        Panel4.Size = New Size(Panel4.Width, Panel4.Height + 105)
        PanelSp.Location = New Point(PanelSp.Location.X, PanelSp.Location.Y + 105)
        Buttonอย่างง่าย.Visible = True
        ' Row navigation through TimerGoTORows starts only once both values are set; otherwise
        ' focus goes to the first missing one.
        If Not รหัสบุคคล = "" And Not แผ่นที่ = "" Then
            TimerGoTORows.Enabled = True

        ElseIf รหัสบุคคล = "" Then
            TextBoxX1.Focus()
        Else
            TextBoxX2.Focus()
        End If
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel_กรอกอย่างง่าย.Visible = True
        Panel4.Size = New Size(Panel4.Width, Panel4.Height - 105)
        PanelSp.Location = New Point(PanelSp.Location.X, PanelSp.Location.Y - 105)
        Buttonอย่างง่าย.Visible = False

        Tnum.Focus()


    End Sub

    ''' <summary>
    ''' Shared by all three amount boxes and used through late binding on sender. A '*' in the text
    ''' raises MaxLength to 255 and widens a box narrower than 100 by WidthInOut. Without one,
    ''' MaxLength goes back to 6 and a box wider than 100 shrinks. Any exception falls back to
    ''' MaxLength 6.
    ''' </summary>
    Private Sub Tup_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ttod.TextChanged, Tdown.TextChanged, Tup.TextChanged
        Try
            If sender.Text.IndexOf("*") <> -1 Then
                sender.MaxLength = 255
                If sender.Width < 100 Then
                    sender.Width += WidthInOut
                End If
            Else
                sender.MaxLength = 6
                If sender.Width > 100 Then
                    sender.Width -= WidthInOut
                End If
            End If
        Catch ex As Exception
            sender.MaxLength = 6

        End Try

    End Sub
    Private Sub Ttod_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ttod.TextChanged

    End Sub

    Private Sub LabelX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX4.Click

    End Sub

    Private Sub Tdown_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdown.TextChanged

    End Sub


    ''' <summary>
    ''' Returns focus to Tnum so typing continues after the box is clicked.
    ''' </summary>
    Private Sub CheckBoxกลับ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.Click

        Tnum.Focus()

    End Sub

    ''' <summary>
    ''' Keeps the rule that a disabled CheckBoxกลับ is never checked, for every place that disables
    ''' it.
    ''' </summary>
    Private Sub CheckBoxกลับ_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.EnabledChanged
        If Not CheckBoxกลับ.Enabled Then
            CheckBoxกลับ.Checked = False
        End If
    End Sub


    Private Sub PanelEx4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanelEx4.Click

    End Sub

    Private Sub PanelEx5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TimerCkhReg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCkhReg.Tick

    End Sub

    Private Sub CheckBoxTod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' CheckBoxMoney2 is shown only while CheckBoxMoney is checked; the '-' key in Tnum toggles it
    ''' too.
    ''' </summary>
    Private Sub CheckBoxMoney_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoney.CheckedChanged
        If CheckBoxMoney.Checked = True Then
            CheckBoxMoney2.Visible = True
        Else
            CheckBoxMoney2.Visible = False
        End If
    End Sub
    Private Sub CheckBoxDown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBoxกลับ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check2UP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Check2Down_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Which amount boxes check_num enables depends on these six boxes, so any change discards the
    ''' current number and silently resets the row.
    ''' </summary>
    Private Sub CHK_ALL(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check2UP.CheckedChanged, _
      CheckBox3Tod.CheckedChanged, Check3UP.CheckedChanged, Check3Down.CheckedChanged, Check2Down.CheckedChanged, Check2Tod.CheckedChanged
        Tnum.Focus()
        Tnum.Text = ""
        clearbox(False)
        Tnum.Focus()

    End Sub

    ''' <summary>
    ''' Disables Timerขยายหน้าจอ first so the restore runs once, then applies the state loaded by
    ''' load_State. State 2 maximizes; otherwise out-of-range values are replaced, e.g. a saved X of
    ''' -800 becomes 0, and a width of 50 becomes 1000. In both cases ButtonX9_Click runs when
    ''' StartSHowMenu is False.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timerขยายหน้าจอ.Enabled = False

        Call load_State()
        If StartPointState = 2 Then
            Me.WindowState = FormWindowState.Maximized
            If Not StartSHowMenu Then
                ButtonX9_Click(Nothing, Nothing)
            End If
        Else
            If StartPointX < -500 Then StartPointX = 0
            If StartPointX > 10000 Then StartPointX = 0

            If StartPointY < 0 Then StartPointY = 0
            If StartPointY > 10000 Then StartPointY = 0
            If StartWidth < 100 Then StartWidth = 1000
            If StartHright < 100 Then StartHright = 700
            Me.Location = New Point(StartPointX, StartPointY)
            Me.Size = New Size(StartWidth, StartHright)
            If Not StartSHowMenu Then
                ButtonX9_Click(Nothing, Nothing)
            End If
        End If

        ' Starts in TextBoxX1, the box Tnum_KeyUp sends the user to when รหัสบุคคล is empty.
        TextBoxX1.Focus()

    End Sub

End Class
