' Validates and formats lottery-number entry on this form: Tnum holds the number being typed, and
' Tup, Tdown and Ttod are the amount boxes that check_num switches on or off by the number's
' length and its '-' or '/' markers. Key presses on Tnum filter characters and toggle
' CheckBoxMoney and CheckBoxกลับ, while losing focus fills CheckBoxกลับ's caption with the digit
' permutations of the number. clearbox is the shared reset path for every rejected entry. The
' remaining handlers resize the grid layout and run timers.
Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "Custom Functions"
    ''' <summary>
    ''' With art left at True, an error naming the rejected text is shown first. The amount boxes
    ''' keep their text only while CheckBoxMoney is checked, but they are always disabled, and Tnum
    ''' is emptied and refocused for retyping.
    ''' </summary>
    Public Sub clearbox(Optional ByVal art As Boolean = True)
        If art = True Then
            MessageBox.Show("เนื่องจาก " & Tnum.Text & " ไม่ถูกต้อง..กรุณาป้อนใหม่..", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        If Not CheckBoxMoney.Checked Then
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
    ''' Exit Sub lets '.' and '/' reach the text box before the digit filter runs; '-' and space or
    ''' '+' are swallowed after toggling their checkbox; backspace (8) and digits 48 to 57 pass;
    ''' everything else is suppressed.
    ''' </summary>
    Private Sub Tnum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tnum.KeyPress
        If Asc(e.KeyChar) = 46 Then '.
            Exit Sub
        ElseIf Asc(e.KeyChar) = 47 Then  '/
            Exit Sub
        ElseIf Asc(e.KeyChar) = 45 Then ' - 
            If Not CheckBoxMoney.Checked Then
                CheckBoxMoney.Checked = True
            Else
                CheckBoxMoney.Checked = False
            End If
            e.Handled = True
        ElseIf Asc(e.KeyChar) = 32 Or Asc(e.KeyChar) = 43 Then '32=เว้นวรรค ,43=+
            ' A disabled CheckBoxกลับ is forced unchecked instead of toggled, so the key cannot
            ' turn it on for a number that has no permutations.
            If Not CheckBoxกลับ.Enabled Then
                CheckBoxกลับ.Checked = False
            Else
                If CheckBoxกลับ.Checked = True Then
                    CheckBoxกลับ.Checked = False
                Else
                    CheckBoxกลับ.Checked = True
                    ' Sets the shared field n only when the box becomes checked, just before the
                    ' optional sound that CheckBox1 enables.
                    n = "กลับ"
                    If CheckBox1.Checked = True Then
                        StartThreadSound()
                    End If
                End If
            End If
            e.Handled = True
        End If
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
        End If
    End Sub
    
    ''' <summary>
    ''' Runs after every key and blanks the entry until both รหัสบุคคล and แผ่นที่ are set, so no
    ''' number can be built without them.
    ''' </summary>
    Private Sub Tnum_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyUp
        If รหัสบุคคล = "" Then
            MessageBox.Show("โปรดระบุชื่อผู้ใช้งานหลัก", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Tnum.Text = ""
        ElseIf แผ่นที่ = "" Then
            MessageBox.Show("ไม่พบหัวข้อแผ่น กรุณาตั้งค่าไว้ก่อน", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Tnum.Text = ""
        End If
    End Sub
    
    Private Sub Tnum_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.LostFocus

        CheckBoxกลับ.Enabled = True
        ' Two plain digits show their swap, e.g. "12" gives "กลับ 12 = 21".
        If Tnum.Text.Length = 2 And Tnum.Text.IndexOf("-") = -1 And Tnum.Text.IndexOf("/") = -1 Then
            CheckBoxกลับ.Text = "กลับ " & Tnum.Text & " = " & Tnum.Text(1) & Tnum.Text(0)

            Exit Sub
        ElseIf Tnum.Text.Length = 3 And Tnum.Text.IndexOf("-") = -1 And Tnum.Text.IndexOf("/") = -1 Then
            Dim n = Tnum.Text
            Dim b = False
            Dim a As String = Tnum.Text(0), k As String = Tnum.Text(1), o As String = Tnum.Text(2)
            ' Any repeated digit means only three distinct orders exist instead of six.
            If a = k Or a = o Or k = o Then b = True

            Dim s As New ArrayList
            If b = True Then
                Dim c As String = ""
                ' The lone digit is moved to the front and the pair after it, e.g. "121": a = o,
                ' so c = k & a & a = "211", giving 211, 121 and 112.
                If a = k Then
                    c = o & a & a
                ElseIf a = o Then
                    c = k & a & a
                ElseIf k = o Then
                    c = a & k & k
                End If
                s.Add(c(0) & c(1) & c(2))
                s.Add(c(1) & c(0) & c(2))
                s.Add(c(2) & c(1) & c(0))
            Else
                ' All six permutations of three distinct digits, e.g. "123" gives 123, 132, 213,
                ' 231, 312, 321.
                s.Add(a & k & o)
                s.Add(a & o & k)
                s.Add(k & a & o)
                s.Add(k & o & a)
                s.Add(o & a & k)
                s.Add(o & k & a)
            End If

            CheckBoxกลับ.Text = "กลับ"
            For i As Integer = 0 To s.Count - 1
                CheckBoxกลับ.Text &= ", " & s(i)
            Next
            ' Three equal digits such as "555" have no other order, so the caption is reset and
            ' the box disabled.
            If a = k And a = o Then
                CheckBoxกลับ.Text = "กลับ"
                CheckBoxกลับ.Enabled = False

            End If

            Exit Sub
        End If
        ' Any other length, or text with '-' or '/', has no permutations to offer.
        CheckBoxกลับ.Text = "กลับ"
        CheckBoxกลับ.Enabled = False
    End Sub
    Public Sub check_num()
        Tnum.Text = Trim(Tnum.Text)
        If Tnum.Text = "" Then
            clearbox()
        ElseIf (Not IsNumeric(Tnum.Text.Replace("-", "").Replace("/", "")) Or (Tnum.Text.Contains(".") And Tnum.Text.Length > 2)) And Tnum.Text <> "//" Then
            clearbox()
        ElseIf Tnum.Text = "ขั้น" Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("-") = 0 Then
            clearbox()
        ElseIf Tnum.Text = "ปิด" Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("/") = 0 And Tnum.Text.Length > 2 Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("-") = 1 And Tnum.Text.Length > 2 Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 And Tnum.Text = "/" Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 And Tnum.Text = "-" Then
            clearbox()
        ElseIf Tnum.Text.Length = 1 Then 'ถ้าพิมพ์ส่วนเดียวจะข้ามส่วนต่อๆไป

            Ttod.Text = ""
            Tup.Enabled = True
            Tdown.Enabled = True
            Ttod.Enabled = False
        ElseIf Tnum.Text = "//" Then '  เคยปิดไปแล้ว ต้องการเปิดใหม่
            Ttod.Text = ""
            Tup.Enabled = True
            Tdown.Enabled = True
            Ttod.Enabled = False

        ElseIf Tnum.Text.IndexOf("/") = 0 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            Tup.Enabled = True
            Tdown.Enabled = True
            Ttod.Enabled = False
        ElseIf Tnum.Text.IndexOf("/") = 1 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            Tup.Enabled = True
            Tdown.Enabled = True
            Ttod.Enabled = False

        ElseIf Tnum.Text.IndexOf("-") = 1 And Tnum.Text.Length = 2 Then
            Ttod.Text = ""
            Tup.Enabled = True
            Tdown.Enabled = True
            Ttod.Enabled = False
        ElseIf Tnum.Text.Length = 2 Then
            If CheckBoxTod.Checked = True Then
                Ttod.Enabled = False
            Else
                Ttod.Enabled = True
            End If
            Tup.Enabled = True
            Tdown.Enabled = True

        ElseIf Tnum.Text.IndexOf("-") <> -1 And Tnum.Text.Length >= 3 Then
            clearbox()
        ElseIf Tnum.Text.IndexOf("/") <> -1 And Tnum.Text.Length >= 3 Then
            clearbox()
        ElseIf Tnum.Text.Length = 3 Then
            Tup.Enabled = True
            If CheckBoxDown.Checked = True Then
                Tdown.Enabled = False
            Else
                Tdown.Enabled = True
            End If
            Ttod.Enabled = True

        ElseIf Tnum.Text.Length > 3 Then
            Tup.Text = ""
            Tdown.Text = ""
            Tup.Enabled = False
            Tdown.Enabled = False
            Ttod.Enabled = True
        Else
            clearbox()
        End If
        ' Every box the branches above left disabled is emptied, so no stale amount stays attached
        ' to the new number.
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
    ''' Hides PanelEx5 and gives its 105 pixels to DG by growing it and shifting Panel1 down;
    ''' ButtonX3_Click undoes exactly this, so both offsets must stay equal.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        PanelEx5.Visible = False
        DG.Size = New System.Drawing.Size(DG.Width, DG.Height + 105)
        Panel1.Location = New System.Drawing.Point(Panel1.Location.X, Panel1.Location.Y + 105)
        ButtonX3.Visible = True
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        PanelEx5.Visible = True
        DG.Size = New System.Drawing.Size(DG.Width, DG.Height - 105)
        Panel1.Location = New System.Drawing.Point(Panel1.Location.X, Panel1.Location.Y - 105)
        ButtonX3.Visible = False
        Tnum.Focus()
    End Sub

    Private Sub Tup_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tup.TextChanged

    End Sub

    Private Sub Ttod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ttod.TextChanged

    End Sub

    Private Sub LabelX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX4.Click

    End Sub

    Private Sub Tdown_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tdown.TextChanged

    End Sub
 
    Private Sub CheckBoxกลับ_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Tnum.Focus()
    End Sub

    ''' <summary>
    ''' Keeps the invariant that a disabled CheckBoxกลับ is never left checked.
    ''' </summary>
    Private Sub CheckBoxกลับ_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not CheckBoxกลับ.Enabled Then
            CheckBoxกลับ.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' One-shot: the timer disables itself, focuses DG and selects using the row count minus five;
    ''' any exception, e.g. with fewer than five rows, is ignored, and a Tab key is then sent.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Timer4.Enabled = False
        Try
            DG.Focus()
            DG.Select(DG.Rows.Count - 5, 1)
        Catch ex As Exception
        End Try
        SendKeys.Send("{TAB}")
    End Sub

    Private Sub Timer_CHK_SERVER_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_CHK_SERVER.Tick
        ' The timer is stopped while CHK_S runs, so ticks cannot stack up behind a slow call, and
        ' restarted afterwards.
        Timer_CHK_SERVER.Enabled = False
        CHK_S()
        Timer_CHK_SERVER.Enabled = True
    End Sub

#End Region


End Class
