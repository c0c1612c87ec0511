' Prepares the Laos lottery entry form when it opens. It checks the main machine name, sets up
' grid columns and colour styles, and reads blocking limits, display flags and a multiplier from
' the first rows of two tables. It then loads combo data, grid data and the customer table, and
' chooses how spoken sounds are played: a background thread, an embedded media player, or
' preloaded SoundPlayer objects. It finishes by applying a preset person code, disabling
' admin-only controls and starting the timers. ISbuSy stays True while the data loads.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Media
Partial Public Class FrmLottoSP4_LAOS

    Inherits DevComponents.DotNetBar.Office2007Form



    ''' <summary>
    ''' The steps run once, in order, and later steps rely on fields set by earlier ones, so
    ''' reordering them can change behaviour.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, _
           ByVal e As System.EventArgs) Handles MyBase.Load
        ' The five LAO_PRICE values are cleared first, so price data from an earlier opening of
        ' the form is dropped before anything reloads.
        LAO_PRICE4ตรง = Nothing
        LAO_PRICE3ตรง = Nothing
        LAO_PRICE2หน้า = Nothing
        LAO_PRICE2หลัง = Nothing
        LAO_PRICE3โต๊ด = Nothing


        lastload = Date.Now

        ' An empty main machine name stops the form before any database read. Exit Sub is needed
        ' because Me.Close does not end this handler, so the rest would still run.
        If ชื่อเครื่องหลัก = "" Then
            MessageBox.Show("กรุณาบันทึกชื่อเครื่องหลัก ที่หน้าตั้งค่า", "การใช้โปรแกรม", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
            Exit Sub
        End If
        load_เสียง2020()

        ' Column 0 is 30 wide when ShowRows_laos is set; otherwise it shrinks to 5 and stays
        ' almost hidden.
        If ShowRows_laos = True Then
            Me.DG.Cols.Item(0).Width = 30
        Else
            Me.DG.Cols.Item(0).Width = 5
        End If
        COUNT_BACKUP = 0
        COUNT_KEY = 0
        lastkey = Date.Now

        Me.com_use.Text = ชื่อเครื่องหลัก
        ' Column 7 is shown at width 40 only when ปุ่มแทรกแถว is set; width 0 hides it.
        If ปุ่มแทรกแถว = True Then
            Me.DG.Cols.Item(7).Width = 40

        Else
            Me.DG.Cols.Item(7).Width = 0

        End If

        If IS_SERVER = True Then


        End If

        ' ISbuSy marks the loading span and is cleared only after Loaddata returns.
        ISbuSy = True
        IS_SHOW_NEW = False
        loadcust()
        Call load_ลาว_เลข1()
        Label39.Text = "สมชาย"
        If ISTrial = False Then
            Label39.Text = "SAMPLE-"
        End If

        ' Each style is registered under its name. UP, DOWN, TOD and GROUP get strong colours. A
        ' second set, named by appending a space and "ไม่ SELECT", gets paler versions of the same
        ' hues.
        Dim sTyle As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(UP)
        sTyle.BackColor = Color.Yellow

        Dim sTyle2 As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(DOWN)
        sTyle2.BackColor = Color.LightGreen

        Dim sTyleSTOD As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(TOD)
        sTyleSTOD.BackColor = Color.LightPink

        Dim sTyleGROUP As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(GROUP)
        sTyleGROUP.BackColor = Color.Blue
        sTyleGROUP.ForeColor = Color.White


        Dim sTyle1ไม่SELECT As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(UP & " " & "ไม่ SELECT")
        sTyle1ไม่SELECT.BackColor = Color.FromArgb(255, 255, 180)

        Dim sTyleงดไม่SELECT As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(DOWN & " " & "ไม่ SELECT")
        sTyleงดไม่SELECT.BackColor = Color.FromArgb(200, 255, 200)

        Dim sTyleSTODไม่SELECT As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(TOD & " " & "ไม่ SELECT")
        sTyleSTODไม่SELECT.BackColor = Color.FromArgb(255, 200, 255)

        Dim sTyleGROUPไม่SELECT As C1.Win.C1FlexGrid.CellStyle = DG.Styles.Add(GROUP & " " & "ไม่ SELECT")
        sTyleGROUPไม่SELECT.BackColor = Color.FromArgb(200, 255, 255)


        ' OwnerDraw makes the grid raise its owner-draw cell event, where these named styles can
        ' be applied per cell.
        Me.DG.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
        If MODE = "" Then


        End If

        Dim tbl As DataSet
        ' Only the first row of limitcountnumber1 is read, so the table must hold at least one
        ' row; if it is empty, Rows(0) throws.
        tbl = connect("select * from limitcountnumber1")

        Block2UP = tbl.Tables(0).Rows(0)("Block2UP")
        Block3UP = tbl.Tables(0).Rows(0)("Block3UP")
        Block2down = tbl.Tables(0).Rows(0)("Block2down")
        Block3down = tbl.Tables(0).Rows(0)("Block3down")
        Block2tod = tbl.Tables(0).Rows(0)("Block2tod")
        Block3tod = tbl.Tables(0).Rows(0)("Block3tod")
        BlockRunUp = tbl.Tables(0).Rows(0)("BlockRunUp")
        BlockRunDown = tbl.Tables(0).Rows(0)("BlockRunDown")

        ART_GROUP = tbl.Tables(0).Rows(0)("ART_GROUP")
        SUMTOD = tbl.Tables(0).Rows(0)("SUMTOD")
        ' SHOW_GROUP_NUMBER_LAOS is always set to True here, whatever that row holds.
        SHOW_GROUP_NUMBER_LAOS = True
        SHOW_COLOR = tbl.Tables(0).Rows(0)("SHOW_COLOR")
        TMP_ID = tbl.Tables(0).Rows(0)("id").ToString


        Dim tbl23 As DataSet
        tbl23 = connect("select * from setrate3")

        ' If setrate3 is empty, ตัวคูณ keeps the value it already had; otherwise it takes Val1
        ' from the first row.
        If tbl23.Tables(0).Rows.Count = 0 Then

        Else
            ตัวคูณ = tbl23.Tables(0).Rows(0)("Val1")

        End If


        ' Timer_Backup is enabled only after Load_COM and Loaddata have finished.
        Call Load_COM()
        Call Loaddata()
        ISbuSy = False
        Timer_Backup.Enabled = True
        TextBoxX1.Focus()


        Dim q As String
        q = "select * from ลูกค้า "
        ' custt holds the whole customer table and is loaded after the grid data.
        custt = connect(q)


        load_กรอกอย่าง่าย()

        ' With a sound thread, a button that already reads "ปิดเสียง" only sets StopThread.
        ' USE_SOUND_NO "1" starts ProcessThreadSoundNEW5 and "2" embeds a media player. Otherwise
        ' USE_SOUND_PROCESS chooses ProcessThreadSoundNEW or ProcessThreadSoundNEW3.
        If USE_SOUND_THREAD = True Then

            If ButtonSound.Text = "ปิดเสียง" Then


                StopThread = True


            ElseIf Trim(USE_SOUND_NO) = "1" Then


                ' Any earlier thread in ts is aborted before a new one is made. The empty Catch
                ' absorbs the error when ts is Nothing or has already stopped.
                Try
                    ts.Abort()
                Catch ex As Exception

                End Try
                StopThread = False

                ts = New System.Threading.Thread( _
                New System.Threading.ThreadStart(AddressOf ProcessThreadSoundNEW5))

                ' As a background thread it does not keep the process alive after the application
                ' exits.
                ts.IsBackground = True

                ' tcs and StopThread are reset before Start, so the new thread begins with its
                ' flags cleared.
                tcs = False
                ts.Start()

            ElseIf Trim(USE_SOUND_NO) = "2" Then

                ' The panel is cleared first so that Controls.Item(0) below returns the newly
                ' added player.
                PanelAudio.Controls.Clear()
                Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTestSound))
                Dim _WindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()

                _WindowsMediaPlayer1.PlayStateChange = True
                _WindowsMediaPlayer1.Location = New System.Drawing.Point(0, 0)
                _WindowsMediaPlayer1.Name = "WindowsMediaPlayer1"
                ' The player's saved control state comes from FormTestSound's resources under the
                ' key WindowsMediaPlayer1.OcxState.
                _WindowsMediaPlayer1.OcxState = CType(resources.GetObject("WindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
                _WindowsMediaPlayer1.Size = New System.Drawing.Size(PanelAudio.Width, PanelAudio.Height)
                _WindowsMediaPlayer1.Anchor = AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Top

                PanelAudio.Controls.Add(_WindowsMediaPlayer1)
                Dim myp As AxWMPLib.AxWindowsMediaPlayer
                myp = PanelAudio.Controls.Item(0)
                ' The volume is set on the control fetched back from the panel, after it has been
                ' added.
                myp.settings.volume = 100

            ElseIf USE_SOUND_PROCESS = False Then

                Try
                    ts.Abort()
                Catch ex As Exception

                End Try
                StopThread = False

                ts = New System.Threading.Thread( _
                New System.Threading.ThreadStart(AddressOf ProcessThreadSoundNEW))

                ts.IsBackground = True

                tcs = False
                ts.Start()
            Else
                Try
                    ts.Abort()
                Catch ex As Exception

                End Try
                StopThread = False

                ts = New System.Threading.Thread( _
                New System.Threading.ThreadStart(AddressOf ProcessThreadSoundNEW3))

                ts.IsBackground = True

                tcs = False
                ts.Start()
            End If
        Else

            ' Without a sound thread, option "2" gets the same embedded player, and any other
            ' option preloads SoundPlayer objects.
            If Trim(USE_SOUND_NO) = "2" Then

                PanelAudio.Controls.Clear()
                Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FormTestSound))
                Dim _WindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()

                _WindowsMediaPlayer1.PlayStateChange = True
                _WindowsMediaPlayer1.Location = New System.Drawing.Point(0, 0)
                _WindowsMediaPlayer1.Name = "WindowsMediaPlayer1"
                _WindowsMediaPlayer1.OcxState = CType(resources.GetObject("WindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
                _WindowsMediaPlayer1.Size = New System.Drawing.Size(PanelAudio.Width, PanelAudio.Height)
                _WindowsMediaPlayer1.Anchor = AnchorStyles.Right Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Top

                PanelAudio.Controls.Add(_WindowsMediaPlayer1)
                Dim myp As AxWMPLib.AxWindowsMediaPlayer
                myp = PanelAudio.Controls.Item(0)
                myp.settings.volume = 100
            Else
                ' Each clip gets its own SoundPlayer, and some fields share a resource: llang
                ' backs three players and ttod backs two.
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
                ' Load reads each clip synchronously now, so later playback does not wait for
                ' loading.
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


        ' A preset person code other than "0" fills TextBoxX1 and locks it. It also disables the
        ' move menu item, moves focus to TextBoxX2 and loads that person's sheet through
        ' LOADแผ่นลูกค้า.
        If รหัสบุคคลแสดง <> "0" Then
            Me.TextBoxX1.Text = รหัสบุคคลแสดง
            รหัสบุคคล = รหัสบุคคลแสดง
            Me.TextBoxX2.Focus()
            Me.TextBoxX1.Enabled = False
            ยายไปบคคลอนToolStripMenuItem.Enabled = False
            Call LOADแผ่นลูกค้า()
        End If

        ' Logins other than ADMIN lose this menu item here and the com_use selector further down.
        If program_login_mode <> "ADMIN" Then
            เปลยนชอเบอรโทรToolStripMenuItem.Enabled = False
        End If

        CHK_S()
        ' ButtonSet1Only's caption and icon follow USE_LAOS_1.
        If USE_LAOS_1 = True Then
            Me.ButtonSet1Only.Text = "เฉพาะชุด"
            Me.ButtonSet1Only.Image = My.Resources.gem_okay
        Else
            Me.ButtonSet1Only.Text = "ทุกชุด"
            Me.ButtonSet1Only.Image = My.Resources.gem_remove
        End If

        ' The timers start last, after the data and sound setup. TimerShowSum uses delayKey as its
        ' interval in milliseconds, and a value below 1 makes the setter throw.
        Timer4.Enabled = True
        Timer_CHK_SERVER.Enabled = True
        Me.TimerShowSum.Interval = delayKey
        Me.TimerShowSum.Enabled = True
        Timerโปรแกรมหลุด.Enabled = True
        If program_login_mode <> "ADMIN" Then
            com_use.Enabled = False

        End If

    End Sub
End Class
