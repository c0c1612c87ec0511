Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form



    Private Sub เปลยนเลขแผนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เปลยนเลขแผนToolStripMenuItem.Click
        ' This local n shadows the field n that the sound handlers use.
        Dim n As Object
        ' The sheet number cannot be changed while Server_STATUS is "OFFLINE", except in the
        ' "user" login mode.
        If Server_STATUS = "OFFLINE" And program_login_mode <> "user" Then
            MessageBox.Show("เปลี่ยนเลขแบบแผ่นห้ามทำในช่วงออฟไลน์", "คำเตือน!", MessageBoxButtons.OK, MessageBoxIcon.Error)

        ElseIf ListView2.SelectedItems.Count <> 0 Then 'กรณี ListView2  เป็นรายการแผ่น
            ' As with deleting, only a sheet in the current com_use.Text column can be renumbered.
            If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
                MessageBox.Show("ห้ามเปลี่ยนเลขคนละแผ่นน่ะครับ จะเปลี่ยนเลขแผ่น : " & com_use.Text, "คำเตือน!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' A cancelled InputBox returns an empty string, which the check below treats as doing
            ' nothing.
            n = InputBox("เลขแผ่นใหม่ ที่จะเปลี่ยน-รวมยอดไป", "เลขแผ่นใหม่ ที่จะเปลี่ยน-รวมยอดไป", "")

            ' Label words typed around the number are removed, so "แผ่น12" becomes "12". A
            ' leftover space still has to pass the numeric checks.
            n = n.ToString.Replace("แผ่น", "").Replace("แถว", "").Replace("สาย", "").Replace("เลขที่", "").Replace("เลข", "")

            If n = "" Then Exit Sub
            Dim newSheet As Decimal
            ' The text must pass both IsNumeric and Decimal.TryParse under the current culture.
            ' NumberStyles.Any also accepts group separators and currency symbols.
            If Not (IsNumeric(n)) OrElse Not Decimal.TryParse(n.ToString, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, newSheet) Then
                MessageBox.Show("เลขแผ่นใหม่ ที่จะเปลี่ยน-รวมยอดไป ต้องเป็นตัวเลขเท่านั้น", "คำเตือน!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The parsed value is written in invariant form, so under comma grouping "1,000"
            ' becomes "1000". A decimal keeps its scale, so "12.50" stays "12.50".
            n = newSheet.ToString(Globalization.CultureInfo.InvariantCulture)

            LOG("เปลี่ยนเลขแผ่น ของ-" & รหัสบุคคล & " เปลี่ยนจากแผ่นที่-" & ListView2.SelectedItems(0).SubItems(0).Text & " ไปเป็น-" & n, True)
            ' Every row for this customer, old sheet number and column is moved to the new number.
            ' Rows already on that number are kept, so the two sheets merge.
            connect("update lotto_sp4 set แผ่นที่ = " & n & " where รหัสบุคคล=" & รหัสบุคคล & " and แผ่นที่=" & ListView2.SelectedItems(0).SubItems(0).Text & " and com_use=" & ListView2.SelectedItems(0).SubItems(1).Text)
            Loaddata()

            ListView2.Items.Clear()
            แผ่นที่ = ""
            ' Same rebuild as after a sheet delete, but Tab is sent in place of Enter.
            If TextBoxX1.Enabled Then
                TextBoxX1.Text = รหัสบุคคล
                TextBoxX1.Focus()
                SendKeys.SendWait("{TAB}")
                TextBoxX2.Text = n
                LOADแผ่นลูกค้า()
                SendKeys.SendWait("{TAB}")
            Else
                แผ่นที่ = ""
                SEARCH_COM = ""
                LOADแผ่นลูกค้า()
                TextBoxX2.Text = n
                TextBoxX2.Focus()
                SendKeys.SendWait("{TAB}")
                SendKeys.SendWait("{TAB}")

            End If



        End If

    End Sub


    Private Sub Timer_RunKey_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RunKey.Tick
        ' The timer is switched off first, so each enable replays the keys only once.
        Timer_RunKey.Enabled = False
        ' Each element of LAST_NUMBER is sent as a braced key, followed by one Tab when there was
        ' anything to send. For example, "12" sends {1}, {2} and then {TAB}.
        For i As Integer = 0 To LAST_NUMBER.Length - 1
            SendKeys.Send("{" & LAST_NUMBER(i) & "}")
        Next
        If LAST_NUMBER.Length <> 0 Then SendKeys.Send("{TAB}")

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        ' The grid's empty area and Button1 take the colour of the entry type shown in Label1.
        ' Nothing changes when SHOW_COLOR is off or the text is none of the four types.
        If Label1.Text = UP Then
            If SHOW_COLOR = True Then
                DG.Styles.EmptyArea.BackColor = Color.FromArgb(255, 255, 128)
                Button1.BackColor = Color.FromArgb(255, 255, 128)
            End If
        ElseIf Label1.Text = DOWN Then
            If SHOW_COLOR = True Then
                DG.Styles.EmptyArea.BackColor = Color.LightGreen
                Button1.BackColor = Color.LightGreen
            End If
        ElseIf Label1.Text = TOD Then
            If SHOW_COLOR = True Then
                DG.Styles.EmptyArea.BackColor = Color.Pink
                Button1.BackColor = Color.Pink
            End If
        ElseIf Label1.Text = GROUP Then
            If SHOW_COLOR = True Then
                DG.Styles.EmptyArea.BackColor = Color.Blue
                Button1.BackColor = Color.Blue
            End If
        End If


    End Sub
    Public Sub CHK_ROW_BEFORE()


    End Sub

    Private Sub TextBoxX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxX1.TextChanged

    End Sub

    Private Sub Tup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tup.GotFocus
        ' Entering a box hands a sound name to StartThreadSound through the shared field n.
        n = "{BACKSPACE}"
        StartThreadSound()
        ' A disabled box passes focus along the chain Tup, Tdown, Ttod, and then DO_COMMAND.
        If Not Tup.Enabled Then Tdown.Focus()
        Tup.SelectAll()
        ' The box widens by WidthInOut only while it is narrower than 100. Repeated focus keeps
        ' adding until the width reaches 100 or more.
        If Tup.Text.IndexOf("แผ่น") <> -1 And Tup.Width < 100 Then Tup.Width = Tup.Width + WidthInOut

    End Sub

    Private Sub Tdown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdown.GotFocus
        n = "{DOWN}"
        StartThreadSound()
        If Not Tdown.Enabled Then Ttod.Focus()
        Tdown.SelectAll()
        If Tdown.Text.IndexOf("แผ่น") <> -1 And Tdown.Width < 100 Then Tdown.Width = Tdown.Width + WidthInOut

    End Sub

    Private Sub Ttod_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ttod.GotFocus
        n = "{TOD}"
        StartThreadSound()
        If Not Ttod.Enabled Then DO_COMMAND()
        Ttod.SelectAll()
        If Ttod.Text.IndexOf("แผ่น") <> -1 And Ttod.Width < 100 Then Ttod.Width = Ttod.Width + WidthInOut


    End Sub
    ''' <summary>
    ''' The handler is shared by the three amount boxes. Code 45 ("-") toggles CheckBoxMoney. A
    ''' space, or "+" when CheckBoxCal is off, toggles CheckBoxกลับ, and a sound plays only when it
    ''' turns on. A disabled CheckBoxกลับ is forced off.
    ''' </summary>
    Private Sub numtext(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Ttod.KeyPress, Tdown.KeyPress, Tup.KeyPress
        If Asc(e.KeyChar) = 45 Then
            If CheckBoxMoney.Checked = False Then
                CheckBoxMoney.Checked = True
            Else
                CheckBoxMoney.Checked = False
            End If
            e.Handled = True
        ElseIf Asc(e.KeyChar) = 32 Or (Asc(e.KeyChar) = 43 And Not CheckBoxCal.Checked) Then
            If Not CheckBoxกลับ.Enabled Then
                CheckBoxกลับ.Checked = False
            Else
                If CheckBoxกลับ.Checked Then
                    CheckBoxกลับ.Checked = False
                Else
                    CheckBoxกลับ.Checked = True
                    n = "{INSERT}"
                    StartThreadSound()
                End If
            End If
            e.Handled = True
        ElseIf Asc(e.KeyChar) = 43 And CheckBoxCal.Checked Then
            n = "{NUMPAD5}"
            StartThreadSound()
        End If
        ' Apart from backspace (8) and the digits 48–57, every key is swallowed; only "+" in
        ' calculator mode gets through. This means "." cannot be typed in these boxes.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                If Asc(e.KeyChar) = 43 And CheckBoxCal.Checked Then Exit Sub
                e.Handled = True
            End If
        End If

    End Sub

    Private Sub Tnum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyDown
        ' All three amount boxes are disabled on every key. The Enter branch then focuses the
        ' first one that is enabled by the time it is tested, after check_num has run.
        Tup.Enabled = False
        Tdown.Enabled = False
        Ttod.Enabled = False
        If e.KeyData = Keys.Enter Then
            ' An empty number makes Enter do nothing, and the boxes stay disabled.
            If Tnum.Text = "" Then Exit Sub
            check_num()
            If CheckBoxMoney.Checked Then
                ' With both money options checked and any amount already present, the entry is
                ' submitted at once and the box chain is skipped.
                If CheckBoxMoney2.Checked And (Tup.Text <> "" Or Ttod.Text <> "" Or Tdown.Text <> "") Then
                    DO_COMMAND()
                    Exit Sub
                End If
            End If
            ' Only simple entry mode with a 3-digit number tries Ttod before Tdown. Every other
            ' case goes Tup, Tdown, Ttod. When none is enabled, clearbox(True) runs.
            If โหมดกรอกอย่างง่าย = "ON" Then
                If Tnum.Text.Length = 3 Then
                    If Tup.Enabled Then
                        Tup.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    ElseIf Tdown.Enabled Then
                        Tdown.Focus()
                    Else
                        clearbox(True)
                    End If
                Else
                    If Tup.Enabled Then
                        Tup.Focus()
                    ElseIf Tdown.Enabled Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    Else
                        clearbox(True)
                    End If
                End If
            Else
                If Tnum.Text.Length = 3 Then
                    If Tup.Enabled Then
                        Tup.Focus()
                    ElseIf Tdown.Enabled Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    Else
                        clearbox(True)
                    End If
                Else
                    If Tup.Enabled Then
                        Tup.Focus()
                    ElseIf Tdown.Enabled Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    Else
                        clearbox(True)
                    End If
                End If
            End If
        Else
            ' Digit keys from either row, and the keypad "/" or "?" key, map to keypad sound
            ' names. Any other key leaves kk empty, and n is still set to it before
            ' StartThreadSound.
            Dim kk As String = ""
            If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
                kk = "{NUMPAD1}"
            ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
                kk = "{NUMPAD2}"
            ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
                kk = "{NUMPAD3}"
            ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
                kk = "{NUMPAD4}"
            ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
                kk = "{NUMPAD5}"
            ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
                kk = "{NUMPAD6}"
            ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
                kk = "{NUMPAD7}"
            ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
                kk = "{NUMPAD8}"
            ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
                kk = "{NUMPAD9}"
            ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
                kk = "{NUMPAD0}"
            ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
                kk = "{DECIMAL}"
            ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
                kk = "{DIVIDE}"
                'หาร
            End If
            n = kk
            StartThreadSound()
        End If

    End Sub
    Private Sub Tup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tup.KeyDown

        ' In simple mode, Enter with a 3-digit number goes to Ttod first when Ttod is enabled.
        ' Otherwise both modes try Tdown, then Ttod, and then submit with DO_COMMAND.
        If โหมดกรอกอย่างง่าย = "ON" Then
            If e.KeyData = Keys.Enter Then
                If Ttod.Enabled And Trim(Tnum.Text).Length = 3 Then
                    Ttod.Focus()
                Else
                    If Tdown.Enabled Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    Else
                        DO_COMMAND()
                    End If
                End If
            End If
        Else
            If e.KeyData = Keys.Enter Then
                If Tdown.Enabled And Trim(Tnum.Text).Length = 3 Then
                    Tdown.Focus()
                Else
                    If Tdown.Enabled Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    Else
                        DO_COMMAND()
                    End If
                End If
            End If
        End If

        Dim kk As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            kk = "{NUMPAD1}"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            kk = "{NUMPAD2}"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            kk = "{NUMPAD3}"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            kk = "{NUMPAD4}"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            kk = "{NUMPAD5}"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            kk = "{NUMPAD6}"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            kk = "{NUMPAD7}"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            kk = "{NUMPAD8}"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            kk = "{NUMPAD9}"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            kk = "{NUMPAD0}"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            kk = "{DECIMAL}"
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            kk = "{DIVIDE}"
            'หาร
        End If
        ' Unlike Tnum_KeyDown, no sound is started for keys without a mapping, including the Enter
        ' handled above.
        If kk <> "" Then
            n = kk
            StartThreadSound()
        End If

    End Sub


End Class
