' Builds a printable sheet of bet amounts per number and shows it in a Crystal Reports viewer. The
' method reads each selected category's list view of number and amount pairs into a fixed-size
' table covering every possible number. It writes one row per number into the shared
' data_local.DataReport3 table. It then picks a report layout based on whether any three-digit
' category produced rows. The typed dataset is shared with the report, so its rows must be filled
' before the report is bound and refreshed.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ประเภทเลข selects one category, or "Run" for all of them, appended in order 2up, 3up, 2down,
    ''' 3down, 2tod, 3tod, Runup, Rundown. Snum is appended to the header label.
    ''' </summary>
    Public Sub พิมพ์ส่ง1000(ByVal ประเภทเลข As String, ByVal Snum As String)

        หารแผ่น()


        ' With an empty Snum, the header keeps only the label text and no number.
        Dim DateNum As String = "เลขที่งวด : "
        If Snum <> "" Then DateNum = "เลขที่งวด : " & Snum
        ' CLine1000 records whether any three-digit category wrote rows, which later chooses the
        ' wider report layout.
        Dim CLine As Boolean = False
        Dim CLine1000 As Boolean = False

        ' Rows from an earlier print are cleared so the report shows only this call's data.
        data_local.DataReport3.Rows.Clear()
        If ประเภทเลข = "2up" Or ประเภทเลข = "Run" Then
            Dim l2Ups As New ArrayList(), Cells As Integer


            ' Every slot starts at 0, so each number 00 to 99 gets a row even if it has no amount
            ' in the list.
            For Cells = 0 To 99 : l2Ups.Add(0) : Next


            Dim conSelect As Integer
            For conSelect = 0 To L2up.Items.Count - 1
                ' Scanning stops at the first row with a blank amount, and later rows are ignored.
                If L2up.Items(conSelect).SubItems(1).Text = "" Then Exit For
                ' Zero amounts are skipped, which leaves the slot's preset 0.
                If CDec(L2up.Items(conSelect).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                ' The number text, with any "+" removed, is used as the slot index through
                ' implicit conversion. For example, "+07" becomes "07", which converts to index 7.
                ' A later duplicate number overwrites an earlier one.
                l2Ups.Item(L2up.Items(conSelect).SubItems(0).Text.Replace("+", "")) = CDec(L2up.Items(conSelect).SubItems(1).Text)
            Next
            ' The category is printed only when its total box is nonzero. If it is zero, no rows
            ' are added, even when single amounts exist.
            If CDec(T2Up.Text) <> 0 Then

                Dim itemP As Integer
                For itemP = 0 To l2Ups.Count - 1

                    ' Each row carries the header, the zero-padded number (for example, 5 becomes
                    ' "05"), the amount with thousands separators, the fixed value "6", blank
                    ' columns, and the category total repeated on every row.
                    data_local.DataReport3.AddDataReport3Row("บาร์โค้ต : " & DateNum, Format(itemP, "00"), Format(CDec(l2Ups(itemP)), "#,##0"), "6", "", "", "", "", Format(CDec(T2Up.Text), "#,##0"))
                Next itemP
                CLine = True
            End If
        End If

        If ประเภทเลข = "3up" Or ประเภทเลข = "Run" Then
            Dim l3Ups As New ArrayList(), Cells As Integer
            ' The three-digit categories need 1000 slots, covering numbers 000 to 999.
            For Cells = 0 To 999 : l3Ups.Add(0) : Next


            Dim conSelect As Integer
            ' This loop has no blank-amount stop, so every list row is read and converted with
            ' CDec.
            For conSelect = 0 To L3up.Items.Count - 1
                If CDec(L3up.Items(conSelect).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                l3Ups.Item(L3up.Items(conSelect).SubItems(0).Text.Replace("+", "")) = CDec(L3up.Items(conSelect).SubItems(1).Text)
            Next
            ' Rows for this category are added only when its total is nonzero, and this also marks
            ' the output as needing the 1000-number layout.
            If CDec(T3Up.Text) <> 0 Then
                Dim itemP As Integer
                For itemP = 0 To l3Ups.Count - 1
                    ' The format "000" pads numbers to three digits, so 42 is printed as "042".
                    data_local.DataReport3.AddDataReport3Row("บาร์โค้ต : " & DateNum, Format(itemP, "000"), Format(CDec(l3Ups(itemP)), "#,##0"), "6", "", "", "", "", Format(CDec(T3Up.Text), "#,##0"))
                Next itemP
                CLine1000 = True
            End If
        End If

        ' The 2down section follows the same fill, skip, and total-gated output steps as 2up,
        ' using its own list and total box.
        If ประเภทเลข = "2down" Or ประเภทเลข = "Run" Then
            Dim l2downs As New ArrayList(), Cells As Integer
            For Cells = 0 To 99 : l2downs.Add(0) : Next


            Dim conSelect As Integer
            For conSelect = 0 To L2down.Items.Count - 1
                If L2down.Items(conSelect).SubItems(1).Text = "" Then Exit For
                If CDec(L2down.Items(conSelect).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                l2downs.Item(L2down.Items(conSelect).SubItems(0).Text.Replace("+", "")) = CDec(L2down.Items(conSelect).SubItems(1).Text)
            Next
            If CDec(T2Down.Text) <> 0 Then
                Dim itemP As Integer
                For itemP = 0 To l2downs.Count - 1

                    data_local.DataReport3.AddDataReport3Row("บาร์โค้ต : " & DateNum, Format(itemP, "00"), Format(CDec(l2downs(itemP)), "#,##0"), "6", "", "", "", "", Format(CDec(T2Down.Text), "#,##0"))
                Next itemP
                CLine = True
            End If
        End If

        ' The 3down section works like 3up, with 1000 slots and no blank-amount stop, and it also
        ' switches to the wide layout.
        If ประเภทเลข = "3down" Or ประเภทเลข = "Run" Then
            Dim l3downs As New ArrayList(), Cells As Integer
            For Cells = 0 To 999 : l3downs.Add(0) : Next

            Dim conSelect As Integer
            For conSelect = 0 To L3down.Items.Count - 1
                If CDec(L3down.Items(conSelect).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                l3downs.Item(L3down.Items(conSelect).SubItems(0).Text.Replace("+", "")) = CDec(L3down.Items(conSelect).SubItems(1).Text)
            Next
            If CDec(T3Down.Text) <> 0 Then
                Dim itemP As Integer
                For itemP = 0 To l3downs.Count - 1

                    data_local.DataReport3.AddDataReport3Row("บาร์โค้ต : " & DateNum, Format(itemP, "000"), Format(CDec(l3downs.Item(itemP)), "#,##0"), "6", "", "", "", "", Format(CDec(T3Down.Text), "#,##0"))
                Next itemP
                CLine1000 = True
            End If
        End If


        ' The 2tod section repeats the two-digit pattern for its own list and total.
        If ประเภทเลข = "2tod" Or ประเภทเลข = "Run" Then
            Dim L2tods As New ArrayList(), Cells As Integer
            For Cells = 0 To 99 : L2tods.Add(0) : Next

            Dim conSelect As Integer
            For conSelect = 0 To L2tod.Items.Count - 1
                If L2tod.Items(conSelect).SubItems(1).Text = "" Then Exit For
                If CDec(L2tod.Items(conSelect).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                L2tods.Item(L2tod.Items(conSelect).SubItems(0).Text.Replace("+", "")) = CDec(L2tod.Items(conSelect).SubItems(1).Text)
            Next
            If CDec(T2tod.Text) <> 0 Then
                Dim itemP As Integer
                For itemP = 0 To L2tods.Count - 1

                    data_local.DataReport3.AddDataReport3Row("บาร์โค้ต : " & DateNum, Format(itemP, "00"), Format(CDec(L2tods.Item(itemP)), "#,##0"), "6", "", "", "", "", Format(CDec(T2tod.Text), "#,##0"))
                Next itemP
                CLine = True
            End If
        End If


        ' The 3tod section repeats the three-digit pattern, and any rows it adds also switch the
        ' output to the wide layout.
        If ประเภทเลข = "3tod" Or ประเภทเลข = "Run" Then
            Dim L3tods As New ArrayList(), Cells As Integer
            For Cells = 0 To 999 : L3tods.Add(0) : Next

            Dim conSelect As Integer
            For conSelect = 0 To L3tod.Items.Count - 1
                If CDec(L3tod.Items(conSelect).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                L3tods.Item(L3tod.Items(conSelect).SubItems(0).Text.Replace("+", "")) = CDec(L3tod.Items(conSelect).SubItems(1).Text)
            Next
            If CDec(T3tod.Text) <> 0 Then
                Dim itemP As Integer
                For itemP = 0 To L3tods.Count - 1

                    data_local.DataReport3.AddDataReport3Row("บาร์โค้ต : " & DateNum, Format(itemP, "000"), Format(CDec(L3tods.Item(itemP)), "#,##0"), "6", "", "", "", "", Format(CDec(T3tod.Text), "#,##0"))
                Next itemP
                CLine1000 = True
            End If
        End If

        ' The single-digit run categories use only 10 slots, numbers 0 to 9, printed without
        ' padding.
        If ประเภทเลข = "Runup" Or ประเภทเลข = "Run" Then
            Dim Runups As New ArrayList(), Cells As Integer
            For Cells = 0 To 9 : Runups.Add(0) : Next

            Dim conSelect As Integer
            For conSelect = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(conSelect).SubItems(1).Text = "" Then Exit For
                If CDec(LrunUp.Items(conSelect).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                Runups.Item(LrunUp.Items(conSelect).SubItems(0).Text.Replace("+", "")) = CDec(LrunUp.Items(conSelect).SubItems(1).Text)
            Next
            If CDec(TrunUp.Text) <> 0 Then
                Dim itemP As Integer
                For itemP = 0 To Runups.Count - 1
                    data_local.DataReport3.AddDataReport3Row("บาร์โค้ต : " & DateNum, Format(itemP, "0"), Format(CDec(Runups.Item(itemP)), "#,##0"), "6", "", "", "", "", Format(CDec(TrunUp.Text), "#,##0"))
                Next itemP
                CLine = True
            End If
        End If

        ' Rundown behaves like Runup, using its own list and total box.
        If ประเภทเลข = "Rundown" Or ประเภทเลข = "Run" Then
            Dim Rundowns As New ArrayList(), Cells As Integer
            For Cells = 0 To 9 : Rundowns.Add(0) : Next

            Dim conSelect As Integer
            For conSelect = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(conSelect).SubItems(1).Text = "" Then Exit For
                If CDec(LrunDown.Items(conSelect).SubItems(1).Text) = 0 Then
                    Continue For
                End If
                Rundowns.Item(LrunDown.Items(conSelect).SubItems(0).Text.Replace("+", "")) = CDec(LrunDown.Items(conSelect).SubItems(1).Text)
            Next
            If CDec(TrunDown.Text) <> 0 Then
                Dim itemP As Integer
                For itemP = 0 To Rundowns.Count - 1
                    data_local.DataReport3.AddDataReport3Row("บาร์โค้ต : " & DateNum, Format(itemP, "0"), Format(CDec(Rundowns.Item(itemP)), "#,##0"), "6", "", "", "", "", Format(CDec(TrunDown.Text), "#,##0"))
                Next itemP
                CLine = True
            End If

        End If

        ' The print form is closed before it is reused, so it can be opened again as a modal
        ' dialog with the new report.
        FrmPrint.Close()

        ' If any three-digit section added rows, the whole report uses the 1000-number layout,
        ' even when two-digit rows are also present in "Run" mode. Otherwise, the 100-number
        ' layout is used.
        If CLine1000 = True Then
            Dim cr1 As New ReportSEND5_1000
            ' The report is bound to the whole local dataset, which now holds the freshly built
            ' DataReport3 rows.
            cr1.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = cr1
            FrmPrint.CrystalReportViewer1.RefreshReport()
            ' ShowDialog blocks until the viewer is closed, so this method returns only after the
            ' report window is dismissed.
            FrmPrint.ShowDialog()
        Else
            Dim cr1 As New ReportSEND5_100
            cr1.SetDataSource(data_local)
            FrmPrint.CrystalReportViewer1.ReportSource = cr1
            FrmPrint.CrystalReportViewer1.RefreshReport()
            FrmPrint.ShowDialog()
        End If

    End Sub

End Class
