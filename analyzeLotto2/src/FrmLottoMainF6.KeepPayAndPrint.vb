' Cleans numeric entry in the second grid and drives the form's print actions. When an edit ends,
' the edited cell is reduced to a number or blank, the net of columns 4 and 5 goes into column 6
' or 7, SumALL refreshes the totals, and the cursor moves one cell right, wrapping to the next
' row. That move goes through Timer1 after an edit, or happens directly on Enter. The button
' handlers pick rows of the first grid (by a filled column 7 or 8, by the selected row, or all
' rows) and pass their column-1 values to Print_INV or Print_INV2. printF6 instead fills the
' ReportF6 table of data_local from both grids plus a company header read from the database, and
' shows it in FrmPrint's Crystal Reports viewer.
Option Strict Off
Option Explicit On

Imports DevComponents.DotNetBar
Imports CrystalDecisions.Shared

Partial Public Class FrmLottoMainF6
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Runs when a cell edit in DataGridView2 ends, despite the handler name. Columns from index 3
    ''' on take numbers only, so a cell holding the Thai literal shown, or any other non-numeric
    ''' value, is blanked. The row's net is then derived from columns 4 and 5, the totals are
    ''' refreshed, and Timer1 is armed to move the cursor after this event returns.
    ''' </summary>
    Private Sub DataGridView1_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEndEdit
        If e.ColumnIndex >= 3 Then

            If CStr(DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) = "แบน" Then
                DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
            End If

            If Not IsNumeric(DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                DataGridView2.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = ""
            End If


        End If

        ' Columns 6 and 7 are recomputed only when at least one of columns 4 and 5 has text, and
        ' an empty one of the pair counts as 0. When both are empty, both result columns are
        ' cleared.
        If CStr(DataGridView2.Rows(e.RowIndex).Cells(4).Value) <> "" Or CStr(DataGridView2.Rows(e.RowIndex).Cells(5).Value) <> "" Then

            Dim tot As Decimal = 0
            Dim tot2 As Decimal = 0
            If CStr(DataGridView2.Rows(e.RowIndex).Cells(4).Value) <> "" Then tot = DataGridView2.Rows(e.RowIndex).Cells(4).Value
            If CStr(DataGridView2.Rows(e.RowIndex).Cells(5).Value) <> "" Then tot2 = DataGridView2.Rows(e.RowIndex).Cells(5).Value

            ' The positive difference goes to one result column and the other is blanked. With 4 =
            ' 100 and 5 = 30 the result is 6 = 70 and 7 empty; with 4 = 30 and 5 = 100 it is 6
            ' empty and 7 = 70. Equal values fall to the Else branch and put 0 in column 7.
            If tot - tot2 > 0 Then
                DataGridView2.Rows(e.RowIndex).Cells(6).Value = tot - tot2
                DataGridView2.Rows(e.RowIndex).Cells(7).Value = ""
            Else
                DataGridView2.Rows(e.RowIndex).Cells(6).Value = ""
                DataGridView2.Rows(e.RowIndex).Cells(7).Value = tot2 - tot

            End If

        Else
            DataGridView2.Rows(e.RowIndex).Cells(6).Value = ""
            DataGridView2.Rows(e.RowIndex).Cells(7).Value = ""
        End If

        ' The edited position is kept in the form-level rnow and cnow for Timer1_Tick. The cell
        ' move is deferred to the timer because WinForms rejects a CurrentCell change made inside
        ' CellEndEdit as a reentrant call.
        rnow = e.RowIndex
        cnow = e.ColumnIndex
        Timer1.Enabled = True

        SumALL()

    End Sub

    ''' <summary>
    ''' Fires once per edit because it disables itself first. It then moves one column right, or
    ''' from the last column to column 0 of the next row. Example: with 8 columns, cnow = 7 and rnow
    ''' = 2 move the cursor to (0, 3). On the last column of the last row the cursor stays put.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Dim cnum, rnum As Integer

        cnum = DataGridView2.ColumnCount
        rnum = DataGridView2.RowCount

        If cnow = cnum - 1 Then

            If rnow < rnum - 1 Then
                DataGridView2.CurrentCell = DataGridView2(0, rnow + 1)
            End If

        Else
            DataGridView2.CurrentCell = DataGridView2(cnow + 1, rnow)

        End If


    End Sub


    ''' <summary>
    ''' Returns keyboard focus to DataGridView2 so entry can resume.
    ''' </summary>
    Private Sub ButtonX2_Click(sender As Object, e As System.EventArgs) Handles ButtonX2.Click
        DataGridView2.Focus()
    End Sub

    Private Sub ButtonX1_Click(sender As Object, e As System.EventArgs) Handles ButtonX1.Click
        SumALL()
    End Sub

    ''' <summary>
    ''' Enter follows the same right-then-wrap rule as Timer1_Tick, and setting e.Handled stops the
    ''' grid's default move to the row below. Delete or Backspace blanks the current cell in any
    ''' column except 0 and recomputes the totals.
    ''' </summary>
    Private Sub DataGridView2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim icolumncount, rowcount As Integer
            icolumncount = DataGridView2.ColumnCount
            rowcount = DataGridView2.RowCount
            Dim cell As DataGridViewCell = DataGridView2.CurrentCell
            If cell.ColumnIndex = icolumncount - 1 Then
                If cell.RowIndex < rowcount - 1 Then
                    DataGridView2.CurrentCell = DataGridView2(0, cell.RowIndex + 1)
                End If
            Else
                DataGridView2.CurrentCell = DataGridView2(cell.ColumnIndex + 1, cell.RowIndex)
            End If
            e.Handled = True
        End If
        If (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Back) And DataGridView2.CurrentCell.ColumnIndex > 0 Then
            DataGridView2.CurrentCell.Value = ""
            SumALL()
        End If
    End Sub

    Private Sub ButtonX3_Click(sender As Object, e As System.EventArgs) Handles ButtonX3.Click
        KEEP()

    End Sub

    ''' <summary>
    ''' Collects the column-1 value of each DataGridView1 row whose column 7 has text and passes the
    ''' list to Print_INV. Nothing is printed when no row qualifies.
    ''' </summary>
    Sub KEEP()
        Dim arr As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If CStr(DataGridView1.Rows(i).Cells(7).Value) <> "" Then
                arr.Add(DataGridView1.Rows(i).Cells(1).Value)
            End If
        Next

        If arr.Count <> 0 Then
            Print_INV(arr, True, True, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same selection as KEEP; only the third Print_INV argument differs, being False.
    ''' </summary>
    Sub KEEP2()
        Dim arr As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If CStr(DataGridView1.Rows(i).Cells(7).Value) <> "" Then
                arr.Add(DataGridView1.Rows(i).Cells(1).Value)
            End If
        Next

        If arr.Count <> 0 Then
            Print_INV(arr, True, False, 0)
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as KEEP, but rows are chosen by text in column 8.
    ''' </summary>
    Sub PAY()
        Dim arr As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If CStr(DataGridView1.Rows(i).Cells(8).Value) <> "" Then
                arr.Add(DataGridView1.Rows(i).Cells(1).Value)
            End If
        Next

        If arr.Count <> 0 Then
            Print_INV(arr, True, True, 0)
        End If
    End Sub

    ''' <summary>
    ''' Narrower than PAY: a row needs text in column 8 and in at least one of columns 5 or 6. The
    ''' third Print_INV argument is False.
    ''' </summary>
    Sub PAY2()
        Dim arr As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If CStr(DataGridView1.Rows(i).Cells(8).Value) <> "" And (CStr(DataGridView1.Rows(i).Cells(5).Value) <> "" Or CStr(DataGridView1.Rows(i).Cells(6).Value) <> "") Then
                arr.Add(DataGridView1.Rows(i).Cells(1).Value)
            End If
        Next

        If arr.Count <> 0 Then
            Print_INV(arr, True, False, 0)
        End If
    End Sub

    ''' <summary>
    ''' Prints only the row of the first selected cell, whatever its column. With no selection it
    ''' returns at once, and any exception from reading the row or printing is shown in a message
    ''' box instead of propagating.
    ''' </summary>
    Sub ALLL()
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        Try


            Dim arr As New ArrayList
            arr.Add(DataGridView1.Rows(DataGridView1.SelectedCells(0).RowIndex).Cells(1).Value)

            If arr.Count <> 0 Then
                Print_INV(arr, True, True, 0)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Same as ALLL apart from the third Print_INV argument, which is False.
    ''' </summary>
    Sub ALLL2()
        If DataGridView1.SelectedCells.Count = 0 Then Exit Sub
        Try

            Dim arr As New ArrayList
            arr.Add(DataGridView1.Rows(DataGridView1.SelectedCells(0).RowIndex).Cells(1).Value)

            If arr.Count <> 0 Then
                Print_INV(arr, True, False, 0)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ButtonX4_Click(sender As Object, e As System.EventArgs) Handles ButtonX4.Click
        PAY()
    End Sub

    Private Sub ButtonX6_Click(sender As Object, e As System.EventArgs) Handles ButtonX6.Click
        ALLL()
    End Sub

    Private Sub ButtonX5_Click(sender As Object, e As System.EventArgs) Handles ButtonX5.Click
        printF6()
    End Sub

    Sub printF6()

        ' The ReportF6 table is rebuilt on each call, so rows from an earlier print never carry
        ' over. Rows are then appended in order: one per DataGridView1 row, a totals row, a blank
        ' separator row, and the non-empty DataGridView2 rows.
        data_local.ReportF6.Rows.Clear()

        Dim ds As DataSet

        ' Only the first company row flagged 'Y' is used. If none exists, the date and company
        ' header stay empty strings.
        ds = connect("SELECT*FROM inckus_tb_prasob_company_c where ck_POR_IMPORT_ID='Y'")
        Dim datec As String = ""
        Dim company As String = ""
        If ds.Tables(0).Rows.Count <> 0 Then
            ' Format reads the current culture, so the culture is th-TH only while the date is
            ' formatted, giving its month abbreviation and calendar year, and is then set to en.
            My.Application.ChangeCulture("th-TH")
            datec = Format(ds.Tables(0).Rows(0)("ck_POR_IMPORT_SHOP_DATE"), "dd/MMM/yy")
            My.Application.ChangeCulture("en")

            ' The header is the company-name label and name, then a line break, then the address
            ' label with house number, road, district, ampoe and province separated by spaces.
            company = "ชื่อผู้ส่งออก:" & ds.Tables(0).Rows(0)("ck_POR_IMPORT_NAME_THAI_COMPANY")
            company = company & vbCrLf & "ที่ตั้ง:" & ds.Tables(0).Rows(0)("ck_POR_IMPORT_COMPANY_HOURSE_NO")
            company = company & " " & ds.Tables(0).Rows(0)("ck_POR_IMPORT_COMPANY_ROAD")
            company = company & " " & ds.Tables(0).Rows(0)("ck_POR_IMPORT_COMPANY_District")
            company = company & " " & ds.Tables(0).Rows(0)("ck_POR_IMPORT_COMPANY_AMPOE")
            company = company & " " & ds.Tables(0).Rows(0)("ck_POR_IMPORT_COMPANY_PROVINCE")
        End If

        Dim DSBill As DataSet
        DSBill = connect("SELECT Invoice_No,sum(Kilo_Before) as 'Kilo_Before_tot',sum(Kilo_After) as 'Kilo_After_tot',sum(Kilo_DIFF) as 'kilo_Diff_tot'," _
                         & "sum(Price_Before) as 'price_Before_tot',sum(Price_After) as 'price_After_tot',sum(Cate_Price_Before) as 'Cate_Price_Before_tot'," _
                         & "sum(Cate_Price_After) as 'Cate_Price_After_tot',sum(Cate_Diff) as 'Cate_Diff_tot',sum(Price_Down) as 'Price_Down_tot',sum(Price_Add) as 'Price_Add_tot'" _
                         & " FROM inckus_tb_invoicekus_report_c where Invoice_Kus_Year_code='" & LottoModule.Branch_ID & "' group by Invoice_No")
        Dim kl1, kl2, kl3, kl4, pri1, pri2, pri3, pr5 As Decimal
        kl1 = 0
        kl2 = 0
        kl3 = 0
        kl4 = 0
        pri1 = 0
        pri2 = 0
        pri3 = 0
        pr5 = 0

        ' Each first-grid row is copied with a 1-based sequence number. TextBoxX7, TextBoxX8, the
        ' date and the company header are repeated on every row.
        For i As Integer = 0 To DataGridView1.Rows.Count - 1

            data_local.ReportF6.AddReportF6Row(i + 1, DataGridView1.Rows(i).Cells(1).Value, DataGridView1.Rows(i).Cells(2).Value, DataGridView1.Rows(i).Cells(3).Value,
                                               DataGridView1.Rows(i).Cells(4).Value, DataGridView1.Rows(i).Cells(5).Value,
                                                DataGridView1.Rows(i).Cells(6).Value, DataGridView1.Rows(i).Cells(7).Value, DataGridView1.Rows(i).Cells(8).Value,
                                               TextBoxX7.Text, TextBoxX8.Text, datec, company, DataGridView1.Rows(i).Cells(9).Value, DataGridView1.Rows(i).Cells(10).Value,
                                               DataGridView1.Rows(i).Cells(11).Value)

            ' Columns 4 to 11 go through cdec0 into the eight running totals, summed from the grid
            ' values rather than any formatted text.
            kl1 = kl1 + cdec0(DataGridView1.Rows(i).Cells(4).Value)
            kl2 = kl2 + cdec0(DataGridView1.Rows(i).Cells(5).Value)
            kl3 = kl3 + cdec0(DataGridView1.Rows(i).Cells(6).Value)
            kl4 = kl4 + cdec0(DataGridView1.Rows(i).Cells(7).Value)
            pri1 = pri1 + cdec0(DataGridView1.Rows(i).Cells(8).Value)
            pri2 = pri2 + cdec0(DataGridView1.Rows(i).Cells(9).Value)
            pri3 = pri3 + cdec0(DataGridView1.Rows(i).Cells(10).Value)
            pr5 = pr5 + cdec0(DataGridView1.Rows(i).Cells(11).Value)
        Next

        ' The summary row puts the Thai label in the second slot and the totals formatted as
        ' ###,###. That format adds group separators, rounds away decimals and yields empty text
        ' for 0, so 1234567.4 becomes 1,234,567.
        data_local.ReportF6.AddReportF6Row("", "รวม", "", "", Format(kl1, "###,###"), Format(kl2, "###,###"),
                                                Format(kl3, "###,###"), Format(kl4, "###,###"), Format(pri1, "###,###"),
                                               TextBoxX7.Text, TextBoxX8.Text, datec, company, Format(pri2, "###,###"), Format(pri3, "###,###"),
                                               Format(pr5, "###,###"))


        ' Separator row: every column is blank except TextBoxX8, the date and the company header;
        ' TextBoxX7 is left blank here.
        data_local.ReportF6.AddReportF6Row("", "", "", "", "", "", "", "", "",
                                               "", TextBoxX8.Text, datec, company, "", "",
                                               "")

        ' A second-grid row is skipped only when columns 1, 6 and 7 are all empty. Kept rows are
        ' numbered by grid index plus 1 and leave the second slot blank. Grid columns 1 to 7 shift
        ' one slot right, so column 1 lands in the third slot, and the last three slots stay
        ' empty.
        For i As Integer = 0 To DataGridView2.Rows.Count - 1
            If CStr(DataGridView2.Rows(i).Cells(1).Value) = "" And CStr(DataGridView2.Rows(i).Cells(6).Value) = "" And CStr(DataGridView2.Rows(i).Cells(7).Value) = "" Then

            Else
                data_local.ReportF6.AddReportF6Row((i + 1), "", DataGridView2.Rows(i).Cells(1).Value, DataGridView2.Rows(i).Cells(2).Value, DataGridView2.Rows(i).Cells(3).Value,
                                               DataGridView2.Rows(i).Cells(4).Value, DataGridView2.Rows(i).Cells(5).Value,
                                                DataGridView2.Rows(i).Cells(6).Value, DataGridView2.Rows(i).Cells(7).Value,
                                               TextBoxX7.Text, TextBoxX8.Text, datec, company, "", "",
                                               "")
            End If
        Next

        ' The shared FrmPrint instance is closed before reuse because ShowDialog fails on a form
        ' that is already visible. The new report is then bound to the whole data_local dataset
        ' and shown modally.
        FrmPrint.Close()

        Dim cryRpt As New ReportF6

        cryRpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = cryRpt
        FrmPrint.CrystalReportViewer1.RefreshReport()

        FrmPrint.ShowDialog()

    End Sub

    Private Sub ButtonX7_Click(sender As Object, e As System.EventArgs) Handles ButtonX7.Click
        KEEP2()
    End Sub

    Private Sub ButtonX8_Click(sender As Object, e As System.EventArgs) Handles ButtonX8.Click
        PAY2()
    End Sub

    Private Sub ButtonX9_Click(sender As Object, e As System.EventArgs) Handles ButtonX9.Click
        ALLL2()
    End Sub

    ''' <summary>
    ''' Sends the column-1 value of every DataGridView1 row, unfiltered, to Print_INV2.
    ''' </summary>
    Private Sub ButtonX10_Click(sender As Object, e As System.EventArgs) Handles ButtonX10.Click
        Dim arr As New ArrayList
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            arr.Add(DataGridView1.Rows(i).Cells(1).Value)
        Next

        If arr.Count <> 0 Then
            Print_INV2(arr, True, True, False, False)
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub


End Class
