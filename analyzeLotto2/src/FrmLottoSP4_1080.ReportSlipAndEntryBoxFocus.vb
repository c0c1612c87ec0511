' Builds and shows printed slips, handles sheet renumbering and wires up the number-entry boxes of
' the form. BEFORE_REPORT_SLIP fills data_local.ReportSlip1 from DataInDB for the current
' รหัสบุคคล, and the two print buttons then bind data_local to an A4 or an 80mm Crystal report
' shown in FrmPrint. The renumber menu item updates rtable, reloads, and moves focus with
' SendKeys. Timers replay LAST_NUMBER as keystrokes and blink a connection icon. The GotFocus and
' KeyPress handlers for Tup, Tdown and Ttod skip disabled boxes, play sounds and filter keys.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports System.IO.Ports
Imports System.Threading

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form


    Public Sub BEFORE_REPORT_SLIP()

        ' Clearing first stops rows from an earlier slip from piling up when slips are printed one
        ' after another.
        data_local.ReportSlip1.Rows.Clear()
        Dim รหัสแทง As String = ""

        Dim i As Integer
        ' If several ListView1 items match, the last one wins; with no match รหัสแทง stays empty
        ' and the slip header is blank.
        For i = 0 To ListView1.Items.Count - 1
            If ListView1.Items(i).SubItems(0).Text = รหัสบุคคล Then
                รหัสแทง = "รหัส : " & รหัสบุคคล & "  /  " & ListView1.Items(i).SubItems(1).Text
            End If
        Next
        Dim l As Integer

        ' Four passes over DataInDB, one per ประกาศ value, so slip rows come grouped in the order
        ' บน, ล่าง, โต๊ด, หวย; rows with any other ประกาศ value are never printed.
        For l = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(l)("รหัสบุคคล").ToString = รหัสบุคคล And data_local.DataInDB.Rows(l)("ประกาศ").ToString = "บน" Then
                ' ยอดรวม is floored before formatting, so 1234.75 prints as "1,234.00".
                ' LTOTAL_c.Text is written into every row and must hold numeric text, since CDbl
                ' cannot convert anything else.
                data_local.ReportSlip1.AddReportSlip1Row("ยอดรวม : " & Format(Math.Floor(CDbl(data_local.DataInDB.Rows(l)("ยอดรวม").ToString)), "0,0.00") & " บาท", data_local.DataInDB.Rows(l)("เลขตัว").ToString, data_local.DataInDB.Rows(l)("เบอร์").ToString, data_local.DataInDB.Rows(l)("ประกาศ").ToString, data_local.DataInDB.Rows(l)("ประกาศเต็ม").ToString, CDbl(LTOTAL_c.Text), รหัสแทง)
            End If
        Next

        For l = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(l)("รหัสบุคคล").ToString = รหัสบุคคล And data_local.DataInDB.Rows(l)("ประกาศ").ToString = "ล่าง" Then
                data_local.ReportSlip1.AddReportSlip1Row("ยอดรวม : " & Format(Math.Floor(CDbl(data_local.DataInDB.Rows(l)("ยอดรวม").ToString)), "0,0.00") & " บาท", data_local.DataInDB.Rows(l)("เลขตัว").ToString, data_local.DataInDB.Rows(l)("เบอร์").ToString, data_local.DataInDB.Rows(l)("ประกาศ").ToString, data_local.DataInDB.Rows(l)("ประกาศเต็ม").ToString, CDbl(LTOTAL_c.Text), รหัสแทง)
            End If
        Next

        For l = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(l)("รหัสบุคคล").ToString = รหัสบุคคล And data_local.DataInDB.Rows(l)("ประกาศ").ToString = "โต๊ด" Then
                data_local.ReportSlip1.AddReportSlip1Row("ยอดรวม : " & Format(Math.Floor(CDbl(data_local.DataInDB.Rows(l)("ยอดรวม").ToString)), "0,0.00") & " บาท", data_local.DataInDB.Rows(l)("เลขตัว").ToString, data_local.DataInDB.Rows(l)("เบอร์").ToString, data_local.DataInDB.Rows(l)("ประกาศ").ToString, data_local.DataInDB.Rows(l)("ประกาศเต็ม").ToString, CDbl(LTOTAL_c.Text), รหัสแทง)
            End If
        Next

        For l = 0 To data_local.DataInDB.Rows.Count - 1
            If data_local.DataInDB.Rows(l)("รหัสบุคคล").ToString = รหัสบุคคล And data_local.DataInDB.Rows(l)("ประกาศ").ToString = "หวย" Then
                data_local.ReportSlip1.AddReportSlip1Row("ยอดรวม : " & Format(Math.Floor(CDbl(data_local.DataInDB.Rows(l)("ยอดรวม").ToString)), "0,0.00") & " บาท", data_local.DataInDB.Rows(l)("เลขตัว").ToString, data_local.DataInDB.Rows(l)("เบอร์").ToString, data_local.DataInDB.Rows(l)("ประกาศ").ToString, data_local.DataInDB.Rows(l)("ประกาศเต็ม").ToString, CDbl(LTOTAL_c.Text), รหัสแทง)
            End If
        Next

    End Sub
    Private Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        ' Nothing is printed until a person code has been chosen, because the filters above would
        ' match no rows.
        If รหัสบุคคล = "" Then
            MessageBox.Show("คุณยังไม่ได้ระบุรหัส")
            Exit Sub
        End If
        ' The table must be filled before SetDataSource so the report reads the current rows; any
        ' open FrmPrint is closed so it can be shown modally again.
        BEFORE_REPORT_SLIP()
        FrmPrint.Close()

        Dim ReportSLIP_A4 As New ReportSLIP_A4
        ReportSLIP_A4.SetDataSource(data_local)

        FrmPrint.CrystalReportViewer1.ReportSource = ReportSLIP_A4
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' ShowDialog blocks here until the preview window is closed.
        FrmPrint.ShowDialog()

    End Sub
    Private Sub ButtonX1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.MouseEnter

    End Sub
    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click

        If รหัสบุคคล = "" Then
            MessageBox.Show("คุณยังไม่ได้ระบุรหัส")
            Exit Sub
        End If

        BEFORE_REPORT_SLIP()
        FrmPrint.Close()

        ' Same steps as the A4 button, only the report class differs.
        Dim ReportSLIP_80mm As New ReportSLIP_80mm
        ReportSLIP_80mm.SetDataSource(data_local)

        FrmPrint.CrystalReportViewer1.ReportSource = ReportSLIP_80mm
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub

    Private Sub เปลยนเลขแผนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เปลยนเลขแผนToolStripMenuItem.Click
        ' Only a CLIENT that is not logged in as ADMIN is blocked; in any other server mode anyone
        ' may renumber.
        If Server_STATUS = "CLIENT" And program_login_mode <> "ADMIN" Then
            MessageBox.Show("คุณไม่ใช่ ADMIN", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If ListView2.SelectedItems.Count <> 0 Then
            ' The selected sheet's second column must equal com_use.Text, so a sheet can only be
            ' renumbered from the computer shown there.
            If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
                MessageBox.Show("กรุณาเปลี่ยนคอมพิวเตอร์ รหัส : " & com_use.Text, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim num_box As Object  'เลขที่ใหม่

            ' InputBox returns an empty string on Cancel, so both Cancel and blank input end here.
            num_box = InputBox("กรอกเลขที่", "กรอกเลขที่", "") 'เลขที่ใหม่
            If num_box = "" Then
                Exit Sub
            End If

            ' IsNumeric also accepts values such as "1.5", which reach the update unchanged.
            If IsNumeric(num_box) = False Then
                MessageBox.Show("ไม่ใช่ตัวเลข", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            LOG("เปลี่ยนรหัส " & รหัสบุคคล & " ตำร่าง " & ListView2.SelectedItems(0).SubItems(0).Text & " เป็น " & num_box, True)
            ' Updates หมายเลข and รหัส on the rtable row matched by the selected sheet's username
            ' and handle; single quotes in the text fields are doubled for the SQL literal.
            connect("UPDATE rtable SET หมายเลข ='" & num_box & "',รหัส ='" & Replace(รหัสบุคคล, "'", "''") & "' WHERE username='" & Replace(ListView2.SelectedItems(0).SubItems(0).Text, "'", "''") & "' AND handle ='" & Replace(ListView2.SelectedItems(0).SubItems(1).Text, "'", "''") & "'")
            ' After reloading, the sheet list and แผ่นที่ are cleared so no stale sheet stays
            ' selected.
            Loaddata()

            ListView2.Items.Clear()
            แผ่นที่ = "" 'DISABLE

            ' "+{tab}" is Shift+Tab, moving focus backward; which path runs depends on whether the
            ' code box can be edited.
            If TextBoxX1.Enabled = True Then
                TextBoxX1.Text = รหัสบุคคล
                TextBoxX1.Focus()
                ' SendWait waits until the keystroke is processed, so focus has moved before
                ' TextBoxX2 is filled and the sheet is loaded.
                SendKeys.SendWait("+{tab}") 'โฟกัสไปที่เลขสี่ตัว
                TextBoxX2.Text = num_box
                LOADแผ่นลูกค้า()
                SendKeys.SendWait("+{tab}") 'โฟกัสไปที่เลขสี่ตัว
            Else
                แผ่นที่ = "" 'DISABLE
                ' SEARCH_COM is cleared before loading so the sheet load is not narrowed by an
                ' earlier search.
                SEARCH_COM = ""
                LOADแผ่นลูกค้า()
                TextBoxX2.Text = num_box
                TextBoxX2.Focus()
                SendKeys.SendWait("+{tab}") 'โฟกัสไปที่เลขสี่ตัว
                SendKeys.SendWait("+{tab}") 'โฟกัสไปที่เลขสี่ตัว

            End If

        End If

    End Sub

    Private Sub Timer_RunKey_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_RunKey.Tick
        ' Disabling first makes each enable produce a single replay.
        Timer_RunKey.Enabled = False 'หยุดการทำงานของตัวจับเวลา
        Dim i As Integer

        For i = 0 To LAST_NUMBER.Length - 1
            ' Each element is sent in braces so it is typed as a literal key; elements 1 and 2 are
            ' sent as "{1}" then "{2}".
            SendKeys.Send("{" & LAST_NUMBER(i) & "}")

        Next
        ' Focus only steps back when something was actually typed.
        If LAST_NUMBER.Length <> 0 Then
            SendKeys.Send("+{tab}")
        End If

    End Sub

    Private Sub TimerConnection_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerConnection.Tick
        ' COM_ON flips between 0 and 1 on each tick, so the icon alternates; any value other than
        ' 0 resets to 0.
        If COM_ON = 0 Then
            COM_ON = 1
            PictureBox1.BackgroundImage = My.Resources.Computer_On
        Else
            COM_ON = 0
            PictureBox1.BackgroundImage = My.Resources.Computer_Off
        End If

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.TextChanged
        ' Text other than UP, DOWN, TOD or GROUP, or SHOW_COLOR being off, leaves the grid and
        ' button colors as they were.
        If Label1.Text = UP Then ' เลขปกติ
            If SHOW_COLOR = True Then
                DG.Styles.EmptyArea.BackColor = Color.FromArgb(255, 255, 128)
                Button1.BackColor = Color.FromArgb(255, 255, 128)
            End If
        ElseIf Label1.Text = DOWN Then 'เลขล่าง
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

    Private Sub Tup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tup.GotFocus
        ' n is set to "up" only here; the other boxes clear it.
        n = "up"
        If CheckBox1.Checked = True Then
            StartThreadSound()
        End If

        ' A disabled box hands focus to the next one, giving the chain Tup, Tdown, Ttod and then
        ' DO_COMMAND; the rest of this handler still runs.
        If Tup.Enabled = False Then

            Tdown.Focus()
        End If

        Tup.SelectAll() ' ทำให้ข้อความใน text box ทั้งหมด โดนเลือก
        ' A box holding a decimal point grows by WidthInOut on each focus while under 100; with
        ' width 80 and WidthInOut 30 it becomes 110 and then stops growing.
        If Tup.Text.IndexOf(".") <> -1 And Tup.Width < 100 Then
            Tup.Width = Tup.Width + WidthInOut
        End If
    End Sub

    Private Sub Tdown_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tdown.GotFocus
        n = ""
        If CheckBox1.Checked = True Then
            StartThreadSound()
        End If

        If Tdown.Enabled = False Then

            Ttod.Focus()
        End If

        Tdown.SelectAll() ' ทำให้ข้อความใน text box ทั้งหมด โดนเลือก
        If Tdown.Text.IndexOf(".") <> -1 And Tdown.Width < 100 Then
            Tdown.Width = Tdown.Width + WidthInOut
        End If
    End Sub

    Private Sub Ttod_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ttod.GotFocus
        n = ""
        If CheckBox1.Checked = True Then
            StartThreadSound()
        End If

        If Ttod.Enabled = False Then

            ' The last box has no next box, so a disabled Ttod runs the command directly.
            DO_COMMAND()
        End If

        Ttod.SelectAll() ' ทำให้ข้อความใน text box ทั้งหมด โดนเลือก
        If Ttod.Text.IndexOf(".") <> -1 And Ttod.Width < 100 Then
            Ttod.Width = Ttod.Width + WidthInOut
        End If
    End Sub

    ''' <summary>
    ''' Key codes: 45 is '-', 32 is space, 43 is '+', 8 is Backspace and 48 to 57 are the digits.
    ''' </summary>
    Private Sub numtext(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Ttod.KeyPress, Tdown.KeyPress, Tup.KeyPress
        ' '-' toggles CheckBoxMoney and is swallowed, so it never reaches the text box.
        If Asc(e.KeyChar) = 45 Then
            If CheckBoxMoney.Checked = False Then
                CheckBoxMoney.Checked = True
            Else
                CheckBoxMoney.Checked = False
            End If
            e.Handled = True
        Else
            ' Space, or '+' while CheckBoxCal is off, toggles CheckBoxกลับ; when that box is
            ' disabled it is forced off. The sound plays only when it is switched on.
            If Asc(e.KeyChar) = 32 Or (Asc(e.KeyChar) = 43 And CheckBoxCal.Checked = False) Then
                If CheckBoxกลับ.Enabled = False Then
                    CheckBoxกลับ.Checked = False
                Else
                    If CheckBoxกลับ.Checked = True Then
                        CheckBoxกลับ.Checked = False
                    Else
                        CheckBoxกลับ.Checked = True
                        n = ""
                        If CheckBox1.Checked = True Then
                            StartThreadSound()
                        End If
                    End If
                End If
                e.Handled = True
            ElseIf Asc(e.KeyChar) = 43 And CheckBoxCal.Checked = True Then
                n = ""
                If CheckBox1.Checked = True Then
                    StartThreadSound()
                End If
            End If

            ' Every key that is not a digit, Backspace or an allowed '+' is suppressed.
            If Asc(e.KeyChar) <> 8 Then
                If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                    If Asc(e.KeyChar) = 43 And CheckBoxCal.Checked = True Then
                    Else
                        e.Handled = True
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Tnum_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.GotFocus

    End Sub
End Class
