' Builds the data for a summary send report from the form's eight total text boxes and eight list
' views, then shows the report and, depending on a setting, prints it. Rates and the print flag
' come from the first row of the dataset loaded with sql_topsend_view. The user name, password, IP
' and port come from the dataset loaded with sql_user_cmd, and both are copied into every row. A
' first pass works out grand totals and shares over all eight categories, and a second pass walks
' each list in turn, adding one Data_SEND_ALL row per entry with running sums. Only after all rows
' are added is the report bound to data_local and shown modally on FrmPrint.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Each field holds its own name as text, and that text is what gets passed to connect.
    ''' </summary>
    Private ReadOnly sql_topsend_view As String = NameOf(sql_topsend_view)
    Private ReadOnly sql_user_cmd As String = NameOf(sql_user_cmd)

    Public Sub พิมพ์ต่อตัว_ALL(Optional ByVal ggroup As Boolean = True)
        ' Clearing first means each call's report holds only this run's rows; without it a second
        ' call would add to the rows left by the previous one.
        data_local.Data_SEND_ALL.Rows.Clear()

        ' Only Tables(0).Rows(0) of each result is read below, so each query must return at least
        ' one row or the indexing throws.
        Dim ds As DataSet = connect(sql_user_cmd)
        Dim dstb As DataSet = connect(sql_topsend_view)
        Dim group As Integer
        Dim rate, sendRate, total, totaltotal, totalto2, totalFrom2, totalFrom3, totalto3 As Decimal
        Dim total2, part2, alltotal, allpart, allprofit As Decimal
        ''Up--------------------

        rate = 0
        total = 0
        sendRate = 0
        totalto2 = 0
        totalto3 = 0
        total2 = 0
        part2 = 0
        alltotal = 0
        allpart = 0
        ' Each rate is applied as a percentage of the matching text-box total and rounded up to a
        ' whole unit: for a total of 1005 at rate 12, 1005 * 12 / 100 = 120.6, which Math.Ceiling
        ' makes 121.
        rate = dstb.Tables(0).Rows(0)!up
        ' CDec throws on empty or non-numeric text, so every total box must hold a number before
        ' this runs.
        total = CDec(T2Up.Text)
        totalto2 = Math.Ceiling((total * rate) / 100)

        ' alltotal and allpart gather all eight totals and their rounded shares; they must be
        ' complete before the list loops, since every row added later carries them and allprofit.
        alltotal += total
        allpart += totalto2


        rate = dstb.Tables(0).Rows(0)!up3
        total = CDec(T3Up.Text)
        totalto3 = Math.Ceiling((total * rate) / 100)

        alltotal += total
        allpart += totalto3
        '------------down----
        rate = dstb.Tables(0).Rows(0)!down
        total = CDec(T2Down.Text)
        totalFrom2 = Math.Ceiling((total * rate) / 100)

        alltotal += total
        allpart += totalFrom2


        rate = dstb.Tables(0).Rows(0)!down3
        total = CDec(T3Down.Text)
        totalFrom3 = Math.Ceiling((total * rate) / 100)

        alltotal += total
        allpart += totalFrom3
        '------กลับ------
        rate = dstb.Tables(0).Rows(0)!total2
        total = CDec(T2tod.Text)
        ' total2 is used here only as scratch for the share; each list section sets it back to 0
        ' before using it as a running sum.
        total2 = Math.Ceiling((total * rate) / 100)

        alltotal += total
        allpart += total2

        rate = dstb.Tables(0).Rows(0)!total3
        total = CDec(T3tod.Text)
        total2 = Math.Ceiling((total * rate) / 100)

        alltotal += total
        allpart += total2
        '-----------top-----

        rate = dstb.Tables(0).Rows(0)!thru
        total = CDec(TrunUp.Text)
        total2 = Math.Ceiling((total * rate) / 100)

        alltotal += total
        allpart += total2
        '-----------bottom-----

        rate = dstb.Tables(0).Rows(0)!thrud
        total = CDec(TrunDown.Text)
        total2 = Math.Ceiling((total * rate) / 100)

        alltotal += total
        allpart += total2

        ' allprofit is the grand total less the sum of the per-category rounded shares, so
        ' rounding up is applied per category, not once to the grand total.
        allprofit = alltotal - allpart

        '-----------up2----
        rate = dstb.Tables(0).Rows(0)!up
        total = CDec(T2Up.Text)
        totalto2 = Math.Ceiling((total * rate) / 100)
        total2 = 0
        part2 = 0
        group = 0
        For i = 0 To L2up.Items.Count - 1
            ' The loop ends at the first entry with an empty or zero amount, so entries after it
            ' are never added even if filled; an empty list adds no rows.
            If L2up.Items(i).SubItems(1).Text = "" Then
                Exit For
            End If
            If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then
                Exit For
            End If
            ' total2 is a running sum, and part2 is the share of that running sum, not of the
            ' single entry, so rounding up happens on the sum: two entries of 105 at rate 10 give
            ' part2 11, then Math.Ceiling(21) = 21, not 11 + 11 = 22.
            total2 += Cdec2(L2up.Items(i).SubItems(1).Text, False)
            ' The row added next stores code "1" for this list, the number with apostrophes
            ' removed, the entry's amount text, the running sum with its share and remainder, the
            ' rate, a run of blank fields, the category total with its share and remainder, the
            ' user fields, the date and time read from Date.Now for each row, and the grand
            ' totals.
            part2 = Math.Ceiling((total2 * rate) / 100)
            'sen Data
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("1", Format(allprofit, "0.00"), L2up.Items(i).SubItems(0).Text.Replace("'", ""), L2up.Items(i).SubItems(1).Text, total2, part2, total2 - part2, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", total, totalto2, total - totalto2, ds.Tables(0).Rows(0)!user_name, ds.Tables(0).Rows(0)!user_pwd, ds.Tables(0).Rows(0)!user_ip, ds.Tables(0).Rows(0)!user_port, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(alltotal, "0.00"), Format(allpart, "0.00"))
        Next
        '-----------up3------
        rate = dstb.Tables(0).Rows(0)!up3
        total = CDec(T3Up.Text)
        totalto3 = Math.Ceiling((total * rate) / 100)
        total2 = 0
        part2 = 0
        group = 0
        ' The 3-digit lists count entries in group so that the running sum restarts after every
        ' 200 entries.
        For i = 0 To L3up.Items.Count - 1
            If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then
                Exit For
            End If
            group += 1
            total2 += Cdec2(L3up.Items(i).SubItems(1).Text, False)
            part2 = Math.Ceiling((total2 * rate) / 100)
            'sen Data
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("2", Format(allprofit, "0.00"), L3up.Items(i).SubItems(0).Text.Replace("'", ""), L3up.Items(i).SubItems(1).Text, total2, part2, total2 - part2, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", total, totalto3, total - totalto3, ds.Tables(0).Rows(0)!user_name, ds.Tables(0).Rows(0)!user_pwd, ds.Tables(0).Rows(0)!user_ip, ds.Tables(0).Rows(0)!user_port, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(alltotal, "0.00"), Format(allpart, "0.00"))
            ' After the 200th entry is added, total2 goes back to 0, so entry 201 starts a new
            ' running sum; part2 is not reset here but is recomputed from the new sum on the next
            ' pass.
            If group = 200 Then
                group = 0 : total2 = 0
            End If
        Next
        '-----------Down2---
        rate = dstb.Tables(0).Rows(0)!down
        total = CDec(T2Down.Text)
        totalFrom2 = Math.Ceiling((total * rate) / 100)
        total2 = 0
        part2 = 0
        group = 0
        ' The code passed to each row, "1" to "8", marks which list it came from; this section
        ' uses "3" with the down rate.
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = "" Then
                Exit For
            End If
            If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then
                Exit For
            End If
            total2 += Cdec2(L2down.Items(i).SubItems(1).Text, False)
            part2 = Math.Ceiling((total2 * rate) / 100)
            'sen Data
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("3", Format(allprofit, "0.00"), L2down.Items(i).SubItems(0).Text.Replace("'", ""), L2down.Items(i).SubItems(1).Text, total2, part2, total2 - part2, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", total, totalFrom2, total - totalFrom2, ds.Tables(0).Rows(0)!user_name, ds.Tables(0).Rows(0)!user_pwd, ds.Tables(0).Rows(0)!user_ip, ds.Tables(0).Rows(0)!user_port, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(alltotal, "0.00"), Format(allpart, "0.00"))
        Next
        '----Down3-----
        rate = dstb.Tables(0).Rows(0)!down3
        total = CDec(T3Down.Text)
        totalFrom3 = Math.Ceiling((total * rate) / 100)
        total2 = 0
        part2 = 0
        group = 0
        For i = 0 To L3down.Items.Count - 1

            If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then
                Exit For
            End If
            group += 1
            total2 += Cdec2(L3down.Items(i).SubItems(1).Text, False)
            part2 = Math.Ceiling((total2 * rate) / 100)
            'sen Data
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("4", Format(allprofit, "0.00"), L3down.Items(i).SubItems(0).Text.Replace("'", ""), L3down.Items(i).SubItems(1).Text, total2, part2, total2 - part2, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", total, totalFrom3, total - totalFrom3, ds.Tables(0).Rows(0)!user_name, ds.Tables(0).Rows(0)!user_pwd, ds.Tables(0).Rows(0)!user_ip, ds.Tables(0).Rows(0)!user_port, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(alltotal, "0.00"), Format(allpart, "0.00"))
            If group = 200 Then
                group = 0 : total2 = 0
            End If
        Next
        '------------------UpTo-2-------

        rate = dstb.Tables(0).Rows(0)!total2
        total = CDec(T2tod.Text)
        totalto2 = Math.Ceiling((total * rate) / 100)
        total2 = 0
        part2 = 0
        group = 0
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = "" Then
                Exit For
            End If
            If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then
                Exit For
            End If
            total2 += Cdec2(L2tod.Items(i).SubItems(1).Text, False)
            part2 = Math.Ceiling((total2 * rate) / 100)
            'sen Data
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("5", Format(allprofit, "0.00"), L2tod.Items(i).SubItems(0).Text.Replace("'", ""), L2tod.Items(i).SubItems(1).Text, total2, part2, total2 - part2, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", total, totalto2, total - totalto2, ds.Tables(0).Rows(0)!user_name, ds.Tables(0).Rows(0)!user_pwd, ds.Tables(0).Rows(0)!user_ip, ds.Tables(0).Rows(0)!user_port, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(alltotal, "0.00"), Format(allpart, "0.00"))
        Next
        '----------- up 3-------
        rate = dstb.Tables(0).Rows(0)!total3
        total = CDec(T3tod.Text)
        totalto3 = Math.Ceiling((total * rate) / 100)
        total2 = 0
        part2 = 0
        group = 0
        For i = 0 To L3tod.Items.Count - 1
            If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then
                Exit For
            End If
            group += 1
            total2 += Cdec2(L3tod.Items(i).SubItems(1).Text, False)
            part2 = Math.Ceiling((total2 * rate) / 100)
            'sen Data
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("6", Format(allprofit, "0.00"), L3tod.Items(i).SubItems(0).Text.Replace("'", ""), L3tod.Items(i).SubItems(1).Text, total2, part2, total2 - part2, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", total, totalto3, total - totalto3, ds.Tables(0).Rows(0)!user_name, ds.Tables(0).Rows(0)!user_pwd, ds.Tables(0).Rows(0)!user_ip, ds.Tables(0).Rows(0)!user_port, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(alltotal, "0.00"), Format(allpart, "0.00"))
            If group = 200 Then
                group = 0 : total2 = 0
            End If
        Next
        '------------Run UP------
        rate = dstb.Tables(0).Rows(0)!thru
        ' Both run sections put their category share in variables shared with the 2-digit
        ' sections, which works only because each section sets them just before its own loop.
        total = CDec(TrunUp.Text)
        totalto2 = Math.Ceiling((total * rate) / 100)
        total2 = 0
        part2 = 0
        group = 0
        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = "" Then
                Exit For
            End If
            If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then
                Exit For
            End If
            total2 += Cdec2(LrunUp.Items(i).SubItems(1).Text, False)
            part2 = Math.Ceiling((total2 * rate) / 100)
            'sen Data
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("7", Format(allprofit, "0.00"), LrunUp.Items(i).SubItems(0).Text.Replace("'", ""), LrunUp.Items(i).SubItems(1).Text, total2, part2, total2 - part2, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", total, totalto2, total - totalto2, ds.Tables(0).Rows(0)!user_name, ds.Tables(0).Rows(0)!user_pwd, ds.Tables(0).Rows(0)!user_ip, ds.Tables(0).Rows(0)!user_port, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(alltotal, "0.00"), Format(allpart, "0.00"))
        Next
        '-----------run Down----
        rate = dstb.Tables(0).Rows(0)!thrud
        total = CDec(TrunDown.Text)

        totalFrom2 = Math.Ceiling((total * rate) / 100)
        total2 = 0
        part2 = 0
        group = 0
        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = "" Then
                Exit For
            End If
            If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then
                Exit For
            End If
            total2 += Cdec2(LrunDown.Items(i).SubItems(1).Text, False)
            part2 = Math.Ceiling((total2 * rate) / 100)
            'sen Data
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("8", Format(allprofit, "0.00"), LrunDown.Items(i).SubItems(0).Text.Replace("'", ""), LrunDown.Items(i).SubItems(1).Text, total2, part2, total2 - part2, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", total, totalFrom2, total - totalFrom2, ds.Tables(0).Rows(0)!user_name, ds.Tables(0).Rows(0)!user_pwd, ds.Tables(0).Rows(0)!user_ip, ds.Tables(0).Rows(0)!user_port, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), Format(alltotal, "0.00"), Format(allpart, "0.00"))
        Next
        ' Closing FrmPrint before binding a new report means the viewer is loaded fresh with this
        ' run's data_local.
        My.Forms.FrmPrint.Close()
        ' ggroup only picks between the two report layouts; both branches bind the same data_local
        ' and follow the same steps.
        If ggroup = True Then
            Dim dv As New Report_SEND3
            dv.SetDataSource(data_local)
            My.Forms.FrmPrint.CrystalReportViewer1.ReportSource = dv
            My.Forms.FrmPrint.CrystalReportViewer1.RefreshReport()
            ' Printing happens only when the user_print column reads exactly "Y"; any other value,
            ' including "y", just shows the viewer.
            If dstb.Tables(0).Rows(0)!user_print.ToString = "Y" Then
                ' One collated copy is sent before the viewer opens; 0 and 0 as the page range ask
                ' Crystal Reports for all pages.
                dv.PrintToPrinter(1, True, 0, 0)
            End If
            ' ShowDialog blocks until the viewer is closed, so the method returns only after that.
            My.Forms.FrmPrint.ShowDialog()
        Else
            ' Same steps as the other branch, with the other report layout.
            Dim dv As New Report_SEND3_noG
            dv.SetDataSource(data_local)
            My.Forms.FrmPrint.CrystalReportViewer1.ReportSource = dv
            My.Forms.FrmPrint.CrystalReportViewer1.RefreshReport()
            If dstb.Tables(0).Rows(0)!user_print.ToString = "Y" Then
                dv.PrintToPrinter(1, True, 0, 0)
            End If
            My.Forms.FrmPrint.ShowDialog()
        End If
    End Sub
End Class
