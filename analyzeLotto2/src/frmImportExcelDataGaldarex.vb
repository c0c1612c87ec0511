Imports System.Data.OleDb
Imports System.IO.File
Imports System.IO
Public Class frmImportExcelDataGaldarex
    ''' <summary>
    ''' Set by checkData to the message of the first check that failed, and cleared at the start of
    ''' each call.
    ''' </summary>
    Dim N_ERROR As String = ""
    Dim DATAType As DataSet
    Dim A_CUST As DataSet = Nothing

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        OpenFileDialog1.RestoreDirectory = True
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            TextBoxX1.Text = OpenFileDialog1.FileName
            ' Cleared after copying so the dialog opens with an empty name next time, while
            ' RestoreDirectory keeps the working folder unchanged.
            OpenFileDialog1.FileName = ""
        End If

    End Sub
    ''' <summary>
    ''' Rebuilds ListView1 from the file named in TextBoxX1; if the path does not exist it shows the
    ''' warning and leaves the list untouched.
    ''' </summary>
    Public Sub READ_TEXT()
        If Not System.IO.File.Exists(TextBoxX1.Text) Then
            MessageBox.Show("ไม่พบไฟล์ " & TextBoxX1.Text, "คำเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        Dim ii As Integer = 0
        frmMain1.Cursor = Cursors.WaitCursor
        PanelEx2.Visible = True
        ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        ' DoEvents lets the panel and marquee paint before the blocking read starts.
        Application.DoEvents()
        ListView1.Items.Clear()
        ' Encoding.Default is the system ANSI code page, so the file must use that code page for
        ' the marker text to match.
        Dim sr As New System.IO.StreamReader(TextBoxX1.Text, System.Text.Encoding.Default)
        Dim line As String
        Try
        Do While sr.Peek() <> -1
            line = sr.ReadLine()
            ' Markers are tested in this order and the first match wins, so a line holding both
            ' the first and a later marker goes to INSERT_runNUM; blank lines and lines with no
            ' marker are dropped. Replace removes every occurrence of the marker, not only the
            ' first.
            If Trim(line) = "" Then
            ElseIf line.IndexOf("แทง") <> -1 Then
                INSERT_runNUM(line.Replace("แทง", ""))
            ElseIf line.IndexOf("หน้า3ตัว") <> -1 Then
                INSERT_3NUM(line.Replace("หน้า3ตัว", ""))
            ElseIf line.IndexOf("หลัง2ตัว") <> -1 Then
                INSERT_2NUM(line.Replace("หลัง2ตัว", ""))
            End If
        Loop
        Finally
            ' Finally closes the reader and restores the panel and cursor even when a parse
            ' routine throws.
            sr.Close()
            PanelEx2.Visible = False
            frmMain1.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Each record needs at least 7 comma fields; shorter ones are skipped. Field 1 is the number,
    ''' fields 2, 4 and 3 fill columns 1, 2 and 3 through addnum, and field 6 fills the last column.
    ''' For example, record x,'12','50','','20',y,'ok' gives number 12, column 1 from 50, column 2
    ''' from 20, column 3 from the empty field, and ok. A row is added only when at least one addnum
    ''' result is non-empty.
    ''' </summary>
    Public Sub INSERT_2NUM(ByVal ss As String)
        ' These replacements run on the whole text before splitting, so they also affect the
        ' number and the last text field.
        ss = ss.Replace("กลับ", "R")
        ss = ss.Replace("=", "")
        ss = ss.Replace("ป", "")
        ' Records are separated by | and fields by commas; single quotes are stripped from each
        ' field below.
        Dim s() As String = ss.Split("|")
        Dim i As Integer
        For i = 0 To s.Length - 1
            Dim t() As String = s(i).Split(",")
            If t.Length < 7 Then Continue For
            Dim D1 As String = addnum((t(2).Replace("'", "")))
            Dim D2 As String = addnum((t(4).Replace("'", "")))
            Dim D3 As String = addnum((t(3).Replace("'", "")))
            If D1 <> "" Or D2 <> "" Or D3 <> "" Then
                With ListView1
                    ' I_ROW is the index the Add below will give the new row, so the sub-items
                    ' attach to it.
                    Dim I_ROW As Integer = .Items.Count
                    .Items.Add(t(1).Replace("'", ""))
                    .Items.Item(I_ROW).SubItems.Add(D1)
                    .Items.Item(I_ROW).SubItems.Add(D2)
                    .Items.Item(I_ROW).SubItems.Add(D3)
                    .Items.Item(I_ROW).SubItems.Add(t(6).Replace("'", ""))
                    ' Count and scroll position are refreshed per row so the list follows the
                    ' parse.
                    Label3.Text = "จำนวน " & ListView1.Items.Count & " รายการ"
                    ListView1.EnsureVisible((ListView1.Items.Count - 1))
                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same layout as INSERT_2NUM shifted by one field: at least 8 fields, columns 1, 2 and 3 from
    ''' fields 3, 5 and 4, and field 7 for the last column.
    ''' </summary>
    Public Sub INSERT_3NUM(ByVal ss As String)
        ss = ss.Replace("กลับ", "R")
        ss = ss.Replace("=", "")
        ss = ss.Replace("ป", "")
        Dim s() As String = ss.Split("|")
        Dim i As Integer
        For i = 0 To s.Length - 1
            Dim t() As String = s(i).Split(",")
            If t.Length < 8 Then Continue For
            Dim D1 As String = addnum((t(3).Replace("'", "")))
            Dim D2 As String = addnum((t(5).Replace("'", "")))
            Dim D3 As String = addnum((t(4).Replace("'", "")))
            If D1 <> "" Or D2 <> "" Or D3 <> "" Then
                With ListView1
                    Dim I_ROW As Integer = .Items.Count
                    .Items.Add(t(1).Replace("'", ""))
                    .Items.Item(I_ROW).SubItems.Add(D1)
                    .Items.Item(I_ROW).SubItems.Add(D2)
                    .Items.Item(I_ROW).SubItems.Add(D3)
                    .Items.Item(I_ROW).SubItems.Add(t(7).Replace("'", ""))
                    Label3.Text = "จำนวน " & ListView1.Items.Count & " รายการ"
                    ListView1.EnsureVisible((ListView1.Items.Count - 1))
                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' Needs at least 6 fields; columns 1 and 2 come from fields 2 and 3, column 3 is always empty,
    ''' and field 5 fills the last column. A row is added only when field 2 or field 3 gives a
    ''' non-empty addnum result.
    ''' </summary>
    Public Sub INSERT_runNUM(ByVal ss As String)
        ss = ss.Replace("กลับ", "R")
        ss = ss.Replace("=", "")
        ss = ss.Replace("ป", "")
        Dim s() As String = ss.Split("|")
        Dim i As Integer
        For i = 0 To s.Length - 1
            Dim t() As String = s(i).Split(",")
            If t.Length < 6 Then Continue For
            Dim D1 As String = addnum((t(2).Replace("'", "")))
            Dim D2 As String = addnum((t(3).Replace("'", "")))
            Dim D3 As String = ""
            If D1 <> "" Or D2 <> "" Or D3 <> "" Then
                With ListView1
                    Dim I_ROW As Integer = .Items.Count
                    .Items.Add(t(1).Replace("'", ""))
                    .Items.Item(I_ROW).SubItems.Add(D1)
                    .Items.Item(I_ROW).SubItems.Add(D2)
                    .Items.Item(I_ROW).SubItems.Add(D3)
                    .Items.Item(I_ROW).SubItems.Add(t(5).Replace("'", ""))
                    Label3.Text = "จำนวน " & ListView1.Items.Count & " รายการ"
                    ListView1.EnsureVisible((ListView1.Items.Count - 1))
                End With
            End If
        Next
    End Sub
    ''' <summary>
    ''' Loads the file, records it in the history and proposes the next page. If READ_TEXT throws,
    ''' the history and the page are not updated. All_click also calls it with Nothing arguments.
    ''' </summary>
    Public Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        If Not System.IO.File.Exists(TextBoxX1.Text) Then
            MessageBox.Show("ไม่พบไฟล์ ")
            Exit Sub
        End If
        frmMain1.Cursor = Cursors.WaitCursor
        PanelEx2.Visible = True
        ProgressBarX1.ProgressType = DevComponents.DotNetBar.eProgressItemType.Marquee
        Application.DoEvents()
        ' READ_TEXT repeats the existence check, the clearing and the panel setup, and hides the
        ' panel in its Finally before control returns here.
        ListView1.Items.Clear()
        Call READ_TEXT()
        Call SAVE_History()
        Call loadPage()
        PanelEx2.Visible = False
        frmMain1.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Returns True when the number has at most 3 characters and converts with CInt, each non-empty
    ''' price also converts with CInt, and a 1-character number has an empty โต๊ด. Empty prices are
    ''' allowed. For example, ("7", "50", "", "10") fails on the last rule, while ("123", "", "",
    ''' "") passes.
    ''' </summary>
    Function checkData(ByVal ตัวเลข As String, ByVal บน As String, ByVal ล่าง As String, ByVal โต๊ด As String) As Boolean
        N_ERROR = ""
        If ตัวเลข.Length > 3 Then
            N_ERROR = "ตัวเลขไม่เกิน 3 หลัก"
            Return False
        End If
        Try
            Dim vTMP = CInt(ตัวเลข)
        Catch ex As Exception
            N_ERROR = "ตัวเลขไม่ถูกต้อง"
            Return False
        End Try
        If Not บน = "" Then
            Try
                Dim vTMP = CInt(บน)
            Catch ex As Exception
                N_ERROR = "ราคาหน้าไม่ถูกต้อง"
                Return False
            End Try
        End If
        If Not ล่าง = "" Then
            Try
                Dim vTMP = CInt(ล่าง)
            Catch ex As Exception
                N_ERROR = "ราคาหลังไม่ถูกต้อง"
                Return False
            End Try
        End If
        If Not โต๊ด = "" Then
            Try
                Dim vTMP = CInt(โต๊ด)
            Catch ex As Exception

                N_ERROR = "ราคาโต๊ดไม่ถูกต้อง"
                Return False
            End Try
        End If

        If ตัวเลข.Length = 1 Then
            If Not โต๊ด = "" Then
                N_ERROR = "ตัวเลขเป็น 1 หลัก ห้ามคีย์ราคาโต๊ด"
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub ButtonX4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX4.Click
        ' A SLAVE server refuses the import unless the login mode is Administrators.
        If Server_STATUS = "SLAVE" And Not program_login_mode = "Administrators" Then
            MessageBox.Show("###-Server Mode = SLAVE ไม่ต้องปรับปรุงหรือนำเข้าฐานข้อมูล-###", "คำแนะนำ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If ListView1.Items.Count = 0 Then
            MessageBox.Show("ไม่พบข้อมูลนำเข้า")
            Exit Sub
        End If
        If ComboBoxcust.Text = "" Then
            MessageBox.Show("เลือกลูกค้าก่อน")
            Exit Sub
        End If
        If TextBoxPage.Text = "" Then
            MessageBox.Show("ระบุเลขหน้า")
            Exit Sub
        End If
        If Not IsNumeric(TextBoxPage.Text) Then
            MessageBox.Show("เลขหน้าไม่ถูกต้อง")
            Exit Sub
        End If

        LOG("เปิดข้อมูล Import Text " & TextBoxX1.Text, True)

        frmMain1.Cursor = Cursors.WaitCursor
        PanelEx2.Visible = True
        Application.DoEvents()
        ' Maximum equals the row count because the value is stepped once per row, skipped rows
        ' included.
        ProgressBarX1.Maximum = ListView1.Items.Count
        Dim PC_name As String = ชื่อเครื่องหลัก
        ' Assumes the chosen combo item maps to A_CUST row SelectedIndex; above, only a non-empty
        ' Text was checked.
        Dim รหัสลูกค้า As String = A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex)("MEMBER_CODE")

        Dim เลขหน้า As String = TextBoxPage.Text
        Dim InsertData As String = ""
        Dim TimeReccord As String = ""
        Dim NUM As String = ""

        Dim a As Integer
        For a = 0 To ListView1.Items.Count - 1
            ' Red rows are left out of the import but still advance the progress bar.
            If ListView1.Items(a).ForeColor = Color.Red Then
            Else
                ' A 1-character number gets up to two inserts: column 1 with BET_TYPE 1 and column
                ' 2 with BET_TYPE 6.
                If ListView1.Items(a).SubItems(0).Text.Length = 1 Then
                    NUM = ListView1.Items(a).SubItems(0).Text
                    If Not ListView1.Items(a).SubItems(1).Text = "" Then

                        ' RANDOM_ALL's result is appended to the format pattern, so Format also
                        ' reads its characters as pattern text.
                        TimeReccord = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                        InsertData = String.Format("INSERT INTO TBLDATA (NUM,VALUE,VALUE_TOD,VALUE_BACK,BET_TYPE," & _
                                      "PC_NAME,TIME_RECCORD,USER_LOGIN,PAGE)" & _
                                              "VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", _
                                              NUM, ListView1.Items(a).SubItems(1).Text(), "", "", "1", PC_name, TimeReccord, รหัสลูกค้า, เลขหน้า)
                        connect(InsertData)
                    End If
                    If Not ListView1.Items(a).SubItems(2).Text = "" Then

                        TimeReccord = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                        InsertData = String.Format("INSERT INTO TBLDATA (NUM,VALUE,VALUE_TOD,VALUE_BACK,BET_TYPE," & _
                                      "PC_NAME,TIME_RECCORD,USER_LOGIN,PAGE)" & _
                                              "VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", _
                                              NUM, ListView1.Items(a).SubItems(2).Text(), "", "", "6", PC_name, TimeReccord, รหัสลูกค้า, เลขหน้า)
                        connect(InsertData)
                    End If

                End If
                ' For 2 or more characters, columns 1 and 2 become one combined row when both are
                ' filled and the length is 2 or 3; otherwise they become separate BET_TYPE 1 and 6
                ' rows. Column 3 is handled afterwards on its own. For example, 123 with 50, 20
                ' and an empty column 3 gives one row: VALUE 50, VALUE_TOD 100, VALUE_BACK 20,
                ' BET_TYPE 1. Lengths above 3 reach only the separate branch.
                If ListView1.Items(a).SubItems(0).Text.Length >= 2 Then
                    NUM = ListView1.Items(a).SubItems(0).Text
                    ' With length 2 and both columns filled, VALUE_TOD is '-' and column 2 goes to
                    ' VALUE_BACK.
                    If NUM.Length = 2 And Not ListView1.Items(a).SubItems(1).Text = "" And Not ListView1.Items(a).SubItems(2).Text = "" Then

                        TimeReccord = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                        InsertData = String.Format("INSERT INTO TBLDATA (NUM,VALUE,VALUE_TOD,VALUE_BACK,BET_TYPE," & _
                                        "PC_NAME,TIME_RECCORD,USER_LOGIN,PAGE)" & _
                                                "VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", _
                                                NUM, ListView1.Items(a).SubItems(1).Text(), "-", ListView1.Items(a).SubItems(2).Text(), "1", PC_name, TimeReccord, รหัสลูกค้า, เลขหน้า)
                        connect(InsertData)
                    ElseIf (NUM.Length = 3) And Not ListView1.Items(a).SubItems(1).Text = "" And Not ListView1.Items(a).SubItems(2).Text = "" Then
                        TimeReccord = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                        InsertData = String.Format("INSERT INTO TBLDATA (NUM,VALUE,VALUE_TOD,VALUE_BACK,BET_TYPE," & _
                                                   "PC_NAME,TIME_RECCORD,USER_LOGIN,PAGE)" & _
                                                           "VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", _
                                                           NUM, ListView1.Items(a).SubItems(1).Text(), "100", ListView1.Items(a).SubItems(2).Text(), "1", PC_name, TimeReccord, รหัสลูกค้า, เลขหน้า)
                        connect(InsertData)

                    Else
                        If Not ListView1.Items(a).SubItems(1).Text = "" Then

                            TimeReccord = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                            InsertData = String.Format("INSERT INTO TBLDATA (NUM,VALUE,VALUE_TOD,VALUE_BACK,BET_TYPE," & _
                                          "PC_NAME,TIME_RECCORD,USER_LOGIN,PAGE)" & _
                                                  "VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", _
                                                  NUM, ListView1.Items(a).SubItems(1).Text(), "", "", "1", PC_name, TimeReccord, รหัสลูกค้า, เลขหน้า)
                            connect(InsertData)
                        End If
                        If Not ListView1.Items(a).SubItems(2).Text = "" Then

                            TimeReccord = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                            InsertData = String.Format("INSERT INTO TBLDATA (NUM,VALUE,VALUE_TOD,VALUE_BACK,BET_TYPE," & _
                                          "PC_NAME,TIME_RECCORD,USER_LOGIN,PAGE)" & _
                                                  "VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", _
                                                  NUM, ListView1.Items(a).SubItems(2).Text(), "", "", "6", PC_name, TimeReccord, รหัสลูกค้า, เลขหน้า)
                            connect(InsertData)
                        End If

                    End If
                    ' Column 3 of a 2-character number becomes its own BET_TYPE 9 row.
                    If NUM.Length = 2 And Not ListView1.Items(a).SubItems(3).Text = "" Then

                        TimeReccord = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                        InsertData = String.Format("INSERT INTO TBLDATA (NUM,VALUE,VALUE_TOD,VALUE_BACK,BET_TYPE," & _
                                    "PC_NAME,TIME_RECCORD,USER_LOGIN,PAGE)" & _
                                            "VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", _
                                            NUM, ListView1.Items(a).SubItems(3).Text(), "", "", "9", PC_name, TimeReccord, รหัสลูกค้า, เลขหน้า)
                        connect(InsertData)
                    End If
                    ' Column 3 of a 3-character number goes to VALUE_BACK with a fixed VALUE of
                    ' 000 and VALUE_TOD '-', BET_TYPE 1.
                    If NUM.Length = 3 And Not ListView1.Items(a).SubItems(3).Text = "" Then

                        TimeReccord = Format(Date.Now, "yyyyMMdd" & RANDOM_ALL())
                        InsertData = String.Format("INSERT INTO TBLDATA (NUM,VALUE,VALUE_TOD,VALUE_BACK,BET_TYPE," & _
                                    "PC_NAME,TIME_RECCORD,USER_LOGIN,PAGE)" & _
                                            "VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}');", _
                                            NUM, "000", "-", ListView1.Items(a).SubItems(3).Text(), "1", PC_name, TimeReccord, รหัสลูกค้า, เลขหน้า)
                        connect(InsertData)
                    End If
                End If

            End If
            ProgressBarX1.Value += 1
            ListView1.EnsureVisible(a)
            ' DoEvents per row keeps progress and scrolling visible; after the last row the list
            ' is cleared and the form closes.
            Application.DoEvents()
        Next

        ListView1.Items.Clear()
        ProgressBarX1.Value = 0
        PanelEx2.Visible = False
        frmMain1.Cursor = Cursors.Default
        MessageBox.Show("ดำเนินการเสร็จสิ้น")
        Me.Close()
    End Sub
    Private Sub frmImportExcelDataManual_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All customers are loaded first. When รหัสบุคคลแสดง is set, this query is replaced by one
        ' limited to the non-empty codes from รหัสบุคคลแสดง to รหัสบุคคลแสดง10.
        A_CUST = connect("SELECT * FROM tblcustomer")
        ' ถ้าเป็น User  จะเห็นเฉพาะของตัวเอง
        If Not รหัสบุคคลแสดง = "" Then
            ' Codes are joined with OR; for example, A1 in the first slot and B2 in the third give
            ' WHERE MEMBER_CODE='A1' OR MEMBER_CODE='B2'.
            Dim STR_WHERE_CUST As String = " WHERE MEMBER_CODE='" & รหัสบุคคลแสดง & "'"
            If Not รหัสบุคคลแสดง2 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง2 & "'"
            End If
            If Not รหัสบุคคลแสดง3 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง3 & "'"
            End If
            If Not รหัสบุคคลแสดง4 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง4 & "'"
            End If
            If Not รหัสบุคคลแสดง5 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง5 & "'"
            End If
            If Not รหัสบุคคลแสดง6 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง6 & "'"
            End If
            If Not รหัสบุคคลแสดง7 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง7 & "'"
            End If
            If Not รหัสบุคคลแสดง8 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง8 & "'"
            End If
            If Not รหัสบุคคลแสดง9 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง9 & "'"
            End If
            If Not รหัสบุคคลแสดง10 = "" Then
                STR_WHERE_CUST = STR_WHERE_CUST & " OR MEMBER_CODE='" & รหัสบุคคลแสดง10 & "'"
            End If
            A_CUST = connect("SELECT * FROM tblcustomer" & STR_WHERE_CUST)
        End If
        ComboBoxcust.Items.Clear()
        Dim I As Integer
        For I = 0 To A_CUST.Tables(0).Rows.Count - 1
            ' Items are added in row order, which keeps each combo index equal to its A_CUST row
            ' index.
            ComboBoxcust.Items.Add(A_CUST.Tables(0).Rows(I)("MEMBER_CODE") & " : " & A_CUST.Tables(0).Rows(I)("MEMBER_NAME"))
        Next
        Read_History()
    End Sub
    ''' <summary>
    ''' Shifts the three slots down one place, drops the oldest, puts the current path on top, and
    ''' rewrites History.txt under Path as three lines. The same path is not merged, so it can fill
    ''' more than one slot.
    ''' </summary>
    Public Sub SAVE_History()
        LabelX3.Text = LabelX2.Text
        LabelX2.Text = LabelX1.Text
        LabelX1.Text = TextBoxX1.Text
        Dim vstrm As StreamWriter = System.IO.File.CreateText(Path & "\History.txt")
        vstrm.WriteLine(LabelX1.Text)
        vstrm.WriteLine(LabelX2.Text)
        vstrm.WriteLine(LabelX3.Text)
        vstrm.Close()
    End Sub
    Public Sub Read_History()
        LabelX1.Text = ""
        LabelX2.Text = ""
        LabelX3.Text = ""
        If System.IO.File.Exists(Path & "\History.txt") = False Then
            Dim vstrm As StreamWriter = System.IO.File.CreateText(Path & "\History.txt")
            vstrm.WriteLine("")
            vstrm.WriteLine("")
            vstrm.WriteLine("")
            vstrm.Close()
        End If
        Dim objReader As New StreamReader(Path & "\History.txt", False)
        Dim txt As String = objReader.ReadToEnd
        objReader.Close()
        Dim txtArr() As String = Split(txt, vbCrLf)
        Dim ir As Integer = 1
        For Each vRow As String In txtArr
            If Not vRow = "" Then
                If ir = 1 Then
                    LabelX1.Text = vRow
                ElseIf ir = 2 Then
                    LabelX2.Text = vRow
                ElseIf ir = 3 Then
                    LabelX3.Text = vRow
                End If
            End If
            ir += 1
        Next
    End Sub
    Private Sub All_click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LabelX1.Click, LabelX2.Click, LabelX3.Click

        ' Clicking a history entry reloads that file through ButtonX2_Click, whose SAVE_History
        ' puts it in the top slot; an empty label does nothing.
        TextBoxX1.Text = sender.Text
        If Not TextBoxX1.Text = "" Then
            ButtonX2_Click(Nothing, Nothing)
        End If
    End Sub
    Private Sub ALL_Over(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX1.MouseHover, LabelX2.MouseHover, LabelX3.MouseHover
        ' The hover highlight marks the history labels as clickable; ALL_Leav restores the
        ' transparent background.
        sender.BackColor = Color.LightYellow
    End Sub
    Private Sub ALL_Leav(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelX1.MouseLeave, LabelX2.MouseLeave, LabelX3.MouseLeave
        sender.BackColor = Color.Transparent
    End Sub

    Private Sub ComboBoxcust_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxcust.SelectedIndexChanged
        Call loadPage()
    End Sub
    ''' <summary>
    ''' Proposes the next page for the selected customer as the largest stored PAGE plus one, so 4
    ''' gives 5. When the customer has no rows, MAX yields NULL and CDec throws. That case, or
    ''' having no selection, lands in Catch and sets 1.
    ''' </summary>
    Public Sub loadPage()
        Try
            Dim CSMID As String = A_CUST.Tables(0).Rows(ComboBoxcust.SelectedIndex)("MEMBER_CODE")

            Dim _TblDataChk_maxPage As DataSet = connect("SELECT MAX(PAGE) AS PAGE FROM TBLDATA Where USER_LOGIN='" & CSMID & "'")
            Dim max_Page As Integer = 0
            Dim I As Integer
            For I = 0 To _TblDataChk_maxPage.Tables(0).Rows.Count - 1
                ' CDec followed by Floor truncates a fractional page, so 4.5 also gives 5.
                max_Page = Math.Max(max_Page, Math.Floor(CDec(_TblDataChk_maxPage.Tables(0).Rows(I)("PAGE"))))
            Next
            TextBoxPage.Text = max_Page + 1
        Catch ex As Exception
            TextBoxPage.Text = "1"
        End Try
    End Sub
End Class
