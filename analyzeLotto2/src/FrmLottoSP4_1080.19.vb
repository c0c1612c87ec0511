' Backs up the form's in-memory entries and drives the main form's start-up. Auto_Backup turns
' each row of data_local.DataInDB into a MySQL INSERT statement for lotto2.DATA, adds the matching
' CUSTOMER record, and writes the statements to a daily text file. It also resets the COUNT_BACKUP
' and COUNT_KEY counters. Form1_Load checks registration and sets layout and grid styles from
' shared flags. It then reads switches from the เปิดปิด table and loads data, and only after that
' starts the form's timers.
Imports System.IO
Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form


    Public Sub Auto_Backup(ByVal art As Boolean)
        Try

            ' Creating the BACKUP folder under Path first lets the StreamWriter open its file
            ' there.
            If Not Directory.Exists(Path & "\BACKUP") Then
                Directory.CreateDirectory(Path & "\BACKUP")
            End If

            ' The name is the machine name plus the day in ddMMyyyy (eight digits, day first), so
            ' every backup made on one day under one name goes to the same file.
            Dim fileName As String = Path & "\BACKUP\" & com_use.Text & "_" & Format(Date.Now, "ddMMyyyy") & ".txt"

            ' Append is False, so a later backup that day overwrites the earlier file instead of
            ' adding duplicate INSERTs; UTF-8 keeps the Thai text intact.
            Using sw As New StreamWriter(fileName, False, System.Text.Encoding.UTF8)
            sw.AutoFlush = True
            Dim ALLSTRING As String = ""
            ' The customer table is fetched once per backup and scanned in full for each data row,
            ' so the cost grows with rows times customers.
            Dim custbackup As DataSet = connect("SELECT * FROM CUSTOMER")
            For o As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                ' These defaults are used when no customer code matches: the literal "แผ่น", an
                ' empty name and an empty note.
                Dim col_col As String = "แผ่น"
                Dim cu_Name As String = ""
                Dim Notee As String = ""
                For j As Integer = 0 To custbackup.Tables(0).Rows.Count - 1
                    ' The first match wins; any later customers with the same code are ignored.
                    If custbackup.Tables(0).Rows(j)("รหัส") = data_local.DataInDB.Rows(o)("CUSTOMER") Then
                        col_col = custbackup.Tables(0).Rows(j)("รหัส")
                        cu_Name = custbackup.Tables(0).Rows(j)("ชื่อ")
                        Notee = custbackup.Tables(0).Rows(j)("NOTE")
                        Exit For
                    End If
                Next
                ' Every value goes through SqlText and is written as a quoted string, numeric
                ' columns included, so the file can be replayed as a SQL script.
                sw.WriteLine("INSERT INTO `lotto2`.`DATA`(`TYPE`, `NUM`, `VAL`, `UP`, `DOWN`, `TOD`, `DAY`, `CUSTOMER`, `SIGN`, `แผ่น`, `ชื่อ`, `NOTE`) VALUES ('" & SqlText(data_local.DataInDB.Rows(o)("TYPE")) & "', '" & SqlText(data_local.DataInDB.Rows(o)("NUM")) & "','" & SqlText(data_local.DataInDB.Rows(o)("VAL")) & "','" & SqlText(data_local.DataInDB.Rows(o)("UP")) & "','" & SqlText(data_local.DataInDB.Rows(o)("DOWN")) & "','" & SqlText(data_local.DataInDB.Rows(o)("TOD")) & "','" & SqlText(data_local.DataInDB.Rows(o)("DAY")) & "' , '" & SqlText(data_local.DataInDB.Rows(o)("CUSTOMER")) & "', '" & SqlText(data_local.DataInDB.Rows(o)("SIGN")) & "' , '" & SqlText(col_col) & "', '" & SqlText(cu_Name) & "','" & SqlText(Notee) & "');")
            Next
            End Using
            ' This is reached only when the whole file was written. An exception anywhere jumps to
            ' the empty Catch, which leaves the counters and Button21 unchanged and shows nothing.
            COUNT_BACKUP_OK = COUNT_BACKUP_OK + 1
            COUNT_BACKUP = 0
            COUNT_KEY = 0
            Button21.Text = "บัคอัพ " & COUNT_BACKUP_OK & " ครั้ง"
            ' art decides between an interactive backup, which confirms and shows the file path,
            ' and a silent one.
            If art Then MessageBox.Show("บัคอัพ ไฟล์ส่งให้เจ้ามือเรียบร้อยแล้ว " & vbCrLf & fileName, "ผลลัพธ์", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On screens 768 pixels tall or less, Panel1 is shrunk and moved 100 pixels down.
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then
            Panel1.Size = New System.Drawing.Size(366, 262)
            Panel1.Location = New Point(Panel1.Location.X, Panel1.Location.Y + 100)
        End If

        loadเลขปิด()
        IS_ERROR = False
        ' With no machine name registered, the form closes at once and nothing below runs.
        If ชื่อเครื่องหลัก = "" Then MessageBox.Show("ท่านยังไม่ได้ลงทะเบียน" & Chr(13) & "***โปรดรีบติดต่อทางผู้ขาย*** " & Chr(13) & "เพื่อลงทะเบียนก่อนเก็บค่าใช่จ่ายจะถูกตัด", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error) : Me.Close() : Exit Sub
        ' UP is set here and later used as a grid style name, so the style name follows this flag.
        If ระบบบนไม่เอาตัวล่าง Then
            UP = "บน"
            FormChangeGroup.ButtonUP.Text = "บน"
        Else
            UP = "บน,บนบล๊อก1"
            FormChangeGroup.ButtonUP.Text = "บน,บนบล๊อก1,บนบล๊อก2"
        End If

        If ShowRows Then
            DG.Cols(0).Width = 30
        Else
            DG.Cols(0).Width = 5
        End If
        COUNT_BACKUP = 0
        COUNT_KEY = 0
        lastkey = Date.Now()
        com_use.Text = ชื่อเครื่องหลัก
        PictureBox1.BackgroundImage = My.Resources.Computer_Disconnect
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "ยังไม่ได้เชื่อมต่อไม่มีผลหากใช้ระบบบนเครือข่าย")
        If ปุ่มแทรกแถว Then
            DG.Cols(7).Width = 40
        Else
            DG.Cols(7).Width = 0
        End If
        If IS_SERVER Then
            Me.ToolTip1.SetToolTip(Me.PictureBox1, "ยังไม่ได้เชื่อมต่อ Server: " & DBPATH)
            If IsNumeric(DBPATH.Replace(".", "")) Then Me.ToolTip1.SetToolTip(Me.PictureBox1, "ยังไม่ได้เชื่อมต่อ Server: " & Hidden_IP(DBPATH))
            TimerConnection.Enabled = True
        End If

        ' ISbuSy stays True through the loading steps and is cleared only after Loaddata.
        ISbuSy = True
        IS_SHOW_NEW = False
        loadcust()
        Call ReadMonitorRealtime()
        Label39.Text = "ปกติ"
        If Not ISTrial Then
            Label39.Text = "ทดลอง"
        End If

        If program_login_mode = "คนละชื่อ" Then
            Button18.Visible = True
            Label36.Visible = True
            Label38.Visible = True
            Button20.Visible = True

            ตงคาหวกระดาษToolStripMenuItem.Visible = True
        Else
            Button18.Visible = False
            Label36.Visible = False
            Label38.Visible = False
            Button20.Visible = False

            ตงคาหวกระดาษToolStripMenuItem.Visible = False
        End If

        ' The premium flag overrides the login-mode visibility set just above.
        If ISPremium Then
            Button18.Visible = False
            Button20.Visible = False
            Label36.Visible = False
            Label38.Visible = False
        End If
        ' Styles are registered under the current text of UP, DOWN, TOD and GROUP, plus " (สี)"
        ' variants with paler colours; cells must use exactly these names to get them.
        Dim style1 As CellStyle = Me.DG.Styles.Add(UP)
        style1.BackColor = Color.Yellow
        Dim stDown As CellStyle = Me.DG.Styles.Add(DOWN)
        stDown.BackColor = Color.LightGreen
        Dim st As CellStyle = Me.DG.Styles.Add(TOD)
        st.BackColor = Color.LightPink
        Dim stGroup As CellStyle = Me.DG.Styles.Add(GROUP)
        stGroup.BackColor = Color.Blue
        stGroup.ForeColor = Color.White
        Dim a4 As CellStyle = Me.DG.Styles.Add(UP & " (สี)")
        a4.BackColor = Color.FromArgb(255, 255, 180)
        Dim B4down As CellStyle = Me.DG.Styles.Add(DOWN & " (สี)")
        B4down.BackColor = Color.FromArgb(200, 255, 200)
        Dim C4down As CellStyle = Me.DG.Styles.Add(TOD & " (สี)")
        C4down.BackColor = Color.FromArgb(255, 200, 255)
        Dim D4down As CellStyle = Me.DG.Styles.Add(GROUP & " (สี)")
        D4down.BackColor = Color.FromArgb(200, 255, 255)

        Me.DG.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw

        Dim chk_เปิดปิด As DataSet = connect("SELECT * FROM lotto2.เปิดปิด")

        ' Only the first row of เปิดปิด is read, and the code assumes that row exists. These flags
        ' are set before Load_COM and Loaddata run.
        Block2UP = chk_เปิดปิด.Tables(0).Rows(0)("BLOCK2UP")
        Block3UP = chk_เปิดปิด.Tables(0).Rows(0)("BLOCK3UP")
        Block2down = chk_เปิดปิด.Tables(0).Rows(0)("BLOCK2DOWN")
        Block3down = chk_เปิดปิด.Tables(0).Rows(0)("BLOCK3DOWN")
        Block2tod = chk_เปิดปิด.Tables(0).Rows(0)("BLOCK2TOD")
        Block3tod = chk_เปิดปิด.Tables(0).Rows(0)("BLOCK3TOD")
        BlockRunUp = chk_เปิดปิด.Tables(0).Rows(0)("BlockRunUp")
        BlockRunDown = chk_เปิดปิด.Tables(0).Rows(0)("BlockRunDown")
        ART_GROUP = chk_เปิดปิด.Tables(0).Rows(0)("ART_GROUP")
        SUMTOD = chk_เปิดปิด.Tables(0).Rows(0)("SUMTOD")
        SHOW_GROUP_NUMBER = chk_เปิดปิด.Tables(0).Rows(0)("SHOW_GROUP_NUMBER")
        CheckBox1.Checked = chk_เปิดปิด.Tables(0).Rows(0)("SUMGROUP")
        SHOW_COLOR = chk_เปิดปิด.Tables(0).Rows(0)("SHOW_COLOR")
        TMP_ID = chk_เปิดปิด.Tables(0).Rows(0)("TMP_ID").ToString

        Load_COM()
        Loaddata()

        ISbuSy = False
        Timer_Backup.Enabled = True
        TextBoxX1.Focus()

        ' custt is loaded after Loaddata and is separate from the customer query in Auto_Backup.
        custt = connect("SELECT * FROM CUSTOMER")
        chk_อย่างง่าย()

        ' Any login other than "เจ้ามือ" fixes TextBoxX1 to that person's code, disables it, moves
        ' focus to TextBoxX2, and then calls LOADแผ่นลูกค้า.
        If รหัสบุคคลแสดง <> "เจ้ามือ" Then
            TextBoxX1.Text = รหัสบุคคลแสดง
            รหัสบุคคล = รหัสบุคคลแสดง
            TextBoxX2.Focus()
            TextBoxX1.Enabled = False

            ยายไปบคคลอนToolStripMenuItem.Enabled = False
            LOADแผ่นลูกค้า()
        End If
        If program_login_mode <> "คนละชื่อ" Then
            เปลยนชอเบอรโทรToolStripMenuItem.Enabled = False
        End If

        CHK_S()
        load_กรอกอย่าง่าย()
        lastload = Date.Now
        Timer4.Enabled = True
        Timer_CHK_SERVER.Enabled = True
        ' The timers start last, after data and settings are loaded; TimerShowSum fires every
        ' delayKey milliseconds.
        TimerShowSum.Interval = delayKey
        TimerShowSum.Enabled = True
        TimerISError.Enabled = True
        TimerLoadCOm.Enabled = True
        Timerเลขปิด.Enabled = True
        If ISPremium Then
            ' For premium users, PanelEx4 moves to the top-left corner and grows 82 pixels taller.
            PanelEx4.Location = New Point(0, 0)
            PanelEx4.Size = New Size(PanelEx4.Width, PanelEx4.Height + 82)
        End If
    End Sub
End Class
