' Event handlers for the FrmLottoSP4 form. The main entry path takes numbers chosen in the
' FrmSP_วินเลข dialog, writes each one into a row of the DG grid, sends it to the database as an
' insert through connect, and also adds it to the local DataInDB table. Toolbar handlers switch
' sound, the grouping button, row-number width and a side-panel layout, and most of them restart
' TimerGoTORows. The text of ButtonSound is shared state: it sets USE_SSSSOOUND and stops
' TimerArt's blinking. Timerโปรแกรมหลุด takes a backup of the local table once MSSQL.DataError is
' set.
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports Microsoft.Win32

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form







    Private Sub ButtonX10_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Entry is blocked while Server_STATUS is "0", unless program_login_mode is "1". Both
        ' sides of the And are always evaluated.
        If (Server_STATUS = CStr(0) And program_login_mode <> CStr(1)) Then
            MessageBox.Show("ไม่สามารถคีย์เข้าได้ เนื่องจากเซิฟเวอร์ ปิดระบบ", "SyriRen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            ' Both limit checks sit inside a Try with an empty Catch. If LTOTAL.Text or any
            ' counter fails CDec, the checks are skipped and entry carries on.
            If (CDec(LTOTAL.Text) >= 50000 And ISTrial = True) Then
                MessageBox.Show("ไม่สามารถคีย์เข้าได้ เนื่องจากยอดโพยเกินกำหนด", "SyriRen", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The eight per-type counters are added together and compared with ยอดlimit. For
            ' example, counters summing to 1000 with ยอดlimit 1000 refuse entry, because the test
            ' is >=.
            If (CDec(LrunUp_cT) + CDec(LrunDown_cT) + CDec(L2up_cT) + CDec(L3up_cT) + CDec(L2down_cT) + CDec(L3down_cT) + CDec(L2tod_cT) + CDec(L3tod_cT)) >= ยอดlimit Then
                MessageBox.Show("เกินจำนวนโพยที่ " & รหัสบุคคล & " ยอด ซื้อได้ เท่ากับ :" & ยอดlimit, "SyriRen", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        ' Entry needs a person code, a sheet, and Label1 containing either "ฉ" or "อ". Otherwise
        ' the user is told to log on and pick a market first.
        If รหัสบุคคล = "" Then
            TextBoxX1.Focus()
            MessageBox.Show("ไม่พบรหัส คิวบุคคล", "SyriRen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf แผ่นที่ = "" Then
            TextBoxX2.Focus()
            MessageBox.Show("ไม่พบแผ่นที่", "SyriRen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        ElseIf (Label1.Text.IndexOf("ฉ") <> -1 Or Label1.Text.IndexOf("อ") <> -1) Then 'อ่าง
            '--------------- เลขวง
        Else
            MessageBox.Show("คุณต้อง  Logon  เลือกตลาด ก่อนใช้งาน  ฟังก์ชั่นนี้", "SyriRen", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The dialog is modal, so ReturnNNNN is read only after it closes. Every returned number
        ' is keyed with the same amount from the dialog's TextBox3.
        FrmSP_วินเลข.ShowDialog()
        If Not FrmSP_วินเลข.ReturnNNNN.Count = 0 Then
            Application.DoEvents()
            Dim C As Integer
            Dim nnn, bbb As Object
            Dim ถอด As String
            For C = 0 To FrmSP_วินเลข.ReturnNNNN.Count - 1
                ' This finds the first row whose column 1 is empty. The row added below is a
                ' separate new row, and the values go into the row found here. If no empty row
                ' exists, they go into the row just added.
                Dim ROWS As Integer = 0
                ' Row 0 is never scanned, so ROWS = 0 can safely mean that no empty row was found.
                For xRow = 1 To DG.Rows.Count - 1
                    If DG(xRow, 1) = "" Then
                        ROWS = xRow
                        Exit For
                    End If
                Next
                nnn = FrmSP_วินเลข.ReturnNNNN(C)
                bbb = FrmSP_วินเลข.TextBox3.Text
                PanelEx4.Text = "กำลังคีย์เลข  " & nnn & " ยอด  :" & bbb
                DG.Rows.Add()
                If ROWS = 0 Then ROWS = DG.Rows.Count - 1
                DG.Item(ROWS, 1) = nnn
                DG.Item(ROWS, 2) = "="
                DG.Item(ROWS, 3) = bbb
                DG.Item(ROWS, 4) = ""
                DG.Item(ROWS, 5) = ""
                ' RANDOM_ALL is joined to the format pattern, not to the result, so its characters
                ' are also read as date-format specifiers. The timestamp is stored in column 6 and
                ' used again as the row key in both stores.
                DG.Item(ROWS, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                DG.Item(ROWS, 7) = "รอออก" 'ผล
                DG.Item(ROWS, 8) = "X"
                DG.Item(ROWS, 9) = "รอออก" 'ผล

                Dim php As Object = ""
                ' Label1 containing "ฉ" gives php "เร็ว" and the UP style. Every other label that
                ' passed the check above (one containing "อ") gives "ช้า" and the DOWN style.
                If (Label1.Text.IndexOf("ฉ") <> -1) Then
                    php = "เร็ว"
                    DG.Rows(ROWS).Style = DG.Styles(UP & "Code")
                Else
                    php = "ช้า"
                    DG.Rows(ROWS).Style = DG.Styles(DOWN & "Code")
                End If
                ตรวจสอบเลขปิด(ROWS)

                ถอด = String.Format("insert into tb_paper(number,priceup,re1,re2,sum,type,no,time,Server,sheet,Code,php) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','รอออก','{10}')", _
                EscapeSqlValue(DG(ROWS, 1)), EscapeSqlValue(DG(ROWS, 3)), EscapeSqlValue(DG(ROWS, 4)), EscapeSqlValue(DG(ROWS, 5)), EscapeSqlValue(php), EscapeSqlValue(com_use.Text), EscapeSqlValue(DG(ROWS, 6)), EscapeSqlValue(รหัสบุคคล), EscapeSqlValue(แผ่นที่))
                ' The same row is stored twice: once through the SQL insert and once in
                ' data_local.DataInDB with status "รอออก" and marker "X". Timerโปรแกรมหลุด later
                ' compares DataInDB's row count with BackUpRows.
                connect(ถอด)
                data_local.DataInDB.AddDataInDBRow(DG(ROWS, 1), DG(ROWS, 3), DG(ROWS, 4), DG(ROWS, 5), php, com_use.Text, รหัสบุคคล, แผ่นที่, DG(ROWS, 6), "รอออก", "X")
                ' Selecting or scrolling to the cell can throw, for example when the grid is busy.
                ' Any such error is ignored so the batch keeps going.
                Try
                    Try
                        DG.Select(ROWS, 1)
                        DG.ShowCell(ROWS, 1)
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
                ' DoEvents lets the grid and PanelEx4's progress text repaint between numbers in a
                ' long batch.
                Application.DoEvents()
            Next
            Me.Cursor = Cursors.Default
            ' keychange is set and SUM is called once after the whole batch, not once per row.
            keychange = True
            SUM()
        End If
        ' Focus goes back to Tnum in simple-entry mode, with TimerGoTORows off. Otherwise it goes
        ' to the grid with the timer running.
        If Panel_กรอกอย่างง่าย.Visible = True Then
            TimerGoTORows.Enabled = False
            Tnum.Focus()
        Else
            DG.Focus()
            TimerGoTORows.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Single quotes are doubled so values can sit inside quoted SQL literals. For example,
    ''' "O'Neil" becomes "O''Neil". A Nothing value becomes an empty string.
    ''' </summary>
    Private Shared Function EscapeSqlValue(ByVal value As Object) As String
        Return Convert.ToString(value).Replace("'", "''")
    End Function


    Private Sub CheckBoxKabEach_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        '//เอาคำเตือนออกเพราะ คนมันตีเป็น บน แล้ว' บน ต้องเท่ากัน
    End Sub


    Private Sub CheckBoxKabEach_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        TimerGoTORows.Enabled = True
    End Sub

    ''' <summary>
    ''' Enter (key code 13) is swallowed in both text boxes, so it never reaches KeyPress and the
    ''' box does not beep.
    ''' </summary>
    Private Sub TextDing_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    TextBoxX1.KeyDown, _
    TextBoxX2.KeyDown
        Select Case e.KeyCode
            Case 13
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub ButtonSound_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSound.Click
        ' The button text is the state. "ปิดเสียง" here means sound is on, so this branch switches
        ' it off and signals the sound thread through StopThread.
        If ButtonSound.Text = "ปิดเสียง" Then
            ButtonSound.Text = "เปิดเสียง"
            ButtonSound.Image = My.Resources.sound_mute
            If USE_SOUND_THREAD Then
                StopThread = True
            End If
        Else
            ButtonSound.Text = "ปิดเสียง"
            If USE_SOUND_THREAD Then
                ButtonSound.Image = My.Resources.sound_add
            Else
                ButtonSound.Image = My.Resources.sound_low
            End If
            Media.SystemSounds.Beep.Play()

            ' Any running sound thread is aborted first, with errors ignored, for example when ts
            ' was never created. StopThread and tcs are cleared before the new background thread
            ' starts. USE_SOUND_PROCESS picks which worker method runs.
            If USE_SOUND_THREAD Then
                If Not USE_SOUND_PROCESS Then
                    Try
                        ts.Abort()
                    Catch ex As Exception
                    End Try
                    StopThread = False
                    ts = New Threading.Thread(AddressOf ProcessThreadSoundNEW)
                    ts.IsBackground = True
                    tcs = False
                    ts.Start()
                Else
                    Try
                        ts.Abort()
                    Catch ex As Exception
                    End Try
                    StopThread = False
                    ts = New Threading.Thread(AddressOf ProcessThreadSoundNEW3)
                    ts.IsBackground = True
                    tcs = False
                    ts.Start()
                End If
            End If
        End If
        ' Setting Enabled to False and then True restarts the timer's interval count from zero.
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True
    End Sub

    Private Sub ButtonKAB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonKAB.Click
        If ButtonKAB.Text = "เหมารวม" Then
            ButtonKAB.Text = "ไม่เหมารวม"
            ButtonKAB.Image = My.Resources.gem_remove
        Else
            ButtonKAB.Text = "เหมารวม"
            ButtonKAB.Image = My.Resources.gem_okay
        End If
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True
    End Sub

    Private Sub ButtonRows_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonRows.Click
        If ButtonRows.Text = "ไม่แสดงแถว" Then
            ButtonRows.Text = "แสดงแถว"
            ButtonRows.Image = My.Resources.gem_remove
            ShowRows = False
        Else
            ButtonRows.Text = "ไม่แสดงแถว"
            ButtonRows.Image = My.Resources.gem_okay
            ShowRows = True
        End If
        If ShowRows = True Then
            ' Column 0 is narrowed to 5 pixels rather than hidden, so the grid layout stays the
            ' same.
            DG.Cols(0).Width = 30
        Else
            DG.Cols(0).Width = 5
        End If
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True
    End Sub

    Private Sub Label39_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label39.Click
    End Sub

    Private Sub B_Refresh_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs)
        Load_COM()
        loadcust()
        gototextbox()
    End Sub

    Private Sub TimerArt_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerArt.Tick
        ' The blink runs only while sound is on. Art_Count is not reset here, so starting from 0
        ' the panel alternates colours for 18 ticks, nine each way, and hides on the 19th.
        If ButtonSound.Text = "เปิดเสียง" Then
            Panelart.Visible = False
            TimerArt.Enabled = False
            Exit Sub
        End If
        Art_Count += 1
        Panelart.Visible = True
        If Art_Count > 18 Then
            Panelart.Visible = False
            TimerArt.Enabled = False
            Exit Sub
        End If
        If (Art_Count Mod 2 = 0) Then
            Panelart.Style.BackColor1.Color = Color.Orange
            Panelart.Style.BackColor2.Color = Color.Red
        Else
            Panelart.Style.BackColor2.Color = Color.Orange
            Panelart.Style.BackColor1.Color = Color.Red
        End If
    End Sub

    Private Sub Panelart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panelart.Click
    End Sub


    Private Sub Timerโปรแกรมหลุด_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timerโปรแกรมหลุด.Tick
        ' The timer disables itself on the first error it sees, so this block runs once until
        ' something re-enables it. COUNT_BACKUP counts these attempts.
        If MSSQL.DataError <> "" Then
            Timerโปรแกรมหลุด.Enabled = False
            COUNT_BACKUP += 1
            Button21.Text = "ไม่สามารถบันทึกข้อมูลฐานข้อมูลได้"
            ' A backup is taken only when the local table's row count differs from BackUpRows.
            ' ProcessThreadBackup runs on the UI thread here, and DoEvents first lets the status
            ' panel paint.
            If BackUpRows <> data_local.DataInDB.Rows.Count Then
                PanelSHowError.Text = "กำลังบันทึก  Backup ....."
                PanelSHowError.Visible = True
                Application.DoEvents()
                ProcessThreadBackup("")
                PanelSHowError.Visible = False
            End If

            Button21.Text = "ข้อมูลสำรอง [" & CStr(COUNT_BACKUP_OK) & "]"
        End If
    End Sub

    ''' <summary>
    ''' USE_SSSSOOUND follows the button text, whatever code changes that text.
    ''' </summary>
    Private Sub ButtonSound_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonSound.TextChanged
        If ButtonSound.Text = "ปิดเสียง" Then
            USE_SSSSOOUND = True
        Else
            USE_SSSSOOUND = False
        End If

    End Sub

    ''' <summary>
    ''' This widens Panel2 and the simple-entry panel by PanelEx2's width and moves the button and
    ''' label right by the same amount. ButtonX10_Click_1 reverses it exactly. Showing ButtonX10 and
    ''' hiding it again keeps the two calls alternating, so sizes don't drift.
    ''' </summary>
    Private Sub ButtonX9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX9.Click
        PanelEx2.Visible = False
        Panel2.Size = New Size(Panel2.Width + PanelEx2.Width, Panel2.Height)
        Panel_กรอกอย่างง่าย.Size = New Size(Panel_กรอกอย่างง่าย.Width + PanelEx2.Width, Panel_กรอกอย่างง่าย.Height)
        Buttonอย่างง่าย.Location = New Point(Buttonอย่างง่าย.Location.X + PanelEx2.Width, Buttonอย่างง่าย.Location.Y)
        LabelX12.Location = New Point(LabelX12.Location.X + PanelEx2.Width, LabelX12.Location.Y)

        ButtonX10.Visible = True
        Panel1.Visible = False
    End Sub

    Private Sub ButtonX10_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonX10.Click
        PanelEx2.Visible = True
        Panel2.Size = New Size(Panel2.Width - PanelEx2.Width, Panel2.Height)
        Panel_กรอกอย่างง่าย.Size = New Size(Panel_กรอกอย่างง่าย.Width - PanelEx2.Width, Panel_กรอกอย่างง่าย.Height)
        Buttonอย่างง่าย.Location = New Point(Buttonอย่างง่าย.Location.X - PanelEx2.Width, Buttonอย่างง่าย.Location.Y)
        LabelX12.Location = New Point(LabelX12.Location.X - PanelEx2.Width, LabelX12.Location.Y)
        ' setShowPrice is called only when the side panel comes back, after the layout has been
        ' shrunk again.
        setShowPrice()
        ButtonX10.Visible = False
        Panel1.Visible = True
    End Sub

End Class
