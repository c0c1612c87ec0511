' Loads sales records from a comma-separated text file or, failing that, from the first worksheet
' of an Excel workbook, and writes them to database tables. The load button first tries the text
' reader. It falls back to Excel interop only when a non-blank line has no comma. Both readers
' fill ListView1 with one row per record and ListView2 with one row per distinct table code. After
' loading, the path is pushed into a three-entry history file, Check_Laos tests the first column,
' and the shared flag noth decides whether saving is allowed. The save button inserts missing
' members, then every record, into member and lotto, or into member_laos and lotto_laos when every
' first column is four characters long.
#Region "Imports"
Imports System
Imports System.IO
Imports System.Data
Imports System.Text
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices
Imports System.Security.Permissions
Imports Microsoft.Office.Interop
#End Region
Public Class frmImportExcelData
    ''' <summary>
    ''' Only read by checkData, which filters its first table on a typeabb column, so it must be
    ''' filled before checkData runs.
    ''' </summary>
    Dim DATAType As DataSet
    ''' <summary>
    ''' Set to 1 by READ_TEXT when a non-blank line has no second field; ButtonX2_Click then rereads
    ''' the file through Excel.
    ''' </summary>
    Dim readERROR As Integer = 0
    ''' <summary>
    ''' Raised by either reader when the type column holds a non-empty value other than the three
    ''' accepted ones. It is cleared only at the start of ButtonX2_Click, so a value seen during an
    ''' aborted text pass still counts after the Excel fallback.
    ''' </summary>
    Dim noth As Boolean = False
    ''' <summary>
    ''' Copies the chosen path into TextBoxX1, which every loader and the history read; clearing
    ''' FileName makes the next dialog open with no preselected name.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        Me.OpenFileDialog1.RestoreDirectory = True

        If Me.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.TextBoxX1.Text = Me.OpenFileDialog1.FileName
            Me.OpenFileDialog1.FileName = ""
        End If
    End Sub
    ''' <summary>
    ''' Parses the file as comma-separated lines into the same two lists and column order that the
    ''' Excel reader builds, and reports through readERROR whether the file looked like text.
    ''' </summary>
    Sub READ_TEXT()
        'อ่าน จาก text
        readERROR = 0
        If (Not System.IO.File.Exists(Me.TextBoxX1.Text)) Then
            MessageBox.Show("ไม่พบ File : " & Me.TextBoxX1.Text, "เกิดข้อผิดพลาด ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim Line As String
        Dim field() As String
        Dim เทอม, ชื่อคอม, iD, ชื่อบุคคล As String
        Dim TID As String
        Dim ประเภท, ยี่ต่ง, ราคา, วันที่, บัตร, ข้อความ As String
        Dim ตาราง1, ตาราง2 As String
        Dim i As Integer = 0
        My.Forms.frmMain1.Cursor = Cursors.WaitCursor
        Me.PanelEx2.Visible = True
        Me.ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        Application.DoEvents()

        Me.ListView1.Items.Clear()
        Me.ListView2.Items.Clear()
        If CheckBox1.Checked = True Then Me.ListView1.BeginUpdate()
        ' Encoding.Default is the system ANSI code page, so the non-ASCII type values compared
        ' below only match when the file was saved in that code page.
        Dim FileRead As New System.IO.StreamReader(Me.TextBoxX1.Text, System.Text.Encoding.Default)

        While FileRead.Peek <> -1
            Line = FileRead.ReadLine()

            If Trim(Line) = "" Then
            Else
                ' This first split exists only to test for a second field: a line without a comma
                ' throws on field(1). The lines already added stay in the lists, and the Excel
                ' path clears them.
                field = Line.Split(",")

                เทอม = field(0)
                ชื่อคอม = ""
                Try
                    ชื่อคอม = field(1)
                Catch ex As Exception
                    readERROR = 1
                    Exit While
                End Try
                ' Appending twelve commas guarantees indices up to 12 exist, so missing trailing
                ' columns read as empty strings; for example "a,b" becomes 14 fields, with
                ' field(2) to field(13) all "".
                field = (Line & New String(","c, 12)).Split(",")
                iD = field(2)
                ประเภท = field(3)
                TID = field(4)
                ราคา = field(5)
                ชื่อบุคคล = field(6)
                วันที่ = field(7)
                ตาราง1 = field(8)
                ข้อความ = field(9)
                ตาราง2 = field(10)
                ยี่ต่ง = ""
                บัตร = ""
                ' An empty type is accepted, but any other value outside the three listed sets
                ' noth, which later blocks saving.
                If (Not ประเภท = "") Then
                    If (ประเภท <> "รวมยอด") And (ประเภท <> "บน") And (ประเภท <> "ล่าง") Then
                        noth = True
                    End If
                End If

                Try
                    ยี่ต่ง = field(11)
                Catch ex As Exception

                End Try
                Try
                    บัตร = field(12)
                Catch ex As Exception

                End Try
                ' Unless the shared person code is "รวม", all three table columns are forced to
                ' that code and the name to ชื่อเครื่องหลัก, so every record is filed under one
                ' person.
                If (Not รหัสบุคคลแสดง = "รวม") Then
                    ตาราง1 = รหัสบุคคลแสดง
                    ตาราง2 = รหัสบุคคลแสดง
                    ยี่ต่ง = รหัสบุคคลแสดง
                    ชื่อบุคคล = ชื่อเครื่องหลัก
                End If
                ' A line whose first five fields are all empty, such as ",,,,", ends the read;
                ' blank lines never reach here because they are skipped above.
                If (เทอม = "") And (ชื่อคอม = "") And (iD = "") And (ประเภท = "") And (TID = "") Then Exit While

                ' Subitem order here is the column order that ButtonX4_Click inserts into the
                ' lotto tables: name, id, type, TID, price, person, generated key, table code,
                ' message.
                With Me.ListView1
                    Dim intID As Integer = .Items.Count
                    .Items.Add(ชื่อคอม.Replace("'", ""))
                    .Items(intID).SubItems.Add(iD)
                    .Items(intID).SubItems.Add(ประเภท)
                    .Items(intID).SubItems.Add(TID)
                    .Items(intID).SubItems.Add(ราคา)
                    .Items(intID).SubItems.Add(ชื่อบุคคล)
                    ' Today's date is used as a format pattern whose trailing zero-padded row
                    ' index is copied literally, so row 42 gives the eight date digits followed by
                    ' "00042".
                    .Items(intID).SubItems.Add(Format(Date.Now, "yyyyMMdd" & Format(intID, "00000")))
                    .Items(intID).SubItems.Add(ตาราง1.ToString.Replace("'", ""))
                    .Items(intID).SubItems.Add(ข้อความ)
                    Me.Label3.Text = "รายละเอียดทั้งหมด " & Me.ListView1.Items.Count & " ตัว"
                End With
                ' Linear scan keeps ListView2 unique by table code; only the first record for a
                ' code supplies its ยี่ต่ง and บัตร values.
                Dim insA As Boolean = False
                For iii As Integer = 0 To Me.ListView2.Items.Count - 1 Step 1
                    If Me.ListView2.Items(iii).SubItems(0).Text = ตาราง2.ToString.Replace("'", "") Then
                        insA = True
                        Exit For
                    End If
                Next
                If insA = False Then
                    With Me.ListView2
                        Dim intID As Integer = .Items.Count
                        .Items.Add(ตาราง2.ToString.Replace("'", ""))
                        .Items(intID).SubItems.Add(ยี่ต่ง)
                        .Items(intID).SubItems.Add(บัตร)


                    End With
                End If
                Me.ListView1.EnsureVisible(Me.ListView1.Items.Count - 1)

                If i Mod 100 = 0 Then
                    Application.DoEvents()
                End If

            End If

        End While
        FileRead.Close()
        If CheckBox1.Checked = True Then Me.ListView1.EndUpdate()

        Me.PanelEx2.Visible = False
        My.Forms.frmMain1.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Load handler, also called directly from the history labels. The text reader runs first; if
    ''' it finishes without readERROR, this handler ends after the history, four-character and type
    ''' checks, and the Excel branch below never runs.
    ''' </summary>
    Public Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.LabelLaos.Visible = False
        ' Reset before either reader so a bad type from a previous load does not block this one.
        noth = False
        READ_TEXT()
        If readERROR = 0 Then
            SAVE_History()
            Check_Laos()
            If noth = True Then
                MessageBox.Show("ยกเลิกการทำงาน", "เกิดข้อผิดพลาด ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                ButtonX4.Enabled = False
                ' Forcibly ends every excel.exe process on the machine, not only one started by
                ' this form.
                Shell("taskkill /f /im excel.exe")
            Else
                ButtonX4.Enabled = True
            End If
            Exit Sub
        End If
        If (Not System.IO.File.Exists(Me.TextBoxX1.Text)) Then
            MessageBox.Show("ไม่พบ File : ")
            Exit Sub
        End If
        Dim เทอม, ชื่อคอม, iD, ชื่อบุคคล As String
        Dim TID As String
        Dim ประเภท, ยี่ต่ง, ราคา, วันที่, บัตร, ข้อความ As String
        Dim ตาราง1, ตาราง2 As String

        My.Forms.frmMain1.Cursor = Cursors.WaitCursor
        Me.PanelEx2.Visible = True
        Me.ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        Application.DoEvents()


        Me.ListView1.Items.Clear()
        Me.ListView2.Items.Clear()

        ' Excel fallback: each worksheet row gives the same thirteen columns that a text line
        ' gives, read cell by cell through COM.
        Dim xls As New Microsoft.Office.Interop.Excel.Application
        Dim sheet As Microsoft.Office.Interop.Excel.Worksheet
        Try
        Try
            ' A failed open is retried once; a second failure goes to the outer handler.
            xls.Workbooks.Open(Me.TextBoxX1.Text)
        Catch ex As Exception
            xls.Workbooks.Open(Me.TextBoxX1.Text)
        End Try
        ' Only the first sheet of the opened workbook is read.
        sheet = xls.ActiveWorkbook.Sheets(1)
        If CheckBox1.Checked = True Then Me.ListView1.BeginUpdate()
        ' The loop test never fails because i only grows; the loop ends through the empty-row Exit
        ' While or an exception.
        Dim i As Integer = 1
        While Not (i = 0)

            เทอม = CType(sheet.Cells(i, 1).Value, String)
            ชื่อคอม = CType(sheet.Cells(i, 2).Value, String) & ""
            iD = CType(sheet.Cells(i, 3).Value, String)
            ประเภท = CType(sheet.Cells(i, 4).Value, String)
            TID = CType(sheet.Cells(i, 5).Value, String)
            ราคา = CType(sheet.Cells(i, 6).Value, String)
            ชื่อบุคคล = CType(sheet.Cells(i, 7).Value, String)
            วันที่ = CType(sheet.Cells(i, 8).Value, String)
            ตาราง1 = CType(sheet.Cells(i, 9).Value, String) & ""
            ข้อความ = CType(sheet.Cells(i, 10).Value, String)
            ตาราง2 = CType(sheet.Cells(i, 11).Value, String) & ""
            ยี่ต่ง = CType(sheet.Cells(i, 12).Value, String)
            บัตร = CType(sheet.Cells(i, 13).Value, String)
            If (Not ประเภท = "") Then
                If (ประเภท <> "รวมยอด") And (ประเภท <> "บน") And (ประเภท <> "ล่าง") Then
                    noth = True
                End If
            End If
            If (Not รหัสบุคคลแสดง = "รวม") Then
                ตาราง1 = รหัสบุคคลแสดง
                ตาราง2 = รหัสบุคคลแสดง
                ยี่ต่ง = รหัสบุคคลแสดง
                ชื่อบุคคล = ชื่อเครื่องหลัก
            End If

            ' Same stop rule as the text reader: the first row whose first five cells are empty
            ' ends the import, so rows after a gap are never read.
            If (เทอม = "") And (ชื่อคอม = "") And (iD = "") And (ประเภท = "") And (TID = "") Then Exit While

            With Me.ListView1
                Dim intID As Integer = .Items.Count
                .Items.Add(ชื่อคอม.Replace("'", ""))
                .Items(intID).SubItems.Add(iD)
                .Items(intID).SubItems.Add(ประเภท)
                .Items(intID).SubItems.Add(TID)
                .Items(intID).SubItems.Add(ราคา)
                .Items(intID).SubItems.Add(ชื่อบุคคล)
                .Items(intID).SubItems.Add(Format(Date.Now, "yyyyMMdd" & Format(intID, "00000")))
                .Items(intID).SubItems.Add(ตาราง1.ToString.Replace("'", ""))
                .Items(intID).SubItems.Add(ข้อความ)
                i = i + 1
                Me.Label3.Text = "รายละเอียดทั้งหมด " & Me.ListView1.Items.Count & " ตัว"
            End With
            Dim insA As Boolean = False
            For iii As Integer = 0 To Me.ListView2.Items.Count - 1 Step 1
                If Me.ListView2.Items(iii).SubItems(0).Text = ตาราง2.ToString.Replace("'", "") Then
                    insA = True
                    Exit For
                End If
            Next
            If insA = False Then
                With Me.ListView2
                    Dim intID As Integer = .Items.Count
                    .Items.Add(ตาราง2.ToString.Replace("'", ""))
                    .Items(intID).SubItems.Add(ยี่ต่ง)
                    .Items(intID).SubItems.Add(บัตร)


                End With
            End If
            Me.ListView1.EnsureVisible(Me.ListView1.Items.Count - 1)
            ' Runs on every row so the list and label repaint during slow COM reads.
            Application.DoEvents()
        End While
        If CheckBox1.Checked = True Then Me.ListView1.EndUpdate()
        Catch
            xls.Quit()
            Me.PanelEx2.Visible = False
            My.Forms.frmMain1.Cursor = Cursors.Default
            Throw
        End Try


        ' History and the four-character check run only after a successful Excel read, matching
        ' the text branch above.
        xls.Quit()
        SAVE_History()
        Me.PanelEx2.Visible = False
        Check_Laos()
        If noth = True Then
            MessageBox.Show("ยกเลิกการทำงาน", "เกิดข้อผิดพลาด ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ButtonX4.Enabled = False
            Shell("taskkill /f /im excel.exe")
        Else
            ButtonX4.Enabled = True
        End If
        My.Forms.frmMain1.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows LabelLaos only when every first-column value is exactly four characters; an empty list
    ''' also shows it. On the first mismatch it returns at once and leaves the label hidden, as
    ''' ButtonX2_Click set it.
    ''' </summary>
    Public Sub Check_Laos()
        Dim CheckLaos As Boolean = True
        For i As Integer = 0 To Me.ListView1.Items.Count - 1 Step 1
            If Me.ListView1.Items(i).SubItems.Item(0).Text.Length <> 4 Then
                CheckLaos = False
                Exit Sub
            End If
        Next
        If CheckLaos = True Then
            LabelLaos.Visible = True
        Else
            LabelLaos.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Returns False if either date string fails CType conversion, or if the gender, card or member
    ''' type is outside its accepted set. The type value is placed unquoted into a DataTable filter
    ''' expression, so it is compared as the expression parser reads it.
    ''' </summary>
    Function checkData(ByVal tid As String, ByVal เพศ As String, ByVal วันเกิด As String, ByVal วันที่สมัคร As String, ByVal ประเภทสมาชิก As String, ByVal บัตรที่ใช้สมัคร As String) As Boolean
        Dim วันเกิดเป็นวัน, วันที่สมัครเป็นวัน As Date

        Try
            วันเกิดเป็นวัน = CType(วันเกิด, Date)
            วันที่สมัครเป็นวัน = CType(วันที่สมัคร, Date)
        Catch ex As Exception
            Return False
        End Try

        If (เพศ <> "เฒ่า") And (เพศ <> "แก่") Then
            Return False
        End If

        If (บัตรที่ใช้สมัคร <> "เอง") And (บัตรที่ใช้สมัคร <> "950") And (บัตรที่ใช้สมัคร <> "1525") And (บัตรที่ใช้สมัคร <> "รับ1ใบ") Then
            Return False
        End If

        Dim intTYPE() As DataRow
        intTYPE = DATAType.Tables(0).Select("typeabb=" & ประเภทสมาชิก)
        If intTYPE.Length = 0 Then
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit inside a single-quoted literal in
    ''' the SQL built below; Nothing is returned unchanged.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
    ''' <summary>
    ''' Writes the loaded lists to the database. Members are inserted first, one for each ListView2
    ''' code not yet in the member table, then one row per ListView1 record. LabelLaos picks which
    ''' pair of tables is used.
    ''' </summary>
    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' Saving is refused when Server_STATUS is "en", unless the login mode is "test".
        If Server_STATUS = "en" And Not program_login_mode = "test" Then
            MessageBox.Show("สามารถใช้งานเฉพาะ ใน Server ", "เกิดความผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        If Me.ListView1.Items.Count = 0 Then
            MessageBox.Show("ไม่พบข้อมูล")
            Exit Sub
        End If
        LOG("START BY File " & Me.TextBoxX1.Text, True)
        My.Forms.frmMain1.Cursor = Cursors.WaitCursor
        Me.PanelEx2.Visible = True

        Application.DoEvents()
        ' Only record inserts advance the bar, so its maximum is the ListView1 count and member
        ' inserts do not move it.
        Me.ProgressBarX1.Maximum = Me.ListView1.Items.Count
        Dim result As DataSet
        Dim Sql As String
        If LabelLaos.Visible = False Then

            For i As Integer = 0 To Me.ListView2.Items.Count - 1 Step 1
                result = connect("select * from member where tableid='" & SqlText(Me.ListView2.Items(i).SubItems(0).Text) & "'")
                If result.Tables(0).Rows.Count = 0 Then
                    ' A new member row takes the table code, the ยี่ต่ง and บัตร values from
                    ' ListView2, and fixed zero or empty defaults for the other columns.
                    Sql = String.Format("insert into member values('{0}','0',0,0,0,'{1}','',0,'{2}')", SqlText(Me.ListView2.Items(i).SubItems(0).Text), SqlText(Me.ListView2.Items(i).SubItems(1).Text), SqlText(Me.ListView2.Items(i).SubItems(2).Text))
                    connect(Sql)
                End If
            Next


            For i As Integer = 0 To Me.ListView1.Items.Count - 1 Step 1
                Sql = String.Format("insert lotto values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(Me.ListView1.Items(i).SubItems(0).Text), _
                                    SqlText(Me.ListView1.Items(i).SubItems(1).Text), SqlText(Me.ListView1.Items(i).SubItems(2).Text), SqlText(Me.ListView1.Items(i).SubItems(3).Text), _
                                    SqlText(Me.ListView1.Items(i).SubItems(4).Text), SqlText(Me.ListView1.Items(i).SubItems(5).Text), SqlText(Me.ListView1.Items(i).SubItems(6).Text), _
                                    SqlText(Me.ListView1.Items(i).SubItems(7).Text), SqlText(Me.ListView1.Items(i).SubItems(8).Text))
                connect(Sql)
                Me.ProgressBarX1.Value += 1
                Me.ListView1.EnsureVisible(i)
                Application.DoEvents()

            Next
        Else
            Dim resultLaos As DataSet
            Dim SqlLaos As String
            For i As Integer = 0 To Me.ListView2.Items.Count - 1 Step 1
                resultLaos = connect("select * from member_laos where tableid='" & SqlText(Me.ListView2.Items(i).SubItems(0).Text) & "'")
                If resultLaos.Tables(0).Rows.Count = 0 Then
                    SqlLaos = String.Format("insert into member_laos values('{0}','0',0,0,0,'{1}','',0,'{2}')", SqlText(Me.ListView2.Items(i).SubItems(0).Text), SqlText(Me.ListView2.Items(i).SubItems(1).Text), SqlText(Me.ListView2.Items(i).SubItems(2).Text))
                    connect(SqlLaos)
                End If
            Next


            For i As Integer = 0 To Me.ListView1.Items.Count - 1 Step 1
                SqlLaos = String.Format("insert lotto_laos values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(Me.ListView1.Items(i).SubItems(0).Text), _
                                    SqlText(Me.ListView1.Items(i).SubItems(1).Text), SqlText(Me.ListView1.Items(i).SubItems(2).Text), SqlText(Me.ListView1.Items(i).SubItems(3).Text), _
                                    SqlText(Me.ListView1.Items(i).SubItems(4).Text), SqlText(Me.ListView1.Items(i).SubItems(5).Text), SqlText(Me.ListView1.Items(i).SubItems(6).Text), _
                                    SqlText(Me.ListView1.Items(i).SubItems(7).Text), SqlText(Me.ListView1.Items(i).SubItems(8).Text))
                connect(SqlLaos)
                Me.ProgressBarX1.Value += 1
                Me.ListView1.EnsureVisible(i)
                Application.DoEvents()

            Next
        End If
        ' The list is emptied and the form closed after saving, so the same rows cannot be
        ' inserted twice from this form.
        Me.ListView1.Items.Clear()
        Me.ProgressBarX1.Value = 0
        Me.PanelEx2.Visible = False
        My.Forms.frmMain1.Cursor = Cursors.Default
        MessageBox.Show("บันทึกข้อมูลสำเร็จ")
        Me.Close()

    End Sub

    Private Sub frmImportExcelData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.LabelLaos.Visible = False
        Label6.Text = ""
        ' Mirrors the override in the readers: a specific person code restricts the imported rows
        ' to that code.
        If Not รหัสบุคคลแสดง = "รวม" Then

            Label6.Text = "* เฉพาะรหัสบุคคล: " & รหัสบุคคลแสดง & " เท่านั้นที่สามารถดูข้อมูลได้"
        End If
        Read_History()
    End Sub
    ''' <summary>
    ''' Rotates the three recent paths, dropping the oldest, and rewrites history.txt with one path
    ''' per line. Loading the same file twice fills two slots.
    ''' </summary>
    Sub SAVE_History()
        Log3.Text = Log2.Text
        Log2.Text = Log1.Text
        Log1.Text = Me.TextBoxX1.Text


        Dim f2 As StreamWriter = File.CreateText(Path & "\history.txt")
        f2.WriteLine(Log1.Text)
        f2.WriteLine(Log2.Text)
        f2.WriteLine(Log3.Text)
        f2.Close()

    End Sub
    ''' <summary>
    ''' Creates history.txt with three blank lines if missing. It splits on CRLF or LF, and i counts
    ''' every piece, including empty ones, so a blank line leaves its slot empty; lines after the
    ''' third are ignored.
    ''' </summary>
    Sub Read_History()
        Log1.Text = ""
        Log2.Text = ""
        Log3.Text = ""
        If (Not System.IO.File.Exists(Path & "\history.txt")) Then

            Dim f2 As StreamWriter = File.CreateText(Path & "\history.txt")
            f2.WriteLine("")
            f2.WriteLine("")
            f2.WriteLine("")
            f2.Close()
        End If

        Dim reader As New StreamReader(Path & "\history.txt", False)

        Dim Text As String = reader.ReadToEnd()
        reader.Close()

        Dim words() As String
        words = Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
        Dim i As Integer = 1
        For Each word As String In words

            If Not word = "" Then
                If i = 1 Then
                    Log1.Text = word
                ElseIf i = 2 Then
                    Log2.Text = word
                ElseIf i = 3 Then
                    Log3.Text = word
                End If

            End If

            i = i + 1

        Next

    End Sub

    ''' <summary>
    ''' Clicking a history label loads its path at once through the load handler; empty slots do
    ''' nothing.
    ''' </summary>
    Private Sub All_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Log1.Click, Log2.Click, Log3.Click
        Me.TextBoxX1.Text = sender.Text
        If (Not Me.TextBoxX1.Text = "") Then
            ButtonX2_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Hover highlight for the three history labels; ALL_Leav resets it to transparent.
    ''' </summary>
    Private Sub ALL_Over(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Log1.MouseHover, Log2.MouseHover, Log3.MouseHover
        sender.BackColor = System.Drawing.Color.LightYellow
    End Sub

    Private Sub ALL_Leav(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Log1.MouseLeave, Log2.MouseLeave, Log3.MouseLeave
        sender.BackColor = System.Drawing.Color.Transparent

    End Sub
End Class
