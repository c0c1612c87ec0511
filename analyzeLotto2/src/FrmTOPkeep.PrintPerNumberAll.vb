' Builds a per-number print dataset for eight bet categories and shows it in a Crystal Reports
' viewer. It first reads header names and percentage rates from the database. It then sums the
' eight limit text boxes into form-wide totals and walks eight list views, adding one row per
' nonzero entry that holds a running quantity, its rounded-up percentage share and the remainder.
' Every row repeats the same totals, header names and current date and time. Rows go into
' data_local.Data_SEND_ALL, and the whole data_local is bound to one of two report classes chosen
' by the caller's flag before FrmPrint opens.
Imports System.Data.SqlClient
Imports analyze_Lotto2.LottoModule
Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography

Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ggroup only picks the layout: True binds Report_SEND4_Keep and False binds Report_SEND4_noG,
    ''' while the data preparation is the same for both. Both queries must return at least one row,
    ''' and every limit text box must parse as a decimal, or the CDec and Rows(0) reads throw before
    ''' anything is shown.
    ''' </summary>
    Sub พิมพ์ต่อตัว_ALL(ByVal ggroup As Boolean)
        ' Clearing first keeps repeated calls from stacking rows left over from an earlier print.
        data_local.Data_SEND_ALL.Rows.Clear()
        'ข้อมูลบนหัว
        Dim dsdata As DataSet = connect("SELECT PR_Name,PR_name1,PR_name2,PR_name3  From T_print WHERE status_print='1' AND PR_type='N'")
        ' Only Rows(0) of each result is read: the header name columns from dsdata and the rate
        ' columns from this one. Each rate is treated as a percentage, so it is divided by 100
        ' wherever it is applied.
        Dim dspaymaxrate As DataSet = connect("SELECT PAY_Rate,PAY_up1,PAY_front_down,PAY_down1_2,PAY_run_up,PAY_run_down From T_setppayrate")
        'เริ่มบน
        Dim number_lot, max_lot, rateNOW, rateNOW2, Total_Up, Total_Gweb, Total_Num_Total, Drate2 As Decimal


        'เริ่ม 2 ตัวบน
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_Rate")
        ' Each limit is multiplied by its rate and rounded up with Ceiling. Limit 1000 at rate 30
        ' gives 300, and limit 333 at rate 10 gives Ceiling(33.3) = 34, so a fractional share
        ' always counts as a whole unit.
        max_lot = CDec(T2Up.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        ' Total_Gweb sums the raw limits and Total_Num_Total sums their rounded-up shares. Both
        ' accumulate across all eight blocks and start at zero because Decimal locals default to
        ' 0.
        Total_Gweb = Total_Gweb + (max_lot)
        Total_Num_Total = Total_Num_Total + rateNOW

        'เริ่ม 3 ตัวบน
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_up1")
        max_lot = CDec(T3Up.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        Total_Gweb = Total_Gweb + (max_lot)
        Total_Num_Total = Total_Num_Total + rateNOW

        'เริ่ม 2 ตัวล่าง
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_front_down")
        max_lot = CDec(T2Down.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        Total_Gweb = Total_Gweb + (max_lot)
        Total_Num_Total = Total_Num_Total + rateNOW

        'เริ่ม 3 ตัวล่าง
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_down1_2")
        max_lot = CDec(T3Down.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        Total_Gweb = Total_Gweb + (max_lot)
        Total_Num_Total = Total_Num_Total + rateNOW

        'โต๊ะ 2 ตัวโต๊ด
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_down1_2")
        ' This block reads PAY_down1_2, and the next block reads PAY_front_down. The list-view
        ' passes below use the same pairing, so the header totals and the per-row shares come from
        ' matching columns.
        max_lot = CDec(T2tod.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        Total_Gweb = Total_Gweb + (max_lot)
        Total_Num_Total = Total_Num_Total + rateNOW

        'โต๊ะ 3 ตัวโต๊ด
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_front_down")
        max_lot = CDec(T3tod.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        Total_Gweb = Total_Gweb + (max_lot)
        Total_Num_Total = Total_Num_Total + rateNOW

        'วิ่งบน
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_run_up")
        max_lot = CDec(TrunUp.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        Total_Gweb = Total_Gweb + (max_lot)
        Total_Num_Total = Total_Num_Total + rateNOW

        'วิ่งล่าง
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_run_down")
        max_lot = CDec(TrunDown.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        Total_Gweb = Total_Gweb + (max_lot)
        Total_Num_Total = Total_Num_Total + rateNOW


        ' Total_Up is total limits minus total shares. For example, limits 1000 and 500 with
        ' shares 300 and 60 give 1500 - 360 = 1140. It is computed once and printed unchanged on
        ' every row.
        Total_Up = Total_Gweb - Total_Num_Total

        ' Each section reloads number_lot and max_lot for its own category. number_lot sets the
        ' row share and is printed with it, and max_lot is printed as the category limit.
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_Rate")
        max_lot = CDec(T2Up.Text)
        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        ' The running quantity and its share restart at zero for each category, so cumulative
        ' values never carry over from one list to the next.
        rateNOW2 = 0
        Drate2 = 0
        '-------------- 2 ตัวบน---------------
        For i = 0 To L2up.Items.Count - 1
            ' In the two-digit and run lists, an empty quantity cell ends the scan, so no item
            ' after a blank is added. A zero quantity is skipped without stopping the loop.
            If L2up.Items(i).SubItems(1).Text = "" Then Exit For
            If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then Continue For
            ' rateNOW2 is cumulative over the rows added so far, and Drate2 is the share of that
            ' cumulative sum, not of the single row. Quantities 100 then 50 at rate 30 give rows
            ' (100, 30, 70) and then (150, 45, 105).
            rateNOW2 = rateNOW2 + Cdec2(L2up.Items(i).SubItems(1).Text, False)
            Drate2 = Math.Ceiling(((rateNOW2 * number_lot) / 100))
            ' Row fields in order are: the long label, Total_Up, the number with colons removed,
            ' the raw quantity text, the running sum, the share, the remainder, the rate, a run of
            ' empty strings, the short label, the limit, four header names, the date, the time
            ' (12-hour "hh" with no AM/PM), and the two totals. "00,000,000" pads to at least
            ' eight digits, so 1140 prints as 00,001,140.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เลข 2 บน", Format(Total_Up, "00,000,000"), L2up.Items(i).SubItems(0).Text.Replace(":", ""), L2up.Items(i).SubItems(1).Text, rateNOW2, Drate2, (rateNOW2 - Drate2), number_lot, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "2 บน", max_lot, dsdata.Tables(0).Rows(0)("PR_Name"), dsdata.Tables(0).Rows(0)("PR_name1"), dsdata.Tables(0).Rows(0)("PR_name2"), dsdata.Tables(0).Rows(0)("PR_name3"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "hh:mm:ss"), Format(Total_Gweb, "00,000,000"), Format(Total_Num_Total, "00,000,000"))
        Next
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_up1")
        max_lot = CDec(T3Up.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        rateNOW2 = 0
        Drate2 = 0
        Dim rc As Integer = 0
        '-------------- 3 ตัวบน---------------
        For i = 0 To L3up.Items.Count - 1
            ' The three-digit lists have no blank-cell exit. Every item is visited, so each
            ' quantity cell must hold a number for CDec to succeed.
            If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then Continue For
            ' rc counts only the rows actually added. After every 200th row, rc and the running
            ' sum both reset, so the cumulative columns restart in blocks of 200. Row 201 then
            ' shows just its own quantity as its running sum.
            rc = rc + 1
            rateNOW2 = rateNOW2 + Cdec2(L3up.Items(i).SubItems(1).Text, False)
            Drate2 = Math.Ceiling(((rateNOW2 * number_lot) / 100))
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เลข 3 บน", Format(Total_Up, "00,000,000"), L3up.Items(i).SubItems(0).Text.Replace(":", ""), L3up.Items(i).SubItems(1).Text, rateNOW2, Drate2, (rateNOW2 - Drate2), number_lot, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "3 บน", max_lot, dsdata.Tables(0).Rows(0)("PR_Name"), dsdata.Tables(0).Rows(0)("PR_name1"), dsdata.Tables(0).Rows(0)("PR_name2"), dsdata.Tables(0).Rows(0)("PR_name3"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "hh:mm:ss"), Format(Total_Gweb, "00,000,000"), Format(Total_Num_Total, "00,000,000"))
            If rc = 200 Then
                rc = 0
                rateNOW2 = 0
            End If
        Next
        '****************** การ  2  ตัวล่าง ***************************************
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_front_down")
        max_lot = CDec(T2Down.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        rateNOW2 = 0
        Drate2 = 0
        '-------------- 2 ตัวล่าง---------------
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = "" Then Exit For
            If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then Continue For
            rateNOW2 = rateNOW2 + Cdec2(L2down.Items(i).SubItems(1).Text, False)
            Drate2 = Math.Ceiling(((rateNOW2 * number_lot) / 100))
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เลข 2 ล่าง", Format(Total_Up, "00,000,000"), L2down.Items(i).SubItems(0).Text.Replace(":", ""), L2down.Items(i).SubItems(1).Text, rateNOW2, Drate2, (rateNOW2 - Drate2), number_lot, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "2 ล่าง", max_lot, dsdata.Tables(0).Rows(0)("PR_Name"), dsdata.Tables(0).Rows(0)("PR_name1"), dsdata.Tables(0).Rows(0)("PR_name2"), dsdata.Tables(0).Rows(0)("PR_name3"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "hh:mm:ss"), Format(Total_Gweb, "00,000,000"), Format(Total_Num_Total, "00,000,000"))
        Next
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_down1_2")
        max_lot = CDec(T3Down.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        rateNOW2 = 0
        Drate2 = 0
        '-------------- 3 ตัวล่าง---------------
        rc = 0
        For i = 0 To L3down.Items.Count - 1
            If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then Continue For
            rc = rc + 1
            rateNOW2 = rateNOW2 + Cdec2(L3down.Items(i).SubItems(1).Text, False)
            Drate2 = Math.Ceiling(((rateNOW2 * number_lot) / 100))
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เลข 3 ล่าง", Format(Total_Up, "00,000,000"), L3down.Items(i).SubItems(0).Text.Replace(":", ""), L3down.Items(i).SubItems(1).Text, rateNOW2, Drate2, (rateNOW2 - Drate2), number_lot, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "3 ล่าง", max_lot, dsdata.Tables(0).Rows(0)("PR_Name"), dsdata.Tables(0).Rows(0)("PR_name1"), dsdata.Tables(0).Rows(0)("PR_name2"), dsdata.Tables(0).Rows(0)("PR_name3"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "hh:mm:ss"), Format(Total_Gweb, "00,000,000"), Format(Total_Num_Total, "00,000,000"))
            If rc = 200 Then
                rc = 0
                rateNOW2 = 0
            End If
        Next
        '****************** การ  แนวโต๊ด  ***************************************
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_down1_2")
        max_lot = CDec(T2tod.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        rateNOW2 = 0
        Drate2 = 0
        '-------------- 2 ตัวโต๊ด---------------
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
            If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then Continue For
            rateNOW2 = rateNOW2 + Cdec2(L2tod.Items(i).SubItems(1).Text, False)
            Drate2 = Math.Ceiling(((rateNOW2 * number_lot) / 100))
            ' The long label for this list differs from its comment heading. Any report grouping
            ' or filtering keys on the label text exactly as written here.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เลข 2 ตั๋ว", Format(Total_Up, "00,000,000"), L2tod.Items(i).SubItems(0).Text.Replace(":", ""), L2tod.Items(i).SubItems(1).Text, rateNOW2, Drate2, (rateNOW2 - Drate2), number_lot, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "2 ตั๋ว", max_lot, dsdata.Tables(0).Rows(0)("PR_Name"), dsdata.Tables(0).Rows(0)("PR_name1"), dsdata.Tables(0).Rows(0)("PR_name2"), dsdata.Tables(0).Rows(0)("PR_name3"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "hh:mm:ss"), Format(Total_Gweb, "00,000,000"), Format(Total_Num_Total, "00,000,000"))
        Next
        ' The PAY_front_down rate used for the three-digit tod list matches the column used for
        ' T3tod in the header totals.
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_front_down")
        max_lot = CDec(T3tod.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        rateNOW2 = 0
        Drate2 = 0
        '-------------- 3 ตัวโต๊ด---------------
        rc = 0
        ' Same rules as the other three-digit lists: there is no blank-cell exit, zero quantities
        ' are skipped, and the running sum resets every 200 added rows.
        For i = 0 To L3tod.Items.Count - 1
            If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then Continue For
            rc = rc + 1
            rateNOW2 = rateNOW2 + Cdec2(L3tod.Items(i).SubItems(1).Text, False)
            Drate2 = Math.Ceiling(((rateNOW2 * number_lot) / 100))
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เลข 3 ตั๋ว", Format(Total_Up, "00,000,000"), L3tod.Items(i).SubItems(0).Text.Replace(":", ""), L3tod.Items(i).SubItems(1).Text, rateNOW2, Drate2, (rateNOW2 - Drate2), number_lot, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "3 ตั๋ว", max_lot, dsdata.Tables(0).Rows(0)("PR_Name"), dsdata.Tables(0).Rows(0)("PR_name1"), dsdata.Tables(0).Rows(0)("PR_name2"), dsdata.Tables(0).Rows(0)("PR_name3"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "hh:mm:ss"), Format(Total_Gweb, "00,000,000"), Format(Total_Num_Total, "00,000,000"))
            If rc = 200 Then
                rc = 0
                rateNOW2 = 0
            End If
        Next

        '***************** การ วิ่ง บน ************************************
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_run_up")
        max_lot = CDec(TrunUp.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        rateNOW2 = 0
        Drate2 = 0

        ' The run lists follow the two-digit rules: they stop at the first blank cell and have no
        ' 200-row reset, so the running sum spans the whole list.
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
            If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then Continue For
            rateNOW2 = rateNOW2 + Cdec2(LrunUp.Items(i).SubItems(1).Text, False)
            Drate2 = Math.Ceiling(((rateNOW2 * number_lot) / 100))
            ' The short label passed in the category column is the literal shown here. Any report
            ' logic that uses that column sees this text, not the long label.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("วิ่งบน", Format(Total_Up, "00,000,000"), LrunUp.Items(i).SubItems(0).Text.Replace(":", ""), LrunUp.Items(i).SubItems(1).Text, rateNOW2, Drate2, (rateNOW2 - Drate2), number_lot, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "3 ตัวบน", max_lot, dsdata.Tables(0).Rows(0)("PR_Name"), dsdata.Tables(0).Rows(0)("PR_name1"), dsdata.Tables(0).Rows(0)("PR_name2"), dsdata.Tables(0).Rows(0)("PR_name3"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "hh:mm:ss"), Format(Total_Gweb, "00,000,000"), Format(Total_Num_Total, "00,000,000"))
        Next
        '****************** การ วิ่ง ล่าง ***************************************
        number_lot = dspaymaxrate.Tables(0).Rows(0)("PAY_run_down")
        max_lot = CDec(TrunDown.Text)

        rateNOW = Math.Ceiling((max_lot * number_lot) / 100)
        rateNOW2 = 0
        Drate2 = 0
        '-------------- วิ่ง ล่าง ---------------

        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
            If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then Continue For
            rateNOW2 = rateNOW2 + Cdec2(LrunDown.Items(i).SubItems(1).Text, False)
            Drate2 = Math.Ceiling(((rateNOW2 * number_lot) / 100))
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("วิ่งล่าง", Format(Total_Up, "00,000,000"), LrunDown.Items(i).SubItems(0).Text.Replace(":", ""), LrunDown.Items(i).SubItems(1).Text, rateNOW2, Drate2, (rateNOW2 - Drate2), number_lot, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "3 ตัวล่าง", max_lot, dsdata.Tables(0).Rows(0)("PR_Name"), dsdata.Tables(0).Rows(0)("PR_name1"), dsdata.Tables(0).Rows(0)("PR_name2"), dsdata.Tables(0).Rows(0)("PR_name3"), Format(DateTime.Now, "dd/MM/yyyy"), Format(DateTime.Now, "hh:mm:ss"), Format(Total_Gweb, "00,000,000"), Format(Total_Num_Total, "00,000,000"))
        Next

        ' FrmPrint is closed before its viewer gets the new report and is opened again with
        ' ShowDialog below, so this method blocks until the user closes the viewer.
        FrmPrint.Close()

        If ggroup = True Then
            Dim cr As New Report_SEND4_Keep

            ' SetDataSource receives the whole data_local dataset, not only the Data_SEND_ALL
            ' table filled above.
            cr.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = cr
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' Direct printing of one copy happens only when the PAY_Rate text equals this exact
            ' string. Otherwise the report is only previewed in the dialog.
            If dspaymaxrate.Tables(0).Rows(0)("PAY_Rate").ToString = "2147483647" Then
                cr.PrintToPrinter(1, True, 0, 0)
            End If
            FrmPrint.ShowDialog()
        Else
            ' Same binding, optional print and modal display as the True branch, using the other
            ' report class.
            Dim cr As New Report_SEND4_noG
            cr.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = cr
            FrmPrint.CrystalReportViewer1.RefreshReport()
            If dspaymaxrate.Tables(0).Rows(0)("PAY_Rate").ToString = "2147483647" Then
                cr.PrintToPrinter(1, True, 0, 0)
            End If
            FrmPrint.ShowDialog()
        End If
    End Sub

End Class
