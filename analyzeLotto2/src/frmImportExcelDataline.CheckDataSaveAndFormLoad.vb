Imports System.Data
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.IO

Partial Public Class frmImportExcelDataline
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Validates one row of number and amounts, storing the reason in the shared N_ERROR field and
    ''' returning False at the first failed check. It returns True with N_ERROR left as "". Empty
    ''' amounts are allowed, but the number itself is required, because CInt("") throws and gives
    ''' "Digit ไม่ถูกต้อง".
    ''' </summary>
    Public Function checkData(ByVal ตัวเลข As String, ByVal บน As String, ByVal ล่าง As String, ByVal โต๊ด As String) As Boolean

        N_ERROR = ""

        ' Length is checked before the numeric test, so "12345" reports the digit-count message
        ' rather than a conversion error.
        If ตัวเลข.Length > 3 Then

            N_ERROR = "Digit มากกว่า 3"
            Return False
        End If

        Try
            Dim int

            ' The result is discarded; only whether CInt throws matters. CInt rounds instead of
            ' throwing, so a value such as "1.5" also passes.
            int = CInt(ตัวเลข)

        Catch ex As Exception

            N_ERROR = "Digit ไม่ถูกต้อง"
            Return False
        End Try

        If บน <> "" Then
            Try
                Dim int2

                int2 = CInt(บน)

            Catch ex As Exception

                N_ERROR = "บนไม่ถูกต้อง"
                Return False
            End Try

        End If

        If ล่าง <> "" Then

            Try
                Dim int2

                int2 = CInt(ล่าง)

            Catch ex As Exception

                N_ERROR = "ล่างไม่ถูกต้อง"
                Return False
            End Try

        End If

        If โต๊ด <> "" Then
            Try
                Dim int2

                int2 = CInt(โต๊ด)

            Catch ex As Exception

                N_ERROR = "โต๊ดไม่ถูกต้อง"
                Return False
            End Try

        End If

        ' A one-digit number may carry top and bottom amounts but not a tod amount. This matches
        ' the import loop, which never reads column 3 for one-digit rows.
        If ตัวเลข.Length = 1 Then

            If โต๊ด <> "" Then

                N_ERROR = "Digit 1 ตัวห้ามใส่โต๊ด"
                Return False

            End If

        End If


        Return True
    End Function
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click

        ' The check needs both conditions: offline mode is blocked unless the login mode is
        ' exactly "SUPPER_ADMIN". When the server status is anything other than "OFFLINE", every
        ' user may import.
        If Server_STATUS = "OFFLINE" And program_login_mode <> "SUPPER_ADMIN" Then

            MessageBox.Show("กรุณา Login เป็น Admin เท่านั้น", "ผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If ListView1.Items.Count = 0 Then

            MessageBox.Show("ไม่พบข้อมูลสำหรับนำเข้า")

            Exit Sub
        End If

        If ComboBoxcust.Text = "" Then

            MessageBox.Show("กรุณาเลือกเจ้ามือ")
            Exit Sub
        End If

        If TextBoxPage.Text = "" Then

            MessageBox.Show("ระบุจำนวนหน้าไม่ถูกต้อง")
            Exit Sub

        End If

        If Not IsNumeric(TextBoxPage.Text) Then

            MessageBox.Show("จำนวนหน้าต้องเป็นเลข")
            Exit Sub

        End If


        frmMain1.Cursor = Cursors.WaitCursor
        PanelEx2.Visible = True
        Application.DoEvents()

        ' The maximum is the full row count because the value is stepped once per row, red rows
        ' included, so the bar ends exactly at Maximum.
        ProgressBarX1.Maximum = ListView1.Items.Count

        Dim ชื่อเครื่อง2 As String = ชื่อเครื่องหลัก
        ' The combo is filled in A_CUST row order during Load, so SelectedIndex doubles as the row
        ' index for the customer code.
        Dim รหัสเจ้ามือ As String = A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex).Item("CUST_CODE")
        Dim page As String = TextBoxPage.Text

        Dim Sql As String = ""
        Dim DATE_SELL As String = ""

        Dim digit As String = ""
        For i As Integer = 0 To ListView1.Items.Count - 1

            ' Red rows are the ones ReadCode marked as errors; they are skipped without any
            ' insert.
            If ListView1.Items.Item(i).ForeColor = Color.Red Then


            Else

                ' Columns are 0 number, 1 top amount, 2 bottom amount, 3 tod amount. The length
                ' branches below are exclusive, and an empty number matches none of them, so
                ' nothing is inserted for it.
                If ListView1.Items.Item(i).SubItems(0).Text.Length = 1 Then

                    digit = ListView1.Items.Item(i).SubItems(0).Text

                    If ListView1.Items.Item(i).SubItems(1).Text <> "" Then

                        ' DATE_SELL is rebuilt before every insert, so each row gets its own
                        ' timestamp string, with RANDOM_ALL's result included in the format
                        ' argument.
                        DATE_SELL = Format(Now, "MM/dd/yyyy hh:mm:ss" & RANDOM_ALL())

                        Sql = String.Format("INSERT INTO LOTTO_SELL (NUMBER,PRICE,PERCENT_FALSE,PERCENT_TOD,BET_TYPE,COMPUTER_NAME,DATE_SELL,COMPUTER_NAME_CUSTOMER,PAGE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", digit.Replace(" ", ""), ListView1.Items.Item(i).SubItems(1).Text.Replace(" ", ""), "", "", "บน", ชื่อเครื่อง2, DATE_SELL, รหัสเจ้ามือ, page)
                        Call connect(Sql)

                    End If

                    If ListView1.Items.Item(i).SubItems(2).Text <> "" Then

                        DATE_SELL = Format(Now, "MM/dd/yyyy hh:mm:ss" & RANDOM_ALL())

                        Sql = String.Format("INSERT INTO LOTTO_SELL (NUMBER,PRICE,PERCENT_FALSE,PERCENT_TOD,BET_TYPE,COMPUTER_NAME,DATE_SELL,COMPUTER_NAME_CUSTOMER,PAGE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", digit.Replace(" ", ""), ListView1.Items.Item(i).SubItems(2).Text.Replace(" ", ""), "", "", "ล่าง", ชื่อเครื่อง2, DATE_SELL, รหัสเจ้ามือ, page)
                        Call connect(Sql)

                    End If

                End If


                If ListView1.Items.Item(i).SubItems(0).Text.Length = 2 Or ListView1.Items.Item(i).SubItems(0).Text.Length = 3 Then

                    digit = ListView1.Items.Item(i).SubItems(0).Text
                    ' When a two- or three-digit number has both top and bottom amounts, one บน
                    ' row is written with PERCENT_FALSE "TRUE" and the bottom amount in
                    ' PERCENT_TOD, instead of two rows. For example, 12 with top 50 and bottom 30
                    ' gives a single row with PRICE 50 and PERCENT_TOD 30.
                    If ListView1.Items.Item(i).SubItems(1).Text <> "" And ListView1.Items.Item(i).SubItems(2).Text <> "" Then

                        DATE_SELL = Format(Now, "MM/dd/yyyy hh:mm:ss" & RANDOM_ALL())

                        Sql = String.Format("INSERT INTO LOTTO_SELL (NUMBER,PRICE,PERCENT_FALSE,PERCENT_TOD,BET_TYPE,COMPUTER_NAME,DATE_SELL,COMPUTER_NAME_CUSTOMER,PAGE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", digit.Replace(" ", ""), ListView1.Items.Item(i).SubItems(1).Text.Replace(" ", ""), "TRUE", ListView1.Items.Item(i).SubItems(2).Text.Replace(" ", ""), "บน", ชื่อเครื่อง2, DATE_SELL, รหัสเจ้ามือ, page)
                        Call connect(Sql)

                    Else

                        If ListView1.Items.Item(i).SubItems(1).Text <> "" Then

                            DATE_SELL = Format(Now, "MM/dd/yyyy hh:mm:ss" & RANDOM_ALL())

                            Sql = String.Format("INSERT INTO LOTTO_SELL (NUMBER,PRICE,PERCENT_FALSE,PERCENT_TOD,BET_TYPE,COMPUTER_NAME,DATE_SELL,COMPUTER_NAME_CUSTOMER,PAGE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", digit.Replace(" ", ""), ListView1.Items.Item(i).SubItems(1).Text.Replace(" ", ""), "", "", "บน", ชื่อเครื่อง2, DATE_SELL, รหัสเจ้ามือ, page)
                            Call connect(Sql)

                        End If

                        If ListView1.Items.Item(i).SubItems(2).Text <> "" Then

                            DATE_SELL = Format(Now, "MM/dd/yyyy hh:mm:ss" & RANDOM_ALL())

                            Sql = String.Format("INSERT INTO LOTTO_SELL (NUMBER,PRICE,PERCENT_FALSE,PERCENT_TOD,BET_TYPE,COMPUTER_NAME,DATE_SELL,COMPUTER_NAME_CUSTOMER,PAGE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", digit.Replace(" ", ""), ListView1.Items.Item(i).SubItems(2).Text.Replace(" ", ""), "", "", "ล่าง", ชื่อเครื่อง2, DATE_SELL, รหัสเจ้ามือ, page)
                            Call connect(Sql)

                        End If


                    End If


                    ' The tod amount is written independently of the top and bottom handling
                    ' above, so a row can produce up to two inserts.
                    If ListView1.Items.Item(i).SubItems(3).Text <> "" Then

                        DATE_SELL = Format(Now, "MM/dd/yyyy hh:mm:ss" & RANDOM_ALL())

                        Sql = String.Format("INSERT INTO LOTTO_SELL (NUMBER,PRICE,PERCENT_FALSE,PERCENT_TOD,BET_TYPE,COMPUTER_NAME,DATE_SELL,COMPUTER_NAME_CUSTOMER,PAGE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", digit.Replace(" ", ""), ListView1.Items.Item(i).SubItems(3).Text.Replace(" ", ""), "", "", "โต๊ด", ชื่อเครื่อง2, DATE_SELL, รหัสเจ้ามือ, page)
                        Call connect(Sql)

                    End If

                End If

                ' Numbers of four or more digits use column 1 as a กระดาน bet and column 3 as tod.
                ' The bottom column is ignored here.
                If ListView1.Items.Item(i).SubItems(0).Text.Length >= 4 Then

                    digit = ListView1.Items.Item(i).SubItems(0).Text
                    If ListView1.Items.Item(i).SubItems(1).Text <> "" Then

                        DATE_SELL = Format(Now, "MM/dd/yyyy hh:mm:ss" & RANDOM_ALL())

                        Sql = String.Format("INSERT INTO LOTTO_SELL (NUMBER,PRICE,PERCENT_FALSE,PERCENT_TOD,BET_TYPE,COMPUTER_NAME,DATE_SELL,COMPUTER_NAME_CUSTOMER,PAGE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", digit.Replace(" ", ""), ListView1.Items.Item(i).SubItems(1).Text.Replace(" ", ""), "", "", "กระดาน", ชื่อเครื่อง2, DATE_SELL, รหัสเจ้ามือ, page)
                        Call connect(Sql)

                    End If

                    If ListView1.Items.Item(i).SubItems(3).Text <> "" Then

                        DATE_SELL = Format(Now, "MM/dd/yyyy hh:mm:ss" & RANDOM_ALL())

                        Sql = String.Format("INSERT INTO LOTTO_SELL (NUMBER,PRICE,PERCENT_FALSE,PERCENT_TOD,BET_TYPE,COMPUTER_NAME,DATE_SELL,COMPUTER_NAME_CUSTOMER,PAGE) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", digit.Replace(" ", ""), ListView1.Items.Item(i).SubItems(3).Text.Replace(" ", ""), "", "", "โต๊ด", ชื่อเครื่อง2, DATE_SELL, รหัสเจ้ามือ, page)
                        Call connect(Sql)

                    End If

                End If

            End If

            ' DoEvents after each row lets the progress bar and scrolled list repaint while the
            ' inserts run on the UI thread.
            ProgressBarX1.Value += 1
            ListView1.EnsureVisible(i)
            Application.DoEvents()
        Next

        ListView1.Items.Clear()
        ProgressBarX1.Value = 0
        PanelEx2.Visible = False
        frmMain1.Cursor = Cursors.Default
        MessageBox.Show("ดำเนินการเสร็จสิ้น")

        ' ISOK is reset to False in Load and becomes True only after a completed import.
        ISOK = True

        ' The handler is called directly with Nothing for sender and e, so it must not read either
        ' argument.
        ButtonX3_Click_1(Nothing, Nothing)
    End Sub


    Private Sub frmImportExcelDataline_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' This pairs with loadline in Load and with CheckBox1.Checked = linetype, so the checkbox
        ' state is saved on close and restored on the next open.
        Call saveline(CheckBox1.Checked)

    End Sub
    Private Sub frmImportExcelDataManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call loadline()
        ISOK = False
        ' All customers are loaded first. The list is replaced by a filtered query only when the
        ' visible-customer code is not "ALL".
        A_CUST = connect("SELECT * FROM CUST")

        If รหัสบุคคลแสดง <> "ALL" Then

            Dim Sql As String = "SELECT * FROM CUST WHERE CUST_CODE = '" & รหัสบุคคลแสดง & "'"

            ' For slots 2 to 10, "0" means the slot is unused. Each used slot adds an OR term, so
            ' the filter matches any of the listed codes.
            If รหัสบุคคลแสดง2 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง2 & "'"

            End If


            If รหัสบุคคลแสดง3 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง3 & "'"

            End If

            If รหัสบุคคลแสดง4 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง4 & "'"

            End If

            If รหัสบุคคลแสดง5 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง5 & "'"

            End If

            If รหัสบุคคลแสดง6 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง6 & "'"

            End If

            If รหัสบุคคลแสดง7 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง7 & "'"

            End If

            If รหัสบุคคลแสดง8 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง8 & "'"

            End If

            If รหัสบุคคลแสดง9 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง9 & "'"

            End If

            If รหัสบุคคลแสดง10 <> "0" Then

                Sql = Sql & " OR CUST_CODE = '" & รหัสบุคคลแสดง10 & "'"

            End If

            A_CUST = connect(Sql)

        End If
        ComboBoxcust.Items.Clear()

        For i As Integer = 0 To A_CUST.Tables(0).Rows.Count - 1

            ' Item text is the code, two spaces, then the name. ButtonX4_Click ignores this text
            ' and reads the code from A_CUST by index.
            ComboBoxcust.Items.Add(A_CUST.Tables(0).Rows(i).Item("CUST_CODE") & "  " & A_CUST.Tables(0).Rows(i).Item("CUST_NAME"))


        Next

        Label3.Text = "ช่อง บน  ล่าง  โต๋ด"
        Label7.Text = "ตารางนี้จะดึงข้อมูลเฉพาะตัวอักษร a-z และ ตัวเลข 0-9"

        CheckBox1.Checked = linetype

        ' setpanelcheckbox runs after CheckBox1 has been restored from linetype.
        setpanelcheckbox()

        Timer1.Enabled = True
    End Sub

    Private Sub ButtonX3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        ' Process.Start opens the sample workbook under Path with whatever program the shell
        ' associates with .xls files.
        Process.Start(Path & "\file_example\Import_Text_data_Excel.xls")


    End Sub


End Class
