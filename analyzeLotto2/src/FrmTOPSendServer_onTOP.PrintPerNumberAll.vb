' Builds a per-number send report for all eight bet categories on the form and shows it in a
' Crystal Reports viewer. The method first reads rates from the member table and the total bet in
' each category's text box. It sums those bets and their rate-scaled payouts into grand totals and
' a difference. It then walks each category's list view, keeping a running bet total per category
' and adding one row per listed number to the shared data_local.Data_SEND_ALL table, with the
' grand totals repeated on every row. That table then feeds a new Report_SEND3, which may be
' printed at once, and the print form is shown modally.
Imports System.Math
Imports analyze_Lotto2.LottoModule

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "พิมพ์ แบบต่อตัว"

    Sub พิมพ์ต่อตัว_ALL()
        ' The table is emptied first because every loop below only appends, so rows from an
        ' earlier call would otherwise show up in this report.
        data_local.Data_SEND_ALL.Rows.Clear()

        ' Only the first returned row of this query is read below, for the owner name, shop name
        ' and the two send-out values copied onto each row; an empty result makes Rows(0) throw.
        Dim ds As DataSet = connect("select username as ชื่อเจ้ามือ,nameshop as ชื่อร้าน,cut_top2up as ส่งออกบน2ตัว,cut_top3up as ส่งออกบน3ตัว,cut_top2down as ส่งออกล่าง2ตัว,cut_top3down as ส่งออกล่าง3ตัว,cut_2tod as ส่งออกโต๊ด2ตัว ,cut_3tod as ส่งออกโต๊ด3ตัว,cut_3runup as ส่งออกวิ่งบน,cut_3rundown as ส่งออกวิ่งล่าง from member where submem='0' ")
        ' Rates come from the first member row returned, with no filter or ordering, and each
        ' category divides its rate by 100, so a rate of 70 means 70 per 100 staked.
        Dim ds2 As DataSet = connect("select  Pay2Up,Pay3Up,Pay2Down,Pay3Down,Pay3Tod,Pay2Tod,Pay3Run,Pay2Run From member")

        Dim obj As Report_SEND3

        Dim Pay As Decimal = 0.0
        Dim bet As Decimal = 0.0
        Dim win As Decimal = 0.0
        Dim pro As Decimal = 0.0
        Dim X As Integer

        Dim Cut As Decimal
        Dim bettotal As Decimal

        ' sum_bet and cut_totol add up across all eight categories and are printed unchanged on
        ' every report row, so they must be complete before the first list loop runs.
        Dim sum_bet As Decimal = 0

        Dim cut_totol As Decimal = 0

#Region "บน2 เจ้ามือ"
        'บน2
        Pay = ds2.Tables(0).Rows(0)("Pay2Up")
        ' CDec throws if a total text box is empty or not numeric, so each of the eight boxes must
        ' hold a number before this method runs.
        bet = CDec(T2Up.Text)
        ' Ceiling rounds the scaled amount up to a whole unit: a bet of 15 at rate 70 gives
        ' 15*70/100 = 10.5, which is stored as 11.
        win = Ceiling(((bet * Pay) / 100))

        sum_bet = sum_bet + bet
        cut_totol = cut_totol + win

#End Region

#Region "บน3 เจ้ามือ"

        'บน3
        Pay = ds2.Tables(0).Rows(0)("Pay3Up")
        bet = CDec(T3Up.Text)
        win = Ceiling(((bet * Pay) / 100))
        sum_bet = sum_bet + bet
        cut_totol = cut_totol + win
#End Region

#Region "ล่าง2 เจ้ามือ"
        'ล่าง2
        Pay = ds2.Tables(0).Rows(0)("Pay2Down")
        bet = CDec(T2Down.Text)
        win = Ceiling(((bet * Pay) / 100))

        sum_bet = sum_bet + bet
        cut_totol = cut_totol + win
#End Region

#Region "ล่าง3 เจ้ามือ"
        'ล่าง3
        Pay = ds2.Tables(0).Rows(0)("Pay3Down")
        bet = CDec(T3Down.Text)
        win = Ceiling(((bet * Pay) / 100))

        sum_bet = sum_bet + bet
        cut_totol = cut_totol + win
#End Region

#Region "โต๊ด2 เจ้ามือ"
        'โต๊ด2
        Pay = ds2.Tables(0).Rows(0)("Pay2Tod")
        bet = CDec(T2tod.Text)
        win = Ceiling(((bet * Pay) / 100))

        sum_bet = sum_bet + bet
        cut_totol = cut_totol + win
#End Region

#Region "โต๊ด3 เจ้ามือ"
        'โต๊ด3
        Pay = ds2.Tables(0).Rows(0)("Pay3Tod")
        bet = CDec(T3tod.Text)
        win = Ceiling(((bet * Pay) / 100))

        sum_bet = sum_bet + bet
        cut_totol = cut_totol + win
#End Region

#Region "วิ่งบน3 เจ้ามือ"
        'วิ่งบน
        Pay = ds2.Tables(0).Rows(0)("Pay3Run")
        bet = CDec(TrunUp.Text)
        win = Ceiling(((bet * Pay) / 100))

        sum_bet = sum_bet + bet
        cut_totol = cut_totol + win
#End Region

#Region "วิ่งล่าง เจ้ามือ"
        'วิ่งล่าง
        Pay = ds2.Tables(0).Rows(0)("Pay2Run")
        bet = CDec(TrunDown.Text)
        win = Ceiling(((bet * Pay) / 100))

        sum_bet = sum_bet + bet
        cut_totol = cut_totol + win
#End Region

        ' pro is the grand bet total minus the summed rounded payouts: bets of 1000 at rate 70 and
        ' 500 at rate 90 give 1500 - (700 + 450) = 350.
        pro = (sum_bet - cut_totol)

#Region "บน2 ตน"
        Pay = ds2.Tables(0).Rows(0)("Pay2Up")
        bet = CDec(T2Up.Text)
        win = Ceiling(((bet * Pay) / 100))
        bettotal = 0.0
        Cut = 0.0

        ' Items are read in list order and the running total grows from the first item, so the
        ' order of the list view decides each row's cumulative figures.
        For k As Integer = 0 To L2up.Items.Count - 1
            ' The first item with a blank or zero amount ends the loop, so items after it are left
            ' out of the report even if they hold amounts; a non-numeric amount makes CDec throw
            ' instead.
            If L2up.Items(k).SubItems(1).Text = "" Then Exit For
            If CDec(L2up.Items(k).SubItems(1).Text) = 0 Then Exit For

            bettotal = bettotal + Cdec2(L2up.Items(k).SubItems(1).Text, False)
            ' Cut is recomputed from the running total rather than added per item: at rate 90,
            ' amounts 100 then 50 give totals 100 and 150, cuts 90 and 135, and nets 10 and 15.
            Cut = Ceiling(((bettotal * Pay) / 100))

            ' Each row holds the category label, the number with the word บาท removed, the raw
            ' amount text, the running total, cut, net and rate, then eighteen empty fields, owner
            ' details from ds, the current date and time, and the grand totals.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("อ.บน2ตัว", Format(pro, "0.00"), L2up.Items(k).SubItems(0).Text.Replace("บาท", ""), L2up.Items(k).SubItems(1).Text, bettotal, Cut, bettotal - Cut, Pay, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("ชื่อเจ้ามือ"), ds.Tables(0).Rows(0)("ชื่อร้าน"), ds.Tables(0).Rows(0)("ส่งออกบน2ตัว"), ds.Tables(0).Rows(0)("ส่งออกล่าง2ตัว"), Format(Date.Now, "dd-MMMM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(sum_bet, "0.00"), Format(cut_totol, "0.00"))
        Next
#End Region

#Region "บน3 ตน"
        Pay = ds2.Tables(0).Rows(0)("Pay3Up")
        bet = CDec(T3Up.Text)
        win = Ceiling(((bet * Pay) / 100))
        bettotal = 0.0
        Cut = 0.0
        ' X counts the rows added in this 3-digit category so that the running total can restart
        ' in blocks of 200.
        X = 0
        For k As Integer = 0 To L3up.Items.Count - 1
            If L3up.Items(k).SubItems(1).Text = "" Then Exit For
            If CDec(L3up.Items(k).SubItems(1).Text) = 0 Then Exit For
            X += 1
            bettotal = bettotal + Cdec2(L3up.Items(k).SubItems(1).Text, False)
            Cut = Ceiling(((bettotal * Pay) / 100))

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("อ.บน3ตัว", Format(pro, "0.00"), L3up.Items(k).SubItems(0).Text.Replace("บาท", ""), L3up.Items(k).SubItems(1).Text, bettotal, Cut, bettotal - Cut, Pay, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("ชื่อเจ้ามือ"), ds.Tables(0).Rows(0)("ชื่อร้าน"), ds.Tables(0).Rows(0)("ส่งออกบน2ตัว"), ds.Tables(0).Rows(0)("ส่งออกล่าง2ตัว"), Format(Date.Now, "dd-MMMM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(sum_bet, "0.00"), Format(cut_totol, "0.00"))
            ' The reset comes after the 200th row is added, so that row still shows the full block
            ' total and the 201st row starts again from its own amount; Cut is not reset here but
            ' is recomputed on the next item.
            If X = 200 Then
                X = 0
                bettotal = 0.0
            End If
        Next
#End Region

#Region "ล่าง2 ตน"
        Pay = ds2.Tables(0).Rows(0)("Pay2Down")
        bet = CDec(T2Down.Text)
        win = Ceiling(((bet * Pay) / 100))
        bettotal = 0.0
        Cut = 0.0

        For k As Integer = 0 To L2down.Items.Count - 1
            If L2down.Items(k).SubItems(1).Text = "" Then Exit For
            If CDec(L2down.Items(k).SubItems(1).Text) = 0 Then Exit For

            bettotal = bettotal + Cdec2(L2down.Items(k).SubItems(1).Text, False)
            Cut = Ceiling(((bettotal * Pay) / 100))

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("อ.ล่าง2ตัว", Format(pro, "0.00"), L2down.Items(k).SubItems(0).Text.Replace("บาท", ""), L2down.Items(k).SubItems(1).Text, bettotal, Cut, bettotal - Cut, Pay, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("ชื่อเจ้ามือ"), ds.Tables(0).Rows(0)("ชื่อร้าน"), ds.Tables(0).Rows(0)("ส่งออกบน2ตัว"), ds.Tables(0).Rows(0)("ส่งออกล่าง2ตัว"), Format(Date.Now, "dd-MMMM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(sum_bet, "0.00"), Format(cut_totol, "0.00"))
        Next

#End Region

        'ล่าง3 ตน
        Pay = ds2.Tables(0).Rows(0)("Pay3Down")

        bet = CDec(T3Down.Text)
        win = Ceiling(((bet * Pay) / 100))
        bettotal = 0.0
        Cut = 0.0
        ' This lower 3-digit list uses the same block-of-200 restart, as does the 3-digit tod
        ' list; the 2-digit and running lists build one total over their whole length.
        X = 0

        For k As Integer = 0 To L3down.Items.Count - 1
            If L3down.Items(k).SubItems(1).Text = "" Then Exit For
            If CDec(L3down.Items(k).SubItems(1).Text) = 0 Then Exit For
            X += 1

            bettotal = bettotal + Cdec2(L3down.Items(k).SubItems(1).Text, False)
            Cut = Ceiling(((bettotal * Pay) / 100))

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("อ.ล่าง3ตัว", Format(pro, "0.00"), L3down.Items(k).SubItems(0).Text.Replace("บาท", ""), L3down.Items(k).SubItems(1).Text, bettotal, Cut, bettotal - Cut, Pay, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("ชื่อเจ้ามือ"), ds.Tables(0).Rows(0)("ชื่อร้าน"), ds.Tables(0).Rows(0)("ส่งออกบน2ตัว"), ds.Tables(0).Rows(0)("ส่งออกล่าง2ตัว"), Format(Date.Now, "dd-MMMM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(sum_bet, "0.00"), Format(cut_totol, "0.00"))
            If X = 200 Then
                X = 0
                bettotal = 0.0
            End If
        Next

        'โต๊ด2 ตน
        Pay = ds2.Tables(0).Rows(0)("Pay2Tod")

        bet = CDec(T2tod.Text)
        win = Ceiling(((bet * Pay) / 100))
        bettotal = 0.0
        Cut = 0.0

        For k As Integer = 0 To L2tod.Items.Count - 1
            If L2tod.Items(k).SubItems(1).Text = "" Then Exit For
            If CDec(L2tod.Items(k).SubItems(1).Text) = 0 Then Exit For

            bettotal = bettotal + Cdec2(L2tod.Items(k).SubItems(1).Text, False)
            Cut = Ceiling(((bettotal * Pay) / 100))

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("อ.โต๊ด2ตัว", Format(pro, "0.00"), L2tod.Items(k).SubItems(0).Text.Replace("บาท", ""), L2tod.Items(k).SubItems(1).Text, bettotal, Cut, bettotal - Cut, Pay, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("ชื่อเจ้ามือ"), ds.Tables(0).Rows(0)("ชื่อร้าน"), ds.Tables(0).Rows(0)("ส่งออกบน2ตัว"), ds.Tables(0).Rows(0)("ส่งออกล่าง2ตัว"), Format(Date.Now, "dd-MMMM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(sum_bet, "0.00"), Format(cut_totol, "0.00"))
        Next

        'โต๊ด3 ตน
        Pay = ds2.Tables(0).Rows(0)("Pay3Tod")
        bet = CDec(T3tod.Text)
        win = Ceiling(((bet * Pay) / 100))
        bettotal = 0.0
        Cut = 0.0
        X = 0

        For k As Integer = 0 To L3tod.Items.Count - 1
            If L3tod.Items(k).SubItems(1).Text = "" Then Exit For
            If CDec(L3tod.Items(k).SubItems(1).Text) = 0 Then Exit For
            X += 1

            bettotal = bettotal + Cdec2(L3tod.Items(k).SubItems(1).Text, False)
            Cut = Ceiling(((bettotal * Pay) / 100))

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("อ.โต๊ด3ตัว", Format(pro, "0.00"), L3tod.Items(k).SubItems(0).Text.Replace("บาท", ""), L3tod.Items(k).SubItems(1).Text, bettotal, Cut, bettotal - Cut, Pay, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("ชื่อเจ้ามือ"), ds.Tables(0).Rows(0)("ชื่อร้าน"), ds.Tables(0).Rows(0)("ส่งออกบน2ตัว"), ds.Tables(0).Rows(0)("ส่งออกล่าง2ตัว"), Format(Date.Now, "dd-MMMM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(sum_bet, "0.00"), Format(cut_totol, "0.00"))
            If X = 200 Then
                X = 0
                bettotal = 0.0
            End If
        Next

        'วิ่งบน
        Pay = ds2.Tables(0).Rows(0)("Pay3Run")
        bet = CDec(TrunUp.Text)
        win = Ceiling(((bet * Pay) / 100))
        bettotal = 0.0
        Cut = 0.0

        ' The running-number lists follow the same cumulative pattern, using rate Pay3Run for the
        ' upper list and Pay2Run for the lower list.
        For k As Integer = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(k).SubItems(1).Text = "" Then Exit For
            If CDec(LrunUp.Items(k).SubItems(1).Text) = 0 Then Exit For

            bettotal = bettotal + Cdec2(LrunUp.Items(k).SubItems(1).Text, False)
            Cut = Ceiling(((bettotal * Pay) / 100))

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("อ.วิ่งบน3ตัว", Format(pro, "0.00"), LrunUp.Items(k).SubItems(0).Text.Replace("บาท", ""), LrunUp.Items(k).SubItems(1).Text, bettotal, Cut, bettotal - Cut, Pay, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("ชื่อเจ้ามือ"), ds.Tables(0).Rows(0)("ชื่อร้าน"), ds.Tables(0).Rows(0)("ส่งออกบน2ตัว"), ds.Tables(0).Rows(0)("ส่งออกล่าง2ตัว"), Format(Date.Now, "dd-MMMM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(sum_bet, "0.00"), Format(cut_totol, "0.00"))
        Next

        'วิ่งล่าง
        Pay = ds2.Tables(0).Rows(0)("Pay2Run")
        bet = CDec(TrunDown.Text)
        win = Ceiling(((bet * Pay) / 100))
        bettotal = 0.0
        Cut = 0.0

        For k As Integer = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(k).SubItems(1).Text = "" Then Exit For
            If CDec(LrunDown.Items(k).SubItems(1).Text) = 0 Then Exit For

            bettotal = bettotal + Cdec2(LrunDown.Items(k).SubItems(1).Text, False)
            Cut = Ceiling(((bettotal * Pay) / 100))

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("อ.วิ่งล่าง3ตัว", Format(pro, "0.00"), LrunDown.Items(k).SubItems(0).Text.Replace("บาท", ""), LrunDown.Items(k).SubItems(1).Text, bettotal, Cut, bettotal - Cut, Pay, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("ชื่อเจ้ามือ"), ds.Tables(0).Rows(0)("ชื่อร้าน"), ds.Tables(0).Rows(0)("ส่งออกบน2ตัว"), ds.Tables(0).Rows(0)("ส่งออกล่าง2ตัว"), Format(Date.Now, "dd-MMMM-yyyy"), Format(Date.Now, "HH:mm:ss"), Format(sum_bet, "0.00"), Format(cut_totol, "0.00"))
        Next

        ' The print form is closed first because WinForms refuses ShowDialog on a form that is
        ' already visible, and the last step shows this form modally.
        FrmPrint.Close()
        obj = New Report_SEND3

        ' The report is bound to the whole data_local set, and the rows added above reach it
        ' through Data_SEND_ALL.
        obj.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = obj
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' When the setting equals อัตโนมัติ, one collated copy is printed before the viewer opens;
        ' start and end page 0 make Crystal Reports print every page.
        If ds2.Tables(0).Rows(0)("กำหนดการพิมพ์").ToString = "อัตโนมัติ" Then
            obj.PrintToPrinter(1, True, 0, 0)
        End If
        ' ShowDialog blocks until the user closes the print form, so this method returns only
        ' after the report window is dismissed.
        FrmPrint.ShowDialog()
    End Sub

#End Region

End Class
