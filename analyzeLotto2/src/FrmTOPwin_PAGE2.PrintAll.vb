' Builds a combined printable table from eight two-column list views and shows it in a Crystal
' Reports viewer. Each list view fills its own fixed pair of slots in a 17-element string row, and
' rows are numbered from 1 up to the length of the longest list. When winMode is set, a second
' dataset lookup supplies the title, staff and phone values. The rows go into
' data_local.Data_SEND_ALL, together with the text boxes' contents and the current time, and
' ReportAll is bound to data_local before the print form is shown modally.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.io
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub PrintALL()


        ' Cleared first so that repeated prints do not add to rows left from an earlier call.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim temp As Integer = 0

        ' Each of these loops counts a list view's items one at a time, so each temp ends up equal
        ' to that view's Items.Count.
        For i = 0 To L2up.Items.Count - 1
            temp += 1
        Next
        Dim temp3 As Integer = 0
        For i = 0 To L2down.Items.Count - 1
            temp3 += 1
        Next
        Dim temp4 As Integer = 0
        For i = 0 To L3up.Items.Count - 1
            temp4 += 1
        Next
        Dim temp5 As Integer = 0
        For i = 0 To L3down.Items.Count - 1
            temp5 += 1
        Next
        Dim temp6 As Integer = 0
        For i = 0 To L2tod.Items.Count - 1
            temp6 += 1
        Next
        Dim temp7 As Integer = 0
        For i = 0 To L3tod.Items.Count - 1
            temp7 += 1
        Next
        Dim temp8 As Integer = 0
        For i = 0 To LrunUp.Items.Count - 1
            temp8 += 1
        Next
        Dim temp9 As Integer = 0
        For i = 0 To LrunDown.Items.Count - 1
            temp9 += 1
        Next
        ' tempall becomes the largest of the eight counts, for example counts of 3, 0 and 5 give
        ' 5, so every list fits into objAll.
        Dim tempall As Integer = temp

        tempall = Math.Max(tempall, temp3)
        tempall = Math.Max(tempall, temp4)
        tempall = Math.Max(tempall, temp5)
        tempall = Math.Max(tempall, temp6)
        tempall = Math.Max(tempall, temp7)
        tempall = Math.Max(tempall, temp8)
        tempall = Math.Max(tempall, temp9)
        Dim objAll As New ArrayList
        For i = 0 To tempall - 1
            ' Slot 0 holds the 1-based row number as text, and slots 1 to 16 start empty, so a
            ' shorter list leaves blanks in the lower rows.
            Dim newp() As String = {(i + 1).ToString, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            objAll.Add(newp)
        Next
        ' Each loop copies the first two subitems of every item into its pair: L2up 1-2, L3up 5-6,
        ' L2down 3-4, L3down 7-8, L2tod 9-10, L3tod 11-12, LrunUp 13-14 and LrunDown 15-16.
        For i = 0 To L2up.Items.Count - 1
            objAll(i)(1) = L2up.Items(i).SubItems(0).Text
            objAll(i)(2) = L2up.Items(i).SubItems(1).Text
        Next
        For i = 0 To L3up.Items.Count - 1
            objAll(i)(5) = L3up.Items(i).SubItems(0).Text
            objAll(i)(6) = L3up.Items(i).SubItems(1).Text
        Next
        For i = 0 To L2down.Items.Count - 1
            objAll(i)(3) = L2down.Items(i).SubItems(0).Text
            objAll(i)(4) = L2down.Items(i).SubItems(1).Text
        Next
        For i = 0 To L3down.Items.Count - 1
            objAll(i)(7) = L3down.Items(i).SubItems(0).Text
            objAll(i)(8) = L3down.Items(i).SubItems(1).Text
        Next
        For i = 0 To L2tod.Items.Count - 1
            objAll(i)(9) = L2tod.Items(i).SubItems(0).Text
            objAll(i)(10) = L2tod.Items(i).SubItems(1).Text
        Next
        For i = 0 To L3tod.Items.Count - 1
            objAll(i)(11) = L3tod.Items(i).SubItems(0).Text
            objAll(i)(12) = L3tod.Items(i).SubItems(1).Text
        Next


        For i = 0 To LrunUp.Items.Count - 1
            objAll(i)(13) = LrunUp.Items(i).SubItems(0).Text
            objAll(i)(14) = LrunUp.Items(i).SubItems(1).Text
        Next
        For i = 0 To LrunDown.Items.Count - 1
            objAll(i)(15) = LrunDown.Items(i).SubItems(0).Text
            objAll(i)(16) = LrunDown.Items(i).SubItems(1).Text
        Next


        Dim DBLotto As DataSet = connect("dark01")
        Dim titleShow As String = ""
        Dim staffShow As String = ""
        Dim phoneShow As String = ""

        ' The header values stay empty unless winMode is non-empty and the query built around
        ' winCid returns a row; in that case the first row's staff and phone are used, and winCid
        ' becomes the title.
        If winMode <> "" Then
            Dim DBLottoWin As DataSet = connect("dblottowinname" & winCid & "dblottowinwhere")
            If DBLottoWin.Tables(0).Rows.Count <> 0 Then
                titleShow = winCid
                staffShow = DBLottoWin.Tables(0).Rows(0).Item("staff")
                phoneShow = DBLottoWin.Tables(0).Rows(0).Item("phone")
            End If
        End If

        ' The row takes the pairs in a different order from objAll, passing L3up (5, 6) before
        ' L2down (3, 4).
        For i = 0 To objAll.Count - 1
            If winMode = "" Then
                ' Without winMode, the title, staff and phone arguments are empty. Both branches
                ' pass the eight text boxes, the current time formatted twice, T1 and TRUN.
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("dataall01", objAll(i)(0), objAll(i)(1), objAll(i)(2), objAll(i)(5), objAll(i)(6), objAll(i)(3), objAll(i)(4), objAll(i)(7), objAll(i)(8), objAll(i)(9), objAll(i)(10), objAll(i)(11), objAll(i)(12), objAll(i)(13), objAll(i)(14), objAll(i)(15), objAll(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, "", "wincid00", "", "", Format(System.DateTime.Now, "dateall03"), Format(System.DateTime.Now, "dateall04"), T1.Text, TRUN.Text)
            Else
                data_local.Data_SEND_ALL.AddData_SEND_ALLRow("dataall02" & staffShow, objAll(i)(0), objAll(i)(1), objAll(i)(2), objAll(i)(5), objAll(i)(6), objAll(i)(3), objAll(i)(4), objAll(i)(7), objAll(i)(8), objAll(i)(9), objAll(i)(10), objAll(i)(11), objAll(i)(12), objAll(i)(13), objAll(i)(14), objAll(i)(15), objAll(i)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, titleShow, staffShow, "", phoneShow, Format(System.DateTime.Now, "dateall03"), Format(System.DateTime.Now, "dateall04"), T1.Text, TRUN.Text)
            End If
        Next
        ' The print form is closed, given the new report and then shown with ShowDialog, so this
        ' method returns only after the user closes the viewer.
        FrmPrint.Close()
        Dim rptDocument As New ReportAll
        rptDocument.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = rptDocument
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub
End Class
