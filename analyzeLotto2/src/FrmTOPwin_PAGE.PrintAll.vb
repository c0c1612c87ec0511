' Gathers the entries of eight list views into one shared table and shows them in a Crystal
' Reports preview. PrintALL clears data_local.Data_SEND_ALL and sizes the row count to the longest
' list. It pads every row with blanks and copies two sub-item texts per list into fixed slots. It
' then optionally looks up member details and writes each row with the totals text boxes and
' timestamps. Finally it binds the report to data_local and opens FrmPrint modally.
Imports ADODB
Imports System.Drawing.Color
Imports System
Imports System.Timers
Imports System.Runtime.InteropServices
Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL()
        ' The table is cleared first so rows from an earlier print do not pile up in the shared
        ' dataset.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim L1 As Integer = 0
        ' Each counting loop just ends with the list's Items.Count.
        For i As Integer = 0 To L2up.Items.Count - 1
            L1 += 1
        Next
        Dim L2 As Integer = 0
        For i As Integer = 0 To L2down.Items.Count - 1
            L2 += 1
        Next
        Dim L3 As Integer = 0
        For i As Integer = 0 To L3up.Items.Count - 1
            L3 += 1
        Next
        Dim L4 As Integer = 0
        For i As Integer = 0 To L3down.Items.Count - 1
            L4 += 1
        Next
        Dim O2 As Integer = 0
        For i As Integer = 0 To L2tod.Items.Count - 1
            O2 += 1
        Next
        Dim O3 As Integer = 0
        For i As Integer = 0 To L3tod.Items.Count - 1
            O3 += 1
        Next
        Dim R1 As Integer = 0
        For i As Integer = 0 To LrunUp.Items.Count - 1
            R1 += 1
        Next
        Dim R2 As Integer = 0
        For i As Integer = 0 To LrunDown.Items.Count - 1
            R2 += 1
        Next
        '--------------------------------------------------------------------------------------
        Dim RowMax As Integer = L1
        ' RowMax becomes the largest of the eight counts. For example, counts 3, 5 and 2 give 5
        ' rows, and shorter lists leave blanks in the later rows. If every list is empty, no rows
        ' are written.
        If RowMax < L2 Then RowMax = L2
        If RowMax < L3 Then RowMax = L3
        If RowMax < L4 Then RowMax = L4
        If RowMax < O2 Then RowMax = O2
        If RowMax < O3 Then RowMax = O3
        If RowMax < R1 Then RowMax = R1
        If RowMax < R2 Then RowMax = R2
        Dim AList As New ArrayList
        For i As Integer = 0 To RowMax - 1
            ' Slot 0 holds the 1-based row number. Slots 1–16 hold pairs of text, preset to "" so
            ' missing entries print blank.
            Dim aData() As String = {i + (1), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            AList.Add(aData)
        Next
        ' Each loop fills only its own pair of slots: L2up 1–2, L3up 5–6, L2down 3–4, L3down 7–8,
        ' L2tod 9–10, L3tod 11–12, LrunUp 13–14 and LrunDown 15–16. Indexes stay below RowMax, so
        ' AList(i) always exists.
        For i As Integer = 0 To L2up.Items.Count - 1
            AList(i)(1) = L2up.Items.Item(i).SubItems(0).Text
            AList(i)(2) = L2up.Items.Item(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L3up.Items.Count - 1
            AList(i)(5) = L3up.Items.Item(i).SubItems(0).Text
            AList(i)(6) = L3up.Items.Item(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L2down.Items.Count - 1
            AList(i)(3) = L2down.Items.Item(i).SubItems(0).Text
            AList(i)(4) = L2down.Items.Item(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L3down.Items.Count - 1
            AList(i)(7) = L3down.Items.Item(i).SubItems(0).Text
            AList(i)(8) = L3down.Items.Item(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L2tod.Items.Count - 1
            AList(i)(9) = L2tod.Items.Item(i).SubItems(0).Text
            AList(i)(10) = L2tod.Items.Item(i).SubItems(1).Text
        Next
        For i As Integer = 0 To L3tod.Items.Count - 1
            AList(i)(11) = L3tod.Items.Item(i).SubItems(0).Text
            AList(i)(12) = L3tod.Items.Item(i).SubItems(1).Text
        Next
        For i As Integer = 0 To LrunUp.Items.Count - 1
            AList(i)(13) = LrunUp.Items.Item(i).SubItems(0).Text
            AList(i)(14) = LrunUp.Items.Item(i).SubItems(1).Text
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            AList(i)(15) = LrunDown.Items.Item(i).SubItems(0).Text
            AList(i)(16) = LrunDown.Items.Item(i).SubItems(1).Text
        Next

        '---------------------------------------------------------------------------------------

        Dim C1 As DataSet = connect("SELECT * From lotto_L2 ")

        Dim gCustName, memberid, MemberName As String
        memberid = ""
        gCustName = ""
        MemberName = ""


        ' The lookup runs only when winMode is non-empty. Single quotes in winCid are doubled for
        ' the SQL literal. With no matching member, all three values stay "".
        If winMode <> "" Then
            Dim Cx As DataSet = connect("SELECT * FROM member WHERE id='" & Replace(winCid, "'", "''") & "' ")
            If Cx.Tables(0).Rows.Count <> 0 Then
                memberid = winCid
                gCustName = Cx.Tables(0).Rows(0)("customer")
                MemberName = Cx.Tables(0).Rows(0)("MemberName")

            End If
        End If
        Dim u As Integer
        For u = 0 To AList.Count - 1
            If winMode = "" Then
                ' Slots 5–6 are passed before 3–4, so the table's column order differs from the
                ' AList slot order. In this branch memberid is still "", because the lookup was
                ' skipped.
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("dhsg20130905c3", AList(u)(0), AList(u)(1), AList(u)(2), AList(u)(5), AList(u)(6), AList(u)(3), AList(u)(4), AList(u)(7), AList(u)(8), AList(u)(9), _
 AList(u)(10), AList(u)(11), AList(u)(12), AList(u)(13), AList(u)(14), AList(u)(15), AList(u)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, _
 T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, "", memberid, "", "", _
 Format(Date.Now, "yyyy-MM-dd HH:mm:ss"), Format(Date.Now, "yyyy-MM-dd"), T1.Text, TRUN.Text)
            Else
                ' The customer name is appended to the fixed first value. Member id, customer and
                ' member name fill fields that the other branch leaves blank.
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("dhsg20130905c3" & gCustName, AList(u)(0), AList(u)(1), AList(u)(2), AList(u)(5), AList(u)(6), AList(u)(3), AList(u)(4), AList(u)(7), AList(u)(8), AList(u)(9), _
 AList(u)(10), AList(u)(11), AList(u)(12), AList(u)(13), AList(u)(14), AList(u)(15), AList(u)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, _
 T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, memberid, gCustName, "", MemberName, _
 Format(Date.Now, "yyyy-MM-dd HH:mm:ss"), Format(Date.Now, "yyyy-MM-dd"), T1.Text, TRUN.Text)
            End If
        Next
        ' PrintALL returns only after the preview dialog below is closed, because ShowDialog is
        ' modal.
        FrmPrint.Close()

        Dim rpt As New ReportAll
        ' The whole data_local dataset is bound, so the report reads the Data_SEND_ALL rows just
        ' added.
        rpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

End Class
