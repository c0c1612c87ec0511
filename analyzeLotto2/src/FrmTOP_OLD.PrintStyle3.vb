' Builds a printable report from the form's eight number-and-amount lists and shows it in a
' Crystal Reports viewer. It first rebuilds a fixed table of every 1-, 2- and 3-digit number. It
' then feeds each list row into that table through AddNum, and turns each filled entry into a
' DataReport3 row that carries running totals. The rows are padded to a whole number of report
' pages before ReportCut3 is bound to data_local and shown modally. Num and data_local.DataReport3
' are form-level state that this method empties at its start.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar

Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "พิมพ์แบบ3และ4"

    Public Sub พิมพ์แบบ3(ByVal Snum As String)

        ' Clearing first stops repeated prints from stacking rows on top of an earlier run's rows.
        data_local.DataReport3.Rows.Clear()

        Dim ii As Integer
        Dim strหวย As String = ประกาศ.หวย2 & COMMNOO
        ' Num is refilled in ascending order: "0" to "9", then "00" to "99", then "000" to "999".
        ' That makes 1110 entries, each with slots 1 to 3 empty, and this order becomes the
        ' report's row order.
        Num.Clear()

        For ii = 0 To 9
            Dim strnum() As String = {CStr(ii), "", "", ""}
            Num.Add(strnum)
        Next

        For ii = 0 To 99
            Dim strnum() As String = {Format(ii, "00"), "", "", ""}
            Num.Add(strnum)
        Next

        For ii = 0 To 999
            Dim strnum() As String = {Format(ii, "000"), "", "", ""}
            Num.Add(strnum)
        Next

        Dim r As Integer
        For r = 0 To L2up.Items.Count - 1
            If L2up.Items(r).SubItems(1).Text = "" Or L2up.Items(r).SubItems(1).Text = "" Then
            Else
                ' Rows with an empty amount are skipped, and the ") " marker is stripped from the
                ' number column first. The third argument groups the lists: the up lists and
                ' LrunUp pass 12306, the down lists and LrunDown pass 12314, and the tod lists
                ' pass 7286.
                AddNum(L2up.Items(r).SubItems(0).Text.Replace(") ", ""), CDec(L2up.Items(r).SubItems(1).Text), 12306)
            End If
        Next

        For r = 0 To L3up.Items.Count - 1
            If L3up.Items(r).SubItems(1).Text = "" Or L3up.Items(r).SubItems(1).Text = "" Then
            Else
                AddNum(L3up.Items(r).SubItems(0).Text.Replace(") ", ""), CDec(L3up.Items(r).SubItems(1).Text), 12306)
            End If
        Next

        For r = 0 To L2down.Items.Count - 1
            If L2down.Items(r).SubItems(1).Text = "" Or L2down.Items(r).SubItems(1).Text = "" Then
            Else
                AddNum(L2down.Items(r).SubItems(0).Text.Replace(") ", ""), CDec(L2down.Items(r).SubItems(1).Text), 12314)
            End If
        Next

        For r = 0 To L3down.Items.Count - 1
            If L3down.Items(r).SubItems(1).Text = "" Or L3down.Items(r).SubItems(1).Text = "" Then
            Else
                AddNum(L3down.Items(r).SubItems(0).Text.Replace(") ", ""), CDec(L3down.Items(r).SubItems(1).Text), 12314)
            End If
        Next

        For r = 0 To L2tod.Items.Count - 1
            If L2tod.Items(r).SubItems(1).Text = "" Or L2tod.Items(r).SubItems(1).Text = "" Then
            Else
                AddNum(L2tod.Items(r).SubItems(0).Text.Replace(") ", ""), CDec(L2tod.Items(r).SubItems(1).Text), 7286)
            End If
        Next

        For r = 0 To L3tod.Items.Count - 1
            If L3tod.Items(r).SubItems(1).Text = "" Or L3tod.Items(r).SubItems(1).Text = "" Then
            Else
                AddNum(L3tod.Items(r).SubItems(0).Text.Replace(") ", ""), CDec(L3tod.Items(r).SubItems(1).Text), 7286)
            End If
        Next

        For r = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(r).SubItems(1).Text = "" Or LrunUp.Items(r).SubItems(1).Text = "" Then
            Else
                AddNum(LrunUp.Items(r).SubItems(0).Text.Replace(") ", ""), CDec(LrunUp.Items(r).SubItems(1).Text), 12306)
            End If
        Next

        For r = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(r).SubItems(1).Text = "" Or LrunDown.Items(r).SubItems(1).Text = "" Then
            Else
                AddNum(LrunDown.Items(r).SubItems(0).Text.Replace(") ", ""), CDec(LrunDown.Items(r).SubItems(1).Text), 12314)
            End If
        Next

        Dim Num3 As String = ""
        Dim Num2_up As String = ""
        Dim Num2_down As String = ""
        Dim Num2_totod As String = ""
        Dim Num3_totod As String = ""
        Dim Gnum_Up As Decimal = 0
        Dim Gnum_down As Decimal = 0
        Dim Gnum_tod As Decimal = 0
        ' Totals are added before the empty-entry check, so each emitted row holds the cumulative
        ' sums up to and including its own number. A blank slot counts as zero.
        For i As Integer = 0 To Num.Count - 1
            Num3 = CStr(Num(i)(0))
            Num2_up = CStr(Num(i)(1))
            Num2_down = CStr(Num(i)(2))
            Num2_totod = CStr(Num(i)(3))

            Gnum_Up += If(Num2_up = "", 0D, CDec(Num2_up))
            Gnum_down += If(Num2_down = "", 0D, CDec(Num2_down))
            Gnum_tod += If(Num2_totod = "", 0D, CDec(Num2_totod))

            If Num2_up = "" Then
                Num2_up = ""
            End If

            If Num2_down = "" Then
                Num2_down = ""
            End If

            If Num2_totod = "" Then
                Num2_totod = ""
            End If

            ' A number with no value in any of its three slots produces no report row.
            If Num2_up = "" And Num2_down = "" And Num2_totod = "" Then
                Continue For
            End If
            ' The argument order puts the tod value before the down value, both for the slot
            ' values and for the running totals.
            data_local.DataReport3.AddDataReport3Row(strหวย, Num3, Num2_up, Num2_totod, Num2_down, Gnum_Up, Gnum_tod, Gnum_down, Gnum_Up + Gnum_down + Gnum_tod)
        Next

        ' This is the row count modulo แถวทั้งหมดรายงานที่3. For example, with 85 rows and 40 per
        ' page, 85 - 2*40 = 5, so rows 5 to 39 (35 blanks) are added, for 120 rows in total. A
        ' count already on a page boundary, including zero, adds nothing.
        Dim Num_Rows_Remain As Integer = data_local.DataReport3.Rows.Count - (Math.Floor(data_local.DataReport3.Rows.Count / แถวทั้งหมดรายงานที่3) * แถวทั้งหมดรายงานที่3)
        If Num_Rows_Remain > 0 Then
            For n = Num_Rows_Remain To แถวทั้งหมดรายงานที่3 - 1
                ' Filler rows leave the number and amount fields blank but repeat the final grand
                ' totals.
                data_local.DataReport3.AddDataReport3Row(strหวย, "", "", "", "", Gnum_Up, Gnum_tod, Gnum_down, Gnum_Up + Gnum_down + Gnum_tod)
            Next
        End If

        ' FrmPrint is closed before the new report is attached, then reopened with ShowDialog, so
        ' this method blocks until the viewer is dismissed.
        FrmPrint.Close()
        Dim rpt3 As New ReportCut3
        rpt3.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt3
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub

#End Region


End Class
