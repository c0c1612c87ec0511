' Builds the combined print report. PrintALL reads eight two-column list views and drops entries
' whose second column is empty or a single space. It lays the remaining entries side by side in
' one table, so row k holds the k-th kept entry of every list. It then appends those rows to
' data_local.Data_SEND_ALL with the form's totals and stored rates, binds a ReportAll and shows it
' modally in FrmPrint. The other handlers select a box's text and stop the refresh timer.
Imports C1.Win.C1FlexGrid

Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' PrintALL reads both fields: DateENG is prefixed to COMMNOO in each report row's first
    ''' column, and strDataBaseName is passed to connect.
    ''' </summary>
    Dim DateENG, strDataBaseName As String

    Sub PrintALL()
        ' Every call appends to this same table, so clearing it first keeps rows from an earlier
        ' print out of the report.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim rateData As DataSet

        ' F first counts kept LrunUp entries and is later reused as the maximum of all eight
        ' counts.
        Dim s = 0, s2 = 0, s3 = 0, t As Integer = 0, t2 As Integer = 0, t3 As Integer = 0, F As Integer, F2 As Integer
        ' An entry counts only when its second column is neither empty nor a single space. This
        ' test must match the filling loops below, because they index the table by the same count.
        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(1).Text = " " Or L2up.Items(i).SubItems(1).Text = "" Then

            Else
                s += 1
            End If
        Next
        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = " " Or L2down.Items(i).SubItems(1).Text = "" Then

            Else
                t += 1
            End If
        Next
        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(1).Text = " " Or L3up.Items(i).SubItems(1).Text = "" Then

            Else
                s2 += 1
            End If
        Next
        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(1).Text = " " Or L3down.Items(i).SubItems(1).Text = "" Then

            Else
                t2 += 1
            End If
        Next
        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = " " Or L2tod.Items(i).SubItems(1).Text = "" Then

            Else
                s3 += 1
            End If
        Next
        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(1).Text = " " Or L3tod.Items(i).SubItems(1).Text = "" Then

            Else
                t3 += 1
            End If
        Next

        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = " " Or LrunUp.Items(i).SubItems(1).Text = "" Then

            Else
                F += 1
            End If
        Next


        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = " " Or LrunDown.Items(i).SubItems(1).Text = "" Then

            Else
                F2 += 1
            End If
        Next
        ' F becomes the longest kept list, so the table has just enough rows. For example, counts
        ' 3,5,0,2,1,0,4,2 give F = 5.
        F = Math.Max(F, s)
        F = Math.Max(F, t)
        F = Math.Max(F, s2)
        F = Math.Max(F, t2)
        F = Math.Max(F, s3)
        F = Math.Max(F, t3)
        F = Math.Max(F, F2)

        Dim BASENUM As New ArrayList
        ' Each row has 17 cells. Cell 0 is the 1-based row number, and cells 1 to 16 hold one pair
        ' per list; a pair stays empty once a shorter list runs out.
        For ss As Integer = 0 To F - 1
            Dim str() As String = New String() {ss + 1, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            BASENUM.Add(str)
        Next

        ' a counts blanks skipped so far, so i - a is the next free row. For items A, blank, B,
        ' the blank makes a = 1 and B at i = 2 lands in row 1, under A. It is reset before each
        ' list.
        Dim a As Integer

        For i = 0 To L2up.Items.Count - 1
            If L2up.Items(i).SubItems(1).Text = " " Or L2up.Items(i).SubItems(1).Text = "" Then
                a = a + 1
            Else

                ' Item column 0 fills the odd cell and column 1 the even cell. L2up uses 1-2,
                ' L2down 3-4, L3up 5-6, L3down 7-8, L2tod 9-10, L3tod 11-12, LrunUp 13-14 and
                ' LrunDown 15-16.
                BASENUM(i - a)(1) = L2up.Items(i).SubItems(0).Text
                BASENUM(i - a)(2) = L2up.Items(i).SubItems(1).Text

            End If
        Next
        a = 0

        For i = 0 To L3up.Items.Count - 1
            If L3up.Items(i).SubItems(1).Text = " " Or L3up.Items(i).SubItems(1).Text = "" Then
                a = a + 1
            Else
                BASENUM(i - a)(5) = L3up.Items(i).SubItems(0).Text
                BASENUM(i - a)(6) = L3up.Items(i).SubItems(1).Text
            End If
        Next

        a = 0

        For i = 0 To L2down.Items.Count - 1
            If L2down.Items(i).SubItems(1).Text = " " Or L2down.Items(i).SubItems(1).Text = "" Then
                a = a + 1
            Else
                BASENUM(i - a)(3) = L2down.Items(i).SubItems(0).Text
                BASENUM(i - a)(4) = L2down.Items(i).SubItems(1).Text
            End If
        Next

        a = 0

        For i = 0 To L3down.Items.Count - 1
            If L3down.Items(i).SubItems(1).Text = " " Or L3down.Items(i).SubItems(1).Text = "" Then
                a = a + 1
            Else
                BASENUM(i - a)(7) = L3down.Items(i).SubItems(0).Text
                BASENUM(i - a)(8) = L3down.Items(i).SubItems(1).Text
            End If
        Next

        a = 0

        For i = 0 To L2tod.Items.Count - 1
            If L2tod.Items(i).SubItems(1).Text = " " Or L2tod.Items(i).SubItems(1).Text = "" Then
                a = a + 1
            Else
                BASENUM(i - a)(9) = L2tod.Items(i).SubItems(0).Text
                BASENUM(i - a)(10) = L2tod.Items(i).SubItems(1).Text
            End If
        Next

        a = 0

        For i = 0 To L3tod.Items.Count - 1
            If L3tod.Items(i).SubItems(1).Text = " " Or L3tod.Items(i).SubItems(1).Text = "" Then
                a = a + 1
            Else
                BASENUM(i - a)(11) = L3tod.Items(i).SubItems(0).Text
                BASENUM(i - a)(12) = L3tod.Items(i).SubItems(1).Text
            End If
        Next


        a = 0

        For i = 0 To LrunUp.Items.Count - 1
            If LrunUp.Items(i).SubItems(1).Text = " " Or LrunUp.Items(i).SubItems(1).Text = "" Then
                a = a + 1
            Else
                BASENUM(i - a)(13) = LrunUp.Items(i).SubItems(0).Text
                BASENUM(i - a)(14) = LrunUp.Items(i).SubItems(1).Text
            End If
        Next

        a = 0

        For i = 0 To LrunDown.Items.Count - 1
            If LrunDown.Items(i).SubItems(1).Text = " " Or LrunDown.Items(i).SubItems(1).Text = "" Then
                a = a + 1
            Else
                BASENUM(i - a)(15) = LrunDown.Items(i).SubItems(0).Text
                BASENUM(i - a)(16) = LrunDown.Items(i).SubItems(1).Text
            End If
        Next

        ' Only the first row of the first table is read, and only inside the loop, so when every
        ' list is blank no row is added and the rates are never touched.
        rateData = connect(strDataBaseName)


        For rowData As Integer = 0 To BASENUM.Count - 1
            ' Pairs are passed as 1-2, 5-6, 3-4, then 7 to 16, so the L3up pair precedes the
            ' L2down pair. The text-box totals, rates and today's date in two formats repeat on
            ' every row.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(DateENG + " " + COMMNOO, BASENUM(rowData)(0), BASENUM(rowData)(1), BASENUM(rowData)(2), BASENUM(rowData)(5), BASENUM(rowData)(6), BASENUM(rowData)(3), BASENUM(rowData)(4), BASENUM(rowData)(7), BASENUM(rowData)(8), BASENUM(rowData)(9), BASENUM(rowData)(10), BASENUM(rowData)(11), BASENUM(rowData)(12), BASENUM(rowData)(13), BASENUM(rowData)(14), BASENUM(rowData)(15), BASENUM(rowData)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, TrunDown.Text, rateData.Tables(0).Rows(0)("num_rate_2"), rateData.Tables(0).Rows(0)("num_rate_2_down"), rateData.Tables(0).Rows(0)("num_rate_2_tod"), rateData.Tables(0).Rows(0)("num_rate_3"), Format(Date.Now, "yyyy-MM-dd"), Format(Date.Now, "dd/MM/yyyy"), T1.Text, TRUN.Text)
        Next
        ' ShowDialog cannot be called on a visible form, so FrmPrint is closed before it is
        ' reopened with the new report.
        FrmPrint.Close()
        Dim Report As New ReportAll
        Report.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = Report
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    Private Sub Keep2Up_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Keep2Up.TextChanged

    End Sub
    ''' <summary>
    ''' Selecting everything on focus lets typing replace the old value. sender is called
    ''' late-bound, so each handled control must have selectall.
    ''' </summary>
    Private Sub Gfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Keep2Up.GotFocus, Keep3Down.GotFocus, Keep3tod.GotFocus, Keep2tod.GotFocus, Keep3Up.GotFocus, Keep2Down.GotFocus, KeepRunDown.GotFocus, KeepRunUp.GotFocus
        sender.selectall()
    End Sub
    ''' <summary>
    ''' A click into a box that already has focus raises no GotFocus, so the click repeats the
    ''' selection.
    ''' </summary>
    Private Sub Gfocus2(ByVal sender As Object, ByVal e As System.EventArgs) Handles Keep2Up.MouseClick, Keep3Down.MouseClick, Keep3tod.MouseClick, Keep2tod.MouseClick, Keep3Up.MouseClick, Keep2Down.MouseClick, KeepRunDown.MouseClick, KeepRunUp.MouseClick
        sender.selectall()
    End Sub


    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Disabling TimerRefresh stops its Tick events, and the button is then relabelled with
        ' fixed text.
        TimerRefresh.Enabled = False
        ButtonX1.Text = "ตกลง"
    End Sub

End Class
