' Flattens the eight result ListViews on this form into one printable table and shows it as a
' Crystal report. Each list contributes its first two subitems as a pair of columns. The lists sit
' side by side, so row i of every list lands on the same report row, numbered from 1. Rows go into
' the Data_SEND_ALL table of data_local, which is cleared first and then bound whole to a
' ReportAll instance shown modally in FrmPrint. When winMode is set, the first field and a few
' extra fields come from the PRICE_TABLE_WINDOW row for winCid instead of fixed text.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub PrintALL()
        ' Cleared first because rows are only appended below and the report binds the whole data
        ' set, so rows from an earlier print would otherwise appear again.
        data_local.Data_SEND_ALL.Rows.Clear()

        ' Each counter below ends equal to its list's Items.Count; MaxRow starts as the L2up
        ' count, and L2upROW holds the L2down count.
        Dim MaxRow As Integer = 0
        For i As Integer = 0 To L2up.Items.Count - 1
            MaxRow += 1
        Next


        Dim L2upROW As Integer = 0
        For i As Integer = 0 To L2down.Items.Count - 1
            L2upROW += 1
        Next
        Dim L3upROW As Integer = 0
        For i As Integer = 0 To L3up.Items.Count - 1
            L3upROW += 1
        Next
        Dim L3downROW As Integer = 0
        For i As Integer = 0 To L3down.Items.Count - 1
            L3downROW += 1
        Next
        Dim T2todROW As Integer = 0
        For i As Integer = 0 To L2tod.Items.Count - 1
            T2todROW += 1
        Next
        Dim T3todROW As Integer = 0
        For i As Integer = 0 To L3tod.Items.Count - 1
            T3todROW += 1
        Next
        Dim LrunUpROW As Integer = 0
        For i As Integer = 0 To LrunUp.Items.Count - 1
            LrunUpROW += 1
        Next
        Dim LrunDownROW As Integer = 0
        For i As Integer = 0 To LrunDown.Items.Count - 1
            LrunDownROW += 1
        Next

        ' The table needs as many rows as the longest list, e.g. lists of 3, 5 and 2 items give
        ' MaxRow 5 and rows numbered 1 to 5.
        MaxRow = Math.Max(MaxRow, L2upROW)
        MaxRow = Math.Max(MaxRow, L3upROW)
        MaxRow = Math.Max(MaxRow, L3downROW)
        MaxRow = Math.Max(MaxRow, T2todROW)
        MaxRow = Math.Max(MaxRow, T3todROW)
        MaxRow = Math.Max(MaxRow, LrunUpROW)
        MaxRow = Math.Max(MaxRow, LrunDownROW)

        ' Each entry is a 17-slot string array: slot 0 is the 1-based row number and slots 1 to 16
        ' are filled in pairs below; a list shorter than MaxRow leaves its slots as empty strings.
        Dim RowOfAll As New ArrayList
        For i As Integer = 0 To MaxRow - 1
            Dim rows As String() = New String() {(i + 1).ToString, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            RowOfAll.Add(rows)
        Next

        ' Slot pairs are L2up 1-2, L2down 3-4, L3up 5-6, L3down 7-8, L2tod 9-10, L3tod 11-12,
        ' LrunUp 13-14 and LrunDown 15-16; indexing by i stays in range because every count is at
        ' most MaxRow.
        For i As Integer = 0 To L2up.Items.Count - 1
            RowOfAll.Item(i)(1) = L2up.Items(i).SubItems(0).Text
            RowOfAll.Item(i)(2) = L2up.Items(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            RowOfAll.Item(i)(5) = L3up.Items(i).SubItems(0).Text
            RowOfAll.Item(i)(6) = L3up.Items(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L2down.Items.Count - 1
            RowOfAll.Item(i)(3) = L2down.Items(i).SubItems(0).Text
            RowOfAll.Item(i)(4) = L2down.Items(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L3down.Items.Count - 1
            RowOfAll.Item(i)(7) = L3down.Items(i).SubItems(0).Text
            RowOfAll.Item(i)(8) = L3down.Items(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            RowOfAll.Item(i)(9) = L2tod.Items(i).SubItems(0).Text
            RowOfAll.Item(i)(10) = L2tod.Items(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L3tod.Items.Count - 1
            RowOfAll.Item(i)(11) = L3tod.Items(i).SubItems(0).Text
            RowOfAll.Item(i)(12) = L3tod.Items(i).SubItems(1).Text
        Next
        For i As Integer = 0 To LrunUp.Items.Count - 1
            RowOfAll.Item(i)(13) = LrunUp.Items(i).SubItems(0).Text
            RowOfAll.Item(i)(14) = LrunUp.Items(i).SubItems(1).Text
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            RowOfAll.Item(i)(15) = LrunDown.Items(i).SubItems(0).Text
            RowOfAll.Item(i)(16) = LrunDown.Items(i).SubItems(1).Text
        Next


        Dim dtp As System.Data.DataSet = connect("" _
                    & " SELECT PRICE_2up,PRICE_2down,PRICE_2tod,PRICE_3up,PRICE_3down,PRICE_3tod,PRICE_runup,PRICE_rundown,PRICE_1 FROM PRICE_TABLE ORDER BY IPAD DESC")

        Dim PRICE_2up As String = ""
        Dim PRICE_2down As String = ""
        Dim PRICE_2tod As String = ""

        ' The three window values stay empty strings when winMode is empty or when no row matches
        ' winCid.
        If winMode <> "" Then
            '----ประมวลผลของวินโดว์------
            Dim dtw As System.Data.DataSet = connect("SELECT PRICE_2up,PRICE_2down,PRICE_2tod,PRICE_3up,PRICE_3down,PRICE_3tod,PRICE_runup,PRICE_rundown,PRICE_1 FROM PRICE_TABLE_WINDOW WHERE CID='" & Replace(winCid, "'", "''") & "'")
            ' A nonzero row count converts to True, and only the first matching row is read.
            If dtw.Tables(0).Rows.Count Then
                PRICE_2up = winCid
                PRICE_2down = dtw.Tables(0).Rows(0)("PRICE_2up")
                PRICE_2tod = dtw.Tables(0).Rows(0)("PRICE_2down")
            End If
        End If

        For i As Integer = 0 To RowOfAll.Count - 1

            If winMode = "" Then

                ' L3up's pair (slots 5-6) is passed before L2down's (3-4), so the table's column
                ' order differs from the slot order. Date and time are read separately for each
                ' row, so rows from one run can differ if the clock crosses a second.
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("ALL", RowOfAll.Item(i)(0), RowOfAll.Item(i)(1), RowOfAll.Item(i)(2), RowOfAll.Item(i)(5), RowOfAll.Item(i)(6), RowOfAll.Item(i)(3), RowOfAll.Item(i)(4), RowOfAll.Item(i)(7), RowOfAll.Item(i)(8), RowOfAll.Item(i)(9), RowOfAll.Item(i)(10), RowOfAll.Item(i)(11), RowOfAll.Item(i)(12), RowOfAll.Item(i)(13), RowOfAll.Item(i)(14), RowOfAll.Item(i)(15), RowOfAll.Item(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, "", "-", "", "", Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), T1.Text, TRUN.Text)
            Else
                ' Same layout, but the first field is a fixed prefix joined with PRICE_2down, and
                ' the window values take the places of "", "-" and the fourth placeholder.
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("ชื่อหุ้ส่วน" & PRICE_2down, RowOfAll.Item(i)(0), RowOfAll.Item(i)(1), RowOfAll.Item(i)(2), RowOfAll.Item(i)(5), RowOfAll.Item(i)(6), RowOfAll.Item(i)(3), RowOfAll.Item(i)(4), RowOfAll.Item(i)(7), RowOfAll.Item(i)(8), RowOfAll.Item(i)(9), RowOfAll.Item(i)(10), RowOfAll.Item(i)(11), RowOfAll.Item(i)(12), RowOfAll.Item(i)(13), RowOfAll.Item(i)(14), RowOfAll.Item(i)(15), RowOfAll.Item(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, PRICE_2up, PRICE_2down, "", PRICE_2tod, Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "HH:mm:ss"), T1.Text, TRUN.Text)

            End If

        Next
        ' Closing first lets ShowDialog run even if the form is still shown, since ShowDialog
        ' throws for a form that is already visible.
        FrmPrint.Close()
        Dim RPs As New ReportAll
        ' The report reads the whole data_local set, including the rows just added.
        RPs.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = RPs
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()

    End Sub


End Class
