' Builds a payout listing for eight bet categories from the form's list views and text boxes,
' stores it in the Data_SEND_ALL table of the local dataset, and passes that dataset to a Crystal
' report. A first pass sums each category's total and its rate-based amount into grand totals. A
' second pass walks each list view and adds one row per nonzero entry, carrying a running
' cumulative amount. Settings and user details come from the first row of two database queries, so
' both result tables need at least one row. The caller chooses the grouped or ungrouped report
' layout.
Imports MySql.Data.MySqlClient
Imports analyze_Lotto2.LottoModule
Imports Microsoft.Office.Interop.Excel
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ggroup selects the report class: True uses Report_SEND_TT and False uses Report_SEND_TT_noG.
    ''' Both read the same rows built here.
    ''' </summary>
    Sub พิมพ์ต่อตัว_ALL(ByVal ggroup As Boolean)
        ' Rows from an earlier run are removed so the report shows only the rows built by this
        ' call.
        data_local.Data_SEND_ALL.Rows.Clear()
        ' Only Rows(0) of each result is read later, so an empty result makes those lookups throw
        ' before any row is added.
        Dim ds As DataSet = connect("SELECT *  FROM p_user WHERE 1  v")
        Dim ds2 As DataSet = connect("SELECT *  FROM setting WHERE 1  v")

        'l2 up
        Dim STEPNO As Integer
        Dim A As Decimal
        Dim B As Decimal
        Dim sumprice As Decimal
        ' For each of the eight categories, A is that category's rate column from settings and B
        ' is the total typed into its text box. Both go through Cdec, so a blank or non-numeric
        ' text box raises an error here.
        A = Cdec(ds2.Tables(0).Rows(0)("SSPECIAL_RATE"))
        B = Cdec(T2Up.Text)
        ' The rate is a percentage rounded up to a whole unit. With B = 1000 and A = 25 the amount
        ' is 250, while B = 1005 gives 251.25, which is ceiled to 252.
        sumprice = Math.Ceiling((B * A) / 100)
        ' sumX accumulates the eight totals and sumY the eight rounded rate amounts. Both are
        ' printed on every row as grand totals.
        Dim sumX As Decimal = B
        Dim sumY As Decimal = sumprice
        'l3 up
        A = Cdec(ds2.Tables(0).Rows(0)("SSPECIAL_RATE3"))
        B = Cdec(T3Up.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        sumX = sumX + B
        sumY = sumY + sumprice
        'l2 down
        A = Cdec(ds2.Tables(0).Rows(0)("SSPECIAL_RATE2"))
        B = Cdec(T2Down.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        sumX = sumX + B
        sumY = sumY + sumprice
        'l3 down
        A = Cdec(ds2.Tables(0).Rows(0)("SSPECIAL_RATE4"))
        B = Cdec(T3Down.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        sumX = sumX + B
        sumY = sumY + sumprice
        'l2 toot
        A = Cdec(ds2.Tables(0).Rows(0)("STODT_RATE"))
        B = Cdec(T2tod.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        sumX = sumX + B
        sumY = sumY + sumprice
        'l3 toot
        A = Cdec(ds2.Tables(0).Rows(0)("STODT_RATE3"))
        B = Cdec(T3tod.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        sumX = sumX + B
        sumY = sumY + sumprice
        'run up
        A = Cdec(ds2.Tables(0).Rows(0)("SRUN_RATE"))
        B = Cdec(TrunUp.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        sumX = sumX + B
        sumY = sumY + sumprice
        'run down
        A = Cdec(ds2.Tables(0).Rows(0)("SRUN_RATE2"))
        B = Cdec(TrunDown.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        sumX = sumX + B
        sumY = sumY + sumprice
        ' NetPay is the grand total minus the summed rate amounts; for example, totals of 5000
        ' with amounts of 1250 give 3750. The same value is repeated on every row.
        Dim NetPay As Decimal = sumX - sumY
        'l2 up
        A = Cdec(ds2.Tables(0).Rows(0)("SSPECIAL_RATE"))
        B = Cdec(T2Up.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        Dim pay As Decimal = 0
        Dim mypay As Decimal = 0
        STEPNO = 0
        ' pay is a running sum of the entries in this list, so each row carries the cumulative
        ' amount up to and including its own entry. Entries of 100, 50 and 30 give 100, 150 and
        ' 180.
        For i = 0 To L2up.Items.Count - 1
            ' In the two-digit and run lists, the first blank amount ends the scan and entries
            ' after it are ignored. A zero amount is only skipped.
            If L2up.Items(i).SubItems(1).Text = "" Then Exit For
            If Cdec(L2up.Items(i).SubItems(1).Text) = 0 Then Continue For
            pay = pay + Cdec2(L2up.Items(i).SubItems(1).Text, False)
            mypay = Math.Ceiling((pay * A) / 100)
            ' Row fields are the category label joined to COMMNOO, NetPay, the number with commas
            ' removed, its amount text, the category total, the rate amount, the total less the
            ' rate amount, the rate, fourteen blank fields, the running pay, the category figures
            ' again, four user columns from p_user, the current date and time, and the grand
            ' totals. "#0,0.00" formats with group separators and two decimals.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(" - จ่าย 2ตัวบน [" & COMMNOO, Format(NetPay, "#0,0.00"), L2up.Items(i).SubItems(0).Text.Replace(",", ""), L2up.Items(i).SubItems(1).Text, B, sumprice, B - sumprice, A, "", "", "", "", "", "", "", "", "", "", "", "", "", "", pay, B, sumprice, B - sumprice, ds.Tables(0).Rows(0)("NUSERS"), ds.Tables(0).Rows(0)("NLOGIN"), ds.Tables(0).Rows(0)("NCOMMEN"), ds.Tables(0).Rows(0)("NCOMMEN2"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(sumX, "#0,0.00"), Format(sumY, "#0,0.00"))
        Next
        'l3 up
        A = Cdec(ds2.Tables(0).Rows(0)("SSPECIAL_RATE3"))
        B = Cdec(T3Up.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        pay = 0
        mypay = 0
        STEPNO = 0
        For i = 0 To L3up.Items.Count - 1
            ' Three-digit lists skip blank amounts instead of stopping, so later entries are still
            ' read. OrElse keeps Cdec from running on a blank string.
            If L3up.Items(i).SubItems(1).Text = "" OrElse Cdec(L3up.Items(i).SubItems(1).Text) = 0 Then Continue For
            pay = pay + Cdec2(L3up.Items(i).SubItems(1).Text, False)
            mypay = Math.Ceiling((pay * A) / 100)
            ' STEPNO counts only the rows actually added, not the skipped ones.
            STEPNO = STEPNO + 1
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(" - จ่าย 3ตัวบน [" & COMMNOO, Format(NetPay, "#0,0.00"), L3up.Items(i).SubItems(0).Text.Replace(",", ""), L3up.Items(i).SubItems(1).Text, B, sumprice, B - sumprice, A, "", "", "", "", "", "", "", "", "", "", "", "", "", "", pay, B, sumprice, B - sumprice, ds.Tables(0).Rows(0)("NUSERS"), ds.Tables(0).Rows(0)("NLOGIN"), ds.Tables(0).Rows(0)("NCOMMEN"), ds.Tables(0).Rows(0)("NCOMMEN2"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(sumX, "#0,0.00"), Format(sumY, "#0,0.00"))
            ' After every 200 added rows the running sum restarts, so row 201 carries only its own
            ' amount. For example, 200 rows of 10 reach 2000, and the next row shows 10.
            If STEPNO = 200 Then
                STEPNO = 0
                pay = 0
            End If
        Next
        'l2 down
        A = Cdec(ds2.Tables(0).Rows(0)("SSPECIAL_RATE2"))
        B = Cdec(T2Down.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        pay = 0
        mypay = 0
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = "" Then Exit For
            If Cdec(L2down.Items(i).SubItems(1).Text) = 0 Then Continue For
            pay = pay + Cdec2(L2down.Items(i).SubItems(1).Text, False)
            mypay = Math.Ceiling((pay * A) / 100)
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(" - จ่าย 2ตัวล่าง [" & COMMNOO, Format(NetPay, "#0,0.00"), L2down.Items(i).SubItems(0).Text.Replace(",", ""), L2down.Items(i).SubItems(1).Text, B, sumprice, B - sumprice, A, "", "", "", "", "", "", "", "", "", "", "", "", "", "", pay, B, sumprice, B - sumprice, ds.Tables(0).Rows(0)("NUSERS"), ds.Tables(0).Rows(0)("NLOGIN"), ds.Tables(0).Rows(0)("NCOMMEN"), ds.Tables(0).Rows(0)("NCOMMEN2"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(sumX, "#0,0.00"), Format(sumY, "#0,0.00"))
        Next
        'l3 down
        A = Cdec(ds2.Tables(0).Rows(0)("SSPECIAL_RATE4"))
        B = Cdec(T3Down.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        pay = 0
        mypay = 0
        STEPNO = 0
        For i = 0 To L3down.Items.Count - 1
            ' The three-digit bottom list follows the same blank-skipping and 200-row reset as the
            ' three-digit top list.
            If L3down.Items(i).SubItems(1).Text = "" OrElse Cdec(L3down.Items(i).SubItems(1).Text) = 0 Then Continue For
            pay = pay + Cdec2(L3down.Items(i).SubItems(1).Text, False)
            mypay = Math.Ceiling((pay * A) / 100)
            STEPNO = STEPNO + 1
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(" - จ่าย 3ตัวล่าง [" & COMMNOO, Format(NetPay, "#0,0.00"), L3down.Items(i).SubItems(0).Text.Replace(",", ""), L3down.Items(i).SubItems(1).Text, B, sumprice, B - sumprice, A, "", "", "", "", "", "", "", "", "", "", "", "", "", "", pay, B, sumprice, B - sumprice, ds.Tables(0).Rows(0)("NUSERS"), ds.Tables(0).Rows(0)("NLOGIN"), ds.Tables(0).Rows(0)("NCOMMEN"), ds.Tables(0).Rows(0)("NCOMMEN2"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(sumX, "#0,0.00"), Format(sumY, "#0,0.00"))
            If STEPNO = 200 Then
                STEPNO = 0
                pay = 0
            End If
        Next
        'l2 toot
        A = Cdec(ds2.Tables(0).Rows(0)("STODT_RATE"))
        B = Cdec(T2tod.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        pay = 0
        mypay = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
            If Cdec(L2tod.Items(i).SubItems(1).Text) = 0 Then Continue For
            pay = pay + Cdec2(L2tod.Items(i).SubItems(1).Text, False)
            mypay = Math.Ceiling((pay * A) / 100)
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(" - จ่าย 2ตัวโต๊ด [" & COMMNOO, Format(NetPay, "#0,0.00"), L2tod.Items(i).SubItems(0).Text.Replace(",", ""), L2tod.Items(i).SubItems(1).Text, B, sumprice, B - sumprice, A, "", "", "", "", "", "", "", "", "", "", "", "", "", "", pay, B, sumprice, B - sumprice, ds.Tables(0).Rows(0)("NUSERS"), ds.Tables(0).Rows(0)("NLOGIN"), ds.Tables(0).Rows(0)("NCOMMEN"), ds.Tables(0).Rows(0)("NCOMMEN2"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(sumX, "#0,0.00"), Format(sumY, "#0,0.00"))
        Next
        'l3 toot
        A = Cdec(ds2.Tables(0).Rows(0)("STODT_RATE3"))
        B = Cdec(T3tod.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        pay = 0
        mypay = 0
        STEPNO = 0
        For i = 0 To L3tod.Items.Count - 1
            ' The three-digit tod list also skips blanks and zeros and resets pay every 200 added
            ' rows.
            If L3tod.Items(i).SubItems(1).Text = "" OrElse Cdec(L3tod.Items(i).SubItems(1).Text) = 0 Then Continue For
            pay = pay + Cdec2(L3tod.Items(i).SubItems(1).Text, False)
            mypay = Math.Ceiling((pay * A) / 100)
            STEPNO = STEPNO + 1
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(" - จ่าย 3ตัวโต๊ด [" & COMMNOO, Format(NetPay, "#0,0.00"), L3tod.Items(i).SubItems(0).Text.Replace(",", ""), L3tod.Items(i).SubItems(1).Text, B, sumprice, B - sumprice, A, "", "", "", "", "", "", "", "", "", "", "", "", "", "", pay, B, sumprice, B - sumprice, ds.Tables(0).Rows(0)("NUSERS"), ds.Tables(0).Rows(0)("NLOGIN"), ds.Tables(0).Rows(0)("NCOMMEN"), ds.Tables(0).Rows(0)("NCOMMEN2"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(sumX, "#0,0.00"), Format(sumY, "#0,0.00"))
            If STEPNO = 200 Then
                STEPNO = 0
                pay = 0
            End If
        Next
        'run up
        A = Cdec(ds2.Tables(0).Rows(0)("SRUN_RATE"))
        B = Cdec(TrunUp.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        pay = 0
        mypay = 0
        For i = 0 To LrunUp.Items.Count - 1
            ' Run lists follow the two-digit rules: a blank amount stops the scan, a zero is
            ' skipped, and pay never resets.
            If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
            If Cdec(LrunUp.Items(i).SubItems(1).Text) = 0 Then Continue For
            pay = pay + Cdec2(LrunUp.Items(i).SubItems(1).Text, False)
            mypay = Math.Ceiling((pay * A) / 100)
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(" - จ่ายวิ่งบน [" & COMMNOO, Format(NetPay, "#0,0.00"), LrunUp.Items(i).SubItems(0).Text.Replace(",", ""), LrunUp.Items(i).SubItems(1).Text, B, sumprice, B - sumprice, A, "", "", "", "", "", "", "", "", "", "", "", "", "", "", pay, B, sumprice, B - sumprice, ds.Tables(0).Rows(0)("NUSERS"), ds.Tables(0).Rows(0)("NLOGIN"), ds.Tables(0).Rows(0)("NCOMMEN"), ds.Tables(0).Rows(0)("NCOMMEN2"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(sumX, "#0,0.00"), Format(sumY, "#0,0.00"))
        Next
        'run down
        A = Cdec(ds2.Tables(0).Rows(0)("SRUN_RATE2"))
        B = Cdec(TrunDown.Text)
        sumprice = Math.Ceiling((B * A) / 100)
        pay = 0
        mypay = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
            If Cdec(LrunDown.Items(i).SubItems(1).Text) = 0 Then Continue For
            pay = pay + Cdec2(LrunDown.Items(i).SubItems(1).Text, False)
            mypay = Math.Ceiling((pay * A) / 100)
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(" - จ่ายวิ่งล่าง [" & COMMNOO, Format(NetPay, "#0,0.00"), LrunDown.Items(i).SubItems(0).Text.Replace(",", ""), LrunDown.Items(i).SubItems(1).Text, B, sumprice, B - sumprice, A, "", "", "", "", "", "", "", "", "", "", "", "", "", "", pay, B, sumprice, B - sumprice, ds.Tables(0).Rows(0)("NUSERS"), ds.Tables(0).Rows(0)("NLOGIN"), ds.Tables(0).Rows(0)("NCOMMEN"), ds.Tables(0).Rows(0)("NCOMMEN2"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(sumX, "#0,0.00"), Format(sumY, "#0,0.00"))
        Next
        ' Both branches perform the same steps and differ only in the report class they create.
        If ggroup = True Then
            Dim rpt As New Report_SEND_TT
            rpt.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rpt
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' When the LPAPER setting equals the fixed text, one collated copy is sent to the
            ' printer before the viewer opens. Start and end page 0 print the full report.
            If ds2.Tables(0).Rows(0)("LPAPER").ToString = "หมด" Then rpt.PrintToPrinter(1, True, 0, 0)
            ' ShowDialog blocks until the print form is closed, so this routine returns only after
            ' the preview is dismissed.
            FrmPrint.ShowDialog()
        Else
            Dim rpt As New Report_SEND_TT_noG
            rpt.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rpt
            FrmPrint.CrystalReportViewer1.RefreshReport()

            ' The same printing condition applies to the ungrouped layout, so either report may be
            ' printed and then previewed.
            If ds2.Tables(0).Rows(0)("LPAPER").ToString = "หมด" Then rpt.PrintToPrinter(1, True, 0, 0)
            FrmPrint.ShowDialog()
        End If

    End Sub
End Class
