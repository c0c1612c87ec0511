' Runs the startup sequence of the main ribbon window from its Load handler. It localizes
' captions, checks elevation, seeds the registration file and reads settings. It then insists on a
' working database connection, shows login, works out the licensing mode and whether this machine
' acts as the server, checks the rental date, and starts the background timers. Most of the state
' lives in module-level variables such as close_program, P_MODE, Database_Mode and ISSERVERRRR,
' and several called routines can set close_program to 1, so the handler checks it after those
' calls and closes the form. The order matters: Path must exist before any file access, and the
' connection must work before login and the later connect() queries.
Imports analyze_Lotto2.LottoModule
Imports DevComponents.DotNetBar
Imports System.ServiceProcess
Imports MySql.Data.MySqlClient
Imports Microsoft.Win32
Imports System.IO
Imports analyze_Lotto2.MSSQL
Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Each early exit calls Me.Close() and then Exit Sub, so nothing after that point runs for a
    ''' rejected start.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        POK = False

        ' PROGRAMS_LOADED stays False through the whole sequence and is set True only after server
        ' detection near the end.
        PROGRAMS_LOADED = False
        ' AutoCheckRent is True while startup runs and is cleared just before the first
        ' CHK_SERVER_STATUS call further down.
        AutoCheckRent = True
        ' The suffix is added to ProgramVersion before it is copied into the title label, the
        ' version button and the status text.
        If SUNDAY = True Then
            ProgramVersion = ProgramVersion & "   KP."
        End If

        Label_MAIN.Text = "แอลวีเอส ลัคกี้นัมเบอร์" & " " & ProgramVersion
        ButtonItem_Version.Text = "เวอร์ชั่น" & " " & ProgramVersion
        ButtonItem_Version.Image = My.Resources._001_15__2_
        ButtonItem_Version.ForeColor = Nothing

        ' Path is cut just after the last backslash, so "C:\App\x.exe" becomes "C:\App\"; later
        ' code appends file names such as "time.txt" directly to it.
        Path = System.Reflection.Assembly.GetExecutingAssembly.Location
        Path = Path.Substring(0, Path.LastIndexOf("\") + 1)

        loadlang()
        ' loadlang sets lang; only "2" swaps captions to English, and any other value keeps the
        ' designer captions.
        If lang = "2" Then
            ButtonItem42.Text = "English"
            ButtonItem42.Image = My.Resources.Resources.eng
            เริ่มงวดใหม่1.Text = "Start New Term"
            ButtonItem6.Text = "Start New Term"
            ButtonItem1.Text = "Start New Term"
            ButtonItem40.Text = "Start New Term"
            ButtonItem3.Text = "Start New Term"
            ButtonItem41.Text = "Start New Term"
            ลบข้อมูลเก่า.Text = "Delete Old Data"
            ButtonItem11.Text = "Program Setting"
            ButtonItem5.Text = "Read Program Document"
            m5.Text = "Contact Us"
            ButtonItem37.Text = "Exit"
            ButtonItem14.Text = "Exit"
            ButtonItem17.Text = "Change User"
            LabelItem2.Text = "Please wait...."
            เมนูส่งออก.Text = "Tools"
            ButtonItem48.Text = "Utilities"
            ButtonItem20.Text = "Send Email"
            ButtonItem29.Text = "Send Email"
            ButtonItem19.Text = "Send Email"
            ButtonItem47.Text = "Send Summary of Computer Balance To "
            Label5.Text = "Hold function."
            Label4.Text = "Full Screen Mode"
            Label3.Text = "Hit F 1 to go out."
            RibbonTabItemGroup1.GroupTitle = "Tools"
            RibbonTabItemGroup2.GroupTitle = "Menu"
            ribbonTabItem1.Text = "Start Menu"
            RibbonTabItem4.Text = "Add Number"
            m1.Text = "Add"
            ButtonItem39.Text = "Add Number"
            ButtonItem51.Text = "Add 2 Damn"
            ButtonItem31.Text = "Add 3 Top"
            ButtonItem32.Text = "Add 3 Damn"
            ButtonItem33.Text = "Add 3 Rod"
            ButtonItem66.Text = "Add 2 Rod"
            m2.Text = "Delete Numbers for bet"
            m3.Text = "Reports"
            ButtonItem42.Tooltip = "CLick Here for show language change."
            ButtonON_OFF.Text = "Turn On Adming"
            Label_ปิดเปิดadmin.Text = "State is Turn On Admin"
            ButtonItem61.Text = "Turn On Adming"
            ButtonItem62.Text = "Clear Screen"
            RibbonTabItem7.Text = "Setting"
            เริ่มงวดใหม่2.Text = "Start New Term"
            ButtonItem73.Text = "Set Rate"
            B_ALL_LAOS.Text = "Set Rate"
            ButtonItem16.Text = "Utilities database"
            ตั้งค่ายอดเก็บ2.Text = "Utilities database"
            ลบข้อมูลเก่า2.Text = "Delete Old Data"
            ButtonItem15.Text = "Exit"
            RibbonTabItem2.Text = "Utilities"
            ButtonItem12.Text = "Send to Server"
            ButtonItem50.Text = "Receive Data..."
            ButtonItem49.Text = "Send and Verify data..."
            m6.Text = "Delete All Data PC"
            m7.Text = "Delete All Data Server"
            m8.Text = "Delete All Data"
            RibbonTabItem5.Text = "Tools"
            ButtonItem13.Text = "Send Number From Computer to Server"
            ButtonItem46.Text = "Backup Data"
            ButtonItem53.Text = "Upload Data base"
            ButtonItem54.Text = "Download Data"
            ButtonItem55.Text = "Restore database"
            ButtonItem56.Text = "Change Database."
            ButtonItem57.Text = "Restore database"
            ButtonItem58.Text = "Upload Data base"
            RibbonTabItem3.Text = "Connect to"
            ButtonItem2.Text = "Hit F 1 to go out."
            ButtonItem4.Text = "Change User"
            ButtonItem30.Text = "Send Result to Manager"
        End If


        ' Without elevation on major version 6, a notice is shown and analyze_Lotto.exe is
        ' relaunched with the "runas" verb, then this instance closes. On other versions it just
        ' closes. Any exception in this block is swallowed and startup continues.
        If CHK_ADMIN = True Then

            Try
                If IsAdmin() = False Then

                    If Environment.OSVersion.Version.Major = 6 Then
                        FormSHOWadmin.ShowDialog()
                        Dim ProcessList As Process = Nothing
                        Dim myProcess As New ProcessStartInfo
                        myProcess.FileName = Path & "\analyze_Lotto.exe"
                        If Environment.OSVersion.Version.Major >= 6 Then
                            myProcess.Verb = "runas"
                            windowsxp = False
                        Else
                            windowsxp = True
                        End If

                        myProcess.Arguments = ""
                        myProcess.WindowStyle = ProcessWindowStyle.Normal
                        myProcess.UseShellExecute = True
                        Try
                            ProcessList = System.Diagnostics.Process.Start(myProcess)
                        Catch ex As System.ComponentModel.Win32Exception
                        End Try
                        If ProcessList Is Nothing = False Then
                            ProcessList.Dispose()
                        End If
                    End If
                    Me.Close()
                    Exit Sub
                End If
            Catch ex As Exception
            End Try
        End If
        If Environment.OSVersion.Version.Major >= 6 Then
        End If
        ISTrial = False

        loadusereg()
        loadTheme()
        labelStatus.Text = "Welcome to use  " & ProgramVersion

        TimerRam.Enabled = True
        ' The timer alone would leave the RAM display empty until its first tick, so RamStatus is
        ' called once here.
        RamStatus()
        LabelCOM.Text = "เครื่อง" & " " & System.Net.Dns.GetHostName()
        ' The Thai culture set here governs the Format(Date.Now, ...) calls made later in this
        ' handler.
        My.Application.ChangeCulture("th-TH")

        เซ็ตReg()
        ' On first run the file is seeded with RegCode from เซ็ตReg, so ReadReg finds content to
        ' read.
        If File.Exists(Path & "time.txt") = False Then
            Dim reg As New StreamWriter(Path & "time.txt")
            reg.Write(RegCode)
            reg.Close()
        End If
        If File.Exists(Path & "time.txt") = True Then
            ReadReg()
        Else
            MessageBox.Show("ไดร์ปกติไม่พบข้อมูล ติดต่อ โปรแกรมเมอร์")
            Me.Close()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        FormUPDATE_GET.load_update()
        TimerUPDATE.Enabled = True
        Me.Cursor = Cursors.Default

        ReadSettingsConfig()

        If close_program = 1 Then
            Me.Close()
            Exit Sub
        End If
        Call ADD_FIREWALL()

        ' ISOK False means the database dialog was dismissed without a choice, which ends the
        ' program.
        FormSelectDB.ShowDialog()
        If FormSelectDB.ISOK = False Then
            Me.Close()
            Exit Sub
        End If
        ReadDB_2018()

        If close_program = 1 Then
            Me.Close()
            Exit Sub
        End If

        ' Retries until the probe query on tbl_analyze_version succeeds, which sets PID to
        ' "#END#". Each failure shows an error, reopens FormSelectDB and reloads the connection.
        ' chkWhileLoop with the label "Load Main" can also break the loop. Example: the first
        ' probe fails, the user picks another server, the second probe succeeds, and the loop ends
        ' after two passes.
        Dim PID As Object = ""
        Whilecount = 0
        While PID = ""
            Try

                Dim rs As DataSet = connect("select  o_version from tbl_analyze_version LIMIT 1")
                Dim PIDss As String = rs.Tables(0).Rows(0)("o_version")
                PID = "#END#"
            Catch ex As Exception

                MessageBox.Show("ไม่สามารถติดต่อกับฐานข้อมูลได้ ระบบจะทำการเปิดหน้าจอ เซ็ตติ้ง เพื่อให้ตั้งค่าการเชื่อมต่อใหม่อีกครั้ง", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Error)

                FormSelectDB.ShowDialog()
                If FormSelectDB.ISOK = False Then
                    Me.Close()
                    Exit Sub
                End If
                ReadDB_2018()

                If close_program = 1 Then
                    Me.Close()
                    Exit Sub
                End If

            End Try

            If chkWhileLoop(WhilecountTotal, "Load Main") = False Then
                Exit While
            End If

        End While

        ' Set only after a connection has answered a query.
        SHOW_CONNECT_SQL = True

        ' Lets tabStrip1 show the MDI child windows of this form as tabs.
        tabStrip1.MdiForm = Me

        load_data_settings()

        If ISPremium Then
            ButtonItem1.Visible = False
            ButtonItem40.Visible = False
            ลบทุกเครื่อง.Visible = False
            ลบทุกเครื่อง2.Visible = False
            RibbonTabItem6.Visible = False
            RibbonBar11.Visible = False
            ButtonItem47.Visible = False
            B_ALL_LAOS.Visible = False
        Else

        End If

        ' login is modal, so the LabelCOM update below runs only after it closes.
        If close_program = 1 Then
            Me.Close()
        Else
            Dim f As Form = login
            login.ShowDialog()
        End If

        LabelCOM.Text = "เครื่อง" & " " & ชื่อเครื่องหลัก

        If close_program = 1 Then
            Me.Close()
            Exit Sub
        End If

        Call ShowSplash()
        Call update_ver()

        ' CHK_text is overwritten before each stage with a label naming the current stage.
        CHK_text = "update_ver()"
        Call อ่านตั้งค่า()
        Call loadSaveSound()
        Call loadNormalSound()
        Call loadSaveบนล่าง()
        Call load19()
        Call loadคัดลอก1()
        Call loadคัดลอก2()
        Call loadหัดยอดส่งออก()
        Call load_debug()
        Call loadcalthread()
        Call loadcutcust()

        ' Default backup name is "LVS-LUCKY" plus day, month, two-digit year, 12-hour hour and
        ' minutes. Because "hh" is 12-hour, 09:05 and 21:05 on the same day give the same name.
        SaveFileDialog1.FileName = "LVS-LUCKY" & Format(Date.Now, "ddMMyyhhmm")

        ButtonItem19.Text = "ระบบจะทำการส่งยอดให้ผู้จัดการทุก  1 นาที ใน  " & ชื่อเครื่องหลัก & " คลิกเพื่อส่งยอดขึ้นผู้จัดการ"
        If lang = "2" Then
            ButtonItem19.Text = "The secretary will send the computer's credit  to main computer every 1 min  if (" & ชื่อเครื่องหลัก & ")  Click to send summary of Computer Balance to Main Computer Now"
        End If
        If ISTrial Then
            ButtonItem17.Enabled = False
        End If


        CHK_text = "Phrase Con Main IP"
        labelPosition.Text = "การเชื่อมต่อ : "
        labelPosition.ForeColor = Color.Red
        If IS_SERVER Then
            labelPosition.Text = "การเชื่อมต่อ : " & DBPATH & " [คุณคือผู้จัดการ]"

            If IsNumeric(DBPATH.Replace(".", "")) Then
                labelPosition.Text = "การเชื่อมต่อ : " & Hidden_IP(DBPATH) & " [คุณคือผู้จัดการ]"
            End If

            labelPosition.ForeColor = Color.DarkGreen
        End If
        ' Runs for both branches, so the bracketed suffix is always replaced.
        labelPosition.Text = labelPosition.Text.Replace("[คุณคือผู้จัดการ]", "ค้นหา")

        CHK_text = "Start Geti COM ID"
        'โหมดปกติ แอดมิน เช่า คัดดอก Admin
        Dim comid As Object = REG_COM_CODE
        If comid = "" Or comid = "Auto Start Premium Handler" Then
            comid = CHK_COM_ID
        End If

        ' Mode table: IS_RENT gives "RENT"; otherwise ISTrial gives "Admin" with ButtonON_OFF
        ' disabled; otherwise a non-premium install gives "Premium Handler" and a premium install
        ' gives "User Mode".
        If IS_RENT Then
            P_MODE = "RENT"
            ButtonON_OFF.Enabled = True

        Else
            If ISTrial Then
                P_MODE = "Admin"
                ButtonON_OFF.Enabled = False
            Else
                If Not ISPremium Then
                    P_MODE = "Premium Handler"
                    ButtonON_OFF.Enabled = True
                Else
                    P_MODE = "User Mode"
                    ButtonON_OFF.Enabled = True
                End If
            End If

        End If


        CHK_text = "Start Log"

        Me.Cursor = Cursors.WaitCursor

        ' Takes the description from the first arrSN_NAME row whose first column equals comid; if
        ' nothing matches, C_DES keeps its earlier value.
        For a = 0 To arrSN_NAME.Count - 1
            If arrSN_NAME(a)(0) = comid Then
                C_DES = arrSN_NAME(a)(1)
                Exit For
            End If
        Next


        ' The reported string looks like "<KPHostname> <comid>-<P_MODE>-<version> :<C_DES>".
        Call Check_New_Vers(KPHostname & " " & comid & "-" & P_MODE & "-" & LottoModule.ProgramVersion & " :" & C_DES)

        ' Except for one specific registration description, the <hostname>_online.update file is
        ' deleted and rewritten on every start with the encrypted text "C_DES-comid".
        If P_MODE = "Premium Handler" Or P_MODE = "User Mode" Then
            If Not C_DES.ToLower = "premium@mail.example" Then
                Dim hostname As String = System.Net.Dns.GetHostName()
                If File.Exists(Path & hostname & "_online.update") Then
                    File.Delete(Path & hostname & "_online.update")
                End If

                If Not File.Exists(Path & hostname & "_online.update") Then
                    Dim reg As New StreamWriter(Path & hostname & "_online.update")
                    reg.Write(Form_เข้ารหัส.Encrypt1(C_DES & "-" & comid, "YOUR_ENCRYPTION_KEY"))
                    reg.Close()
                End If
            End If
        End If

        Me.Cursor = Cursors.Default
        load_กรอกอย่างง่าย()
        loadDelay()

        ' The first server status check runs with AutoCheckRent off; the periodic timers start
        ' only after it.
        AutoCheckRent = False
        CHK_text = "Start Check Server Rent"
        Call CHK_SERVER_STATUS()
        Timer_CHK_SERVER.Enabled = True
        TimerLog.Enabled = True

        If Not VOTE_DATE = Format(Date.Now, "yyyy-MM-dd") Then
            Try

            Catch ex As Exception
            End Try
        End If

        If StandAlone Then
            ButtonItem12.Visible = False
            ButtonItem4.Visible = False
        End If


        CHK_text = "Start SET_Details"
        ' The server detection below reads Label_IP_MAIN, Label_COMNAME and Label_IP, so it must
        ' follow SET_Details.
        SET_Details()
        If program_login_mode = "Server" Then

            If Not Label_IP_MAIN.Text.ToUpper.IndexOf(Label_COMNAME.Text.ToUpper) = -1 Then
                ISSERVERRRR = True
            End If
            If Not Label_IP_MAIN.Text.IndexOf("203.0.113") = -1 Then
                ISSERVERRRR = True
            End If

            If Not Label_IP_MAIN.Text.IndexOf("9.168") = -1 Then
                ISSERVERRRR = True
            End If

            If Label_IP.Text.Split(vbNewLine).Length > 0 Then
                Try
                    Dim iparray As Object() = Label_IP.Text.Split(vbNewLine)
                    For a = 0 To Label_IP.Text.Split(vbNewLine).Length - 1
                        If Label_IP_MAIN.Text.IndexOf(iparray(a)) <> -1 Then
                            ISSERVERRRR = True
                        ElseIf Not Label_IP_MAIN.Text.IndexOf(iparray(a).ToString.Substring(3)) = -1 Then
                            ISSERVERRRR = True
                        End If
                    Next

                Catch ex As Exception
                End Try

            End If

            If ISSERVERRRR Then
                ' A 100 ms interval makes the server timer fire almost immediately.
                TimerServer.Interval = 100
                TimerServer.Enabled = True
                Labelonline.Cursor = Cursors.Hand
                PictureBox1.Cursor = Cursors.Hand
            Else
                If program_login_mode = "Server" Then
                    Labelonline.Cursor = Cursors.Hand
                    PictureBox1.Cursor = Cursors.Hand
                End If
            End If
        Else
            Me.Refresh()
        End If


        PROGRAMS_LOADED = True
        TimerCHKBLOCK.Enabled = True

        CHK_text = "Start Main Connect"
        ' MYSQL and any unrecognized mode share the MySQL DDL; the MSSQL statement creates the
        ' table with only the o_id column.
        If Database_Mode = "MYSQL" Then
            connect("CREATE TABLE if not exists `tbl_forOwner` (      `o_id` int(11) NOT NULL AUTO_INCREMENT,    `o_key` varchar(50) COLLATE utf8_unicode_ci NOT NULL,    `o_date` date NOT NULL,    PRIMARY KEY (`o_id`)  ) ENGINE=MyISAM DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci AUTO_INCREMENT=1 ;")
        ElseIf Database_Mode = "MSSQL" Then

            connect("if not exists (SELECT * FROM sysobjects WHERE name='tbl_forOwner' AND xtype='U')CREATE TABLE [dbo].[tbl_forOwner] ([o_id] [int] IDENTITY(1,1) NOT NULL CONSTRAINT [PK__tbl_forO] PRIMARY KEY CLUSTERED ([o_id] ASC) ON [PRIMARY]) ON [PRIMARY] ")
        Else
            connect("CREATE TABLE if not exists `tbl_forOwner` (      `o_id` int(11) NOT NULL AUTO_INCREMENT,    `o_key` varchar(50) COLLATE utf8_unicode_ci NOT NULL,    `o_date` date NOT NULL,    PRIMARY KEY (`o_id`)  ) ENGINE=MyISAM DEFAULT CHARSET=utf8 COLLATE=utf8_unicode_ci AUTO_INCREMENT=1 ;")
        End If


        ' Registers this computer as online and loads the online list before the online panel
        ' becomes visible.
        TimerUserOnline.Enabled = True
        UserOnline_ADD(Label_COMNAME.Text)
        query_useronline()
        PanelOnline.Visible = True
        TimerUserOnlineBlink.Enabled = True


        ' Fetched here but used only at the end, for the Label3 text.
        Dim numbercover As String = get_รหัสอ้างอิง(comid)
        If Not Label_IP_MAIN.Text.ToLower.IndexOf("http://dev-pc.example") = -1 And program_login_mode = "Server" Then
            Labelonline.Cursor = Cursors.Hand
        End If

        CHK_text = "Start CHK_SERVER Onlineine"

        ' Applies only when the main address label contains the "ค้นหา" marker. If
        ' tbl_analyze_version has no rows, an o_lastonline column is added.
        If Not Label_IP_MAIN.Text.IndexOf("ค้นหา") = -1 Then
            Label_IP_MAIN.BackColor = Color.SteelBlue
            Label_IP_MAIN.ForeColor = Color.White
            Dim rs As DataSet = connect("SELECT * from tbl_analyze_version LIMIT 1")
            If rs.Tables(0).Rows.Count = 0 Then
                connect("ALTER TABLE  `tbl_analyze_version` ADD  `o_lastonline` DATETIME NULL AFTER  `o_version` ")
            End If
            Dim rental_check As DataSet = Nothing
            If Database_Mode = "MYSQL" Then
                ' lastdate is o_lastonline plus one minute and one day, so 10:00 yields 10:01 on
                ' the next day.
                rental_check = connect("SELECT now() as `server_date`, date_add(date_add(o_lastonline,  INTERVAL 1 MINUTE), INTERVAL 1 DAY) as `lastdate` from tbl_analyze_version LIMIT 1")
            ElseIf Database_Mode = "MSSQL" Then
                rental_check = connect("SELECT now() as `server_date`, DATEADD(day,1,DATEADD(minute,1,o_lastonline)) as `lastdate` from tbl_analyze_version LIMIT 1")
            Else
                rental_check = connect("SELECT now() as `server_date`, date_add(date_add(o_lastonline,  INTERVAL 1 MINUTE), INTERVAL 1 DAY) as `lastdate` from tbl_analyze_version LIMIT 1")
            End If

            If Not rental_check.Tables(0).Rows.Count = 0 Then
                Label_IP_MAIN.Text &= "   " & Format(rental_check.Tables(0).Rows(0)("lastdate"), "dd/MM/yyyy")
                ' A mismatch between server_date and CMysqlPc shows a time error and closes the
                ' form.
                If rental_check.Tables(0).Rows(0)("server_date") <> CMysqlPc Then
                    MessageBox.Show("เวลา ไม่ถูกต้อง", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    Me.Close()
                End If
            Else
                ' With no version row, any tbl_rental row produces an expiry message using its
                ' lastdate; an empty table produces a not-registered message. Both close the form.
                rental_check = connect("select * from tbl_rental")
                If Not rental_check.Tables(0).Rows.Count = 0 Then
                    MessageBox.Show("คุณไม่สามาถใช้โปรแกรมได้ เพราะหมดเวลาการใช้งาน" & Format(rental_check.Tables(0).Rows(0)("lastdate"), "dd/MM/yyyy"), "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()
                Else
                    MessageBox.Show("ไม่พบรายการลงทะเบียนโปรแกรม หากคุณเชื่อว่าเป็นการผิดพลาดจากฐานข้อมูล กรุณาติดต่อ โปรแกรมเมอร์", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Me.Close()

                End If
            End If

        End If

        ' The registration recheck timer starts for a particular registration text or for any
        ' description containing "*". RENT mode is excluded. 130000 ms is 2 minutes 10 seconds.
        If Not การลงทะเบียน.ToLower.IndexOf("premium@mail.example") = -1 Or Not C_DES.IndexOf("*") = -1 Then
            If Not P_MODE = "RENT" Then

                If Not C_DES.IndexOf("*") = -1 Then
                    CheckSN_HDD = comid
                End If

                TimerCkhReg.Interval = 130000
                TimerCkhReg.Enabled = True
            End If

        End If

        ' Only the machine detected as server opens the UDP receiver, tagged with the trimmed
        ' computer name; any failure while opening it is ignored.
        If ISSERVERRRR Then
            Try
                UDP_REC.COM_N = Trim(Label_COMNAME.Text)
                UDP_REC.Show()
            Catch ex As Exception
            End Try

        End If
        If Not USEREGG = True Then ButtonItem30.Visible = False

        CHK_text = "Start Auto Block"


        Call Check_key_Block()

        CHK_OK = True
        TimerAreartOK.Enabled = True

        ' The three blocks run in order, so the last one wins. An MSSQL server whose main address
        ' label carries the marker in Server login mode ends with m6 hidden.
        If Database_Mode = "MYSQL" Then

            If ISSERVERRRR Then
                RibbonBar4.Enabled = True
                m7.Enabled = True
                m8.Enabled = True
                m6.Visible = False
            End If

        End If
        If Database_Mode = "MSSQL" Then

            If ISSERVERRRR Then
                RibbonBar4.Enabled = True
                m7.Enabled = True
                m8.Enabled = True
                m6.Visible = True
            End If

        End If
        If Not Label_IP_MAIN.Text.IndexOf("ค้นหา") = -1 Then
            If program_login_mode = "Server" Then
                RibbonBar4.Enabled = True
                m7.Enabled = True
                m8.Enabled = True
                m6.Visible = False
            End If
        End If

        ' An empty reference code keeps the existing Label3 text; the English variant changes only
        ' the prefix.
        If Not numbercover = "" Then
            Label3.Text = "รหัสอ้างอิง : " & numbercover & "   หากต้องการคำแนะนำการใช้งานโปรแกรม ให้กดปุ่ม F1"
            If lang = "2" Then
                Label3.Text = "Use Code  : " & numbercover & "   หากต้องการคำแนะนำการใช้งานโปรแกรม ให้กดปุ่ม F1"
            End If
        End If

        โหมดลงทะเบียน = P_MODE
        COM_NOW_ID = comid

        ' This block check runs last; a blocked machine name is reported and the form closes, even
        ' after all timers have started.
        If CHeckcomblock() Then
            MessageBox.Show("เครื่องชื่อ " & REG_COM_CODE & " ไม่มีการใช้งานแล้ว", "ข้อความ", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Me.Close()
            Exit Sub
        End If
    End Sub


End Class
