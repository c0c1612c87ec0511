' Builds a printable summary of every non-zero number in eight bet-type list views and shows it
' through a Crystal report. The first row of the company table and the first row of the display
' table, both read through connect, supply the header text and the per-type percentages. For each
' type, the limit typed into a text box and that type's percentage give a deduction rounded up.
' The per-type figures, the grand totals and the company header are repeated on every row added to
' data_local.Data_SEND_ALL. The ggroup flag then picks which report class binds that data, and the
' display settings decide whether it also prints at once.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions.Shared
Imports System.Data.OleDb

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The ggroup flag only chooses the report layout. The " [ กลุ่ม ]" label suffix comes
    ''' separately from CheckBox1, so the two can disagree.
    ''' </summary>
    Sub พิมพ์ต่อตัว_ALL(ByVal ggroup As Boolean)
        ' Clears the table first so rows from an earlier call are not printed again, since the
        ' table is filled only by appending.
        data_local.Data_SEND_ALL.Rows.Clear()
        ' Only Rows(0) of each result is read below, so an empty company or display table throws
        ' instead of printing.
        Dim dsset As DataSet = connect("select * from company")
        Dim ds As DataSet = connect("select * from display")
        Dim i As Int32
        Dim ex, upto, umoney, sumtodma As Decimal
        Dim tmp_info As String
        Dim totolrate, totol9 As Decimal
        'บน
        ex = 0
        upto = 0
        umoney = 0
        totolrate = 0
        sumtodma = 0
        totol9 = 0
        ex = ds.Tables(0).Rows(0).Item("2upex")
        ' CDec throws if a limit text box is empty or not numeric, so all eight limit boxes must
        ' hold numbers before this runs.
        upto = CDec(T2Up.Text)
        ' Deduction is the limit times the percentage over 100, rounded up: a limit of 1000 at
        ' 7.25 gives 72.5, which becomes 73.
        umoney = Math.Ceiling((upto * ex) / 100)
        totolrate = totolrate + upto
        sumtodma = sumtodma + umoney
        ex = ds.Tables(0).Rows(0).Item("3R_ex")
        upto = CDec(T3Up.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        totolrate = totolrate + upto
        sumtodma = sumtodma + umoney
        ex = ds.Tables(0).Rows(0).Item("2DToP_ex")
        upto = CDec(T2Down.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        totolrate = totolrate + upto
        sumtodma = sumtodma + umoney
        ex = ds.Tables(0).Rows(0).Item("3D_ex")
        upto = CDec(T3Down.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        totolrate = totolrate + upto
        sumtodma = sumtodma + umoney
        ex = ds.Tables(0).Rows(0).Item("2Tod_ex")
        upto = CDec(T2tod.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        totolrate = totolrate + upto
        sumtodma = sumtodma + umoney
        ex = ds.Tables(0).Rows(0).Item("3Tod_ex")
        upto = CDec(T3tod.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        totolrate = totolrate + upto
        sumtodma = sumtodma + umoney
        ex = ds.Tables(0).Rows(0).Item("Rubon_ex")
        upto = CDec(TrunUp.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        totolrate = totolrate + upto
        sumtodma = sumtodma + umoney
        ex = ds.Tables(0).Rows(0).Item("Rloy_ex")
        upto = CDec(TrunDown.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        totolrate = totolrate + upto
        sumtodma = sumtodma + umoney
        ' Net after deductions across all eight types; for example, limits totalling 5000 with
        ' deductions totalling 365 give 4635, printed on every row.
        totol9 = totolrate - sumtodma

        tmp_info = ""

        If CheckBox1.Checked = True Then
            tmp_info = " [ กลุ่ม ]"
        End If
        'ชุดบน
        ex = ds.Tables(0).Rows(0).Item("2upex")
        upto = CDec(T2Up.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        Dim sumddd, Xsumsum As Decimal
        sumddd = 0
        Xsumsum = 0
        i = 0

        For row As Integer = 0 To L2up.Items.Count - 1
            ' The empty check must come before the zero check, because CDec of an empty string
            ' throws.
            If L2up.Items(row).SubItems(1).Text = "" Then Continue For
            If CDec(L2up.Items(row).SubItems(1).Text) = 0 Then Continue For
            ' sumddd is a running total of quantities within this type, so each row carries the
            ' cumulative amount up to and including itself.
            sumddd = sumddd + Cdec2(L2up.Items(row).SubItems(1).Text, False)
            Xsumsum = Math.Ceiling((sumddd * ex) / 100)

            ' Arguments are positional and must match the typed table's AddData_SEND_ALLRow
            ' signature: type label, overall net, number with dashes stripped, quantity, limit,
            ' deduction, net for this type, percentage, fourteen blank fields, running total, the
            ' limit figures again, the company header fields, the current date and time, and the
            ' two grand totals.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("2Up" & tmp_info, Format(totol9, "0.00"), L2up.Items(row).SubItems(0).Text.Replace("-", ""), L2up.Items(row).SubItems(1).Text, upto, umoney, CStr(upto - umoney), ex, _
 "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
 sumddd, upto, umoney, CStr(upto - umoney), dsset.Tables(0).Rows(0).Item("heade_moblie"), dsset.Tables(0).Rows(0).Item("namecompany"), dsset.Tables(0).Rows(0).Item("address"), dsset.Tables(0).Rows(0).Item("tel"), _
Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), Format(totolrate, "0.00"), Format(sumtodma, "0.00"))
        Next

        'ชุด3 บน
        ex = ds.Tables(0).Rows(0).Item("3R_ex")
        upto = CDec(T3Up.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        sumddd = 0
        Xsumsum = 0
        ' i is still zero here, since the two-digit loop above never changes it.
        For row As Integer = 0 To L3up.Items.Count - 1

            ' Only the zero check is made in the three-digit lists, so each quantity cell here
            ' must hold a number.
            If CDec(L3up.Items(row).SubItems(1).Text) = 0 Then Continue For
            i = i + 1
            sumddd = sumddd + Cdec2(L3up.Items(row).SubItems(1).Text, False)
            Xsumsum = Math.Ceiling((sumddd * ex) / 100)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("3Up" & tmp_info, Format(totol9, "0.00"), L3up.Items(row).SubItems(0).Text.Replace("-", ""), L3up.Items(row).SubItems(1).Text, upto, umoney, CStr(upto - umoney), ex, _
 "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
     sumddd, upto, umoney, CStr(upto - umoney), dsset.Tables(0).Rows(0).Item("heade_moblie"), dsset.Tables(0).Rows(0).Item("namecompany"), dsset.Tables(0).Rows(0).Item("address"), dsset.Tables(0).Rows(0).Item("tel"), _
Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), Format(totolrate, "0.00"), Format(sumtodma, "0.00"))
            ' Every 200 counted rows the running total restarts: the 201st non-zero row carries
            ' only its own quantity.
            If i = 200 Then
                i = 0
                sumddd = 0
            End If
        Next

        'ชุดล่าง
        ex = ds.Tables(0).Rows(0).Item("2DToP_ex")
        upto = CDec(T2Down.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        ' The two-digit lists keep one running total for the whole list and have no 200-row reset.
        sumddd = 0
        Xsumsum = 0
        For row As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(row).SubItems(1).Text = "" Then Continue For
            If CDec(L2down.Items(row).SubItems(1).Text) = 0 Then Continue For
            sumddd = sumddd + Cdec2(L2down.Items(row).SubItems(1).Text, False)
            Xsumsum = Math.Ceiling((sumddd * ex) / 100)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("2Down" & tmp_info, Format(totol9, "0.00"), L2down.Items(row).SubItems(0).Text.Replace("-", ""), L2down.Items(row).SubItems(1).Text, upto, umoney, CStr(upto - umoney), ex, _
  "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
    sumddd, upto, umoney, CStr(upto - umoney), dsset.Tables(0).Rows(0).Item("heade_moblie"), dsset.Tables(0).Rows(0).Item("namecompany"), dsset.Tables(0).Rows(0).Item("address"), dsset.Tables(0).Rows(0).Item("tel"), _
   Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), Format(totolrate, "0.00"), Format(sumtodma, "0.00"))
        Next
        'ชุด3โต๊ดล่าง
        ex = ds.Tables(0).Rows(0).Item("3D_ex")
        upto = CDec(T3Down.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        sumddd = 0
        Xsumsum = 0
        ' Resets the row counter so the 200-row batches of this list start fresh, not continuing
        ' from the three-digit upper list.
        i = 0
        For row As Integer = 0 To L3down.Items.Count - 1
            If CDec(L3down.Items(row).SubItems(1).Text) = 0 Then Continue For
            i = i + 1
            sumddd = sumddd + Cdec2(L3down.Items(row).SubItems(1).Text, False)
            Xsumsum = Math.Ceiling((sumddd * ex) / 100)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("3Down" & tmp_info, Format(totol9, "0.00"), L3down.Items(row).SubItems(0).Text.Replace("-", ""), L3down.Items(row).SubItems(1).Text, upto, umoney, CStr(upto - umoney), ex, _
  "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
    sumddd, upto, umoney, CStr(upto - umoney), dsset.Tables(0).Rows(0).Item("heade_moblie"), dsset.Tables(0).Rows(0).Item("namecompany"), dsset.Tables(0).Rows(0).Item("address"), dsset.Tables(0).Rows(0).Item("tel"), _
    Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), Format(totolrate, "0.00"), Format(sumtodma, "0.00"))

            If i = 200 Then
                i = 0
                sumddd = 0
            End If
        Next
        'ชุดบนโต๊ด
        ex = ds.Tables(0).Rows(0).Item("2Tod_ex")
        upto = CDec(T2tod.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        sumddd = 0
        Xsumsum = 0
        For row As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(row).SubItems(1).Text = "" Then Continue For
            If CDec(L2tod.Items(row).SubItems(1).Text) = 0 Then Continue For
            sumddd = sumddd + Cdec2(L2tod.Items(row).SubItems(1).Text, False)
            Xsumsum = Math.Ceiling((sumddd * ex) / 100)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("2Tod" & tmp_info, Format(totol9, "0.00"), L2tod.Items(row).SubItems(0).Text.Replace("-", ""), L2tod.Items(row).SubItems(1).Text, upto, umoney, CStr(upto - umoney), ex, _
   "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
    sumddd, upto, umoney, CStr(upto - umoney), dsset.Tables(0).Rows(0).Item("heade_moblie"), dsset.Tables(0).Rows(0).Item("namecompany"), dsset.Tables(0).Rows(0).Item("address"), dsset.Tables(0).Rows(0).Item("tel"), _
    Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), Format(totolrate, "0.00"), Format(sumtodma, "0.00"))
        Next
        'ชุด3โต๊ดบน
        ex = ds.Tables(0).Rows(0).Item("3Tod_ex")
        upto = CDec(T3tod.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        sumddd = 0
        Xsumsum = 0
        ' The counter is bumped after the sum here rather than before, but the reset still happens
        ' right after the 200th row has been added with its full total.
        i = 0
        For row As Integer = 0 To L3tod.Items.Count - 1
            If CDec(L3tod.Items(row).SubItems(1).Text) = 0 Then Continue For
            sumddd = sumddd + Cdec2(L3tod.Items(row).SubItems(1).Text, False)
            Xsumsum = Math.Ceiling((sumddd * ex) / 100)
            i = i + 1
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("3Tod" & tmp_info, Format(totol9, "0.00"), L3tod.Items(row).SubItems(0).Text.Replace("-", ""), L3tod.Items(row).SubItems(1).Text, upto, umoney, CStr(upto - umoney), ex, _
 "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
     sumddd, upto, umoney, CStr(upto - umoney), dsset.Tables(0).Rows(0).Item("heade_moblie"), dsset.Tables(0).Rows(0).Item("namecompany"), dsset.Tables(0).Rows(0).Item("address"), dsset.Tables(0).Rows(0).Item("tel"), _
Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), Format(totolrate, "0.00"), Format(sumtodma, "0.00"))

            If i = 200 Then
                i = 0
                sumddd = 0
            End If
        Next
        'ชุดบนรูด
        ex = ds.Tables(0).Rows(0).Item("Rubon_ex")
        upto = CDec(TrunUp.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        sumddd = 0
        Xsumsum = 0
        For row As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(row).SubItems(1).Text = "" Then Continue For
            If CDec(LrunUp.Items(row).SubItems(1).Text) = 0 Then Continue For
            sumddd = sumddd + Cdec2(LrunUp.Items(row).SubItems(1).Text, False)
            Xsumsum = Math.Ceiling((sumddd * ex) / 100)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("RunUp" & tmp_info, Format(totol9, "0.00"), LrunUp.Items(row).SubItems(0).Text.Replace("-", ""), LrunUp.Items(row).SubItems(1).Text, upto, umoney, CStr(upto - umoney), ex, _
 "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
     sumddd, upto, umoney, CStr(upto - umoney), dsset.Tables(0).Rows(0).Item("heade_moblie"), dsset.Tables(0).Rows(0).Item("namecompany"), dsset.Tables(0).Rows(0).Item("address"), dsset.Tables(0).Rows(0).Item("tel"), _
 Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), Format(totolrate, "0.00"), Format(sumtodma, "0.00"))
        Next
        'ชุดล่างรูด
        ex = ds.Tables(0).Rows(0).Item("Rloy_ex")
        upto = CDec(TrunDown.Text)
        umoney = Math.Ceiling((upto * ex) / 100)
        sumddd = 0
        Xsumsum = 0
        For row As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(row).SubItems(1).Text = "" Then Continue For
            If CDec(LrunDown.Items(row).SubItems(1).Text) = 0 Then Continue For
            sumddd = sumddd + Cdec2(LrunDown.Items(row).SubItems(1).Text, False)
            Xsumsum = Math.Ceiling((sumddd * ex) / 100)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("RunDown" & tmp_info, Format(totol9, "0.00"), LrunDown.Items(row).SubItems(0).Text.Replace("-", ""), LrunDown.Items(row).SubItems(1).Text, upto, umoney, CStr(upto - umoney), ex, _
  "", "", "", "", "", "", "", "", "", "", "", "", "", "", _
    sumddd, upto, umoney, CStr(upto - umoney), dsset.Tables(0).Rows(0).Item("heade_moblie"), dsset.Tables(0).Rows(0).Item("namecompany"), dsset.Tables(0).Rows(0).Item("address"), dsset.Tables(0).Rows(0).Item("tel"), _
  Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm"), Format(totolrate, "0.00"), Format(sumtodma, "0.00"))
        Next

        ' Closes any open print form before rebinding, so the ShowDialog call below opens it again
        ' with the new report.
        FrmPrint.Close()
        'print by group
        If ggroup = True Then
            ' The grouped report class is used when ggroup is True, and the ungrouped one
            ' otherwise; both are bound to the whole data_local set.
            Dim report As New Report_SEND_TT
            report.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = report
            ' Refreshing after setting ReportSource makes the viewer render the rows just added.
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' Only the exact text "1" in print_auto triggers printing; any other value or a null
            ' leaves the report on screen only.
            If ds.Tables(0).Rows(0).Item("print_auto").ToString = "1" Then
                ' Prints one collated copy before the viewer is shown, so the printout does not
                ' wait for the dialog.
                report.PrintToPrinter(1, True, 0, 0)
            End If

            ' ShowDialog blocks until the viewer is closed, so this method returns only after the
            ' user dismisses the report.
            FrmPrint.ShowDialog()
        Else
            Dim report As New Report_SEND_TT_noG
            report.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = report
            FrmPrint.CrystalReportViewer1.RefreshReport()
            If ds.Tables(0).Rows(0).Item("print_auto").ToString = "1" Then
                ' Same auto-print rule as the grouped branch, applied to the ungrouped layout.
                report.PrintToPrinter(1, True, 0, 0)
            End If

            ' Shown modally as in the grouped branch, so the method returns only once the viewer
            ' is closed.
            FrmPrint.ShowDialog()
        End If

    End Sub


End Class
