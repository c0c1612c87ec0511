' Prepares the sale form when it opens and sets shared globals, grid styles, sound playback and
' timers that the rest of the form relies on. It translates captions for English users, shows or
' hides the 4/5-tod controls and STAMP-only controls, and closes the form early if ชื่อเครื่องหลัก
' is empty or the first setg_user row cannot be read. It then loads customers and data while
' ISbuSy is True. Next it chooses one of several sound setups from USE_SOUND_THREAD, USE_SOUND_NO
' and USE_SOUND_PROCESS. Timers are enabled only at the end, so an early exit skips them.
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports C1.Win.C1FlexGrid
Imports System.Math
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The order of steps matters. UP must be set before the grid styles named after it are added,
    ''' and the setg_user read must succeed before ART_GROUP and the other settings are taken from
    ''' its first row. Sound setup and timers run only after customer and data loading has finished.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only the exact value "ENG" switches captions; any other lang keeps the designer texts.
        ' The column indexes used here assume at least three columns in ListView1, L1 and L2 and
        ' two in ListView2.
        If lang = "ENG" Then
            Me.Text = "Sale ENG"
            เมนToolStripMenuItem.Text = "Menu"
            เครองทใชงานอยToolStripMenuItem1.Text = "Change PC"
            คลกเพอเปลยนเครองToolStripMenuItem.Text = "Logout"
            LabelX1.Text = "CODE"
            LabelX2.Text = "Name"
            LabelX10.Text = "Total"
            LabelX11.Text = "Manual total"
            ListView1.Columns(0).Text = "Content"
            ListView1.Columns(1).Text = "Name"
            ListView1.Columns(2).Text = "amount"
            ListView2.Columns(0).Text = "number"
            ListView2.Columns(1).Text = "price"
            ButtonX1.Text = "Save"
            ButtonX5.Text = "Batch regis"
            Label37.Text = "Key Closing number"
            Label48.Text = "Key S-Bet"
            ButtonX7.Text = "Check"
            LabelX15.Text = "Content"
            LabelX17.Text = "Name"
            LabelX19.Text = "amount type"
            PanelEx3.Text = "Simple Sale"
            LabelX14.Text = "Other members"
            ButtonX6.Text = "Other Change Members"
            Label2.Text = "price"
            Label32.Text = "Order number"
            Label46.Text = "Terminal"
            Label15.Text = "Total"


            Label3.Text = "UP break"
            Label4.Text = "DOWN break"
            Label5.Text = "TOD break"
            Label6.Text = "Unique"
            Label7.Text = "Delayed"
            Label8.Text = "Controlled"

            Label9.Text = "UP Limit"
            Label10.Text = "DOWN Limit"
            Label11.Text = "TOD Limit"
            Label12.Text = "Unique Limit"
            Label13.Text = "Delayed Limit"
            Label40.Text = "Controlled Limit"

            Label14.Text = "Total"
            L1.Columns(0).Text = "Buy numbers"
            L1.Columns(1).Text = "Banker"
            L1.Columns(2).Text = "price"
            L2.Columns(0).Text = "Buy numbers"
            L2.Columns(1).Text = "Banker"
            L2.Columns(2).Text = "price"

            CheckBox2.Text = "Delete all customers without sales"

            Label16.Text = "Content"
            Label18.Text = "PL"
            Label19.Text = "buy Numbers"
            Label20.Text = "Amount"
            Label21.Text = "Total Pay"
            Label22.Text = "Remaining Upper  :"
            Label23.Text = "Pay Amount"
            Label24.Text = "Remaining"
            Label25.Text = "Total number of shares"
            Label34.Text = "Lists"
            Label41.Text = "Deduction"
            Label26.Text = "Total Share type"
            Label36.Text = "UP break"
            Label38.Text = "lowdown break"
            Label43.Text = "Unique"
            Label44.Text = "Delayed"
            Label45.Text = "Controlled"
            Labelshowkey.Text = "string contains"
            Labelshowun.Text = "string exclusion"
            ButtonX9.Text = "Check"

            ButtonX10.Text = "Runedge"

            ButtonPrintSlip.Text = "Print Slip"

            ' Only DG columns 1, 3, 5 and 6 are renamed; the other grid columns keep their
            ' existing captions.
            DG.Cols(1).Caption = "Content"
            DG.Cols(3).Caption = "amount"
            DG.Cols(5).Caption = "amount"
            DG.Cols(6).Caption = "Total amount"
        End If

        ' PanelEx2 shrinks by 50 px while Panel1 grows by 50 and moves up by 50, so Panel1's
        ' bottom edge stays put and room opens for the 4/5-tod controls. For example, Panel1 at
        ' Y=300 with height 200 becomes Y=250 with height 250, and its bottom stays at 500.
        If ใช้ระบบ45โต๊ด = True Then
            PanelEx2.Height -= 50
            Panel1.Height += 50
            Panel1.Location = New Point(Panel1.Location.X, Panel1.Location.Y - 50)
            ButtonF10.Visible = True
            LabelF10.Visible = True
            ButtonF11.Visible = True
            LabelF11.Visible = True
            Label52.Visible = True
            L4tod_p.Visible = True
            L4tod_c.Visible = True
            L4tod.Visible = True
            Label55.Visible = True
            L5tod_p.Visible = True
            L5tod_c.Visible = True
            L5tod.Visible = True

            ' The 45-tod message label appears only in STAMP mode, even when the 45-tod system is
            ' on.
            If program_login_mode = "STAMP" Then
                Label_msg_45T.Visible = True
            Else
                Label_msg_45T.Visible = False
            End If
        Else
            ' Every control is hidden explicitly here so the form does not depend on its designer
            ' visibility settings.
            ButtonF10.Visible = False
            LabelF10.Visible = False
            ButtonF11.Visible = False
            LabelF11.Visible = False
            Label52.Visible = False
            L4tod_p.Visible = False
            L4tod_c.Visible = False
            L4tod.Visible = False
            Label55.Visible = False
            L5tod_p.Visible = False
            L5tod_c.Visible = False
            L5tod.Visible = False
            Label_msg_45T.Visible = False
        End If
        Art_Count = 0
        load_เสียง2020()
        ' Refreshing customers is allowed only in STAMP mode.
        If program_login_mode <> "STAMP" Then
            ButtonRefreshCust.Enabled = False
        Else
            ButtonRefreshCust.Enabled = True
        End If
        If Screen.PrimaryScreen.Bounds.Height <= 768 Then

        End If
        loadเลขปิด()

        ' A hand cursor marks PictureBox1 and Labelonline as clickable on a server machine, or on
        ' a client whose main-form IP label contains one fixed address while in STAMP mode.
        ' Because And is used, both conditions are always evaluated.
        If ISSERVERRRR = True Then
            PictureBox1.Cursor = Cursors.Hand
            Labelonline.Cursor = Cursors.Hand
        Else
            If frmMain1.Label_IP_MAIN.Text.ToLower.IndexOf("192.168.1.222") <> -1 And program_login_mode = "STAMP" Then
                PictureBox1.Cursor = Cursors.Hand
                Labelonline.Cursor = Cursors.Hand
            Else
                PictureBox1.Cursor = Cursors.Default
                Labelonline.Cursor = Cursors.Default
            End If
        End If

        ' The MySQL error flag is reset before this load's queries run, so an earlier error is not
        ' carried into them.
        MYSQL.IS_ERROR = False
        ' With no main machine name set, the form reports the error and closes before any grid
        ' setup, data load or timer start.
        If ชื่อเครื่องหลัก = "" Then

            MessageBox.Show("กรุณากำหนด ชื่อเครื่องหลัก ให้กับเครื่องนี้ ก่อนใช้งาน", "Lotto Analyze", MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        Dim Dtx As DataSet

        ' The text put in UP also names a DG cell style below, so whichever branch runs here
        ' decides that style's name.
        If ระบบบนไม่เอาตัวล่าง Then
            UP = "ตัวบน"
            FormChangeGroup.ButtonUP.Text = "เข้าว่าง(เต็ม2บน)"
        Else
            UP = "บน"
            FormChangeGroup.ButtonUP.Text = "ว่าง(เต็ม)"
        End If

        ' The first DG column's width depends on ShowRows: 30 px when it is set, otherwise 5 px.
        If ShowRows Then
            DG.Cols(0).Width = 30
        Else
            DG.Cols(0).Width = 5
        End If
        COUNT_BACKUP = 0
        COUNT_KEY = 0


        lastkey = Date.Now

        com_use.Text = ชื่อเครื่องหลัก

        ' Column 7 is shown at 40 px only when ปุ่มแทรกแถว is on; a width of 0 hides it.
        If ปุ่มแทรกแถว Then
            DG.Cols(7).Width = 40
        Else
            DG.Cols(7).Width = 0
        End If

        ' ISbuSy stays True through loadcust, ReadMonitorRealtime, setShowPrice, ramrefresh,
        ' Load_COM and Loaddata, and is cleared once Loaddata returns.
        ISbuSy = True 'อาจเป็นเพราะตัวไหนหว
        IS_SHOW_NEW = False

        loadcust()

        ReadMonitorRealtime()
        setShowPrice()

        ' STAMP mode shows Button18, Button20, Label36 and Label38, but the ISPremium check below
        ' hides them again, so premium overrides STAMP.
        If program_login_mode = "STAMP" Then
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


        If ISPremium Then
            Button18.Visible = False
            Button20.Visible = False
            Label36.Visible = False
            Label38.Visible = False

        End If

        ' Each style is named after its type string (UP, DOWN, TOD, GROUP). Each type also gets a
        ' paler variant whose name adds the suffix แถบ, for example UP & "แถบ".
        Dim sty As CellStyle = DG.Styles.Add(UP)
        sty.BackColor = Color.Yellow

        Dim styDown As CellStyle = DG.Styles.Add(DOWN)
        styDown.BackColor = Color.LightGreen

        Dim styTod As CellStyle = DG.Styles.Add(TOD)
        styTod.BackColor = Color.LightPink

        Dim styGroup As CellStyle = DG.Styles.Add(GROUP)
        styGroup.BackColor = Color.Blue
        styGroup.ForeColor = Color.White

        Dim stySelectEdit As CellStyle = DG.Styles.Add(UP & "แถบ")
        stySelectEdit.BackColor = Color.FromArgb(255, 255, 180)

        Dim styDownEdit As CellStyle = DG.Styles.Add(DOWN & "แถบ")
        styDownEdit.BackColor = Color.FromArgb(200, 255, 200)

        Dim styTodEdit As CellStyle = DG.Styles.Add(TOD & "แถบ")
        styTodEdit.BackColor = Color.FromArgb(255, 200, 255)

        Dim styGroupEdit As CellStyle = DG.Styles.Add(GROUP & "แถบ")
        styGroupEdit.BackColor = Color.FromArgb(200, 255, 255)

        ' OwnerDraw makes the grid raise its OwnerDrawCell event for each cell, so painting can be
        ' adjusted by a handler on top of these styles.
        DG.DrawMode = DrawModeEnum.OwnerDraw

        If MODE = "" Then
        End If


        ' Only row 0 of setg_user is used. If no row comes back, or a column is missing or fails
        ' to convert, the Catch shows the re-login message and closes the form.
        Dtx = connect("SELECT * FROM setg_user")
        Try
            Block2UP = Dtx.Tables(0).Rows(0).Item("defaultไม่รับ2บ")
            Block3UP = Dtx.Tables(0).Rows(0).Item("defaultไม่รับ3บ")

            Block2down = Dtx.Tables(0).Rows(0).Item("defaultไม่รับ2ล")
            Block3down = Dtx.Tables(0).Rows(0).Item("defaultไม่รับ3ล")

            Block2tod = Dtx.Tables(0).Rows(0).Item("defaultไม่รับ2ต")
            Block3tod = Dtx.Tables(0).Rows(0).Item("defaultไม่รับ3ต")

            BlockRunUp = Dtx.Tables(0).Rows(0).Item("defaultรับวิ่งบน")
            BlockRunDown = Dtx.Tables(0).Rows(0).Item("defaultรับวิ่งล่าง")
        Catch ex As Exception
            MessageBox.Show("พบปัญหา กรุณา Login ใหม่", "Lotto Analyze", MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End Try

        ' These reads run only after the Try above has succeeded, so row 0 is known to exist.
        ART_GROUP = Dtx.Tables(0).Rows(0).Item("ART_GROUP")
        SUMTOD = Dtx.Tables(0).Rows(0).Item("DOWN")
        SHOW_GROUP_NUMBER = Dtx.Tables(0).Rows(0).Item("showgroupnum")
        SHOW_COLOR = Dtx.Tables(0).Rows(0).Item("colornumshow")

        ' The row's ID is kept as text in TMP_ID.
        TMP_ID = Dtx.Tables(0).Rows(0).Item("ID").ToString


        ramrefresh()

        Load_COM()
        Loaddata()

        ISbuSy = False
        TextBoxX1.Focus()
        ' custt holds the whole customer table, read after the main data load.
        custt = connect("SELECT * FROM customer ")
        chk_อย่างง่าย()
        load_กรอกอย่าง่าย()


        ' With the sound thread enabled, the ButtonSound text ปิดเสียง only sets StopThread and
        ' starts nothing. Otherwise the trimmed USE_SOUND_NO picks the worker: "2.7" uses
        ' ProcessThreadSoundNEW5 and "4.0" embeds a media player. Any other value runs
        ' ProcessThreadSoundNEW3 when USE_SOUND_PROCESS is set, or ProcessThreadSoundNEW when it
        ' is not.
        If USE_SOUND_THREAD Then
            If ButtonSound.Text = "ปิดเสียง" Then
                StopThread = True
            Else
                If Trim(USE_SOUND_NO) = "2.7" Then
                    ' Any earlier sound thread is aborted first. Errors are ignored, for example
                    ' when ts was never created, so only the new thread is held in ts.
                    Try
                        ts.Abort()
                    Catch ex As Exception
                    End Try

                    StopThread = False
                    ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW5)
                    ' A background thread does not keep the process alive after the foreground
                    ' threads end; tcs is cleared before Start so the new thread begins from a
                    ' reset flag.
                    ts.IsBackground = True
                    tcs = False
                    ts.Start()

                ElseIf Trim(USE_SOUND_NO) = "4.0" Then

                    ' The panel is cleared first so the new player becomes Controls(0), which the
                    ' cast two lines below relies on. Its OcxState comes from FormTestSound's
                    ' resources, and its volume is set to the maximum of 100.
                    PanelAudio.Controls.Clear()
                    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTestSound))
                    Dim wmDing As Object = New AxWMPLib.AxWindowsMediaPlayer
                    wmDing.Enabled = True
                    wmDing.Location = New System.Drawing.Point(0, 0)
                    wmDing.Name = "wmMP3"
                    wmDing.OcxState = CType(resources.GetObject("wmMP3.OcxState"), System.Windows.Forms.AxHost.State)
                    wmDing.Size = New System.Drawing.Size(PanelAudio.Width, PanelAudio.Height)
                    wmDing.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top
                    PanelAudio.Controls.Add(wmDing)
                    Dim wmp As AxWMPLib.AxWindowsMediaPlayer = CType(PanelAudio.Controls(0), AxWMPLib.AxWindowsMediaPlayer)
                    wmp.Settings.volume = 100

                ElseIf Not USE_SOUND_PROCESS Then

                    Try
                        ts.Abort()
                    Catch ex As Exception
                    End Try

                    StopThread = False
                    ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW)
                    ts.IsBackground = True
                    tcs = False
                    ts.Start()

                Else

                    Try
                        ts.Abort()
                    Catch ex As Exception
                    End Try

                    StopThread = False
                    ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW3)
                    ts.IsBackground = True
                    tcs = False
                    ts.Start()

                End If
            End If
        Else


            ' Without the sound thread, "4.0" builds the same embedded player. Any other value
            ' preloads one SoundPlayer per resource instead.
            If Trim(USE_SOUND_NO) = "4.0" Then

                PanelAudio.Controls.Clear()
                Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTestSound))
                Dim wmDing As Object = New AxWMPLib.AxWindowsMediaPlayer
                wmDing.Enabled = True
                wmDing.Location = New System.Drawing.Point(0, 0)
                wmDing.Name = "wmMP3"
                wmDing.OcxState = CType(resources.GetObject("wmMP3.OcxState"), System.Windows.Forms.AxHost.State)
                wmDing.Size = New System.Drawing.Size(PanelAudio.Width, PanelAudio.Height)
                wmDing.Anchor = AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top

                PanelAudio.Controls.Add(wmDing)
                Dim wmp As AxWMPLib.AxWindowsMediaPlayer = CType(PanelAudio.Controls(0), AxWMPLib.AxWindowsMediaPlayer)

                wmp.Settings.volume = 100
            Else

                ' Several players share a resource: KUNLANG, LANG and 3LANG all use llang, while
                ' TOD and 3TOD both use ttod.
                NoTread_Sound0 = New System.Media.SoundPlayer(My.Resources._0)
                NoTread_Sound1 = New System.Media.SoundPlayer(My.Resources._1)
                NoTread_Sound2 = New System.Media.SoundPlayer(My.Resources._2)
                NoTread_Sound3 = New System.Media.SoundPlayer(My.Resources._3)
                NoTread_Sound4 = New System.Media.SoundPlayer(My.Resources._4)
                NoTread_Sound5 = New System.Media.SoundPlayer(My.Resources._5)
                NoTread_Sound6 = New System.Media.SoundPlayer(My.Resources._6)
                NoTread_Sound7 = New System.Media.SoundPlayer(My.Resources._7)
                NoTread_Sound8 = New System.Media.SoundPlayer(My.Resources._8)
                NoTread_Sound9 = New System.Media.SoundPlayer(My.Resources._9)
                NoTread_SoundHan = New System.Media.SoundPlayer(My.Resources.han)
                NoTread_SoundJUD = New System.Media.SoundPlayer(My.Resources.jud)
                NoTread_SoundKUNLANG = New System.Media.SoundPlayer(My.Resources.llang)
                NoTread_SoundKAB = New System.Media.SoundPlayer(My.Resources.kab)
                NoTread_Sound3TOD = New System.Media.SoundPlayer(My.Resources.ttod)
                NoTread_Soundtaokub = New System.Media.SoundPlayer(My.Resources.taokub)
                NoTread_SoundBON = New System.Media.SoundPlayer(My.Resources.bon)
                NoTread_SoundLANG = New System.Media.SoundPlayer(My.Resources.llang)
                NoTread_SoundTOD = New System.Media.SoundPlayer(My.Resources.ttod)
                NoTread_SoundSUD = New System.Media.SoundPlayer(My.Resources.laksud)
                NoTread_Sound3LANG = New System.Media.SoundPlayer(My.Resources.llang)
                NoTread_SoundPEOPLE = New System.Media.SoundPlayer(My.Resources.people)
                NoTread_SoundPAGE = New System.Media.SoundPlayer(My.Resources.page)

                ' Load reads each sound into memory now, so the first playback does not have to
                ' wait for loading.
                NoTread_Sound0.Load()
                NoTread_Sound1.Load()
                NoTread_Sound2.Load()
                NoTread_Sound3.Load()
                NoTread_Sound4.Load()
                NoTread_Sound5.Load()
                NoTread_Sound6.Load()
                NoTread_Sound7.Load()
                NoTread_Sound8.Load()
                NoTread_Sound9.Load()
                NoTread_SoundHan.Load()
                NoTread_SoundJUD.Load()
                NoTread_SoundKUNLANG.Load()
                NoTread_SoundKAB.Load()
                NoTread_Sound3TOD.Load()
                NoTread_Soundtaokub.Load()
                NoTread_SoundBON.Load()
                NoTread_SoundLANG.Load()
                NoTread_SoundTOD.Load()
                NoTread_SoundSUD.Load()
                NoTread_Sound3LANG.Load()
                NoTread_SoundPEOPLE.Load()
                NoTread_SoundPAGE.Load()

            End If
        End If
        ' A non-empty รหัสบุคคลแสดง opens the form on that customer. The code is filled in,
        ' checkชื่อ runs, and focus moves to TextBoxX2. The code box and the move menu are
        ' disabled so the customer cannot be changed here, and then LOADแผ่นลูกค้า runs.
        If รหัสบุคคลแสดง <> "" Then
            TextBoxX1.Text = รหัสบุคคลแสดง
            รหัสบุคคล = รหัสบุคคลแสดง
            checkชื่อ()
            TextBoxX2.Focus()
            TextBoxX1.Enabled = False
            ยายไปบคคลอนToolStripMenuItem.Enabled = False
            LOADแผ่นลูกค้า()
        End If
        If program_login_mode <> "STAMP" Then
            เปลยนชอเบอรโทรToolStripMenuItem.Enabled = False
        End If

        CHK_S()
        ' lastload records when loading finished, just before the timers start.
        lastload = Date.Now
        Timerขยายหน้าจอ.Enabled = True
        Timer_CHK_SERVER.Enabled = True
        ' The interval follows the key delay: with delayKey = 300 the timer fires every 392 ms.
        TimerShowSum.Interval = delayKey + 92

        TimerShowSum.Enabled = True 'ห้ามปรับ จะผูกกับโปรแกรม
        TimerISError.Enabled = True
        Timerเลขปิด.Enabled = True
        TimerArt.Enabled = True
        Timerโปรแกรมหลุด.Enabled = True
        Timerเวลา.Enabled = True

        ' The online timer is enabled before Setonline runs.
        Timeronline.Enabled = True
        Setonline()


        ' Outside STAMP mode, com_use still shows the machine name set earlier but cannot be
        ' edited.
        If program_login_mode <> "STAMP" Then
            com_use.Enabled = False
        End If

    End Sub
End Class
