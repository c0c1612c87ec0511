' Builds the third-style report: every amount in the up, down and tod list views is gathered into
' one table covering each 1-, 2- and 3-digit number. It then writes DataReport3 rows with running
' totals, pads them to a whole page and shows the result in FrmPrint through one of four Crystal
' Reports layouts. The form-level list Num carries the per-number amounts from the AddNum calls to
' the row-writing loop. The typed dataset data_local carries the rows to the report.
Imports DevComponents.DotNetBar
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Snum selects the unit label, BonTodLang picks between the ReportCut3 and ReportCut3_2
    ''' families, and แนวนอน picks the _land variants. หารแผ่น runs before anything else.
    ''' </summary>
    Public Sub พิมพ์แบบ3(ByVal Snum As String, ByVal BonTodLang As Boolean, ByVal แนวนอน As Boolean)
        หารแผ่น()
        Dim ds As DataSet
        Dim i, k As Integer
        Dim n, n1, n2, n3, tong As String
        Dim tong3down, tong3tod, tong3up As Decimal
        ' Rows per page, used only for padding; landscape layouts always use 63.
        Dim BuuuuuRang As Integer = แถวทั้งหมดรายงานที่3
        If แนวนอน = True Then
            BuuuuuRang = 63
        End If
        ' Row No = 1 of the property table is read once; its Ton column later decides whether each
        ' report also goes straight to the printer.
        ds = connect("select * from property Where No = 1")
        Dim rr As Integer
        With data_local
            .DataReport3.Rows.Clear()
        End With
        ' The label stays "-" when Snum is empty; otherwise it is built from Snum. It is written
        ' into every report row, padding included.
        tong = "-"
        If Snum <> "" Then
            tong = "ของยูนิต  " & Snum
        End If
        ' Num is rebuilt in a fixed order: 10 single digits, then "00" to "99", then "000" to
        ' "999", 1110 entries in all. Each entry has three empty amount slots, so report rows come
        ' out in that order regardless of input order.
        Num.Clear()
        For i = 0 To 9
            Dim arrate() As String = New String() {i, "", "", ""}
            Num.Add(arrate)
        Next
        For i = 0 To 99
            Dim arrate() As String = New String() {Format(i, "00"), "", "", ""}
            Num.Add(arrate)
        Next
        For i = 0 To 999
            Dim arrate() As String = New String() {Format(i, "000"), "", "", ""}
            Num.Add(arrate)
        Next

        ' Every list view is fed the same way: rows with an empty amount are skipped, dashes are
        ' stripped from the number, and the amount goes to AddNum with a kind letter. The run
        ' lists reuse "U" and "D", so their amounts merge with the 2- and 3-digit up and down
        ' amounts. Non-numeric amount text makes CDec throw.
        For r1 = 0 To L2up.Items.Count - 1
            If L2up.Items(r1).SubItems(1).Text = "" Or L2up.Items(r1).SubItems(1).Text = "" Then Continue For
            AddNum(L2up.Items(r1).SubItems(0).Text.Replace("-", ""), CDec(L2up.Items(r1).SubItems(1).Text), "U")
        Next
        For r1 = 0 To L3up.Items.Count - 1
            If L3up.Items(r1).SubItems(1).Text = "" Or L3up.Items(r1).SubItems(1).Text = "" Then Continue For
            AddNum(L3up.Items(r1).SubItems(0).Text.Replace("-", ""), CDec(L3up.Items(r1).SubItems(1).Text), "U")
        Next
        For r1 = 0 To L2down.Items.Count - 1
            If L2down.Items(r1).SubItems(1).Text = "" Or L2down.Items(r1).SubItems(1).Text = "" Then Continue For
            AddNum(L2down.Items(r1).SubItems(0).Text.Replace("-", ""), CDec(L2down.Items(r1).SubItems(1).Text), "D")
        Next
        For r1 = 0 To L3down.Items.Count - 1
            If L3down.Items(r1).SubItems(1).Text = "" Or L3down.Items(r1).SubItems(1).Text = "" Then Continue For
            AddNum(L3down.Items(r1).SubItems(0).Text.Replace("-", ""), CDec(L3down.Items(r1).SubItems(1).Text), "D")
        Next
        For r1 = 0 To L2tod.Items.Count - 1
            If L2tod.Items(r1).SubItems(1).Text = "" Or L2tod.Items(r1).SubItems(1).Text = "" Then Continue For
            AddNum(L2tod.Items(r1).SubItems(0).Text.Replace("-", ""), CDec(L2tod.Items(r1).SubItems(1).Text), "T")
        Next
        For r1 = 0 To L3tod.Items.Count - 1
            If L3tod.Items(r1).SubItems(1).Text = "" Or L3tod.Items(r1).SubItems(1).Text = "" Then Continue For
            AddNum(L3tod.Items(r1).SubItems(0).Text.Replace("-", ""), CDec(L3tod.Items(r1).SubItems(1).Text), "T")
        Next
        For r1 = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(r1).SubItems(1).Text = "" Or LrunUp.Items(r1).SubItems(1).Text = "" Then Continue For
            AddNum(LrunUp.Items(r1).SubItems(0).Text.Replace("-", ""), CDec(LrunUp.Items(r1).SubItems(1).Text), "U")
        Next
        For r1 = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(r1).SubItems(1).Text = "" Or LrunDown.Items(r1).SubItems(1).Text = "" Then Continue For
            AddNum(LrunDown.Items(r1).SubItems(0).Text.Replace("-", ""), CDec(LrunDown.Items(r1).SubItems(1).Text), "D")
        Next
        n = ""
        n1 = ""
        n2 = ""
        n3 = ""
        tong3down = 0
        tong3tod = 0
        tong3up = 0
        ' The totals are running sums, so each row shows the totals up to and including its own
        ' number, and the last row holds the grand totals.
        For l4 = 0 To Num.Count - 1
            n = Num(l4)(0)
            n1 = Num(l4)(1)
            n2 = Num(l4)(2)
            n3 = Num(l4)(3)

            ' Slot 1 feeds tong3up, slot 2 feeds tong3tod and slot 3 feeds tong3down; an empty
            ' slot counts as zero.
            tong3up = Decimal.Add(tong3up, If(n1 = "", 0D, CDec(n1)))
            tong3tod = Decimal.Add(tong3tod, If(n2 = "", 0D, CDec(n2)))
            tong3down = Decimal.Add(tong3down, If(n3 = "", 0D, CDec(n3)))

            If n1 = "" Then n1 = ""
            If n2 = "" Then n2 = ""
            If n3 = "" Then n3 = ""
            ' Numbers with no amount in any slot produce no row but still pass through the totals
            ' above.
            If n1 = "" And n2 = "" And n3 = "" Then Continue For
            ' Slot 3 is passed before slot 2, matching the column order AddDataReport3Row takes.
            ' The last argument is up + tod + down.
            data_local.DataReport3.AddDataReport3Row(tong, n, n1, n3, n2, tong3up, tong3down, tong3tod, Decimal.Add(Decimal.Add(tong3up, tong3tod), tong3down))

        Next

        ' rr is the row count modulo the page size. For example, 70 rows with 63 per page gives rr
        ' = 7, so 56 blank rows are added for a total of 126. A count that is already a multiple,
        ' including zero, gets no padding.
        rr = data_local.DataReport3.Rows.Count - (Math.Floor(data_local.DataReport3.Rows.Count / BuuuuuRang) * BuuuuuRang)
        If rr > 0 Then
            For i4 = rr To BuuuuuRang - 1
                ' Padding rows repeat the final totals, so a page footer read from any row on the
                ' last page shows the grand totals.
                data_local.DataReport3.AddDataReport3Row(tong, "", "", "", "", tong3up, tong3down, tong3tod, Decimal.Add(Decimal.Add(tong3up, tong3tod), tong3down))
            Next

        End If
        k = 1
        ' Comboแบ่งยอด sets how many passes run, and CInt throws on non-numeric text. A notice is
        ' shown before each pass only when that number is not 1.
        While k <= CInt(Formถามส่งออก.Comboแบ่งยอด.Text)
            If CInt(Formถามส่งออก.Comboแบ่งยอด.Text) <> 1 Then
                MessageBox.Show("กำลังปริ้นท์รายงาน ชุดที่ " & k & " ยอดที่บันทึก " & CInt(Formถามส่งออก.Comboแบ่งยอด.Text), "รายงานอาจจะเพี้ยนเล็กน้อย ตรวจเช็คยอดให้ดีๆด้วย", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' Any previous viewer is closed before a new report is bound to it.
            FrmPrint.Close()

            If แนวนอน = False Then
                If BonTodLang = True Then
                    Dim r3 As New ReportCut3
                    r3.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = r3
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                    ' PrintToPrinter(1, True, 0, 0) prints one collated copy of all pages, and
                    ' only when Ton equals that exact text. ShowDialog then blocks until the
                    ' viewer is closed, so passes run one after another.
                    If ds.Tables(0).Rows(0)("Ton").ToString = "PP1550,1" Then r3.PrintToPrinter(1, True, 0, 0)
                    FrmPrint.ShowDialog()
                Else
                    Dim r3 As New ReportCut3_2
                    r3.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = r3
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                    If ds.Tables(0).Rows(0)("Ton").ToString = "PP1550,1" Then r3.PrintToPrinter(1, True, 0, 0)
                    FrmPrint.ShowDialog()
                End If
            Else
                If BonTodLang = True Then
                    Dim r3 As New ReportCut3_land
                    r3.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = r3
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                    If ds.Tables(0).Rows(0)("Ton").ToString = "PP1550,1" Then r3.PrintToPrinter(1, True, 0, 0)
                    FrmPrint.ShowDialog()
                Else
                    Dim r3 As New ReportCut3_2_land
                    r3.SetDataSource(data_local)
                    FrmPrint.CrystalReportViewer1.ReportSource = r3
                    FrmPrint.CrystalReportViewer1.RefreshReport()
                    If ds.Tables(0).Rows(0)("Ton").ToString = "PP1550,1" Then r3.PrintToPrinter(1, True, 0, 0)
                    FrmPrint.ShowDialog()
                End If

            End If

            k += 1
        End While
    End Sub

End Class
