' Holds the main form's handlers for server status, login logging, firewall setup and data
' deletion. CHK_SERVER_STATUS reads one settings row through Connect and pushes it into the ON/OFF
' button, the ลบข้อมูลเก่า item and shared fields such as Server_STATUS, DELETE_ID and SUMTOD. The
' server timer, the logout handler and the handlers that open FrmDelete2 call it again so those
' fields are refreshed. TimerLog drains queued login rows from ListView1 into the Login table. The
' delete handlers check Server_STATUS and program_login_mode, ask for typed input and a Yes/No
' box, then send DELETE or DROP TABLE statements through Connect.
Imports System.IO

Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Public Sub CHK_SERVER_STATUS()

        ' Only the first row of the first table returned here is read, for the STATUS, DELETE_ID,
        ' total, user_notify and nohide columns.
        Dim dt12 As DataSet = Connect("")

        ' The comparison ignores case, so a stored "on" or "On" also counts as ON; any other
        ' value, including an empty one, takes the OFF branch.
        Dim cond As Boolean = dt12.Tables(0).Rows(0).Item("STATUS").ToString.ToUpper = "ON"
        If cond Then
            ButtonON_OFF.Text = "สถานะการดึงผลออนไลน์"
            ButtonON_OFF.Image = My.Resources.Green_Ball
            ButtonON_OFF.ForeColor = Nothing
            ลบข้อมูลเก่า.Enabled = True
            Server_STATUS = "ON"
            ' When lang matches, the longer caption set above is replaced by a short one.
            If lang = "ภาษาไทย" Then
                ButtonON_OFF.Text = "ON"
            End If
        Else
            ButtonON_OFF.Text = "สถานะการเปิดรับแทง"
            ButtonON_OFF.Image = My.Resources.Red_Ball
            ButtonON_OFF.ForeColor = Color.Red
            ลบข้อมูลเก่า.Enabled = False
            Server_STATUS = "OFF"
            If lang = "ภาษาไทย" Then
                ButtonON_OFF.Text = "ปิดรับ"
            End If
        End If

        ' This runs after both branches, so an Admin login keeps ลบข้อมูลเก่า enabled even when
        ' the OFF branch has just disabled it.
        If program_login_mode = "Admin" Then
            ลบข้อมูลเก่า.Enabled = True
        End If

        DELETE_ID = dt12.Tables(0).Rows(0).Item("DELETE_ID").ToString

        ' CInt and the CBool on nohide are not guarded, so a null or non-numeric value there
        ' raises out of this method.
        SUMTOD = CInt(dt12.Tables(0).Rows(0).Item("total"))

        Try
            ' Only this read is wrapped. A missing or unconvertible user_notify is swallowed and
            ' notify_un keeps its previous value.
            notify_un = CBool(dt12.Tables(0).Rows(0).Item("user_notify"))
        Catch ex As Exception

        End Try

        ปิดระบบดูเลขในหน้ากรอกตัวเลข = CBool(dt12.Tables(0).Rows(0).Item("nohide"))

    End Sub

    Private Sub Timer_CHK_SERVER_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer_CHK_SERVER.Tick
        ' The timer is stopped while the check and any message box run, so ticks cannot re-enter;
        ' it is restarted at the end.
        Timer_CHK_SERVER.Enabled = False
        CHK_SERVER_STATUS()

        ' If CHeckcomblock reports the machine code REG_COM_CODE as blocked, the user is told and
        ' the main form closes.
        If CHeckcomblock() Then
            MessageBox.Show(" การลงทะเบียน เครื่องนี้ " & REG_COM_CODE & " ได้ถูกระงับการใช้งาน กรุณาติดต่อผู้ขาย ", "ระบบรักษาความปลอดภัย", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If

        Timer_CHK_SERVER.Enabled = True
    End Sub

    Private Sub WebBrowser3_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs)
        ' The column default is the current local time as text, formatted like "2024-01-31
        ' 13:05:00".
        Connect("ALTER TABLE lotto1 ADD COLUMN [Online] varchar(20) DEFAULT '" & Format(Now, "yyyy-MM-dd HH:mm:ss") & "'")
    End Sub


    Private Sub TimerHide_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerHide.Tick
        TimerHide.Enabled = False
        Me.Hide()
    End Sub

    Private Sub ButtonItem52_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem52.Click

    End Sub

    Private Sub TimerLog_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLog.Tick
        ' Nothing is written once close_program is 1. An empty ListView1 also skips the tick.
        If close_program = 1 Then
        Else
            If ListView1.Items.Count = 0 Then
            Else
                Me.Cursor = Cursors.WaitCursor
                debugSMS("TimerLog : ListView1.Items.Count : ")

                TimerLog.Enabled = False
                ' The loop always reads and removes item 0, so the queue drains from the front.
                ' The count is taken once, so items added during the loop wait for the next tick.
                For i As Integer = 0 To ListView1.Items.Count - 1
                    Try
                        ' All three Database_Mode branches send the same INSERT. Each value has
                        ' single quotes doubled so it stays inside its SQL string literal.
                        If Database_Mode = "sqlite" Then
                            Connect("INSERT INTO Login (Log_Date,UserName,PcName,IP) VALUES (" & "'" & Replace(ListView1.Items(0).Text, "'", "''") & "'" & "," & "'" & Replace(login_username, "'", "''") & "'" & "," & "'" & Replace(ListView1.Items(0).SubItems(1).Text, "'", "''") & "'" & "," & "'" & Replace(Label_IP.Text, "'", "''") & "'" & ")")
                        ElseIf Database_Mode = "Access" Then
                            Connect("INSERT INTO Login (Log_Date,UserName,PcName,IP) VALUES (" & "'" & Replace(ListView1.Items(0).Text, "'", "''") & "'" & "," & "'" & Replace(login_username, "'", "''") & "'" & "," & "'" & Replace(ListView1.Items(0).SubItems(1).Text, "'", "''") & "'" & "," & "'" & Replace(Label_IP.Text, "'", "''") & "'" & ")")
                        Else
                            Connect("INSERT INTO Login (Log_Date,UserName,PcName,IP) VALUES (" & "'" & Replace(ListView1.Items(0).Text, "'", "''") & "'" & "," & "'" & Replace(login_username, "'", "''") & "'" & "," & "'" & Replace(ListView1.Items(0).SubItems(1).Text, "'", "''") & "'" & "," & "'" & Replace(Label_IP.Text, "'", "''") & "'" & ")")
                        End If
                        ' Removal happens only after Connect returns. If the insert throws, the
                        ' catch leaves the row at the head and the next iteration tries it again.
                        ListView1.Items(0).Remove()
                    Catch

                    End Try

                    ' Lets the UI repaint between inserts while the timer is stopped.
                    Application.DoEvents()
                Next
                Me.Cursor = Cursors.Default
                TimerLog.Enabled = True
            End If
        End If

    End Sub

    Private Sub ButtonItem65_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem65.Click
        FrmLog.Show()
    End Sub

    ''' <summary>
    ''' Each port group is guarded by a marker file named Path &amp; host name &amp; suffix. For
    ''' host PC1 and suffix _Mysql, the rule is added only when neither "PC1_Mysql" nor
    ''' "PC1_Mysql.txt" exists, and the .txt marker written afterwards makes later calls skip it.
    ''' </summary>
    Public Sub ADD_FIREWALL()

        Dim sHostName As String = System.Net.Dns.GetHostName()


        'เปิดพอร์ต sqlserver ให้เครื่องอื่น

        Try
            ' Each block has its own Try, so a failure in one group does not stop the others. If
            ' FirewaLLWriteRule throws, no marker is written and the next call tries again.
            If File.Exists(Path & sHostName & "_SqlServer") = False And File.Exists(Path & sHostName & "_SqlServer.txt") = False Then
                FirewaLLWriteRule("SqlServer", 1433, True, "")
                Dim sw As New StreamWriter(Path & sHostName & "_SqlServer.txt")
                sw.WriteLine("Change the firewall rules by Accounts Server")
                sw.WriteLine("Please do not modify!!!")
                sw.Close()
            End If
        Catch ex As Exception

        End Try

        'เปิดพอร์ต mysql ให้เครื่องอื่น
        Try
            If File.Exists(Path & sHostName & "_Mysql") = False And File.Exists(Path & sHostName & "_Mysql.txt") = False Then
                FirewaLLWriteRule("Mysql", 3306, True, "")
                Dim sw As New StreamWriter(Path & sHostName & "_Mysql.txt")
                sw.WriteLine("Change the firewall rules by Accounts Server")
                sw.WriteLine("Please do not modify!!!")
                sw.Close()
            End If
        Catch ex As Exception

        End Try

        Try
            If File.Exists(Path & sHostName & "_analyzelotto") = False And File.Exists(Path & sHostName & "_analyzelotto.txt") = False Then
                ' Both ports share one marker, so they are added together or not at all.
                FirewaLLWriteRule("analyzelotto", 1333, True, "")
                FirewaLLWriteRule("analyzelotto", 1334, True, "")
                Dim sw As New StreamWriter(Path & sHostName & "_analyzelotto.txt")
                sw.WriteLine("Change the firewall rules by Accounts Server")
                sw.WriteLine("Please do not modify!!!")
                sw.WriteLine("porgram turtle")
                sw.WriteLine("porgram turtle")
                sw.Close()
            End If
        Catch ex As Exception

        End Try


    End Sub

    Private Sub ButtonItem66_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem66.Click
        FrmSettingsReport.ShowDialog()
    End Sub

    Private Sub ButtonItem67_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FrmDelete As New FrmDelete2
        FrmDelete.ShowDialog()
        ' Status is read again after the dialog closes so the button and shared fields match the
        ' database.
        CHK_SERVER_STATUS()
    End Sub

    Private Sub ButtonItem73_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem73.Click
        ' TimerHide fires while the modal dialog is open and hides the main form; Me.Show brings
        ' it back once the dialog closes.
        TimerHide.Enabled = True
        Dim FrmLottoSP4_LAOS As New FrmLottoSP4_LAOS
        FrmLottoSP4_LAOS.ShowDialog()
        FrmLottoSP4_LAOS.Dispose()
        Me.Show()
    End Sub

    Private Sub ButtonItem69_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_ALL_LAOS.Click
        Dim FrmLottoSP4_LAO_server As New FrmLottoSP4_LAO_server
        FrmLottoSP4_LAO_server.ShowDialog()
        FrmLottoSP4_LAO_server.Dispose()
    End Sub
    Private Sub ButtonItem77_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormSelectCustClear2.ShowDialog()
    End Sub

    Private Sub ลบตัวเลขทุกเครื่อง2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FrmDelete2 As New FrmDelete2
        FrmDelete2.ShowDialog()
    End Sub

    Private Sub เริ่มงวดใหม่2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เริ่มงวดใหม่2.Click
        Dim FrmDelete2 As New FrmDelete2
        FrmDelete2.ShowDialog()
        CHK_SERVER_STATUS()
    End Sub

    Private Sub ลบตัวเลขเครื่องนี้2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบตัวเลขเครื่องนี้2.Click

        ' Non-Admin users cannot delete while the server status is OFF; Admin bypasses this gate.
        If Server_STATUS = "OFF" And program_login_mode <> "Admin" Then
            MessageBox.Show("ตอนนี้ระบบ ปิดรับแทง เนื่องจาก ตัดผลไปแล้ว ทำให้ไม่สามารถลบไฟล์เก่าได้ ", "ระบบแจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim msg As Object
        msg = InputBox("Input Before_day To Delete Customer ALL", "ยืนยันลบไฟล์ใบย่อยทุกคนเครื่องนี้", "")
        If msg = "" Then
            MessageBox.Show("กรุณากรอกจำนวนวันที่ต้องการลบ เลขที่ถูกซื้องวดนี้", "กรุณากรอกจำนวนวันที่ต้องการลบ เลขที่ถูกซื้องวดนี้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' The rows are deleted only when the input is "yes" in any letter case, followed by a
        ' Yes/No box whose default button is No.
        If msg.ToString.ToLower <> "yes" Then
            MessageBox.Show("กรุณากรอกจำนวนวันที่ต้องการลบ เลขที่ถูกซื้องวดนี้", "กรุณากรอกจำนวนวันที่ต้องการลบ เลขที่ถูกซื้องวดนี้", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If MessageBox.Show("ข้อมูลจะถูกลบทิ้งล่างหน้าอย่ากู้คืน คุณต้องการลบใช่ หรือไม่?", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' ลบเลข เครื่อง นี้เลย
                Dim comname As String = ชื่อเครื่องหลัก
                Dim comnametis620 As String = comname

                ' Removes every lotto1 row whose Com_name_tis620 equals ชื่อเครื่องหลัก, with
                ' single quotes doubled for the literal.
                Connect("DELETE FROM lotto1 WHERE Com_name_tis620 = '" & Replace(comnametis620, "'", "''") & "'")
                LOG("ลบเลขเครื่องนี้ : " & comnametis620, True)
                MessageBox.Show("ลบเลข เครื่อง นี้เสร็จแล้ว " & "ชื่อเครื่อง " & comnametis620, "ระบบแจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        End If

    End Sub

    Private Sub ลบทุกคน2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบทุกคน2.Click
        Dim msg As Object
        msg = InputBox("Input Before_day To Delete Customer ALL", "ยืนยันลบไฟล์ใบย่อยทุกคน เครื่อง ผมถูกซื้อ วันที่ของวันนี้", "")

        If msg = "" Then
            MessageBox.Show("กรุณากรอกจำนวนวันที่ต้องการลบ เลขที่ถูกซื้องวดนี้", "ระบบแจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The typed text is used as a table name. sqlite_master confirms a table with exactly that
        ' name exists, so input such as "abc" with no matching table stops here.
        Dim Namedatabase As DataSet = Connect("Select name from sqlite_master where tbl_name='" & Replace(CStr(msg), "'", "''") & "' AND type='table'")
        If Namedatabase.Tables(0).Rows.Count = 0 Then
            MessageBox.Show("กรุณากรอกจำนวนวันที่ต้องการลบ เลขที่ถูกซื้องวดนี้", "ระบบแจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If MessageBox.Show("ผลของการลบจะหายไปล่างถาวร  ยืนยันการลบ? ", "ยืนยัน", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

            ' The DROP uses the name returned by the database with backticks doubled, not the raw
            ' input. VACUUM then compacts the SQLite file.
            Connect("DROP TABLE `" & Replace(Namedatabase.Tables(0).Rows(0).Item("name").ToString, "`", "``") & "`")
            Connect("VACUUM")
            LOG("ลบตัวเลขทุกเครื่อง ID " & SELECT_CUST_ID, True)
            MessageBox.Show("ลบตัวเลขทุกเครื่อง เสร็จแล้ว", "ระบบแจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If
    End Sub

    Private Sub ลบข้อมูลเก่า2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบข้อมูลเก่า2.Click
        ลบข้อมูลเก่า2.Expanded = True
    End Sub

    ''' <summary>
    ''' Logout hides the main form and shows login modally. If close_program became 1 during login,
    ''' the form closes. Otherwise the labels are rebuilt from the current ชื่อเครื่องหลัก and
    ''' status is read again.
    ''' </summary>
    Private Sub ButtonItem15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem15.Click
        Me.Hide()
        LOG(login_username & " ออกจากระบบ ", True)
        Dim f1 As Form = login
        login.ShowDialog()

        If close_program = 1 Then
            Me.Close()
        End If

        LabelCOM.Text = "ชื่อเครื่อง " & ชื่อเครื่องหลัก
        ButtonItem19.Text = "เปิด-ปิด " & ชื่อเครื่องหลัก & " ลูกค้า เรียบร้อยแล้ว "

        ' With this lang value the caption set just above is replaced by a shorter one.
        If lang = "ภาษาไทย" Then
            ButtonItem19.Text = "Open " & ชื่อเครื่องหลัก

        End If

        CHK_SERVER_STATUS()

    End Sub

    Private Sub เริ่มงวดใหม่1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เริ่มงวดใหม่1.Click


        Dim FrmDelete As New FrmDelete2
        FrmDelete.ShowDialog()
        ' Like the other FrmDelete2 handlers, status is refreshed after the dialog closes.
        CHK_SERVER_STATUS()
    End Sub

    Private Sub เริ่มงวดใหม่22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FrmDelete2 As New FrmDelete2
        FrmDelete2.ShowDialog()
        CHK_SERVER_STATUS()
    End Sub

    Private Sub Label_MAIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_MAIN.Click

    End Sub


    Private Sub ButtonItem7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem7.Click
        FormUploadFiles.ShowDialog()
    End Sub

    Private Sub ButtonItem16_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem16.Click
        FrmSettingsLaos.ShowDialog()
    End Sub

    Private Sub ตั้งค่ายอดเก็บ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ตั้งค่ายอดเก็บ2.Click
        FrmSettingsKeepLaos.ShowDialog()
    End Sub

    Private Sub ButtonON_OFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonON_OFF.Click

    End Sub

    Private Sub TimerIP_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerIP.Tick
        ' SET_Details runs on every tick of TimerIP.
        SET_Details()
    End Sub
End Class
