' Builds a summary table for two-digit numbers on a printable list view. It has one row per number
' 00–99 plus a totals row, and one column per draw period from lotto_group of type '2up' plus a
' totals column. The cells are filled from the DataLotto_D table in data_local. Loading waits for
' a one-shot timer after the form loads, which then either prints and closes (PrintOnly) or copies
' the list into DataGridView1 through sumGrid. The zero-to-blank step at the end of ยอดรวม is what
' the F2 row and column filter tests for.
Imports PrintableListView

Public Class CUST_Frm2Tod
    Public MODE = "2 บน"
    ''' <summary>
    ''' When True, the timer tick loads the data, opens the print preview and closes the form.
    ''' </summary>
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' F1 opens the print preview, F2 runs the row and column filter and Escape closes the form;
    ''' returning True marks the key as handled so the base class does not process it again.
    ''' </summary>
    Protected Overloads Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
            ' พิมพ์
            Button3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F2 Then
            Button1_Click_1(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.Escape Then
            'ปิด
            F4()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub

    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Loading runs from the timer rather than here, so the form appears before the long fill
        ' starts.
        Timer1.Enabled = True
    End Sub

    Private pay As Decimal = 0D
    Private per As Decimal = 0D
    Private keep As Decimal = 0D
    ''' <summary>
    ''' แสดงรายการแสดงทั้งหมด
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ยอดรวม()
        PanelEx1.Text = "กำลังโหลดข้อมูลโปรดรอ..."
        PanelEx1.Visible = True
        ListViewEx1.BeginUpdate()

        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear()
        ' BeginUpdate holds list redraws until the EndUpdate at the end, and DoEvents lets the
        ' loading panel paint before the fill.
        System.Windows.Forms.Application.DoEvents()

        ListViewEx1.Columns.Add("งวด", 50, HorizontalAlignment.Center)
        Dim size% = 700
        Dim ds As DataSet

        ds = connect("select งวด , DATE_FORMAT(งวด_วันที่,'%d/%m/%Y')as วันที่ from lotto_group where type='2up' order by rowid")

        ' Period columns share 700 pixels when there are 1 to 8 periods, e.g. 3 periods gives
        ' 700/3, stored as 233 in the Integer. Otherwise each period column gets 80.
        If ds.Tables(0).Rows.Count > 0 AndAlso ds.Tables(0).Rows.Count <= 8 Then
            size = size / ds.Tables(0).Rows.Count
        Else
            size = 80
        End If


        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' Header text is "period / date"; the lookup below cuts it at " / " to match a data
            ' row's งวด.
            ListViewEx1.Columns.Add(ds.Tables(0).Rows(i)!งวด & " / " & ds.Tables(0).Rows(i)!วันที่, size, HorizontalAlignment.Right)
        Next i
        ListViewEx1.Columns.Add("ความ", 100, HorizontalAlignment.Right)

        ' Row index equals the number, so row 37 is "37"; the fill below addresses rows by CInt of
        ' the number and relies on this. Index 100 is the green totals row.
        For i As Integer = 0 To 100
            If i = 100 Then
                Dim index As Integer = ListViewEx1.Items.Count
                ListViewEx1.Items.Add(Format(i, "ความ"))
                ' Every cell starts as "0" so the CDec sums below can parse every cell.
                For j As Integer = 0 To ListViewEx1.Columns.Count - 1
                    ListViewEx1.Items.Item(index).SubItems.Add(0)
                Next j
                ListViewEx1.Items.Item(index).BackColor = Color.LightGreen

            Else
                Dim index As Integer = ListViewEx1.Items.Count
                ListViewEx1.Items.Add(Format(i, "00"))
                For j As Integer = 0 To ListViewEx1.Columns.Count - 1
                    ListViewEx1.Items.Item(index).SubItems.Add(0)
                Next j
            End If
        Next

        ds = data_local
        For i As Integer = 0 To ds.Tables("DataLotto_D").Rows.Count - 1
            ' If no header matches the row's งวด, col stays 1 and the amount lands in the first
            ' period column.
            Dim col As Integer = 1
            ' Only period columns are searched, skipping the number column and the totals column.
            For l As Integer = 1 To ListViewEx1.Columns.Count - 2
                If ListViewEx1.Columns(l).Text.ToString.Substring(0, ListViewEx1.Columns(l).Text.ToString.IndexOf(" / ")) = ds.Tables("DataLotto_D").Rows(i)!งวด Then
                    col = l : Exit For
                End If
            Next
            Dim price As String = ds.Tables("DataLotto_D").Rows(i)!จำนวนเงิน
            Dim num As String = ""
            Dim pay As Decimal = 0
            Dim per As Decimal = 0
            If ds.Tables("DataLotto_D").Rows(i)!จ่าย.ToString <> "" Then
                pay = ds.Tables("DataLotto_D").Rows(i)!จ่าย
            End If
            If ds.Tables("DataLotto_D").Rows(i)!ต่อ.ToString <> "" Then
                per = ds.Tables("DataLotto_D").Rows(i)!ต่อ
            End If


            ' Only rows whose จำนวนเงิน is exactly two characters and whose ประเภท is "กลับ" are
            ' counted; the empty branches skip all others. The amount added is จ่าย. For example,
            ' "25" with จ่าย 10 in the second period adds 10 to row CInt(SortString("25")), column
            ' 2.
            If ds.Tables("DataLotto_D").Rows(i)!จำนวนเงิน.ToString.Length <> 2 Then
            Else
                If ds.Tables("DataLotto_D").Rows(i)!ประเภท.ToString <> "กลับ" Then
                Else
                    If IsNumeric(price) Then
                        price = SortString(price)

                        ListViewEx1.Items(CInt(price)).SubItems(col).Text = CStr(CDec(ListViewEx1.Items(CInt(price)).SubItems(col).Text) + pay)
                    End If
                End If
            End If
        Next


        ' Column totals run first. The totals column is still zero at this point, and the next
        ' pass overwrites it with row sums. Because the bottom row already holds the column
        ' totals, its last cell ends up as the grand total. For example, 10 and 5 in column 1 put
        ' 15 in row 100.
        Dim csum As Decimal = 0
        For j As Integer = 1 To ListViewEx1.Columns.Count - 1
            Dim Sum As Decimal = 0
            For i As Integer = 0 To ListViewEx1.Items.Count - 2
                Sum += CDec(ListViewEx1.Items(i).SubItems(j).Text)
            Next i
            ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(j).Text = Sum
        Next j

        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim Sum As Decimal = 0
            For j As Integer = 1 To ListViewEx1.Columns.Count - 2
                Sum += CDec(ListViewEx1.Items(i).SubItems(j).Text)
            Next j
            ListViewEx1.Items(i).SubItems(ListViewEx1.Columns.Count - 1).Text = Sum
        Next i

        ' Zeros are blanked only after all sums, since CDec cannot parse "". The blank text is the
        ' marker Button1_Click_1 looks for.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            For j As Integer = 1 To ListViewEx1.Columns.Count - 1
                If CDbl(ListViewEx1.Items(i).SubItems(j).Text) = 0.0 Then
                    ListViewEx1.Items(i).SubItems(j).Text = ""
                End If
            Next j
        Next i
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
    ''' The sort reorders rows, so row index no longer equals the number until ยอดรวม clears and
    ''' rebuilds the list.
    ''' </summary>
    Sub F1()
        Dim column As Integer = 3
        Dim header As ColumnHeader = ListViewEx1.Columns(column)
        Dim order As SortOrder = SortOrder.Ascending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, order)
        ListViewEx1.Sort()
    End Sub
    Sub F2()
        Dim column As Integer = 2
        Dim header As ColumnHeader = ListViewEx1.Columns(column)
        Dim order As SortOrder = SortOrder.Descending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(column, order)
        ListViewEx1.Sort()
    End Sub
    Sub F4()
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer turns itself off first so the load runs only once.
        Timer1.Enabled = False
        ยอดรวม()
        ' In print-only mode the list is printed and the form closes, and sumGrid then leaves the
        ' grid alone.
        If PrintOnly Then
            Dim sqlc As String = Label1.Text
            sqlc = "รายงานสรุปยอดเลข 2 ตัว บน"

            Button3_Click(Nothing, Nothing)
            Me.Close()
        End If
        sumGrid()
    End Sub

    Sub sumGrid()
        If Not PrintOnly Then
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()

            'Columns
            For i As Integer = 0 To ListViewEx1.Columns.Count - 1
                DataGridView1.Columns.Add(i, ListViewEx1.Columns(i).Text)
                ' Grid columns follow the list widths, so any column the F2 filter set to width 0
                ' is also hidden here.
                DataGridView1.Columns(i).Width = Math.Max(ListViewEx1.Columns(i).Width, DataGridView1.Columns(i).MinimumWidth)
                DataGridView1.Columns(i).Visible = ListViewEx1.Columns(i).Width > 0
                DataGridView1.Columns(i).ReadOnly = True
                DataGridView1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                If i = 0 Then
                    DataGridView1.Columns(0).Frozen = True
                    DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    DataGridView1.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If


            Next i

            'rows
            For i As Integer = 0 To ListViewEx1.Items.Count - 1
                DataGridView1.Rows.Add(1)
                For j As Integer = 0 To ListViewEx1.Columns.Count - 1
                    ' DataGridView1(j, i) addresses column j, row i. The last list item is the
                    ' totals row and is shown pink.
                    DataGridView1(j, i).Value = ListViewEx1.Items(i).SubItems(j).Text
                    If i = ListViewEx1.Items.Count - 1 Then
                        DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                Next j
            Next i
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ListViewEx1.Title = Label1.Text

        ' More than 8 columns switches the printout to landscape, e.g. 7 periods plus the number
        ' and totals columns makes 9.
        If ListViewEx1.Columns.Count > 8 Then : ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            ListViewEx1.Atto_กระดาษแนวนอน = False
        End If

        ListViewEx1.PrintPreview()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'กรองคอลัมป์ ให้โชว์แค่เลขอย่างเดียว
        Dim del As Integer = 0
        ListViewEx1.BeginUpdate()
        ''กรองแถว-----------------
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' del shifts the index back by the number of rows already removed. If item 0 is
            ' removed, step 1 checks new index 0, which was the old item 1. The totals row goes
            ' too if the grand total is zero.
            If ListViewEx1.Items(i - del).SubItems(ListViewEx1.Columns.Count - 1).Text = "" Then
                ListViewEx1.Items.Item(i - del).Remove()
                del += 1
            End If
        Next i
        'กรองคอลัมป์ ให้โชว์แค่เลขอย่างเดียว ต่อ
        For j As Integer = 1 To ListViewEx1.Columns.Count - 1
            ' The last remaining item is normally the totals row, so columns whose total was
            ' blanked get width 0. The count check covers a list where every row was removed.
            If ListViewEx1.Items.Count > 0 AndAlso ListViewEx1.Items.Item(ListViewEx1.Items.Count - 1).SubItems(j).Text = "" Then
                ListViewEx1.Columns.Item(j).Width = 0
            End If

        Next

        ListViewEx1.EndUpdate()

        ' The grid is rebuilt so it shows the filtered rows and hidden columns.
        sumGrid()

    End Sub

End Class
