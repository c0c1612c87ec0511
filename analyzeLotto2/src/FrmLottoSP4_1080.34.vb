' Event handlers for a lottery entry form. They look up a customer by name prefix and load the
' chosen ID into TextBoxX1 by sending a simulated Enter key. They can move a selected ListView2
' number to another customer in NUMHOT, and swap the on-screen order of the Ttod and Tdown fields.
' Timers poll server status and DELETE_ID, advance the last-row selection and play the queued
' sound characters one by one. Import dialogs are blocked in trial mode once LTOTAL reaches 50000.
' Shared module state such as Server_STATUS, รหัสบุคคล, Sound_Arr and n ties these handlers
' together.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports System
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    
    Private Sub LabelX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX10.Click

        Dim dt As DataSet

        ' Searching is refused while รหัสบุคคลแสดง holds any value.
        If รหัสบุคคลแสดง <> "" Then
            MessageBox.Show("บัญชีนี้ตรวจสอบยอดผล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'ค้นหาสมาชิก
        Dim Chk_have_data As Object = InputBox("ค้นหาข้อมูลรายละเอียดบัญชีสมาชิก" & vbNewLine & "ระบบจะค้นหาข้อมูลตามชื่อ , นามสกุล และ บัญชี ของสมาชิก", "ค้นหา", "")
        ' InputBox returns an empty string on Cancel, so cancelling and blank input both end here.
        If Chk_have_data = "" Then
            Exit Sub
        End If
        Dim m As String = ""
        ' Single quotes are doubled so the text can sit inside the SQL literal, and the trailing %
        ' makes this a prefix match on NAME1 only; for example, "Som" matches "Somchai".
        dt = connect("Select CUST_ID , NAME1 , FAMILY1 from CUST WHERE (NAME1 Like '" & Replace(CStr(Chk_have_data), "'", "''") & "%') order by NAME1 ASC")
        ' FrmFindCust opens only when at least one prefix match exists; with none, m stays "" and
        ' the not-found message is shown.
        If dt.Tables(0).Rows.Count <> 0 Then
            FrmFindCust.CUST_Search = Chk_have_data
            FrmFindCust.ShowDialog()
            If FrmFindCust.CUST_ID <> "" Then
                m = FrmFindCust.CUST_ID
            Else
                Exit Sub
            End If
        End If
        If m <> "" Then
            TextBoxX1.Focus()
            TextBoxX1.Text = m
            ' SendKeys goes to the focused control, so TextBoxX1 must get focus before its text is
            ' set and Enter is sent; its own key handling then loads the account.
            SendKeys.Send("{ENTER}")
        Else
            MessageBox.Show("ไม่พบข้อมูลบัญชี " & Chk_have_data, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)

        End If

    End Sub

    Private Sub TimerFind_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFind.Tick
        ' The timer turns itself off first, so each enable triggers exactly one search.
        TimerFind.Enabled = False
        LabelX10_Click(Nothing, Nothing)

    End Sub

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Any value other than "ON" becomes "ON".
        If โหมดกรอกอย่างง่าย = "ON" Then
            โหมดกรอกอย่างง่าย = "OFF"
        Else
            โหมดกรอกอย่างง่าย = "ON"
        End If
        ' The layout is applied first, and then the new mode is saved.
        chk_อย่างง่าย()
        save_กรอกอย่างง่าย()
        Tnum.Focus()

    End Sub
    Sub chk_อย่างง่าย()

        ' The two branches swap the positions of the LabelX7/Ttod pair with the LabelX6/Tdown
        ' pair; for example, ON puts Ttod at x=236 and Tdown at x=323, and OFF reverses them.
        If โหมดกรอกอย่างง่าย = "ON" Then
            LabelX7.Location = New System.Drawing.Point(258, 24)
            Ttod.Location = New System.Drawing.Point(236, 46)
            LabelX6.Location = New System.Drawing.Point(346, 22)
            Tdown.Location = New System.Drawing.Point(323, 46)
        Else
            LabelX7.Location = New System.Drawing.Point(346, 22)
            Ttod.Location = New System.Drawing.Point(323, 46)
            LabelX6.Location = New System.Drawing.Point(258, 24)
            Tdown.Location = New System.Drawing.Point(236, 46)

        End If

    End Sub
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Timer5.Enabled = False
        GOTO_LAST_ROW(False)
    End Sub

    Private Sub ยายไปบคคลอนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยายไปบคคลอนToolStripMenuItem.Click
        Dim DR As DataSet
        ' Guest mode may proceed with the server off; other logins are stopped.
        If Server_STATUS = "OFF" And program_login_mode <> "guest" Then
            MessageBox.Show("เซิฟเวอร์ปิดอยู่ ไม่สามารถเพิ่มข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        If ListView2.SelectedItems.Count <> 0 Then
            Dim CUST_ID As Object = ""
            FrmSelectCust.ShowDialog()
            If FrmSelectCust.CUST_ID <> "" Then
                CUST_ID = FrmSelectCust.CUST_ID
            Else
                Exit Sub
            End If
            ' The chosen customer is re-read to confirm it exists and to get NAME1 for the
            ' confirmation text.
            DR = connect("Select * from CUST WHERE CUST_ID='" & Replace(CStr(CUST_ID), "'", "''") & "'")
            If DR.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("ไม่พบบัญชีบุคคลที่ " & CUST_ID, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If MessageBox.Show("ยืนยันการย้ายเลข " & DR.Tables(0).Rows(0).Item("CUST_ID") & " " & DR.Tables(0).Rows(0).Item("NAME1") & "     " & vbNewLine & vbNewLine & "ใช่หรือไม่?", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Moving a number to the customer it already belongs to is refused.
                If รหัสบุคคล = DR.Tables(0).Rows(0).Item("CUST_ID") Then
                    MessageBox.Show("บุคคลเดียวกัน ไม่สามารถย้ายได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                LOG("ย้ายบุคคล จาก " & รหัสบุคคล & " > เลข " & ListView2.SelectedItems(0).SubItems(0).Text & "   " & DR.Tables(0).Rows(0).Item("CUST_ID") & " " & DR.Tables(0).Rows(0).Item("NAME1"), True)
                ' Only the NUMHOT row matching the current customer, the ID_HOT in the first
                ' sub-item and the TYPE_HOT in the second sub-item of the first selected item is
                ' reassigned. The move is logged before the update runs.
                connect("UPDATE NUMHOT SET CUST_ID='" & DR.Tables(0).Rows(0).Item("CUST_ID").ToString.Replace("'", "''") & "' WHERE CUST_ID='" & Replace(รหัสบุคคล, "'", "''") & "' AND ID_HOT='" & ListView2.SelectedItems(0).SubItems(0).Text.Replace("'", "''") & "' AND TYPE_HOT='" & ListView2.SelectedItems(0).SubItems(1).Text.Replace("'", "''") & "'")
                loadcust()
                Loaddata()
                ' The list and the current sheet and customer state are cleared, then the target
                ' customer is re-entered through TextBoxX1 and TextBoxX2. SendWait blocks until
                ' each key is processed, so the second Enter follows the first.
                ListView2.Items.Clear()
                แผ่นที่ = ""
                รหัสบุคคล = ""
                TextBoxX1.Focus()
                TextBoxX1.Text = DR.Tables(0).Rows(0).Item("CUST_ID")
                SendKeys.SendWait("{ENTER}")
                TextBoxX2.Text = "IGJIHG"
                SendKeys.SendWait("{ENTER}")
            End If
        End If
    End Sub

    Private Sub Label35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label35.Click

    End Sub

    Private Sub Timer_CHK_SERVER_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_CHK_SERVER.Tick
        ' The timer stays off while the checks run, so a tick cannot re-enter while CHK_ID's
        ' message box is open; it is re-enabled afterwards.
        Timer_CHK_SERVER.Enabled = False
        CHK_S()
        CHK_ID()

        Timer_CHK_SERVER.Enabled = True
    End Sub

    Sub CHK_S()
        If Server_STATUS <> "ON" Then

            Label_status.Text = "ไม่ได้ต่อเซิฟเวอร์"
            Label_status.BackColor = Color.Red
        Else
            Label_status.Text = "ต่อเซิฟเวอร์สำเร็จ"
            Label_status.BackColor = Color.Green
        End If
    End Sub
    Sub CHK_ID()
        ' A mismatch means the current account was deleted. The message shows the part of
        ' DELETE_ID before the first "-", then the rest with "-" and "_" removed; for example,
        ' "12-_A" gives "12" and "A". A backup runs before the form closes.
        If TMP_ID <> DELETE_ID Then
            MessageBox.Show("บัญชีนี้เลขท้าย " & DELETE_ID.Substring(0, DELETE_ID.IndexOf("-")) & " ถูกลบแล้ว" & DELETE_ID.Substring(DELETE_ID.IndexOf("-")).Replace("-", "").Replace("_", "") & vbNewLine & "กรุณาเลือกใหม่", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)


            Auto_Backup(True)
            Me.Close()
        End If

    End Sub
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' BeforeReport runs with empty arguments before the find dialog opens with the sender in
        ' its caption.
        BeforeReport("", "")
        FormFindNumber.Text = "คนส่ง : " & com_use.Text
        FormFindNumber.TextBox1.Text = ""
        FormFindNumber.ShowDialog()

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        If Server_STATUS = "OFF" And program_login_mode <> "guest" Then
            MessageBox.Show("เซิฟเวอร์ปิดอยู่ ไม่สามารถเพิ่มข้อมูลได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        Try
            ' The parse sits inside Try, so if LTOTAL is not numeric the trial limit is skipped
            ' and the import continues.
            If CDec(LTOTAL.Text) >= 50000 And ISTrial Then
                MessageBox.Show("สำหรับเวอร์ชั่น trial version เพิ่มได้เท่านี้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        Dim FormX As New frmImportExcelDataline
        FormX.ShowDialog()
        ' Customers and data are reloaded only when the import dialog reports success.
        If FormX.ISOK Then
            loadcust()
            Loaddata()
        End If
    End Sub

    Private Sub TimerRow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRow.Tick
        ' While ShowRows is set, every tick cancels the row thread and starts a new one.
        If ShowRows Then
            CancelThreadRows()
            StartThreadRows()

        End If

    End Sub

    Private Sub DG_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.LostFocus
        selectLastRow()

    End Sub

    Private Sub TimerGoTORows_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGoTORows.Tick
        TimerGoTORows.Enabled = False
        DG.Focus()
        selectLastRow()
    End Sub

    Private Sub TimerPlaySoundArray_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPlaySoundArray.Tick
        ' Sound_Arr is consumed one character per tick into n for StartThreadSound; for example,
        ' "123" plays "1", then "2", then "3", and the next tick finds it empty and stops the
        ' timer.
        If Sound_Arr.Length = 0 Then
            TimerPlaySoundArray.Enabled = False
        Else
            If Sound_Arr.Length = 1 Then
                ' The last character empties the queue.
                n = Sound_Arr
                Sound_Arr = ""

            Else
                n = Sound_Arr.Substring(0, 1)
                Sound_Arr = Sound_Arr.Substring(1)
            End If
            StartThreadSound()
        End If
    End Sub

    Private Sub ButtonX5_Click(sender As Object, e As EventArgs) Handles ButtonX5.Click
        Try
            ' This is the same trial check as Button23, but this button has no server-status check
            ' before it.
            If CDec(LTOTAL.Text) >= 50000 And ISTrial Then
                MessageBox.Show("สำหรับเวอร์ชั่น trial version เพิ่มได้เท่านี้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception

        End Try
        frmImportExcelDataManualAuto.ShowDialog()
        If frmImportExcelDataManualAuto.IS_OK Then
            ' Only Loaddata_only runs here; the customer list is not reloaded.
            Loaddata_only()

        End If

    End Sub

End Class
