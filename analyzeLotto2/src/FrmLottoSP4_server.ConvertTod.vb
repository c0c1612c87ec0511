' Converts per-number two-digit and three-digit tod amounts held in arr2tod and arr3tod into
' expanded three-digit entries. The form also offers slip printing and a one-shot maximize timer.
' Both conversion routines first fill the shared Return3ตรง list from their amount array. Only if
' that list is non-empty do they write a negated row for every nonzero original amount, followed
' by one row per expanded entry. Each row is sent through connect as an INSERT and also added to
' data_local.DataInDB, the dataset the slip print handlers later bind to their reports.
Imports System.Threading
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports C1.Win.C1FlexGrid
Imports System.Net.Sockets
Imports PrintableListView
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Management
Imports System.ServiceProcess
Imports Excel = Microsoft.Office.Interop.Excel
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "แปลง2โต๊ด"
    ''' <summary>
    ''' Each index k of arr2tod is the two-digit number itself, so index 7 stands for "07". The page
    ''' argument is passed unchanged into every row written.
    ''' </summary>
    Sub แปลง2โต๊ด(ByVal page As Integer)
        Dim k As Integer
        Dim s As String
        ' Return3ตรง is shared with แปลง3โต๊ด, so it is emptied here to keep entries from an
        ' earlier run from being written again.
        Return3ตรง.Clear()

        If 0 = 0 Then
            For k = 0 To arr2tod.Count - 1
                ' Format "0#" pads to two digits, so s is always a digit string and the IsNumeric
                ' test below passes for every index.
                s = Format(k, "0#")
                Dim y As Decimal = arr2tod(k)
                Dim dataComment As String = ""
                Dim กินรวย As Integer = 1
                Dim type As String = ""

                '========================================== กินหัก ================================
                dataComment = FC_Frm_Main1.txtlotto_type.Text
                กินรวย = 0
                type = "ชุด"


                '================================================================================

                If IsNumeric(s) Then
                    If y = 0 Then GoTo ผ ' ข้อมูลเงิน 0 ข้ามไปเลย
                    Dim k2 As New ArrayList
                    Dim F As String = s
                    ' The amount is split over ten numbers and rounded up, so the total can exceed
                    ' the original: 25 becomes 3 per number, 30 in all.
                    y = Math.Ceiling(y / 10)
                    ' The two digits are put in ascending order so that 53 and 35 expand to the
                    ' same set; 53 gives F = "35".
                    If CInt(s(0).ToString) > CInt(s(1).ToString) Then
                        F = s(1).ToString & s(0).ToString
                    End If
                    ' Prefixing each digit 0 to 9 yields ten three-digit numbers, for example
                    ' "035" through "935", all with the same rounded amount.
                    For kB = 0 To 9
                        Dim arrs(4) As String
                        arrs(0) = kB & F
                        arrs(1) = y
                        arrs(2) = dataComment
                        arrs(3) = กินรวย
                        arrs(4) = type
                        Return3ตรง.Add(arrs)
                    Next

                End If
                '======================================================

ผ:
            Next
            ' Nothing is written when every amount was zero, since the list is then empty.
            If Return3ตรง.Count <> 0 Then
                ' First pass: each nonzero original amount is written back negated for its
                ' two-digit number, ahead of the expanded entries.
                For kKK = 0 To arr2tod.Count - 1
                    If CDec(arr2tod(kKK)) = 0 Then
                        Continue For
                    End If


                    ' Progress is the loop position over the full array length, zero entries
                    ' included; index 25 of 100 shows "25.00".
                    PanelEx3.Text = "บันทึกข้อมูลของ ข้อมูลเดิม " & Format(kKK / arr2tod.Count * 100, "0.00") & "% กรุณารอสักครู่..."
                    PanelEx3.Visible = True
                    ' DoEvents lets the progress panel repaint between the database calls.
                    Application.DoEvents()
                    ' The text returned by RANDOM_ALL() becomes part of the format pattern after
                    ' the seconds.
                    Dim date_time_now2 As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss." & RANDOM_ALL())
                    ' The lottery-type text is escaped for the SQL string, while the local row
                    ' below receives it unescaped.
                    Dim sql61 = String.Format("INSERT INTO `data_2tod`(`betid`,`number`,`amount`,`head`,`tail`,`realamount`,`type`,`member_comment`,`submember_comment`,`page`,`date_time_now`,`pay`,`username`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','{10}','{11}','{12}')", Format(kKK, "0#"), arr2tod(kKK) * -1, "", "", "ยกเลิก", Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(FC_Frm_Main1.txtlotto_type.Text), date_time_now2, "ชุด", page)
                    connect(sql61)
                    ' The same values go into the in-memory DataInDB table with pay "0" and the
                    ' current user from txtuser.
                    data_local.DataInDB.AddDataInDBRow(Format(kKK, "0#"), arr2tod(kKK) * -1, "", "", "ยกเลิก", FC_Frm_Main1.txtlotto_type.Text, "ชุด", page, date_time_now2, "0", FC_Frm_Main1.txtuser.Text)

                Next
                '======================================================

                For kKK = 0 To Return3ตรง.Count - 1
                    ' Second pass: each expanded entry in Return3ตรง is written with its
                    ' three-digit number and rounded amount.
                    PanelEx3.Text = "บันทึกข้อมูลของ ยกเลิก " & Format(kKK / Return3ตรง.Count * 100, "0.00") & "% กรุณารอสักครู่..."
                    PanelEx3.Visible = True
                    Application.DoEvents()

                    Dim date_time_now = Format(Date.Now, "yyyy-MM-dd HH:mm:ss." & RANDOM_ALL())
                    Dim sql6 = String.Format("INSERT INTO `data_2tod`(`betid`,`number`,`amount`,`head`,`tail`,`realamount`,`type`,`member_comment`,`submember_comment`,`page`,`date_time_now`,`pay`,`username`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','{10}','{11}','{12}')", Return3ตรง(kKK)(0), Return3ตรง(kKK)(1), "", "", "ยกเลิก", Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(FC_Frm_Main1.txtlotto_type.Text), date_time_now, "ชุด", page)
                    connect(sql6)
                    data_local.DataInDB.AddDataInDBRow(Return3ตรง(kKK)(0), Return3ตรง(kKK)(1), "", "", "ยกเลิก", FC_Frm_Main1.txtlotto_type.Text, "ชุด", page, date_time_now, "0", FC_Frm_Main1.txtuser.Text)
                Next
            End If

        End If
    End Sub
#End Region

#Region "แปลง3โต๊ด"
    ''' <summary>
    ''' Follows the same flow as แปลง2โต๊ด but for three-digit numbers: each nonzero amount is
    ''' spread across the distinct digit orderings of its own number instead of ten prefixed
    ''' numbers.
    ''' </summary>
    Sub แปลง3โต๊ด(ByVal page As Integer)
        Dim k As Integer
        Dim s As String


        Return3ตรง.Clear()

        If 0 = 0 Then
            For k = 0 To arr3tod.Count - 1
                ' Format "000" turns index 5 into "005", so F always has the three characters the
                ' permutation indexing needs.
                s = Format(k, "000")
                Dim y As Decimal = arr3tod(k)
                Dim dataComment As String = ""
                Dim กินรวย As Integer = 1
                Dim type As String = ""
                '========================================== กินหัก ================================
                dataComment = FC_Frm_Main1.txtlotto_type.Text
                กินรวย = 0
                type = "ชุด"

                ' Zero amounts are skipped before any permutation work.
                If y = 0 Then Continue For

                If y = 0 Then GoTo ผ ' ข้อมูลเงิน 0 ข้ามไปเลย
                Dim k2 As New ArrayList
                Dim F As String = s
                ' The six cases are the six orderings of the three digits; repeated digits produce
                ' duplicate strings, which the scan below drops.
                For kB = 1 To 6
                    Dim arrs As String = ""
                    If kB = 1 Then
                        arrs = F
                    ElseIf kB = 2 Then
                        arrs = F(0) & F(2) & F(1)
                    ElseIf kB = 3 Then
                        arrs = F(1) & F(0) & F(2)
                    ElseIf kB = 4 Then
                        arrs = F(1) & F(2) & F(0)
                    ElseIf kB = 5 Then
                        arrs = F(2) & F(0) & F(1)
                    ElseIf kB = 6 Then
                        arrs = F(2) & F(1) & F(0)
                    End If
                    ' A linear scan of k2 keeps only the first occurrence of each ordering; for
                    ' 112 the orderings 112, 121, 112, 121, 211, 211 leave 112, 121, 211.
                    Dim used As Boolean = False
                    For I = 0 To k2.Count - 1
                        If k2(I) = arrs Then
                            used = True
                        End If
                    Next
                    If used = False Then
                        k2.Add(arrs)
                    End If
                Next
                Dim K22 As Object = ""
                ' Three digits give exactly 1, 3 or 6 distinct orderings, so one of the branches
                ' below always applies.
                For k222 = 0 To k2.Count - 1
                    K22 &= k2(k222) & vbTab
                    ' A number such as 111 has one ordering and keeps the whole amount.
                    If k2.Count = 1 Then
                        Dim arrs(4) As String
                        arrs(0) = k2(k222)
                        arrs(1) = y
                        arrs(2) = dataComment
                        arrs(3) = กินรวย
                        arrs(4) = type
                        Return3ตรง.Add(arrs)
                    ElseIf k2.Count = 3 Then
                        Dim arrs(4) As String
                        arrs(0) = k2(k222)
                        ' With two equal digits the amount is split three ways and rounded up, so
                        ' 10 on 112 gives 4 each.
                        arrs(1) = Math.Ceiling(y / 3)
                        arrs(2) = dataComment
                        arrs(3) = กินรวย
                        arrs(4) = type
                        Return3ตรง.Add(arrs)
                    ElseIf k2.Count = 6 Then
                        Dim arrs(4) As String
                        arrs(0) = k2(k222)
                        ' With all digits different the amount is split six ways and rounded up,
                        ' so 100 on 123 gives 17 each, 102 in total.
                        arrs(1) = Math.Ceiling(y / 6)
                        arrs(2) = dataComment
                        arrs(3) = กินรวย
                        arrs(4) = type
                        Return3ตรง.Add(arrs)
                    End If
                Next



ผ:
            Next
            ' 6ตัว
            If Return3ตรง.Count <> 0 Then

                ' The negating pass for the original three-digit amounts comes first, then the
                ' expanded entries; both go into data_3tod, as in the two-digit routine.
                For kKK = 0 To arr3tod.Count - 1
                    If CDec(arr3tod(kKK)) = 0 Then
                        Continue For
                    End If

                    PanelEx3.Text = "บันทึกข้อมูลของ ข้อมูลเดิม " & Format(kKK / arr3tod.Count * 100, "0.00") & "% กรุณารอสักครู่..."
                    PanelEx3.Visible = True
                    Application.DoEvents()
                    Dim date_time_now2 As String = Format(Date.Now, "yyyy-MM-dd HH:mm:ss." & RANDOM_ALL())
                    Dim sql61 = String.Format("INSERT INTO `data_3tod`(`betid`,`number`,`amount`,`head`,`tail`,`realamount`,`type`,`member_comment`,`submember_comment`,`page`,`date_time_now`,`pay`,`username`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','{10}','{11}','{12}')", Format(kKK, "000"), arr3tod(kKK) * -1, "", "", "ยกเลิก", Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(FC_Frm_Main1.txtlotto_type.Text), date_time_now2, "ชุด", page)
                    connect(sql61)
                    data_local.DataInDB.AddDataInDBRow(Format(kKK, "000"), arr3tod(kKK) * -1, "", "", "ยกเลิก", FC_Frm_Main1.txtlotto_type.Text, "ชุด", page, date_time_now2, "0", FC_Frm_Main1.txtuser.Text)

                Next
                '======================================================

                For kKK = 0 To Return3ตรง.Count - 1
                    ' Progress here counts over the expanded list, which can hold up to six
                    ' entries per original number.
                    PanelEx3.Text = "บันทึกข้อมูลของ ยกเลิก " & Format(kKK / Return3ตรง.Count * 100, "0.00") & "% กรุณารอสักครู่..."
                    PanelEx3.Visible = True
                    Application.DoEvents()
                    Dim date_time_now = Format(Date.Now, "yyyy-MM-dd HH:mm:ss." & RANDOM_ALL())
                    Dim sql6 = String.Format("INSERT INTO `data_3tod`(`betid`,`number`,`amount`,`head`,`tail`,`realamount`,`type`,`member_comment`,`submember_comment`,`page`,`date_time_now`,`pay`,`username`) VALUES ('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','{9}','{10}','{11}','{12}')", Return3ตรง(kKK)(0), Return3ตรง(kKK)(1), "", "", "ยกเลิก", Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(FC_Frm_Main1.txtlotto_type.Text), date_time_now, "ชุด", page)

                    connect(sql6)
                    data_local.DataInDB.AddDataInDBRow(Return3ตรง(kKK)(0), Return3ตรง(kKK)(1), "", "", "ยกเลิก", FC_Frm_Main1.txtlotto_type.Text, "ชุด", page, date_time_now, "0", FC_Frm_Main1.txtuser.Text)
                Next
            End If
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The timer is disabled first so the form is maximized on the first tick only.
    ''' </summary>
    Private Sub TimerMax_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TimerMax.Tick

        TimerMax.Enabled = False
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub พมพสลป80mmToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles พมพสลป80mmToolStripMenuItem.Click
        ' Printing requires รหัสบุคคล to be set; an empty value only shows a prompt and nothing is
        ' printed.
        If รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาเลือกผู้ทำรายการ")
        Else
            ' BEFORE_REPORT_SLIP_PAGE runs before the report is bound, and FrmPrint is closed
            ' before it is reused as the viewer dialog.
            BEFORE_REPORT_SLIP_PAGE()
            FrmPrint.Close()
            Dim rpt2 As New ReportSLIP_80mm
            ' The 80 mm report binds to the whole data_local dataset, including the rows the
            ' conversion routines added.
            rpt2.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rpt2
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' ShowDialog blocks until the preview window is closed.
            FrmPrint.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as the 80 mm handler, differing only in the A4 report class.
    ''' </summary>
    Private Sub พมพA4ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles พมพA4ToolStripMenuItem.Click
        If รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาเลือกผู้ทำรายการ")
        Else
            BEFORE_REPORT_SLIP_PAGE()
            FrmPrint.Close()
            Dim rpt2 As New ReportSLIP_A4
            rpt2.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rpt2
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()
        End If
    End Sub


End Class
