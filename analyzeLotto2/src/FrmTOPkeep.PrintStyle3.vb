' Builds and shows the third cut report from the eight number list views on this form. The shared
' Num list is reset and seeded with one row per number key, and each non-blank list-view row is
' passed to AddNum with a marker chosen by list group. Num is then copied into
' data_local.DataReport3 with running totals and padded to whole pages. The ReportCut3 report is
' bound to data_local and shown in FrmPrint.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports CrystalDecisions.Windows.Forms
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.Shared

Imports ADODB
Imports DevComponents.DotNetBar


Imports Microsoft.VisualBasic
Imports System.Security.Cryptography

Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "รายงาน3"

#Region "รายงาน1"


#Region "พิมพ์แบบ3"
    Sub พิมพ์แบบ3(ByVal Snum As String)

        ' Clearing first stops rows from an earlier print from adding to this one.
        data_local.DataReport3.Rows.Clear()

        Dim RPT As ReportCut3
        Dim N2, N3, N4, S2, S3 As String
        Dim ST, ST2, ST3 As Decimal
        Dim D As String = C(487948)
        ' Num is shared with AddNum, so it is reset and re-seeded on every call: 10 one-digit, 100
        ' two-digit and 1000 three-digit keys, 1110 rows in all. "5" and "05" are separate rows.
        Num.Clear()
        For i As Integer = 0 To 9
            Dim Arr() As String = {i, C(118374), C(118374), C(118374)}
            Num.Add(Arr)
        Next
        For i As Integer = 0 To 99
            Dim Arr() As String = {Format(i, "00"), C(118374), C(118374), C(118374)}
            Num.Add(Arr)
        Next

        For i As Integer = 0 To 999
            Dim Arr() As String = {Format(i, "000"), C(118374), C(118374), C(118374)}
            Num.Add(Arr)
        Next
        'เก็บใน Array
        For i As Integer = 0 To L2up.Items.Count - 1
            ' Rows whose amount column is C(118374) or empty are skipped. The key has C(375104)
            ' removed before it goes to AddNum.
            If L2up.Items.Item(i).SubItems(1).Text = C(118374) Or L2up.Items.Item(i).SubItems(1).Text = "" Then Continue For
            AddNum((L2up.Items.Item(i).SubItems(0).Text).Replace(C(375104), ""), L2up.Items.Item(i).SubItems(1).Text, C(12306))
        Next

        For i As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items.Item(i).SubItems(1).Text = C(118374) Or L3up.Items.Item(i).SubItems(1).Text = "" Then Continue For
            AddNum((L3up.Items.Item(i).SubItems(0).Text).Replace(C(375104), ""), L3up.Items.Item(i).SubItems(1).Text, C(12306))
        Next

        For i As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items.Item(i).SubItems(1).Text = C(118374) Or L2down.Items.Item(i).SubItems(1).Text = "" Then Continue For
            ' Down lists pass C(12314), up lists C(12306) and tod lists C(7286) as the third
            ' AddNum argument.
            AddNum((L2down.Items.Item(i).SubItems(0).Text).Replace(C(375104), ""), L2down.Items.Item(i).SubItems(1).Text, C(12314))
        Next

        For i As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items.Item(i).SubItems(1).Text = C(118374) Or L3down.Items.Item(i).SubItems(1).Text = "" Then Continue For
            AddNum((L3down.Items.Item(i).SubItems(0).Text).Replace(C(375104), ""), L3down.Items.Item(i).SubItems(1).Text, C(12314))
        Next

        For i As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items.Item(i).SubItems(1).Text = C(118374) Or L2tod.Items.Item(i).SubItems(1).Text = "" Then Continue For
            AddNum((L2tod.Items.Item(i).SubItems(0).Text).Replace(C(375104), ""), L2tod.Items.Item(i).SubItems(1).Text, C(7286))
        Next

        For i As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items.Item(i).SubItems(1).Text = C(118374) Or L3tod.Items.Item(i).SubItems(1).Text = "" Then Continue For
            AddNum((L3tod.Items.Item(i).SubItems(0).Text).Replace(C(375104), ""), L3tod.Items.Item(i).SubItems(1).Text, C(7286))
        Next


        For i As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items.Item(i).SubItems(1).Text = C(118374) Or LrunUp.Items.Item(i).SubItems(1).Text = "" Then Continue For
            AddNum((LrunUp.Items.Item(i).SubItems(0).Text).Replace(C(375104), ""), LrunUp.Items.Item(i).SubItems(1).Text, C(12306))
        Next

        For i As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items.Item(i).SubItems(1).Text = C(118374) Or LrunDown.Items.Item(i).SubItems(1).Text = "" Then Continue For
            AddNum((LrunDown.Items.Item(i).SubItems(0).Text).Replace(C(375104), ""), LrunDown.Items.Item(i).SubItems(1).Text, C(12314))
        Next

        N2 = "" : S2 = "" : S3 = "" : N3 = "" : N4 = "" : ST = 0 : ST2 = 0 : ST3 = 0
        For i As Integer = 0 To Num.Count - 1
            N2 = Num(i)(0)
            S2 = Num(i)(1)
            N3 = Num(i)(2)
            N4 = Num(i)(3)
            ' The totals are summed before the blanking below, so ST, ST2 and ST3 hold running
            ' sums that include the current row. Each report row carries the totals reached so
            ' far.
            ST = ST + CDec(S2)
            ST2 = ST2 + CDec(N3)
            ST3 = ST3 + CDec(N4)
            If S2 = C(118374) Then S2 = ""
            If N3 = C(118374) Then N3 = ""
            If N4 = C(118374) Then N4 = ""
            ' A key whose three columns are all blank after replacement gets no report row.
            If S2 = "" And N3 = "" And N4 = "" Then Continue For
            ' Num column 3 (N4, ST3) is passed before column 2 (N3, ST2), so that order must match
            ' the DataReport3 row signature.
            data_local.DataReport3.AddDataReport3Row(D, N2, S2, N4, N3, ST, ST3, ST2, ST + ST2 + ST3)
        Next

        ' CNT is the row count modulo แถวทั้งหมดรายงานที่3. With 40 rows per page and 95 rows: 95
        ' - 2*40 = 15, so rows 15 to 39 add 25 blank rows, for 120 in total.
        Dim CNT As Integer = data_local.DataReport3.Rows.Count - Int(data_local.DataReport3.Rows.Count / แถวทั้งหมดรายงานที่3) * แถวทั้งหมดรายงานที่3
        If CNT > 0 Then
            For i As Integer = CNT To แถวทั้งหมดรายงานที่3 - 1
                ' Padding rows repeat the final totals, so the last page still shows the grand
                ' sums.
                data_local.DataReport3.AddDataReport3Row(D, "", "", "", "", ST, ST3, ST2, ST + ST2 + ST3)
            Next
        End If

        FrmPrint.Close()

        RPT = New ReportCut3
        RPT.SetDataSource(data_local)

        FrmPrint.CrystalReportViewer1.ReportSource = RPT
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' ShowDialog blocks until the viewer is closed.
        FrmPrint.ShowDialog()

    End Sub
#End Region

#End Region

#End Region


End Class
