' Builds the rows for a Crystal Reports printout of kept amounts per number and shows that
' printout in a modal viewer. The single method clears the DataReport3 table in data_local. It
' then works through each category that ประเภทเลข selects, or through every category when it is
' "เลือกทั้งหมด". For each one it spreads the amounts from that category's ListView into a
' fixed-size list of slots and appends one row per slot. The report class is chosen by whether any
' 3-digit category produced rows.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The category blocks run in a fixed order: 2 บน, 3 บน, 2 ล่าง, 3 ล่าง, 2 โต๊ด, 3 โต๊ด, วิ่ง
    ''' บน, วิ่ง ล่าง. That order becomes the row order in DataReport3 when several categories are
    ''' printed together.
    ''' </summary>
    Public Sub พิมพ์ส่ง1000(ByVal ประเภทเลข As String, ByVal Snum As String)
        Dim RP3 As Boolean
        ' Prn3 is set only by the 3-digit blocks, and it decides which report class is shown at
        ' the end.
        Dim Prn3 As Boolean = False

        RP3 = False

        ' Rows accumulate across all the blocks below, so clearing here keeps rows from an earlier
        ' call out of this printout.
        data_local.DataReport3.Rows.Clear()
        '---------------- เลข2ตัว
        If ประเภทเลข = "2ตัวบน" Or ประเภทเลข = "เลือกทั้งหมด" Then
            Dim T2 As New ArrayList()

            ' There is one slot per two-digit number, 00 to 99, each starting at zero, so numbers
            ' absent from the list still print with 0.00.
            For I As Integer = 0 To 99
                T2.Add(0)
            Next
            For I As Integer = 0 To L2up.Items.Count - 1
                ' The scan stops at the first row whose amount text is empty, and rows after it
                ' are not read.
                If L2up.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2up.Items(I).SubItems(1).Text) = 0 Then
                Else
                    ' The "จำนวน " prefix is stripped from the number label and the rest is used
                    ' as the slot index. For a label "จำนวน 45" with amount 300, slot 45 becomes
                    ' 300. Zero amounts are skipped, so that slot keeps its initial 0.
                    T2(L2up.Items(I).SubItems(0).Text.Replace("จำนวน ", "")) = CDec(L2up.Items(I).SubItems(1).Text)
                End If
            Next

            ' A cap of zero in T2Up suppresses the whole category, so no rows are added for it.
            If CDec(T2Up.Text) <> 0 Then
                For I As Integer = 0 To T2.Count - 1
                    ' Each row holds the label, the zero-padded number (7 becomes "07"), the kept
                    ' amount, five empty columns and the cap. The "#,##0.00" format turns 1234.5
                    ' into "1,234.50".
                    data_local.DataReport3.AddDataReport3Row("2 บน", Format(I, "00"), Format(CDec(T2(I)), "#,##0.00"), "", "", "", "", "", Format(CDec(T2Up.Text), "#,##0.00"))
                Next
                RP3 = True
            End If
        End If

        '---------------- เลข3ตัว
        If ประเภทเลข = "3ตัวบน" Or ประเภทเลข = "เลือกทั้งหมด" Then
            Dim T3 As New ArrayList()

            ' There are 1000 slots, and the "000" format pads each index, so 7 prints as "007".
            For I As Integer = 0 To 999
                T3.Add(0)
            Next
            For I As Integer = 0 To L3up.Items.Count - 1
                ' Every row of L3up is read here; this loop has no early stop on empty text.
                If CDec(L3up.Items(I).SubItems(1).Text) = 0 Then
                Else
                    T3(L3up.Items(I).SubItems(0).Text.Replace("จำนวน ", "")) = CDec(L3up.Items(I).SubItems(1).Text)
                End If
            Next
            If CDec(T3Up.Text) <> 0 Then
                For I As Integer = 0 To T3.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3 บน", Format(I, "000"), Format(CDec(T3(I)), "#,##0.00"), "", "", "", "", "", Format(CDec(T3Up.Text), "#,##0.00"))
                Next
                ' Any 3-digit block with a nonzero cap sets Prn3, which later selects
                ' ReportSEND5_1000.
                Prn3 = True
            End If
        End If
        '---------------- เลข2ตัว
        If ประเภทเลข = "2ตัวล่าง" Or ประเภทเลข = "เลือกทั้งหมด" Then
            ' This block follows the same slot pattern as the 2 บน block, but reads L2down and is
            ' capped by T2Down.
            Dim T2 As New ArrayList()

            For I As Integer = 0 To 99
                T2.Add(0)
            Next
            For I As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(I).SubItems(1).Text) = 0 Then
                Else
                    T2(L2down.Items(I).SubItems(0).Text.Replace("จำนวน ", "")) = CDec(L2down.Items(I).SubItems(1).Text)
                End If
            Next

            If CDec(T2Down.Text) <> 0 Then
                For I As Integer = 0 To T2.Count - 1
                    data_local.DataReport3.AddDataReport3Row("2 ล่าง", Format(I, "00"), Format(CDec(T2(I)), "#,##0.00"), "", "", "", "", "", Format(CDec(T2Down.Text), "#,##0.00"))
                Next
                RP3 = True
            End If
        End If

        '---------------- เลข3ตัว
        If ประเภทเลข = "3ตัวล่าง" Or ประเภทเลข = "เลือกทั้งหมด" Then
            Dim T3 As New ArrayList()

            For I As Integer = 0 To 999
                T3.Add(0)
            Next
            For I As Integer = 0 To L3down.Items.Count - 1

                If CDec(L3down.Items(I).SubItems(1).Text) = 0 Then
                Else
                    T3(L3down.Items(I).SubItems(0).Text.Replace("จำนวน ", "")) = CDec(L3down.Items(I).SubItems(1).Text)
                End If
            Next
            If CDec(T3Down.Text) <> 0 Then
                For I As Integer = 0 To T3.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3 ล่าง", Format(I, "000"), Format(CDec(T3(I)), "#,##0.00"), "", "", "", "", "", Format(CDec(T3Down.Text), "#,##0.00"))
                Next
                Prn3 = True
            End If
        End If

        '---------------- เลข2ตัวโต๊ด
        If ประเภทเลข = "2ตัวโต๊ด" Or ประเภทเลข = "เลือกทั้งหมด" Then
            Dim T2 As New ArrayList()

            For I As Integer = 0 To 99
                T2.Add(0)
            Next
            ' This loop uses the same stop-at-empty rule as the other two-digit blocks, reading
            ' L2tod and capped by T2tod.
            For I As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(I).SubItems(1).Text) = 0 Then
                Else
                    T2(L2tod.Items(I).SubItems(0).Text.Replace("จำนวน ", "")) = CDec(L2tod.Items(I).SubItems(1).Text)
                End If
            Next

            If CDec(T2tod.Text) <> 0 Then
                For I As Integer = 0 To T2.Count - 1
                    data_local.DataReport3.AddDataReport3Row("2 โต๊ด", Format(I, "00"), Format(CDec(T2(I)), "#,##0.00"), "", "", "", "", "", Format(CDec(T2tod.Text), "#,##0.00"))
                Next
                RP3 = True
            End If
        End If

        '---------------- เลข3ตัว
        If ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "เลือกทั้งหมด" Then
            Dim T3 As New ArrayList()

            For I As Integer = 0 To 999
                T3.Add(0)
            Next
            For I As Integer = 0 To L3tod.Items.Count - 1
                If CDec(L3tod.Items(I).SubItems(1).Text) = 0 Then
                Else
                    T3(L3tod.Items(I).SubItems(0).Text.Replace("จำนวน ", "")) = CDec(L3tod.Items(I).SubItems(1).Text)
                End If
            Next
            If CDec(T3tod.Text) <> 0 Then
                For I As Integer = 0 To T3.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3 โต๊ด", Format(I, "000"), Format(CDec(T3(I)), "#,##0.00"), "", "", "", "", "", Format(CDec(T3tod.Text), "#,##0.00"))
                Next
                Prn3 = True
            End If
        End If
        '------------------ วิ่ง บน 
        If ประเภทเลข = "วิ่งบน" Or ประเภทเลข = "เลือกทั้งหมด" Then
            Dim T2 As New ArrayList()

            ' Run numbers have ten slots, 0 to 9, printed with the single-digit "0" format, so
            ' this block adds ten rows when its cap is nonzero.
            For I As Integer = 0 To 9
                T2.Add(0)
            Next
            For I As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(LrunUp.Items(I).SubItems(1).Text) = 0 Then
                Else
                    T2(LrunUp.Items(I).SubItems(0).Text.Replace("จำนวน ", "")) = CDec(LrunUp.Items(I).SubItems(1).Text)
                End If
            Next

            If CDec(TrunUp.Text) <> 0 Then
                For I As Integer = 0 To T2.Count - 1
                    data_local.DataReport3.AddDataReport3Row("วิ่ง บน", Format(I, "0"), Format(CDec(T2(I)), "#,##0.00"), "", "", "", "", "", Format(CDec(TrunUp.Text), "#,##0.00"))
                Next
                RP3 = True
            End If
        End If
        '------------------ วิ่ง ล่าง 
        If ประเภทเลข = "วิ่งล่าง" Or ประเภทเลข = "เลือกทั้งหมด" Then
            Dim T2 As New ArrayList()

            ' This block mirrors the วิ่ง บน block, reading LrunDown and capped by TrunDown.
            For I As Integer = 0 To 9
                T2.Add(0)
            Next
            For I As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(I).SubItems(1).Text) = 0 Then
                Else
                    T2(LrunDown.Items(I).SubItems(0).Text.Replace("จำนวน ", "")) = CDec(LrunDown.Items(I).SubItems(1).Text)
                End If
            Next

            If CDec(TrunDown.Text) <> 0 Then
                For I As Integer = 0 To T2.Count - 1
                    data_local.DataReport3.AddDataReport3Row("วิ่ง ล่าง", Format(I, "0"), Format(CDec(T2(I)), "#,##0.00"), "", "", "", "", "", Format(CDec(TrunDown.Text), "#,##0.00"))
                Next
                RP3 = True
            End If
        End If

        ' Closing FrmPrint first means ShowDialog below opens it afresh rather than acting on a
        ' form that is already open.
        FrmPrint.Close()
        ' If only two-digit or run categories produced rows, or none did, ReportSEND5_100 is used
        ' instead.
        If Prn3 = True Then
            Dim rptDoc As ReportDocument
            rptDoc = New ReportSEND5_1000
            ' The whole data_local dataset is bound, so the report reads the DataReport3 rows
            ' filled above. RefreshReport renders them, and ShowDialog then blocks until the
            ' viewer is closed.
            rptDoc.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()
        Else
            Dim rptDoc As ReportDocument
            rptDoc = New ReportSEND5_100
            ' This branch binds the same dataset, so both report classes see identical rows and
            ' differ only in layout class.
            rptDoc.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rptDoc
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()
        End If
    End Sub
End Class
