' Turns the per-number amounts shown in the form's list views into rows of the local report table
' and previews them in a Crystal Reports viewer. The type string picks which lists and total boxes
' are read. Each chosen section expands into one row for every possible number, with zero where
' the list has no entry. A flag set only by the three-digit sections then decides whether the
' thousand-row or the hundred-row report layout is bound to the print form, which is shown
' modally.
Imports C1.Win.C1FlexGrid
Imports System.ServiceProcess
Imports System.Management

Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ประเภทเลข selects sections by exact string match: "2ตัว" runs every two-digit and run
    ''' section, "3ตัว" runs every three-digit one, and an unmatched value adds no rows and ends
    ''' with the hundred-row report. Snum only changes the label suffix.
    ''' </summary>
    Sub พิมพ์ส่ง1000(ByVal ประเภทเลข As String, ByVal Snum As String)

        ' Appended to every section label, so Snum "1" gives "บน1" and the L2up rows are labelled
        ' "2บนบน1".
        Dim Typename As String = "บน"

        If Snum <> "" Then
            Typename = "บน" & Snum
        End If
        Dim cce As New Boolean
        ' cct is the only flag read when choosing the report layout, and only the three-digit
        ' sections set it.
        Dim cct As New Boolean
        cct = False : cce = False
        ' Cleared first so the report holds only the rows built by this call.
        data_local.DataReport3.Rows.Clear()
        ' "2ล่าง" or "2ตัว" reads L2up and T2Up and labels the rows "2บน".
        If ประเภทเลข = "2ล่าง" Or ประเภทเลข = "2ตัว" Then
            '2 บน
            Dim count_cell As New ArrayList
            ' One slot per two-digit number from 00 to 99, so every number gets a row even when it
            ' has no amount.
            For o As Integer = 0 To 99
                count_cell.Add(0)
            Next
            For i As Integer = 0 To L2up.Items.Count - 1
                ' Two-digit and run lists are read only up to the first row with an empty amount,
                ' and rows after it are ignored.
                If L2up.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then Continue For
                ' A label such as "เลข 07" becomes "07", which late binding converts to index 7.
                ' The amount is stored as a Decimal, and a repeated number overwrites the earlier
                ' amount.
                count_cell(CStr(L2up.Items(i).SubItems(0).Text.Replace("เลข ", ""))) = CDec(L2up.Items(i).SubItems(1).Text)
            Next
            ' A zero section total skips the whole section, even if individual amounts exist.
            If CDec(T2Up.Text) <> 0 Then
                For i As Integer = 0 To count_cell.Count - 1
                    ' Nine columns: the label, the zero-padded number, the grouped amount (1500
                    ' shows as "1,500"), five empty columns, and then the section total.
                    data_local.DataReport3.AddDataReport3Row("2บน" & Typename, Format(i, "00"), Format(CDec(count_cell(i)), "#,##0"), "", "", "", "", "", Format(CDec(T2Up.Text), "#,##0"))
                Next
                cce = True
            End If
        End If
        ' "3ล่าง" or "3ตัว" reads L3up and T3Up into 1000 slots numbered 000 to 999.
        If ประเภทเลข = "3ล่าง" Or ประเภทเลข = "3ตัว" Then
            '3บน
            Dim count_cell As New ArrayList
            For o As Integer = 0 To 999
                count_cell.Add(0)
            Next
            For i As Integer = 0 To L3up.Items.Count - 1
                ' These three-digit lists have no empty-amount stop and are read to their last
                ' item.
                If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then Continue For
                count_cell(CStr(L3up.Items(i).SubItems(0).Text.Replace("เลข ", ""))) = CDec(L3up.Items(i).SubItems(1).Text)
            Next
            If CDec(T3Up.Text) <> 0 Then
                For i As Integer = 0 To count_cell.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3บน" & Typename, Format(i, "000"), Format(CDec(count_cell(i)), "#,##0"), "", "", "", "", "", Format(CDec(T3Up.Text), "#,##0"))
                Next
                ' Any three-digit section that writes rows switches the final report to the
                ' thousand-row layout.
                cct = True
            End If
        End If
        ' "2โต๊ด" selects L2down and T2Down, and the rows are labelled "2ล่าง".
        If ประเภทเลข = "2โต๊ด" Or ประเภทเลข = "2ตัว" Then
            Dim count_cell As New ArrayList
            For o As Integer = 0 To 99
                count_cell.Add(0)
            Next
            '2 ล่าง
            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then Continue For
                count_cell(CStr(L2down.Items(i).SubItems(0).Text.Replace("เลข ", ""))) = CDec(L2down.Items(i).SubItems(1).Text)
            Next
            If CDec(T2Down.Text) <> 0 Then
                For i As Integer = 0 To count_cell.Count - 1
                    data_local.DataReport3.AddDataReport3Row("2ล่าง" & Typename, Format(i, "00"), Format(CDec(count_cell(i)), "#,##0"), "", "", "", "", "", Format(CDec(T2Down.Text), "#,##0"))
                Next
                cce = True
            End If
        End If
        ' "3โต๊ด" selects L3down and T3Down, and the rows are labelled "3ล่าง".
        If ประเภทเลข = "3โต๊ด" Or ประเภทเลข = "3ตัว" Then
            '3ล่าง
            Dim count_cell As New ArrayList
            For o As Integer = 0 To 999
                count_cell.Add(0)
            Next
            For i As Integer = 0 To L3down.Items.Count - 1
                If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then Continue For
                count_cell(CStr(L3down.Items(i).SubItems(0).Text.Replace("เลข ", ""))) = CDec(L3down.Items(i).SubItems(1).Text)
            Next
            If CDec(T3Down.Text) <> 0 Then
                For i As Integer = 0 To count_cell.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3ล่าง" & Typename, Format(i, "000"), Format(CDec(count_cell(i)), "#,##0"), "", "", "", "", "", Format(CDec(T3Down.Text), "#,##0"))
                Next
                cct = True
            End If
        End If

      
        ' "2วิ่ง" selects L2tod and T2tod, and the rows are labelled "2โต๊ด".
        If ประเภทเลข = "2วิ่ง" Or ประเภทเลข = "2ตัว" Then
            ''''''''''''''''''''''''''''''''''2 โต๊ด
            Dim count_cell As New ArrayList
            For o As Integer = 0 To 99
                count_cell.Add(0)
            Next
            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then Continue For
                count_cell(CStr(L2tod.Items(i).SubItems(0).Text.Replace("เลข ", ""))) = CDec(L2tod.Items(i).SubItems(1).Text)
            Next
            If CDec(T2tod.Text) <> 0 Then
                For i As Integer = 0 To count_cell.Count - 1
                    data_local.DataReport3.AddDataReport3Row("2โต๊ด" & Typename, Format(i, "00"), Format(CDec(count_cell(i)), "#,##0"), "", "", "", "", "", Format(CDec(T2tod.Text), "#,##0"))
                Next
                cce = True
            End If
        End If
        ' "3วิ่ง" selects L3tod and T3tod, and the rows are labelled "3โต๊ด".
        If ประเภทเลข = "3วิ่ง" Or ประเภทเลข = "3ตัว" Then
            '3 โต๊ด
            Dim count_cell As New ArrayList
            For o As Integer = 0 To 999
                count_cell.Add(0)
            Next
            For i As Integer = 0 To L3tod.Items.Count - 1
                If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then Continue For
                count_cell(CStr(L3tod.Items(i).SubItems(0).Text.Replace("เลข ", ""))) = CDec(L3tod.Items(i).SubItems(1).Text)
            Next
            If CDec(T3tod.Text) <> 0 Then
                For i As Integer = 0 To count_cell.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3โต๊ด" & Typename, Format(i, "000"), Format(CDec(count_cell(i)), "#,##0"), "", "", "", "", "", Format(CDec(T3tod.Text), "#,##0"))
                Next
                cct = True
            End If
        End If
        ' "วิ่งบน" selects LrunUp. Run entries are single digits, so there are only ten slots and
        ' the numbers are formatted with one digit.
        If ประเภทเลข = "วิ่งบน" Or ประเภทเลข = "2ตัว" Then
            ''''''''''''''''''''''''''''''''''รางบน
            Dim count_cell As New ArrayList
            For o As Integer = 0 To 9
                count_cell.Add(0)
            Next
            For i As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then Continue For
                count_cell(CStr(LrunUp.Items(i).SubItems(0).Text.Replace("เลข ", ""))) = CDec(LrunUp.Items(i).SubItems(1).Text)
            Next
            If CDec(TrunUp.Text) <> 0 Then
                For i As Integer = 0 To count_cell.Count - 1
                    data_local.DataReport3.AddDataReport3Row("วิ่งบน" & Typename, Format(i, "0"), Format(CDec(count_cell(i)), "#,##0"), "", "", "", "", "", Format(CDec(TrunUp.Text), "#,##0"))
                Next
                cce = True
            End If
        End If
        ' "วิ่งล่าง" selects LrunDown with the same ten-slot, one-digit layout.
        If ประเภทเลข = "วิ่งล่าง" Or ประเภทเลข = "2ตัว" Then
            Dim count_cell As New ArrayList
            For o As Integer = 0 To 9
                count_cell.Add(0)
            Next
            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then Continue For
                count_cell(CStr(LrunDown.Items(i).SubItems(0).Text.Replace("เลข ", ""))) = CDec(LrunDown.Items(i).SubItems(1).Text)
            Next
            If CDec(TrunDown.Text) <> 0 Then
                For i As Integer = 0 To count_cell.Count - 1
                    data_local.DataReport3.AddDataReport3Row("วิ่งล่าง" & Typename, Format(i, "0"), Format(CDec(count_cell(i)), "#,##0"), "", "", "", "", "", Format(CDec(TrunDown.Text), "#,##0"))
                Next
                cce = True
            End If
        End If
        FrmPrint.Close()
        ' When no three-digit section wrote rows, which includes the case where nothing was added
        ' at all, the hundred-row layout is used.
        If cct = True Then
            Dim Report1 As New ReportSEND5_1000
            Report1.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = Report1
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' ShowDialog blocks this method until the preview is closed.
            FrmPrint.ShowDialog()
        Else
            Dim Report1 As New ReportSEND5_100
            Report1.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = Report1
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()
        End If

    End Sub
End Class
