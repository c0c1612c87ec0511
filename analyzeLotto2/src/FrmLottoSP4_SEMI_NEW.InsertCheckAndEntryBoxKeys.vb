' Implements the keyboard-driven entry grid of the lottery sheet form. After confirmation, it
' rebuilds the user's temporary table from the grid, turning section-header rows into a type code
' for the rows below them. It also sets focus order and filters keys for the number box Tnum and
' the amount boxes Tup, Tdown and Ttod, plays a key sound named by the shared field n, replays
' stored keys through SendKeys, and tints the grid by entry type. The flags IS_INSERT, ISbuSy and
' keychange are shared with the rest of the form. Loaddata_only and SUM run only after every row
' has been written.
Imports BuSiness.LottoModule
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient


Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Does nothing unless IS_INSERT is set. The flag is cleared before the prompt, so answering No
    ''' drops the pending insert instead of asking again later.
    ''' </summary>
    Public Sub CHK_แทรก()
        If IS_INSERT = True Then
            IS_INSERT = False
            If MessageBox.Show("ยืนยัน การแทรก", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PanelEx1.Text = "กำลังแทรกเลข"
                PanelEx1.Visible = True
                PanelEx1.Text = "กำลังลบเลขเพื่อคำนวณ...."
                Application.DoEvents()
                '
                ISbuSy = True
                ' Holds the type code of the most recent header row seen. Data rows that come
                ' before any header are stored with an empty type.
                Dim TYPE_NUM As String = ""
                ''''
                Call connect("delete from detail_lotto_temp where ผู้ใช้='" & SqlText(รหัสบุคคล) & "' and password='" & SqlText(แผ่นที่) & "' and  form='" & SqlText(com_use.Text) & "' ")

                ''''''''''
                Dim TOTAL_ROW As Integer = DG.Rows.Count
                ' Row 0 is skipped. TOTAL_ROW counts it, so a grid with 100 data rows has 101 rows
                ' and the last progress text reads "100 จาก 101".
                For ROW = 1 To DG.Rows.Count - 1
                    ' Yields to the message loop on rows 100, 200 and so on, so the progress panel
                    ' repaints during long loops.
                    If ROW Mod 100 = 0 Then Application.DoEvents()
                    ''''''''''''''''''
                    PanelEx1.Text = "กำลังแทรกเลข " & ROW & " จาก " & TOTAL_ROW
                    ''''''''''
                    If CStr(DG(ROW, 1)) = "" Then
                    ElseIf CStr(DG(ROW, 1)) = UP Or CStr(DG(ROW, 1)) = DOWN Or CStr(DG(ROW, 1)) = TOD Or CStr(DG(ROW, 1)) = GROUP Then
                        ' A header row only switches TYPE_NUM (UP to 01, DOWN to 02, TOD to 03,
                        ' GROUP to 04) and is not inserted itself. Every following data row gets
                        ' that code until the next header.
                        If CStr(DG(ROW, 1)) = UP Then TYPE_NUM = "01"
                        If CStr(DG(ROW, 1)) = DOWN Then TYPE_NUM = "02"
                        If CStr(DG(ROW, 1)) = TOD Then TYPE_NUM = "03"
                        If CStr(DG(ROW, 1)) = GROUP Then TYPE_NUM = "04"
                        '''
                    Else
                        ' ORDER_ROW is the current maximum for the same user, sheet and form plus
                        ' one. When the table has no such rows the maximum is NULL, IF takes its
                        ' else branch and the value is 1. Because the delete above empties this
                        ' scope, the inserted rows are numbered 1, 2, 3 in grid order. Grid
                        ' columns 1, 3, 4, 5 and 6 map to number, up, down, tod and money_aw.
                        Dim strsqlinsert As String = "INSERT INTO detail_lotto_temp(number,up,down,tod,group_of,form,money_aw,ผู้ใช้,password,ORDER_ROW) VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}',iF((SELECT max(ORDER_ROW) FROM  detail_lotto_temp WHERE ผู้ใช้='{7}' and password='{8}' AND `form`= '{5}'),  (SELECT max(ORDER_ROW) FROM  detail_lotto_temp WHERE ผู้ใช้='{7}' and password='{8}' AND `form`= '{5}') +1, 1) )"
                        ''''''''''''''''''''''''''''''''''''
                        Dim STRSQL As String = String.Format(strsqlinsert, SqlText(DG(ROW, 1)), SqlText(DG(ROW, 3)), SqlText(DG(ROW, 4)), SqlText(DG(ROW, 5)), SqlText(TYPE_NUM), SqlText(com_use.Text), SqlText(DG(ROW, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        '''''''''''
                        Call connect(STRSQL)
                    End If

                Next
                ' Reloads only after all inserts, so the grid shows the renumbered rows. Setting
                ' keychange and calling SUM afterwards brings the totals up to date.
                Call Loaddata_only()
                PanelEx1.Visible = False
                ISbuSy = False
                keychange = True
                SUM()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works only in BackOffice mode. The backup timer is paused while the modal server form is
    ''' open and restarted when it closes. Ctrl+Home and Alt+R then go to whichever control has
    ''' focus, before the grid reloads.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If program_login_mode = "BackOffice" Then
            Timer_Backup.Enabled = False
            Dim FRM As New FrmLottoSP4_server
            FRM.ShowDialog()
            Timer_Backup.Enabled = True
            SendKeys.Send("^{HOME}")
            SendKeys.Send("%{R}")

            Call Loaddata_only()
        End If
    End Sub

    ''' <summary>
    ''' Fires once because the timer disables itself. It types each element of LAST_NUMBER as
    ''' keystrokes, so "123" becomes 1, 2, 3 and then Enter. No Enter is sent when LAST_NUMBER is
    ''' empty.
    ''' </summary>
    Private Sub Timer_RunKey_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RunKey.Tick
        Timer_RunKey.Enabled = False
        Dim num As Integer
        For num = 0 To LAST_NUMBER.Length - 1
            SendKeys.Send("" & LAST_NUMBER(num) & "")
        Next
        If LAST_NUMBER.Length <> 0 Then SendKeys.Send("{ENTER}")
    End Sub

    ''' <summary>
    ''' Tints the grid's empty area to match the current entry type, but only while SHOW_COLOR is
    ''' True. Any other label text, or SHOW_COLOR being False, leaves the previous color in place.
    ''' </summary>
    Private Sub Label1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        If Me.Label1.Text = UP Then
            If SHOW_COLOR = True Then
                Me.DG.Styles.EmptyArea.BackColor = Color.FromArgb(255, 255, 128)
            End If
        ElseIf Me.Label1.Text = DOWN Then
            If SHOW_COLOR = True Then
                Me.DG.Styles.EmptyArea.BackColor = Color.LightGreen
            End If
        ElseIf Me.Label1.Text = TOD Then
            If SHOW_COLOR = True Then
                Me.DG.Styles.EmptyArea.BackColor = Color.Pink
            End If
        ElseIf Me.Label1.Text = GROUP Then
            If SHOW_COLOR = True Then
                Me.DG.Styles.EmptyArea.BackColor = Color.Blue
            End If
        End If
    End Sub

    Public Sub CHK_ROW_BEFORE()

    End Sub
    Private Sub TextBoxX1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' n tells StartThreadSound which sound to play. If Tup is disabled, focus moves on to Tdown,
    ''' whose handler moves on to Ttod, and a disabled Ttod runs DO_COMMAND. A focus event on a
    ''' disabled box therefore ends in a commit.
    ''' </summary>
    Private Sub Tup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tup.GotFocus
        n = "Tup"
        If ButtonSound.Text = "เสียง : เปิด" Then StartThreadSound()
        If Not Tup.Enabled Then Tdown.Focus()
        Tup.SelectAll()
        ' Widens the box by WidthInOut when its text holds a decimal point. The widening stops
        ' once the width reaches 100, so repeated focus events cannot grow it past about 100 plus
        ' WidthInOut.
        If Tup.Text.IndexOf(".") <> -1 And Tup.Width < 100 Then Tup.Width += WidthInOut
    End Sub

    Private Sub Tdown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdown.GotFocus
        n = "Tdown"
        If ButtonSound.Text = "เสียง : เปิด" Then StartThreadSound()
        If Not Tdown.Enabled Then Ttod.Focus()
        Tdown.SelectAll()
        If Tdown.Text.IndexOf(".") <> -1 And Tdown.Width < 100 Then Tdown.Width += WidthInOut
    End Sub

    Private Sub Ttod_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ttod.GotFocus
        n = "Ttod"
        If ButtonSound.Text = "เสียง : เปิด" Then StartThreadSound()
        If Not Ttod.Enabled Then DO_COMMAND()
        Ttod.SelectAll()
        If Ttod.Text.IndexOf(".") <> -1 And Ttod.Width < 100 Then Ttod.Width += WidthInOut
    End Sub
    ''' <summary>
    ''' '-' (45) toggles CheckBoxMoney. Space (32), and '+' (43) while CheckBoxCal is off, toggle
    ''' CheckBoxกลับ, or force it off when it is disabled. Both cases are consumed and never reach
    ''' the text.
    ''' </summary>
    Private Sub numtext(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Ttod.KeyPress, Tdown.KeyPress, Tup.KeyPress
        If Asc(e.KeyChar) = 45 Then
            If Not CheckBoxMoney.Checked Then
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
                    n = "Tnum"
                    If ButtonSound.Text = "เสียง : เปิด" Then StartThreadSound()
                End If
            End If

            e.Handled = True
        ElseIf Asc(e.KeyChar) = 43 And CheckBoxCal.Checked Then
            n = "CheckBoxCal"
            If ButtonSound.Text = "เสียง : เปิด" Then StartThreadSound()
        End If

        ' Final filter: only backspace, digits 0–9 and, while CheckBoxCal is checked, '+' reach
        ' the text. Every other character is swallowed.
        If Asc(e.KeyChar) <> 8 Then
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                If Asc(e.KeyChar) = 43 And CheckBoxCal.Checked Then
                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Private Sub Tnum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyDown
        ' Any key in Tnum first disables all three amount boxes. The focus choice below therefore
        ' only reaches boxes that are enabled again after this point, and falls back to
        ' clearbox(True) when none are.
        Tup.Enabled = False
        Tdown.Enabled = False
        Ttod.Enabled = False
        If e.KeyData = Keys.Enter Then
            If Tnum.Text = "" Then Exit Sub

            Call check_num()
            If CheckBoxMoney.Checked Then
                ' In money-repeat mode, when an amount is already filled, Enter on the number
                ' commits at once instead of moving to an amount box.
                If CheckBoxMoney2.Checked = True And (Tup.Text <> "" Or Ttod.Text <> "" Or Tdown.Text <> "") Then
                    Call DO_COMMAND()
                    Exit Sub
                End If
            End If
            ' Only simple mode with a 3-digit number tries Ttod before Tdown. Every other branch
            ' uses the order Tup, Tdown, Ttod.
            If โหมดกรอกอย่างง่าย = "1" Then
                If Tnum.Text.Length = 3 Then
                    If Tup.Enabled Then
                        Tup.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    ElseIf Tdown.Enabled Then
                        Tdown.Focus()
                    Else
                        Call clearbox(True)
                    End If
                Else
                    If Tup.Enabled Then
                        Tup.Focus()
                    ElseIf Tdown.Enabled Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    Else
                        Call clearbox(True)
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
                        Call clearbox(True)
                    End If
                Else
                    If Tup.Enabled Then
                        Tup.Focus()
                    ElseIf Tdown.Enabled Then
                        Tdown.Focus()
                    ElseIf Ttod.Enabled Then
                        Ttod.Focus()
                    Else
                        Call clearbox(True)
                    End If
                End If
            End If

        Else
            ' Maps digit keys from either the number pad or the top row, plus '.' and '/', to
            ' sound names. An unmapped key leaves n as "" and StartThreadSound is still called.
            Dim KEY_C As String = ""
            If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
                KEY_C = "1"
            ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
                KEY_C = "2"
            ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
                KEY_C = "3"
            ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
                KEY_C = "4"
            ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
                KEY_C = "5"
            ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
                KEY_C = "6"
            ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
                KEY_C = "7"
            ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
                KEY_C = "8"
            ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
                KEY_C = "9"
            ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
                KEY_C = "0"
            ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
                KEY_C = "."
            ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
                KEY_C = "/"
            End If
            n = KEY_C
            If ButtonSound.Text = "เสียง : เปิด" Then StartThreadSound()
        End If
    End Sub

    Private Sub Tup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tup.KeyDown

        ' On Enter in simple mode, a 3-digit number goes to Ttod ahead of Tdown. Otherwise focus
        ' moves to the next enabled box, and DO_COMMAND runs when none is enabled.
        If โหมดกรอกอย่างง่าย = "1" Then
            If e.KeyData = Keys.Enter Then
                If Ttod.Enabled And Trim(Tnum.Text).Length = 3 Then
                    Ttod.Focus()
                ElseIf Tdown.Enabled Then
                    Tdown.Focus()
                ElseIf Ttod.Enabled Then
                    Ttod.Focus()
                Else
                    DO_COMMAND()
                End If
            End If

        Else
            If e.KeyData = Keys.Enter Then
                ' Both of the first two branches lead to Tdown, so outside simple mode the
                ' number's length does not change the order.
                If Tdown.Enabled And Trim(Tnum.Text).Length = 3 Then
                    Tdown.Focus()
                ElseIf Tdown.Enabled Then
                    Tdown.Focus()
                ElseIf Ttod.Enabled Then
                    Ttod.Focus()
                Else
                    DO_COMMAND()
                End If
            End If
        End If

        Dim KEY_C As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            KEY_C = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            KEY_C = "2"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            KEY_C = "3"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            KEY_C = "4"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            KEY_C = "5"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            KEY_C = "6"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            KEY_C = "7"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            KEY_C = "8"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            KEY_C = "9"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            KEY_C = "0"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            KEY_C = "."
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            KEY_C = "/"
        End If
        ' Unlike Tnum, a sound plays here only for mapped keys, and n keeps its previous value for
        ' any other key.
        If KEY_C <> "" Then
            n = KEY_C
            If ButtonSound.Text = "เสียง : เปิด" Then StartThreadSound()
        End If
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing or a grid cell value into text. EscapeString then escapes
    ''' quote and backslash characters so the value can sit inside the single-quoted literals of the
    ''' SQL strings above.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function

End Class
