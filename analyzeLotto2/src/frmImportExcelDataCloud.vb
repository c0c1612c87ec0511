Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices
Imports System.Runtime.InteropServices.Marshal
Imports System.IO.StreamReader
Imports System.IO

''' <summary>
''' Looks up a 9-digit number through an embedded web browser, turns the returned text into
''' number/amount/type entries in ListView1, and writes the valid entries as rows of tb_check_dreams
''' for the chosen customer and page. Pressing Enter or clicking PanelEx4 starts a navigation, and
''' WebBrowser1_DocumentCompleted splits off the header fields and keeps the body in text1. It then
''' restarts Timer1, whose tick validates and parses text1 into the list, totals the amounts and
''' calls loadPage. loadPage picks the next page number and enables or disables saving against a
''' price limit. ButtonX4 then inserts one row per filled amount column. A_CUST is loaded on form
''' load and backs ComboBoxcust row for row.
''' </summary>
Public Class frmImportExcelDataCloud
    ''' <summary>
    ''' Holds the message from the last failing checkData call and is reset to empty each time it
    ''' runs.
    ''' </summary>
    Dim N_ERROR As String = ""
    Dim DATAType As DataSet

    ''' <summary>
    ''' Set False when the form loads and True once a save loop has finished; it is public, so code
    ''' outside the form can read it.
    ''' </summary>
    Public ISOK As Boolean = False
    ''' <summary>
    ''' Customer rows; ComboBoxcust items are added in the same row order, so
    ''' ComboBoxcust.SelectedIndex is used directly as a row index here.
    ''' </summary>
    Dim A_CUST As DataSet = Nothing


    ''' <summary>
    ''' Response body kept from WebBrowser1_DocumentCompleted until Timer1_Tick parses it.
    ''' </summary>
    Dim text1 As String = ""
    ''' <summary>
    ''' Checks the rules in order and stops at the first failure with N_ERROR set: the number must
    ''' be at most 3 characters and convert to Integer, each non-empty amount must convert, and a
    ''' 1-character number may not have a โต๊ด value. For example, ("5","10","","3") fails only on
    ''' the last rule.
    ''' </summary>
    Public Function checkData(ByVal ตัวเลข As String, ByVal บน As String, ByVal ล่าง As String, ByVal โต๊ด As String) As Boolean
        N_ERROR = ""
        If ตัวเลข.Length > 3 Then
            N_ERROR = "ตัวเลขผิด"
            Return False
        End If

        Try
            ' The implicit String-to-Integer conversion throws on text such as "1a" or "", so the
            ' catch turns it into a validation failure; the converted value itself is discarded.
            Dim NUMBER As Integer = ตัวเลข
        Catch ex As Exception
            N_ERROR = "ตัวเลขผิด"
            Return False
        End Try

        If บน <> "" Then
            Try
                Dim NUMBER As Integer = บน
            Catch ex As Exception
                N_ERROR = "บนผิด"
                Return False
            End Try
        End If
        If ล่าง <> "" Then
            Try
                Dim NUMBER As Integer = ล่าง
            Catch ex As Exception
                N_ERROR = "ล่างผิด"
                Return False
            End Try
        End If
        If โต๊ด <> "" Then
            Try
                Dim NUMBER As Integer = โต๊ด
            Catch ex As Exception
                N_ERROR = "โต๊ดผิด"
                Return False
            End Try
        End If

        If ตัวเลข.Length = 1 Then
            If โต๊ด <> "" Then
                N_ERROR = "ตัวเลข 1 ตัว มีโต๊ดไม่ได้"
                Return False
            End If
        End If


        Return True
    End Function

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; Nothing is returned unchanged.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

    Private Sub ButtonX4_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX4.Click
        ' Users whose program_login_mode is not "ADMIN" are stopped while Server_STATUS is "OFF";
        ' admins continue.
        If Server_STATUS = "OFF" And program_login_mode <> "ADMIN" Then
            MessageBox.Show("ระบบปิดให้บริการชั่วคราว กรุณาติดต่อผู้ดูแลระบบ", "ข้อความระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub

        End If

        If Me.ListView1.Items.Count = 0 Then
            MessageBox.Show("กรุณาเลือกอย่างน้อย 1 รายการ")
            Exit Sub
        End If

        If ComboBoxcust.Text = "" Then
            MessageBox.Show("กรุณาเลือกลูกค้า")
            Exit Sub
        End If
        If TextBoxPage.Text = "" Then
            MessageBox.Show("กรุณาระบุหน้า 1 หน้า")
            Exit Sub

        End If
        If IsNumeric(TextBoxPage.Text) = False Then
            MessageBox.Show("กรุณาระบุหน้า ให้ถูกต้อง")
            Exit Sub

        End If
        LOG("บันทึกข้อมูล:---" & MaskedTextBox1.Text, True)
        frmMain1.Cursor = Cursors.WaitCursor
        PanelEx2.Visible = True
        Application.DoEvents()
        ' The bar is advanced once per list row, skipped red rows included, so its Maximum equals
        ' the item count.
        ProgressBarX1.Maximum = Me.ListView1.Items.Count

        Dim namemain As String = SqlText(ชื่อเครื่องหลัก)
        ' Reads the customer name at ComboBoxcust.SelectedIndex, which depends on the combo items
        ' matching A_CUST rows in order.
        Dim name_A As String = SqlText(A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex)("ชื่อลูกค้า"))
        Dim Page As String = Me.TextBoxPage.Text
        Dim SQL As String = ""
        Dim datetimenow As String = ""
        Dim NOT4 As String = ""


        ' Columns are SubItems(0) number, 1 to 3 amounts and 4 the error text; red rows carry
        ' errors and are skipped. In each INSERT, user_id receives the customer name ({7}), page
        ' receives Page ({8}) and active_time receives the timestamp ({6}).
        For i = 0 To Me.ListView1.Items.Count - 1
            If ListView1.Items(i).ForeColor <> Color.Red Then
                ' A single-digit number inserts column 1 with customer_id "1" and column 2 with
                ' customer_id "2", one row each.
                If ListView1.Items(i).SubItems(0).Text.Length = 1 Then
                    NOT4 = Me.ListView1.Items(i).SubItems(0).Text
                    If Me.ListView1.Items(i).SubItems(1).Text <> "" Then
                        ' The timestamp is rebuilt before each insert, so each row gets its own
                        ' active_time made of a millisecond time plus the RANDOM_ALL() suffix.
                        datetimenow = Format(Now, "yyyy-MM-dd HH:mm:ss.fff-" & RANDOM_ALL())
                        SQL = String.Format("INSERT INTO tb_check_dreams(dream_number,bon,bottom,other,customer_id,user_id,page,active_time)" & _
                                            "VALUES('{0}','{1}','{2}','{3}','{4}','{7}','{8}','{6}')", (New Object() {NOT4, Me.ListView1.Items(i).SubItems(1).Text, "", "", "1", namemain, datetimenow, name_A, Page}))
                        Connect(SQL)
                    End If
                    If Me.ListView1.Items(i).SubItems(2).Text <> "" Then
                        datetimenow = Format(Now, "yyyy-MM-dd HH:mm:ss.fff-" & RANDOM_ALL())
                        SQL = String.Format("INSERT INTO tb_check_dreams(dream_number,bon,bottom,other,customer_id,user_id,page,active_time)" & _
                                            "VALUES('{0}','{1}','{2}','{3}','{4}','{7}','{8}','{6}')", (New Object() {NOT4, Me.ListView1.Items(i).SubItems(2).Text, "", "", "2", namemain, datetimenow, name_A, Page}))
                        Connect(SQL)
                    End If

                End If
                ' For numbers of 2 or more digits, when columns 1 and 2 are both filled they go
                ' into a single row. For example, "12" with "10" and "5" gives bon=10,
                ' bottom="โต๊ด", other=5, customer_id "1". Otherwise each filled column becomes
                ' its own row.
                If ListView1.Items(i).SubItems(0).Text.Length >= 2 Then
                    NOT4 = Me.ListView1.Items(i).SubItems(0).Text
                    If Me.ListView1.Items(i).SubItems(1).Text <> "" And Me.ListView1.Items(i).SubItems(2).Text <> "" Then
                        datetimenow = Format(Now, "yyyy-MM-dd HH:mm:ss.fff-" & RANDOM_ALL())
                        SQL = String.Format("INSERT INTO tb_check_dreams(dream_number,bon,bottom,other,customer_id,user_id,page,active_time)" & _
                                            "VALUES('{0}','{1}','{2}','{3}','{4}','{7}','{8}','{6}')", (New Object() {NOT4, Me.ListView1.Items(i).SubItems(1).Text, "โต๊ด", Me.ListView1.Items(i).SubItems(2).Text, "1", namemain, datetimenow, name_A, Page}))
                        Connect(SQL)
                    Else
                        If Me.ListView1.Items(i).SubItems(1).Text <> "" Then
                            datetimenow = Format(Now, "yyyy-MM-dd HH:mm:ss.fff-" & RANDOM_ALL())
                            SQL = String.Format("INSERT INTO tb_check_dreams(dream_number,bon,bottom,other,customer_id,user_id,page,active_time)" & _
                                                "VALUES('{0}','{1}','{2}','{3}','{4}','{7}','{8}','{6}')", (New Object() {NOT4, Me.ListView1.Items(i).SubItems(1).Text, "", "", "1", namemain, datetimenow, name_A, Page}))
                            Connect(SQL)
                        End If
                        If Me.ListView1.Items(i).SubItems(2).Text <> "" Then
                            datetimenow = Format(Now, "yyyy-MM-dd HH:mm:ss.fff-" & RANDOM_ALL())
                            SQL = String.Format("INSERT INTO tb_check_dreams(dream_number,bon,bottom,other,customer_id,user_id,page,active_time)" & _
                                                "VALUES('{0}','{1}','{2}','{3}','{4}','{7}','{8}','{6}')", (New Object() {NOT4, Me.ListView1.Items(i).SubItems(2).Text, "", "", "2", namemain, datetimenow, name_A, Page}))
                            Connect(SQL)
                        End If
                    End If

                    ' Column 3 is inserted independently with customer_id "4"; it is only reached
                    ' for numbers of length 2 or more.
                    If Me.ListView1.Items(i).SubItems(3).Text <> "" Then
                        datetimenow = Format(Now, "yyyy-MM-dd HH:mm:ss.fff-" & RANDOM_ALL())
                        SQL = String.Format("INSERT INTO tb_check_dreams(dream_number,bon,bottom,other,customer_id,user_id,page,active_time)" & _
                                            "VALUES('{0}','{1}','{2}','{3}','{4}','{7}','{8}','{6}')", (New Object() {NOT4, Me.ListView1.Items(i).SubItems(3).Text, "", "", "4", namemain, datetimenow, name_A, Page}))
                        Connect(SQL)
                    End If
                End If



            End If
            Me.ProgressBarX1.Value += 1
            ' Scrolls the row being saved into view; DoEvents repaints the progress during the
            ' loop.
            Me.ListView1.EnsureVisible(i)
            Application.DoEvents()
        Next
        ' After the loop the form is reset to its initial labels, and Timer2 returns focus to
        ' MaskedTextBox1 for the next lookup.
        Me.ListView1.Items.Clear()
        ProgressBarX1.Value = 0
        PanelEx2.Visible = False
        frmMain1.Cursor = Cursors.Default

        MessageBox.Show("บันทึกข้อมูลเสร็จสิ้น")
        ISOK = True
        Label3.Text = "ผลลัพธ์"
        Label7.Text = "เลข-วาง ที่ใช้ไม่ได้ 0 เลข"
        PriceAll.Text = "ราคารวมทั้งหมด"
        LabelName.Text = ""
        LabelNote.Text = ""
        Me.ListView1.Items.Clear()
        TextBoxX1.Text = ""
        MaskedTextBox1.Text = ""
        LabelTime.Text = ""
        Me.Timer2.Enabled = True

    End Sub
    Private Sub frmImportExcelDataManual_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ISOK = False

        ' Default customer list; it is replaced below when รหัสบุคคลแสดง is non-empty.
        A_CUST = Connect("SELECT ชื่อลูกค้า, ชื่อแสดง FROM tb_shortname WHERE STATUS='ON';")
        If (รหัสบุคคลแสดง <> "") Then
            ' Builds status ON AND (code match OR ...). Each further code is added unless its
            ' value is the literal string "NULL". For example, with only codes 1 and 2 set, the
            ' condition is สถานะ='ON' AND (รหัสบุคคล ='x' OR รหัสบุคคล2 ='y'.
            Dim str As String = "สถานะ=" & "'ON'" & " AND (" & "รหัสบุคคล =" & "'" & SqlText(รหัสบุคคลแสดง) & "'"
            If (รหัสบุคคลแสดง2 <> "NULL") Then
                str += " OR รหัสบุคคล2 =" & "'" & SqlText(รหัสบุคคลแสดง2) & "'"
            End If
            If (รหัสบุคคลแสดง3 <> "NULL") Then
                str += " OR รหัสบุคคล3 =" & "'" & SqlText(รหัสบุคคลแสดง3) & "'"
            End If
            If (รหัสบุคคลแสดง4 <> "NULL") Then
                str += " OR รหัสบุคคล4 =" & "'" & SqlText(รหัสบุคคลแสดง4) & "'"
            End If
            If (รหัสบุคคลแสดง5 <> "NULL") Then
                str += " OR รหัสบุคคล5 =" & "'" & SqlText(รหัสบุคคลแสดง5) & "'"
            End If
            If (รหัสบุคคลแสดง6 <> "NULL") Then
                str += " OR รหัสบุคคล6 =" & "'" & SqlText(รหัสบุคคลแสดง6) & "'"
            End If
            If (รหัสบุคคลแสดง7 <> "NULL") Then
                str += " OR รหัสบุคคล7 =" & "'" & SqlText(รหัสบุคคลแสดง7) & "'"
            End If
            If (รหัสบุคคลแสดง8 <> "NULL") Then
                str += " OR รหัสบุคคล8 =" & "'" & SqlText(รหัสบุคคลแสดง8) & "'"
            End If
            If (รหัสบุคคลแสดง9 <> "NULL") Then
                str += " OR รหัสบุคคล9 =" & "'" & SqlText(รหัสบุคคลแสดง9) & "'"
            End If
            If (รหัสบุคคลแสดง10 <> "NULL") Then
                str += " OR รหัสบุคคล10 =" & "'" & SqlText(รหัสบุคคลแสดง10) & "'"
            End If
            ' The closing parenthesis of the OR group is appended here, after all optional terms.
            A_CUST = Connect("SELECT ชื่อลูกค้า, ชื่อแสดง FROM tb_customer_mapping Where " & str & ")")
        End If


        ' Items read "name--display" and follow A_CUST row order, which ButtonX4_Click and
        ' loadPage depend on.
        ComboBoxcust.Items.Clear()
        For i = 0 To A_CUST.Tables(0).Rows.Count - 1
            ComboBoxcust.Items.Add(A_CUST.Tables(0).Rows(i)("ชื่อลูกค้า") & "--" & A_CUST.Tables(0).Rows(i)("ชื่อแสดง"))
        Next
        Label3.Text = "ผลลัพธ์"
        Label7.Text = "เลข-วาง ที่ใช้ไม่ได้ 0 เลข"
        PriceAll.Text = "ราคารวมทั้งหมด"
        LabelName.Text = ""
        LabelNote.Text = ""
        LabelTime.Text = ""
        Me.ListView1.Items.Clear()
        TextBoxX1.Text = ""
        MaskedTextBox1.Text = ""
        ' Restores the three recent lookups from SYSTEMHIS.log into Log1 to Log3.
        Call Read_History()
        Me.Timer2.Enabled = True
    End Sub


    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens template1.xlsx in the Path folder with the shell's associated program.
        System.Diagnostics.Process.Start(Path & "\template1.xlsx")
    End Sub

    Private Sub PanelEx4_Click(sender As System.Object, e As System.EventArgs) Handles PanelEx4.Click
        ' Removes the mask dashes and trims, e.g. "123-456-789" becomes "123456789", before the
        ' numeric and length checks.
        MaskedTextBox1.Text = Trim(MaskedTextBox1.Text.Replace("-", ""))
        If MaskedTextBox1.Text = "" Then
            MessageBox.Show("กรุณาระบุข้อมูลให้ถูกต้อง.", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MaskedTextBox1.Focus()
            Exit Sub
        End If

        If IsNumeric(MaskedTextBox1.Text) = False Then
            MessageBox.Show("กรุณาระบุข้อมูลให้ถูกต้อง.", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MaskedTextBox1.Focus()
            Exit Sub
        End If
        If MaskedTextBox1.Text.Length <> 9 Then
            MessageBox.Show("กรุณาระบุเลขบัตรให้ครบ 9 หลัก", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MaskedTextBox1.Focus()
            Exit Sub
        End If
        ' Navigation is asynchronous; the reply is handled in WebBrowser1_DocumentCompleted.
        WebBrowser1.Navigate(KPHostname & "/GET_DREAMS.php?namefe=YOUR_APP_ID" & "&checknum=" & MaskedTextBox1.Text.Replace("-", ""))


    End Sub
    ''' <summary>
    ''' Third header field of the last response; it is reset to 0 on each completed navigation.
    ''' </summary>
    Dim IDupdate As Integer = 0
    ''' <summary>
    ''' A reply beginning with "{" is read as "{name|note|id|time{body". The header goes to the
    ''' labels and IDupdate, and the body, stripped of "-" and "}", goes to text1.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As System.Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        IDupdate = 0
        WebBrowser1.Document.Encoding = "UTF-8"
        text1 = Trim(WebBrowser1.DocumentText)

        If text1.IndexOf("{") = 0 Then
            ' Takes the text between the first "{" and the last "{"; it is split on "|" and at
            ' least four fields are indexed.
            Dim list As String = text1.Substring(1, text1.LastIndexOf("{") - 1)
            text1 = text1.Substring(text1.LastIndexOf("{") + 1).Replace("-", "").Replace("}", "")
            Dim str As String() = list.Split("|")
            LabelName.Text = str(0)
            LabelNote.Text = str(1)
            ' Converted implicitly to Integer, so the third field has to be numeric.
            IDupdate = str(2)
            LabelTime.Text = str(3)

            Me.TextBoxX1.Text = "หมายเลข " & text1
            ' Records the lookup in the history before parsing, using the label values just set.
            SAVE_History()
            ' Turning Timer1 off and on restarts its interval, so the parse runs on a later tick
            ' outside this event.
            Me.Timer1.Enabled = False
            Me.Timer1.Enabled = True
        Else
            ' No message is shown when the second character is "<", the reply is empty, or the
            ' input box is empty; any other reply is reported as not found.
            If text1.IndexOf("<") = 1 Or text1 = "" Or Trim(MaskedTextBox1.Text) = "" Then

            Else
                MessageBox.Show("ไม่พบหมายเลขนี้ในระบบ " & MaskedTextBox1.Text, "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If


    End Sub
    ''' <summary>
    ''' One-shot parse: the timer disables itself, then text1 is checked and, if it passes, split
    ''' into list rows.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        Me.Timer1.Enabled = False
        ' Lower-casing lets the type letters b, i and w match, and lets "<br>" be removed together
        ' with the dashes.
        text1 = Trim(text1).ToLower
        text1 = text1.Replace("<br>", "-")
        text1 = text1.Replace("-", "")
        If text1 = "" Then
            MessageBox.Show("กรุณาป้อนตัวเลขอย่างน้อย 1 ตัวเลข", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        Else
            Dim FIRST_POINT As Integer = 0
            Dim LAST_POINT As Integer = 0
            ' Equal first and last positions mean "/" occurs at most once; a second occurrence is
            ' rejected. The same test is applied to "," below.
            FIRST_POINT = text1.IndexOf("/")
            LAST_POINT = text1.LastIndexOf("/")
            If FIRST_POINT <> LAST_POINT Then
                MessageBox.Show("พบเครื่องหมาย / จำนวน 2 ที่ กรุณาตรวจสอบ", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            FIRST_POINT = text1.IndexOf(",")
            LAST_POINT = text1.LastIndexOf(",")
            If FIRST_POINT <> LAST_POINT Then
                MessageBox.Show("พบเครื่องหมาย , จำนวน 2 ที่ กรุณาตรวจสอบ", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Every character must come from this set; the first character outside it rejects the
            ' whole text.
            Dim a As String = "0123456789/,/videblw"
            Dim Found As Boolean = False
            Dim WRONG_CODE As String = text1
            For i = 0 To WRONG_CODE.Length - 1
                If a.IndexOf(WRONG_CODE(i)) = -1 Then
                    Found = True
                    Exit For
                End If
            Next

            If Found = True Then
                MessageBox.Show("พบอักษรไม่ตรง มาตรฐาน 0-9,/,, หรือ videbl video=ดูพยากรณ์จากจำนวนล่าสุด(กรุณา /video ก่อนเสมอ) i=เลขในดวงที่จำนวนน้อยสุดจะแสดงในส่วนนี้ d=เลขในดวงที่มีจำนวนมากสุดจะแสดงในส่วนนี้ e=คนส่งที่จำนวนน้อยสุดจะแสดงในส่วนนี้ b=คนส่งที่มีจำนวนมากสุดจะแสดงในส่วนนี้ l=คนส่งแบบเรียงลำดับที่น้อยที่สุดไปยังมากสุด", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            '*****CHECK*****     CHECK     *****CHECK*****     CHECK     *****CHECK*****     CHECK     *****CHECK*****     CHECK
            '*****CHECK*****     CHECK     *****CHECK*****     CHECK     *****CHECK*****     CHECK     *****CHECK*****     CHECK
            FIRST_POINT = 0
            LAST_POINT = 0
            ' The last "/" must come before the first ",". When there is no ",", FIRST_POINT is
            ' -1, so this check fails, and a "," after the "/" is required.
            LAST_POINT = text1.LastIndexOf("/")
            FIRST_POINT = text1.IndexOf(",")
            If LAST_POINT >= FIRST_POINT Then
                MessageBox.Show("ตำแหน่งข้างหลัง / ต้นน้อย กว่าตำแหน่ง , ต้นที่หนึ่ง กรุณาตรวจสอบ เลข/ต่อท้ายด้วย,เสมอ เช่น 12/c", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


            ListView1.Items.Clear()
            Dim str As String = text1
            ' All user records as a string array.
            Dim recs() As String = str.Substring(str.LastIndexOf("/") + 1, str.IndexOf(",", str.LastIndexOf("/")) - str.LastIndexOf("/") - 1).Split(",")
            ' Get an array of the fields.
            Dim last_i As Integer = 0
            ' Item counts rejected rows, last_i counts accepted rows and PriceAll2 sums the
            ' amounts of accepted rows.
            Dim Item As Integer = 0
            Dim PriceAll2 As Decimal = 0
            For Each t As String In recs
                Dim N_ERROR2 As String = ""
                Dim flds() As String = t.Split("/")
                Dim numberA As String = ""
                Dim numberB As String = ""
                Dim numberTYPE As String = ""
                ' Missing fields stay "" because the index errors are swallowed; the empty check
                ' below handles them.
                Try
                    numberA = flds(0)
                Catch ex As Exception

                End Try
                Try
                    numberB = flds(1)
                Catch ex As Exception

                End Try
                Try
                    numberTYPE = flds(2)
                Catch ex As Exception

                End Try
                ' An incomplete record becomes a red placeholder row with the message in column 4
                ' and is counted as rejected.
                If numberA = "" Or numberB = "" Or numberTYPE = "" Then
                    Item += 1
                    ListView1.Items.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("รูปแบบไม่ถูกต้อง เลข/ข้อความ")
                    ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    Continue For
                End If
                ' Each failing rule overwrites N_ERROR2, so only the last failing rule's message
                ' is shown; a non-numeric amount with a bad type shows the type message.
                If IsNumeric(numberA) = False Then
                    N_ERROR2 = "[บน]ไม่ใช่ตัวเลข "
                End If

                If IsNumeric(numberB) = False Then
                    N_ERROR2 = "[ล่าง]ไม่ใช่ตัวเลข "
                End If
                ' The type picks the amount column: b goes to 1, i to 2 and w to 3, which
                ' ButtonX4_Click saves as customer_id "1", "2" and "4".
                If numberTYPE <> "b" And numberTYPE <> "i" And numberTYPE <> "w" Then
                    N_ERROR2 = "[ข้อความ]ไม่ถูกต้อง เลข/ข"
                End If
                If numberTYPE = "b" Then
                    If numberA.Length > 3 Then
                        N_ERROR2 = "[เลข]ต้องน้อยกว่า 3 ตัว เลข/ข"
                    End If
                End If
                If numberTYPE = "i" Then    'อิ = บน
                    If numberA.Length > 3 Then
                        N_ERROR2 = "[บน]ต้องน้อยกว่า 3 ตัว เลข,บน/อิ"
                    End If
                End If
                If numberTYPE = "w" Then    'วา = ล่าง
                    ' A "w" number must be 2 or 3 characters, in line with the save loop writing
                    ' column 3 only for numbers of length 2 or more.
                    If numberA.Length = 1 Or numberA.Length > 3 Then
                        N_ERROR2 = "[เลข]ต้องมี 2 ตัว หรือ 3 ตัว,ล่าง/วา"
                    End If
                End If

                ' Every row gets five columns (number, three amounts, message), so the fixed
                ' SubItems indexes used when saving stay valid.
                ListView1.Items.Add(numberA)
                If numberTYPE = "b" Then
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(numberB)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(N_ERROR2)
                    If N_ERROR2 <> "" Then
                        ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    End If

                ElseIf numberTYPE = "i" Then
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(numberB)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(N_ERROR2)
                    If N_ERROR2 <> "" Then
                        ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    End If

                ElseIf numberTYPE = "w" Then
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(numberB)
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(N_ERROR2)
                    If N_ERROR2 <> "" Then
                        ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    End If
                Else
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                    ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(N_ERROR2)
                    If N_ERROR2 <> "" Then
                        ListView1.Items(ListView1.Items.Count - 1).ForeColor = Color.Red
                    End If

                End If
                If N_ERROR2 = "" Then
                    last_i += 1
                    ' Only accepted rows add to the total, through Cdec2.
                    PriceAll2 += Cdec2(numberB, False)
                Else
                    Item += 1
                End If


            Next
            Label3.Text = "ผลลัพธ์ " & last_i & " รายการ"
            Label7.Text = "เลข-วาง ที่ใช้ไม่ได้ " & Item & " รายการ"
            ' loadPage later reads this label text back as the current total.
            PriceAll.Text = "ราคารวมทั้งหมด " & PriceAll2 & " บาท"


            ' Recomputes the page number and price-limit check with the new total.
            Call loadPage()

        End If



    End Sub

    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        ' One-shot: disables itself after moving focus to the input box.
        Me.Timer2.Enabled = False
        Me.MaskedTextBox1.Focus()
    End Sub

    Private Sub MaskedTextBox1_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MaskedTextBox1.KeyDown
        If e.KeyData = Keys.Enter Then
            ' Enter runs the same lookup as clicking PanelEx4.
            PanelEx4_Click(Nothing, Nothing)

        End If

    End Sub

    Private Sub MaskedTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles MaskedTextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Shifts the history down one slot (Log1 to Log2, Log2 to Log3, dropping the old Log3), puts
    ''' the current lookup first, and rewrites SYSTEMHIS.log with the three lines.
    ''' </summary>
    Public Sub SAVE_History()

        Log3.Text = Log2.Text
        Log2.Text = Log1.Text

        ' Each entry starts with the 9-digit number, which All_click takes back out.
        Log1.Text = MaskedTextBox1.Text & " ชื่อ" & LabelName.Text & " อัพเดต " & LabelTime.Text & ","

        ' File.CreateText replaces the file, so it holds just these three lines.
        Dim sw As StreamWriter = File.CreateText(Path & "\SYSTEMHIS.log")
        sw.WriteLine(Log1.Text)
        sw.WriteLine(Log2.Text)
        sw.WriteLine(Log3.Text)
        sw.Close()


    End Sub
    Public Sub Read_History()
        Log1.Text = ""
        Log2.Text = ""
        Log3.Text = ""


        ' A missing file is created with three blank lines before it is read.
        If Not File.Exists(Path & "\SYSTEMHIS.log") Then
            Dim sw As StreamWriter = File.CreateText(Path & "\SYSTEMHIS.log")
            sw.WriteLine("")
            sw.WriteLine("")
            sw.WriteLine("")
            sw.Close()
        End If


        Dim KeepString As String = ""
        Dim FILESEARCH As New StreamReader(Path & "\SYSTEMHIS.log", False)
        KeepString = FILESEARCH.ReadToEnd
        FILESEARCH.Close()
        ' count advances for every line, blank ones included, so a blank second line leaves Log2
        ' empty instead of moving the third line up.
        Dim str() As String = Split(KeepString, vbNewLine, -1)
        Dim count = 1
        For Each s As String In str
            If s <> "" Then
                If count = 1 Then
                    Log1.Text = s
                ElseIf count = 2 Then
                    Log2.Text = s
                ElseIf count = 3 Then
                    Log3.Text = s
                End If
            End If
            count += 1
        Next

    End Sub

    Private Sub All_click(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles Log3.Click, Log2.Click, Log1.Click
        ' Labels of 9 characters or fewer, such as empty slots, are ignored; otherwise the first 9
        ' characters, the saved number, go back into the input box.
        If sender.Text.ToString.Length > 9 Then
            Me.MaskedTextBox1.Text = sender.Text.ToString.Substring(0, 9)
        End If


    End Sub
    Private Sub ALL_Over(sender As System.Object, e As System.EventArgs) Handles Log3.MouseHover, Log2.MouseHover, Log1.MouseHover
        ' Late-bound property set on whichever history label raised the event.
        sender.backcolor = Color.LightYellow

    End Sub
    Private Sub ALL_Leav(sender As System.Object, e As System.EventArgs) Handles Log3.MouseLeave, Log2.MouseLeave, Log1.MouseLeave
        sender.backcolor = Color.Transparent

    End Sub


    Private Sub TextBoxPage_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBoxPage.TextChanged

    End Sub

    Private Sub ComboBoxcust_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBoxcust.SelectedIndexChanged
        Call loadPage()
    End Sub

    ''' <summary>
    ''' Sets TextBoxPage to one more than the highest floored page among this customer's rows with
    ''' an empty finance_date; pages 1, 2 and 2.5 give 3. Then it disables ButtonX4 if the current
    ''' total exceeds CheckPriceAmountThai_Cust for that customer.
    ''' </summary>
    Public Sub loadPage()

        Try
            Dim name As String = A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex)("ชื่อลูกค้า")
            Dim SQL As DataSet = Connect("SELECT * FROM tb_check_dreams WHERE finance_date='' AND user_id='" & SqlText(name) & "';")
            Dim last_page = 0
            For i = 0 To SQL.Tables(0).Rows.Count - 1
                last_page = Math.Max(last_page, Math.Floor(CDec(SQL.Tables(0).Rows(i)("page"))))
            Next
            TextBoxPage.Text = last_page + 1
            Dim default_Max As Decimal = CheckPriceAmountThai_Cust(name)
            ' Strips the label wording, dashes and commas before Val; "ราคารวมทั้งหมด 1500 บาท"
            ' gives 1500, and the reset label gives 0.
            If Val(Me.PriceAll.Text.Replace("ราคารวมทั้งหมด", "").Replace("บาท", "").Replace("-", "").Replace(",", "")) > default_Max Then
                MessageBox.Show("ราคารวมทั้งหมดของ หน้าค้างปัจจุบันเกินวงเงิน กรุณาสร้างหน้าใหม่", "ข้อความจากระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonX4.Enabled = False
            Else
                ButtonX4.Enabled = True
            End If
        Catch ex As Exception
            ' Any failure, such as no customer selected or a non-numeric page value, sets the page
            ' to 1 and leaves ButtonX4 as it was.
            Me.TextBoxPage.Text = 1
        End Try

    End Sub

End Class
