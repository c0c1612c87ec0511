' Validates and reacts to what the user types into the number box Tnum on a lottery-entry form,
' and decides which amount boxes (Tup, Tdown, Ttod) may be filled. KeyPress filters and turns keys
' into actions, KeyUp requires the person code and sheet number to be set first, and LostFocus
' builds the label listing the digit orderings of the number. check_num then uses the length and
' the position of "-" or "/" to accept the number or call clearbox, and the limit checkboxes
' control which amount boxes it enables. Any amount box left disabled is emptied, and clearbox
' keeps the amounts while CheckBoxMoney is checked.
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Holds Application.ProductName and is used as the caption of every message box in this file.
    ''' </summary>
    Private ReadOnly ลิขซิท__0 As String = Application.ProductName

    ''' <summary>
    ''' Resets the entry after a rejected or abandoned number: it shows an error naming the number
    ''' unless art is False, disables all three amount boxes, empties Tnum and returns focus to it.
    ''' </summary>
    Sub clearbox(Optional ByVal art As Boolean = True)
        If art = True Then MessageBox.Show("เลข " + Tnum.Text + " กรอกไม่ถูกต้อง กรุณาตรวจสอบ", ลิขซิท__0, MessageBoxButtons.OK, MessageBoxIcon.Error)

        ' The amount texts are kept while CheckBoxMoney is checked, so the same amounts carry over
        ' to the next number.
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
        ' A '.' falls through this empty branch, and a '/' leaves at once, so neither reaches the
        ' digit filter below and both are typed into the box.
        If Asc(e.KeyChar) = 46 Then
        ElseIf Asc(e.KeyChar) = 47 Then
            Exit Sub
        ElseIf Asc(e.KeyChar) = 45 Then 'เงิน -
            If CheckBoxMoney.Checked = False Then
                CheckBoxMoney.Checked = True
            Else
                CheckBoxMoney.Checked = False
            End If
            e.Handled = True
        Else
            ' A space or '+' toggles CheckBoxกลับ instead of being typed; while the box is
            ' disabled the key can only leave it unchecked.
            If Asc(e.KeyChar) = 32 Or Asc(e.KeyChar) = 43 Then
                If CheckBoxกลับ.Enabled = False Then
                    CheckBoxกลับ.Checked = False
                ElseIf CheckBoxกลับ.Checked = True Then 'ถ้าเป็นจริง
                    CheckBoxกลับ.Checked = False
                Else
                    CheckBoxกลับ.Checked = True
                    ' n is set, and the sound started, only when the box goes from unchecked to
                    ' checked, not when it is cleared.
                    n = "กลับ"
                    If CheckBox1.Checked = True Then
                        StartThreadSound()
                    End If
                End If
                e.Handled = True
            End If
            ' Apart from backspace (8), any key outside '0'..'9' (48..57) is swallowed, including
            ' the space and '+' handled above.
            If Asc(e.KeyChar) <> 8 Then
                If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub Tnum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyUp

        '#####################################################แลดงหน้าให้ใส่รหัส ใส่แผ่นที่######################################
        If รหัสบุคคล = "" Then
            TextBoxX1.Focus()
            MessageBox.Show("กรุณาใส่ รหัสบุคคล", ลิขซิท__0, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Tnum.Text = ""
        ElseIf แผ่นที่ = "" Then
            TextBoxX2.Focus()
            MessageBox.Show("กรุณาใส่ แผ่นที่", ลิขซิท__0, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Tnum.Text = ""
        End If


    End Sub

    Private Sub Tnum_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.LostFocus

        ' The box is re-enabled first, and each branch below decides whether it stays enabled;
        ' disabling it also unchecks it through CheckBoxกลับ_EnabledChanged.
        CheckBoxกลับ.Enabled = True
        If Tnum.Text.Length = 2 And Tnum.Text.IndexOf("-") = -1 And Tnum.Text.IndexOf("/") = -1 Then


            ' For "12" the label becomes the literal "กลับ" followed by "12 (21", showing the
            ' reversed pair.
            CheckBoxกลับ.Text = "กลับ" + Tnum.Text + " (" + Tnum.Text(1) + Tnum.Text(0)

            ' Two equal digits have no other ordering, so the label is reset and the box disabled.
            If Tnum.Text(0) = Tnum.Text(1) Then
                CheckBoxกลับ.Text = "กลับ"
                CheckBoxกลับ.Enabled = False
            End If

        ElseIf Tnum.Text.Length = 3 And Tnum.Text.IndexOf("-") = -1 And Tnum.Text.IndexOf("/") = -1 Then
            Dim lotx As String = Tnum.Text
            Dim chktod As Boolean = False
            Dim numa, numb, numc As String
            numa = Tnum.Text(0)
            numb = Tnum.Text(1)
            numc = Tnum.Text(2)

            ' A repeated digit leaves only three distinct orderings instead of six.
            If numa = numb Or numa = numc Or numb = numc Then
                chktod = True
            End If

            Dim num As New System.Collections.ArrayList

            If chktod = True Then
                Dim numtod As String = ""
                ' The odd digit is placed first and the pair after it; for "112", numa = numb, so
                ' numtod = "2" + "1" + "1" = "211".
                If numa = numb Then
                    numtod = numc + numa + numa
                ElseIf numa = numc Then
                    numtod = numb + numa + numa
                ElseIf numb = numc Then
                    numtod = numa + numb + numb
                End If

                ' Swapping positions 0-1 and then 0-2 of "211" gives "211", "121" and "112", the
                ' three distinct orderings.
                num.Add(numtod(0) + numtod(1) + numtod(2))
                num.Add(numtod(1) + numtod(0) + numtod(2))
                num.Add(numtod(2) + numtod(1) + numtod(0))

            Else
                ' With three different digits all six orderings are listed; "123" gives 123, 132,
                ' 213, 231, 312, 321.
                num.Add(numa + numb + numc)
                num.Add(numa + numc + numb)
                num.Add(numb + numa + numc)
                num.Add(numb + numc + numa)
                num.Add(numc + numa + numb)
                num.Add(numc + numb + numa)
            End If

            CheckBoxกลับ.Text = "กลับ"

            For I As Integer = 0 To num.Count - 1
                CheckBoxกลับ.Text &= " " & num(I)
            Next

            ' All three digits equal, as in "111", has just one ordering, so the list is dropped
            ' and the box disabled.
            If numa = numb And numa = numc Then
                CheckBoxกลับ.Text = "กลับ"
                CheckBoxกลับ.Enabled = False
            End If
        Else
            CheckBoxกลับ.Text = "กลับ"
            CheckBoxกลับ.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' The branches are tested in order and the first match wins, so moving a branch changes what
    ''' is accepted; for example "-" at index 0 is rejected before the single-character checks below
    ''' are reached.
    ''' </summary>
    Sub check_num()
        Tnum.Text = Trim(Tnum.Text)
        If Tnum.Text = "" Then
            clearbox()
        ElseIf Not IsNumeric(Tnum.Text.Replace("-", "").Replace("/", "")) And Tnum.Text <> "กลับ" Then
            clearbox()
        ElseIf Tnum.Text.IndexOf(".") <> -1 And Tnum.Text.Length >= 3 Then
            clearbox()

        ElseIf Tnum.Text = "กลับ2" Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("-") = 0 Then
            clearbox()
        ElseIf Tnum.Text = "กลับ3" Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("/") = 0 And Tnum.Text.Length > 2 Then 'ถ้าพิมพ์ /11111
            clearbox()

        ElseIf Tnum.Text.IndexOf("-") = 1 And Tnum.Text.Length > 2 Then
            clearbox()

        ElseIf Tnum.Text.Length = 1 And Tnum.Text = "/" Then

            clearbox()
        ElseIf Tnum.Text.Length = 1 And Tnum.Text = "-" Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 Then

            Ttod.Text = ""
            Tup.Enabled = True
            Tdown.Enabled = True
            Ttod.Enabled = False

        ElseIf Tnum.Text = "กลับ" Then


            Ttod.Text = ""

            ' In each two-character form below, a checked limit box disables its matching amount
            ' box.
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

        ElseIf Tnum.Text.IndexOf("/") = 0 And Tnum.Text.Length = 2 Then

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

            'ถ้าพิมพ์เต็ม 3 ตัวแล้ว แล้ว ทับเลขผิด จะเคลียร์
        ElseIf Tnum.Text.IndexOf("-") <> -1 And Tnum.Text.Length >= 3 Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("/") <> -1 And Tnum.Text.Length >= 3 Then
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

        ' Emptying every disabled amount box here means no amount stays behind for a kind of bet
        ' the number no longer allows.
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


    Private คคล, นท, บ, าย As String
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Panel_กรอกอย่างง่าย.Visible = False
        ' The 105-pixel growth and shift is undone exactly by ButtonX3_Click, so both must change
        ' together or the layout drifts with each toggle.
        Panel4.Size = New Size(Panel4.Width, Panel4.Height + 105)
        PanelSp.Location = New Point(PanelSp.Location.X, PanelSp.Location.Y + 105)
        ButtonX3.Visible = True

        TextBoxX1.Focus()
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click

        Panel_กรอกอย่างง่าย.Visible = True
        Panel4.Size = New Size(Panel4.Width, Panel4.Height - 105)
        PanelSp.Location = New Point(PanelSp.Location.X, PanelSp.Location.Y - 105)
        ButtonX3.Visible = False

        Tnum.Focus()
    End Sub

    ''' <summary>
    ''' sender is used late-bound; if its runtime type name contains "TextBoxX" it takes up to 255
    ''' characters and widens by WidthInOut while narrower than 100, otherwise it is limited to 6
    ''' characters and narrowed while wider than 100.
    ''' </summary>
    Private Sub Tup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ttod.TextChanged, Tdown.TextChanged, Tup.TextChanged
        Try
            If sender.GetType().ToString().IndexOf("TextBoxX") <> -1 Then
                sender.MaxLength = 255
                If sender.Width < 100 Then
                    sender.Width = sender.Width + WidthInOut
                End If
            Else
                sender.MaxLength = 6
                If sender.Width > 100 Then
                    sender.Width = sender.Width - WidthInOut
                End If
            End If
        Catch ex As Exception
            ' If any of the late-bound member calls fails, the box still ends up limited to 6
            ' characters.
            sender.MaxLength = 6
        End Try
    End Sub

    Private Sub Ttod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ttod.TextChanged
    End Sub




    Private Sub LabelX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX4.Click
    End Sub


    Private Sub Tdown_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tdown.TextChanged
    End Sub
    Private Sub CheckBoxกลับ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.Click
        ' Clicking the box sends focus back to Tnum so typing can continue.
        Tnum.Focus()
    End Sub

    Private Sub CheckBoxกลับ_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.EnabledChanged

        ' Keeps the rule that a disabled reverse box is never checked, so a stale choice cannot
        ' carry over to a number that has no other ordering.
        If CheckBoxกลับ.Enabled = False Then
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

    Private Sub CheckBoxMoney_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoney.CheckedChanged
        CheckBoxMoney2.Visible = CheckBoxMoney.Checked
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
    ''' Changing any of the six limit boxes throws away the current number, since the amount boxes
    ''' it enabled may no longer apply; clearbox(False) resets without an error message.
    ''' </summary>
    Private Sub CHK_ALL(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Check2Tod.CheckedChanged, Check3Down.CheckedChanged, Check2Down.CheckedChanged, Check2UP.CheckedChanged, CheckBox3Tod.CheckedChanged, Check3UP.CheckedChanged


        Tnum.Focus()
        Tnum.Text = ""
        clearbox(False)
        Tnum.Focus()
    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        ' The timer turns itself off first, so maximizing and focusing the person-code box happen
        ' only once.
        Timer4.Enabled = False
        Me.WindowState = FormWindowState.Maximized
        TextBoxX1.Focus()
    End Sub
End Class
