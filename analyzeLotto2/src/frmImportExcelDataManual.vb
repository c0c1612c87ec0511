' Loads rows of a number plus three amounts, either from the first worksheet of a workbook opened
' through Excel automation or from comma-separated clipboard data. Each row is shown in ListView1
' with a validation message and then inserted into table t1 for the chosen customer and page. Both
' load paths pick the column order from the header in the third column, or from a dialog, and
' validate through checkData, which leaves its message in the shared field N_ERROR. Rows that fail
' are coloured red, and the save button skips red rows, so that colour carries the result from
' loading to saving. A_CUST is filled on Load and must exist before loadPage or the save runs
' index it by the combo's selected position; a three-line history file remembers recent workbook
' imports.
Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient

Public Class frmImportExcelDataManual
    ''' <summary>
    ''' Set by checkData on every call: it is cleared first, then given the message of the first
    ''' rule that fails. Callers copy it into the row's last subitem right after the call, so its
    ''' value only holds until the next checkData.
    ''' </summary>
    Dim N_ERROR As String = ""
    Dim DATAType As DataSet
    ''' <summary>
    ''' Customer rows with columns name and DB, loaded on form load. Combo items are added in the
    ''' same row order, so ComboBoxcust.SelectedIndex is used directly as the row index here.
    ''' </summary>
    Dim A_CUST As DataSet = Nothing


    ''' <summary>
    ''' Only Ctrl+V is intercepted, to run the clipboard paste, and it is reported as handled; every
    ''' other key goes on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = (Keys.Control Or Keys.V) Then
            ButtonX5_Click(Nothing, Nothing)
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Only the chosen path is stored in TextBoxX1; the actual loading waits for ButtonX2.
        ' FileName is cleared so the next dialog opens without a preselected file.
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TextBoxX1.Text = OpenFileDialog1.FileName
            OpenFileDialog1.FileName = ""
        End If
    End Sub

    ''' <summary>
    ''' Loads the workbook named in TextBoxX1 into ListView1. It is also run from All_click when a
    ''' history label is clicked. Row 1 is the header and data starts at row 2. On success it
    ''' records history and refreshes the page number.
    ''' </summary>
    Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If Not IO.File.Exists(TextBoxX1.Text) Then
            MessageBox.Show("no File to load!!....")
            Exit Sub
        End If

        ' DoEvents lets the busy panel paint before Excel starts, since the rest of this handler
        ' runs on the UI thread.
        frmMain1.Cursor = Cursors.WaitCursor
        PanelEx2.Visible = True
        ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        Application.DoEvents()

        ' The list is cleared before any exit below, so cancelling the layout dialog or the
        ' confirmation leaves it empty.
        ListView1.Items.Clear()
        'สร้าง workbook จากไฟล์
        Dim myapp As New Excel.Application
        ' On any failure inside, the catch at the end quits Excel, hides the panel, restores the
        ' cursor and rethrows the same exception. On success Excel is quit after the block.
        Try
        Try
            ' If the first Open throws, it is tried once more; a second failure goes to the
            ' outer handler.
            myapp.Workbooks.Open(TextBoxX1.Text)
        Catch : myapp.Workbooks.Open(TextBoxX1.Text)
        End Try

        ' The workbook just opened is the active one, and only its first sheet is read.
        Dim wsheet As Excel.Worksheet = myapp.ActiveWorkbook.Sheets(1)

        ' BeginUpdate is called only when CheckBox1 is checked, and every EndUpdate below is
        ' guarded by the same check so the two calls stay paired.
        If CheckBox1.Checked = True Then
            ListView1.BeginUpdate()
        End If

        Dim N_COMPLETE As Integer = 0
        Dim N_ERRORS As Integer = 0
        Dim row As Integer = 2

        ' The header in row 1, column 3 decides the layout. "บน" selects RadioButton1, where
        ' column 3 holds ล่าง and column 4 holds โต๊ด. "ได้" selects RadioButton2, where those two
        ' columns are swapped.
        Dim HEAD_CELL As String = wsheet.Cells(1, 3).Value

        If HEAD_CELL = "บน" Then
            RadioButton1.Checked = True : RadioButton2.Checked = False
        ElseIf HEAD_CELL = "ได้" Then
            RadioButton1.Checked = False : RadioButton2.Checked = True
        Else
            ' For any other header the user chooses. ReturnVAL -1 cancels and quits Excel; 1 and 2
            ' map to the radios; any other value leaves the radios as they were.
            FormSelectTypeExcel.ShowDialog()
            If FormSelectTypeExcel.ReturnVAL = -1 Then
                frmMain1.Cursor = Cursors.Default
                PanelEx2.Visible = False
                ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
                myapp.Quit()
                Application.DoEvents()
                Exit Sub
            ElseIf FormSelectTypeExcel.ReturnVAL = 1 Then
                RadioButton1.Checked = True : RadioButton2.Checked = False
            ElseIf FormSelectTypeExcel.ReturnVAL = 2 Then
                RadioButton1.Checked = False : RadioButton2.Checked = True
            End If

        End If

        Dim ANSWER As DialogResult
        ' The confirmation names the selected layout; answering No quits Excel and ends the load
        ' with an empty list.
        If RadioButton1.Checked = True Then
            ANSWER = MessageBox.Show("จะนำเข้าโดยใช้รูปแบบ   " & RadioButton1.Text & "  ใช่หรือไม่?", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        Else
            ANSWER = MessageBox.Show("จะนำเข้าโดยใช้รูปแบบ   " & RadioButton2.Text & "  ใช่หรือไม่?", "แจ้งเตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Information)
        End If
        If ANSWER = Windows.Forms.DialogResult.No Then
            frmMain1.Cursor = Cursors.Default
            PanelEx2.Visible = False
            If CheckBox1.Checked = True Then ListView1.EndUpdate()
            myapp.Quit()
            Exit Sub
        End If

        Dim ตัวเลข As String = ""
        Dim บน As String = ""
        Dim ล่าง As String = ""
        Dim โต๊ด As String = ""
        ' Row only ever grows, so this condition never ends the loop. It stops at the first row
        ' whose column 1 is empty, or on an exception. Example: data in rows 2 to 5 and row 6
        ' empty gives four items.
        While Not row = 0

            ตัวเลข = ""
            บน = ""
            ล่าง = ""
            โต๊ด = ""

            ' Both layouts read the number and บน from columns 1 and 2; only columns 3 and 4
            ' change meaning. An empty cell yields Nothing, which VB string comparison treats as
            ' equal to "".
            If RadioButton1.Checked = True Then
                ตัวเลข = wsheet.Cells(row, 1).Value
                บน = wsheet.Cells(row, 2).Value
                ล่าง = wsheet.Cells(row, 3).Value
                โต๊ด = wsheet.Cells(row, 4).Value
            Else
                ตัวเลข = wsheet.Cells(row, 1).Value
                บน = wsheet.Cells(row, 2).Value
                โต๊ด = wsheet.Cells(row, 3).Value
                ล่าง = wsheet.Cells(row, 4).Value

            End If



            If ตัวเลข = "" Then Exit While

            With Me.ListView1
                Dim I_LST As Integer = .Items.Count
                ' The text "ว่าง" is stripped from the number before display and validation, and
                ' the save reads this stripped subitem 0 back as NUMBERS.
                .Items.Add(ตัวเลข.Replace("ว่าง", ""))
                .Items(I_LST).SubItems.Add(บน)
                .Items(I_LST).SubItems.Add(ล่าง)
                .Items(I_LST).SubItems.Add(โต๊ด)


                ' Subitems end up as 0 number, 1 บน, 2 ล่าง, 3 โต๊ด, 4 message, and the save
                ' relies on this order. A failing row is coloured red, which is the only mark the
                ' save uses to skip it.
                If checkData(ตัวเลข.Replace("ว่าง", ""), บน, ล่าง, โต๊ด) = True Then
                    N_COMPLETE = N_COMPLETE + 1
                Else
                    N_ERRORS = N_ERRORS + 1
                    .Items(I_LST).ForeColor = Color.Red
                End If
                .Items(I_LST).SubItems.Add(N_ERROR)
            End With
            row = row + 1

            ' Scrolling to the newest item and calling DoEvents on every row keeps the window
            ' responsive during long sheets. It also lets other UI events run in the middle of the
            ' load.
            Me.ListView1.EnsureVisible(Me.ListView1.Items.Count - 1)

            Application.DoEvents()
        End While

        Label3.Text = "จำนวนเหมาะสม ... " & N_COMPLETE & " ชุด"
        Label7.Text = "จำนวนผิดพลาด ... " & N_ERRORS & " ชุด"

        If CheckBox1.Checked = True Then
            ListView1.EndUpdate()
        End If

        Catch
            myapp.Quit()
            PanelEx2.Visible = False
            frmMain1.Cursor = Cursors.Default
            Throw
        End Try
        'close excel
        myapp.Quit()
        ' History is saved only after a load that reaches this point; cancelled or failed loads
        ' are not recorded.
        SAVE_History()
        loadPage()
        PanelEx2.Visible = False
        frmMain1.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Applies the rules in order and returns False at the first one that fails. The number may
    ''' have at most 3 characters and must convert to Integer, and each non-empty amount must
    ''' convert too. A one-character number may not have a โต๊ด amount. VB's implicit
    ''' String-to-Integer conversion throws on non-numeric text, and that exception is what marks
    ''' the field invalid. Examples: "12","50","","" passes; "1234" fails on length; "1","","","5"
    ''' fails on the last rule.
    ''' </summary>
    Function checkData(ByVal ตัวเลข As String, ByVal บน As String, ByVal ล่าง As String, ByVal โต๊ด As String) As Boolean
        N_ERROR = ""
        ' The length is checked before conversion, so "1234" is reported as too long rather than
        ' passed on to the numeric test.
        If ตัวเลข.Length > 3 Then
            N_ERROR = "เนื้อที่ ตัวเลข พิมพ์ได้เต็มที่ 3 ตัว"
            Return False
        End If
        Dim I_บน, I_ล่าง, I_โต๊ด As Integer
        Try : I_บน = ตัวเลข : Catch ex As Exception : N_ERROR = "ตัวเลข ต้องเป็นตัวเลข เท่านั้น" : Return False : End Try


        If บน <> "" Then
            Try : I_บน = บน : Catch ex As Exception : N_ERROR = "ค่าแทงบน ต้องเป็นตัวเลข เท่านั้น" : Return False : End Try
        End If
        If ล่าง <> "" Then
            Try : I_ล่าง = ล่าง : Catch ex As Exception : N_ERROR = "ค่าแทงบน ต้องเป็นตัวเลข เท่านั้น" : Return False : End Try
        End If
        If โต๊ด <> "" Then
            Try : I_โต๊ด = โต๊ด : Catch ex As Exception : N_ERROR = "ค่าแทงบน ต้องเป็นตัวเลข เท่านั้น" : Return False : End Try
        End If

        If ตัวเลข.Length = 1 Then
            If โต๊ด <> "" Then
                N_ERROR = "ตัวเลข 1 ตัว ไม่สามารถมีโต๊ดได้"
                Return False
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Saves every non-red list item into t1, then clears the list and closes the form. It first
    ''' checks, in order, the login mode, a non-empty list, a chosen customer and a numeric page.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click

        ' While Server_STATUS is "connected", only program_login_mode "INSETRT" may continue.
        If Server_STATUS = "connected" And program_login_mode <> "INSETRT" Then
            MessageBox.Show("บัญชีข้อมูลไม่ตรงกับฐานพวงมาลัย" & vbNewLine & "กรุณา login ด้วยบัญชีพวงมาลัย", "ไม่สามารถทำต่อได้", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If ListView1.Items.Count = 0 Then
            MessageBox.Show("ไม่พบข้อมูลที่จะนำเข้า")
            Exit Sub
        End If

        If ComboBoxcust.Text = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้า")
            Exit Sub
        End If

        If TextBoxPage.Text = "" Then
            MessageBox.Show("กรุณาระบุหน้าของข้อมูลที่จะนำเข้า")
            Exit Sub
        End If

        If Not IsNumeric(TextBoxPage.Text) Then
            MessageBox.Show("กรุณาเลือกหน้าต้องเป็น ตัวเลขเท่านั้น")
            Exit Sub
        End If

        LOG("เริ่มต้นการ บันทึก(จาก excel ) " & TextBoxX1.Text, True)

        frmMain1.Cursor = Cursors.WaitCursor
        PanelEx2.Visible = True
        Application.DoEvents()
        ' The bar is advanced once per item, including skipped red ones, so it ends exactly at
        ' Maximum.
        ProgressBarX1.Maximum = ListView1.Items.Count

        'เริ่มต้น บันทึก

        Dim SERV As String = MySqlHelper.EscapeString(If(ชื่อเครื่องหลัก, ""))
        ' CUST is the DB column of the A_CUST row at the combo's selected index, and it goes into
        ' t1.CUST. SERV goes into NAME and the page text into DESTS. All three are escaped once,
        ' outside the loop.
        Dim CUST As String = MySqlHelper.EscapeString(CStr(A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex).Item("DB")))
        Dim PAGE As String = MySqlHelper.EscapeString(TextBoxPage.Text)

        Dim CMD As String = ""
        Dim MYNAMEID As String = ""

        Dim NUMBER As String = ""
        Dim NUMBER_SQL As String = ""
        Dim UP_SQL As String = ""
        Dim DOWN_SQL As String = ""
        Dim TOD_SQL As String = ""

        ' Each valid item becomes one or more t1 rows, with the amount text in DOWN_PAY, UP_PAY
        ' left empty and a WIN code. Single-digit numbers give บน with WIN 0 and ล่าง with WIN 1.
        ' Two- and three-digit numbers with both บน and ล่าง give one combined row instead of two.
        ' Two-digit โต๊ด uses WIN 2.
        For i As Integer = 0 To ListView1.Items.Count - 1 Step 1
            If ListView1.Items(i).ForeColor <> Color.Red Then
                NUMBER_SQL = MySqlHelper.EscapeString(ListView1.Items(i).SubItems(0).Text)
                UP_SQL = MySqlHelper.EscapeString(ListView1.Items(i).SubItems(1).Text)
                DOWN_SQL = MySqlHelper.EscapeString(ListView1.Items(i).SubItems(2).Text)
                TOD_SQL = MySqlHelper.EscapeString(ListView1.Items(i).SubItems(3).Text)
                If ListView1.Items(i).SubItems(0).Text.Length = 1 Then
                    NUMBER = ListView1.Items(i).SubItems(0).Text
                    If ListView1.Items(i).SubItems(1).Text <> "" Then
                        ' A new MYNAMEID is built for every insert from Date.Now down to
                        ' milliseconds, with RANDOM_ALL()'s result appended to the format pattern.
                        MYNAMEID = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                        CMD = String.Format("insert into t1 ( NUMBERS,DOWN_PAY ,UP_PAY  ,WIN  ,NAME,MYNAMEID,CUST,DESTS) values ( '{0}', '{1}{2}{3}','',{4}  ,'{5}','{6}','{7}','{8}');", NUMBER_SQL, UP_SQL, "", "", "0", SERV, MYNAMEID, CUST, PAGE)
                        connect(CMD)
                    End If
                    If ListView1.Items(i).SubItems(2).Text <> "" Then
                        MYNAMEID = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                        CMD = String.Format("insert into t1 ( NUMBERS,DOWN_PAY ,UP_PAY  ,WIN  ,NAME,MYNAMEID,CUST,DESTS) values ( '{0}', '{1}{2}{3}','',{4}  ,'{5}','{6}','{7}','{8}');", NUMBER_SQL, DOWN_SQL, "", "", "1", SERV, MYNAMEID, CUST, PAGE)
                        connect(CMD)
                    End If
                End If
                If ListView1.Items(i).SubItems(0).Text.Length >= 2 Then
                    NUMBER = ListView1.Items(i).SubItems(0).Text
                    ' Example: number "12" with บน 50 and ล่าง 30 gives a single row with DOWN_PAY
                    ' '50x30' and WIN 0.
                    If NUMBER.Length = 2 And ListView1.Items(i).SubItems(1).Text <> "" And ListView1.Items(i).SubItems(2).Text <> "" Then
                        MYNAMEID = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                        CMD = String.Format("insert into t1 ( NUMBERS,DOWN_PAY ,UP_PAY  ,WIN  ,NAME,MYNAMEID,CUST,DESTS) values ( '{0}', '{1}{2}{3}','',{4}  ,'{5}','{6}','{7}','{8}');", NUMBER_SQL, UP_SQL, "x", DOWN_SQL, "0", SERV, MYNAMEID, CUST, PAGE)
                        connect(CMD)
                    ElseIf NUMBER.Length = 3 And ListView1.Items(i).SubItems(1).Text <> "" And ListView1.Items(i).SubItems(2).Text <> "" Then
                        MYNAMEID = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                        CMD = String.Format("insert into t1 ( NUMBERS,DOWN_PAY ,UP_PAY  ,WIN  ,NAME,MYNAMEID,CUST,DESTS) values ( '{0}', '{1}{2}{3}','',{4}  ,'{5}','{6}','{7}','{8}');", NUMBER_SQL, UP_SQL, "*", DOWN_SQL, "0", SERV, MYNAMEID, CUST, PAGE)
                        connect(CMD)
                    Else
                        ' This branch runs when only one of บน or ล่าง is given, and writes a
                        ' separate row for whichever is present.
                        If ListView1.Items(i).SubItems(1).Text <> "" Then
                            MYNAMEID = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                            CMD = String.Format("insert into t1 ( NUMBERS,DOWN_PAY ,UP_PAY  ,WIN  ,NAME,MYNAMEID,CUST,DESTS) values ( '{0}', '{1}{2}{3}','',{4}  ,'{5}','{6}','{7}','{8}');", NUMBER_SQL, UP_SQL, "", "", "0", SERV, MYNAMEID, CUST, PAGE)
                            connect(CMD)
                        End If

                        If ListView1.Items(i).SubItems(2).Text <> "" Then
                            MYNAMEID = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                            CMD = String.Format("insert into t1 ( NUMBERS,DOWN_PAY ,UP_PAY  ,WIN  ,NAME,MYNAMEID,CUST,DESTS) values ( '{0}', '{1}{2}{3}','',{4}  ,'{5}','{6}','{7}','{8}');", NUMBER_SQL, DOWN_SQL, "", "", "1", SERV, MYNAMEID, CUST, PAGE)
                            connect(CMD)
                        End If
                    End If

                    If NUMBER.Length = 2 And ListView1.Items(i).SubItems(3).Text <> "" Then
                        MYNAMEID = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                        CMD = String.Format("insert into t1 ( NUMBERS,DOWN_PAY ,UP_PAY  ,WIN  ,NAME,MYNAMEID,CUST,DESTS) values ( '{0}', '{1}{2}{3}','',{4}  ,'{5}','{6}','{7}','{8}');", NUMBER_SQL, TOD_SQL, "", "", "2", SERV, MYNAMEID, CUST, PAGE)
                        connect(CMD)
                    End If
                    ' A three-digit โต๊ด is stored as "ว่าง" + "x" + amount with WIN 0. Example:
                    ' "123" with โต๊ด 20 gives DOWN_PAY 'ว่างx20'.
                    If NUMBER.Length = 3 And ListView1.Items(i).SubItems(3).Text <> "" Then
                        MYNAMEID = Format(Date.Now, "yyyyMMddHHmmssfff" & RANDOM_ALL())
                        CMD = String.Format("insert into t1 ( NUMBERS,DOWN_PAY ,UP_PAY  ,WIN  ,NAME,MYNAMEID,CUST,DESTS) values ( '{0}', '{1}{2}{3}','',{4}  ,'{5}','{6}','{7}','{8}');", NUMBER_SQL, "ว่าง", "x", TOD_SQL, "0", SERV, MYNAMEID, CUST, PAGE)
                        connect(CMD)
                    End If

                End If
            End If

            ProgressBarX1.Value += 1
            Me.ListView1.EnsureVisible(i)

            Application.DoEvents()
        Next
        ' The list is cleared and the form closes, so saving the same data again needs a fresh
        ' load.
        ListView1.Items.Clear()
        ProgressBarX1.Value = 0
        PanelEx2.Visible = False
        frmMain1.Cursor = Cursors.Default

        MessageBox.Show("นำเข้าข้อมูลเสร็จแล้ว")
        Me.Close()


    End Sub

    ''' <summary>
    ''' Fills A_CUST with every customer, then re-queries it when รหัสบุคคลแสดง is not its
    ''' placeholder text. The second query keeps customers whose Admin_customer_ALL equals that
    ''' value or any of รหัสบุคคลแสดง2 to 10 not equal to "เลือกบุคคล". Example: รหัสบุคคลแสดง "A",
    ''' รหัสบุคคลแสดง3 "B", the rest placeholders gives the filter `Admin_customer_ALL`='A' OR
    ''' `Admin_customer_ALL`='B'.
    ''' </summary>
    Private Sub frmImportExcelDataManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        A_CUST = connect("SELECT DISTINCT `name`,DBname AS DB from customer")

        If รหัสบุคคลแสดง <> "เลือกผู้ใช้" Then
            ' A Nothing value is escaped as "" through If(x, "").
            Dim STR As String = "`Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง, "")) & "'"
            If รหัสบุคคลแสดง2 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง2, "")) & "'"
            End If
            If รหัสบุคคลแสดง3 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง3, "")) & "'"
            End If
            If รหัสบุคคลแสดง4 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง4, "")) & "'"
            End If
            If รหัสบุคคลแสดง5 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง5, "")) & "'"
            End If
            If รหัสบุคคลแสดง6 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง6, "")) & "'"
            End If
            If รหัสบุคคลแสดง7 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง7, "")) & "'"
            End If
            If รหัสบุคคลแสดง8 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง8, "")) & "'"
            End If
            If รหัสบุคคลแสดง9 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง9, "")) & "'"
            End If
            If รหัสบุคคลแสดง10 <> "เลือกบุคคล" Then
                STR = STR & " OR `Admin_customer_ALL`='" & MySqlHelper.EscapeString(If(รหัสบุคคลแสดง10, "")) & "'"
            End If
            A_CUST = connect("SELECT DISTINCT `name`,DBname AS DB from customer where " & STR)
        End If

        ' Items read "DB : name" in row order, keeping the combo index equal to the A_CUST row
        ' index.
        ComboBoxcust.Items.Clear()
        For i As Integer = 0 To A_CUST.Tables(0).Rows.Count - 1 Step 1
            ComboBoxcust.Items.Add(A_CUST.Tables(0).Rows(i).Item("DB") & " : " & A_CUST.Tables(0).Rows(i).Item("name"))
        Next
        ' The last three imports are loaded into the history labels after the customer list is
        ' ready.
        Read_History()

    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX3.Click
        ' Opens the sample workbook under Path\excel with the shell's default program for .xls
        ' files.
        Call System.Diagnostics.Process.Start(Path & "\excel\example.xls")
    End Sub

    ''' <summary>
    ''' Also run by Ctrl+V through ProcessCmdKey. It reads the clipboard's comma-separated format
    ''' into a DataTable shown in DataGridView1, then fills ListView1 through ReadFromDataGrid. Any
    ''' exception, including one from ReadFromDataGrid, ends in the single error message in the
    ''' catch.
    ''' </summary>
    Private Sub ButtonX5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX5.Click
        Me.DataGridView1.DataSource = Nothing
        Try
            Dim iData As IDataObject = Clipboard.GetDataObject()

            If Not iData Is Nothing Then

                If (iData.GetDataPresent(DataFormats.CommaSeparatedValue)) Then
                    Dim sr As New IO.StreamReader(CType(iData.GetData(DataFormats.CommaSeparatedValue), IO.Stream))
                    Dim strLine As String = ""
                    Dim dtReturn As New DataTable
                    Dim i As Integer

                    With dtReturn
                        .TableName = "Bookings"
                        ' Peek returns -1 at the end of the stream, which ends the loop.
                        Do While sr.Peek > 0
                            i = 0
                            strLine = sr.ReadLine()
                            ' Lines are split on every comma, with no quote handling.
                            Dim sa As Array = strLine.Split(",".ToCharArray)
                            ' The column count comes from the first line only. A later line with
                            ' more fields makes drow(i) throw, which lands in the catch.
                            If .Columns.Count <= 0 Then
                                For i = 0 To sa.GetUpperBound(0)
                                    .Columns.Add()
                                Next
                                i = 0
                            End If
                            Dim drow As DataRow = .NewRow()

                            For i = 0 To sa.GetUpperBound(0)
                                drow(i) = sa.GetValue(i)
                            Next
                            i = 0
                            .Rows.Add(drow)
                            drow = Nothing
                        Loop
                    End With

                    sr.Close()
                    ' Unlike the workbook path, this path does not record history.
                    Me.DataGridView1.DataSource = dtReturn
                    ReadFromDataGrid()
                    loadPage()
                Else
                    MessageBox.Show("clipboard ไม่พบข้อมูล ประเภท comma delimited.")
                End If
            Else
                MessageBox.Show("clipboard ไม่พบข้อมูล")
            End If


        Catch ex As Exception
            MessageBox.Show("ไม่สามารถจัดเก็บได้ ลองใช้แบบเลือกไฟล์", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub


    ''' <summary>
    ''' Fills ListView1 from DataGridView1, treating cell (column 2, row 0) as a possible header.
    ''' The header is compared both raw and after Form_เข้ารหัส.Encrypt1 with a fixed key. A raw
    ''' "บน" or a transformed "บน" selects RadioButton1; a transformed "ล่าง" or a raw "ได้" selects
    ''' RadioButton2. Otherwise the layout dialog decides.
    ''' </summary>
    Public Sub ReadFromDataGrid()

        Dim E_head As String = ""
        Dim E_head_Use As String = ""

        If DataGridView1.Rows.Count <> 0 Then
            E_head = CStr(DataGridView1.Item(2, 0).Value)
            E_head_Use = E_head
        End If

        E_head = Form_เข้ารหัส.Encrypt1(E_head, "19285")

        If E_head = "บน" Or E_head_Use = "บน" Then
            RadioButton1.Checked = True : RadioButton2.Checked = False
        ElseIf E_head = "ล่าง" Or E_head_Use = "ได้" Then
            RadioButton1.Checked = False : RadioButton2.Checked = True
        Else

            ' Clearing E_head here makes the loop below start at row 0, since an unrecognised
            ' first row is treated as data.
            E_head_Use = ""
            E_head = ""

            FormSelectTypeExcel.ShowDialog()
            ' Cancelling leaves the grid filled, but ListView1 is not cleared or refilled.
            If FormSelectTypeExcel.ReturnVAL = -1 Then
                frmMain1.Cursor = Cursors.Default
                PanelEx2.Visible = False
                ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
                Application.DoEvents()
                Exit Sub
            ElseIf FormSelectTypeExcel.ReturnVAL = 1 Then
                RadioButton1.Checked = True : RadioButton2.Checked = False
            ElseIf FormSelectTypeExcel.ReturnVAL = 2 Then
                RadioButton1.Checked = False : RadioButton2.Checked = True
            End If

        End If

        Me.ListView1.Items.Clear()
        Dim N_COMPLETE As Integer = 0
        Dim N_ERRORS As Integer = 0

        Dim iFF As Integer = 0

        ' Row 0 is skipped only when E_head is non-empty. In the recognised branches E_head holds
        ' Encrypt1's result, not the raw header text.
        If E_head <> "" Then
            iFF = 1
        End If

        For i As Integer = iFF To DataGridView1.Rows.Count - 1

            Dim ตัวเลข As String = ""
            Dim บน As String = ""
            Dim ล่าง As String = ""
            Dim โต๊ด As String = ""

            ' Exactly four grid columns are read. Data with fewer columns makes Item throw here,
            ' and from ButtonX5_Click that reaches its catch.
            If RadioButton1.Checked = True Then
                ตัวเลข = CStr(DataGridView1.Item(0, i).Value)
                บน = CStr(DataGridView1.Item(1, i).Value)
                ล่าง = CStr(DataGridView1.Item(2, i).Value)
                โต๊ด = CStr(DataGridView1.Item(3, i).Value)
            Else
                ตัวเลข = CStr(DataGridView1.Item(0, i).Value)
                บน = CStr(DataGridView1.Item(1, i).Value)
                โต๊ด = CStr(DataGridView1.Item(2, i).Value)
                ล่าง = CStr(DataGridView1.Item(3, i).Value)
            End If
            ' Unlike the workbook loop, an empty number skips just this row and reading continues
            ' with the next.
            If ตัวเลข = "" Then

            Else

                With Me.ListView1
                    Dim RndListNameback As Integer = .Items.Count
                    .Items.Add(ตัวเลข.Replace("ว่าง", ""))
                    .Items(RndListNameback).SubItems.Add(บน)
                    .Items(RndListNameback).SubItems.Add(ล่าง)
                    .Items(RndListNameback).SubItems.Add(โต๊ด)


                    If checkData(ตัวเลข.Replace("ว่าง", ""), บน, ล่าง, โต๊ด) = True Then
                        N_COMPLETE = N_COMPLETE + 1
                    Else
                        N_ERRORS = N_ERRORS + 1
                        .Items(RndListNameback).ForeColor = Color.Red
                    End If
                    ' The message subitem is added for every row, valid or not, keeping five
                    ' subitems per item.
                    .Items(RndListNameback).SubItems.Add(N_ERROR)
                End With


            End If
        Next
        Label3.Text = "จำนวนเหมาะสม ... " & N_COMPLETE & " ชุด"
        Label7.Text = "จำนวนผิดพลาด ... " & N_ERRORS & " ชุด"

    End Sub
    ''' <summary>
    ''' Shifts the history down one slot (X3 takes X2, X2 takes X1) and puts the current file path
    ''' plus "  &lt;===  " plus the selected layout text in X1. All three lines are then rewritten
    ''' to import_excel.databin under Path, replacing its contents. All_click relies on the "
    ''' &lt;===  " separator to recover the path.
    ''' </summary>
    Public Sub SAVE_History()
        LabelX3.Text = LabelX2.Text
        LabelX2.Text = LabelX1.Text
        If RadioButton1.Checked = True Then
            LabelX1.Text = TextBoxX1.Text & "  <===  " & RadioButton1.Text.Replace("(ตัวเลข.0_บน.0_ล่าง.2_โต๊ด)", "บน_ล่าง_โต๊ด") & "  "
        Else
            LabelX1.Text = TextBoxX1.Text & "  <===  " & RadioButton2.Text.Replace("(ตัวเลข.0_บน.0_ล่าง.2_โต๊ด)", "บน_ล่าง_โต๊ด") & "  "
        End If
        ' CreateText overwrites any existing history file.
        Dim F As IO.StreamWriter = IO.File.CreateText(Path & "\import_excel.databin")
        F.WriteLine(LabelX1.Text)
        F.WriteLine(LabelX2.Text)
        F.WriteLine(LabelX3.Text)
        F.Close()

    End Sub
    ''' <summary>
    ''' Restores LabelX1 to X3 from the first three lines of the history file, creating the file
    ''' with three blank lines if it does not exist. Blank lines still use up a position. Example:
    ''' content "a", "", "c" gives X1 "a", X2 empty, X3 "c". Lines after the third are ignored.
    ''' </summary>
    Public Sub Read_History()

        LabelX1.Text = ""
        LabelX2.Text = ""
        LabelX3.Text = ""

        If Not IO.File.Exists(Path & "\import_excel.databin") Then
            Dim FILE_save As IO.StreamWriter = IO.File.CreateText(Path & "\import_excel.databin")
            FILE_save.WriteLine("")
            FILE_save.WriteLine("")
            FILE_save.WriteLine("")
            FILE_save.Close()
        End If

        Dim F_READ As New IO.StreamReader(Path & "\import_excel.databin", False)
        Dim STR As String = F_READ.ReadToEnd
        F_READ.Close()

        Dim args() As String = Split(STR, vbNewLine)
        Dim i As Integer = 1
        For Each value As String In args
            If value <> "" Then
                If i = 1 Then LabelX1.Text = value
                If i = 2 Then LabelX2.Text = value
                If i = 3 Then LabelX3.Text = value
            End If
            i = i + 1
        Next value


    End Sub

    Private Sub All_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelX3.Click, LabelX2.Click, LabelX1.Click
        ' The text before the first "  <===  " is the saved path. A blank label gives "" and
        ' triggers no load.
        TextBoxX1.Text = CStr(sender.Text).Split(New String() {"  <===  "}, StringSplitOptions.None)(0)
        If TextBoxX1.Text <> "" Then ButtonX2_Click(Nothing, Nothing)
    End Sub

    Private Sub ALL_Over(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX3.MouseHover, LabelX2.MouseHover, LabelX1.MouseHover
        ' Gives the history labels a hover highlight, which ALL_Leav removes.
        sender.BackColor = Color.LightYellow
    End Sub

    Private Sub ALL_Leav(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX3.MouseLeave, LabelX2.MouseLeave, LabelX1.MouseLeave
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub ComboBoxcust_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxcust.SelectedIndexChanged
        loadPage()
    End Sub
    ''' <summary>
    ''' Sets TextBoxPage to the next page for the selected customer: one more than the largest DESTS
    ''' rounded down, across all of that customer's rows. Example: DESTS 1, 2.5 and 3 give 4, and no
    ''' rows give 1. Any exception, such as no selection (index -1) or a non-numeric DESTS, makes it
    ''' 1.
    ''' </summary>
    Public Sub loadPage()
        Try
            Dim cls As String = MySqlHelper.EscapeString(CStr(A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex).Item("DB")))


            ' The ORDER BY does not affect the result, because the largest value is found by
            ' scanning every row.
            Dim ALL As DataSet = connect("select DESTS from t1 where CUST='" & cls & "' order by NUMBERS ")
            Dim lastpage As Integer = 0
            For i As Integer = 0 To ALL.Tables(0).Rows.Count - 1 Step 1
                lastpage = Math.Max(lastpage, Math.Floor(CDec(ALL.Tables(0).Rows(i).Item("DESTS"))))
            Next
            TextBoxPage.Text = (lastpage + 1)
        Catch ex As Exception
            TextBoxPage.Text = 1
        End Try
    End Sub

End Class
