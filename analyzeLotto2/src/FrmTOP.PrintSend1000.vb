' Builds a printable sheet of amounts per number and shows it in a Crystal Reports viewer. For
' each category selected by ประเภทเลข, it expands the sparse rows of one ListView into a dense
' list covering every number in that category's range (10, 100 or 1000 slots). It then appends
' every slot to data_local.DataReport3, but only when that category's total textbox is non-zero.
' The table is cleared first, so only this call's rows reach the report, and the report class used
' depends on whether any three-digit category added rows.
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' ประเภทเลข picks one category block, and "ทั้งหมด" matches every block, so all categories are
    ''' appended in the order written. Snum becomes the first column of every row. A non-numeric
    ''' amount, number or total text makes CDec or CInt throw before anything is shown.
    ''' </summary>
    Sub พิมพ์ส่ง1000(ByVal ประเภทเลข As String, ByVal Snum As String)
        Dim checknum As Boolean = False
        Dim is1000 As Boolean = False
        Dim section As String = ""
        If CheckBox1.Checked Then
            section = ""
        End If


        ' Cleared once here and never between blocks, so with "ทั้งหมด" all categories share one
        ' table and the report receives them concatenated.
        data_local.DataReport3.Rows.Clear()
        If (ประเภทเลข = "2ตัว" Or ประเภทเลข = "ทั้งหมด") Then
            ' Pre-filling 100 zeros lets the number text be used directly as an index, and numbers
            ' with no entry still print with an amount of 0.
            Dim arr_send2up As New ArrayList
            For j As Integer = 0 To 99
                arr_send2up.Add(0)
            Next
            For i As Integer = 0 To L2up.Items.Count - 1
                ' Rows are read only up to the first blank amount, so any rows after a blank one
                ' are ignored.
                If L2up.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                ' A zero amount is skipped, which leaves that slot at the 0 it was pre-filled
                ' with.
                If CDec(L2up.Items(i).SubItems(1).Text) = 0 Then

                Else
                    ' Dots are stripped before parsing, so "1.5" maps to slot 15. A number above
                    ' 99 throws here. If a number appears twice, the later row overwrites the
                    ' earlier one.
                    arr_send2up(CInt(L2up.Items(i).SubItems(0).Text.Replace(".", ""))) = CDec(L2up.Items(i).SubItems(1).Text)

                End If
            Next
            ' A zero total suppresses the whole category, even if individual rows have amounts.
            If CDec(T2Up.Text) <> 0 Then
                For i As Integer = 0 To arr_send2up.Count - 1
                    ' Each slot becomes one row: the index padded to two digits (5 gives "05"),
                    ' the amount with thousands separators (1500 gives "1,500"), five empty
                    ' columns, and the category total repeated on every row.
                    data_local.DataReport3.AddDataReport3Row(Snum & section, Format(i, "00"), Format(CDec(arr_send2up(i)), "#,##0"), "", "", "", "", "", Format(CDec(T2Up.Text), "#,##0"))
                Next
                checknum = True
            End If
        End If

        If (ประเภทเลข = "3ตัว" Or ประเภทเลข = "ทั้งหมด") Then
            Dim arr_send3up As New ArrayList
            ' Three-digit categories use 1000 slots, which are indexed 0 to 999 and printed with
            ' "000" padding.
            For j As Integer = 0 To 999
                arr_send3up.Add(0)
            Next

            For i As Integer = 0 To L3up.Items.Count - 1
                If L3up.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L3up.Items(i).SubItems(1).Text) = 0 Then

                Else
                    ' As in the two-digit case, "1.23" becomes index 123. Any value at or above
                    ' 1000 throws.
                    arr_send3up(CInt(L3up.Items(i).SubItems(0).Text.Replace(".", ""))) = CDec(L3up.Items(i).SubItems(1).Text)

                End If
            Next
            If CDec(T3Up.Text) <> 0 Then
                For i As Integer = 0 To arr_send3up.Count - 1
                    data_local.DataReport3.AddDataReport3Row(Snum & section, Format(i, "000"), Format(CDec(arr_send3up(i)), "#,##0"), "", "", "", "", "", Format(CDec(T3Up.Text), "#,##0"))
                Next
                ' Once set, this flag makes the method render with ReportSEND5_1000 instead of
                ' ReportSEND5_100.
                is1000 = True
            End If
        End If

        ' This block is selected by "2โต๊ด" but reads L2down and T2Down.
        If (ประเภทเลข = "2โต๊ด" Or ประเภทเลข = "ทั้งหมด") Then
            Dim arr_send2up As New ArrayList
            For j As Integer = 0 To 99
                arr_send2up.Add(0)
            Next
            For i As Integer = 0 To L2down.Items.Count - 1
                If L2down.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L2down.Items(i).SubItems(1).Text) = 0 Then

                Else
                    arr_send2up(CInt(L2down.Items(i).SubItems(0).Text.Replace(".", ""))) = CDec(L2down.Items(i).SubItems(1).Text)


                End If
            Next
            If CDec(T2Down.Text) <> 0 Then
                For i As Integer = 0 To arr_send2up.Count - 1
                    data_local.DataReport3.AddDataReport3Row(Snum & section, Format(i, "00"), Format(CDec(arr_send2up(i)), "#,##0"), "", "", "", "", "", Format(CDec(T2Down.Text), "#,##0"))
                Next
                checknum = True
            End If
        End If

        If (ประเภทเลข = "3โต๊ด" Or ประเภทเลข = "ทั้งหมด") Then
            Dim arr_send3up As New ArrayList
            For j As Integer = 0 To 999
                arr_send3up.Add(0)
            Next

            For i As Integer = 0 To L3down.Items.Count - 1
                If L3down.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L3down.Items(i).SubItems(1).Text) = 0 Then

                Else
                    arr_send3up(CInt(L3down.Items(i).SubItems(0).Text.Replace(".", ""))) = CDec(L3down.Items(i).SubItems(1).Text)
                End If
            Next
            If CDec(T3Down.Text) <> 0 Then
                For i As Integer = 0 To arr_send3up.Count - 1
                    data_local.DataReport3.AddDataReport3Row(Snum & section, Format(i, "000"), Format(CDec(arr_send3up(i)), "#,##0"), "", "", "", "", "", Format(CDec(T3Down.Text), "#,##0"))
                Next
                ' Any of the three-digit blocks sets this, so with "ทั้งหมด" one non-zero
                ' three-digit total is enough to switch the layout.
                is1000 = True
            End If
        End If

        ' This block is selected by "2ตัวบน" but reads L2tod and T2tod.
        If (ประเภทเลข = "2ตัวบน" Or ประเภทเลข = "ทั้งหมด") Then
            Dim arr_send2up As New ArrayList
            For j As Integer = 0 To 99
                arr_send2up.Add(0)
            Next
            For i As Integer = 0 To L2tod.Items.Count - 1
                If L2tod.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L2tod.Items(i).SubItems(1).Text) = 0 Then

                Else
                    arr_send2up(CInt(L2tod.Items(i).SubItems(0).Text.Replace(".", ""))) = CDec(L2tod.Items(i).SubItems(1).Text)

                End If
            Next
            If CDec(T2tod.Text) <> 0 Then
                For i As Integer = 0 To arr_send2up.Count - 1
                    data_local.DataReport3.AddDataReport3Row(Snum & section, Format(i, "00"), Format(CDec(arr_send2up(i)), "#,##0"), "", "", "", "", "", Format(CDec(T2tod.Text), "#,##0"))
                Next
                checknum = True
            End If
        End If

        If (ประเภทเลข = "3ตัวโต๊ด" Or ประเภทเลข = "ทั้งหมด") Then
            Dim arr_send3up As New ArrayList
            For j As Integer = 0 To 999
                arr_send3up.Add(0)
            Next


            For i As Integer = 0 To L3tod.Items.Count - 1
                If L3tod.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(L3tod.Items(i).SubItems(1).Text) = 0 Then

                Else
                    arr_send3up(CInt(L3tod.Items(i).SubItems(0).Text.Replace(".", ""))) = CDec(L3tod.Items(i).SubItems(1).Text)


                End If
            Next
            If CDec(T3tod.Text) <> 0 Then
                For i As Integer = 0 To arr_send3up.Count - 1
                    data_local.DataReport3.AddDataReport3Row(Snum & section, Format(i, "000"), Format(CDec(arr_send3up(i)), "#,##0"), "", "", "", "", "", Format(CDec(T3tod.Text), "#,##0"))
                Next
                is1000 = True
            End If
        End If

        ' The running categories use only 10 slots, indexed 0 to 9 and printed without padding.
        If (ประเภทเลข = "วิ่งบน" Or ประเภทเลข = "ทั้งหมด") Then
            Dim arr_send2up As New ArrayList
            For j As Integer = 0 To 9
                arr_send2up.Add(0)
            Next
            For i As Integer = 0 To LrunUp.Items.Count - 1
                If LrunUp.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(LrunUp.Items(i).SubItems(1).Text) = 0 Then

                Else
                    arr_send2up(CInt(LrunUp.Items(i).SubItems(0).Text.Replace(".", ""))) = CDec(LrunUp.Items(i).SubItems(1).Text)

                End If
            Next
            If CDec(TrunUp.Text) <> 0 Then
                For i As Integer = 0 To arr_send2up.Count - 1
                    ' With "0" formatting, index 7 prints as "7".
                    data_local.DataReport3.AddDataReport3Row(Snum & section, Format(i, "0"), Format(CDec(arr_send2up(i)), "#,##0"), "", "", "", "", "", Format(CDec(TrunUp.Text), "#,##0"))
                Next
                checknum = True
            End If
        End If

        If (ประเภทเลข = "วิ่งล่าง" Or ประเภทเลข = "ทั้งหมด") Then
            Dim arr_send2up As New ArrayList
            For j As Integer = 0 To 9
                arr_send2up.Add(0)
            Next
            For i As Integer = 0 To LrunDown.Items.Count - 1
                If LrunDown.Items(i).SubItems(1).Text = "" Then
                    Exit For
                End If
                If CDec(LrunDown.Items(i).SubItems(1).Text) = 0 Then

                Else
                    arr_send2up(CInt(LrunDown.Items(i).SubItems(0).Text.Replace(".", ""))) = CDec(LrunDown.Items(i).SubItems(1).Text)

                End If
            Next
            If CDec(TrunDown.Text) <> 0 Then
                For i As Integer = 0 To arr_send2up.Count - 1
                    data_local.DataReport3.AddDataReport3Row(Snum & section, Format(i, "0"), Format(CDec(arr_send2up(i)), "#,##0"), "", "", "", "", "", Format(CDec(TrunDown.Text), "#,##0"))
                Next
                checknum = True
            End If
        End If

        ' Closing the default instance disposes it, and My.Forms creates a new FrmPrint on the
        ' next access, so the viewer below belongs to a fresh form.
        My.Forms.FrmPrint.Close()

        ' The choice is made after all blocks have run, so a report always uses one layout for
        ' every category in the table, including the two-digit ones.
        If is1000 Then
            Dim report As New ReportSEND5_1000
            report.SetDataSource(data_local)
            My.Forms.FrmPrint.CrystalReportViewer1.ReportSource = report
            My.Forms.FrmPrint.CrystalReportViewer1.RefreshReport()
            ' ShowDialog blocks until the print form is closed. The method then exits, and the
            ' rows stay in data_local until the next call clears them.
            My.Forms.FrmPrint.ShowDialog()
            Exit Sub
        Else
            Dim report As New ReportSEND5_100
            report.SetDataSource(data_local)
            My.Forms.FrmPrint.CrystalReportViewer1.ReportSource = report
            My.Forms.FrmPrint.CrystalReportViewer1.RefreshReport()
            My.Forms.FrmPrint.ShowDialog()
            Exit Sub
        End If


    End Sub

End Class
