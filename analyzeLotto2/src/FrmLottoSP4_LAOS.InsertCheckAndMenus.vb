' Handlers for the lotto form's menus, buttons, timers and label, most of which read or change
' rows in the account_name and alltable tables through connect and then refresh the form. CHK_แทรก
' copies grid rows into alltable under the current รหัสบุคคล, แผ่นที่ and com_use values, tagging
' each row with the section code from the most recent header row above it. Timer_Backup counts
' ticks and starts a backup once TIME_AUTO_BACKUP is reached, but waits while keys were pressed in
' the last five seconds. Several handlers move focus with SendKeys, so the order in which they set
' text, focus and send keys matters.
Imports System.Text.RegularExpressions
Imports analyze_Lotto2.LottoModule
Imports System.Data.SqlClient
Imports System.IO
Imports ADODB
Imports System.Threading
Imports System.Net.Mail

Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Edits the account_name row for รหัสบุคคล, but only when a ListView1 item is selected and
    ''' that account already exists. TextBox2 is hidden yet still filled with account_tel, so the
    ''' update writes back whatever it holds.
    ''' </summary>
    Private Sub เปลยนชอเบอรโทรToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles เปลยนชอเบอรโทรToolStripMenuItem.Click
        If ListView1.SelectedItems.Count <> 0 Then
            Dim x As DataSet = connect("select * from account_name where account_id='" & SqlText(รหัสบุคคล) & "' ")
            If x.Tables(0).Rows.Count = 0 Then
                MessageBox.Show("กรุณาตั้งชื่อเกมส์ สำหรับ ID :" & รหัสบุคคล & " ก่อน")
                Exit Sub
            End If
            FormEditCust.Label2.Visible = False
            FormEditCust.TextBox2.Visible = False
            ' Only the first matching row is used if the query returns several.
            FormEditCust.TextBox1.Text = x.Tables(0).Rows(0)("account_name")
            FormEditCust.TextBox2.Text = x.Tables(0).Rows(0)("account_tel")
            FormEditCust.ShowDialog()
            If FormEditCust.ISOK Then

                connect("update account_name set " & _
                    "account_name='" & SqlText(FormEditCust.TextBox1.Text) & "',account_tel='" & SqlText(FormEditCust.TextBox2.Text) & "'" & _
                    " where account_id= '" & SqlText(รหัสบุคคล) & "' ")
                ' Reloads custt so the cached account list shows the new name.
                custt = connect("select * from account_name ")
                ' The old name comes from x, which was read before the update, so the log shows
                ' both the old and the new name.
                Call LOG("Update EditCust " & "ID:" & รหัสบุคคล & " Name:" & x.Tables(0).Rows(0)("account_name") & " To:" & FormEditCust.TextBox1.Text, True)
                Me.ListView1.SelectedItems(0).SubItems(1).Text = FormEditCust.TextBox1.Text
            End If
        End If
    End Sub


    ''' <summary>
    ''' Clears IS_INSERT before asking the question, so a second call does nothing until the flag is
    ''' set again, even if the user answers No.
    ''' </summary>
    Public Sub CHK_แทรก()
        If IS_INSERT = True Then
            IS_INSERT = False
            ' Local copies of the form's ID, sheet and user values are taken once, so the queries
            ' in the loop all use the same values.
            Dim รหัสบุคคล As New Object
            รหัสบุคคล = Me.รหัสบุคคล
            Dim แผนที่ As New Object
            แผนที่ = Me.แผ่นที่
            Dim nameuse As New Object
            nameuse = com_use.Text()
            If Windows.Forms.MessageBox.Show("ตรวจสอบ แทรกตัวเลขก่อนหน้า" & " ของ User : " & nameuse & " ID : " & รหัสบุคคล & " FILE : " & แผนที่ & " [เลขนำหน้าไม้]?", "รับคำสั่ง ?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                PanelEx1.Text = "กำลังตรวจสอบ/เพิ่มเลข .กรุณารอสักครู่..."
                PanelEx1.Visible = True
                ' Auto_Backup runs before any row is changed.
                Auto_Backup(False)
                PanelEx1.Text = "AUTO CHK..."
                Application.DoEvents()
                ISbuSy = True
                Dim SQLX As String = ""
                ' Existing rows for this user and type are moved to the current sheet before the
                ' grid rows are added.
                connect("update alltable set BILL_COM='" & SqlText(แผนที่) & "' where USER_OF_COM='" & SqlText(รหัสบุคคล) & "' and TYPE_='" & SqlText(nameuse) & "'")
                Dim maxc As Integer = Me.DG.Rows.Count
                Dim strr As String
                ' Starts at row 1, so row 0 is never read. The progress text divides by maxc
                ' (Rows.Count), so it ends at Count-1 of Count.
                For i As Integer = 1 To Me.DG.Rows.Count - 1
                    ' Pumps messages every 100 rows (i = 100, 200, …) so the progress text
                    ' repaints during long loops.
                    If (i Mod 100) = 0 Then Application.DoEvents()
                    PanelEx1.Text = "กำลังตรวจสอบ/เพิ่มเลข รายการที่ " & i & " ของ " & maxc

                    If CStr(Me.DG.Item(i, 1)) = "" Then
                    Else
                        ' A header row only sets SQLX, and that value carries over to the rows
                        ' that follow until the next header. For example, rows UP, 12, 34, TOD,
                        ' 567 insert 12 and 34 as "UP" and 567 as "TD". Rows before any header get
                        ' an empty string.
                        If CStr(Me.DG.Item(i, 1)) = UP Or CStr(Me.DG.Item(i, 1)) = DOWN Or CStr(Me.DG.Item(i, 1)) = TOD Or CStr(Me.DG.Item(i, 1)) = GROUP Then
                            If CStr(Me.DG.Item(i, 1)) = UP Then
                                SQLX = "UP"
                            End If
                            If CStr(Me.DG.Item(i, 1)) = DOWN Then
                                SQLX = "DN"
                            End If
                            If CStr(Me.DG.Item(i, 1)) = TOD Then
                                SQLX = "TD"
                            End If
                            If CStr(Me.DG.Item(i, 1)) = GROUP Then
                                SQLX = "SP4"
                            End If
                        Else
                            ' Grid columns map as 1 to NUMBER_, 3, 4 and 5 to the three money
                            ' fields, and 6 to BILL_NUMBER. nameuse is written to both USER_ID and
                            ' TYPE_.
                            strr = String.Format("insert into alltable (NUMBER_,_MONEY,_MONEY_LAOS,_MONEY_LAOS_AFTER_CUT,TYPE_FOR,USER_OF_COM,BILL_COM,USER_ID,BILL_NUMBER,TYPE_) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}')", _
                                                SqlText(Me.DG.Item(i, 1)), SqlText(Me.DG.Item(i, 3)), SqlText(Me.DG.Item(i, 4)), SqlText(Me.DG.Item(i, 5)), SQLX, SqlText(รหัสบุคคล), SqlText(แผนที่), SqlText(nameuse), SqlText(Me.DG.Item(i, 6)), SqlText(nameuse))
                            connect(strr)
                        End If
                    End If
                Next
                ' Reloads the data, clears the busy flag, and sets keychange before SUM recomputes
                ' the totals.
                Call Loaddata_only()
                Me.PanelEx1.Visible = False
                ISbuSy = False
                keychange = True
                Call SUM()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only where it is wired up elsewhere, and it acts only in
    ''' server mode. The backup timer is paused while the modal dialog is open so an auto-backup
    ''' cannot start during it.
    ''' </summary>
    Private Sub Button20_Click(sender As System.Object, e As System.EventArgs)
        If program_login_mode = "server" Then
            Timer_Backup.Enabled = False
            Dim FrmLottoSP4_server2b As New FrmLottoSP4_server
            FrmLottoSP4_server2b.ShowDialog()
            Timer_Backup.Enabled = True

            SendKeys.Send("{pgup}")

            SendKeys.Send("{esc}")


            Call Loaddata_only()
        End If
    End Sub

    ''' <summary>
    ''' Manual backup passes True, while CHK_แทรก calls Auto_Backup with False.
    ''' </summary>
    Private Sub Button21_Click(sender As System.Object, e As System.EventArgs) Handles Button21.Click
        Call Auto_Backup(True)
    End Sub
    

    ''' <summary>
    ''' When the threshold is reached but a key was pressed under five seconds ago, the handler
    ''' exits without resetting COUNT_BACKUP, so the next tick tries again. For example, with
    ''' TIME_AUTO_BACKUP = 60, a count of 60 plus a key 3 s ago exits, and tick 61 checks again.
    ''' </summary>
    Private Sub Timer_Backup_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_Backup.Tick
        COUNT_BACKUP += 1
        If COUNT_BACKUP >= TIME_AUTO_BACKUP Then
            If DateDiff(DateInterval.Second, lastkey, Date.Now) < 5 Then Exit Sub
            ' The timer stays off while StartThreadBackup is called, so no further ticks are
            ' counted until it returns.
            Timer_Backup.Enabled = False
            COUNT_BACKUP = 0
            Button21.Text = "กำลังBACKUP หา FLASH..."

            StartThreadBackup()

            Button21.Text = "BACKUP " & COUNT_BACKUP_OK & " กำลังนับถอยหลัง"
            Timer_Backup.Enabled = True
        End If
    End Sub


    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        Me.ButtonX1.Expanded = True
    End Sub

    ''' <summary>
    ''' Needs a selected buyer ID. BEFORE_REPORT_SLIP runs before data_local is bound to the A4 slip
    ''' report.
    ''' </summary>
    Private Sub ButtonItem1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem1.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาเลือกชื่อผู้ซื้อจากโค๊ดก่อน")
            Exit Sub
        End If
        Call BEFORE_REPORT_SLIP()
        ' FrmPrint is closed first so the ShowDialog below opens it again with the new report
        ' source.
        FrmPrint.Close()
        Dim slip As New ReportSLIP_A4_LAOS
        slip.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = slip
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()


    End Sub


    Private Sub ButtonX1_MouseEnter(sender As Object, e As System.EventArgs) Handles ButtonX1.MouseEnter

    End Sub

    ''' <summary>
    ''' Same flow as the A4 slip, using the 80 mm slip report.
    ''' </summary>
    Private Sub ButtonItem3_Click(sender As System.Object, e As System.EventArgs) Handles ButtonItem3.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาเลือกชื่อผู้ซื้อจากโค๊ดก่อน")
            Exit Sub
        End If
        Call BEFORE_REPORT_SLIP()
        FrmPrint.Close()
        Dim slip As New ReportSLIP_80mm_LAOS
        slip.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = slip
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub


    ''' <summary>
    ''' Renumbers the selected sheet by rewriting BILL_COM on its alltable rows. It is refused on a
    ''' workstation that is not in server mode.
    ''' </summary>
    Private Sub เปลยนเลขแผนToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles เปลยนเลขแผนToolStripMenuItem.Click
        If Server_STATUS = "WORKSTATION" And program_login_mode <> "server" Then
            MessageBox.Show("ไม่สามารถแก้ไขเลขแผ่นได้ในสถานะ พนักงาน หรือ ไม่ใช้ SERVER", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If ListView2.SelectedItems.Count <> 0 Then

            ' Refuses when the selected sheet's type (column 1) no longer matches com_use.
            If ListView2.SelectedItems(0).SubItems(1).Text <> com_use.Text Then
                MessageBox.Show("มีการเปลี่ยน User " & com_use.Text, "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim clientr = InputBox("แก้ไขเลขแผ่น .รหัส:", "แก้ไขเลขแผ่น .รหัส:")
            ' Strips marker prefixes and spaces before the numeric check. For example, "No. 12"
            ' becomes "12", while a cancelled input box gives "" and exits.
            clientr = clientr.ToString.Replace("#", "").Replace("No.", "").Replace("BY.", "").Replace("RE.", "").Replace(" ", "")
            If clientr = "" Then Exit Sub
            If IsNumeric(clientr) = False Then
                MessageBox.Show("ตัวเลขเท่านั้น", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Call LOG("แก้ไขเลขแผ่น รับงาน .รหัส:" & รหัสบุคคล & " FILE : " & ListView2.SelectedItems(0).SubItems(0).Text & " from '" & clientr, True)
            ' Matches only rows with this user, the old sheet number and the sheet's type, so
            ' other users' sheets with the same number are left alone.
            connect("update alltable set BILL_COM='" & SqlText(clientr) & "'" & _
                " where USER_OF_COM='" & SqlText(รหัสบุคคล) & "' and BILL_COM='" & SqlText(ListView2.SelectedItems(0).SubItems(0).Text) & "' and TYPE_='" & SqlText(ListView2.SelectedItems(0).SubItems(1).Text) & "'")

            Call Loaddata()
            ' After the reload, the list is cleared and แผ่นที่ is reset so the renamed sheet has
            ' to be reopened.
            Me.ListView2.Items.Clear()


            แผ่นที่ = ""
            ' When TextBoxX1 is enabled, the ID is entered there with Enter before the new sheet
            ' number is loaded. Otherwise the search is cleared and the number is entered straight
            ' into TextBoxX2.
            If TextBoxX1.Enabled = True Then
                TextBoxX1.Text = รหัสบุคคล
                TextBoxX1.Focus()
                SendKeys.SendWait("{ENTER}")
                TextBoxX2.Text = clientr
                Call LOADแผ่นลูกค้า()
                SendKeys.SendWait("{ENTER}")
            Else
                แผ่นที่ = ""
                SEARCH_COM = ""
                Call LOADแผ่นลูกค้า()
                TextBoxX2.Text = clientr
                TextBoxX2.Focus()
                SendKeys.SendWait("{ENTER}")
                SendKeys.SendWait("{ENTER}")

            End If
        End If
    End Sub

    ''' <summary>
    ''' One-shot timer that replays LAST_NUMBER as keystrokes, wrapping each character in braces.
    ''' For example, "123" sends {1}{2}{3} and then {ENTER}. An empty value sends nothing.
    ''' </summary>
    Private Sub Timer_RunKey_Tick(sender As System.Object, e As System.EventArgs) Handles Timer_RunKey.Tick
        Timer_RunKey.Enabled = False


        For i As Integer = 0 To LAST_NUMBER.Length - 1
            SendKeys.Send("{" & LAST_NUMBER.Chars(i) & "}")
        Next
        If LAST_NUMBER.Length <> 0 Then
            SendKeys.Send("{ENTER}")
        End If

    End Sub

    
    ''' <summary>
    ''' Colours the grid's empty area and Button1 for each section label, but only when SHOW_COLOR
    ''' is set. Any other label text leaves the colours unchanged.
    ''' </summary>
    Private Sub Label1_TextChanged(sender As System.Object, e As System.EventArgs) Handles Label1.TextChanged
        If Label1.Text = UP Then
            If SHOW_COLOR = True Then
                Me.DG.Styles.EmptyArea.BackColor = Color.FromArgb(255, 255, 128)
                Me.Button1.BackColor = Color.FromArgb(255, 255, 128)
            End If
        ElseIf Label1.Text = DOWN Then
            If SHOW_COLOR = True Then
                Me.DG.Styles.EmptyArea.BackColor = Color.LightGreen
                Me.Button1.BackColor = Color.LightGreen
            End If
        ElseIf Label1.Text = TOD Then
            If SHOW_COLOR = True Then
                Me.DG.Styles.EmptyArea.BackColor = Color.Pink
                Me.Button1.BackColor = Color.Pink
            End If
        ElseIf Label1.Text = GROUP Then
            If SHOW_COLOR = True Then
                Me.DG.Styles.EmptyArea.BackColor = Color.Blue
                Me.Button1.BackColor = Color.Blue
            End If
        End If
    End Sub


    ''' <summary>
    ''' One-shot timer that restores the saved window state. State 2 maximizes the form. Otherwise
    ''' the values are clamped: X outside -500..10000 or Y outside 0..10000 becomes 0, and a width
    ''' or height under 100 becomes 1000 or 700. For example, a saved X of -800 opens at 0.
    ''' </summary>
    Private Sub Timer4_Tick(sender As System.Object, e As System.EventArgs) Handles Timer4.Tick
        Me.Timer4.Enabled = False
        load_State()
        If StartPointState = 2 Then
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            If StartSHowMenu = False Then Call ButtonX9_Click(Nothing, Nothing)

        Else
            If StartPointX < -500 Then StartPointX = 0
            If StartPointX > 10000 Then StartPointX = 0
            If StartPointY < 0 Then StartPointY = 0
            If StartPointY > 10000 Then StartPointY = 0
            If StartWidth < 100 Then StartWidth = 1000
            If StartHright < 100 Then StartHright = 700
            Me.Location = New System.Drawing.Point(StartPointX, StartPointY)
            Me.Size = New System.Drawing.Size(StartWidth, StartHright)
            If StartSHowMenu = False Then Call ButtonX9_Click(Nothing, Nothing)

        End If

        ' Focus ends on the ID box in either case.
        TextBoxX1.Focus()
    End Sub

End Class
