' Builds a printable summary report. It seeds the shared Num list with every one-, two- and
' three-digit number. It passes each amount from eight list views to AddNum with one of three
' category labels. It then turns each Num entry that has any value into a row of
' data_local.DataReport3, together with running totals. Finally it pads the table to whole pages
' and shows it through a ReportCut3 report in the FrmPrint dialog.
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Windows Form Designer generated code "

#End Region

    Public Sub พิมพ์แบบ3(ByVal Snum As String)
        ' Clearing first keeps rows from an earlier print out of this report.
        data_local.DataReport3.Rows.Clear()
        Dim Rpt As ReportCut3
        Dim strTemp1 As String, strTemp2 As String, strTemp3 As String, strTemp4 As String
        Dim Sum1 As Decimal, Sum2 As Decimal, Sum3 As Decimal
        Dim strTemp11 As String, strTemp12 As String
        Dim str As String = ""
        ' This label fills the first column of every row, padding rows included.
        If CheckBox1.Checked Then
            str = "(เชิงเดี่ยว)"
        End If
        strTemp11 = "เลข" & str
        Dim i As Integer, YY As Integer

        ' Num gets 1110 entries in order: 0 to 9 unpadded, then 00 to 99, then 000 to 999. Slot 0
        ' holds the number text, and slots 1 to 3 start as empty strings.
        Num.Clear()
        Dim Temp() As String

        For i = 0 To 9
            Temp = New String() {i, "", "", ""}
            Num.Add(Temp)
        Next
        For i = 0 To 99
            Temp = New String() {Format(i, "00"), "", "", ""}
            Num.Add(Temp)
        Next
        For i = 0 To 999
            Temp = New String() {Format(i, "000"), "", "", ""}
            Num.Add(Temp)
        Next

        ' Items whose amount column is blank are skipped, and a non-numeric amount makes CDec
        ' throw. Dashes are stripped from the number before it is passed on. Up, down and run
        ' lists share labels with their two-digit counterparts.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(1).Text = "" Or L2up.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L2up.Items(i).SubItems(0).Text.Replace("-", ""), CDec(L2up.Items(i).SubItems(1).Text), "ค2บน")
            End If
        Next
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(1).Text = "" Or L3up.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L3up.Items(i).SubItems(0).Text.Replace("-", ""), CDec(L3up.Items(i).SubItems(1).Text), "ค2บน")
            End If
        Next
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = "" Or L2down.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L2down.Items(i).SubItems(0).Text.Replace("-", ""), CDec(L2down.Items(i).SubItems(1).Text), "ค2ล่าง")
            End If
        Next
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(1).Text = "" Or L3down.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L3down.Items(i).SubItems(0).Text.Replace("-", ""), CDec(L3down.Items(i).SubItems(1).Text), "ค2ล่าง")
            End If
        Next
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = "" Or L2tod.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L2tod.Items(i).SubItems(0).Text.Replace("-", ""), CDec(L2tod.Items(i).SubItems(1).Text), "ว2")
            End If
        Next
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(1).Text = "" Or L3tod.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(L3tod.Items(i).SubItems(0).Text.Replace("-", ""), CDec(L3tod.Items(i).SubItems(1).Text), "ว2")
            End If
        Next
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = "" Or LrunUp.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(LrunUp.Items(i).SubItems(0).Text.Replace("-", ""), CDec(LrunUp.Items(i).SubItems(1).Text), "ค2บน")
            End If
        Next
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = "" Or LrunDown.Items(i).SubItems(1).Text = "" Then
            Else
                AddNum(LrunDown.Items(i).SubItems(0).Text.Replace("-", ""), CDec(LrunDown.Items(i).SubItems(1).Text), "ค2ล่าง")
            End If
        Next

        strTemp12 = ""
        strTemp1 = ""
        strTemp2 = ""
        strTemp3 = ""
        strTemp4 = ""
        Sum1 = 0
        Sum2 = 0
        Sum3 = 0
        ' Slots 1, 2 and 3 are summed separately. Each added row carries the totals reached so
        ' far, not only its own amounts. Slots 2 and 3 swap places in the row, both for the
        ' amounts and for the sums.
        For i = 0 To Num.Count - 1
            strTemp1 = Num(i)(0)
            strTemp2 = Num(i)(1)
            strTemp3 = Num(i)(2)
            strTemp4 = Num(i)(3)
            If strTemp2 <> "" Then Sum1 = Sum1 + CDec(strTemp2)
            If strTemp3 <> "" Then Sum2 = Sum2 + CDec(strTemp3)
            If strTemp4 <> "" Then Sum3 = Sum3 + CDec(strTemp4)
            If strTemp2 = "" Then strTemp2 = ""
            If strTemp3 = "" Then strTemp3 = ""
            If strTemp4 = "" Then strTemp4 = ""
            ' An entry whose three value slots are all empty produces no row.
            If (strTemp2 = "" And strTemp3 = "" And strTemp4 = "") Then
            Else
                data_local.DataReport3.AddDataReport3Row(strTemp11, strTemp1, strTemp2, strTemp4, strTemp3, Sum1, Sum3, Sum2, Sum1 + Sum2 + Sum3)
            End If

        Next
        ' YY is the row count modulo the page size. With 23 rows and a page size of 20, YY is 23 -
        ' 1 * 20 = 3.
        YY = data_local.DataReport3.Rows.Count - Math.Floor(data_local.DataReport3.Rows.Count / แถวทั้งหมดรายงานที่3) * แถวทั้งหมดรายงานที่3

        ' Blank rows are added for indices from YY up to the page size minus one, filling the last
        ' page. In the example that adds 17 rows, for 40 in total. The padding rows repeat the
        ' final totals, and nothing is added when the count is already a whole number of pages.
        If YY > 0 Then
            For i = YY To แถวทั้งหมดรายงานที่3 - 1
                data_local.DataReport3.AddDataReport3Row(strTemp11, "", "", "", "", Sum1, Sum3, Sum2, Sum1 + Sum2 + Sum3)
            Next
        End If

        ' The dialog is closed before the new report is bound, then shown again modally.
        FrmPrint.Close()
        Rpt = New ReportCut3
        Rpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = Rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

End Class
