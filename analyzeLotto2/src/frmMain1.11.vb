' Drives the main form's server log panel, its online-user indicator and a set of menu actions
' from timers and clicks. While Logstatus is on, TimerServer polls the table chosen by ServerMode
' for rows above the last seen ID and writes them into Label_log. TimerServer_Clear then trims
' that log one line per tick until it is short again. Ribbon tab clicks and a click on Label_log
' reset the last seen IDs and restart polling at 100 ms, which the first tick stretches back to
' about six seconds. A blink timer animates the online icon and refreshes the online count, and a
' block-list page can close the program through TimerBlock.
Imports DevComponents.DotNetBar

Partial Public Class frmMain1
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub TimerServer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerServer.Tick
        ' While logging is off the timer keeps firing but each tick returns here, so no rows are
        ' fetched and no timer state changes.
        If Logstatus = False Then Return
        TimerServer.Enabled = False
        ' Interval is an Integer, so 1000 * 6.152 becomes 6152 ms. This also undoes the 100 ms
        ' interval that the tab and log clicks set for a quick first poll.
        TimerServer.Interval = 1000 * 6.152
        ' The trimming timer is held off while rows are appended, so it cannot remove lines from a
        ' half-built log.
        TimerServer_Clear.Enabled = False
        If ServerMode = "TH" Then
            ' Only rows newer than the last ID seen in TH mode are fetched. With lastqueryID_TH at
            ' 0 the whole table is read.
            Dim ds As DataSet = LottoModule.connect("select * from lotto_time_table where ID > " & lastqueryID_TH & " order by ID")
            For q = 0 To ds.Tables(0).Rows.Count - 1
                ' Rows come back in ascending ID order but are appended from the end, so the log
                ' lists them newest first. For IDs 5, 6 and 7 the order is 7, 6, 5.
                Dim i As Integer = ds.Tables(0).Rows.Count - 1 - q
                Dim texttoedit As String = ds.Tables(0).Rows(i).Item("id") & " " & vbCrLf
                texttoedit &= "<font color='#888888'>" & ds.Tables(0).Rows(i).Item("name") & "</color> " & vbCrLf
                texttoedit &= "รอบ " & ds.Tables(0).Rows(i).Item("round") & " " & ds.Tables(0).Rows(i).Item("name2") & "</color> " & vbCrLf
                texttoedit &= "<font color='#888888'>" & ds.Tables(0).Rows(i).Item("closeround") & "</color> " & vbCrLf
                ' Time and zero suffixes and all spaces are stripped from the open-round value
                ' before it is shown.
                texttoedit &= "เวลาเปิดรอบ<font color='#888888'> " & ds.Tables(0).Rows(i).Item("openround").ToString.Replace(".000000", "").Replace(":00.0000000", "").Replace("00:00:00", "").Replace(" ", "") & " น.</color>" & vbCrLf
                texttoedit &= ds.Tables(0).Rows(i).Item("time_system")
                texttoedit &= "<font color='#888888'>"
                texttoedit &= ds.Tables(0).Rows(i).Item("timehaoju")
                texttoedit &= ds.Tables(0).Rows(i).Item("time_100")
                texttoedit &= ds.Tables(0).Rows(i).Item("time_offday") & "</color>"
                If Label_log.Text = "" Then
                    Label_log.Text = texttoedit
                Else
                    Label_log.Text &= vbCrLf & texttoedit
                End If

                ' The last row of the result always holds the highest ID, so each pass stores the
                ' same value. If no rows come back, the marker stays unchanged.
                lastqueryID_TH = ds.Tables(0).Rows(ds.Tables(0).Rows.Count - 1).Item("id")

            Next
            ' Turning the clear timer off and then on restarts its countdown from zero.
            If Not Label_log.Text = "" Then

                TimerServer_Clear.Enabled = False
                TimerServer_Clear.Enabled = True
            End If
            TimerServer_Clear.Enabled = True
            ' Polling only resumes inside the TH and LA branches. With any other ServerMode the
            ' timer stays off after this tick until a tab click or a Label_log click enables it
            ' again.
            TimerServer.Enabled = True
        End If

        If ServerMode = "LA" Then
            ' Same flow as the TH branch, but against Viplotto with its own marker lastqueryID_LA.
            ' The open-round value is not included.
            Dim ds As DataSet = LottoModule.connect("select * from Viplotto where ID > " & lastqueryID_LA & " order by ID")
            For q = 0 To ds.Tables(0).Rows.Count - 1
                ' Reverse index, as in the TH branch, so the newest rows are written first.
                Dim i As Integer = ds.Tables(0).Rows.Count - 1 - q
                Dim texttoedit As String = ds.Tables(0).Rows(i).Item("id") & " " & vbCrLf
                texttoedit &= "<font color='#888888'>" & ds.Tables(0).Rows(i).Item("name") & "</color> " & vbCrLf
                texttoedit &= "รอบ " & ds.Tables(0).Rows(i).Item("round") & " " & ds.Tables(0).Rows(i).Item("name2") & "</color> " & vbCrLf
                texttoedit &= "<font color='#888888'>" & ds.Tables(0).Rows(i).Item("closeround") & "</color> " & vbCrLf
                texttoedit &= "เวลาเปิดรอบ<font color='#888888'> "
                texttoedit &= ds.Tables(0).Rows(i).Item("time_system")
                texttoedit &= "<font color='#888888'>"
                texttoedit &= ds.Tables(0).Rows(i).Item("timehaoju")
                texttoedit &= ds.Tables(0).Rows(i).Item("time_100")
                texttoedit &= ds.Tables(0).Rows(i).Item("time_offday") & "</color>"
                If Label_log.Text = "" Then
                    Label_log.Text = texttoedit
                Else
                    Label_log.Text &= vbCrLf & texttoedit
                End If

                ' Holds the highest ID of this batch, so the next poll fetches only newer rows.
                lastqueryID_LA = ds.Tables(0).Rows(ds.Tables(0).Rows.Count - 1).Item("id")

            Next
            If Not Label_log.Text = "" Then

                TimerServer_Clear.Enabled = False
                TimerServer_Clear.Enabled = True
            End If
            TimerServer_Clear.Enabled = True
            TimerServer.Enabled = True
        End If
    End Sub

    Private Sub TimerServer_Clear_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerServer_Clear.Tick
        ' Once the text splits into 15 or more pieces, one leading line is removed per tick. Below
        ' that the timer switches itself off until the next poll enables it again.
        If Label_log.Text.Split(vbCrLf).Length >= 15 Then
            Dim i As Integer = Label_log.Text.IndexOf(vbCrLf)
            If i = -1 Then
                ' With no line break left there is only one line, so the whole text is cleared.
                Label_log.Text = ""
            Else
                Label_log.Text = Label_log.Text.Substring(i + 1)
            End If

        Else

            TimerServer_Clear.Enabled = False

        End If
    End Sub

    Private Sub Label_COMNAME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_COMNAME.Click
        Dim Proc As New Process
        Dim PSI As New ProcessStartInfo

        ' The address is handed to the shell to open rather than run as a program.
        PSI.FileName = "http://www.lotto.example"
        Proc.StartInfo = PSI
        Proc.Start()

    End Sub

    Private Sub Label_COMNAME_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_COMNAME.MouseHover
        ' MouseLeave sets the colour back to Gainsboro, so the highlight lasts only while the
        ' pointer is over the label.
        Label_COMNAME.BackColor = Color.Yellow
    End Sub

    Private Sub ButtonItem18_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem18.Click

        Dim myProcess As Process = Nothing
        Dim myInfo As New ProcessStartInfo()
        myInfo.FileName = LottoModule.Path & "CHECKENVHD.vbs"
        ' On major version 6 and above, the runas verb asks for elevation before the script runs.
        ' Verb takes effect only because UseShellExecute is set to True below.
        If System.Environment.OSVersion.Version.Major >= 6 Then 'Windows Vista or higher
            myInfo.Verb = "runas"
        Else
            'No need to prompt for Admin rights
        End If
        myInfo.Arguments = ""

        myInfo.WindowStyle = ProcessWindowStyle.Normal
        myInfo.UseShellExecute = True

        myProcess = System.Diagnostics.Process.Start(myInfo)
        If Not myProcess Is Nothing Then
            ' The handle is released at once. The script keeps running and nothing waits for it.
            myProcess.Dispose()
        End If

    End Sub

    Private Sub TimerCHKBLOCK_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCHKBLOCK.Tick
        Check_key_Block()
    End Sub
    Private Sub TimerUserOnlineBlink_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUserOnlineBlink.Tick
        ' The counter's parity flips each tick, which alternates between two images and two grey
        ' shades to make the icon blink.
        UseronlineCount += 1
        ' query_useronline writes one of these texts when one machine or none is online. A count
        ' such as "ออนไลน์ 3 เครื่อง" matches none of the tested texts and falls through to the
        ' group images.
        If Labelonline.Text = "ออนไลน์" Or Labelonline.Text = "ขณะนี้กำลัง online" Then
            If UseronlineCount Mod 2 = 0 Then
                PictureBox1.Image = My.Resources.User1_2
                Labelonline.ForeColor = Color.FromArgb(224, 224, 224)
            Else
                PictureBox1.Image = My.Resources.User1_1
                Labelonline.ForeColor = Color.FromArgb(244, 244, 244)
            End If
        ElseIf Labelonline.Text = "User เข้าระบบ" Or Labelonline.Text = "ปิดกำลัง online..." Then
            If UseronlineCount Mod 2 = 0 Then
                PictureBox1.Image = My.Resources.User2_1
                Labelonline.ForeColor = Color.FromArgb(244, 244, 244)
            Else
                PictureBox1.Image = My.Resources.User2_2
                Labelonline.ForeColor = Color.FromArgb(224, 224, 224)
            End If
        Else
            If UseronlineCount Mod 2 = 0 Then
                PictureBox1.Image = My.Resources.User_group1
                Labelonline.ForeColor = Color.FromArgb(244, 244, 244)
            Else
                PictureBox1.Image = My.Resources.User_group2
                Labelonline.ForeColor = Color.FromArgb(224, 224, 224)
            End If

        End If

        ' Every 60th blink tick also refreshes the count and the tooltip.
        If UseronlineCount Mod 60 = 0 Then
            query_useronline()

        End If
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labelonline.Click, PictureBox1.Click
        ' The online-user list opens on the server machine or for an admin login. Other users get
        ' no response to the click.
        If ISSERVERRRR Then
            FrmShowUserOnline.ShowDialog()
        ElseIf Not Label_IP_MAIN.Text.ToLower.IndexOf("127.0.0.1") = -1 And program_login_mode = "admin" Then
            FrmShowUserOnline.ShowDialog()
        ElseIf program_login_mode = "admin" Then
            FrmShowUserOnline.ShowDialog()
        End If
    End Sub

    Private Sub TimerUserOnline_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUserOnline.Tick

        ' Each tick registers this machine's name as online.
        UserOnline_ADD(Label_COMNAME.Text)

    End Sub

    Private Sub ribbonTabItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ribbonTabItem1.Click
        If program_login_mode = "admin" Then
            ' Clicking the tab of the mode already active does nothing, so the log and the marker
            ' are kept.
            If Not ServerMode = "TH" Then
                ServerMode = "TH"
                ' Resetting the marker to 0 makes the next poll reload every row of the TH table.
                lastqueryID_TH = 0
                If Logstatus Then
                    Label_log.Text = ""

                    TimerServer.Enabled = False
                    ' A short interval makes the first poll run almost at once, and
                    ' TimerServer_Tick then sets the normal interval again.
                    TimerServer.Interval = 100
                    TimerServer.Enabled = True
                End If
            End If
        End If

    End Sub

    Private Sub RibbonTabItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonTabItem4.Click
        If program_login_mode = "admin" Then
            If Not ServerMode = "TH" Then
                ServerMode = "TH"
                ' Same reset as ribbonTabItem1, so both of these tabs select TH mode.
                lastqueryID_TH = 0
                If Logstatus Then
                    Label_log.Text = ""
                    TimerServer.Enabled = False
                    TimerServer.Interval = 100
                    TimerServer.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub RibbonTabItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonTabItem7.Click
        If program_login_mode = "admin" Then
            If Not ServerMode = "LA" Then
                ServerMode = "LA"
                ' Switching to LA starts from ID 0, so the whole Viplotto table is listed again.
                lastqueryID_LA = 0
                If Logstatus Then
                    Label_log.Text = ""
                    TimerServer.Enabled = False
                    TimerServer.Interval = 100
                    TimerServer.Enabled = True
                End If
            End If
        End If
    End Sub

    Private Sub Label_log_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_log.Click
        ' Only an admin on the server machine can toggle logging.
        If program_login_mode = "admin" And ISSERVERRRR Then
            If Logstatus Then
                ' Pausing leaves TimerServer enabled. Its ticks just return early until logging is
                ' turned back on.
                Logstatus = False
                Label_log.Text = "สถานะ : ระงับการ Online"
            Else
                ' On resume both markers are reset, so whichever mode is active reloads its full
                ' table.
                lastqueryID_LA = 0
                lastqueryID_TH = 0
                Logstatus = True
                Label_log.Text = ""
                TimerServer.Enabled = False
                TimerServer.Interval = 100
                TimerServer.Enabled = True
            End If
        End If
    End Sub

    Private Sub Label_IP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_IP.Click
        IPCLICK += 1
        ' The test log form opens on every fifth click, and the count starts again.
        If IPCLICK = 5 Then
            FrmTestLog.Show()
            IPCLICK = 0
        End If
    End Sub

    Private Sub Timerสลับ_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The timer runs once per enable. The first non-empty wait value decides which button
        ' click is replayed, and Wait_For takes precedence over Wait_For2.
        Timerสลับ.Enabled = False
        If Not Wait_For = "" Then
            ButtonItem1_Click(Nothing, Nothing)
        ElseIf Not Wait_For2 = "" Then
            ButtonItem6_Click_1(Nothing, Nothing)
        End If
    End Sub

    Private Sub RibbonTabItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RibbonTabItem3.Click

    End Sub

    Private Sub ButtonItem29_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem29.Click
        ' Non-admins are refused only when Server_STATUS equals this exact value. Otherwise anyone
        ' can open the import form.
        If Server_STATUS = "ะYะ" And Not program_login_mode = "admin" Then
            MessageBox.Show("คุณไม่มีสิทธิใช้เมนูนี้", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ' A new import form is created for each click and shown modally.
        Dim FRM As New frmImportExcelDataGaldarex
        FRM.ShowDialog()
    End Sub

    Private Sub Labelแม่_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Labelแม่.DoubleClick
        UDP_REC.Show()
        ' Showing the window again also restores it if it was minimized.
        UDP_REC.WindowState = FormWindowState.Normal
    End Sub

    Private Sub Labelแม่_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' The online label names how many machines have been online today, and its tooltip lists them.
    ''' </summary>
    Sub query_useronline()
        Dim count As Integer = UserOnline_Load()
        ' One machine keeps the single-user text that the blink timer knows; more show the count.
        If count <= 1 Then
            Labelonline.Text = "ออนไลน์"
        Else
            Labelonline.Text = "ออนไลน์ " & count & " เครื่อง"
        End If
        ToolTip1.SetToolTip(Labelonline, onlinecom)
    End Sub

    ''' <summary>
    ''' The status-bar gauge shows the share of physical memory in use.
    ''' </summary>
    Sub RamStatus()
        Dim total As Double = My.Computer.Info.TotalPhysicalMemory
        ' Used memory is total minus available, as a percentage. For 8 GB total with 2 GB
        ' available, (8 − 2) / 8 × 100 gives 75.
        ProgressBarItem1.Value = CInt((total - My.Computer.Info.AvailablePhysicalMemory) / total * 100)
        ProgressBarItem1.Tooltip = "RAM " & ProgressBarItem1.Value & "%"
    End Sub

    ''' <summary>
    ''' Records in the log which version this start runs.
    ''' </summary>
    Sub update_ver()
        LOG("เปิดโปรแกรม Version " & ProgramVersion, False)
    End Sub

    Private Sub TimerRam_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRam.Tick
        RamStatus()
    End Sub

    Private Sub ButtonItem59_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem59.Click
        ' The language is read at start-up, so the choice takes effect on the next start.
        saveLang("Thai")
        MessageBox.Show("กรุณาเปิดโปรแกรมใหม่อีกครั้ง", "ภาษา", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ButtonItem63_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem63.Click
        saveLang("Eng")
        MessageBox.Show("Please Restart Program Again", "Language", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub ButtonItem64_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem64.Click
        FrmSettings.ShowDialog()
    End Sub

    Private Sub Label_COMNAME_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_COMNAME.MouseLeave
        Label_COMNAME.BackColor = Color.Gainsboro
    End Sub

    Private Sub Label_REG_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label_REG_ALL.Click
        Dim frm As Form = New frmReg
        frm.ShowDialog()
    End Sub

    Private Sub Label_REG_ALL_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_REG_ALL.MouseHover
        Label_REG_ALL.BackColor = Color.Yellow
    End Sub

    Private Sub Label_REG_ALL_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label_REG_ALL.MouseLeave
        Label_REG_ALL.BackColor = Color.Gainsboro
    End Sub
    ''' <summary>
    ''' The debug item of the status bar turns debug mode on or off: save_debug keeps the choice in
    ''' debug.ini and load_debug reads it back into isdebug and the item's text and image.
    ''' </summary>
    Private Sub LabelItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelItem3.Click
        isdebug = Not isdebug
        ' Saving runs first, so load_debug reads back the value that was just flipped.
        save_debug()
        load_debug()
    End Sub
    ''' <summary>
    ''' The block list page answers Check_key_Block's request. A serial of this machine that the page
    ''' names is blocked, and TimerBlock then closes the program.
    ''' </summary>
    Private Sub WebBrowserBlock_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowserBlock.DocumentCompleted
        Dim page As String = WebBrowserBlock.DocumentText
        For Each sn In arrSN_NAME
            ' Empty serials are skipped because IndexOf with an empty string returns 0 and would
            ' match every page. When several serials match, the last one becomes BlockID.
            If sn(0) <> "" AndAlso page.IndexOf(sn(0)) <> -1 Then
                CHK_BLOCK = True
                BlockID = sn(0)
            End If
        Next
        ' CHK_BLOCK is never cleared here, so once a serial matches it stays set. The close itself
        ' runs from TimerBlock's tick, not inside this browser event.
        If CHK_BLOCK Then TimerBlock.Enabled = True
    End Sub

    Private Sub TimerBlock_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBlock.Tick
        ' The timer is stopped before the modal message, so further ticks cannot raise more
        ' messages while the box is open.
        TimerBlock.Enabled = False
        MessageBox.Show(" การลงทะเบียน เครื่องนี้ " & BlockID & " ได้ถูกระงับการใช้งาน กรุณาติดต่อผู้ขาย ", "ระบบรักษาความปลอดภัย", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Me.Close()
    End Sub
End Class
