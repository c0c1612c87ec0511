' Builds a grid of the digits 00 to 09 with one column per '2U' number type read from the
' database, then fills it from the local list_number table and adds totals. Loading the form
' starts Timer1, whose single tick runs ยอดรวม. Then, when PrintOnly is set, the form sends the
' grid to print preview and closes; otherwise sumGrid copies the grid into DataGridView1.
' ListViewEx1 is the working store: ยอดรวม fills it, and sumGrid and the print routines read from
' it afterwards.
Imports Microsoft.Office.Interop

Public Class CUST_FrmRunDown
    Public MODE
    Public PrintOnly As Boolean = False
    Private pay As Decimal = 0, per As Decimal = 0, keep As Decimal = 0
    ''' <summary>
    ''' Handles keys at form level so F1 and Escape work whichever control has focus. Returning True
    ''' marks the key as handled, and other keys pass to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, _
ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            Button3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.Escape Then
            F4()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Work starts from the timer rather than here, so ยอดรวม runs only after Load has
        ' returned.
        Timer1.Enabled = True
    End Sub

    Public Sub ยอดรวม()
        PanelEx1.Text = "กำลังประมวลผล"
        PanelEx1.Visible = True
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear()


        ' Processes pending messages so the processing panel can be painted before the long fill
        ' below.
        System.Windows.Forms.Application.DoEvents()
        ListViewEx1.Columns.Add("เลข", 50, HorizontalAlignment.Center)
        ' Type columns share 700 pixels when there are one to eight types; otherwise each gets 80.
        ' For example, three types give 700 / 3, stored in the Integer as 233.
        Dim i As Integer = 700
        Dim Read As DataSet = connect("  select * from type_number where   group_number ='2U'  ")
        If Read.Tables(0).Rows.Count > 0 AndAlso Read.Tables(0).Rows.Count <= 8 Then
            i = i / Read.Tables(0).Rows.Count
        Else
            i = 80
        End If
        For j As Integer = 0 To Read.Tables(0).Rows.Count - 1
            ListViewEx1.Columns.Add(Read.Tables(0).Rows(j)("short_name") & "   " & Read.Tables(0).Rows(j)("title2"), i, HorizontalAlignment.Right)
        Next

        ListViewEx1.Columns.Add("เครดิต", 100, HorizontalAlignment.Right)
        ' Rows 0 to 9 hold the digits, formatted as 00 to 09, and row 10 later receives the column
        ' totals. Every cell starts at zero so the CDec passes below can parse it.
        For j As Integer = 0 To 10
            If j = 10 Then
                Dim row As Integer
                row = ListViewEx1.Items.Count
                ListViewEx1.Items.Add(Format(j, "เครดิต"))
                For xc As Integer = 0 To ListViewEx1.Columns.Count - 1
                    ListViewEx1.Items(row).SubItems.Add(0)
                Next
                ListViewEx1.Items(row).BackColor = Color.LightGreen

            Else
                Dim row As Integer
                row = ListViewEx1.Items.Count
                ListViewEx1.Items.Add(Format(j, "00"))
                For xc As Integer = 0 To ListViewEx1.Columns.Count - 1
                    ListViewEx1.Items(row).SubItems.Add(0)
                Next

            End If


        Next

        Dim read_list As DataSet = data_local
        ' Each list_number entry adds its nen amount to one cell. The row is the entry's title
        ' digit, and the column is the type whose header text before its first space equals the
        ' entry's frac.
        For a As Integer = 0 To read_list.Tables("list_number").Rows.Count - 1
            ' Falls back to column 1 when no header matches.
            Dim num As Integer = 1
            For l As Integer = 1 To ListViewEx1.Columns.Count - 2
                ' Header text is short_name followed by spaces and title2, so the part before the
                ' first space is short_name.
                If ListViewEx1.Columns(l).Text.ToString.Substring(0, ListViewEx1.Columns(l).Text.ToString.IndexOf(" ")) = read_list.Tables("list_number").Rows(a)("frac") Then

                    num = l
                    Exit For
                End If

            Next
            Dim row, short_name As String
            row = read_list.Tables("list_number").Rows(a)("title")
            short_name = ""
            Dim nen As Decimal = 0, pay As Decimal = 0
            If read_list.Tables("list_number").Rows(a)("nen").ToString <> "" Then
                nen = read_list.Tables("list_number").Rows(a)("nen")
            End If
            ' Only single-character titles are tallied; longer titles leave the grid unchanged.
            If read_list.Tables("list_number").Rows(a)("title").ToString.Length <> 1 Then

            Else

                If (read_list.Tables("list_number").Rows(a).Item("times_type").ToString = "R") Then
                    GoTo NEXT_A
                End If

                ' A numeric single-character title is a digit from 0 to 9, so it indexes the
                ' matching row directly. For example, title 3 with nen 50 adds 50 to row 03 in the
                ' matched column.
                If IsNumeric(row) Then
                    ListViewEx1.Items(CInt(row)).SubItems(num).Text = CStr(CDec(ListViewEx1.Items(CInt(row)).SubItems(num).Text) + nen)
                End If
            End If
NEXT_A:
        Next


        Dim sumrow As Decimal = 0
        ' Column totals cover every column after the first, including the last. Each total sums
        ' all rows except the last and is written into the last row.
        For j As Integer = 1 To ListViewEx1.Columns.Count - 1
            Dim sumcol As Decimal = 0
            For k As Integer = 0 To ListViewEx1.Items.Count - 2

                ' CDec keeps each cell's fractional part when adding.
                sumcol = sumcol + (CDec(ListViewEx1.Items(k).SubItems(j).Text))

            Next
            ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(j).Text = CStr(sumcol)
        Next
        ' Row totals run after column totals and include the last row, so the bottom-right cell
        ' ends up as the grand total of all type columns.
        For k As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim sumrol As Decimal = 0

            For j As Integer = 1 To ListViewEx1.Columns.Count - 2
                sumrol = sumrol + (CDec(ListViewEx1.Items(k).SubItems(j).Text))

            Next
            ListViewEx1.Items(k).SubItems(ListViewEx1.Columns.Count - 1).Text = CStr(sumrol)

        Next

        ' Zeros are blanked only after both totals passes, because those passes read every cell
        ' with CDec and would fail on an empty string.
        For j As Integer = 0 To ListViewEx1.Items.Count - 1
            For i2 As Integer = 1 To ListViewEx1.Columns.Count - 1
                If ListViewEx1.Items(j).SubItems(i2).Text = 0 Then
                    ListViewEx1.Items(j).SubItems(i2).Text = ""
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
    Public Sub F1()
        ' Sorts the rows by the fourth column in ascending order through ListViewComparer; F2
        ' sorts by the third column in descending order.
        Dim column As ColumnHeader = ListViewEx1.Columns(3)
        Dim order As SortOrder = SortOrder.Ascending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(3, order)
        ListViewEx1.Sort()
    End Sub
    Public Sub F2()
        Dim column As ColumnHeader = ListViewEx1.Columns(2)
        Dim order As SortOrder = SortOrder.Descending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(2, order)
        ListViewEx1.Sort()
    End Sub

    Public Sub F4()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first so the tick runs only once.
        Timer1.Enabled = False

        ยอดรวม()
        ' In print-only mode the form previews the grid and closes itself. sumGrid is still called
        ' afterwards but does nothing, because PrintOnly is set.
        If PrintOnly = True Then
            Dim head As String = Me.Label1.Text
            head = "พิมพ์รายเข้าล่าง"
            ListViewEx1.Title = head
            ' Landscape paper is chosen when there are more than eight columns, as in
            ' Button3_Click.
            ListViewEx1.Atto_กระดาษแนวนอน = ListViewEx1.Columns.Count > 8
            ListViewEx1.PrintPreview()
            Me.Close()

        End If
        sumGrid()
    End Sub
    ''' <summary>
    ''' Copies the ListView's headers, widths and cell texts into DataGridView1, so it must run
    ''' after ยอดรวม has filled the list.
    ''' </summary>
    Sub sumGrid()
        If PrintOnly = False Then

            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()


            For i As Integer = 0 To ListViewEx1.Columns.Count - 1
                DataGridView1.Columns.Add(i, ListViewEx1.Columns(i).Text)
                DataGridView1.Columns(i).Width = ListViewEx1.Columns(i).Width
                DataGridView1.Columns(i).ReadOnly = True
                DataGridView1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                If i = 0 Then
                    ' The digit column stays in place while the grid scrolls horizontally.
                    DataGridView1.Columns(0).Frozen = True
                    DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    DataGridView1.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                End If
            Next

            For r As Integer = 0 To ListViewEx1.Items.Count - 1
                DataGridView1.Rows.Add(1)
                For col As Integer = 0 To ListViewEx1.Columns.Count - 1
                    DataGridView1.Item(col, r).Value = ListViewEx1.Items(r).SubItems(col).Text
                    ' The last row holds the column totals and is shaded pink.
                    If r = ListViewEx1.Items.Count - 1 Then
                        DataGridView1.Rows(r).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                Next
            Next




        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' F1 reaches this handler through ProcessCmdKey with Nothing for both arguments, which the
        ' handler does not read.
        ListViewEx1.Title = Me.Label1.Text
        If ListViewEx1.Columns.Count > 8 Then
            ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            ListViewEx1.Atto_กระดาษแนวนอน = False
        End If
        ListViewEx1.PrintPreview()
    End Sub
End Class
