' Builds the per-number send report for every bet category. It clears the shared Data_SEND_ALL
' table in data_local and reads one shop row and one account row through connect. It then sums the
' eight category amounts typed into the T* text boxes, each with its commission percentage. Next
' it walks each L* list view and adds one report row per number. Every row carries its list's
' running amount and commission plus the grand totals, so those totals must exist before any list
' is walked. Finally data_local is bound to a Crystal report shown in FrmPrint, which may print it
' first.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmTOPSendServerViewAll
    Inherits Office2007Form
    ''' <summary>
    ''' Each NameOf field holds its own identifier as text, so _2top holds "_2top". These strings
    ''' act as column names in the account row, as names passed to connect, and as suffixes appended
    ''' to Label1.Text to tag each report row's category.
    ''' </summary>
    Private ReadOnly _2down As String = NameOf(_2down)
    Private ReadOnly _2top As String = NameOf(_2top)
    Private ReadOnly _3down As String = NameOf(_3down)
    Private ReadOnly _3tod As String = NameOf(_3tod)
    Private ReadOnly _3todtop As String = NameOf(_3todtop)
    Private ReadOnly _3top As String = NameOf(_3top)
    Private ReadOnly _4tod As String = NameOf(_4tod)
    Private ReadOnly _4todtop As String = NameOf(_4todtop)
    ''' <summary>
    ''' Each row is stamped with the date and time at the moment it is added. _dollarFormat shows
    ''' amounts with thousands separators and two decimals, so 1234.5 becomes 1,234.50 under a
    ''' culture using comma and point.
    ''' </summary>
    Private ReadOnly _dateShort As String = "dd/MM/yyyy"
    Private ReadOnly _dollarFormat As String = "#,##0.00"
    Private ReadOnly _down2top As String = NameOf(_down2top)
    Private ReadOnly _down3top As String = NameOf(_down3top)
    Private ReadOnly _printbySend As String = NameOf(_printbySend)
    Private ReadOnly _rundown As String = NameOf(_rundown)
    Private ReadOnly _rundowntop As String = NameOf(_rundowntop)
    Private ReadOnly _runup As String = NameOf(_runup)
    Private ReadOnly _runuptop As String = NameOf(_runuptop)
    Private ReadOnly _timeShort As String = "HH:mm:ss"
    Private ReadOnly _up2top As String = NameOf(_up2top)
    Private ReadOnly _up3top As String = NameOf(_up3top)
    Private ReadOnly numberFormat As String = NameOf(numberFormat)
    Private ReadOnly tb_shopname As String = NameOf(tb_shopname)
    Private ReadOnly tbl_account As String = NameOf(tbl_account)
    ''' <summary>
    ''' Compared against the ToString of the account row's _printbySend value. A Boolean True
    ''' converts to exactly this text, and the comparison is case-sensitive.
    ''' </summary>
    Private ReadOnly True_lang As String = "True"


    ''' <summary>
    ''' ggroup only chooses which of two report layouts is shown; all the work before that choice is
    ''' the same for both. Row 0 of each DataSet is read without a check, so both tables must return
    ''' at least one row. Every T* box must hold text that CDec accepts, or an exception ends the
    ''' routine part-way with Data_SEND_ALL partly filled.
    ''' </summary>
    Sub พิมพ์ต่อตัว_ALL(ByVal ggroup As Boolean)
        ' Cleared first so rows from an earlier run do not appear in this report.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim ds1 As DataSet = connect(tb_shopname)
        Dim dsSets As DataSet = connect(tbl_account)
        Dim c_top As Decimal = 0
        Dim price As Decimal = 0
        Dim Price_com As Decimal = 0
        Dim total As Decimal = 0
        Dim total_com As Decimal = 0
        Dim total_sum As Decimal = 0
        Dim i As Integer
        Dim index As Decimal
        Dim Indexrow As Decimal
        ' Grand totals over eight categories: each box amount adds to total_sum, and its
        ' commission, rounded up to a whole unit, adds to total_com. Example: T2Up of 1,250 with
        ' _up2top of 15 gives 187.5, which rounds up to 188.
        c_top = dsSets.Tables(0).Rows(0).Item(_up2top)
        index = CDec(T2Up.Text)
        total = index * c_top / 100D
        total = Math.Ceiling(total)
        total_sum += index
        total_com += total
        c_top = dsSets.Tables(0).Rows(0).Item(_up3top)
        index = CDec(T3Up.Text)
        total = index * c_top / 100D
        total = Math.Ceiling(total)
        total_sum += index
        total_com += total
        c_top = dsSets.Tables(0).Rows(0).Item(_down2top)
        index = CDec(T2Down.Text)
        total = index * c_top / 100D
        total = Math.Ceiling(total)
        total_sum += index
        total_com += total
        c_top = dsSets.Tables(0).Rows(0).Item(_down3top)
        index = CDec(T3Down.Text)
        total = index * c_top / 100D
        total = Math.Ceiling(total)
        total_sum += index
        total_com += total
        ' Pairs the _4todtop percentage with the T2tod box. The L2tod section further down uses
        ' the same pair, so a change here must be made there too.
        c_top = dsSets.Tables(0).Rows(0).Item(_4todtop)
        index = CDec(T2tod.Text)
        total = index * c_top / 100D
        total = Math.Ceiling(total)
        total_sum += index
        total_com += total
        c_top = dsSets.Tables(0).Rows(0).Item(_3todtop)
        index = CDec(T3tod.Text)
        total = index * c_top / 100D
        total = Math.Ceiling(total)
        total_sum += index
        total_com += total
        c_top = dsSets.Tables(0).Rows(0).Item(_runuptop)
        index = CDec(TrunUp.Text)
        total = index * c_top / 100D
        total = Math.Ceiling(total)
        total_sum += index
        total_com += total
        c_top = dsSets.Tables(0).Rows(0).Item(_rundowntop)
        index = CDec(TrunDown.Text)
        total = index * c_top / 100D
        total = Math.Ceiling(total)
        total_sum += index
        total_com += total

        ' Net amount after commission across all categories, written into every row. A total_sum
        ' of 10,000 and a total_com of 1,500 give 8,500.
        Dim total_com_ALL As Decimal = total_sum - total_com

        ' Each section reloads its percentage and recomputes its own category amount and
        ' commission as above. These three values repeat on every row of that section.
        c_top = dsSets.Tables(0).Rows(0).Item(_up2top)
        Indexrow = CDec(T2Up.Text)
        total = Indexrow * c_top / 100D
        total = Math.Ceiling(total)

        ''พิมพ์2ตัวบน
        price = 0
        Price_com = 0
        ' Rows are read in list order, and the loop stops at the first blank or zero amount, so
        ' numbers after such a row are left out. The blank test must come before CDec, which
        ' throws on empty text.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(1).Text = "" Then Exit For
            If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then Exit For
            price += Cdec2(L2up.Items(i).SubItems(1).Text, False)
            ' Commission is taken on the running total, not on the single row, and rounded up. At
            ' 15 percent, amounts 10 then 15 give 1.5, rounded to 2, then 25 × 15 / 100 = 3.75,
            ' rounded to 4. Each row therefore shows cumulative figures.
            Price_com = Math.Ceiling((price * c_top) / 100D)


            ' Arguments by position: category tag, net grand total, number text, this row's
            ' amount, running amount, running commission, running net and percent. Then come
            ' fifteen empty fields, category amount, category commission, category net, four ds1
            ' fields, date, time, and the gross and commission grand totals. The order must match
            ' the typed row's column order.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text & _2top, Format(total_com_ALL, _dollarFormat), L2up.Items(i).SubItems(0).Text.Replace(numberFormat, ""), L2up.Items(i).SubItems(1).Text, price, Price_com, price - Price_com, c_top, "", "", "", _
            "", "", "", "", "", "", "", "", "", "", "", "", Indexrow, total, Indexrow - total, ds1.Tables(0).Rows(0).Item("ID_user"), ds1.Tables(0).Rows(0).Item("ID_pc"), ds1.Tables(0).Rows(0).Item("name_pc"), ds1.Tables(0).Rows(0).Item("ID_group"), Format(Date.Now, _dateShort), Format(Date.Now, _timeShort), Format(total_sum, _dollarFormat), Format(total_com, _dollarFormat))

        Next i

        c_top = dsSets.Tables(0).Rows(0).Item(_up3top)
        Indexrow = CDec(T3Up.Text)
        total = Indexrow * c_top / 100D
        total = Math.Ceiling(total)

        ''ต่อ 3 ตัวบน
        price = 0
        Price_com = 0
        ' i counts rows here instead of serving as the loop variable, and drives the 200-row block
        ' reset below.
        i = 0
        For Indexrow2 = 0 To L3up.Items.Count - 1
            If L3up.Items(Indexrow2).SubItems(1).Text = "" Then Exit For
            If CDec(L3up.Items(Indexrow2).SubItems(1).Text) = 0 Then Exit For
            i += 1
            price += Cdec2(L3up.Items(Indexrow2).SubItems(1).Text, False)
            Price_com = Math.Ceiling((price * c_top) / 100D)
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text & _3top, Format(total_com_ALL, _dollarFormat), L3up.Items(Indexrow2).SubItems(0).Text.Replace(numberFormat, ""), L3up.Items(Indexrow2).SubItems(1).Text, price, Price_com, price - Price_com, c_top, "", "", "", _
            "", "", "", "", "", "", "", "", "", "", "", "", Indexrow, total, Indexrow - total, ds1.Tables(0).Rows(0).Item("ID_user"), ds1.Tables(0).Rows(0).Item("ID_pc"), ds1.Tables(0).Rows(0).Item("name_pc"), ds1.Tables(0).Rows(0).Item("ID_group"), Format(Date.Now, _dateShort), Format(Date.Now, _timeShort), Format(total_sum, _dollarFormat), Format(total_com, _dollarFormat))

            ' After every 200th row the running amount restarts at zero, so row 201 shows only its
            ' own amount, with its commission recomputed from that. Price_com is not reset here
            ' but is overwritten on the next pass. The same block size applies to the other
            ' three-digit lists.
            If i = 200 Then
                i = 0
                price = 0
            End If

        Next Indexrow2

        c_top = dsSets.Tables(0).Rows(0).Item(_down2top)
        Indexrow = CDec(T2Down.Text)
        total = Indexrow * c_top / 100D
        total = Math.Ceiling(total)

        ''2ตัวล่าง
        price = 0
        Price_com = 0
        ' Follows the two-digit upper section: cumulative amount and commission over the whole
        ' list, with no block reset.
        For Indexrow2 = 0 To L2down.Items.Count - 1
            If L2down.Items(Indexrow2).SubItems(1).Text = "" Then Exit For
            If CDec(L2down.Items(Indexrow2).SubItems(1).Text) = 0 Then Exit For
            price += Cdec2(L2down.Items(Indexrow2).SubItems(1).Text, False)
            Price_com = Math.Ceiling((price * c_top) / 100D)


            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text & _2down, Format(total_com_ALL, _dollarFormat), L2down.Items(Indexrow2).SubItems(0).Text.Replace(numberFormat, ""), L2down.Items(Indexrow2).SubItems(1).Text, price, Price_com, price - Price_com, c_top, "", "", "", _
        "", "", "", "", "", "", "", "", "", "", "", "", Indexrow, total, Indexrow - total, ds1.Tables(0).Rows(0).Item("ID_user"), ds1.Tables(0).Rows(0).Item("ID_pc"), ds1.Tables(0).Rows(0).Item("name_pc"), ds1.Tables(0).Rows(0).Item("ID_group"), Format(Date.Now, _dateShort), Format(Date.Now, _timeShort), Format(total_sum, _dollarFormat), Format(total_com, _dollarFormat))

        Next Indexrow2

        c_top = dsSets.Tables(0).Rows(0).Item(_down3top)
        Indexrow = CDec(T3Down.Text)
        total = Indexrow * c_top / 100D
        total = Math.Ceiling(total)

        ''ต่อ3ตัวล่าง
        price = 0
        Price_com = 0
        ' Reset so the 200-row count starts fresh for this list instead of carrying over from
        ' L3up.
        i = 0
        For Indexrow2 = 0 To L3down.Items.Count - 1
            If L3down.Items(Indexrow2).SubItems(1).Text = "" Then Exit For
            If CDec(L3down.Items(Indexrow2).SubItems(1).Text) = 0 Then Exit For
            i += 1


            price += Cdec2(L3down.Items(Indexrow2).SubItems(1).Text, False)
            Price_com = Math.Ceiling((price * c_top) / 100D)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text & _3down, Format(total_com_ALL, _dollarFormat), L3down.Items(Indexrow2).SubItems(0).Text.Replace(numberFormat, ""), L3down.Items(Indexrow2).SubItems(1).Text, price, Price_com, price - Price_com, c_top, "", "", "", _
            "", "", "", "", "", "", "", "", "", "", "", "", Indexrow, total, Indexrow - total, ds1.Tables(0).Rows(0).Item("ID_user"), ds1.Tables(0).Rows(0).Item("ID_pc"), ds1.Tables(0).Rows(0).Item("name_pc"), ds1.Tables(0).Rows(0).Item("ID_group"), Format(Date.Now, _dateShort), Format(Date.Now, _timeShort), Format(total_sum, _dollarFormat), Format(total_com, _dollarFormat))
            If i = 200 Then
                i = 0
                price = 0
            End If
        Next Indexrow2


        c_top = dsSets.Tables(0).Rows(0).Item(_4todtop)
        Indexrow = CDec(T2tod.Text)
        total = Indexrow * c_top / 100D
        total = Math.Ceiling(total)

        ''2 ตัวโต็ด
        price = 0
        Price_com = 0
        ' Uses the _4todtop percentage loaded just above, the same pairing as in the grand totals.
        For Indexrow2 = 0 To L2tod.Items.Count - 1
            If L2tod.Items(Indexrow2).SubItems(1).Text = "" Then Exit For
            If CDec(L2tod.Items(Indexrow2).SubItems(1).Text) = 0 Then Exit For
            price += Cdec2(L2tod.Items(Indexrow2).SubItems(1).Text, False)
            Price_com = Math.Ceiling((price * c_top) / 100D)


            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text & _4tod, Format(total_com_ALL, _dollarFormat), L2tod.Items(Indexrow2).SubItems(0).Text.Replace(numberFormat, ""), L2tod.Items(Indexrow2).SubItems(1).Text, price, Price_com, price - Price_com, c_top, "", "", "", _
            "", "", "", "", "", "", "", "", "", "", "", "", Indexrow, total, Indexrow - total, ds1.Tables(0).Rows(0).Item("ID_user"), ds1.Tables(0).Rows(0).Item("ID_pc"), ds1.Tables(0).Rows(0).Item("name_pc"), ds1.Tables(0).Rows(0).Item("ID_group"), Format(Date.Now, _dateShort), Format(Date.Now, _timeShort), Format(total_sum, _dollarFormat), Format(total_com, _dollarFormat))

        Next Indexrow2

        c_top = dsSets.Tables(0).Rows(0).Item(_3todtop)
        Indexrow = CDec(T3tod.Text)
        total = Indexrow * c_top / 100D
        total = Math.Ceiling(total)

        ''ต่อ3ตัวโต็ด
        price = 0
        Price_com = 0
        i = 0
        ' Same 200-row block restart as the other three-digit lists.
        For Indexrow2 = 0 To L3tod.Items.Count - 1
            If L3tod.Items(Indexrow2).SubItems(1).Text = "" Then Exit For
            If CDec(L3tod.Items(Indexrow2).SubItems(1).Text) = 0 Then Exit For
            i += 1
            price += Cdec2(L3tod.Items(Indexrow2).SubItems(1).Text, False)
            Price_com = Math.Ceiling((price * c_top) / 100D)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text & _3tod, Format(total_com_ALL, _dollarFormat), L3tod.Items(Indexrow2).SubItems(0).Text.Replace(numberFormat, ""), L3tod.Items(Indexrow2).SubItems(1).Text, price, Price_com, price - Price_com, c_top, "", "", "", _
            "", "", "", "", "", "", "", "", "", "", "", "", Indexrow, total, Indexrow - total, ds1.Tables(0).Rows(0).Item("ID_user"), ds1.Tables(0).Rows(0).Item("ID_pc"), ds1.Tables(0).Rows(0).Item("name_pc"), ds1.Tables(0).Rows(0).Item("ID_group"), Format(Date.Now, _dateShort), Format(Date.Now, _timeShort), Format(total_sum, _dollarFormat), Format(total_com, _dollarFormat))
            If i = 200 Then
                i = 0
                price = 0
            End If
        Next Indexrow2

        c_top = dsSets.Tables(0).Rows(0).Item(_runuptop)
        Indexrow = CDec(TrunUp.Text)
        total = Indexrow * c_top / 100D
        total = Math.Ceiling(total)

        ''วิ่งบน
        price = 0
        Price_com = 0
        ' The run sections follow the two-digit pattern, with amount and commission accumulated
        ' over the whole list.
        For Indexrow2 = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(Indexrow2).SubItems(1).Text = "" Then Exit For
            If CDec(LrunUp.Items(Indexrow2).SubItems(1).Text) = 0 Then Exit For
            price += Cdec2(LrunUp.Items(Indexrow2).SubItems(1).Text, False)
            Price_com = Math.Ceiling((price * c_top) / 100D)

            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text & _runup, Format(total_com_ALL, _dollarFormat), LrunUp.Items(Indexrow2).SubItems(0).Text.Replace(numberFormat, ""), LrunUp.Items(Indexrow2).SubItems(1).Text, price, Price_com, price - Price_com, c_top, "", "", "", _
            "", "", "", "", "", "", "", "", "", "", "", "", Indexrow, total, Indexrow - total, ds1.Tables(0).Rows(0).Item("ID_user"), ds1.Tables(0).Rows(0).Item("ID_pc"), ds1.Tables(0).Rows(0).Item("name_pc"), ds1.Tables(0).Rows(0).Item("ID_group"), Format(Date.Now, _dateShort), Format(Date.Now, _timeShort), Format(total_sum, _dollarFormat), Format(total_com, _dollarFormat))

        Next Indexrow2

        c_top = dsSets.Tables(0).Rows(0).Item(_rundowntop)
        Indexrow = CDec(TrunDown.Text)
        total = Indexrow * c_top / 100D
        total = Math.Ceiling(total)

        ''วิ่งล่าง
        price = 0
        Price_com = 0
        For Indexrow2 = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(Indexrow2).SubItems(1).Text = "" Then Exit For
            If CDec(LrunDown.Items(Indexrow2).SubItems(1).Text) = 0 Then Exit For
            price += Cdec2(LrunDown.Items(Indexrow2).SubItems(1).Text, False)
            Price_com = Math.Ceiling((price * c_top) / 100D)
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(Label1.Text & _rundown, Format(total_com_ALL, _dollarFormat), LrunDown.Items(Indexrow2).SubItems(0).Text.Replace(numberFormat, ""), LrunDown.Items(Indexrow2).SubItems(1).Text, price, Price_com, price - Price_com, c_top, "", "", "", _
            "", "", "", "", "", "", "", "", "", "", "", "", Indexrow, total, Indexrow - total, ds1.Tables(0).Rows(0).Item("ID_user"), ds1.Tables(0).Rows(0).Item("ID_pc"), ds1.Tables(0).Rows(0).Item("name_pc"), ds1.Tables(0).Rows(0).Item("ID_group"), Format(Date.Now, _dateShort), Format(Date.Now, _timeShort), Format(total_sum, _dollarFormat), Format(total_com, _dollarFormat))

        Next Indexrow2
        ' Closes any open FrmPrint first, so the ShowDialog calls below open it afresh with the
        ' new report bound.
        FrmPrint.Close()
        ' Both branches bind the same data_local to the viewer and differ only in the report
        ' class: Report_SEND3 when ggroup is True, Report_SEND3_noG otherwise.
        If ggroup Then
            Dim ShowRpt As New Report_SEND3
            ShowRpt.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = ShowRpt
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' Only when the account row's _printbySend text equals True_lang, this prints one
            ' collated copy before the preview opens. The page range 0 to 0 means all pages.
            If dsSets.Tables(0).Rows(0).Item(_printbySend).ToString = True_lang Then ShowRpt.PrintToPrinter(1, True, 0, 0)
            ' Modal, so the routine returns only after the preview is closed.
            FrmPrint.ShowDialog()
        Else
            Dim ShowRpt As New Report_SEND3_noG
            ShowRpt.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = ShowRpt
            FrmPrint.CrystalReportViewer1.RefreshReport()
            If dsSets.Tables(0).Rows(0).Item(_printbySend).ToString = True_lang Then ShowRpt.PrintToPrinter(1, True, 0, 0)
            FrmPrint.ShowDialog()
        End If

    End Sub
End Class
