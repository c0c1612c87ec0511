' Fills the shared DataReport3 table with one row for every possible number in each selected
' betting category, then shows the table as a Crystal report in the print form. The category code
' picks one list view and total box pair, and "99" runs all eight pairs in turn. Each pass copies
' the per-number amounts from the list into a zero-filled array indexed by the number, so numbers
' missing from the list still get a row showing 0. A category adds rows only when its total box is
' non-zero. If any three-digit category added rows, the three-digit report layout is used for the
' whole table; otherwise the two-digit layout is used.
Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub พิมพ์ส่ง1000(ByVal ประเภทเลข As String, ByVal Snum As String)
        ' Header text shared by every row. When Snum is non-empty, Label1's text is appended
        ' directly with its "ยอดแทง = " prefix stripped, so "ยอดแทง = 500" leaves the header
        ' ending in "500".
        Dim BackNum As String = "จ่าย 1 บาท ได้รางวัล"
        If Snum <> "" Then BackNum &= Label1.Text.Replace("ยอดแทง = ", "")
        ' Only isnum3 is read later, and it alone decides which report layout is shown.
        Dim isnum3 As Boolean = False
        Dim isnum2 As Boolean = False
        ' The table is cleared first so rows from an earlier call never mix with this one.
        data_local.DataReport3.Rows.Clear()


        ' The same pattern repeats for each category: zero-filled array, copy amounts from the
        ' list, then write rows only if the total is non-zero.
        If ประเภทเลข = "2" Or ประเภทเลข = "99" Then
            ' One slot per number from 00 to 99, preset to 0 so numbers with no list entry still
            ' print.
            Dim Num2Up As New ArrayList
            For I As Integer = 0 To 99
                Num2Up.Add(0)
            Next
            For I As Integer = 0 To L2up.Items.Count - 1
                ' Reading stops at the first item with an empty amount, so entries after a blank
                ' one are ignored.
                If L2up.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2up.Items(I).SubItems(1).Text) = 0 Then Continue For

                ' Column 0 holds the number with a "เลข" prefix, and stripping the prefix gives
                ' the array index. For example, "เลข07" with amount "150" sets slot 7 to 150. A
                ' later item with the same number overwrites an earlier one.
                Num2Up(CInt(L2up.Items(I).SubItems(0).Text.Replace("เลข", ""))) = CDec(L2up.Items(I).SubItems(1).Text)
            Next

            ' A zero total skips the category entirely, even if individual amounts exist.
            If CDec(T2Up.Text) <> 0 Then

                For I As Integer = 0 To Num2Up.Count - 1
                    ' Each row holds the category label plus header, the zero-padded number, the
                    ' amount with thousands separators (1500 becomes "1,500"), five blank columns
                    ' and the category total.
                    data_local.DataReport3.AddDataReport3Row("2ตัวบน " & BackNum, Format(I, "00"), Format(CDec(Num2Up.Item(I)), "#,##0"), "", "", "", "", "", Format(CDec(T2Up.Text), "#,##0"))
                Next
                isnum2 = True
            End If
        End If


        If ประเภทเลข = "3u" Or ประเภทเลข = "99" Then
            ' One slot per number from 000 to 999.
            Dim Num3Up As New ArrayList
            For I As Integer = 0 To 999
                Num3Up.Add(0)
            Next
            For I As Integer = 0 To L3up.Items.Count - 1

                If CDec(L3up.Items(I).SubItems(1).Text) = 0 Then Continue For

                Num3Up(CInt(L3up.Items(I).SubItems(0).Text.Replace("เลข", ""))) = CDec(L3up.Items(I).SubItems(1).Text)
            Next

            If CDec(T3Up.Text) <> 0 Then

                For I As Integer = 0 To Num3Up.Count - 1
                    ' Three-digit numbers are padded to three places, so index 5 prints as "005".
                    data_local.DataReport3.AddDataReport3Row("3ตัวตรง " & BackNum, Format(I, "000"), Format(CDec(Num3Up.Item(I)), "#,##0"), "", "", "", "", "", Format(CDec(T3Up.Text), "#,##0"))
                Next
                ' Marks a three-digit category so the ReportSEND5_1000 layout is chosen below.
                isnum3 = True
            End If
        End If


        ' Same handling as the first two-digit block, fed from L2down and T2Down.
        If ประเภทเลข = "22" Or ประเภทเลข = "99" Then
            Dim Num2Down As New ArrayList
            For I As Integer = 0 To 99
                Num2Down.Add(0)
            Next
            For I As Integer = 0 To L2down.Items.Count - 1

                If L2down.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(I).SubItems(1).Text) = 0 Then Continue For

                Num2Down(CInt(L2down.Items(I).SubItems(0).Text.Replace("เลข", ""))) = CDec(L2down.Items(I).SubItems(1).Text)
            Next
            If CDec(T2Down.Text) <> 0 Then
                For I As Integer = 0 To Num2Down.Count - 1
                    data_local.DataReport3.AddDataReport3Row("2ตัวล่าง " & BackNum, Format(I, "00"), Format(CDec(Num2Down.Item(I)), "#,##0"), "", "", "", "", "", Format(CDec(T2Down.Text), "#,##0"))
                Next
                isnum2 = True
            End If
        End If

        If ประเภทเลข = "33" Or ประเภทเลข = "99" Then
            Dim Num3Down As New ArrayList
            For I As Integer = 0 To 999
                Num3Down.Add(0)
            Next
            For I As Integer = 0 To L3down.Items.Count - 1

                If CDec(L3down.Items(I).SubItems(1).Text) = 0 Then Continue For

                Num3Down(CInt(L3down.Items(I).SubItems(0).Text.Replace("เลข", ""))) = CDec(L3down.Items(I).SubItems(1).Text)
            Next
            If CDec(T3Down.Text) <> 0 Then

                For I As Integer = 0 To Num3Down.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3ตัวล่าง " & BackNum, Format(I, "000"), Format(CDec(Num3Down.Item(I)), "#,##0"), "", "", "", "", "", Format(CDec(T3Down.Text), "#,##0"))
                Next
                isnum3 = True
            End If
        End If

        ' Same handling, fed from L2tod and T2tod.
        If ประเภทเลข = "2tod" Or ประเภทเลข = "99" Then

            Dim Num2Tod As New ArrayList
            For I As Integer = 0 To 99
                Num2Tod.Add(0)
            Next
            For I As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(I).SubItems(1).Text) = 0 Then Continue For

                Num2Tod(CInt(L2tod.Items(I).SubItems(0).Text.Replace("เลข", ""))) = CDec(L2tod.Items(I).SubItems(1).Text)
            Next
            If CDec(T2tod.Text) <> 0 Then
                For I As Integer = 0 To Num2Tod.Count - 1
                    data_local.DataReport3.AddDataReport3Row("2ตัวโต๊ด " & BackNum, Format(I, "00"), Format(CDec(Num2Tod.Item(I)), "#,##0"), "", "", "", "", "", Format(CDec(T2tod.Text), "#,##0"))
                Next
                isnum2 = True
            End If
        End If

        ' Same three-digit handling, fed from L3tod and T3tod; it also sets isnum3.
        If ประเภทเลข = "3tod" Or ประเภทเลข = "99" Then
            Dim Num3Tod As New ArrayList
            For I As Integer = 0 To 999
                Num3Tod.Add(0)
            Next
            For I As Integer = 0 To L3tod.Items.Count - 1

                If CDec(L3tod.Items(I).SubItems(1).Text) = 0 Then Continue For

                Num3Tod(CInt(L3tod.Items(I).SubItems(0).Text.Replace("เลข", ""))) = CDec(L3tod.Items(I).SubItems(1).Text)
            Next
            If CDec(T3tod.Text) <> 0 Then

                For I As Integer = 0 To Num3Tod.Count - 1
                    data_local.DataReport3.AddDataReport3Row("3ตัวโต๊ด " & BackNum, Format(I, "000"), Format(CDec(Num3Tod.Item(I)), "#,##0"), "", "", "", "", "", Format(CDec(T3tod.Text), "#,##0"))
                Next
                isnum3 = True
            End If
        End If

        If ประเภทเลข = "runup" Or ประเภทเลข = "99" Then
            Dim NumRunUp As New ArrayList
            ' The run categories have only ten slots, one for each digit 0 to 9.
            For I As Integer = 0 To 9
                NumRunUp.Add(0)
            Next
            For I As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(LrunUp.Items(I).SubItems(1).Text) = 0 Then Continue For

                NumRunUp(CInt(LrunUp.Items(I).SubItems(0).Text.Replace("เลข", ""))) = CDec(LrunUp.Items(I).SubItems(1).Text)
            Next
            If CDec(TrunUp.Text) <> 0 Then

                For I As Integer = 0 To NumRunUp.Count - 1
                    ' The digit is padded to five places, so 7 prints as "00007".
                    data_local.DataReport3.AddDataReport3Row("พิมพ์บน " & BackNum, Format(I, "00000"), Format(CDec(NumRunUp.Item(I)), "#,##0"), "", "", "", "", "", Format(CDec(TrunUp.Text), "#,##0"))

                Next
                isnum2 = True
            End If

        End If
        If ประเภทเลข = "rundown" Or ประเภทเลข = "99" Then
            Dim NumRunDown As New ArrayList
            For I As Integer = 0 To 9
                NumRunDown.Add(0)
            Next
            For I As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(I).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(I).SubItems(1).Text) = 0 Then Continue For

                NumRunDown(CInt(LrunDown.Items(I).SubItems(0).Text.Replace("เลข", ""))) = CDec(LrunDown.Items(I).SubItems(1).Text)
            Next
            If CDec(TrunDown.Text) <> 0 Then

                For I As Integer = 0 To NumRunDown.Count - 1
                    data_local.DataReport3.AddDataReport3Row("พิมพ์ล่าง " & BackNum, Format(I, "00000"), Format(CDec(NumRunDown.Item(I)), "#,##0"), "", "", "", "", "", Format(CDec(TrunDown.Text), "#,##0"))
                Next
                isnum2 = True
            End If
        End If

        ' ShowDialog cannot be called on a form that is already visible, so the print form is
        ' closed before it is reopened modally.
        FrmPrint.Close()

        ' With code "99", one non-zero three-digit total is enough to send every category,
        ' two-digit ones included, through the ReportSEND5_1000 layout.
        If isnum3 Then
            Dim rptDoc3 As ReportSEND5_1000 = New ReportSEND5_1000
            ' The report binds to the whole data set, so DataReport3 must be filled before this
            ' call.
            rptDoc3.SetDataSource(data_local)

            FrmPrint.CrystalReportViewer1.ReportSource = rptDoc3
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' Blocks until the user closes the viewer.
            FrmPrint.ShowDialog()
        Else
            Dim rptDoc2 As ReportSEND5_100 = New ReportSEND5_100
            rptDoc2.SetDataSource(data_local)

            FrmPrint.CrystalReportViewer1.ReportSource = rptDoc2
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()
        End If

    End Sub
End Class
