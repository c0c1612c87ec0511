Imports C1.Win.C1FlexGrid
Imports System.Threading
Imports System.Media
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Date-time pattern for the row key in column 6. Each key is made by formatting the current
    ''' time with this pattern followed by the text from RANDOM_ALL().
    ''' </summary>
    Private Const SQL_DATETIME_LONG As String = "yyyy-MM-dd HH:mm:ss"


    ''' <summary>
    ''' Shows Server_STATUS on Label_status. Only the exact text "ONLINE" shows green, and any other
    ''' value, including empty, shows "OFFLINE" in red.
    ''' </summary>
    Sub CHK_S()
        If Server_STATUS <> "ONLINE" Then
            Label_status.Text = "OFFLINE"
            Label_status.BackColor = Color.Red
        Else
            Label_status.Text = "ONLINE"
            Label_status.BackColor = Color.Green
        End If

    End Sub

    ''' <summary>
    ''' Closes the form when TMP_ID no longer matches DELETE_ID. The message splits DELETE_ID at its
    ''' first ':' and strips ':' and '/' from the rest, so "A:1/2" is shown as "A/12".
    ''' </summary>
    Sub CHK_ID()
        If TMP_ID <> DELETE_ID Then
            MessageBox.Show("โปรแกรมใช้งานโค๊ดเลขที่ใบเสร็จ " & DELETE_ID.Substring(0, DELETE_ID.IndexOf(":")) & "/" & DELETE_ID.Substring(DELETE_ID.IndexOf(":")).Replace(":", "").Replace("/", "") & " ถูกลบ : ", "ระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Runs only while ShowRows is True, which ButtonRows toggles. The running row thread is
    ''' cancelled before a new one is started on each tick.
    ''' </summary>
    Private Sub TimerRow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerRow.Tick
        If ShowRows Then
            CancelThreadRows()
            StartThreadRows()
        End If

    End Sub

    ''' <summary>
    ''' Whenever the grid loses focus, the selection is put back on the last row.
    ''' </summary>
    Private Sub DG_LostFocus(sender As Object, e As System.EventArgs) Handles DG.LostFocus
        selectLastRow()
    End Sub

    ''' <summary>
    ''' One-shot timer that disables itself on its first tick. Handlers restart it by setting
    ''' Enabled to False and then True, which gives one delayed refocus and last-row selection.
    ''' </summary>
    Private Sub TimerGoTORows_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerGoTORows.Tick
        TimerGoTORows.Enabled = False
        DG.Focus()
        selectLastRow()
    End Sub

    ''' <summary>
    ''' Plays Sound_Arr one character per tick. Each tick moves the first character into n and drops
    ''' it from Sound_Arr, so "12" plays "1", then "2", and the third tick finds it empty and stops
    ''' the timer.
    ''' </summary>
    Private Sub TimerPlaySoundArray_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPlaySoundArray.Tick
        If Sound_Arr.Length = 0 Then
            TimerPlaySoundArray.Enabled = False
            Exit Sub
        End If
        If Sound_Arr.Length = 1 Then
            n = Sound_Arr
            Sound_Arr = ""
        Else
            n = Sound_Arr.Substring(0, 1)
            Sound_Arr = Sound_Arr.Substring(1)
        End If
        StartThreadSound()

    End Sub

    ''' <summary>
    ''' Trial limit check. If LTOTAL_c is not numeric, CDec throws, the exception is swallowed, and
    ''' the import dialog still opens. Data is reloaded only when the dialog reports IS_OK.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If CDec(LTOTAL_c.Text) >= 50000 And ISTrial = True Then
                MessageBox.Show("ยอดแทงรวมมากกว่า 50000 ไม่สามารถบันทึกข้อมูลได้ กรุณาแบ่งใบย่อย ", "ระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
            ' มันเป็น string จะโชว์ MSG ให้ IMPORT DATA
        End Try
        frmImportExcelDataManualAuto.ShowDialog()

        If frmImportExcelDataManualAuto.IS_OK Then
            Call Loaddata_only()
        End If

    End Sub

    ''' <summary>
    ''' Saving is blocked offline unless program_login_mode is "HOME". In trial mode it is also
    ''' blocked once the total reaches 50000.
    ''' </summary>
    Private Sub ButtonX2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If Server_STATUS = "OFFLINE" And program_login_mode <> "HOME" Then MessageBox.Show("โปรแกรมอยู่ในสถานะออฟไลน์ ไม่สามารถใช้งานบันทึกได้", "ระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        Try
            If CDec(LTOTAL_c.Text) >= 50000 And ISTrial = True Then
                MessageBox.Show("ยอดแทงรวมมากกว่า 50000 ไม่สามารถบันทึกข้อมูลได้ กรุณาแบ่งใบย่อย ", "ระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Catch ex As Exception
        End Try
        ' Label1 must contain ▲ or ▼ (ChrW 9650 or 9660) before any numbers are added.
        If Label1.Text.IndexOf(ChrW(9650)) <> -1 Or Label1.Text.IndexOf(ChrW(9660)) <> -1 Then

        Else
            MessageBox.Show("ตรวจสอบ UP DOWN หน้ารวยด้วยนะ", "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub

        End If


        Dim i As Integer

        FrmSP_วินเลข.ShowDialog()
        ' When the dialog returns no numbers, nothing is added, but focus is still restored at the
        ' end of this handler.
        If FrmSP_วินเลข.ReturnNNNN.Count <> 0 Then
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' Presses Up on the grid repeatedly. The loop ends only once Label1 contains ▲.
            If FrmSP_วินเลข.CheckBoxUPDOWN.Checked Then
                DG.Focus()
                While Label1.Text.IndexOf(ChrW(9650)) = -1
                    SendKeys.SendWait("{UP}")
                End While


            End If
            For i = 0 To FrmSP_วินเลข.ReturnNNNN.Count - 1
                ' Reuses the first row from 1 whose number cell is empty, or else the position
                ' past the end. For example, if row 3 is blank in rows 0 to 4, NEXTRow is 3. A row
                ' is added on each pass either way.
                Dim NEXTRow As Integer = DG.Rows.Count
                For n As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(n, 1) = "" Then
                        NEXTRow = n
                        Exit For
                    End If
                Next
                Dim x, y As Object
                x = FrmSP_วินเลข.ReturnNNNN.Item(i)
                y = FrmSP_วินเลข.TextBox3.Text
                Dim U_D As Boolean = FrmSP_วินเลข.CheckBoxUPDOWN.Checked
                PanelEx4.Text = "กำลัง วิน ..." & x & "=>" & y
                ' Without UPDOWN, only the "บน" amount is filled. With it, the same amount y is
                ' also set as the "ล่าง" amount.
                If U_D = False Then
                    DG.Rows.Add()
                    DG.Item(NEXTRow, 1) = x
                    DG.Item(NEXTRow, 2) = "บน"
                    DG.Item(NEXTRow, 3) = y
                    DG.Item(NEXTRow, 4) = ""
                    DG.Item(NEXTRow, 5) = ""
                    DG.Item(NEXTRow, 6) = Format(Date.Now, SQL_DATETIME_LONG & RANDOM_ALL())
                    DG.Item(NEXTRow, 7) = "0"
                    DG.Item(NEXTRow, 8) = "0"
                    DG.Item(NEXTRow, 9) = "0"
                Else
                    DG.Rows.Add()
                    DG.Item(NEXTRow, 1) = x
                    DG.Item(NEXTRow, 2) = "บน"
                    DG.Item(NEXTRow, 3) = y
                    DG.Item(NEXTRow, 4) = "ล่าง"
                    DG.Item(NEXTRow, 5) = y
                    DG.Item(NEXTRow, 6) = Format(Date.Now, SQL_DATETIME_LONG & RANDOM_ALL())
                    DG.Item(NEXTRow, 7) = "0"
                    DG.Item(NEXTRow, 8) = "0"
                    DG.Item(NEXTRow, 9) = "0"
                End If


                ' The arrow in Label1 picks both the row style and the colorUPDOWN text, which is
                ' saved to the database and to the local table.
                Dim colorUPDOWN As Object = ""
                If Label1.Text.IndexOf(ChrW(9650)) <> -1 Then
                    colorUPDOWN = "UP"

                    DG.Rows(NEXTRow).Style = DG.Styles(UP & "_1")
                Else
                    colorUPDOWN = "DOWN"
                    DG.Rows(NEXTRow).Style = DG.Styles(DOWN & "_1")
                End If
                Dim sqlcommand0 As String = _
                      "INSERT INTO DATAINDB_SEMI_NEW (NO,TOTAL_AB,TOTAL_B,LOTTO_ID,TOTAL_COM,TOTAL_CENT,DATE_TIME,TYPE_PANTHONG,Username,COMNAME,UPDOWN) VALUES('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','{10}')"

                Dim sql = String.Format(sqlcommand0, DG.Item(NEXTRow, 1) _
                , DG.Item(NEXTRow, 3), DG.Item(NEXTRow, 4), DG.Item(NEXTRow, 5), colorUPDOWN, com_use.Text, DG.Item(NEXTRow, 6), รหัสบุคคล, แผ่นที่)
                ' The same values go to connect and to the local table, keyed by column 6. Later
                ' deletes match on that key in both places.
                Call connect(sql)
                data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow( _
                                  DG.Item(NEXTRow, 1), DG.Item(NEXTRow, 3), DG.Item(NEXTRow, 4), DG.Item(NEXTRow, 5), _
                                  colorUPDOWN, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(NEXTRow, 6), "0")
                Try
                    Try
                        DG.Select(NEXTRow, 1)
                        DG.ShowCell(NEXTRow, 1)
                    Catch ex As Exception
                    End Try
                Catch ex2 As Exception

                End Try
                ' Lets PanelEx4 repaint its progress text between items.
                Application.DoEvents()
            Next
            Me.Cursor = Cursors.Default
            ' Marks the sheet as changed and recalculates the totals once, after all rows are
            ' added.
            keychange = True
            SUM()
        End If

        ' In simple-entry mode, focus returns to Tnum and the refocus timer is stopped. Otherwise
        ' the timer later reselects the last grid row.
        If Panel_กรอกอย่างง่าย.Visible Then
            TimerGoTORows.Enabled = False
            Tnum.Focus()
        Else
            DG.Focus()
            TimerGoTORows.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Changing the pricing option clears the number box and the entry boxes, so no half-typed
    ''' entry carries over into the other mode.
    ''' </summary>
    Private Sub CheckBoxCal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCal.CheckedChanged
        If CheckBoxCal.Checked Then
            Label42.Text = "คำนวณราคา"
        Else
            Label42.Text = "ไม่คำนวณ"
        End If

        Tnum.Focus()
        Tnum.Text = ""
        Call clearbox(False)

        Tnum.Focus()
    End Sub

    ''' <summary>
    ''' Widths above 100 shrink by WidthInOut when focus is lost. A width of 100 or less is left as
    ''' is.
    ''' </summary>
    Private Sub Tup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tup.LostFocus
        If Tup.Width > 100 Then Tup.Width = Tup.Width - WidthInOut
    End Sub

    Private Sub Tdown_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tdown.LostFocus
        If Tdown.Width > 100 Then Tdown.Width = Tdown.Width - WidthInOut
    End Sub

    Private Sub Ttod_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ttod.LostFocus
        If Ttod.Width > 100 Then Ttod.Width = Ttod.Width - WidthInOut

    End Sub

    ''' <summary>
    ''' The timer is switched off while handling so it cannot tick again while the message box is
    ''' open, and it is switched back on at the end. On IS_ERROR, the last keyed row is removed from
    ''' the database, the local table and the grid.
    ''' </summary>
    Private Sub TimerISError_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerISError.Tick
        TimerISError.Enabled = False
        If IS_ERROR Then
            IS_ERROR = False

            MessageBox.Show("การเชื่อมต่อล่าช้า โปรแกรมจะทำการแก้ไขเอง", "ระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Dim ROW_ET As Integer = -1
            Dim i As Integer
            ' The loop keeps the last match, so if rows 2 and 5 both have keys, ROW_ET is 5.
            For i = 0 To DG.Rows.Count - 1
                If CStr(DG.Item(i, 6)) <> "" Then
                    ROW_ET = i
                End If
            Next
            If ROW_ET <> -1 Then
                connect("DELETE FROM DATAINDB_SEMI_NEW WHERE LOTTO_ID='" & DG.Item(ROW_ET, 6) & "' AND COMNAME='" & com_use.Text & "';")
                Dim tgRow_DATA() As Data.DataRow = data_local.DataInDB_SEMI_NEWW.Select("LOTTO_ID='" & DG.Item(ROW_ET, 6) & "' ;")
                If Not tgRow_DATA Is Nothing AndAlso tgRow_DATA.Length > 0 Then
                    Dim j As Integer
                    For j = 0 To tgRow_DATA.Length - 1
                        tgRow_DATA(j).Delete()
                    Next
                    ' Commits the deletions so the rows leave the local table instead of staying
                    ' marked Deleted.
                    data_local.DataInDB_SEMI_NEWW.AcceptChanges()
                End If
                DG.RemoveItem(ROW_ET)
            End If

        End If
        TimerISError.Enabled = True
    End Sub

    Private Sub CheckBoxMoney2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxMoney2.CheckedChanged
        Tnum.Focus()
    End Sub


    ''' <summary>
    ''' MUTE sets StopThread when thread mode is on. SOUND beeps and, in thread mode, starts a new
    ''' background ProcessThreadSoundNEW thread after clearing StopThread and tcs.
    ''' </summary>
    Private Sub ButtonSound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSound.Click
        If ButtonSound.Text = "SOUND" Then
            ButtonSound.Text = "MUTE"
            ButtonSound.Image = My.Resources.sound_mute
            If USE_SOUND_THREAD Then
                StopThread = True
            End If
        Else
            ButtonSound.Text = "SOUND"
            If USE_SOUND_THREAD Then
                ButtonSound.Image = My.Resources.sound_add
            Else
                ButtonSound.Image = My.Resources.sound_low
            End If

            SystemSounds.Beep.Play()
            If USE_SOUND_THREAD Then
                StopThread = False
                ts = New Thread(AddressOf ProcessThreadSoundNEW)
                ts.IsBackground = True
                tcs = False
                ts.Start()
            End If
        End If
        ' Restarts the one-shot timer so focus goes back to the grid's last row after the click.
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True
    End Sub

    ''' <summary>
    ''' Switches ButtonKAB between "Lock" and "UnLock". The key handler reads ButtonKAB.Text to
    ''' choose how '.' and '+' behave.
    ''' </summary>
    Private Sub ButtonKAB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonKAB.Click
        If ButtonKAB.Text = "Lock" Then
            ButtonKAB.Text = "UnLock"
            ButtonKAB.Image = My.Resources.gem_remove
        Else
            ButtonKAB.Text = "Lock"
            ButtonKAB.Image = My.Resources.gem_okay
        End If
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets ShowRows, which TimerRow_Tick checks. Column 0 is 30 wide when rows show and 5 when
    ''' hidden.
    ''' </summary>
    Private Sub ButtonRows_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonRows.Click
        If ButtonRows.Text = "ซ่อนแถว" Then
            ButtonRows.Text = "โชว์รายการ"
            ButtonRows.Image = My.Resources.gem_remove

            ShowRows = False
        Else
            ButtonRows.Text = "ซ่อนแถว"
            ButtonRows.Image = My.Resources.gem_okay

            ShowRows = True
        End If
        If ShowRows Then
            DG.Cols(0).Width = 30
        Else
            DG.Cols(0).Width = 5
        End If
        TimerGoTORows.Enabled = False
        TimerGoTORows.Enabled = True
    End Sub

    Private Sub Label39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label39.Click

    End Sub

End Class
