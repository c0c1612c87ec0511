' Builds a print report of the numbers in one bet category. It reads the first row of two settings
' queries, then fills the shared data_local.Data_SEND_ALL table from the ListView and text box
' that belong to the chosen category. That table is then bound to a new Report_SEND2 and shown in
' FrmPrint's Crystal Reports viewer. The table is cleared on every call, so it only ever holds the
' category printed last. The autoprint flag in the second query's first row decides whether the
' report is also sent to the printer before the dialog opens.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOPSendServer_onTOP
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' ประเภทเลข selects the category and is also added to the first column of each row, for
    ''' example "top3บน".
    ''' </summary>
    Public Sub พิมพ์ต่อตัว(ByVal ประเภทเลข As String)
        ' Clearing first keeps rows from an earlier call out of this report, since data_local is
        ' shared with the report source.
        data_local.Data_SEND_ALL.Rows.Clear()

        ' Only Rows(0) of the first table of each result is read, so an empty result throws when a
        ' case indexes it.
        Dim ds As DataSet = connect(frmMenu.tb_setting4.Text)
        Dim ds_top_now As DataSet = connect(frmMenu.tb_setting30.Text)

        Dim f As Report_SEND2
        ' top is the percentage read for the category, bet is the amount in the category's text
        ' box, sum is top percent of bet rounded up, and bet - sum is the remainder.
        Dim top, sum, bet As Decimal

        ' The label must match one of the eight cases exactly; any other value leaves the table
        ' empty, yet the empty report is still built and shown.
        Select Case ประเภทเลข
            Case "2ล่าง"
                top = ds_top_now.Tables(0).Rows(0)("four_down")
                ' The text is converted to Decimal implicitly, so non-numeric text throws an
                ' InvalidCastException before any row is added.
                bet = T2Up.Text
                ' Worked example: bet 150 and top 33 give 4950 / 100 = 49.5, which is rounded up
                ' to sum 50, leaving bet - sum = 100.
                sum = Math.Ceiling((bet * top) / 100)
                For i As Integer = 0 To L2up.Items.Count - 1
                    ' The loop stops at the first blank or zero amount, so later rows are left out
                    ' even if their amounts are nonzero.
                    If L2up.Items(i).SubItems(1).Text = "" Then Exit For
                    If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then Exit For
                    ' Each row holds the number with "xx" removed, its list amount, bet, sum,
                    ' remainder and top, then blank columns, the four number_gamble values and the
                    ' date and time. Date.Now is read separately for each row.
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("top" & ประเภทเลข, "", L2up.Items(i).SubItems(0).Text.Replace("xx", ""), L2up.Items(i).SubItems(1).Text, (bet), (sum), bet - sum, top, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("number_gamble"), ds.Tables(0).Rows(0)("number_gamble2"), ds.Tables(0).Rows(0)("number_gamble3"), ds.Tables(0).Rows(0)("number_gamble4"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), "", "")
                Next
            Case "3บน"
                top = ds_top_now.Tables(0).Rows(0)("three_up")
                bet = T3Up.Text
                sum = Math.Ceiling((bet * top) / 100)
                For i As Integer = 0 To L3up.Items.Count - 1
                    ' In this list the amount text goes straight to CDec, with no blank-text check
                    ' before it.
                    If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then Exit For
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("top" & ประเภทเลข, "", L3up.Items(i).SubItems(0).Text.Replace("xx", ""), L3up.Items(i).SubItems(1).Text, (bet), (sum), bet - sum, top, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("number_gamble"), ds.Tables(0).Rows(0)("number_gamble2"), ds.Tables(0).Rows(0)("number_gamble3"), ds.Tables(0).Rows(0)("number_gamble4"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), "", "")
                Next
            Case "2บน"
                top = ds_top_now.Tables(0).Rows(0)("two_up")
                bet = T2Down.Text
                sum = Math.Ceiling((bet * top) / 100)
                For i As Integer = 0 To L2down.Items.Count - 1
                    If L2down.Items(i).SubItems(1).Text = "" Then Exit For
                    If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then Exit For
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("top" & ประเภทเลข, "", L2down.Items(i).SubItems(0).Text.Replace("xx", ""), L2down.Items(i).SubItems(1).Text, (bet), (sum), bet - sum, top, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("number_gamble"), ds.Tables(0).Rows(0)("number_gamble2"), ds.Tables(0).Rows(0)("number_gamble3"), ds.Tables(0).Rows(0)("number_gamble4"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), "", "")
                Next
            Case "3โต๊ด"
                ' The remaining cases repeat the same steps, each with its own settings column,
                ' text box and ListView.
                top = ds_top_now.Tables(0).Rows(0)("three_tod")
                bet = T3Down.Text
                sum = Math.Ceiling((bet * top) / 100)
                For i As Integer = 0 To L3down.Items.Count - 1
                    If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then Exit For
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("top" & ประเภทเลข, "", L3down.Items(i).SubItems(0).Text.Replace("xx", ""), L3down.Items(i).SubItems(1).Text, (bet), (sum), bet - sum, top, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("number_gamble"), ds.Tables(0).Rows(0)("number_gamble2"), ds.Tables(0).Rows(0)("number_gamble3"), ds.Tables(0).Rows(0)("number_gamble4"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), "", "")
                Next
            Case "2โต๊ด"
                top = ds_top_now.Tables(0).Rows(0)("two_tod")
                bet = T2tod.Text
                sum = Math.Ceiling((bet * top) / 100)
                For i As Integer = 0 To L2tod.Items.Count - 1
                    If L2tod.Items(i).SubItems(1).Text = "" Then Exit For
                    If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then Exit For
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("top" & ประเภทเลข, "", L2tod.Items(i).SubItems(0).Text.Replace("xx", ""), L2tod.Items(i).SubItems(1).Text, (bet), (sum), bet - sum, top, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("number_gamble"), ds.Tables(0).Rows(0)("number_gamble2"), ds.Tables(0).Rows(0)("number_gamble3"), ds.Tables(0).Rows(0)("number_gamble4"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), "", "")
                Next
            Case "3ตัว"
                top = ds_top_now.Tables(0).Rows(0)("three_top")
                bet = T3tod.Text
                sum = Math.Ceiling((bet * top) / 100)
                For i As Integer = 0 To L3tod.Items.Count - 1
                    ' A zero amount ends the loop here as well, so only the rows before it reach
                    ' the report.
                    If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then Exit For
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("top" & ประเภทเลข, "", L3tod.Items(i).SubItems(0).Text.Replace("xx", ""), L3tod.Items(i).SubItems(1).Text, (bet), (sum), bet - sum, top, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("number_gamble"), ds.Tables(0).Rows(0)("number_gamble2"), ds.Tables(0).Rows(0)("number_gamble3"), ds.Tables(0).Rows(0)("number_gamble4"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), "", "")
                Next
            Case "วิ่งบน"
                top = ds_top_now.Tables(0).Rows(0)("run_up")
                bet = TrunUp.Text
                sum = Math.Ceiling((bet * top) / 100)
                For i As Integer = 0 To LrunUp.Items.Count - 1
                    If LrunUp.Items(i).SubItems(1).Text = "" Then Exit For
                    If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then Exit For
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("top" & ประเภทเลข, "", LrunUp.Items(i).SubItems(0).Text.Replace("xx", ""), LrunUp.Items(i).SubItems(1).Text, (bet), (sum), bet - sum, top, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("number_gamble"), ds.Tables(0).Rows(0)("number_gamble2"), ds.Tables(0).Rows(0)("number_gamble3"), ds.Tables(0).Rows(0)("number_gamble4"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), "", "")
                Next
            Case "วิ่งล่าง"
                top = ds_top_now.Tables(0).Rows(0)("run_down")
                bet = TrunDown.Text
                sum = Math.Ceiling((bet * top) / 100)
                For i As Integer = 0 To LrunDown.Items.Count - 1
                    If LrunDown.Items(i).SubItems(1).Text = "" Then Exit For
                    If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then Exit For
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("top" & ประเภทเลข, "", LrunDown.Items(i).SubItems(0).Text.Replace("xx", ""), LrunDown.Items(i).SubItems(1).Text, (bet), (sum), bet - sum, top, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ds.Tables(0).Rows(0)("number_gamble"), ds.Tables(0).Rows(0)("number_gamble2"), ds.Tables(0).Rows(0)("number_gamble3"), ds.Tables(0).Rows(0)("number_gamble4"), Format(Date.Now, "dd/MM/yyyy"), Format(Date.Now, "HH:mm:ss"), "", "")
                Next
        End Select

        ' The viewer form is closed before a new report source is assigned, so the dialog can be
        ' shown again below.
        FrmPrint.Close()

        f = New Report_SEND2
        ' The whole data_local DataSet is bound, so the report sees the rows just filled in
        ' Data_SEND_ALL.
        f.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = f
        FrmPrint.CrystalReportViewer1.RefreshReport()

        ' The value is compared as text, so only the exact lowercase string "yes" turns on
        ' automatic printing.
        If ds_top_now.Tables(0).Rows(0)("autoprint").ToString = "yes" Then
            ' Prints one collated copy, and start and end pages of 0 send all pages.
            f.PrintToPrinter(1, True, 0, 0)
        End If
        ' The dialog is modal, so this method returns only after the user closes the preview.
        FrmPrint.ShowDialog()
    End Sub

End Class
