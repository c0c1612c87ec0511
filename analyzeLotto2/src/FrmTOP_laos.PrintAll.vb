' Builds and shows a printable summary from seven list views of numbers and their amounts, and has
' helpers to reset those amounts and re-sort the lists. PrintALL takes the filled rows of each
' list and packs them into side-by-side column pairs of one shared row grid. It adds each grid row
' to the Data_SEND_ALL table of data_local, together with text box values and one database row. It
' then binds data_local to a ReportAll_laos report that FrmPrint shows modally. clear_data writes
' "0" into every amount cell, and the combo box handler re-sorts all seven lists the same way once
' IS_LOADed is set.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOP_laos
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' These hold the query passed to connect, the column names read from the first database row,
    ''' and the two Format patterns for the date stamps, so PrintALL needs them set before it runs.
    ''' </summary>
    Dim gsFRS_UP, gsFormatD, gsFormatDT, gsLST_DOWN, gsLST_UP, gsSQL_MYSQL, gsTIME As String

    Sub PrintALL()
        ' Each call appends new rows, so clearing first keeps rows from an earlier print out of
        ' the report.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim L4add As Integer
        ' Counts the rows whose amount (second sub-item) is filled, and the same test is repeated
        ' for each of the seven lists below.
        For i = 0 To L4.Items.Count - 1
            If L4.Items(i).SubItems(1).Text = String.Empty Or L4.Items(i).SubItems(1).Text = "" Then
            Else
                L4add += 1
            End If
        Next

        Dim L3add As Integer
        For i = 0 To L3.Items.Count - 1
            If L3.Items(i).SubItems(1).Text = String.Empty Or L3.Items(i).SubItems(1).Text = "" Then
            Else
                L3add += 1
            End If
        Next

        Dim L4todadd As Integer
        For i = 0 To L4tod.Items.Count - 1
            If L4tod.Items(i).SubItems(1).Text = String.Empty Or L4tod.Items(i).SubItems(1).Text = "" Then
            Else
                L4todadd += 1
            End If
        Next

        Dim L3toddadd As Integer
        For i = 0 To L3todd.Items.Count - 1
            If L3todd.Items(i).SubItems(1).Text = String.Empty Or L3todd.Items(i).SubItems(1).Text = "" Then
            Else
                L3toddadd += 1
            End If
        Next

        Dim L3frontadd As Integer
        For i = 0 To L3front.Items.Count - 1
            If L3front.Items(i).SubItems(1).Text = String.Empty Or L3front.Items(i).SubItems(1).Text = "" Then
            Else
                L3frontadd += 1
            End If
        Next

        Dim L2frontadd As Integer
        For i = 0 To L2front.Items.Count - 1
            If L2front.Items(i).SubItems(1).Text = String.Empty Or L2front.Items(i).SubItems(1).Text = "" Then
            Else
                L2frontadd += 1
            End If
        Next

        Dim L2backadd As Integer
        For i = 0 To L2back.Items.Count - 1
            If L2back.Items(i).SubItems(1).Text = String.Empty Or L2back.Items(i).SubItems(1).Text = "" Then
            Else
                L2backadd += 1
            End If
        Next

        Dim max As Integer

        ' The grid needs as many rows as the longest filled list, so counts of 3, 5, 0, 2, 1, 4
        ' and 0 give 5 rows.
        max = L4add
        max = Math.Max(max, L3add)
        max = Math.Max(max, L4todadd)
        max = Math.Max(max, L3toddadd)
        max = Math.Max(max, L3frontadd)
        max = Math.Max(max, L2frontadd)
        max = Math.Max(max, L2backadd)

        Dim ArrayTest As _
            New ArrayList
        For f = 0 To max - 1
            ' Slot 0 holds the 1-based row number and slots 1 to 14 take number/amount pairs,
            ' while slots 15 and 16 stay empty.
            Dim args() As String = New String() {f + 1, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            ArrayTest.Add(args)
        Next

        ' Subtracting the rows skipped so far packs the filled rows upward. With amounts "5", "",
        ' "7", the first goes to grid row 0 and the third (i = 2, count = 1) goes to grid row 1,
        ' so no index passes max - 1.
        Dim count As Integer = 0
        count = 0
        ' L4 fills slots 1 and 2, and the loops after it use slots 5-6 for L4tod, 3-4 for L3, 7-8
        ' for L3todd, 9-10 for L3front, 11-12 for L2front and 13-14 for L2back.
        For i = 0 To L4.Items.Count - 1
            If L4.Items(i).SubItems(1).Text = String.Empty Or L4.Items(i).SubItems(1).Text = "" Then
                count += 1
            Else
                ArrayTest(i - count)(1) = L4.Items(i).SubItems(0).Text
                ArrayTest(i - count)(2) = L4.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L4tod.Items.Count - 1
            If L4tod.Items(i).SubItems(1).Text = String.Empty Or L4tod.Items(i).SubItems(1).Text = "" Then
                count += 1
            Else
                ArrayTest(i - count)(5) = L4tod.Items(i).SubItems(0).Text
                ArrayTest(i - count)(6) = L4tod.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L3.Items.Count - 1
            If L3.Items(i).SubItems(1).Text = String.Empty Or L3.Items(i).SubItems(1).Text = "" Then
                count += 1
            Else
                ArrayTest(i - count)(3) = L3.Items(i).SubItems(0).Text
                ArrayTest(i - count)(4) = L3.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L3todd.Items.Count - 1
            If L3todd.Items(i).SubItems(1).Text = String.Empty Or L3todd.Items(i).SubItems(1).Text = "" Then
                count += 1
            Else
                ArrayTest(i - count)(7) = L3todd.Items(i).SubItems(0).Text
                ArrayTest(i - count)(8) = L3todd.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L3front.Items.Count - 1
            If L3front.Items(i).SubItems(1).Text = String.Empty Or L3front.Items(i).SubItems(1).Text = "" Then
                count += 1
            Else
                ArrayTest(i - count)(9) = L3front.Items(i).SubItems(0).Text
                ArrayTest(i - count)(10) = L3front.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L2front.Items.Count - 1
            If L2front.Items(i).SubItems(1).Text = String.Empty Or L2front.Items(i).SubItems(1).Text = "" Then
                count += 1
            Else
                ArrayTest(i - count)(11) = L2front.Items(i).SubItems(0).Text
                ArrayTest(i - count)(12) = L2front.Items(i).SubItems(1).Text
            End If
        Next
        count = 0
        For i = 0 To L2back.Items.Count - 1
            If L2back.Items(i).SubItems(1).Text = String.Empty Or L2back.Items(i).SubItems(1).Text = "" Then
                count += 1
            Else
                ArrayTest(i - count)(13) = L2back.Items(i).SubItems(0).Text
                ArrayTest(i - count)(14) = L2back.Items(i).SubItems(1).Text
            End If
        Next

        ' This SQL text is not run here; it is passed as the first value of each row added below,
        ' and the INSERT prefix is kept unless MODE is non-empty.
        Dim STR_KEEP_START As String = "INSERT INTO DATA_SEND_ALL(ID2,DATES,TIMES,LAO,L4,L4_TOD,L3,L3_TOD,L3F,L2_TOP,L2_DOWE,TR_UP,T2_UP,T3_UP,T2_DOWN,T3_DOWN,T2_TOD,T3_TOD,A,BPM,REF4" _
           & ",REF3,REF23,REF_FOR,CREATES,UPDATES,LST_UP,FRS_UP,RANK1,RANK2) VALUES ("
        If MODE <> "" Then
            STR_KEEP_START = "UPDATE DATA_SEND_ALL  SET LAO=~" 'เขียนใหม่คำสั่ง SQL แบบ update
        End If
        ' Only the first row of the first table is read, so the query must return at least one row
        ' or the indexing below throws.
        Dim ds1 As DataSet = connect(gsSQL_MYSQL)

        For g = 0 To ArrayTest.Count - 1
            ' Slots are passed out of array order, because L4tod's pair (5, 6) comes before L3's
            ' pair (3, 4). Every row repeats the same text box values and database values, plus
            ' the current time formatted once with gsFormatD and once with gsFormatDT.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow(STR_KEEP_START, ArrayTest(g)(0), ArrayTest(g)(1), ArrayTest(g)(2), ArrayTest(g)(5), ArrayTest(g)(6), ArrayTest(g)(3), ArrayTest(g)(4), ArrayTest(g)(7), ArrayTest(g)(8), ArrayTest(g)(9), ArrayTest(g)(10), ArrayTest(g)(11), ArrayTest(g)(12), ArrayTest(g)(13), ArrayTest(g)(14), ArrayTest(g)(15), ArrayTest(g)(16), T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, "", ds1.Tables(0).Rows(0)(gsFRS_UP), ds1.Tables(0).Rows(0)(gsTIME), ds1.Tables(0).Rows(0)(gsLST_UP), ds1.Tables(0).Rows(0)(gsLST_DOWN), Format(Date.Now, gsFormatD), Format(Date.Now, gsFormatDT), "", "")
        Next
        ' The form is closed first because ShowDialog cannot be called on a form that is already
        ' visible.
        FrmPrint.Close()
        Dim report As New ReportAll_laos
        report.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = report
        FrmPrint.CrystalReportViewer1.RefreshReport()
        ' ShowDialog blocks until the print window is closed.
        FrmPrint.ShowDialog()
    End Sub

    Private Sub Keep2Up_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxX3.TextChanged

    End Sub

    ''' <summary>
    ''' Assigning the Integer 0 stores the text "0", which is not empty, so every item counts as
    ''' filled in a later PrintALL.
    ''' </summary>
    Sub clear_data()
        For i = 0 To L4.Items.Count - 1
            L4.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L4tod.Items.Count - 1
            L4tod.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L3.Items.Count - 1
            L3.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L3todd.Items.Count - 1
            L3todd.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L3front.Items.Count - 1
            L3front.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L2front.Items.Count - 1
            L2front.Items(i).SubItems(1).Text = 0
        Next
        For i = 0 To L2back.Items.Count - 1
            L2back.Items(i).SubItems(1).Text = 0
        Next
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Selection changes raised while IS_LOADed is not True are ignored.
        If IS_LOADed = True Then
            ' Index 0 applies SortNUM to all seven lists and any other index applies Sort, so the
            ' lists always share one ordering.
            If ComboBox1.SelectedIndex = 0 Then
                SortNUM(L4)
                SortNUM(L4tod)
                SortNUM(L3)
                SortNUM(L3todd)
                SortNUM(L3front)
                SortNUM(L2front)
                SortNUM(L2back)

            Else
                Sort(L4)
                Sort(L4tod)
                Sort(L3)
                Sort(L3todd)
                Sort(L3front)
                Sort(L2front)
                Sort(L2back)
            End If
        End If
    End Sub

End Class
