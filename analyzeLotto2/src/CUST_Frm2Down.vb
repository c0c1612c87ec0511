''' <summary>
''' Builds a table of amounts for the two-digit numbers 00 to 99, with one column per member from
''' list_member, a total column and a total row at the bottom, and shows it in ListViewEx1 and
''' DataGridView1. Load only starts Timer1. Its first tick stops the timer and runs ยอดรวม to fill
''' the list from the ACT_Detail_tb table of data_local. It then either prints and closes when
''' PrintOnly is set, or copies the list into the grid through sumGrid. Button1_Click_1 (F2) removes
''' rows and hides columns whose totals are blank and copies again, Button3_Click (F1) shows a print
''' preview, and Escape closes the form. The grid is filled only from the list view, and is rebuilt
''' from it each time.
''' </summary>
Public Class CUST_Frm2Down

    Public MODE = "Win_Constant"
    ''' <summary>
    ''' Set before the form is shown; when True, the first timer tick prints the totals and closes
    ''' the form without filling the grid.
    ''' </summary>
    Public PrintOnly As Boolean = False
    Dim pay, per, keep As Decimal


    ''' <summary>
    ''' F1, F2 and Escape are reported as handled after their actions; other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            ' Nothing is passed for sender and e because neither handler reads them.
            Button3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F2 Then
            Button1_Click_1(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.Escape Then
            F4()
            Return True

        End If
        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, including the one Timer1_Tick makes in print-only mode.
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The totals are not built here; Timer1_Tick builds them on its first tick, after Load has
        ' returned.
        Timer1.Enabled = True
    End Sub
    Sub ยอดรวม()
        ' The panel message is shown and DoEvents lets it paint before the query and fill.
        ' BeginUpdate holds list repaints until the EndUpdate at the end.
        PanelEx1.Text = "กำลังรวบรวมยอด"
        PanelEx1.Visible = True
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear()
        Application.DoEvents()
        ListViewEx1.Columns.Add("No.", 50, HorizontalAlignment.Center)
        ' Members come back sorted by rate, so member columns appear in rate order. Each header is
        ' written as name, " : ", rate, and the matching loop below splits on that separator.
        Dim dsOdd As DataSet = connect("select * from list_member order by rate;")
        Dim width As Integer = 700
        ' Up to 8 members share 700 pixels, so 5 members get 140 each; more members get a fixed
        ' 80. With no members the fixed 80 is also used.
        If dsOdd.Tables(0).Rows.Count > 0 AndAlso dsOdd.Tables(0).Rows.Count <= 8 Then
            width = CInt(width / dsOdd.Tables(0).Rows.Count)
        Else
            width = 80
        End If
        For k As Integer = 0 To dsOdd.Tables(0).Rows.Count - 1
            ListViewEx1.Columns.Add(dsOdd.Tables(0).Rows(k)("mem_name") & " : " & dsOdd.Tables(0).Rows(k)("rate"), width, HorizontalAlignment.Right)
        Next
        ListViewEx1.Columns.Add("รวม", 100, HorizontalAlignment.Right)

        Dim row As Integer = 0
        ' Rows 0 to 99 are labelled 00 to 99, so a row's index equals its number and CInt of a
        ' two-digit string can be used directly as the index. Row 100 is the light green total
        ' row. Every cell starts at 0 so CDec can read it when amounts are added.
        For jj As Integer = 0 To 100
            With ListViewEx1
                If jj = 100 Then
                    row = .Items.Count
                    .Items.Add(Microsoft.VisualBasic.Format(jj, "รวม"))
                    For k As Integer = 0 To ListViewEx1.Columns.Count - 1
                        .Items(row).SubItems.Add(0)
                    Next
                    .Items(row).BackColor = Color.LightGreen
                Else
                    row = .Items.Count
                    .Items.Add(Microsoft.VisualBasic.Format(jj, "00"))
                    For k As Integer = 0 To ListViewEx1.Columns.Count - 1
                        .Items(row).SubItems.Add(0)
                    Next
                End If
            End With
        Next


        Dim ds As DataSet = data_local
        For i As Integer = 0 To ds.Tables("ACT_Detail_tb").Rows.Count - 1
            ' If no column header matches the member name, the amount is added to no column.
            Dim col As Integer = -1
            ' Only columns 1 to Count-2 are member columns; column 0 holds the number label and
            ' the last column holds the total.
            For ii As Integer = 1 To ListViewEx1.Columns.Count - 2
                If ListViewEx1.Columns(ii).Text.ToString.Substring(0, ListViewEx1.Columns(ii).Text.ToString.IndexOf(" : ")) = ds.Tables("ACT_Detail_tb").Rows(i)("mem_name") Then
                    col = ii
                    Exit For
                End If
            Next
            If col = -1 Then Continue For
            Dim num As String = ds.Tables("ACT_Detail_tb").Rows(i)("num")
            Dim num2 As String = ""
            'หวยล่าง
            Dim price As Decimal = 0, price_ As Decimal = 0
            ' A blank price or price_ stays 0 instead of being converted.
            If ds.Tables("ACT_Detail_tb").Rows(i)("price").ToString <> "" Then price = ds.Tables("ACT_Detail_tb").Rows(i)("price")
            If ds.Tables("ACT_Detail_tb").Rows(i)("price_").ToString <> "" Then price_ = ds.Tables("ACT_Detail_tb").Rows(i)("price_")
            ' Only two-character num values are counted; any other length adds nothing and goes on
            ' to the next row.
            If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Length <> 2 Then

            Else
                ' Rows are kept only for the two heads named here, and a โต๊ด-head row also needs
                ' a rate_name with the same text.
                If ds.Tables("ACT_Detail_tb").Rows(i)("head").ToString <> "Rate_name_2ล่าง" And ds.Tables("ACT_Detail_tb").Rows(i)("head").ToString <> "Rate_name_2โต๊ด" Then Continue For
                If ds.Tables("ACT_Detail_tb").Rows(i)("head").ToString = "Rate_name_2โต๊ด" And ds.Tables("ACT_Detail_tb").Rows(i)("rate_name").ToString <> "Rate_name_2โต๊ด" Then Continue For
                ' For such a row the amount comes from price_ and moves into price, and price_
                ' becomes 0, so a reversed number gets nothing added.
                If ds.Tables("ACT_Detail_tb").Rows(i)("head").ToString = "Rate_name_2โต๊ด" And ds.Tables("ACT_Detail_tb").Rows(i)("rate_name").ToString = "Rate_name_2โต๊ด" Then
                    price = ds.Tables("ACT_Detail_tb").Rows(i)("price_")
                    price_ = 0
                End If
                ' When price_ has text and num has neither ต nor ถ, num2 is num with its two
                ' characters swapped. For num 37 and price_ 10, row 73 of this member's column
                ' gains 10 while row 37 gains price.
                If ds.Tables("ACT_Detail_tb").Rows(i)("price_").ToString <> "" And ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.IndexOf("ต") = -1 And ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.IndexOf("ถ") = -1 Then
                    num2 = ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1) & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0)
                End If

                'หวย 2 บน
                If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString = "ri" Then

                    ' For num ri, price is added once to each of the ten rows 00, 11, ..., 99.
                    ' With price 5, each of those rows gains 5 and the member's column total gains
                    ' 50.
                    Dim rar As New ArrayList
                    rar.Add("00")
                    rar.Add("11")
                    rar.Add("22")
                    rar.Add("33")
                    rar.Add("44")
                    rar.Add("55")
                    rar.Add("66")
                    rar.Add("77")
                    rar.Add("88")
                    rar.Add("99")
                    For j As Integer = 0 To rar.Count - 1
                        ListViewEx1.Items(CInt(rar(j))).SubItems(col).Text = CDec(ListViewEx1.Items(CInt(rar(j))).SubItems(col).Text) + price

                    Next
                ElseIf ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.IndexOf("ต") = 0 Then
                    Dim ray As New ArrayList
                    ' When num starts with ต, its second character is joined to ten prefixes to
                    ' make keys, and price is added at the row that CInt gives for each key.
                    ray.Add("ต" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))

                    ray.Add("เ" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    ray.Add("ค " & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    ray.Add("ค-" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    ray.Add("ค" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    ray.Add("จ" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    ray.Add("กค" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    ray.Add("ก-" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    ray.Add("กก" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    ray.Add("ถ" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(1))
                    For j As Integer = 0 To ray.Count - 1
                        ListViewEx1.Items(CInt(ray(j))).SubItems(col).Text = CDec(ListViewEx1.Items(CInt(ray(j))).SubItems(col).Text) + price
                    Next
                ElseIf ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.IndexOf("ต") = 1 Then
                    Dim ray As New ArrayList
                    ' When ต is the second character, the first character is joined to ten
                    ' suffixes to make keys, and price is added once per key.
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ต")

                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "เ")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ค ")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ค-")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ค")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "จ")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "กค")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ก-")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "กก")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ถ")

                    For j As Integer = 0 To ray.Count - 1
                        ListViewEx1.Items(CInt(ray(j))).SubItems(col).Text = CDec(ListViewEx1.Items(CInt(ray(j))).SubItems(col).Text) + price
                    Next

                ElseIf ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.IndexOf("ถ") <> -1 Then
                    Dim ray As New ArrayList

                    ' When num contains ถ, ten keys with the first character in front come first,
                    ' then keys with that character after each prefix it differs from. Price is
                    ' added once per key.
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ต")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "เ")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ค ")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ค-")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ค")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "จ")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "กค")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ก-")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "กก")
                    ray.Add(ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) & "ถ")
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "ต" Then ray.Add("ต" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "เ" Then ray.Add("เ" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "ค " Then ray.Add("ค " & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "ค-" Then ray.Add("ค-" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "ค" Then ray.Add("ค" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "จ" Then ray.Add("จ" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "กค" Then ray.Add("กค" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "ก-" Then ray.Add("ก-" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "กก" Then ray.Add("กก" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    If ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0) <> "ถ" Then ray.Add("ถ" & ds.Tables("ACT_Detail_tb").Rows(i)("num").ToString.Chars(0))
                    For j As Integer = 0 To ray.Count - 1
                        ListViewEx1.Items(CInt(ray(j))).SubItems(col).Text = CDec(ListViewEx1.Items(CInt(ray(j))).SubItems(col).Text) + price
                    Next
                Else


                    ' Any other two-character num is used as a row index only when IsNumeric
                    ' accepts it; for num 05, row 5 gains price.
                    If IsNumeric(num) Then
                        ListViewEx1.Items(CInt(num)).SubItems(col).Text = CDec(ListViewEx1.Items(CInt(num)).SubItems(col).Text) + price
                    End If
                End If
                ' num2 is set only in the swap case above, so price_ is added here only for plain
                ' two-character numbers.
                If num2 <> "" Then
                    If IsNumeric(num2) Then
                        ListViewEx1.Items(CInt(num2)).SubItems(col).Text = CDec(ListViewEx1.Items(CInt(num2)).SubItems(col).Text) + price_
                    End If
                End If
            End If

        Next
        Dim grandX As Decimal = 0
        ' Column totals skip the total row. At this point every cell in the total column is still
        ' 0, so this loop leaves the bottom-right cell at 0.
        For i As Integer = 1 To ListViewEx1.Columns.Count - 1
            Dim sum As Decimal = 0
            For j As Integer = 0 To ListViewEx1.Items.Count - 2

                ' Each cell is read as Decimal, so an amount such as 2.5 counts in full.
                sum += CDec(ListViewEx1.Items(j).SubItems(i).Text)
            Next
            ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(i).Text = sum
        Next
        ' Row totals include the total row. Its member cells now hold the column totals, so its
        ' total cell becomes the sum of all member columns.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim sum As Decimal = 0
            For j As Integer = 1 To ListViewEx1.Columns.Count - 2

                sum += CDec(ListViewEx1.Items(i).SubItems(j).Text)
            Next
            ListViewEx1.Items(i).SubItems(ListViewEx1.Columns.Count - 1).Text = sum

        Next
        ' Zeros are blanked only after both sums, because CDec("") would throw. Button1_Click_1
        ' uses the blank text to find empty rows and columns.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            For ii As Integer = 1 To ListViewEx1.Columns.Count - 1
                If ListViewEx1.Items(i).SubItems(ii).Text = 0 Then
                    ListViewEx1.Items(i).SubItems(ii).Text = ""
                End If
            Next
        Next
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()


    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        F1()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        F2()
    End Sub

    Sub F1()
        ' เรียง F1
        Dim column As ColumnHeader
        ' Sorts the rows by the text of column 3 in ascending order through ListViewComparer.
        ' Column 3 must exist, so at least two member columns are needed.
        column = ListViewEx1.Columns.Item(3)

        ListViewEx1.ListViewItemSorter = New ListViewComparer(3, SortOrder.Ascending)
        ListViewEx1.Sort()

    End Sub
    Sub F2()
        Dim column As ColumnHeader
        column = ListViewEx1.Columns.Item(2)

        ' Sorts the rows by column 2 in descending order. Column 2 exists once there is at least
        ' one member column.
        ListViewEx1.ListViewItemSorter = New ListViewComparer(2, SortOrder.Descending)
        ListViewEx1.Sort()

    End Sub
    Sub F4()
        ' Closing raises FormClosing, which clears the list.
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped before the work, so the totals are built only once.
        Timer1.Enabled = False
        ยอดรวม()
        ' In print-only mode the totals are printed and the form closes. sumGrid below then does
        ' nothing because PrintOnly is True.
        If PrintOnly Then
            Dim t As String = Label1.Text
            t = "w"

            Button3_Click(Nothing, Nothing)
            Me.Close()
        End If

        sumGrid()
    End Sub

    Sub sumGrid()
        ' The grid is rebuilt from scratch on each call, columns and rows, from the list view as
        ' it stands.
        If PrintOnly = False Then
            DataGridView1.Rows.Clear()

            DataGridView1.Columns.Clear()
            For ic As Integer = 0 To ListViewEx1.Columns.Count - 1
                ' Each grid column takes the list column's header text, and its width is raised to
                ' MinimumWidth when the list column is narrower.
                DataGridView1.Columns.Add(ic, ListViewEx1.Columns(ic).Text)
                ' Columns hidden with a width of 0 are hidden in the grid too.
                DataGridView1.Columns(ic).Width = Math.Max(ListViewEx1.Columns(ic).Width, DataGridView1.Columns(ic).MinimumWidth)
                DataGridView1.Columns(ic).Visible = ListViewEx1.Columns(ic).Width > 0
                DataGridView1.Columns(ic).ReadOnly = True
                DataGridView1.Columns(ic).SortMode = DataGridViewColumnSortMode.NotSortable
                If ic = 0 Then
                    ' The number column stays in place when the grid scrolls sideways.
                    DataGridView1.Columns(0).Frozen = True
                    DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.LightGreen

                Else
                    DataGridView1.Columns(ic).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next

            For r As Integer = 0 To ListViewEx1.Items.Count - 1
                DataGridView1.Rows.Add(1)

                For c As Integer = 0 To ListViewEx1.Columns.Count - 1

                    ' Cells copy the list text as it is, so zeros blanked in the list stay blank
                    ' in the grid.
                    DataGridView1.Item(c, r).Value = ListViewEx1.Items(r).SubItems(c).Text

                    ' The last row, which holds the totals, is painted light pink.
                    If r = ListViewEx1.Items.Count - 1 Then DataGridView1.Rows(r).DefaultCellStyle.BackColor = Color.LightPink
                Next
            Next
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'พิมพ์
        ListViewEx1.Title = Label1.Text

        ' More than 8 columns, which means more than 6 members beside the number and total
        ' columns, switches the printout to landscape.
        If ListViewEx1.Columns.Count > 8 Then
            ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            ListViewEx1.Atto_กระดาษแนวนอน = False

        End If
        ListViewEx1.PrintPreview()
    End Sub

    ''' <summary>
    ''' Removes data rows whose total cell is blank, which happens only when the row summed to zero. Each
    ''' removal moves later rows up one place, so xx - blank points at the next unchecked row. For
    ''' example, after row 3 is removed, old row 4 is read at index 3. The loop bound stays at the
    ''' starting count, and xx - blank never passes the shrinking end.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim blank As Integer = 0
        ListViewEx1.BeginUpdate()
        For xx As Integer = 0 To ListViewEx1.Items.Count - 2
            If ListViewEx1.Items(xx - blank).SubItems(ListViewEx1.Columns.Count - 1).Text = "" Then
                ListViewEx1.Items(xx - blank).Remove()
                blank += 1
            End If
        Next
        ' A column whose total-row cell is blank summed to zero and is hidden with width 0. This
        ' includes the total column when the grand total is zero. Hidden columns stay in the list,
        ' so code that uses column indexes still sees them.
        For c As Integer = 1 To ListViewEx1.Columns.Count - 1
            If ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(c).Text = "" Then ListViewEx1.Columns(c).Width = 0
        Next
        ListViewEx1.EndUpdate()
        ' The grid is rebuilt so it also drops the removed rows.
        sumGrid()
    End Sub
End Class
