' Handlers on this form delete a customer's sheet, change a customer's name and phone, rewrite a
' sheet's rows in pai_company_data from the grid DG, and run manual or timed backups. Each one
' builds SQL text, passes it to connect, and then reloads the form with Loaddata, Loaddata_only or
' LOADแผ่นลูกค้า. Some handlers then send Enter or Tab keys with SendKeys, which drives the input
' boxes' own handlers. Shared fields carry state between these methods: รหัสบุคคล, แผ่นที่ and
' com_use.Text hold the current customer, sheet and user, and IS_INSERT, ISbuSy and COUNT_BACKUP
' hold the insert, busy and backup state.
Imports System.Data
Imports System.Data.SqlClient
Imports C1.C1Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports System.Management
Imports System.Text.RegularExpressions
Imports System.IO.Ports
Imports PrintableListView
Imports DevComponents.DotNetBar.Controls


Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ลางขอมลแผนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลางขอมลแผนToolStripMenuItem.Click
        ' Deletion is refused when Server_STATUS is "0", unless program_login_mode is "1". Both
        ' values are compared as strings.
        If Server_STATUS = "0" And program_login_mode <> "1" Then
            MessageBox.Show("ไม่สามารถลบข้อมูลโปรแกรมในโหมดเครือข่ายไคลเอนต์ได้" & vbNewLine & "ติดต่อผู้ดูแลระบบ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Nothing happens when no row is selected. Only the first selected item is used.
        If ListView2.SelectedItems.Count <> 0 Then
            Dim a As Object
            'ถ้าผู้ใช้ของแผ่นไม่ตรงกับผู้ใช้ปัจจุบันไม่ให้ลบ
            If ListView2.SelectedItems.Item(0).SubItems(1).Text <> com_use.Text Then
                MessageBox.Show("ผู้ใช้ :" & com_use.Text, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If MessageBox.Show("คุณต้องการลบข้อมูลแผ่นที่ " & ListView2.SelectedItems.Item(0).SubItems(0).Text & " ของ" + vbNewLine + "รหัสบุคคล : " & รหัสบุคคล & vbNewLine & "ผู้ใช้ : " & ListView2.SelectedItems.Item(0).SubItems(1).Text & " หรือไม่", "ยืนยันการลบข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                a = ListView2.SelectedItems.Item(0).SubItems(0).Text
                LOG("ลบ ข้อมูลแผ่น ของรหัส=" & รหัสบุคคล & "แผ่นที่ " & a, True)
                ' The delete matches customer, sheet and the row's user. The check above makes
                ' that user equal com_use.Text, so the same sheet stored under another user stays.
                connect("Delete FROM pai_cust_data where รหัสบุคคล='" & SqlText(รหัสบุคคล) & "' AND แผ่นที่='" & SqlText(a) & "' and ผู้ใช้='" & SqlText(ListView2.SelectedItems.Item(0).SubItems(1).Text) & "'")
                Call Loaddata()
                ' After the reload, the list is cleared and แผ่นที่ is reset, so no sheet stays
                ' selected. The variable a keeps the deleted sheet number so it can be typed back
                ' in below.
                ListView2.Items.Clear()
                แผ่นที่ = ""
                ' Both branches reselect the customer and sheet by filling the text boxes and
                ' sending Enter synchronously, which relies on the boxes' key handlers. When
                ' TextBoxX1 is disabled, only the sheet box is driven, and SEARCH_COM is cleared
                ' first.
                If TextBoxX1.Enabled = True Then
                    TextBoxX1.Text = รหัสบุคคล
                    TextBoxX1.Focus()
                    SendKeys.SendWait("{ENTER}")
                    TextBoxX2.Text = a
                    LOADแผ่นลูกค้า()
                    SendKeys.SendWait("{ENTER}")
                Else
                    แผ่นที่ = ""
                    SEARCH_COM = ""
                    LOADแผ่นลูกค้า()
                    TextBoxX2.Text = a
                    TextBoxX2.Focus()
                    SendKeys.SendWait("{ENTER}")
                    SendKeys.SendWait("{ENTER}")


                End If
            End If
        End If
    End Sub

    Private Sub เปลยนชอเบอรโทรToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เปลยนชอเบอรโทรToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then
            ' The customer is looked up by รหัสบุคคล, not by the selected ListView1 row. The
            ' selection only gates the action and receives the new name at the end.
            Dim DA As DataSet = connect("Select * from pai_cust where รหัสบุคคล='" & SqlText(รหัสบุคคล) & "'")
            If DA.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("ไม่พบรหัสบุคคล : " & รหัสบุคคล & " ในข้อมูลฐาน")
                Exit Sub
            End If

            FormEditCust.TextBox1.Text = DA.Tables(0).Rows(0).Item("ชื่อสกุล")
            FormEditCust.TextBox2.Text = DA.Tables(0).Rows(0).Item("เบอร์โทร")
            FormEditCust.ShowDialog()
            If FormEditCust.ISOK = True Then
                ' The same name and phone are written to pai_cust, pai_work_underpaper and
                ' pai_receive_tran, so all three copies match. custt is then refreshed from
                ' pai_cust.
                connect("update pai_cust set ชื่อสกุล='" & SqlText(FormEditCust.TextBox1.Text) & "',เบอร์โทร='" & SqlText(FormEditCust.TextBox2.Text) & "' where รหัสบุคคล='" & SqlText(รหัสบุคคล) & "'")
                connect("update pai_work_underpaper set ชื่อ_นสก='" & SqlText(FormEditCust.TextBox1.Text) & "',เบอร์โทร='" & SqlText(FormEditCust.TextBox2.Text) & "' where รหัสบุคคล='" & SqlText(รหัสบุคคล) & "'")
                connect("update pai_receive_tran set ชื่อ_นสก='" & SqlText(FormEditCust.TextBox1.Text) & "',เบอร์โทร='" & SqlText(FormEditCust.TextBox2.Text) & "' where รหัสบุคคล='" & SqlText(รหัสบุคคล) & "'")
                custt = connect("SELECT * FROM pai_cust")
                ' The old name comes from DA, which was read before the updates.
                LOG("เปลี่ยนชื่อเบอร์ของรหัสบุคคล " & รหัสบุคคล & " ชื่อเดิม " & DA.Tables(0).Rows(0).Item("ชื่อสกุล") & " ชื่อใหม่ " & FormEditCust.TextBox1.Text & " เบอร์โทร " & FormEditCust.TextBox2.Text, True)
                ListView1.SelectedItems.Item(0).SubItems(1).Text = FormEditCust.TextBox1.Text
            End If
        End If

    End Sub


    ''' <summary>
    ''' The flag is cleared before the question is asked, so answering No also drops the pending
    ''' insert. Answering Yes replaces the current sheet's stored rows with the rows in DG.
    ''' </summary>
    Sub CHK_แทรก()
        If IS_INSERT = True Then
            IS_INSERT = False
            If MessageBox.Show("เอาเบอร์ แทรก งวดรายา ด้านบน", "ท่านต้องแทรกข้อมูลนี้ใหม่หรือไม่", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PanelEx1.Text = "กำลังแทรกข้อมูล"
                PanelEx1.Visible = True
                ' A backup is taken before the existing rows are deleted.
                Auto_Backup(False)
                PanelEx1.Text = "เริ่มทำงาน"

                Application.DoEvents()
                ISbuSy = True
                Dim ประเภท As String = ""
                ' Every row for this sheet, customer and user is deleted, then rebuilt from the
                ' grid, so the table ends up mirroring DG.
                connect("delete from pai_company_data where แผ่นที่='" & SqlText(แผ่นที่) & "' and รหัสบุคคล='" & SqlText(รหัสบุคคล) & "' and ผู้ใช้='" + SqlText(com_use.Text) + "'")
                Dim Ns1 As Integer = DG.Rows.Count
                ' Row 0 is skipped. Events are pumped every 100 rows so the progress text can
                ' repaint.
                For i As Integer = 1 To DG.Rows.Count - 1
                    If i Mod 100 = 0 Then
                        Application.DoEvents()
                    End If
                    PanelEx1.Text = "กำลังทำงาน แถวที่ " + CStr(i) + "/" + CStr(Ns1)
                    ' Column 1 acts as a marker. Blank rows are skipped. A row equal to UP, DOWN,
                    ' TOD or GROUP only sets ประเภท and is not inserted. Any other row is inserted
                    ' with the latest ประเภท. For example, rows UP, "A", DOWN, "B" insert A as
                    ' "บน" and B as "ล่าง". Rows before any marker get an empty ประเภท.
                    If CStr(DG(i, 1)) = "" Then
                    ElseIf CStr(DG(i, 1)) = UP Or CStr(DG(i, 1)) = DOWN Or CStr(DG(i, 1)) = TOD Or CStr(DG(i, 1)) = GROUP Then
                        If CStr(DG(i, 1)) = UP Then
                            ประเภท = "บน"
                        End If
                        If CStr(DG(i, 1)) = DOWN Then
                            ประเภท = "ล่าง"
                        End If
                        If CStr(DG(i, 1)) = TOD Then
                            ประเภท = "โต๊ด"
                        End If
                        If CStr(DG(i, 1)) = GROUP Then
                            ประเภท = "กลุ่ม"
                        End If
                    Else


                        Dim sqlx As String = ("insert into pai_company_data (ชื่อ_นสก, เลข, เงิน, จ่าย, บน_ล่าง, ผู้ใช้, จ่าย_จริง,รหัสบุคคล,แผ่นที่) values('{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}','{7}','{8}')")
                        ' Grid columns 1, 3, 4, 5 and 6 fill ชื่อ_นสก, เลข, เงิน, จ่าย and
                        ' จ่าย_จริง.
                        Dim Data As String = String.Format(sqlx, SqlText(DG(i, 1)), SqlText(DG(i, 3)), SqlText(DG(i, 4)), SqlText(DG(i, 5)), SqlText(ประเภท), SqlText(com_use.Text), SqlText(DG(i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                        connect(Data)
                    End If

                Next
                Loaddata_only()
                PanelEx1.Visible = False
                ISbuSy = False
                keychange = True
                SUM()

            End If
        End If


    End Sub


    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' This works only in login mode "1". The backup timer is paused while the dialog is open,
        ' so no timed backup starts during it.
        If program_login_mode = "1" Then
            Timer_Backup.Enabled = False
            Dim ff As New FrmLottoSP4_server

            ff.ShowDialog()
            Timer_Backup.Enabled = True
            ' SendKeys.Send queues the two Tabs asynchronously, so they move focus after the
            ' dialog has closed.
            SendKeys.Send("{TAB}")
            SendKeys.Send("{TAB}")
            Loaddata_only()

        End If
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Auto_Backup(True)
    End Sub

    Private Sub Timer_Backup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Backup.Tick
        ' Each tick adds one to COUNT_BACKUP. Once it reaches TIME_AUTO_BACKUP, a backup runs only
        ' if 5 seconds have passed since lastkey. Otherwise the counter keeps growing and the
        ' check repeats on every tick. For example, with TIME_AUTO_BACKUP at 60, a key pressed 3
        ' seconds before tick 60 delays the backup to a later tick.
        COUNT_BACKUP = COUNT_BACKUP + 1
        If COUNT_BACKUP >= TIME_AUTO_BACKUP Then
            If DateDiff(DateInterval.Second, lastkey, Date.Now) >= 5 Then
                ' The timer is stopped during the backup so ticks cannot start another one, and
                ' the counter restarts from zero.
                Timer_Backup.Enabled = False
                COUNT_BACKUP = 0
                Button21.Text = "กำลัง สำรองข้อมูล"
                StartThreadBackup()
                Button21.Text = "สำรองข้อมูล (" + CStr(COUNT_BACKUP_OK) + "ครั้ง )"

                Timer_Backup.Enabled = True
            End If

        End If


    End Sub


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Clicking the button expands it.
        ButtonX1.Expanded = True
    End Sub

End Class
