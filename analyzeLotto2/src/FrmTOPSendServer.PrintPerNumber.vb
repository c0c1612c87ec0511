' Builds and prints a per-number report for one bet type. The method fills the local Data_SEND_ALL
' table from one list view, using the rate from the first row of the refer table and the shop
' details from base_settings. It then binds the report to that table and shows it in FrmPrint once
' for each part chosen in Formถามส่งออก.Comboแบ่งยอด. หารแผ่น runs first, and the table is cleared
' before any rows are added.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The argument is matched exactly against eight labels. Each label picks its own rate column,
    ''' total text box and list view. Any other value adds no rows, but the report is still shown
    ''' with an empty table.
    ''' </summary>
    Public Sub พิมพ์ต่อตัว(ByVal ประเภทเลข As String)
        หารแผ่น()

        ' Clearing first keeps rows from an earlier call out of this report, because every branch
        ' only appends.
        data_local.Data_SEND_ALL.Rows.Clear()

        ' Both queries are read through Rows(0) below, so each must return at least one row or the
        ' method throws.
        Dim data_setting As DataSet = connect("select * from base_settings ")
        Dim data_refer As DataSet = connect("select * from refer limit 1")

        ' These hold the chosen rate, the total read from the text box, and the rounded-up share
        ' at that rate. Every row written in a call repeats the same three values.
        Dim เบี้ยบน As Decimal = 0
        Dim ยอดซื้อ As Decimal = 0
        Dim ยอดรับ As Decimal = 0

        ' The total text is converted to Decimal implicitly, so non-numeric text in the box
        ' throws. Example: a total of 1250 at rate 25 gives 1250*25/100 = 312.5, rounded up to
        ' 313, and 1250-313 = 937 goes into the next column.
        If ประเภทเลข = "2บน" Then

            เบี้ยบน = data_refer.Tables(0).Rows(0)("rateDown")
            ยอดซื้อ = T2Up.Text
            ยอดรับ = Math.Ceiling((ยอดซื้อ * เบี้ยบน) / 100)

            For index As Integer = 0 To L2up.Items.Count - 1
                ' Rows with an empty or zero amount in column 1 are left out of the report.
                If L2up.Items(index).SubItems(1).Text = "" Then

                ElseIf CDec(L2up.Items(index).SubItems(1).Text) = 0 Then

                Else
                    ' The number is column 0 with double spaces removed, so "1  2" becomes "12"
                    ' but a single space stays. The blank strings fill unused columns of the row.
                    ' The shop name, code, address and phone come from the first settings row, and
                    ' the date and time are stamped separately per row.
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เภท " & ประเภทเลข, "", L2up.Items(index).SubItems(0).Text.Replace("  ", ""), L2up.Items(index).SubItems(1).Text, ยอดซื้อ, ยอดรับ, ยอดซื้อ - ยอดรับ, เบี้ยบน, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", data_setting.Tables(0).Rows(0)("name"), data_setting.Tables(0).Rows(0)("code"), data_setting.Tables(0).Rows(0)("address"), data_setting.Tables(0).Rows(0)("phone"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), "", "")
                End If
            Next

        ElseIf ประเภทเลข = "3บน" Then

            เบี้ยบน = data_refer.Tables(0).Rows(0)("rate")
            ยอดซื้อ = T3Up.Text
            ยอดรับ = Math.Ceiling((ยอดซื้อ * เบี้ยบน) / 100)

            ' In this branch the amount text goes straight to CDec with no separate empty check
            ' before it.
            For index As Integer = 0 To L3up.Items.Count - 1

                If CDec(L3up.Items(index).SubItems(1).Text) = 0 Then

                Else
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เภท " & ประเภทเลข, "", L3up.Items(index).SubItems(0).Text.Replace("  ", ""), L3up.Items(index).SubItems(1).Text, ยอดซื้อ, ยอดรับ, ยอดซื้อ - ยอดรับ, เบี้ยบน, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", data_setting.Tables(0).Rows(0)("name"), data_setting.Tables(0).Rows(0)("code"), data_setting.Tables(0).Rows(0)("address"), data_setting.Tables(0).Rows(0)("phone"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), "", "")
                End If

            Next

        ElseIf ประเภทเลข = "2ล่าง" Then

            เบี้ยบน = data_refer.Tables(0).Rows(0)("rateDown2")
            ยอดซื้อ = T2Down.Text
            ยอดรับ = Math.Ceiling((ยอดซื้อ * เบี้ยบน) / 100)

            For index As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(index).SubItems(1).Text = "" Then

                ElseIf CDec(L2down.Items(index).SubItems(1).Text) = 0 Then

                Else
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เภท " & ประเภทเลข, "", L2down.Items(index).SubItems(0).Text.Replace("  ", ""), L2down.Items(index).SubItems(1).Text, ยอดซื้อ, ยอดรับ, ยอดซื้อ - ยอดรับ, เบี้ยบน, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", data_setting.Tables(0).Rows(0)("name"), data_setting.Tables(0).Rows(0)("code"), data_setting.Tables(0).Rows(0)("address"), data_setting.Tables(0).Rows(0)("phone"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), "", "")
                End If
            Next

        ElseIf ประเภทเลข = "3ล่าง" Then

            เบี้ยบน = data_refer.Tables(0).Rows(0)("rateDown3")
            ยอดซื้อ = T3Down.Text
            ยอดรับ = Math.Ceiling((ยอดซื้อ * เบี้ยบน) / 100)

            For index As Integer = 0 To L3down.Items.Count - 1

                If CDec(L3down.Items(index).SubItems(1).Text) = 0 Then

                Else
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เภท " & ประเภทเลข, "", L3down.Items(index).SubItems(0).Text.Replace("  ", ""), L3down.Items(index).SubItems(1).Text, ยอดซื้อ, ยอดรับ, ยอดซื้อ - ยอดรับ, เบี้ยบน, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", data_setting.Tables(0).Rows(0)("name"), data_setting.Tables(0).Rows(0)("code"), data_setting.Tables(0).Rows(0)("address"), data_setting.Tables(0).Rows(0)("phone"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), "", "")
                End If

            Next

        ElseIf ประเภทเลข = "2โต๊ด" Then

            เบี้ยบน = data_refer.Tables(0).Rows(0)("toteDown2")
            ยอดซื้อ = T2tod.Text
            ยอดรับ = Math.Ceiling((ยอดซื้อ * เบี้ยบน) / 100)

            For index As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(index).SubItems(1).Text = "" Then

                ElseIf CDec(L2tod.Items(index).SubItems(1).Text) = 0 Then

                Else
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เภท " & ประเภทเลข, "", L2tod.Items(index).SubItems(0).Text.Replace("  ", ""), L2tod.Items(index).SubItems(1).Text, ยอดซื้อ, ยอดรับ, ยอดซื้อ - ยอดรับ, เบี้ยบน, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", data_setting.Tables(0).Rows(0)("name"), data_setting.Tables(0).Rows(0)("code"), data_setting.Tables(0).Rows(0)("address"), data_setting.Tables(0).Rows(0)("phone"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), "", "")
                End If
            Next
        ElseIf ประเภทเลข = "3โต๊ด" Then

            เบี้ยบน = data_refer.Tables(0).Rows(0)("toteDown3")
            ยอดซื้อ = T3tod.Text
            ยอดรับ = Math.Ceiling((ยอดซื้อ * เบี้ยบน) / 100)

            For index As Integer = 0 To L3tod.Items.Count - 1

                If CDec(L3tod.Items(index).SubItems(1).Text) = 0 Then

                Else
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เภท " & ประเภทเลข, "", L3tod.Items(index).SubItems(0).Text.Replace("  ", ""), L3tod.Items(index).SubItems(1).Text, ยอดซื้อ, ยอดรับ, ยอดซื้อ - ยอดรับ, เบี้ยบน, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", data_setting.Tables(0).Rows(0)("name"), data_setting.Tables(0).Rows(0)("code"), data_setting.Tables(0).Rows(0)("address"), data_setting.Tables(0).Rows(0)("phone"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), "", "")
                End If

            Next

        ElseIf ประเภทเลข = "วิ่งบน" Then

            เบี้ยบน = data_refer.Tables(0).Rows(0)("row")
            ยอดซื้อ = TrunUp.Text
            ยอดรับ = Math.Ceiling((ยอดซื้อ * เบี้ยบน) / 100)

            For index As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(index).SubItems(1).Text = "" Then

                ElseIf CDec(LrunUp.Items(index).SubItems(1).Text) = 0 Then

                Else
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เภท " & ประเภทเลข, "", LrunUp.Items(index).SubItems(0).Text.Replace("  ", ""), LrunUp.Items(index).SubItems(1).Text, ยอดซื้อ, ยอดรับ, ยอดซื้อ - ยอดรับ, เบี้ยบน, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", data_setting.Tables(0).Rows(0)("name"), data_setting.Tables(0).Rows(0)("code"), data_setting.Tables(0).Rows(0)("address"), data_setting.Tables(0).Rows(0)("phone"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), "", "")
                End If
            Next

        ElseIf ประเภทเลข = "วิ่งล่าง" Then

            เบี้ยบน = data_refer.Tables(0).Rows(0)("row2")
            ยอดซื้อ = TrunDown.Text
            ยอดรับ = Math.Ceiling((ยอดซื้อ * เบี้ยบน) / 100)

            For index As Integer = 0 To LrunDown.Items.Count - 1

                If LrunDown.Items(index).SubItems(1).Text = "" Then

                ElseIf CDec(LrunDown.Items(index).SubItems(1).Text) = 0 Then

                Else
                    data_local.Data_SEND_ALL.AddData_SEND_ALLRow("เภท " & ประเภทเลข, "", LrunDown.Items(index).SubItems(0).Text.Replace("  ", ""), LrunDown.Items(index).SubItems(1).Text, ยอดซื้อ, ยอดรับ, ยอดซื้อ - ยอดรับ, เบี้ยบน, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", data_setting.Tables(0).Rows(0)("name"), data_setting.Tables(0).Rows(0)("code"), data_setting.Tables(0).Rows(0)("address"), data_setting.Tables(0).Rows(0)("phone"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), "", "")
                End If

            Next

        End If

        ' The form is closed first because ShowDialog cannot be called on a form that is already
        ' visible.
        FrmPrint.Close()
        Dim num As Integer = 1
        ' The combo text is converted again on every pass. A value of 0 or less skips the loop, so
        ' nothing is shown.
        While num <= CInt(Formถามส่งออก.Comboแบ่งยอด.Text)
            ' When the count is above 1, a notice shows which pass is running, for example 2 of 3,
            ' before each showing.
            If CInt(Formถามส่งออก.Comboแบ่งยอด.Text) <> 1 Then
                MessageBox.Show("พิมพ์ทั้งหมด " & num & " จาก " & CInt(Formถามส่งออก.Comboแบ่งยอด.Text), "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            ' A new report object is bound on each pass to the same data_local. Every pass
            ' therefore shows identical rows, since nothing in the loop changes the table.
            Dim rptการฝากแทง As New Report_SEND2
            rptการฝากแทง.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = rptการฝากแทง
            FrmPrint.CrystalReportViewer1.RefreshReport()

            ' Printing happens only when the refer autoprint text equals "จริง". It prints one
            ' collated copy, and the page arguments 0, 0 mean all pages.
            If data_refer.Tables(0).Rows(0)("autoprint").ToString = "จริง" Then rptการฝากแทง.PrintToPrinter(1, True, 0, 0)


            ' The modal showing blocks until the user closes the form, so passes run one after
            ' another.
            FrmPrint.ShowDialog()
            num += 1
        End While


    End Sub


End Class
