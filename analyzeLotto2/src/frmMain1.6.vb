' Runs the main ribbon window: it fills status panels with the machine's local addresses, loads
' and refreshes a trial-date record in the registry, and routes ribbon buttons to settings, user,
' backup, restore, update and lotto-entry dialogs. SET_Details and SETIP build the same numbered
' address list into Label_IP, and SETIP also copies it into the shared COM_IPADDRESS. Backup,
' restore and compaction handlers branch on the shared Database_Mode string and on whether
' Label_IP_MAIN shows the loopback address. Most handlers open a dialog with ShowDialog, so the
' main window waits until that dialog closes.
Option Strict Off
Option Explicit On

Imports System.IO
Imports analyze_Lotto2.AxWMPLib
Imports WMPLib
Imports analyze_Lotto2.LottoModule
Imports ADODB.Recordset
Imports ADODB.Connection
Imports System.Data
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Data.Common
Imports Microsoft.Win32
Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm
    ''' <summary>
    ''' Shows every status panel, puts the main machine name from ชื่อเครื่องหลัก into
    ''' Label_COMNAME, then lists local addresses. Label_IP is cleared before the Try, so a DNS
    ''' failure leaves whatever lines were built before it, possibly none.
    ''' </summary>
    Sub SET_Details()
        Panel1.Visible = True
        Panel2.Visible = True
        Panel3.Visible = True
        Panel4.Visible = True
        PanelOnline.Visible = True
        Label_IP.Text = ""
        Try
            Dim strHostName As String
            strHostName = System.Net.Dns.GetHostName()
            Label_COMNAME.Text = ชื่อเครื่องหลัก
            Dim zzz As Integer = 0
            For i As Integer = 0 To System.Net.Dns.GetHostEntry(strHostName).AddressList.Length - 1
                Dim ss As String = System.Net.Dns.GetHostEntry(strHostName).AddressList(i).ToString
                If ss.Length <= 20 And ss.Length >= 8 Then
                    zzz = zzz + 1
                    If Label_IP.Text = "" Then
                        Label_IP.Text = zzz & ": " & System.Net.Dns.GetHostEntry(strHostName).AddressList(i).ToString
                    Else
                        Label_IP.Text = Label_IP.Text & vbNewLine & zzz & ": " & System.Net.Dns.GetHostEntry(strHostName).AddressList(i).ToString
                    End If
                End If
            Next
            If zzz = 1 Then
                Label_IP.Text = Label_IP.Text.Replace("1: ", "")
                Label_IP.TextAlign = ContentAlignment.MiddleCenter
            Else : Label_IP.TextAlign = ContentAlignment.MiddleLeft
            End If
        Catch ex As System.Exception
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same address listing as SET_Details, but leaves the panels and the computer-name
    ''' label untouched.
    ''' </summary>
    Sub SETIP()
        Label_IP.Text = ""
        Try
            Dim strHostName As String
            strHostName = System.Net.Dns.GetHostName()
            Dim zzz As Integer = 0
            For i As Integer = 0 To System.Net.Dns.GetHostEntry(strHostName).AddressList.Length - 1
                Dim ss As String = System.Net.Dns.GetHostEntry(strHostName).AddressList(i).ToString
                If ss.Length <= 20 And ss.Length >= 8 Then
                    zzz = zzz + 1
                    If Label_IP.Text = "" Then
                        Label_IP.Text = zzz & ": " & System.Net.Dns.GetHostEntry(strHostName).AddressList(i).ToString
                    Else
                        Label_IP.Text = Label_IP.Text & vbNewLine & zzz & ": " & System.Net.Dns.GetHostEntry(strHostName).AddressList(i).ToString
                    End If
                End If
            Next
            If zzz = 1 Then
                Label_IP.Text = Label_IP.Text.Replace("1: ", "")
                Label_IP.TextAlign = ContentAlignment.MiddleCenter
            Else : Label_IP.TextAlign = ContentAlignment.MiddleLeft
            End If
        Catch ex As System.Exception
        End Try
        ' Runs after the Try, so COM_IPADDRESS receives the label text even when the lookup
        ' failed, and it may then be empty.
        COM_IPADDRESS = Label_IP.Text
    End Sub
    ''' <summary>
    ''' Reads the company table. When the first row's NAME equals a fixed company string, it warns
    ''' that this version is no longer supported and opens the head-settings dialog modally. An
    ''' empty table makes Rows(0) throw here, because nothing catches it.
    ''' </summary>
    Sub Checkชื่อ2021()
        Dim ds1 = connect("SELECT * FROM company")
        'check
        If ds1.Tables(0).Rows(0)("NAME") = "บริษัท ดู 21 จำกัด" Then
            MessageBox.Show("เวอร์ชั่นที่กำลังใช้ เป็นเวอร์ชั่นที่ไม่รองรับการใช้งานแล้ว คุณต้องอัพเกรดเป็นเวอร์ชั่น Premium เท่านั้น", "ว่างเปล่า", MessageBoxButtons.OK)
            Dim FrmSET As Form = FrmSettingsHead
            FrmSET.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Loads the trial values under HKLM\SOFTWARE\SOFT2020 into the shared date_end, date_last,
    ''' always and RegCode, creating the key with defaults on first run. It then stamps today's date
    ''' as the last run and sets ALLWAYS to "1" when the clock is behind the last run or past the
    ''' end date.
    ''' </summary>
    Sub เซ็ตReg()
        Dim key As Microsoft.Win32.RegistryKey

        Try
            ' When the key is missing, OpenSubKey returns Nothing and the GetValue call throws.
            ' Reaching the Catch is how a first run is detected.
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE\SOFT2020", True)
            date_end = key.GetValue("DATE_SOFTWARE_START")
            date_last = key.GetValue("DATE_LAST_RUN")
            always = key.GetValue("ALLWAYS")
            RegCode = key.GetValue("DATE_CODE")
        Catch ex As Exception
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE\", True)
            key.CreateSubKey("SOFT2020")
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE\SOFT2020", True)
            ' Seeds the start and last-run values as today and the end value 40 days ahead, all as
            ' short date strings in the current culture.
            key.SetValue("DATE_SOFTWARE_START", DateTime.Now.ToShortDateString)
            key.SetValue("DATE_LAST_RUN", DateTime.Now.ToShortDateString)
            key.SetValue("DATE_SOFTWARE_END", DateTime.Now.AddDays(40).ToShortDateString)
            key.SetValue("ALLWAYS", "0")
            key.SetValue("DATE_CODE", "000000000000")
        End Try
        Try
            ' Reopens the key so both the first-run path and the existing-key path reach this
            ' block. It overwrites date_end, which the first block had loaded with the start date,
            ' with DATE_SOFTWARE_END.
            key = Registry.LocalMachine.OpenSubKey("SOFTWARE\SOFT2020", True)
            date_end = key.GetValue("DATE_SOFTWARE_END")
            date_last = key.GetValue("DATE_LAST_RUN")
            ' date_last keeps the previous run's value read just above, and only after that read
            ' is today's date written back.
            key.SetValue("DATE_LAST_RUN", DateTime.Now.ToShortDateString)
            always = key.GetValue("ALLWAYS")
            RegCode = key.GetValue("DATE_CODE")
        Catch ex As Exception
        End Try

        ' Compares OLE Automation day numbers, where the whole part counts days and the fraction
        ' is the time of day. For example, a stored last run of 45000 against a current 44999.6
        ' means the clock moved back, so ALLWAYS becomes "1". The in-memory always value keeps
        ' what was read before this write.
        Dim number As Double = DateTime.Now.ToOADate
        If number < date_last.ToOADate Then
            key.SetValue("ALLWAYS", "1")
        End If
        If number > date_end.ToOADate Then
            key.SetValue("ALLWAYS", "1")
        End If
        key.Close()
        'END Set  Date

    End Sub
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
    End Sub
    Private Sub ButtonItem34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem34.Click
        Dim frm As Form = New FrmSettings
        frm.ShowDialog()
    End Sub
    Private Sub ButtonItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As Form = New frmReg
        frm.ShowDialog()
    End Sub
    Private Sub buttonItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        สำรองฐานข้อมูล(True, "")
    End Sub
    Private Sub ButtonItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm As Form = FrmUser
        frm.ShowDialog()
    End Sub

    Private Sub ButtonItem37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem37.Click
        ' Logs the exit together with the logged-in user name before the window closes.
        LOG(login_username & " ออกจากการใช้โปรแกรม", True)
        Me.Close()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Fires only once: the timer disables itself and then sends START TRANSACTION through
        ' connect.
        Timer1.Enabled = False
        connect("START TRANSACTION;")
    End Sub

    Private Sub ButtonItem42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ribbonControl1.Office2007ColorTable = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.VistaGlass
    End Sub
    Private Sub ButtonItem46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm1 As Form = analyze_Lotto2.FrmRestore
        frm1.ShowDialog()
    End Sub
    Private Sub ribbonControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ribbonControl1.Click

    End Sub
    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm1 As Form = analyze_Lotto2.FrmSETGroup
        frm1.ShowDialog()

    End Sub
    Private Sub ButtonItem38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frm1 As Form = analyze_Lotto2.FrmSettings
        frm1.ShowDialog()
    End Sub
    Private Sub ButtonItem39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MessageBox.Show("คุณต้องการอัพเดทโปรแกรมหรือไม่?", "ถามก่อนนะ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
            Dim frm1 As Form = analyze_Lotto2.FrmUpdate
            frm1.ShowDialog()
        End If

    End Sub
    Private Sub ButtonItem42_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m6.Click
        ' In group-results mode, only the listgroup table is compacted with a MySQL OPTIMIZE TABLE
        ' statement. Every other mode uses the general compaction routine.
        If Database_Mode = "2.บันทึกผลGroup" Then
            connect("OPTIMIZE TABLE `listgroup`;")
            MessageBox.Show("กระชับฐานข้อมูลTable listgroup เสร็จแล้ว", "กระชับฐานข้อมูล", MessageBoxButtons.OK)
        Else : กระชับฐานข้อมูล()
        End If
    End Sub
    Private Sub ButtonItem50_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m7.Click
        ' A loopback address in Label_IP_MAIN takes precedence over Database_Mode. In that case
        ' only a user logged in as sadmin gets a backup with code "1", and others get nothing.
        ' Modes 0 and 2 pass their leading digit as the code.
        If Label_IP_MAIN.Text.IndexOf("127.0.0.1") <> -1 Then
            If program_login_mode = "sadmin" Then FormSQLBackup.blank("1", False)
        ElseIf Database_Mode = "0.Lotto" Then
            FormSQLBackup.blank("0", False)
        ElseIf Database_Mode = "2.บันทึกผลGroup" Then
            FormSQLBackup.blank("2", False)
        Else
            ' Remaining modes back up to a folder the user chooses, with the dialog starting at
            ' Path.
            FolderBrowserDialog1.SelectedPath = Path & "/"
            FolderBrowserDialog1.Description = "สำรองฐานข้อมูลของโปรแกรม"
            If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                สำรองฐานข้อมูล(True, FolderBrowserDialog1.SelectedPath)
            End If
        End If
    End Sub
    Private Sub ButtonItem51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m8.Click
        ' Loopback, mode 0 and mode 2 all open the same FormSQLBackup dialog. Only the remaining
        ' modes open FrmRestore instead.
        If Label_IP_MAIN.Text.IndexOf("127.0.0.1") <> -1 Then
            Dim frm As Form = New FormSQLBackup
            frm.ShowDialog()
        ElseIf Database_Mode = "0.Lotto" Then
            Dim frm As Form = New FormSQLBackup
            frm.ShowDialog()
        ElseIf Database_Mode = "2.บันทึกผลGroup" Then
            Dim frm As Form = New FormSQLBackup
            frm.ShowDialog()
        Else
            Dim frm As Form = New FrmRestore
            frm.ShowDialog()
        End If
    End Sub
    Private Sub ButtonItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem2.Click
        Dim frm As Form = frmReg
        frm.ShowDialog()
        ' Checked after the registration dialog closes, so a change in registration status applies
        ' at once: premium hides these six ribbon items, and anything else shows them.
        If ISPremium = True Then
            ButtonItem1.Visible = False
            ButtonItem40.Visible = False
            ลบทุกเครื่อง.Visible = False
            RibbonBar11.Visible = False
            ButtonItem47.Visible = False
            B_ALL_LAOS.Visible = False
        Else
            ButtonItem1.Visible = True
            ButtonItem40.Visible = True
            ลบทุกเครื่อง.Visible = True
            RibbonBar11.Visible = True
            ButtonItem47.Visible = True
            B_ALL_LAOS.Visible = True
        End If
    End Sub
    Private Sub ButtonItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem4.Click
        AboutBox1.ShowDialog()
    End Sub
    Private Sub ButtonItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m5.Click
        Dim frm As Form = analyze_Lotto2.FrmUser
        frm.ShowDialog()
    End Sub
    Private Sub ButtonItem3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
        Dim screenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        ' On a narrow screen, the settings form is shrunk to 40 pixels less than the screen width,
        ' so 1024 gives 984. Wider screens keep the form's designed width.
        If screenWidth < 1050 Then
            FrmSettings2.Width = screenWidth - 40
        End If
        Dim FrmSETTINGSDB As Form = analyze_Lotto2.FrmSettings2
        FrmSETTINGSDB.ShowDialog()
    End Sub
    Private Sub ButtonItem5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem5.Click
        Dim frm As Form = analyze_Lotto2.FormSelectDB
        frm.Text = "ลบไฟล์ต้นฉบับ"
        frm.ShowDialog()
    End Sub
    Public Sub ButtonItem6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem6.Click
        ' Starts TimerHide and clears Wait_For and Wait_For2 before the modal entry form opens.
        ' After the form closes, Timerสลับ is enabled and showing this window is attempted, with
        ' any failure there ignored.
        TimerHide.Enabled = True

        Wait_For = ""
        Wait_For2 = ""
        Dim frm As Form = New FrmLottoSP4
        frm.ShowDialog()
        Timerสลับ.Enabled = True
        Try
            Me.Show()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Works like ButtonItem6_Click_1 but opens the server entry form, and it neither starts
    ''' TimerHide nor re-shows this window.
    ''' </summary>
    Public Sub ButtonItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem1.Click
        Wait_For = ""
        Wait_For2 = ""
        Dim frm As Form = New FrmLottoSP4_server
        frm.ShowDialog()
        Timerสลับ.Enabled = True

    End Sub
    Private Sub ButtonItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ลบข้อมูลเก่า.Expanded = True
    End Sub
    Private Sub ButtonItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem12.Click
        Dim FRM As Form = FrmUpdate
        FRM.ShowDialog()
    End Sub
    Private Sub ButtonItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem14.Click

    End Sub
    Private Sub ButtonItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' On a machine whose status is SERVER, only a user logged in as sadmin may continue.
        If Server_STATUS = "SERVER" And program_login_mode <> "sadmin" Then
            MessageBox.Show("คุณไม่มีสิทธิ์ลบ DATABASE ของเครื่องหลัก", "Databaseผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim a As Object
        a = InputBox("กรุณาพิมพ์ Y แล้ว คลิก OK เพื่อลบProgram & Database เท่านั้น!" & vbNewLine & "ถ้าคุณไม่พิมพ์ เพื่อป้องกันโปรแกรมพัง", "ลบProgram & Database", "")
        ' Empty input, which is also what InputBox returns on Cancel, stops here. Any answer other
        ' than y or Y stops at the next check.
        If a = "" Then MessageBox.Show("คุณไม่พิมพ์อะไรเลยนะ โปรแกรมก็ไม่พังน่ะซี!!", "คุณไม่พิมพ์อะไรเลยนะ โปรแกรมก็ไม่พังน่ะซี!!", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub

        If a.ToString.ToLower <> "y" Then MessageBox.Show("คุณไม่พิมพ์อะไรเลยนะ โปรแกรมก็ไม่พังน่ะซี!!", "คุณไม่พิมพ์อะไรเลยนะ โปรแกรมก็ไม่พังน่ะซี!!", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub


        ' Button2 (No) is the default, so pressing Enter does not delete anything.
        If MessageBox.Show("กด Yes เพื่อลบProgram & Database หรือ ออกจากฟอร์มนี้?" & vbNewLine & "โปรแกรมจะลบ หลังจากที่เปิดโปรแกรมใหม่", "กด Yes เพื่อลบProgram & Database", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Dim cn1 As String = ชื่อเครื่องหลัก
            Dim computername As String = cn1
            ' Deletes only the main machine's row from vcomputername. Backslashes and single
            ' quotes are escaped for the SQL string literal, so A\B becomes A\\B and a quote is
            ' doubled.
            connect("DELETE FROM vcomputername WHERE NAME='" & computername.Replace("\", "\\").Replace("'", "''") & "';")
            LOG("ลบการติดตั้งเครื่อง~" & computername, True)
            MessageBox.Show("ลบการติดตั้งเครื่อง~" & computername & "~ เรียบร้อยแล้ว" & vbNewLine & "คุณสามารถปิดโปรแกรมนี้ ได้เลย !", "ลบการติดตั้งเครื่อง!", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub
    Private Sub ButtonItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim FRM As Form = New FrmDelete2
        FRM.ShowDialog()
    End Sub

End Class
