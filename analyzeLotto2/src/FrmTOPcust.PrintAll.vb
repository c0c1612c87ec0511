' Builds a printable report for the selected customer from the eight list views on the form. Each
' list is read in order from its top row until the first row whose second column is "F" or empty.
' The longest of these runs sets how many report rows there are. Row by row, the lists are merged
' side by side into string arrays. Each array becomes a row in data_local.Data_SEND_ALL, together
' with the customer details from TAB_CUST, the form's text boxes and today's date. The dataset is
' then bound to ReportAll and shown modally in FrmPrint.
Imports DevComponents.DotNetBar
Imports DevComponents
Imports DevComponents.AdvTree
Imports System.Data
Imports System.Data.DataTable

Partial Public Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub PrintALL()
        ' Clearing first keeps rows from an earlier print out of this report.
        data_local.Data_SEND_ALL.Rows.Clear()
        ' Each counting loop stops at the first item whose second column is "F" or empty, so items
        ' after that marker are ignored even if filled; items A, B, "F", C give a count of 2.
        Dim L2upCunt As Integer = 0
        For L2 = 0 To L2up.Items.Count - 1
            If L2up.Items(L2).SubItems(1).Text = "F" Or L2up.Items(L2).SubItems(1).Text = "" Then Exit For
            L2upCunt = L2upCunt + 1

        Next
        Dim L2downCunt As Integer = 0
        For L2d = 0 To L2down.Items.Count - 1
            If L2down.Items(L2d).SubItems(1).Text = "F" Or L2down.Items(L2d).SubItems(1).Text = "" Then Exit For
            L2downCunt = L2downCunt + 1
        Next
        Dim L3upCunt As Integer = 0
        For L3u = 0 To L3up.Items.Count - 1
            If L3up.Items(L3u).SubItems(1).Text = "F" Or L3up.Items(L3u).SubItems(1).Text = "" Then Exit For
            L3upCunt = L3upCunt + 1
        Next
        Dim L3downCunt As Integer = 0
        For L3d = 0 To L3down.Items.Count - 1
            If L3down.Items(L3d).SubItems(1).Text = "F" Or L3down.Items(L3d).SubItems(1).Text = "" Then Exit For
            L3downCunt = L3downCunt + 1
        Next
        Dim L2todCunt As Integer = 0
        For L2tod1 = 0 To L2tod.Items.Count - 1
            If L2tod.Items(L2tod1).SubItems(1).Text = "F" Or L2tod.Items(L2tod1).SubItems(1).Text = "" Then Exit For
            L2todCunt = L2todCunt + 1

        Next

        Dim L3todCunt As Integer = 0
        For L3tod1 = 0 To L3tod.Items.Count - 1
            If L3tod.Items(L3tod1).SubItems(1).Text = "F" Or L3tod.Items(L3tod1).SubItems(1).Text = "" Then Exit For
            L3todCunt = L3todCunt + 1
        Next
        Dim LrunUpCunt As Integer = 0
        For LrunUp1 = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(LrunUp1).SubItems(1).Text = "F" Or LrunUp.Items(LrunUp1).SubItems(1).Text = "" Then Exit For
            LrunUpCunt = LrunUpCunt + 1

        Next
        Dim LrunDownCunt As Integer = 0
        For LrunDown1 = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(LrunDown1).SubItems(1).Text = "F" Or LrunDown.Items(LrunDown1).SubItems(1).Text = "" Then Exit For
            LrunDownCunt = LrunDownCunt + 1

        Next
        ' The longest run sets the number of report rows; counts of 3, 5 and 0 give 5 rows, and
        ' shorter lists leave their cells empty in the later rows.
        Dim max As Integer
        max = L2upCunt
        max = Math.Max(max, L2downCunt)
        max = Math.Max(max, L3upCunt)
        max = Math.Max(max, L3downCunt)
        max = Math.Max(max, L2todCunt)
        max = Math.Max(max, L3todCunt)
        max = Math.Max(max, LrunUpCunt)
        max = Math.Max(max, LrunDownCunt)
        Dim list As New ArrayList
        For i As Integer = 0 To max - 1
            ' Element 0 holds the row number starting at 1. Elements 1 to 16 are eight pairs of
            ' first-column and second-column text, one pair per list, all starting empty.
            Dim arr As String() = New String() {(i + 1), "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            list.Add(arr)
        Next

        ' These loops stop where the counting loops stopped, so no index passes max - 1. The pairs
        ' are L2up 1-2, L2down 3-4, L3up 5-6, L3down 7-8, L2tod 9-10, L3tod 11-12, LrunUp 13-14
        ' and LrunDown 15-16.
        For L2u = 0 To L2up.Items.Count - 1
            If L2up.Items(L2u).SubItems(1).Text = "F" Or L2up.Items(L2u).SubItems(1).Text = "" Then Exit For
            list(L2u)(1) = L2up.Items(L2u).SubItems(0).Text
            list(L2u)(2) = L2up.Items(L2u).SubItems(1).Text
        Next
        For L3u = 0 To L3up.Items.Count - 1
            If L3up.Items(L3u).SubItems(1).Text = "F" Or L3up.Items(L3u).SubItems(1).Text = "" Then Exit For
            list(L3u)(5) = L3up.Items(L3u).SubItems(0).Text
            list(L3u)(6) = L3up.Items(L3u).SubItems(1).Text
        Next
        For L2d = 0 To L2down.Items.Count - 1
            If L2down.Items(L2d).SubItems(1).Text = "F" Or L2down.Items(L2d).SubItems(1).Text = "" Then Exit For
            list(L2d)(3) = L2down.Items(L2d).SubItems(0).Text
            list(L2d)(4) = L2down.Items(L2d).SubItems(1).Text
        Next
        For L3d = 0 To L3down.Items.Count - 1
            If L3down.Items(L3d).SubItems(1).Text = "F" Or L3down.Items(L3d).SubItems(1).Text = "" Then Exit For
            list(L3d)(7) = L3down.Items(L3d).SubItems(0).Text
            list(L3d)(8) = L3down.Items(L3d).SubItems(1).Text
        Next

        For L2t = 0 To L2tod.Items.Count - 1
            If L2tod.Items(L2t).SubItems(1).Text = "F" Or L2tod.Items(L2t).SubItems(1).Text = "" Then Exit For
            list(L2t)(9) = L2tod.Items(L2t).SubItems(0).Text
            list(L2t)(10) = L2tod.Items(L2t).SubItems(1).Text
        Next

        For L3t = 0 To L3tod.Items.Count - 1
            If L3tod.Items(L3t).SubItems(1).Text = "F" Or L3tod.Items(L3t).SubItems(1).Text = "" Then Exit For
            list(L3t)(11) = L3tod.Items(L3t).SubItems(0).Text
            list(L3t)(12) = L3tod.Items(L3t).SubItems(1).Text
        Next
        For LrU = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(LrU).SubItems(1).Text = "F" Or LrunUp.Items(LrU).SubItems(1).Text = "" Then Exit For
            list(LrU)(13) = LrunUp.Items(LrU).SubItems(0).Text
            list(LrU)(14) = LrunUp.Items(LrU).SubItems(1).Text
        Next
        For LrD = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(LrD).SubItems(1).Text = "F" Or LrunDown.Items(LrD).SubItems(1).Text = "" Then Exit For
            list(LrD)(15) = LrunDown.Items(LrD).SubItems(0).Text
            list(LrD)(16) = LrunDown.Items(LrD).SubItems(1).Text
        Next

        ' Single quotes in SELECT_CUST_ID are doubled so the value stays inside the quoted SQL
        ' literal.
        Dim da As DataSet = connect("SELECT CUST_ID,CUST_NAME,CUST_LOCATION,CUST_GRP FROM TAB_CUST WHERE   ID='" & Replace(SELECT_CUST_ID, "'", "''") & "'")
        Dim cName As String = ""
        Dim cLocal As String = ""
        Dim cGrp As String = ""
        ' If no customer row matches, name, location and group stay empty strings.
        If da.Tables(0).Rows.Count <> 0 Then
            cName = da.Tables(0).Rows(0)("CUST_NAME")
            cLocal = da.Tables(0).Rows(0)("CUST_LOCATION")
            cGrp = da.Tables(0).Rows(0)("CUST_GRP")
        End If

        For i As Integer = 0 To list.Count - 1
            ' Pairs 5-6 are passed before 3-4, so in the table's column order L3up comes ahead of
            ' L2down. Today's date is passed twice, once with dashes and once with slashes, and an
            ' empty string fills the field after location.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(SELECT_CUST, list(i)(0), list(i)(1), list(i)(2), list(i)(5), list(i)(6), list(i)(3), list(i)(4), list(i)(7), list(i)(8), list(i)(9), list(i)(10), list(i)(11), list(i)(12), list(i)(13), list(i)(14), list(i)(15), list(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, cName, cLocal, "", cGrp, Format(DateTime.Now, "yyyy-MM-dd"), Format(DateTime.Now, "yyyy/MM/dd"), T1.Text, TRUN.Text)
        Next
        ' Any open FrmPrint is closed before its viewer gets the new report; ShowDialog then
        ' blocks until the user closes it.
        FrmPrint.Close()
        Dim rptDocument As New ReportAll
        ' The whole data_local dataset, including Data_SEND_ALL, becomes the report's data source.
        rptDocument.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rptDocument
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub
End Class
