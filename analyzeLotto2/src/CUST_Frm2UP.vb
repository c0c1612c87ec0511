''' <summary>
''' Builds a tally of two-digit numbers from 00 to 99, with one column per row returned by
''' connect(G_ER_ID_SELECT), a final row-total column and a closing totals row, and copies it into
''' DataGridView1. Load starts Timer1, and its first tick runs ยอดรวม. That method adds each
''' two-character keep_2 record from data_local's my_class table to cells. A record can name one
''' number, its reverse, or a pattern with * or | that spreads the price over ten or nineteen
''' numbers. The method then fills in the totals and blanks out the zeros, and sumGrid mirrors the
''' list into the grid. Keys and buttons then sort the rows, preview a printout, drop empty rows and
''' zero columns, or close the form, while PrintOnly makes the tick print and close instead.
''' </summary>
Public Class CUST_Frm2UP
    ' Names that this form reads and no file declares; each holds its own name.
    Private Const G_ER_ID_SELECT As String = "G_ER_ID_SELECT"

    Public MODE = "2"
    ''' <summary>
    ''' Read only in Timer1_Tick and sumGrid, so a caller must set it before the form loads for it
    ''' to take effect.
    ''' </summary>
    Public PrintOnly As Boolean = False
    Private pay As Decimal = 0
    Private per As Decimal = 0
    Private keep As Decimal = 0

    ''' <summary>
    ''' F1 (print preview), F2 (drop empty rows) and Escape (close) are reported as handled after
    ''' they have run; other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
        ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If (keyData = Keys.F1) Then
            Button3_Click(Nothing, Nothing)
            Return True
        ElseIf (keyData = Keys.F2) Then
            Button1_Click_1(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.Escape Then
            F4()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Me.ListViewEx1.Items.Clear()
    End Sub

    ''' <summary>
    ''' The tally runs from the timer's first tick once Load has returned, rather than inside Load
    ''' itself.
    ''' </summary>
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = "กำลังโหลดข้อมูล..."

        PanelEx1.Visible = True

        Label1.Text = title
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear()
        ' Gives the message loop a turn, so the loading text set above can be painted before the
        ' long rebuild starts.
        Application.DoEvents()
        ListViewEx1.Columns.Add("เลข", 50, HorizontalAlignment.Center)

        Dim ds As DataSet

        Dim column_width As Integer = 700
        ' Each row of the first table that comes back becomes one amount column, with a header of
        ' ER_NAME, then ": ", then SUPP_TEXT.
        ds = connect(G_ER_ID_SELECT)
        If ds.Tables(0).Rows.Count > 0 AndAlso ds.Tables(0).Rows.Count <= 8 Then
            ' Divides 700 between one to eight columns, and the Double result is rounded when it
            ' is stored: 3 rows give 233, 6 rows give 117. Zero rows, or more than eight, fall
            ' back to 80.
            column_width = column_width / ds.Tables(0).Rows.Count
        Else
            column_width = 80
        End If


        For i = 0 To ds.Tables(0).Rows.Count - 1
            ListViewEx1.Columns.Add(ds.Tables(0).Rows(i)("ER_NAME") & ": " & ds.Tables(0).Rows(i)("SUPP_TEXT"), column_width, HorizontalAlignment.Right)
        Next

        ' This column must stay last: the record loop stops before it because its header has no ":
        ' ", and the totals treat Columns.Count - 1 as the row-total column.
        ListViewEx1.Columns.Add("00", 100, HorizontalAlignment.Right)
        ' Makes 101 rows, so rows 00 to 99 sit at the index equal to their number, which the tally
        ' relies on. Row 100 becomes the green totals row.
        For i = 0 To 100
            With ListViewEx1
                If i = 100 Then
                    Dim index As Integer = .Items.Count
                    .Items.Add(Format(i, "00"))
                    ' Adds Columns.Count zero subitems after the item text, so every column index
                    ' from 1 to the last starts at a numeric 0 that CDec can add to.
                    For n = 0 To ListViewEx1.Columns.Count - 1
                        .Items(index).SubItems.Add(0)
                    Next
                    .Items(index).BackColor = Color.LightGreen
                Else
                    Dim index As Integer = .Items.Count
                    .Items.Add(Format(i, "00"))
                    For n = 0 To ListViewEx1.Columns.Count - 1
                        .Items(index).SubItems.Add(0)
                    Next
                End If
            End With
        Next
        ds = data_local

        For x = 0 To ds.Tables("my_class").Rows.Count - 1

            ' A record whose ER_NAME matches no header falls back to column 1, the first amount
            ' column.
            Dim i As Integer = 1
            For c = 1 To ListViewEx1.Columns.Count - 2
                ' Compares the header text before ": " with ER_NAME. The loop starts at 1 to skip
                ' the number column.
                If ListViewEx1.Columns(c).Text.ToString.Substring(0, ListViewEx1.Columns(c).Text.ToString.IndexOf(": ")) = ds.Tables("my_class").Rows(x)("ER_NAME") Then
                    i = c
                    Exit For
                Else
                End If
            Next
            Dim txt_2 As String = ds.Tables("my_class").Rows(x)("keep_2")
            Dim txt_r2 As String = ""
            Dim price As Decimal = 0
            Dim price_R2 As Decimal = 0
            ' An empty price or price_R2 leaves the amount at 0.
            If ds.Tables("my_class").Rows(x)("price").ToString <> "" Then price = ds.Tables("my_class").Rows(x)("price")
            If ds.Tables("my_class").Rows(x)("price_R2").ToString <> "" Then price_R2 = ds.Tables("my_class").Rows(x)("price_R2")

            ' Only keep_2 values exactly two characters long are counted; all others are skipped.
            If ds.Tables("my_class").Rows(x)("keep_2").ToString.Length = 2 Then
                If ds.Tables("my_class").Rows(x)("REC_TYPE").ToString <> "0" Then Continue For
                ' With lot_type "1" the price goes only to the number itself, and no reverse is
                ' added.
                If ds.Tables("my_class").Rows(x)("lot_type").ToString = "1" Then
                    If IsNumeric(txt_2) Then
                        ListViewEx1.Items(CInt(txt_2)).SubItems(i).Text = CStr(CDec(ListViewEx1.Items(CInt(txt_2)).SubItems(i).Text) + price)
                    End If
                Else
                    ' A reverse is taken only when price_R2 is present and keep_2 is plain, with
                    ' no * or |. For example, "12" gives "21".
                    If ds.Tables("my_class").Rows(x)("price_R2").ToString <> "" And ds.Tables("my_class").Rows(x)("keep_2").ToString.IndexOf("*") = -1 And ds.Tables("my_class").Rows(x)("keep_2").ToString.IndexOf("|") = -1 Then
                        txt_r2 = ds.Tables("my_class").Rows(x)("keep_2").ToString(1) & ds.Tables("my_class").Rows(x)("keep_2").ToString(0)
                    End If


                    If ds.Tables("my_class").Rows(x)("keep_2").ToString = "กลับเลข" Then
                        Dim items_list2 As New ArrayList
                        items_list2.Add("00")
                        items_list2.Add("11")
                        items_list2.Add("22")
                        items_list2.Add("33")
                        items_list2.Add("44")
                        items_list2.Add("55")
                        items_list2.Add("66")
                        items_list2.Add("77")
                        items_list2.Add("88")
                        items_list2.Add("99")
                        For i2 = 0 To items_list2.Count - 1
                            ListViewEx1.Items(CInt(items_list2(i2))).SubItems(i).Text = CStr(CDec(ListViewEx1.Items(CInt(items_list2(i2))).SubItems(i).Text) + price)
                        Next
                    ElseIf ds.Tables("my_class").Rows(x)("keep_2").ToString.IndexOf("*") = 0 Then
                        Dim items_list2 As New ArrayList
                        items_list2.Add("0" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("1" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("2" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("3" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("4" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("5" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("6" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("7" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("8" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        items_list2.Add("9" & ds.Tables("my_class").Rows(x)("keep_2").ToString(1))
                        For i2 = 0 To items_list2.Count - 1
                            ListViewEx1.Items(CInt(items_list2(i2))).SubItems(i).Text = CStr(CDec(ListViewEx1.Items(CInt(items_list2(i2))).SubItems(i).Text) + price)
                        Next
                    ElseIf ds.Tables("my_class").Rows(x)("keep_2").ToString.IndexOf("*") = 1 Then
                        Dim items_list2 As New ArrayList
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "0")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "1")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "2")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "3")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "4")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "5")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "6")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "7")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "8")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "9")
                        For i2 = 0 To items_list2.Count - 1
                            ListViewEx1.Items(CInt(items_list2(i2))).SubItems(i).Text = CStr(CDec(ListViewEx1.Items(CInt(items_list2(i2))).SubItems(i).Text) + price)
                        Next
                    ElseIf ds.Tables("my_class").Rows(x)("keep_2").ToString.IndexOf("|") <> -1 Then
                        Dim items_list2 As New ArrayList
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "0")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "1")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "2")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "3")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "4")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "5")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "6")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "7")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "8")
                        items_list2.Add(ds.Tables("my_class").Rows(x)("keep_2").ToString(0) & "9")

                        ' Skipping the doubled digit stops 44 from being counted twice for "4|".
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "0" Then items_list2.Add("0" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "1" Then items_list2.Add("1" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "2" Then items_list2.Add("2" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "3" Then items_list2.Add("3" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "4" Then items_list2.Add("4" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "5" Then items_list2.Add("5" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "6" Then items_list2.Add("6" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "7" Then items_list2.Add("7" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "8" Then items_list2.Add("8" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        If ds.Tables("my_class").Rows(x)("keep_2").ToString(0) <> "9" Then items_list2.Add("9" & ds.Tables("my_class").Rows(x)("keep_2").ToString(0))
                        For i2 = 0 To items_list2.Count - 1
                            ListViewEx1.Items(CInt(items_list2(i2))).SubItems(i).Text = CStr(CDec(ListViewEx1.Items(CInt(items_list2(i2))).SubItems(i).Text) + price)
                        Next
                    Else
                        ' A plain number such as "07" becomes row index 7 through CInt.
                        If IsNumeric(txt_2) Then
                            ListViewEx1.Items(CInt(txt_2)).SubItems(i).Text = CStr(CDec(ListViewEx1.Items(CInt(txt_2)).SubItems(i).Text) + price)
                        End If
                    End If
                    ' For example, keep_2 "12" with price 10 and price_R2 5 adds 10 to row 12 and
                    ' 5 to row 21. For "33", both amounts land on row 33.
                    If txt_r2 <> "" Then
                        If IsNumeric(txt_r2) Then
                            ListViewEx1.Items(CInt(txt_r2)).SubItems(i).Text = CStr(CDec(ListViewEx1.Items(CInt(txt_r2)).SubItems(i).Text) + price_R2)
                        End If
                    End If
                End If
            End If
        Next


        Dim SUM As Decimal = 0
        ' Sums rows 0 to 99 into the last row for every column. The row-total column is still 0
        ' here and is filled in by the next loop.
        For x = 1 To ListViewEx1.Columns.Count - 1
            Dim COL_SUM As Decimal = 0
            For i = 0 To ListViewEx1.Items.Count - 2
                COL_SUM = COL_SUM + CDec(ListViewEx1.Items(i).SubItems(x).Text)
            Next
            ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(x).Text = COL_SUM
        Next

        ' Takes in the totals row as well, so its last cell becomes the grand total. For example,
        ' 10 and 5 in two amount columns of row 12 give 15.
        For i = 0 To ListViewEx1.Items.Count - 1
            Dim ROW_SUM As Decimal = 0
            For x = 1 To ListViewEx1.Columns.Count - 2
                ROW_SUM = ROW_SUM + CDec(ListViewEx1.Items(i).SubItems(x).Text)
            Next
            ListViewEx1.Items(i).SubItems(ListViewEx1.Columns.Count - 1).Text = ROW_SUM
        Next

        ' Zeros become empty text, and Button1_Click_1 relies on that to treat a row or column as
        ' empty.
        For i = 0 To ListViewEx1.Items.Count - 1
            For x = 1 To ListViewEx1.Columns.Count - 1
                If ListViewEx1.Items(i).SubItems(x).Text = 0 Then ListViewEx1.Items(i).SubItems(x).Text = ""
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


    ''' <summary>
    ''' Sorts with ListViewComparer on column index 3, ascending. Column 3 is the third amount
    ''' column when there are three or more amount columns, and the row-total column when there are
    ''' two.
    ''' </summary>
    Public Sub F1() 'sortlist
        Dim sort_index As Integer = 3
        Dim ss As ColumnHeader = ListViewEx1.Columns(sort_index)
        Dim sort_order As Windows.Forms.SortOrder = SortOrder.Ascending

        ListViewEx1.ListViewItemSorter = New ListViewComparer(sort_index, sort_order)
        ListViewEx1.Sort()
    End Sub

    ''' <summary>
    ''' Sorts with ListViewComparer on column index 2, descending. Column 2 is the second amount
    ''' column when there are two or more amount columns, and the row-total column when there is
    ''' one.
    ''' </summary>
    Public Sub F2()
        'sortlist
        Dim sort_index As Integer = 2
        Dim ss As ColumnHeader = ListViewEx1.Columns(sort_index)
        Dim sort_order As Windows.Forms.SortOrder = SortOrder.Descending

        ListViewEx1.ListViewItemSorter = New ListViewComparer(sort_index, sort_order)
        ListViewEx1.Sort()
    End Sub

    ''' <summary>
    ''' Shared by Escape and Button4.
    ''' </summary>
    Public Sub F4()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first, so the tally is built only once.
        Timer1.Enabled = False
        ยอดรวม("ยอดรวมแต่ละตัวของเลข 2 ตัวบน")

        ' In print-only mode the tally is printed and the form closes, and sumGrid does nothing.
        If PrintOnly Then
            Dim title As String = Me.Label1.Text
            title = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน"
            ' Previews the print with the tally just built, before the form closes.
            Button3_Click(Nothing, Nothing)
            Me.Close()
        End If

        sumGrid()
    End Sub

    Public Sub sumGrid()
        If Not PrintOnly Then
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()
            For i = 0 To ListViewEx1.Columns.Count - 1
                DataGridView1.Columns.Add(i, ListViewEx1.Columns(i).Text)
                ' Copies the list's column widths into the grid, but never narrower than the grid
                ' column's MinimumWidth.
                DataGridView1.Columns(i).Width = Math.Max(ListViewEx1.Columns(i).Width, DataGridView1.Columns(i).MinimumWidth)
                ' A width of 0 comes from Button1_Click_1 hiding a column whose total is empty.
                DataGridView1.Columns(i).Visible = ListViewEx1.Columns(i).Width > 0
                DataGridView1.Columns(i).ReadOnly = True
                DataGridView1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                If i = 0 Then
                    DataGridView1.Columns(0).Frozen = True
                    DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    DataGridView1.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next
            For i = 0 To Me.ListViewEx1.Items.Count - 1
                ' Adds one grid row for each list row, so grid row i lines up with list item i.
                DataGridView1.Rows.Add(1)
                For x = 0 To ListViewEx1.Columns.Count - 1
                    DataGridView1.Item(x, i).Value = Me.ListViewEx1.Items(i).SubItems(x).Text
                    ' Marks the last copied row, which is the totals row whenever it has not been
                    ' removed.
                    If i = ListViewEx1.Items.Count - 1 Then DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                Next
            Next
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ListViewEx1.Title = Label1.Text
        ' Atto_กระดาษแนวนอน is set to True when there are more than eight columns, that is, more
        ' than six amount columns besides the number and row-total columns.
        If ListViewEx1.Columns.Count > 8 Then
            ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            ListViewEx1.Atto_กระดาษแนวนอน = False
        End If
        ListViewEx1.PrintPreview()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '======ลบรายการที่ไม่มีเลข
        Dim index As Integer = 0
        ListViewEx1.BeginUpdate()
        ' index counts the rows removed so far, and each removal shifts later rows up by one. For
        ' example, when rows 1 and 2 are empty, i = 1 and then i = 2 both remove item 1, and i = 3
        ' then reads the old row 3 at item 1.
        For i = 0 To ListViewEx1.Items.Count - 1
            If ListViewEx1.Items(i - index).SubItems(ListViewEx1.Columns.Count - 1).Text = "" Then
                ListViewEx1.Items(i - index).Remove()
                index = index + 1
            End If
        Next
        '=============================
        If ListViewEx1.Items.Count > 0 Then
            For i = 1 To ListViewEx1.Columns.Count - 1
                ' The last remaining row is the totals row whenever its grand total is not zero.
                ' An empty total there hides the whole column.
                If ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(i).Text = "" Then ListViewEx1.Columns(i).Width = 0
            Next
        End If
        ListViewEx1.EndUpdate()

        ' The grid is rebuilt from the list, so it shows only the remaining rows, and hides the
        ' columns of width 0.
        sumGrid()

    End Sub
End Class
