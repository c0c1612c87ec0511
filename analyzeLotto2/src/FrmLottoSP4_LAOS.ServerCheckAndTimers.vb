' Form event handlers for customer search, moving a sheet between customers, Excel import,
' periodic server and ID checks, focus handling and queued sound playback. Several handlers hand
' off to the form's other code by typing a value into TextBoxX1 or TextBoxX2 and sending Enter, so
' that those boxes' own key handling does the loading. One-shot timers switch themselves off
' before acting, so each runs once per start. Transfers and Excel import share a guard that blocks
' them while Server_STATUS is "CON" and program_login_mode is not "SP".
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Threading
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Management
Imports System.Reflection
Imports System.ServiceProcess
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Button"

#Region "Other"

    Private Sub LabelX10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX10.Click

        Dim Dataset_temp As DataSet

        ' The search only runs when รหัสบุคคลแสดง equals "ทั้งหมด", so that every customer is in
        ' scope.
        If รหัสบุคคลแสดง <> "ทั้งหมด" Then

            MessageBox.Show("กรุณาเลือก 'ทั้งหมด' ในเขต ก่อนการค้นหา", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If


        Dim ss As Object
        ss = InputBox("กรอกชื่อลูกค้าที่ต้องการค้นหา", "ค้นหาชื่อลูกค้า", "")

        If ss = "" Then
            Exit Sub
        End If
        Dim CUST_ID_a As String = ""

        ' The input is escaped and wrapped in % wildcards, so any customer name containing the
        ' typed text matches.
        Dataset_temp = connect("SELECT * FROM  customer WHERE CUST_NAME LIKE '%" & MySqlHelper.EscapeString(CStr(ss)) & "%'")

        ' When nothing matches, CUST_ID_a stays empty and the not-found message below is shown.
        ' When the picker dialog returns an empty CUST_ID, the user cancelled and the method exits
        ' silently.
        If Dataset_temp.Tables(0).Rows.Count <> 0 Then
            FrmFindCust.CUST_Search = ss
            FrmFindCust.ShowDialog()

            If (FrmFindCust.CUST_ID <> "") Then
                CUST_ID_a = FrmFindCust.CUST_ID
            Else
                Exit Sub
            End If

        End If

        If CUST_ID_a <> "" Then
            ' Focus is set before the text and Enter key are sent so that the keystroke reaches
            ' TextBoxX1's own handler, which loads the chosen customer.
            TextBoxX1.Focus()
            TextBoxX1.Text = CUST_ID_a
            SendKeys.Send("{ENTER}")
        Else
            MessageBox.Show("ไม่พบชื่อ  : " & ss, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    Private Sub TimerFind_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerFind.Tick
        ' The timer is switched off first, so it cannot fire again while the search dialogs are
        ' open.
        TimerFind.Enabled = False
        LabelX10_Click(Nothing, Nothing)
    End Sub

    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick
        Timer5.Enabled = False
        GOTO_LAST_ROW(False)
    End Sub

    Private Sub ยายไปบคคลอนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ยายไปบคคลอนToolStripMenuItem.Click
        If Server_STATUS = "CON" And program_login_mode <> "SP" Then
            MessageBox.Show("ไม่สามารถโอนรายการตอนเปิดจำนวนรวมจาก SERVER ONLINE ได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The UPDATE uses the selected row's first two sub-items as D_SELECT and NO_SELECT, so a
        ' selection is required.
        If ListView2.SelectedItems.Count <> 0 Then

            Dim DataSet_temp As DataSet
            Dim รหัส_บุคคลของฉัน As Object = "" ' จะเก็บรหัสในเขตที่เลือก
            FrmSelectCust.ShowDialog()
            If FrmSelectCust.CUST_ID <> "" Then
                รหัส_บุคคลของฉัน = FrmSelectCust.CUST_ID
            Else
                Exit Sub
            End If

            DataSet_temp = connect("SELECT  * FROM customer WHERE  CUST_ID = '" & MySqlHelper.EscapeString(CStr(รหัส_บุคคลของฉัน)) & "' ")
            ' The picked ID is checked again against the customer table before anything is
            ' changed.
            If DataSet_temp.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("ไม่พบรหัสนี้ " & รหัส_บุคคลของฉัน, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If
            Dim result As DialogResult = MessageBox.Show("ต้องการโอนรายการนี้ไป " & DataSet_temp.Tables(0).Rows(0).Item("CUST_ID") & "/" & DataSet_temp.Tables(0).Rows(0).Item("CUST_NAME") & "_" & "-" & "-" & "จริงหรือไม่", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
            If (result = DialogResult.Yes) Then
                ' A transfer to the customer who already owns the sheet is refused.
                If รหัสบุคคล = DataSet_temp.Tables(0).Rows(0).Item("CUST_ID") Then
                    MessageBox.Show("ไม่สามารถโอนไปยังชื่อเดิมได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' The log entry is written before the UPDATE, recording the old owner and sheet
                ' and the new owner.
                LOG("ชื่อเดิม : " & รหัสบุคคล & "/" & ListView2.SelectedItems(0).SubItems(0).Text & " --> " & DataSet_temp.Tables(0).Rows(0).Item("CUST_ID") & "/" & DataSet_temp.Tables(0).Rows(0).Item("CUST_NAME"), True)
                ' Only customer_thee rows matching the current customer, sheet and number are
                ' reassigned.
                connect("UPDATE  customer_thee    SET  CUST_ID = '" & MySqlHelper.EscapeString(CStr(DataSet_temp.Tables(0).Rows(0).Item("CUST_ID"))) & "'     WHERE   CUST_ID = '" & MySqlHelper.EscapeString(รหัสบุคคล) & "'  AND   D_SELECT  = '" & MySqlHelper.EscapeString(ListView2.SelectedItems(0).SubItems(0).Text) & "' AND NO_SELECT = '" & MySqlHelper.EscapeString(ListView2.SelectedItems(0).SubItems(1).Text) & "' ")
                loadcust()
                Loaddata()
                ' The list and the current person and sheet state are cleared after reloading. The
                ' new ID and "ชาย" are then typed with SendWait, so each Enter is handled before
                ' the next box is filled.
                ListView2.Items.Clear()
                แผ่นที่ = ""
                รหัสบุคคล = ""
                TextBoxX1.Focus()
                TextBoxX1.Text = DataSet_temp.Tables(0).Rows(0).Item("CUST_ID")
                SendKeys.SendWait("{ENTER}")
                TextBoxX2.Text = "ชาย"
                SendKeys.SendWait("{ENTER}")
            End If
        End If
    End Sub
    Private Sub Label35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub Timer_CHK_SERVER_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_CHK_SERVER.Tick
        ' The timer is paused during the checks, because CHK_ID can show a modal message, and
        ' restarted afterwards.
        Timer_CHK_SERVER.Enabled = False

        CHK_S()
        CHK_ID()
        Timer_CHK_SERVER.Enabled = True
    End Sub
    Public Sub CHK_S()

        ' Only the stored Server_STATUS is read here; no connection is attempted.
        If Server_STATUS <> "CON" Then
            Label_status.Text = "ไม่พบ Server โปรแกรมออกจาก Online ไม่สามารถใช้งานต่อได้"
            Label_status.BackColor = Color.Red
        Else
            Label_status.Text = "Online"
            Label_status.BackColor = Color.Green
        End If
    End Sub
    Public Sub CHK_ID()
        ' DELETE_ID is expected to contain "*". The message shows the text before the first "*"
        ' and then the rest with "*" and CRLF removed, so "A*B" plus CRLF shows "A --> B". A
        ' backup is taken before the form closes.
        If TMP_ID <> DELETE_ID Then
            MessageBox.Show("ตรวจพบความผิดพลาด  " & DELETE_ID.Substring(0, DELETE_ID.IndexOf("*")) & " --> " & DELETE_ID.Substring(DELETE_ID.IndexOf("*")).Replace("*", "").Replace(vbCrLf, "") & vbCrLf & " จะปิดโปรแกรม ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Auto_Backup(True)

            Me.Close()
        End If
    End Sub

#End Region
#Region " EXCEL LOADER MODULE"
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If Server_STATUS = "CON" And program_login_mode <> "SP" Then
            MessageBox.Show("ไม่สามารถโอนรายการตอนเปิดจำนวนรวมจาก SERVER ONLINE ได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' A new import form is created on each click, and data is reloaded only when it reports
        ' ISOK.
        Dim frm As New frmImportExcelDataline

        frm.ShowDialog()
        If frm.ISOK = True Then
            loadcust()
            Loaddata()
        End If


    End Sub
#End Region
#Region "Timer Row"
    Private Sub TimerRow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRow.Tick
        ' This is a one-shot timer: it runs RunRows at most once per start, and only when
        ' ShowRows_laos is set.
        TimerRow.Enabled = False
        If ShowRows_laos Then
            RunRows()
        End If

    End Sub

#End Region
#Region "focus"

    Private Sub DG_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DG.LostFocus
        ' The last row is reselected each time the grid loses focus.
        selectLastRow()
    End Sub

#End Region
#End Region



    Private Sub TimerGoTORows_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGoTORows.Tick
        TimerGoTORows.Enabled = False

        ' Focus goes to the first missing entry: the person ID, then the sheet, otherwise the grid
        ' with its last row selected.
        If รหัสบุคคล = "" Then
            TextBoxX1.Focus()
        ElseIf แผ่นที่ = "" Then
            Call TextBoxX2.Focus()
        Else
            Call DG.Focus()
            selectLastRow()
        End If
    End Sub

#Region "PlaySound"

    Private Sub TimerPlaySoundArray_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPlaySoundArray.Tick
        ' Each tick takes one character off the front of Sound_Arr into n and starts the sound
        ' thread. For "12", the first tick plays "1" and leaves "2", the second plays "2" and
        ' leaves "", and the third tick stops the timer.
        If Sound_Arr.Length = 0 Then
            TimerPlaySoundArray.Enabled = False
        Else
            If Sound_Arr.Length = 1 Then
                n = Sound_Arr
                Sound_Arr = ""
            Else
                n = Sound_Arr.Substring(0, 1)
                Sound_Arr = Sound_Arr.Substring(1)
            End If
            StartThreadSound()
        End If
    End Sub

#End Region

    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        ' The form's default instance is used, so IS_OK reflects the latest dialog run, and only
        ' the data is reloaded.
        Call frmImportExcelDataManualAuto.ShowDialog()
        If frmImportExcelDataManualAuto.IS_OK Then
            Call Loaddata_only()
        End If
    End Sub

#Region "Button Run Another Process"

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Buttons 3 to 6 forward to the F2 to F5 handlers with empty sender and arguments.
        F2_Click(Nothing, Nothing)
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F3_Click(Nothing, Nothing)
    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        F4_Click(Nothing, Nothing)
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        F5_Click(Nothing, Nothing)
    End Sub

#End Region

End Class
