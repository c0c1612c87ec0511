' Builds and shows a printable summary of the eight number lists on this form, and runs a seconds
' countdown shown on ButtonX1. PrintALL counts each list's kept entries, sizes a grid of string
' rows to the longest list, and fills each list's columns from the top down, skipping entries with
' an empty or marker second column. It then writes one table row per grid row into data_local,
' adds textbox values and user details read from the database, binds the report and shows it in
' FrmPrint as a modal dialog. TimerRefresh_Tick reads the number out of ButtonX1's text, lowers it
' by one each tick and calls Refreshข้อมูลใหม่ when it reaches zero.
Imports C1.Win.C1FlexGrid
Imports analyze_Lotto2.LottoModule
Imports analyze_Lotto2.LottoM2
Imports DevComponents.DotNetBar
Imports analyze_Lotto2.LottoConnect
Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub PrintALL()
        ' The table is cleared first so that repeated prints do not add to rows from an earlier
        ' call.
        data_local.Data_SEND_ALL.Rows.Clear()
        Dim data_listview As DataSet
        Dim g As Integer = 0
        ' An item is kept only when its second subitem is neither empty nor the single marker
        ' letter; g and the counters a to h below use this same test on the other seven lists.
        For i As Integer = 0 To L2up.Items.Count - 1
            If (L2up.Items(i).SubItems(1).Text = "ก" Or L2up.Items(i).SubItems(1).Text = "") Then
            Else
                g += 1
            End If
        Next

        Dim a As Integer = 0
        For i As Integer = 0 To L2down.Items.Count - 1
            If (L2down.Items(i).SubItems(1).Text = "ก" Or L2down.Items(i).SubItems(1).Text = "") Then
            Else
                a += 1
            End If

        Next

        Dim b As Integer = 0
        For i As Integer = 0 To L3up.Items.Count - 1
            If (L3up.Items(i).SubItems(1).Text = "ก" Or L3up.Items(i).SubItems(1).Text = "") Then
            Else
                b += 1
            End If

        Next

        Dim c As Integer = 0
        For i As Integer = 0 To L3down.Items.Count - 1
            If (L3down.Items(i).SubItems(1).Text = "ก" Or L3down.Items(i).SubItems(1).Text = "") Then
            Else
                c += 1
            End If

        Next


        Dim d As Integer = 0
        For i As Integer = 0 To L2tod.Items.Count - 1
            If (L2tod.Items(i).SubItems(1).Text = "ก" Or L2tod.Items(i).SubItems(1).Text = "") Then
            Else
                d += 1
            End If

        Next


        Dim e As Integer = 0
        For i As Integer = 0 To L3tod.Items.Count - 1
            If (L3tod.Items(i).SubItems(1).Text = "ก" Or L3tod.Items(i).SubItems(1).Text = "") Then
            Else
                e += 1
            End If

        Next


        Dim f As Integer = 0
        For i As Integer = 0 To LrunUp.Items.Count - 1
            If (LrunUp.Items(i).SubItems(1).Text = "ก" Or LrunUp.Items(i).SubItems(1).Text = "") Then
            Else
                f += 1
            End If

        Next

        Dim h As Integer = 0

        For i As Integer = 0 To LrunDown.Items.Count - 1
            If (LrunDown.Items(i).SubItems(1).Text = "ก" Or LrunDown.Items(i).SubItems(1).Text = "") Then
            Else
                h += 1
            End If

        Next
        Dim rowcount As Integer

        ' The grid needs as many rows as the longest filtered list: for example, with g = 3, a = 5
        ' and the rest 0, rowcount is 5 and L2up leaves rows 3 and 4 blank.
        rowcount = g
        rowcount = Math.Max(rowcount, a)
        rowcount = Math.Max(rowcount, b)
        rowcount = Math.Max(rowcount, c)
        rowcount = Math.Max(rowcount, d)
        rowcount = Math.Max(rowcount, e)
        rowcount = Math.Max(rowcount, f)
        rowcount = Math.Max(rowcount, h)
        Dim mylist As New ArrayList
        For row As Integer = 0 To rowcount - 1
            ' Each row has 17 strings: slot 0 is the 1-based row number, converted to text, and
            ' slots 1 to 16 are eight pairs of first and second subitem text, one pair per list.
            Dim vals() As String = {row + 1, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
            mylist.Add(vals)
        Next


        ' k1 counts the items skipped so far, so i - k1 is the item's place among the kept items.
        ' With items kept, skipped, kept, they fill rows 0 and 1. The fill uses the same test as
        ' the count, so the index stays below rowcount.
        Dim k1 As Integer = 0
        k1 = 0
        For i As Integer = 0 To L2up.Items.Count - 1
            If (L2up.Items(i).SubItems(1).Text = "ก" Or L2up.Items(i).SubItems(1).Text = "") Then
                k1 += 1
            Else
                mylist(i - k1)(1) = L2up.Items(i).SubItems(0).Text
                mylist(i - k1)(2) = L2up.Items(i).SubItems(1).Text
            End If

        Next

        k1 = 0
        For i As Integer = 0 To L3up.Items.Count - 1
            If (L3up.Items(i).SubItems(1).Text = "ก" Or L3up.Items(i).SubItems(1).Text = "") Then
                k1 += 1
            Else
                mylist(i - k1)(5) = L3up.Items(i).SubItems(0).Text
                mylist(i - k1)(6) = L3up.Items(i).SubItems(1).Text
            End If

        Next

        k1 = 0
        For i As Integer = 0 To L2down.Items.Count - 1
            If (L2down.Items(i).SubItems(1).Text = "ก" Or L2down.Items(i).SubItems(1).Text = "") Then
                k1 += 1
            Else
                mylist(i - k1)(3) = L2down.Items(i).SubItems(0).Text
                mylist(i - k1)(4) = L2down.Items(i).SubItems(1).Text
            End If

        Next

        k1 = 0
        For i As Integer = 0 To L3down.Items.Count - 1
            ' These operands are in the reverse order, but the test is the same as in the counting
            ' loop above, so the index rule still holds.
            If (L3down.Items(i).SubItems(1).Text = "" Or L3down.Items(i).SubItems(1).Text = "ก") Then
                k1 += 1
            Else
                mylist(i - k1)(7) = L3down.Items(i).SubItems(0).Text
                mylist(i - k1)(8) = L3down.Items(i).SubItems(1).Text
            End If

        Next

        k1 = 0
        For i As Integer = 0 To L2tod.Items.Count - 1
            If (L2tod.Items(i).SubItems(1).Text = "" Or L2tod.Items(i).SubItems(1).Text = "ก") Then
                k1 += 1
            Else
                mylist(i - k1)(9) = L2tod.Items(i).SubItems(0).Text
                mylist(i - k1)(10) = L2tod.Items(i).SubItems(1).Text
            End If

        Next

        k1 = 0
        For i As Integer = 0 To L3tod.Items.Count - 1
            If (L3tod.Items(i).SubItems(1).Text = "" Or L3tod.Items(i).SubItems(1).Text = "ก") Then
                k1 += 1
            Else
                mylist(i - k1)(11) = L3tod.Items(i).SubItems(0).Text
                mylist(i - k1)(12) = L3tod.Items(i).SubItems(1).Text
            End If

        Next

        k1 = 0
        For i As Integer = 0 To LrunUp.Items.Count - 1
            If (LrunUp.Items(i).SubItems(1).Text = "" Or LrunUp.Items(i).SubItems(1).Text = "ก") Then
                k1 += 1
            Else
                mylist(i - k1)(13) = LrunUp.Items(i).SubItems(0).Text
                mylist(i - k1)(14) = LrunUp.Items(i).SubItems(1).Text
            End If

        Next


        k1 = 0

        For i As Integer = 0 To LrunDown.Items.Count - 1
            If (LrunDown.Items(i).SubItems(1).Text = "" Or LrunDown.Items(i).SubItems(1).Text = "ก") Then
                k1 += 1
            Else
                mylist(i - k1)(15) = LrunDown.Items(i).SubItems(0).Text
                mylist(i - k1)(16) = LrunDown.Items(i).SubItems(1).Text
            End If

        Next
        ' When CheckBox1 is checked, a suffix is added to the report title passed as the first
        ' field of every row.
        Dim re As String = ""
        If CheckBox1.Checked = True Then re = " (ล่าง) "

        ' Every row reads Rows(0) of user_info, so that table must return at least one row.
        data_listview = LottoModule.connect("select * from user_info")
        For i As Integer = 0 To mylist.Count - 1
            ' The pairs are passed in the order 2up, 3up, 2down, 3down, so array slots 5 and 6
            ' come before 3 and 4. Date.Now is formatted separately for the date and the time, so
            ' the two values can fall in different seconds.
            data_local.Data_SEND_ALL.AddData_SEND_ALLRow("ชุดเลขเด็ด" & re, mylist(i)(0), mylist(i)(1), mylist(i)(2), mylist(i)(5), mylist(i)(6) _
            , mylist(i)(3), mylist(i)(4), mylist(i)(7), mylist(i)(8), mylist(i)(9), mylist(i)(10) _
            , mylist(i)(11), mylist(i)(12), mylist(i)(13), mylist(i)(14), mylist(i)(15), mylist(i)(16), _
            T2Up.Text, T3Up.Text, T2Down.Text, T3Down.Text, T2tod.Text, T3tod.Text, TrunUp.Text, _
            TrunDown.Text, data_listview.Tables(0).Rows(0)("NameSender"), data_listview.Tables(0).Rows(0)("NameMark"), _
            data_listview.Tables(0).Rows(0)("owner_name"), data_listview.Tables(0).Rows(0)("NameHouse"), Format(Date.Now, "dd MMMM yyyy"), Format(Date.Now, "HH:mm:ss"), T1.Text, TRUN.Text)
        Next
        ' Any open FrmPrint is closed before the new report is bound, and ShowDialog blocks until
        ' the user closes it.
        FrmPrint.Close()
        Dim report As New ReportAll
        report.SetDataSource(data_local)
        FrmPrint.CrystalReportViewer1.ReportSource = report
        FrmPrint.CrystalReportViewer1.RefreshReport()
        FrmPrint.ShowDialog()
    End Sub

    ''' <summary>
    ''' This one empty handler is attached to both Keep2Up and TextBoxX3.
    ''' </summary>
    Private Sub Keep2Up_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keep2Up.TextChanged, TextBoxX3.TextChanged
    End Sub
    Private Sub ButtonX1_Click(sender As System.Object, e As System.EventArgs) Handles ButtonX1.Click
        ' After this fixed word is set, the timer's parse finds no number, so the countdown stops
        ' until the text again holds a number.
        ButtonX1.Text = "เริ่ม"
    End Sub

    Private Sub TimerRefresh_Tick(sender As System.Object, e As System.EventArgs) Handles TimerRefresh.Tick
        ' While ButtonX1 is hidden, ticks do nothing, which pauses the countdown.
        If ButtonX1.Visible = False Then Exit Sub
        Dim second As Integer
        ' Removing the prefix and suffix words leaves just the number, so the countdown text has
        ' to keep that exact form.
        If Not Integer.TryParse(ButtonX1.Text.Replace("ระหว่างกำหนด", "").Replace("วินาที", ""), second) Then Exit Sub

        ' A value of 0 starts the refresh with False; any other value is written back one lower,
        ' so a 5 in the text becomes 4.
        Select Case second
            Case 0
                Refreshข้อมูลใหม่(False)

            Case Else
                ButtonX1.Text = "ระหว่างกำหนด" & second - 1 & "วินาที"
        End Select

    End Sub
End Class
