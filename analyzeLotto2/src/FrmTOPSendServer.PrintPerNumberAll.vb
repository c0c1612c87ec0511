' Builds and prints a per-number send report across eight bet categories, each with its own rate
' column in send_setting, its own total textbox and its own list view. The method clears the
' Data_SEND_ALL table and reads the first row of company and send_setting. It then totals every
' category's amount and rounded-up cut to get Net, and walks each list view adding one row per
' nonzero entry, carrying a running sum and its cut. Finally it binds the filled data_local set to
' a Crystal report and shows it once per split part chosen on formถามส่งออก.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ggroup picks the report layout. company and send_setting must each return at least one row,
    ''' and every total textbox must hold text CDec can convert, or the method throws before
    ''' anything is shown.
    ''' </summary>
    Public Sub พิมพ์ต่อตัว_ALL(Optional ggroup As Boolean = True)
        หารแผ่น()
        ' Cleared first so rows from a previous run are not printed again with this run's rows.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim dscomm As DataSet = connect("Select * From company ;")
        Dim ds As DataSet = connect("Select * From send_setting ;")

        ' Last_AddCm sums the raw category totals and Last_Cm sums each category's cut; rate, pid
        ' and pres are reused as scratch for each category in turn.
        Dim rate, pid, pres, Last_AddCm, Last_Cm As Decimal
        rate = 0
        pid = 0
        pres = 0
        Last_AddCm = 0
        Last_Cm = 0

        rate = CDec(ds.Tables(0).Rows(0).Item("sendT2TOP"))
        pid = CDec(T2Up.Text)

        ' The cut is rounded up to a whole unit per category before summing, e.g. pid 999 at rate
        ' 12.5 gives 124.875, which becomes 125.
        pres = Math.Ceiling(pid * rate / 100)
        Last_AddCm = Last_AddCm + pid
        Last_Cm = Last_Cm + pres
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT3TOP"))
        pid = CDec(T3Up.Text)

        pres = Math.Ceiling(pid * rate / 100)
        Last_AddCm += pid
        Last_Cm += pres
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT2BUTTOM"))
        pid = CDec(T2Down.Text)
        pres = Math.Ceiling(pid * rate / 100)
        Last_AddCm += pid
        Last_Cm += pres
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT3BUTTOM"))
        pid = CDec(T3Down.Text)

        pres = Math.Ceiling(pid * rate / 100)
        Last_AddCm = Last_AddCm + pid
        Last_Cm = Last_Cm + pres
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT2_OD"))
        pid = CDec(T2tod.Text)

        pres = Math.Ceiling(pid * rate / 100)
        Last_AddCm = Last_AddCm + pid
        Last_Cm = Last_Cm + pres
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT3_OD"))
        pid = CDec(T3tod.Text)

        pres = Math.Ceiling(pid * rate / 100)
        Last_AddCm = Last_AddCm + pid
        Last_Cm = Last_Cm + pres
        rate = CDec(ds.Tables(0).Rows(0).Item("sendTrunTOP"))
        pid = CDec(TrunUp.Text)

        pres = Math.Ceiling(pid * rate / 100)
        Last_AddCm += pid
        Last_Cm += pres
        rate = CDec(ds.Tables(0).Rows(0).Item("sendTrunBUTTOM"))
        pid = CDec(TrunDown.Text)
        pres = Math.Ceiling(pid * rate / 100)
        Last_AddCm += pid
        Last_Cm += pres
        ' Net is all totals minus all cuts and is written unchanged into every report row.
        Dim Net As Decimal = Last_AddCm - Last_Cm
        ' Reloads the first category's rate and total, because the block above left rate, pid and
        ' pres holding the last category's values.
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT2TOP"))
        pid = CDec(T2Up.Text)
        pres = Math.Ceiling(pid * rate / 100)

        ' sn is the running sum of entries in the current category and sc the rounded-up cut of
        ' that running sum.
        Dim sn, sc As Decimal
        sn = 0
        sc = 0
        Dim Count As Integer
        Dim i, I2, I3, I2d, I3d, Irun, Irund As Integer
        For I2 = 0 To L2up.Items.Count - 1
            ' In this loop and the other non-three-digit loops, an empty amount cell ends the scan
            ' of that list.
            If L2up.Items(I2).SubItems(1).Text = "" Then Exit For
            ' Zero amounts add no row and do not change sn.
            If CDec(L2up.Items(I2).SubItems(1).Text) = 0 Then
            Else
                sn = sn + Cdec2(L2up.Items(I2).SubItems(1).Text, False)

                ' The cut comes from the cumulative sum, not the single entry: amounts 30 then 45
                ' at rate 10 give rows with sc 3, then sc 8 (ceiling of 7.5).
                sc = Math.Ceiling(sn * rate / 100)


                ' Row holds the category label, Net, the number with slashes removed, the entry
                ' amount, running sum, cut, remainder, rate, a run of blank fields, the category
                ' total with its cut and remainder, company details, the current date and time,
                ' and the grand totals.
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("2บน", Format(Net, "#,##0.00"), L2up.Items(I2).SubItems(0).Text.Replace("/", ""), L2up.Items(I2).SubItems(1).Text, sn, sc, sn - sc, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", pid, pres, pid - pres,
dscomm.Tables(0).Rows(0).Item("company_name"), dscomm.Tables(0).Rows(0).Item("address"), dscomm.Tables(0).Rows(0).Item("phone"), dscomm.Tables(0).Rows(0).Item("Fax"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), Format(Last_AddCm, "#,##0.00"), Format(Last_Cm, "#,##0.00"))
            End If

        Next
        ' Each category starts its running sum at zero; the three-digit categories also reset
        ' Count.
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT3TOP"))
        pid = CDec(T3Up.Text)
        pres = Math.Ceiling(pid * rate / 100)
        sn = 0
        sc = 0
        Count = 0
        For I3 = 0 To L3up.Items.Count - 1
            If CDec(L3up.Items(I3).SubItems(1).Text) = 0 Then
            Else
                ' Count only counts nonzero entries, so skipped zeros do not move the 200-entry
                ' boundary.
                Count = Count + 1
                sn = sn + Cdec2(L3up.Items(I3).SubItems(1).Text, False)

                sc = Math.Ceiling(sn * rate / 100)


                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("3บน", Format(Net, "#,##0.00"), L3up.Items(I3).SubItems(0).Text.Replace("/", ""), L3up.Items(I3).SubItems(1).Text, sn, sc, sn - sc, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", pid, pres, pid - pres,
dscomm.Tables(0).Rows(0).Item("company_name"), dscomm.Tables(0).Rows(0).Item("address"), dscomm.Tables(0).Rows(0).Item("phone"), dscomm.Tables(0).Rows(0).Item("Fax"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), Format(Last_AddCm, "#,##0.00"), Format(Last_Cm, "#,##0.00"))

                ' After every 200th added row sn restarts, so the 201st entry's running sum equals
                ' its own amount; sc is left as is and recomputed on the next added row.
                If Count = 200 Then
                    Count = 0
                    sn = 0
                End If

            End If
        Next
        ' Same pattern for the next category, without the 200-entry reset.
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT2BUTTOM"))
        pid = CDec(T2Down.Text)

        pres = Math.Ceiling(pid * rate / 100)
        sn = 0
        sc = 0
        For I2d = 0 To L2down.Items.Count - 1
            If L2down.Items(I2d).SubItems(1).Text = "" Then Exit For
            If CDec(L2down.Items(I2d).SubItems(1).Text) = 0 Then
            Else
                sn = sn + Cdec2(L2down.Items(I2d).SubItems(1).Text, False)

                sc = Math.Ceiling(sn * rate / 100)


                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("2ล่าง", Format(Net, "#,##0.00"), L2down.Items(I2d).SubItems(0).Text.Replace("/", ""), L2down.Items(I2d).SubItems(1).Text, sn, sc, sn - sc, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", pid, pres, pid - pres,
dscomm.Tables(0).Rows(0).Item("company_name"), dscomm.Tables(0).Rows(0).Item("address"), dscomm.Tables(0).Rows(0).Item("phone"), dscomm.Tables(0).Rows(0).Item("Fax"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), Format(Last_AddCm, "#,##0.00"), Format(Last_Cm, "#,##0.00"))
            End If
        Next
        ' Uses the same 200-entry block reset as the other three-digit loops.
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT3BUTTOM"))
        pid = CDec(T3Down.Text)

        pres = Math.Ceiling(pid * rate / 100)
        sn = 0
        sc = 0
        Count = 0
        For I3d = 0 To L3down.Items.Count - 1
            If CDec(L3down.Items(I3d).SubItems(1).Text) = 0 Then
            Else
                Count = Count + 1
                sn = sn + Cdec2(L3down.Items(I3d).SubItems(1).Text, False)

                sc = Math.Ceiling(sn * rate / 100)


                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("3ล่าง", Format(Net, "#,##0.00"), L3down.Items(I3d).SubItems(0).Text.Replace("/", ""), L3down.Items(I3d).SubItems(1).Text, sn, sc, sn - sc, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", pid, pres, pid - pres,
dscomm.Tables(0).Rows(0).Item("company_name"), dscomm.Tables(0).Rows(0).Item("address"), dscomm.Tables(0).Rows(0).Item("phone"), dscomm.Tables(0).Rows(0).Item("Fax"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), Format(Last_AddCm, "#,##0.00"), Format(Last_Cm, "#,##0.00"))
                If Count = 200 Then
                    Count = 0
                    sn = 0
                End If

            End If
        Next

        ' I2 is reused as the loop variable; its earlier value is not needed after the first loop.
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT2_OD"))
        pid = CDec(T2tod.Text)
        pres = Math.Ceiling(pid * rate / 100)
        sn = 0
        sc = 0
        For I2 = 0 To L2tod.Items.Count - 1
            If L2tod.Items(I2).SubItems(1).Text = "" Then Exit For
            If CDec(L2tod.Items(I2).SubItems(1).Text) = 0 Then
            Else
                sn = sn + Cdec2(L2tod.Items(I2).SubItems(1).Text, False)

                sc = Math.Ceiling(sn * rate / 100)


                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("2โต๊ด", Format(Net, "#,##0.00"), L2tod.Items(I2).SubItems(0).Text.Replace("/", ""), L2tod.Items(I2).SubItems(1).Text, sn, sc, sn - sc, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", pid, pres, pid - pres,
dscomm.Tables(0).Rows(0).Item("company_name"), dscomm.Tables(0).Rows(0).Item("address"), dscomm.Tables(0).Rows(0).Item("phone"), dscomm.Tables(0).Rows(0).Item("Fax"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), Format(Last_AddCm, "#,##0.00"), Format(Last_Cm, "#,##0.00"))
            End If
        Next
        ' Same 200-entry blocking as the other three-digit categories, reusing I3.
        rate = CDec(ds.Tables(0).Rows(0).Item("sendT3_OD"))
        pid = CDec(T3tod.Text)
        pres = Math.Ceiling(pid * rate / 100)
        sn = 0
        sc = 0
        Count = 0
        For I3 = 0 To L3tod.Items.Count - 1
            If CDec(L3tod.Items(I3).SubItems(1).Text) = 0 Then
            Else
                Count = Count + 1
                sn = sn + Cdec2(L3tod.Items(I3).SubItems(1).Text, False)

                sc = Math.Ceiling(sn * rate / 100)


                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("3โต๊ด", Format(Net, "#,##0.00"), L3tod.Items(I3).SubItems(0).Text.Replace("/", ""), L3tod.Items(I3).SubItems(1).Text, sn, sc, sn - sc, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", pid, pres, pid - pres,
dscomm.Tables(0).Rows(0).Item("company_name"), dscomm.Tables(0).Rows(0).Item("address"), dscomm.Tables(0).Rows(0).Item("phone"), dscomm.Tables(0).Rows(0).Item("Fax"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), Format(Last_AddCm, "#,##0.00"), Format(Last_Cm, "#,##0.00"))

                If Count = 200 Then
                    Count = 0
                    sn = 0

                End If
            End If
        Next
        ' Same pattern; the loop stops at the first empty amount cell.
        rate = CDec(ds.Tables(0).Rows(0).Item("sendTrunTOP"))
        pid = CDec(TrunUp.Text)
        pres = Math.Ceiling(pid * rate / 100)
        sn = 0
        sc = 0

        For Irun = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(Irun).SubItems(1).Text = "" Then Exit For
            If CDec(LrunUp.Items(Irun).SubItems(1).Text) = 0 Then
            Else
                sn = sn + Cdec2(LrunUp.Items(Irun).SubItems(1).Text, False)

                sc = Math.Ceiling(sn * rate / 100)


                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("วิ่งบน", Format(Net, "#,##0.00"), LrunUp.Items(Irun).SubItems(0).Text.Replace("/", ""), LrunUp.Items(Irun).SubItems(1).Text, sn, sc, sn - sc, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", pid, pres, pid - pres,
dscomm.Tables(0).Rows(0).Item("company_name"), dscomm.Tables(0).Rows(0).Item("address"), dscomm.Tables(0).Rows(0).Item("phone"), dscomm.Tables(0).Rows(0).Item("Fax"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), Format(Last_AddCm, "#,##0.00"), Format(Last_Cm, "#,##0.00"))
            End If
        Next
        ' Last category; after this loop data_local holds every row the report will show.
        rate = CDec(ds.Tables(0).Rows(0).Item("sendTrunBUTTOM"))
        pid = CDec(TrunDown.Text)
        pres = Math.Ceiling(pid * rate / 100)
        sn = 0
        sc = 0

        For Irund = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(Irund).SubItems(1).Text = "" Then Exit For
            If CDec(LrunDown.Items(Irund).SubItems(1).Text) = 0 Then
            Else
                sn = sn + Cdec2(LrunDown.Items(Irund).SubItems(1).Text, False)

                sc = Math.Ceiling(sn * rate / 100)


                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("วิ่งล่าง", Format(Net, "#,##0.00"), LrunDown.Items(Irund).SubItems(0).Text.Replace("/", ""), LrunDown.Items(Irund).SubItems(1).Text, sn, sc, sn - sc, rate, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", pid, pres, pid - pres,
dscomm.Tables(0).Rows(0).Item("company_name"), dscomm.Tables(0).Rows(0).Item("address"), dscomm.Tables(0).Rows(0).Item("phone"), dscomm.Tables(0).Rows(0).Item("Fax"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), Format(Last_AddCm, "#,##0.00"), Format(Last_Cm, "#,##0.00"))
            End If
        Next

        ' Closes any open viewer before the loop reopens it as a modal dialog for each part.
        frmPrint.Close()
        i = 1
        ' Runs once per split part from the combo box; a value below 1 skips printing, and text
        ' CInt cannot convert throws here.
        While i <= CInt(formถามส่งออก.Comboแบ่งยอด.Text)
            ' The notice appears only when there is more than one part, and it is shown before
            ' each part, including the first.
            If CInt(formถามส่งออก.Comboแบ่งยอด.Text) = 1 Then
            Else
                MessageBox.Show("พิมพ์แผ่นที่ " & i & " เป็นที่เสร็จสิ้น จากแบ่งยอดทั้งหมด " & CInt(formถามส่งออก.Comboแบ่งยอด.Text), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            Dim rpt As ReportDocument

            ' The default True uses Report_SEND3; False uses Report_SEND3_noG.
            If ggroup = True Then
                rpt = New Report_SEND3
            Else
                rpt = New Report_SEND3_noG
            End If

            ' The whole data_local set is bound on each pass, so every part receives the same
            ' rows.
            rpt.SetDataSource(data_local)
            frmPrint.CrystalReportViewer1.ReportSource = rpt
            frmPrint.CrystalReportViewer1.RefreshReport()
            ' Prints one copy straight to the printer only when the copy column's text exactly
            ' equals this space-padded value, so a bare "Y" does not match.
            If ds.Tables(0).Rows(0).Item("copy").ToString = "                          Y" Then

                rpt.PrintToPrinter(1, True, 0, 0)
            End If
            ' ShowDialog blocks until the viewer is closed, so the next part's notice waits for
            ' the user.
            frmPrint.ShowDialog()
            i += 1
        End While
    End Sub
End Class
