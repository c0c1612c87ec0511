' Collects the first two columns of eight list views into one table whose rows line up by
' position, then prints it through a report dialog. The row count comes from the longest list;
' shorter lists leave blank strings in their columns. The rows go into data_local.Data_SEND_ALL,
' which is cleared and then bound to ReportAll and shown modally in FrmPrint. When winMode is set,
' a mailserver lookup by winCid supplies reference values that every row carries.
Imports MySql.Data.MySqlClient

Partial Public Class FrmTOPwin
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL()
        ' Clearing first means each call prints only its own rows instead of adding to the rows
        ' from an earlier print.
        data_local.Data_SEND_ALL.Rows.Clear()

        ' Count Max
        Dim Total_Rows As Integer = 0
        ' MAX_Rows stays 0, so each loop below simply counts that list's items: a list of 5 items
        ' runs 5 times and gives 5. An empty list gives 0.
        Dim MAX_Rows As Integer = 0
        '2up
        For j As Integer = MAX_Rows To L2up.Items.Count - 1
            Total_Rows = Total_Rows + 1
        Next
        '2down
        Dim T2D_rows As Integer = 0
        For j As Integer = MAX_Rows To L2down.Items.Count - 1
            T2D_rows = T2D_rows + 1
        Next
        '3up
        Dim T3u_rows As Integer = 0
        For j As Integer = MAX_Rows To L3up.Items.Count - 1
            T3u_rows = T3u_rows + 1
        Next
        '3down
        Dim T3D_rows As Integer = 0
        For j As Integer = MAX_Rows To L3down.Items.Count - 1
            T3D_rows = T3D_rows + 1
        Next
        '2 tod
        Dim T2T_rows As Integer = 0
        For j As Integer = MAX_Rows To L2tod.Items.Count - 1
            T2T_rows = T2T_rows + 1
        Next
        '3 tod
        Dim T3T_rows As Integer = 0
        For j As Integer = MAX_Rows To L3tod.Items.Count - 1
            T3T_rows = T3T_rows + 1
        Next
        '1 up
        Dim T1U_rows As Integer = 0
        For j As Integer = MAX_Rows To LrunUp.Items.Count - 1
            T1U_rows = T1U_rows + 1
        Next
        '1 down
        Dim T1D_rows As Integer = 0
        For j As Integer = MAX_Rows To LrunDown.Items.Count - 1
            T1D_rows = T1D_rows + 1
        Next

        ' Max
        Total_Rows = Math.Max(Total_Rows, T2D_rows)
        Total_Rows = Math.Max(Total_Rows, T3u_rows)
        Total_Rows = Math.Max(Total_Rows, T3D_rows)
        Total_Rows = Math.Max(Total_Rows, T2T_rows)
        Total_Rows = Math.Max(Total_Rows, T3T_rows)
        Total_Rows = Math.Max(Total_Rows, T1U_rows)
        Total_Rows = Math.Max(Total_Rows, T1D_rows)

        Dim AR As New ArrayList
        '<---test Loop--->
        For ii As Integer = 0 To Total_Rows - 1
            ' Each row has 17 slots. Slot 0 is the 1-based row number and slots 1–16 hold eight
            ' value pairs. If every list is empty, no rows are built and the report is empty.
            Dim NRO() As String = New String() {CStr(ii + 1), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}

            AR.Add(NRO)
        Next

        ' LoopSet All
        '1 2UP
        For i As Integer = 0 To L2up.Items.Count - 1
            ' Each list writes into its own fixed pair of slots. Index i always falls inside AR
            ' because Total_Rows is at least every list's count. Each item needs at least two
            ' subitems.
            AR(i)(1) = L2up.Items(i).SubItems(0).Text
            AR(i)(2) = L2up.Items(i).SubItems(1).Text
        Next
        '3 UP
        For i As Integer = 0 To L3up.Items.Count - 1
            AR(i)(5) = L3up.Items(i).SubItems(0).Text
            AR(i)(6) = L3up.Items(i).SubItems(1).Text
        Next
        '2 DOWN
        For i As Integer = 0 To L2down.Items.Count - 1
            AR(i)(3) = L2down.Items(i).SubItems(0).Text
            AR(i)(4) = L2down.Items(i).SubItems(1).Text
        Next
        '3 DOWN
        For i As Integer = 0 To L3down.Items.Count - 1
            AR(i)(7) = L3down.Items(i).SubItems(0).Text
            AR(i)(8) = L3down.Items(i).SubItems(1).Text
        Next
        '2 TOD
        For i As Integer = 0 To L2tod.Items.Count - 1
            AR(i)(9) = L2tod.Items(i).SubItems(0).Text
            AR(i)(10) = L2tod.Items(i).SubItems(1).Text
        Next
        '3 TOD
        For i As Integer = 0 To L3tod.Items.Count - 1
            AR(i)(11) = L3tod.Items(i).SubItems(0).Text
            AR(i)(12) = L3tod.Items(i).SubItems(1).Text
        Next
        ' 1 run
        For i As Integer = 0 To LrunUp.Items.Count - 1
            AR(i)(13) = LrunUp.Items(i).SubItems(0).Text
            AR(i)(14) = LrunUp.Items(i).SubItems(1).Text
        Next
        For i As Integer = 0 To LrunDown.Items.Count - 1
            AR(i)(15) = LrunDown.Items(i).SubItems(0).Text
            AR(i)(16) = LrunDown.Items(i).SubItems(1).Text
        Next
        Dim dsp As DataSet
        dsp = connect("select refe,tab,sube from send where cid like '' group by refe")
        Dim RefNo = ""
        Dim tabs = ""
        Dim refsend = ""
        If winMode <> "" Then
            ' winCid is escaped for SQL and compared exactly, so only its own cid supplies
            ' tab and sube.
            dsp = connect("select cid,tab,sube from mailserver where cid = '" & MySqlHelper.EscapeString(winCid) & "' group by cid order by cid asc")
            ' If no mailserver row matches, RefNo, tabs and refsend stay empty, so the first field
            ' becomes just the fixed prefix.
            If Not dsp.Tables(0).Rows.Count = 0 Then
                RefNo = winCid
                tabs = dsp.Tables(0).Rows(0)("tab")
                refsend = dsp.Tables(0).Rows(0)("sube")
            End If
        End If
        For i As Integer = 0 To AR.Count - 1
            'SEND ALL
            If winMode = "" Then
                ' The slots are passed in the order 1,2,5,6,3,4, so the 3-up pair comes before the
                ' 2-down pair in the row. This order differs from the slot numbering. The two
                ' timestamps differ: one is 24-hour to the minute, the other 12-hour with seconds
                ' and AM/PM.
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("", AR(i)(0), AR(i)(1), AR(i)(2), AR(i)(5), AR(i)(6), AR(i)(3), AR(i)(4), AR(i)(7), AR(i)(8), AR(i)(9), AR(i)(10), AR(i)(11), AR(i)(12), AR(i)(13), AR(i)(14), AR(i)(15), AR(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, "", "แก้ไข + เพิ่มเติม ", "", "", Format(Date.Now, "dd/MM/yy HH:mm"), Format(Date.Now, "dd/MM/yy hh:mm:ss tt"), T1.Text, TRUN.Text)
            Else
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("สำเนาส่ง : " & tabs, AR(i)(0), AR(i)(1), AR(i)(2), AR(i)(5), AR(i)(6), AR(i)(3), AR(i)(4), AR(i)(7), AR(i)(8), AR(i)(9), AR(i)(10), AR(i)(11), AR(i)(12), AR(i)(13), AR(i)(14), AR(i)(15), AR(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, RefNo, tabs, "", refsend, Format(Date.Now, "dd/MM/yy HH:mm"), Format(Date.Now, "dd/MM/yy hh:mm:ss tt"), T1.Text, TRUN.Text)
            End If
        Next

        ' Closing first keeps ShowDialog from being called on a form that is already shown.
        FrmPrint.Close()
        Dim rpt As New ReportAll
        ' The whole dataset is bound here, so Data_SEND_ALL must already be filled.
        rpt.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rpt
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' Runs modally, so PrintALL returns only after the viewer is closed.
        FrmPrint.ShowDialog()
    End Sub

End Class
