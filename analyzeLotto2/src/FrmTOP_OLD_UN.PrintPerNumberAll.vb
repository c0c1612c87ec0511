' Builds a per-number report covering eight bet categories and shows it in a Crystal Reports
' viewer, printing it first if the configuration asks for that. The single method reads one agent
' row and one config row. It first totals the amounts typed into eight text boxes and the
' percentage cut on each. It then walks eight list views, one per category, and adds a row to the
' shared Data_SEND_ALL table of data_local for each non-zero amount. Each row carries its category
' figures, the grand totals, the agent details and the current date and time. The table is cleared
' at the start, so each call replaces the previous report data, and it is filled before the report
' is bound to data_local.
Imports analyze_Lotto2.LottoModule
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ggroup only picks the report class: True uses Report_SEND_TT and False uses
    ''' Report_SEND_TT_noG, and the rows are built the same way in both cases. Each text box read
    ''' below must hold a number, because assigning its Text to a Decimal throws on empty or
    ''' non-numeric text.
    ''' </summary>
    Sub พิมพ์ต่อตัว_ALL(ByVal ggroup As Boolean)
        ' Clearing first keeps rows from an earlier call out of this report, since data_local is
        ' form-level state that the report binds to at the end.
        data_local.Data_SEND_ALL.Rows.Clear()
        ' Only Rows(0) is used, for the logo, agent number and name in every row, so an empty
        ' agent_table makes the row-building lines throw.
        Dim dsAgent As DataSet = connect("select logoSrc,logoData,Agent_number,Agent_name,tel_no from agent_table")
        ' Holds one percentage rate per category plus the print-mode setting, and only Rows(0) is
        ' read, so the config table must have at least one row.
        Dim dsConfig As DataSet = connect("select pay_tod_port_under_3up,pay_tod_port_under_3down,pay_tod_port_under,pay_down_under_3up,pay_down_port_under_3down,pay_down_port_under ,pay_up_under_3up,pay_up_port_under_3down,pay_up_port_under,pay_runup,pay_rundown,config_print_group_follow from config")
        Dim inPrice As Decimal
        Dim inM As Decimal
        inM = 0
        Dim inPerPrice As Decimal
        inPerPrice = 0
        Dim inAll As Decimal
        Dim inLeft As Decimal
        Dim inLeftTotal As Decimal
        inLeftTotal = 0
        Dim inTotal As Decimal
        inTotal = 0
        Dim inTotall As Decimal
        inTotall = 0
        ' First pass: for each category, inM is the entered amount and inAll is the rate percent
        ' of it rounded up. For example, 333 at rate 15 gives 49.95, which rounds up to 50.
        ' inTotal sums inM and inTotall sums inAll across all eight categories.
        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_tod_port_under") '   ตัวละ 
        inM = T2Up.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)

        inTotal = inTotal + inM
        inTotall = inTotall + inAll
        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_tod_port_under_3up")  '  ตัวละ 
        inM = T3Up.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inTotal = inTotal + inM
        inTotall = inTotall + inAll

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_up_port_under")
        inM = T2Down.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inTotal = inTotal + inM
        inTotall = inTotall + inAll

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_up_under_3up")  '  ตัวละ 
        inM = T3Down.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inTotal = inTotal + inM
        inTotall = inTotall + inAll

        ' The tod categories use the same rate columns as the two- and three-digit upper
        ' categories above.
        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_tod_port_under")  '   ตัวละ 
        inM = T2tod.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inTotal = inTotal + inM
        inTotall = inTotall + inAll
        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_tod_port_under_3up")  '   ตัวละ 
        inM = T3tod.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inTotal = inTotal + inM
        inTotall = inTotall + inAll

        '---วิ่ง

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_runup")  '  ตัวละ 
        inM = TrunUp.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inTotal = inTotal + inM
        inTotall = inTotall + inAll

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_rundown")  '  ตัวละ 
        inM = TrunDown.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)

        inTotal = inTotal + inM
        inTotall = inTotall + inAll

        ' Remaining grand total after the cut, for example 1,000 minus 150 gives 850. It is
        ' written into every row, so this first pass must finish before any row is added.
        inLeftTotal = inTotal - inTotall

        ' Second pass: each category block resets inM, inAll, inPrice and inLeft, so every row
        ' carries only its own category's figures.
        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_tod_port_under")  '   ตัวละ 
        inM = T2Up.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inPrice = 0
        inLeft = 0

        Dim i As Integer
        i = 0
        ' In two-digit lists the first blank amount ends the scan, so items after a gap are never
        ' reported. Zero amounts are skipped and the scan continues.
        For vs = 0 To L2up.Items.Count - 1
            If L2up.Items(vs).SubItems(1).Text = "" Then Exit For
            ' CDec throws on non-numeric text, so the amount column must hold a number once the
            ' blank check has passed.
            If CDec(L2up.Items(vs).SubItems(1).Text) = 0 Then
            Else
                ' inPrice is a running sum over this list, so each row's inPrice field holds the
                ' cumulative amount up to and including that item.
                inPrice = inPrice + Cdec2(L2up.Items(vs).SubItems(1).Text, False)
                inLeft = Math.Ceiling(inPrice * inPerPrice / 100)
                ' Row fields, in order: the "true"+COMMNOO flag; the remaining grand total; the
                ' number text with "-1" removed ("12-1" becomes "12"); the raw amount; the
                ' category amount, cut, net and rate; fourteen empty strings; the running sum; the
                ' category figures again; the agent fields; the date (dd-MM-yyyy) and time
                ' (HH:mm:ss); and both grand totals formatted with separators (12345 becomes
                ' "12,345").
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("true" + COMMNOO, Format(inLeftTotal, "#,##0"), L2up.Items(vs).SubItems(0).Text.Replace("-1", ""), L2up.Items(vs).SubItems(1).Text, inM, inAll, inM - inAll, inPerPrice, "", "", "", "", "", "", "", "", "", "", "", "", "", "", inPrice, inM, inAll, inM - inAll, dsAgent.Tables(0).Rows(0).Item("logoSrc"), dsAgent.Tables(0).Rows(0).Item("logoData"), dsAgent.Tables(0).Rows(0).Item("Agent_number"), dsAgent.Tables(0).Rows(0).Item("Agent_name"), Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(inTotal, "#,##0"), Format(inTotall, "#,##0"))
            End If
        Next

        '---3ตัวบน +++++++++++++++++++++++++++++++++++++

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_tod_port_under_3up")  '  ตัวละ 
        inM = T3Up.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inPrice = 0
        inLeft = 0
        i = 0
        ' Three-digit lists differ from the two-digit ones: a blank amount is skipped rather than
        ' ending the scan, and OrElse stops CDec from running on blank text.
        For vs = 0 To L3up.Items.Count - 1

            If L3up.Items(vs).SubItems(1).Text = "" OrElse CDec(L3up.Items(vs).SubItems(1).Text) = 0 Then
            Else
                inPrice = inPrice + Cdec2(L3up.Items(vs).SubItems(1).Text, False)
                inLeft = Math.Ceiling(inPrice * inPerPrice / 100)
                ' i counts rows added from this list only, and it starts at zero for each
                ' three-digit list.
                i = i + 1
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("true" + COMMNOO, Format(inLeftTotal, "#,##0"), L3up.Items(vs).SubItems(0).Text.Replace("-1", ""), L3up.Items(vs).SubItems(1).Text, inM, inAll, inM - inAll, inPerPrice, "", "", "", "", "", "", "", "", "", "", "", "", "", "", inPrice, inM, inAll, inM - inAll, dsAgent.Tables(0).Rows(0).Item("logoSrc"), dsAgent.Tables(0).Rows(0).Item("logoData"), dsAgent.Tables(0).Rows(0).Item("Agent_number"), dsAgent.Tables(0).Rows(0).Item("Agent_name"), Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(inTotal, "#,##0"), Format(inTotall, "#,##0"))
                ' After every 200 rows the running sum restarts, so row 201's inPrice holds only
                ' its own amount rather than the sum of all 201.
                If i = 200 Then
                    i = 0
                    inPrice = 0
                End If
            End If
        Next

        '---สองตัวล่าง +++++++++++++++++++++++++++++++++++++

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_up_port_under")  '  ตัวละ 
        inM = T2Down.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inPrice = 0
        inLeft = 0

        ' Same rules as the two-digit upper list: stop at the first blank, skip zeros, and never
        ' reset the running sum.
        For vs = 0 To L2down.Items.Count - 1
            If L2down.Items(vs).SubItems(1).Text = "" Then Exit For
            If CDec(L2down.Items(vs).SubItems(1).Text) = 0 Then
            Else

                inPrice = inPrice + Cdec2(L2down.Items(vs).SubItems(1).Text, False)
                inLeft = Math.Ceiling(inPrice * inPerPrice / 100)
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("true" + COMMNOO, Format(inLeftTotal, "#,##0"), L2down.Items(vs).SubItems(0).Text.Replace("-1", ""), L2down.Items(vs).SubItems(1).Text, inM, inAll, inM - inAll, inPerPrice, "", "", "", "", "", "", "", "", "", "", "", "", "", "", inPrice, inM, inAll, inM - inAll, dsAgent.Tables(0).Rows(0).Item("logoSrc"), dsAgent.Tables(0).Rows(0).Item("logoData"), dsAgent.Tables(0).Rows(0).Item("Agent_number"), dsAgent.Tables(0).Rows(0).Item("Agent_name"), Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(inTotal, "#,##0"), Format(inTotall, "#,##0"))
            End If
        Next

        '---3ตัว  ล่าง+++++++++++++++++++++++++++++++++++++

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_up_under_3up")  '  ตัวละ 
        inM = T3Down.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inPrice = 0
        inLeft = 0
        i = 0
        ' Same rules as the three-digit upper list: skip blanks and zeros, and restart the running
        ' sum after every 200 rows.
        For vs = 0 To L3down.Items.Count - 1

            If L3down.Items(vs).SubItems(1).Text = "" OrElse CDec(L3down.Items(vs).SubItems(1).Text) = 0 Then
            Else
                inPrice = inPrice + Cdec2(L3down.Items(vs).SubItems(1).Text, False)
                inLeft = Math.Ceiling(inPrice * inPerPrice / 100)
                i = i + 1
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("true" + COMMNOO, Format(inLeftTotal, "#,##0"), L3down.Items(vs).SubItems(0).Text.Replace("-1", ""), L3down.Items(vs).SubItems(1).Text, inM, inAll, inM - inAll, inPerPrice, "", "", "", "", "", "", "", "", "", "", "", "", "", "", inPrice, inM, inAll, inM - inAll, dsAgent.Tables(0).Rows(0).Item("logoSrc"), dsAgent.Tables(0).Rows(0).Item("logoData"), dsAgent.Tables(0).Rows(0).Item("Agent_number"), dsAgent.Tables(0).Rows(0).Item("Agent_name"), Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(inTotal, "#,##0"), Format(inTotall, "#,##0"))
                If i = 200 Then
                    i = 0
                    inPrice = 0
                End If
            End If
        Next
        '---โต๊ด2

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_tod_port_under")  '  ตัวละ 
        inM = T2tod.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inPrice = 0
        inLeft = 0

        ' Same stop-at-first-blank rule as the other two-digit lists.
        For vs = 0 To L2tod.Items.Count - 1
            If L2tod.Items(vs).SubItems(1).Text = "" Then Exit For
            If CDec(L2tod.Items(vs).SubItems(1).Text) = 0 Then
            Else

                inPrice = inPrice + Cdec2(L2tod.Items(vs).SubItems(1).Text, False)
                inLeft = Math.Ceiling(inPrice * inPerPrice / 100)
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("true" + COMMNOO, Format(inLeftTotal, "#,##0"), L2tod.Items(vs).SubItems(0).Text.Replace("-1", ""), L2tod.Items(vs).SubItems(1).Text, inM, inAll, inM - inAll, inPerPrice, "", "", "", "", "", "", "", "", "", "", "", "", "", "", inPrice, inM, inAll, inM - inAll, dsAgent.Tables(0).Rows(0).Item("logoSrc"), dsAgent.Tables(0).Rows(0).Item("logoData"), dsAgent.Tables(0).Rows(0).Item("Agent_number"), dsAgent.Tables(0).Rows(0).Item("Agent_name"), Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(inTotal, "#,##0"), Format(inTotall, "#,##0"))
            End If
        Next
        '---3ตัวโต๊ด

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_tod_port_under_3up")  '  ตัวละ 
        inM = T3tod.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inPrice = 0
        inLeft = 0
        i = 0
        ' Same skip-blank rule and 200-row reset as the other three-digit lists.
        For vs = 0 To L3tod.Items.Count - 1

            If L3tod.Items(vs).SubItems(1).Text = "" OrElse CDec(L3tod.Items(vs).SubItems(1).Text) = 0 Then
            Else
                inPrice = inPrice + Cdec2(L3tod.Items(vs).SubItems(1).Text, False)
                inLeft = Math.Ceiling(inPrice * inPerPrice / 100)
                i = i + 1
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("true" + COMMNOO, Format(inLeftTotal, "#,##0"), L3tod.Items(vs).SubItems(0).Text.Replace("-1", ""), L3tod.Items(vs).SubItems(1).Text, inM, inAll, inM - inAll, inPerPrice, "", "", "", "", "", "", "", "", "", "", "", "", "", "", inPrice, inM, inAll, inM - inAll, dsAgent.Tables(0).Rows(0).Item("logoSrc"), dsAgent.Tables(0).Rows(0).Item("logoData"), dsAgent.Tables(0).Rows(0).Item("Agent_number"), dsAgent.Tables(0).Rows(0).Item("Agent_name"), Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(inTotal, "#,##0"), Format(inTotall, "#,##0"))
                If i = 200 Then
                    i = 0
                    inPrice = 0
                End If
            End If
        Next
        '---วิ่งบน

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_runup")  '  ตัวละ 
        inM = TrunUp.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inPrice = 0
        inLeft = 0

        ' Run lists follow the two-digit rules: the first blank amount ends the scan.
        For vs = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(vs).SubItems(1).Text = "" Then Exit For
            If CDec(LrunUp.Items(vs).SubItems(1).Text) = 0 Then
            Else

                inPrice = inPrice + Cdec2(LrunUp.Items(vs).SubItems(1).Text, False)
                inLeft = Math.Ceiling(inPrice * inPerPrice / 100)
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("true" + COMMNOO, Format(inLeftTotal, "#,##0"), LrunUp.Items(vs).SubItems(0).Text.Replace("-1", ""), LrunUp.Items(vs).SubItems(1).Text, inM, inAll, inM - inAll, inPerPrice, "", "", "", "", "", "", "", "", "", "", "", "", "", "", inPrice, inM, inAll, inM - inAll, dsAgent.Tables(0).Rows(0).Item("logoSrc"), dsAgent.Tables(0).Rows(0).Item("logoData"), dsAgent.Tables(0).Rows(0).Item("Agent_number"), dsAgent.Tables(0).Rows(0).Item("Agent_name"), Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(inTotal, "#,##0"), Format(inTotall, "#,##0"))
            End If
        Next
        '---วิ่งล่าง

        inPerPrice = dsConfig.Tables(0).Rows(0).Item("pay_rundown")  '  ตัวละ 
        inM = TrunDown.Text
        inAll = Math.Ceiling(inM * inPerPrice / 100)
        inPrice = 0
        inLeft = 0

        ' Last list, and the same rules as the upper run list. After this loop the table holds
        ' every row and is ready to bind.
        For vs = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(vs).SubItems(1).Text = "" Then Exit For
            If CDec(LrunDown.Items(vs).SubItems(1).Text) = 0 Then
            Else
                inPrice = inPrice + Cdec2(LrunDown.Items(vs).SubItems(1).Text, False)
                inLeft = Math.Ceiling(inPrice * inPerPrice / 100)
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("true" + COMMNOO, Format(inLeftTotal, "#,##0"), LrunDown.Items(vs).SubItems(0).Text.Replace("-1", ""), LrunDown.Items(vs).SubItems(1).Text, inM, inAll, inM - inAll, inPerPrice, "", "", "", "", "", "", "", "", "", "", "", "", "", "", inPrice, inM, inAll, inM - inAll, dsAgent.Tables(0).Rows(0).Item("logoSrc"), dsAgent.Tables(0).Rows(0).Item("logoData"), dsAgent.Tables(0).Rows(0).Item("Agent_number"), dsAgent.Tables(0).Rows(0).Item("Agent_name"), Format(Date.Now, "dd-MM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(inTotal, "#,##0"), Format(inTotall, "#,##0"))
            End If
        Next
        ' Both branches bind the same filled data_local, and they differ only in the report class
        ' used.
        If ggroup = True Then
            Dim prt As New Report_SEND_TT
            prt.SetDataSource(data_local)  ' ข้อมูลตาราง
            FrmPrint.CrystalReportViewer1.ReportSource = prt
            FrmPrint.CrystalReportViewer1.RefreshReport() ' รีเฟช
            ' If the configured print mode equals this exact text, the report is printed before
            ' the preview opens. Any other value, including an empty one, only shows the preview.
            If dsConfig.Tables(0).Rows(0).Item("config_print_group_follow").ToString = "ปริ้นเอง" Then
                ' Sends one collated copy to the default printer, and a start and end page of 0
                ' prints every page.
                prt.PrintToPrinter(1, True, 0, 0)
            End If
            ' ShowDialog blocks, so the method returns only after the user closes the print form.
            FrmPrint.ShowDialog()
        Else
            Dim prt_nogroup As New Report_SEND_TT_noG
            prt_nogroup.SetDataSource(data_local)  ' ข้อมูลตาราง
            FrmPrint.CrystalReportViewer1.ReportSource = prt_nogroup
            FrmPrint.CrystalReportViewer1.RefreshReport() ' รีเฟช
            If dsConfig.Tables(0).Rows(0).Item("config_print_group_follow").ToString = "ปริ้นเอง" Then
                ' Same direct-print rule as the grouped branch: one collated copy of all pages.
                prt_nogroup.PrintToPrinter(1, True, 0, 0)
            End If
            ' Blocks until the preview is closed, as in the grouped branch.
            FrmPrint.ShowDialog()
        End If
    End Sub


End Class
