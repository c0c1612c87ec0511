Imports Microsoft.Office.Interop
Imports System.Math
Imports System.Data.OleDb
Imports System.IO
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The kind of a row that takes away (ลบ) or adds to a number, and the insert its rows are
    ' saved with: number, amount, mode, second amount, kind, machine, key, customer, sheet.
    Private Const DB_ZOOM As String = "ลบ"
    Private Const DB_ADJ As String = "ปรับ"
    Private Const Sql_Save As String = "insert into list_no(`เลขที่`,`การซื้อ`,`บน`,`ล่าง`,`เลือก`,`user`,`new_red`,`รหัสบุคคล`,`แผ่น`) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')"

#Region " Drag & drop form A500 "
    ''' <summary>
    ''' Moves the selected file's rows from lotto_buyfile_temp into list_no for the current person,
    ''' then reloads the grid and puts into the sheet box the sheet that the last row was written
    ''' to. Any of these stops it before the copy starts: the server check, an empty selection, a
    ''' file from another COM, or a No answer.
    ''' </summary>
    Private Sub ทำToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ทำToolStripMenuItem.Click
        Dim ds As DataSet
        '--------------------------
#Region "Check Server"
        ' The server check applies only when program_login_mode is not "0". In that mode an
        ' "Error" status is ignored.
        If (Server_STATUS = "Error" And program_login_mode <> "0") Then
            MessageBox.Show("คอมพิวเตอร์ไม่ได้เชื่อมเครือข่าย" & vbNewLine & "หรือ ไฟอาจจะดับ หรือ ไฟฟ้าขัดข้อง" & vbNewLine & "หรือ ไฟตก กำลังไฟไม่พอ" & vbNewLine & "หรือ สายLANน่าจะหลุด" & vbNewLine & "หรือ ไม่เหมาะสม" & vbNewLine & "กรุณาแก้ไขปัญหาด้วยคะ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
#End Region
        '--------------------------
        If ListView2.SelectedItems.Count = 0 Then Exit Sub
        ' Column 1 of the file list holds the COM the file was saved under. A file from a COM
        ' other than com_use is refused.
        If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
            MessageBox.Show("หวยชุดนี้เป็นของชุด" & com_use.Text, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If (MessageBox.Show("ยืนยันการลบแฟ้ม : " & ListView2.SelectedItems(0).SubItems(0).Text & " ใช่หรือไม่", "ถามเพื่อความมั่นใจ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes) Then
        Else
            Exit Sub
        End If

        ' The log entry is written once the operator confirms and before any row is copied, so it
        ' exists even if the copy stops partway.
        LOG("ผู้ใช้รหัส " & รหัสบุคคล & " ลบหวยแฟ้ม " & ListView2.SelectedItems(0).SubItems(0).Text, True)
        '------------------------
        PanelEx4.Visible = True
        PanelEx4.Text = "กำลังคืนหลัง"
        ' Rows are limited to this person, this file name and this COM, so two files with the same
        ' name under different COMs stay apart.
        ds = connect("select * from `lotto_buyfile_temp` WHERE PID = '" & SqlText(รหัสบุคคล) & "' AND File = '" & SqlText(ListView2.SelectedItems(0).SubItems(0).Text) & "' AND COM = '" & SqlText(ListView2.SelectedItems(0).SubItems(1).Text) & "'")
        Dim allrow As Integer = ds.Tables(0).Rows.Count
        ' sbody ends up holding the sheet of the last copied row and is put into TextBoxX2
        ' afterwards. With no rows it keeps its starting value 1.
        Dim sbody As String = 1
        For I As Integer = 0 To ds.Tables(0).Rows.Count - 1
            PanelEx4.Text = "คืนหลัง" & (I + 1) & "/" & allrow & " " & ds.Tables(0).Rows(I)("NAMECUST") & "-" & ds.Tables(0).Rows(I)("DATA_NO") & ds.Tables(0).Rows(I)("MONEY") & ds.Tables(0).Rows(I)("PAGEBOX")
            ' A fresh stamp is built for each row. RANDOM_ALL is appended to the format pattern,
            ' so Format reads whatever it returns as part of the pattern.
            Dim tdate As String = Format(Date.Now, "yyyy-MM-dd " & RANDOM_ALL)
            ' Every copied row goes to sheet ACC_VAL + 0.1, not to ACC_VAL itself. A row with
            ' ACC_VAL 3 is saved with sheet 3.1 and sets sbody to 3.1.
            Dim sql2 As String = String.Format(Sql_Save, _
            ds.Tables(0).Rows(I)("NAMECUST").ToString(), _
            ds.Tables(0).Rows(I)("DATA_NO").ToString(), _
            ds.Tables(0).Rows(I)("MONEY").ToString(), _
            ds.Tables(0).Rows(I)("PAGEBOX").ToString(), _
            ds.Tables(0).Rows(I)("kp").ToString(), _
            com_use.Text, _
            tdate, _
            SqlText(ds.Tables(0).Rows(I)("PID").ToString()), _
            Convert.ToDouble(CDec(ds.Tables(0).Rows(I)("ACC_VAL").ToString())) + 0.1)
            connect(sql2)
            sbody = Convert.ToDouble(CDec(ds.Tables(0).Rows(I)("ACC_VAL").ToString())) + 0.1
        Next
        PanelEx4.Visible = False
        ' Loaddata runs after all inserts, so the grid reloads once with every copied row.
        Call Loaddata()
        ' The file list is emptied rather than reloaded and แผ่นที่ is cleared, so another move
        ' needs the list rebuilt and a sheet chosen again.
        ListView2.Items.Clear()
        แผ่นที่ = ""
        ' When the person box is editable, it is refilled with the current person before the sheet
        ' is set. Otherwise SEARCH_COM is cleared and only the sheet box is set. SendKeys {end}
        ' moves the caret to the end of the focused box.
        If TextBoxX1.Enabled Then
            TextBoxX1.Text = รหัสบุคคล
            TextBoxX1.Focus()
            SendKeys.SendWait("{end}")
            TextBoxX2.Text = sbody
            Call LOADแผ่นลูกค้า()
            SendKeys.SendWait("{end}")
        Else
            แผ่นที่ = ""
            SEARCH_COM = ""
            Call LOADแผ่นลูกค้า()
            TextBoxX2.Text = sbody
            TextBoxX2.Focus()
            SendKeys.SendWait("{end}")
            SendKeys.SendWait("{end}")
        End If
    End Sub

    ''' <summary>
    ''' Opens the cloud Excel import dialog after the server check and the trial-total check.
    ''' Customers and the grid are reloaded only when the dialog reports success.
    ''' </summary>
    Private Sub Button24_Click(sender As System.Object, e As System.EventArgs) Handles Button24.Click

        '--------------------------
#Region "Check Server"
        If (Server_STATUS = "Error" And program_login_mode <> "0") Then
            MessageBox.Show("คอมพิวเตอร์ไม่ได้เชื่อมเครือข่าย" & vbNewLine & "หรือ ไฟอาจจะดับ หรือ ไฟฟ้าขัดข้อง" & vbNewLine & "หรือ ไฟตก กำลังไฟไม่พอ" & vbNewLine & "หรือ สายLANน่าจะหลุด" & vbNewLine & "หรือ ไม่เหมาะสม" & vbNewLine & "กรุณาแก้ไขปัญหาด้วยคะ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
#End Region
        '--------------------------
        Try
            '-----------------
            If CDec(LTOTAL.Text) >= 50000 And ISTrial Then
                MessageBox.Show("รุ่นเทส กรอกได้แค่ครั้งละ 5,000 เท่านั้น ครับ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            '-------------
        Catch ex As Exception

        End Try

        ' ShowDialog blocks until the import window closes, and ISOK is read from it afterwards.
        Dim fm As New frmImportExcelDataCloud
        fm.ShowDialog()
        If fm.ISOK Then
            Call loadcust()
            Call Loaddata()
        End If


    End Sub
#End Region
    ''' <summary>
    ''' Adds one grid row for each number picked in FrmSP_วินเลข. Each row is saved to list_no as a
    ''' ลบ or ปรับ row for the current person and sheet, and mirrored in data_local.DataInDB.
    ''' </summary>
    Private Sub ButtonX2_Click_1(sender As System.Object, e As System.EventArgs) Handles ButtonX2.Click
        If (Server_STATUS = "Error" And program_login_mode <> "0") Then
            MessageBox.Show("คอมพิวเตอร์ไม่ได้เชื่อมเครือข่าย" & vbNewLine & "หรือ ไฟอาจจะดับ หรือ ไฟฟ้าขัดข้อง" & vbNewLine & "หรือ ไฟตก กำลังไฟไม่พอ" & vbNewLine & "หรือ สายLANน่าจะหลุด" & vbNewLine & "หรือ ไม่เหมาะสม" & vbNewLine & "กรุณาแก้ไขปัญหาด้วยคะ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' CDec throws on an empty or non-numeric LTOTAL. The Catch swallows that, so entry goes on
        ' without the trial check.
        Try
            '-----------------
            If CDec(LTOTAL.Text) >= 50000 And ISTrial Then
                MessageBox.Show("รุ่นเทส กรอกได้แค่ครั้งละ 5,000 เท่านั้น ครับ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            '-------------
        Catch ex As Exception

        End Try

        If รหัสบุคคล = "" Then
            TextBoxX1.Focus()
            MessageBox.Show("กรุณาระบุรหัสร้านค้าที่ต้องการปรับเลข", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If แผ่นที่ = "" Then
            TextBoxX2.Focus()
            MessageBox.Show("กรุณาระบุแผ่นที่ต้องการกรอก", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Label1 must contain ลบ or ปรับ, and that text decides the kind of every row added below.
        If Label1.Text.IndexOf("ลบ") <> -1 Or Label1.Text.IndexOf("ปรับ") <> -1 Then
        Else
            MessageBox.Show("ไม่มีงานที่จะบันทึกเข้าฐานข้อมูล", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        '-----------------------------------------
        FrmSP_วินเลข.ShowDialog()
        ' A non-zero count converts to True, so nothing is added when no number was returned.
        If FrmSP_วินเลข.ReturnNNNN.Count Then

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor 'รูปนาฬิกาทราย
            Application.DoEvents()

            For I As Integer = 0 To FrmSP_วินเลข.ReturnNNNN.Count - 1

                ' The search for a free row starts at row 1 and takes the first row whose number
                ' cell is empty.
                Dim FOUNDROWS As Integer = 0
                For W As Integer = 1 To DG.Rows.Count - 1
                    If DG(W, 1) = "" Then
                        FOUNDROWS = W
                        Exit For
                    End If
                Next
                Dim NO As Object = FrmSP_วินเลข.ReturnNNNN(I)
                Dim Dataväl As Object = FrmSP_วินเลข.TextBox3.Text
                PanelEx4.Text = "กำลังบันทึกเลข " & NO & " " & Dataväl
                ' A row is appended on every pass, even when a free row was found. The new last
                ' row is used only when none was found (FOUNDROWS still 0). With rows 0 to 5 and
                ' row 3 empty, row 3 is filled and row 6 stays blank. With no empty row, the new
                ' row 6 is filled.
                DG.Rows.Add()
                If FOUNDROWS = 0 Then FOUNDROWS = DG.Rows.Count - 1
                DG(FOUNDROWS, 1) = NO
                DG(FOUNDROWS, 2) = "-"
                DG(FOUNDROWS, 3) = Dataväl
                DG(FOUNDROWS, 4) = ""
                DG(FOUNDROWS, 5) = ""
                ' Column 6 is the stamp that TimerISError later looks up to remove a failed save,
                ' so it is set before the insert reads it.
                DG(FOUNDROWS, 6) = Format(Date.Now, "yyyy-MM-dd " & RANDOM_ALL)
                '-----------------
                DG(FOUNDROWS, 7) = "0"
                DG(FOUNDROWS, 8) = ""
                DG(FOUNDROWS, 9) = "0"
                '-----------------
                Dim TTTT As Object = ""
                ' ลบ is tested first, so a label holding both words gives a DB_ZOOM row. Any other
                ' label passed the earlier check with ปรับ and gives a DB_ADJ row.
                If Label1.Text.IndexOf("ลบ") <> -1 Then
                    TTTT = DB_ZOOM
                    DG.Rows(FOUNDROWS).Style = DG.Styles(UP & "_ZOOM")
                Else
                    TTTT = DB_ADJ
                    DG.Rows(FOUNDROWS).Style = DG.Styles(DOWN & "_ZOOM")
                End If
                ตรวจสอบเลขปิด(FOUNDROWS)
                Dim sss As String = String.Format(Sql_Save, DG(FOUNDROWS, 1), DG.Item(FOUNDROWS, 3), DG.Item(FOUNDROWS, 4), DG.Item(FOUNDROWS, 5), TTTT, com_use.Text, DG.Item(FOUNDROWS, 6), SqlText(รหัสบุคคล), แผ่นที่)
                connect(sss)
                ' The local copy carries the same column-6 stamp, which is how TimerISError finds
                ' it.
                data_local.DataInDB.AddDataInDBRow(DG.Item(FOUNDROWS, 1), DG.Item(FOUNDROWS, 3), DG.Item(FOUNDROWS, 4), DG.Item(FOUNDROWS, 5), TTTT, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(FOUNDROWS, 6), "0", "นายทุน")

                ' Errors from selecting or scrolling to the row are swallowed, so they cannot stop
                ' the remaining numbers from being saved.
                Try
                    Try
                        DG.Select(FOUNDROWS, 1)
                        DG.ShowCell(FOUNDROWS, 1)
                    Catch ex As Exception

                    End Try

                Catch ex As Exception

                End Try

                ' DoEvents lets the grid and PanelEx4 repaint between numbers.
                Application.DoEvents()
            Next

            Me.Cursor = System.Windows.Forms.Cursors.Default

            ' keychange and SUM are applied once after the whole batch, not once per row.
            keychange = True

            SUM()
        End If
        ' With the simple entry panel shown, focus goes to Tnum and TimerGoTORows is stopped.
        ' Otherwise the grid takes focus and the timer is started.
        If Panel_กรอกอย่างง่าย.Visible Then
            TimerGoTORows.Enabled = False
            Tnum.Focus()
        Else
            DG.Focus()
            TimerGoTORows.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Switching the mode empties Tnum and calls clearbox(False), so nothing typed under the old
    ''' mode carries over.
    ''' </summary>
    Private Sub CheckBoxCal_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBoxCal.CheckedChanged
        If CheckBoxCal.Checked Then
            Label42.Text = "เพิ่ม"
        Else
            Label42.Text = "ตี"
        End If
        Tnum.Focus()
        Tnum.Text = ""
        Call clearbox(False)
        Tnum.Focus()
    End Sub

    Private Sub Tup_LostFocus(sender As Object, e As System.EventArgs) Handles Tup.LostFocus
        ' A box 100 wide or narrower is left as it is. A wider one shrinks by WidthInOut.
        If Tup.Width > 100 Then Tup.Width = Tup.Width - WidthInOut
    End Sub

    Private Sub Tdown_LostFocus(sender As Object, e As System.EventArgs) Handles Tdown.LostFocus
        If Tdown.Width > 100 Then Tdown.Width = Tdown.Width - WidthInOut
    End Sub

    Private Sub Ttod_LostFocus(sender As Object, e As System.EventArgs) Handles Ttod.LostFocus
        If Ttod.Width > 100 Then Ttod.Width = Ttod.Width - WidthInOut
    End Sub

    ''' <summary>
    ''' The timer disables itself while it runs, so no further tick can start while the message box
    ''' is open. It re-enables itself at the end.
    ''' </summary>
    Private Sub TimerISError_Tick(sender As System.Object, e As System.EventArgs) Handles TimerISError.Tick
        TimerISError.Enabled = False
        If MYSQL.IS_ERROR Then
            MYSQL.IS_ERROR = False
            MessageBox.Show("ตรวจพบ ไฟตก-ดับ-กำลังไฟไม่เพียงพอ คะ ระบบจะลบข้อมูลที่บันทึกผิดพลาดออกจากตาราง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' ROWsss ends as the last row with a stamp in column 6, taken as the most recent save.
            ' Only that one row is removed per error.
            Dim ROWsss As Integer = -1
            For I As Integer = 0 To DG.Rows.Count - 1
                If CStr(DG(I, 6)) <> "" Then
                    ROWsss = I
                End If
            Next

            If ROWsss <> -1 Then
                ' The stamp is used to remove the row from the server, then from DataInDB, then
                ' from the grid.
                Dim sql As String = "delete from `y12_ticket` WHERE ticketDATE = '" & DG.Item(ROWsss, 6) & "' AND COM = '" & com_use.Text & "' "
                connect(sql)
                Dim drr() As DataRow = data_local.DataInDB.Select("BILL_DATE = '" & DG.Item(ROWsss, 6) & "' ")
                If drr IsNot Nothing AndAlso drr.Length > 0 Then
                    For WW As Integer = 0 To drr.Length - 1
                        drr(WW).Delete()
                    Next
                    ' AcceptChanges commits the deletions, so the rows leave DataInDB instead of
                    ' staying marked Deleted.
                    data_local.DataInDB.AcceptChanges()
                End If
                DG.RemoveItem(ROWsss)
            End If

        End If
        TimerISError.Enabled = True
    End Sub
End Class
