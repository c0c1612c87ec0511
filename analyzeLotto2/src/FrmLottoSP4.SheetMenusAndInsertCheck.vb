Imports analyze_Lotto2.LottoModule
Imports MySql.Data.MySqlClient

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Acts on the sheet selected in ListView2. After the user confirms, the sheet is passed to
    ''' ProcessThreadBackupแถว, a log line is written, a tha0_fileข้อมูลแผ่น update runs, and the
    ''' customer and sheet lists are rebuilt.
    ''' </summary>
    Private Sub ลางขอมลแผนToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลางขอมลแผนToolStripMenuItem.Click
        ' While Server_STATUS is "0", only the "SERVER" login mode may delete a sheet.
        If Server_STATUS = "0" And program_login_mode <> "SERVER" Then
            MessageBox.Show("การทำงานเป็นโหมด Client และ Server ถูกปิด ไม่สามารถทำรายการในโหมด Clientได้ กรุณาติดต่อผู้ดูแลระบบ", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If ListView2.SelectedItems.Count <> 0 Then

            ' Only a sheet whose column equals com_use.Text can be deleted, so a sheet belonging
            ' to another column is never touched from here.
            If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
                MessageBox.Show("ตรวจสอบพบคีย์ข้อมูลอยู่ในระบบคือ " & com_use.Text, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim L As String = "คุณต้องการลบแผ่น " & ListView2.SelectedItems(0).SubItems(0).Text & " ของ '" & รหัสบุคคล & "' ชื่อ " & ListView2.SelectedItems(0).SubItems(1).Text & " ใช่หรือไม่ ?"
            If MessageBox.Show(L, "ต้องการลบ", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            Else
                Exit Sub
            End If

            ' P1 and p3 both hold the sheet number. The backup call takes column, customer and
            ' sheet in that order, the same order CHK_แทรก uses.
            Dim P1 = ListView2.SelectedItems(0).SubItems(0).Text
            Dim P2 = รหัสบุคคล
            Dim p3 = P1
            Dim P4 = ListView2.SelectedItems(0).SubItems(1).Text
            ProcessThreadBackupแถว(P4, P2, p3)

            LOG("ลบแผ่น " & รหัสบุคคล & " แผ่นใน " & P1, True)
            connect("update tha0_fileข้อมูลแผ่น set ของใคร='" & P2 & "',ของสมาชิก='" & p3 & "'  where ข้อมูลใคร='" & P4 & "'")
            Loaddata()
            ' The sheet list and แผ่นที่ are emptied so the reload below starts with no sheet
            ' selected.
            ListView2.Items.Clear()
            แผ่นที่ = ""
            ' SendWait returns only after the sent keys are processed. Each Enter therefore acts
            ' on the text already placed in the box before the next line runs.
            If TextBoxX1.Enabled Then
                TextBoxX1.Text = รหัสบุคคล
                TextBoxX1.Focus()
                SendKeys.SendWait("{ENTER}")
                TextBoxX2.Text = P1
                LOADแผ่นลูกค้า()
                SendKeys.SendWait("{ENTER}")
            Else
                แผ่นที่ = ""
                SEARCH_COM = ""
                LOADแผ่นลูกค้า()
                TextBoxX2.Text = P1
                TextBoxX2.Focus()
                SendKeys.SendWait("{ENTER}")
                SendKeys.SendWait("{ENTER}")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads the current customer's acc_member row and shows FormEditCust filled with its Name and
    ''' limit_. Nothing is written unless the dialog sets ISOK.
    ''' </summary>
    Private Sub เปลยนชอเบอรโทรToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles เปลยนชอเบอรโทรToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then
            Dim BN As DataSet = connect("select * from acc_member where memberid='" & SqlText(รหัสบุคคล) & "'")
            If BN.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("ไม่พบรหัส " & รหัสบุคคล & " ในฐานข้อมูลกรุณาติดต่อ Admin")
                Exit Sub
            End If

            FormEditCust.Label2.Visible = True
            FormEditCust.TextBox2.Visible = True
            FormEditCust.TextBox1.Text = BN.Tables(0).Rows(0)("Name")
            ' The limit goes through Cdec0_Limit both when it is shown and when it is saved back.
            FormEditCust.TextBox2.Text = Cdec0_Limit(CStr(BN.Tables(0).Rows(0)("limit_")))

            FormEditCust.ShowDialog()
            If FormEditCust.ISOK Then
                ' The new name goes to acc_member and to both contract tables; the new limit goes
                ' only to acc_member.
                connect("update acc_member set Name='" & MySqlHelper.EscapeString(FormEditCust.TextBox1.Text) & "', limit_='" & Cdec0_Limit(FormEditCust.TextBox2.Text) & "' where memberid='" & SqlText(รหัสบุคคล) & "'")

                connect("update كه_فايلcontract0 set Name='" & MySqlHelper.EscapeString(FormEditCust.TextBox1.Text) & "' where ข้อมูลใคร='" & SqlText(รหัสบุคคล) & "'")
                connect("update كه_فايلcontract set Name='" & MySqlHelper.EscapeString(FormEditCust.TextBox1.Text) & "' where ข้อมูลใคร='" & SqlText(รหัสบุคคล) & "'")
                ' custt is refilled with every acc_member row, so it reflects the rename.
                custt = connect("select * from acc_member")
                ' BN still holds the row read before the update, so the log records both the old
                ' and the new name.
                LOG("เปลี่ยนชื่อ " & รหัสบุคคล & " จาก " & BN.Tables(0).Rows(0)("Name") & " เป็น " & FormEditCust.TextBox1.Text & " Limit =" & Cdec0_Limit(FormEditCust.TextBox2.Text), True)

                ' ListView1 is edited in place instead of being reloaded.
                ListView1.SelectedItems(0).SubItems(1).Text = FormEditCust.TextBox1.Text
                ListView1.SelectedItems(0).SubItems(2).Text = Cdec0_Limit(FormEditCust.TextBox2.Text)

            End If
        End If

    End Sub

    Sub CHK_แทรก()
        ' Runs only after an Ins click set IS_INSERT. The flag is cleared before the question, so
        ' each insert is offered once even though several handlers call this method.
        If IS_INSERT = True Then
            IS_INSERT = False
            Dim yy, zz, ppp As Object
            ' Customer, sheet and column are captured once, because the dialogs and DoEvents below
            ' can let them change.
            yy = รหัสบุคคล
            zz = แผ่นที่
            ppp = com_use.Text
            If (MessageBox.Show("ข้อมูลของ User " & ppp & " ถูกบันทึกไว้ภายใน " & yy & " แผ่น " & zz & " ต้องการแทรกการเปลี่ยนแปลงลงในแผ่นใช่ไหม?[ยังไม่ได้บันทึกข้อมูล]", "แทรกข้อมูล", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                PanelEx1.Text = "กำลังโหลดข้อมูลคัดลอกบน Local Drive"
                PanelEx1.Visible = True
                PanelSHowError.Text = "Loading..." : PanelSHowError.Visible = True
                Application.DoEvents()

                ProcessThreadBackupแถว(ppp, yy, zz)

                PanelSHowError.Visible = False

                connect("insert into tha0_work (แผ่นที่,ข้อมูลใคร,ของใคร) values('" & SqlText(zz) & "','" & SqlText(yy) & "','" & SqlText(ppp) & "')")

' Jumping back here repeats the whole insert pass after the user agrees to reload on a count
' mismatch.
RESTART_TIMER_SYN:

                PanelEx1.Text = "กำลังตรวจสอบ จำนวนแถว  "

                Application.DoEvents()
                ISbuSy = True
                Dim FF As String = ""

                Dim x As Integer = DG.Rows.Count
                Dim Z As Integer = 0
                ' Row 0 is skipped. A row whose column 1 is UP, DOWN, TOD or GROUP is a header: it
                ' sets FF and is not inserted. Each other non-empty row is inserted with the
                ' current FF and counted in Z, so rows above the first header carry an empty FF.
                ' For example, a DOWN header followed by two number rows gives two inserts that
                ' share the DOWN label.
                For aa As Integer = 1 To DG.Rows.Count - 1
                    If aa Mod 100 = 0 Then Application.DoEvents()
                    PanelEx1.Text = "กำลังตรวจสอบ จำนวนแถว  " & aa & " จาก " & x

                    If CStr(DG.Item(aa, 1)) = "" Then GoTo NEXTTIES
                    If CStr(DG.Item(aa, 1)) = UP Or CStr(DG.Item(aa, 1)) = DOWN Or CStr(DG.Item(aa, 1)) = TOD Or CStr(DG.Item(aa, 1)) = GROUP Then
                        If CStr(DG.Item(aa, 1)) = UP Then FF = "ตัวบน"
                        If CStr(DG.Item(aa, 1)) = DOWN Then FF = "ตัวล่าง"
                        If CStr(DG.Item(aa, 1)) = TOD Then FF = "ตัวโต๊ด"
                        If CStr(DG.Item(aa, 1)) = GROUP Then FF = "กลุ่ม"
                    Else
                        ' {8} is the sheet number with backticks doubled and {7} is the customer,
                        ' and together they name the table. Column 6 of the grid goes to ถึง_ถึง.
                        Dim str As String = "insert into  `tha0_main{8}_{7}`(แผ่นที่,ของสมาชิก,ยอด,แอดบอล,ถึง_ถึง,ระบบการยิง,ของใคร,ข้อมูลใคร)values('{0}','{1}','{2}','{3}','{6}','{4}','{5}','{7}')"
                        Dim s As String = String.Format(str, SqlText(DG.Item(aa, 1)), SqlText(DG.Item(aa, 3)), SqlText(DG.Item(aa, 4)), SqlText(DG.Item(aa, 5)), SqlText(FF), SqlText(ppp), SqlText(DG.Item(aa, 6)), SqlText(yy), Convert.ToString(zz).Replace("`", "``"))
                        LottoModule.connect(s)
                        Z = Z + 1
                    End If
NEXTTIES:
                Next

                Dim l As DataSet = connect("select * from tha0_main" & zz & "_" & yy & " where ของใคร='" & SqlText(ppp) & "'")

                ' The select counts every row for ppp in the table, not only those just inserted.
                ' If Yes is chosen on a mismatch, those rows are deleted and inserted again.
                If l.Tables(0).Rows.Count <> Z Then
                    If MessageBox.Show("จำนวนไม่สอดคล้องตองของ ตัวบางส่วนสูญหาย ต้องการรอโหลดใหม่ไหม", "ตรวจสอบพบความผิดพลาด", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                        connect("delete from `tha0_main" & Convert.ToString(zz).Replace("`", "``") & "_" & SqlText(yy) & "` where ของใคร='" & SqlText(ppp) & "'")
                        GoTo RESTART_TIMER_SYN
                    End If
                End If

                Loaddata_only()
                PanelEx1.Visible = False
                ISbuSy = False
                keychange = True
                SUM()
            End If

        End If

    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Only the "SERVER" login mode opens the server form, and a backup runs first.
        If program_login_mode = "SERVER" Then

            ProcessThreadBackup("")

            Dim F As New FrmLottoSP4_server

            ' A screen 1436 pixels or wider gives a 1436-pixel form. A screen from 1068 to 1435
            ' pixels gives its width minus 40, so 1280 gives 1240. Narrower screens keep the
            ' designer width.
            If Screen.PrimaryScreen.Bounds.Width >= 1436 Then
                F.Width = 1436
            ElseIf Screen.PrimaryScreen.Bounds.Width >= 1068 Then
                F.Width = Screen.PrimaryScreen.Bounds.Width - 40
            End If
            F.ShowDialog()
            ' Send queues the two Enters without waiting for them, and Loaddata_only runs right
            ' after.
            SendKeys.Send("{ENTER}")
            SendKeys.Send("{ENTER}")
            Loaddata_only()
        End If
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Auto_Backup(True)
    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ButtonX1.Expanded = True
    End Sub

    ''' <summary>
    ''' Convert.ToString turns Nothing into an empty string, so any cell value or field can be
    ''' escaped for a MySQL string literal.
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function
End Class
