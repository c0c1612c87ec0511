''' <summary>
''' Builds a table of stakes per digit: rows 00 to 09 plus a last row labelled 10 that holds column
''' totals, one column per entry that list_number returns for round 2sup, and a closing # column of
''' row totals. Loading the form only starts Timer1. Its first tick fills the ListView through
''' ยอดรวม, then either prints and closes when PrintOnly is set or copies the ListView into
''' DataGridView1 through sumGrid. Stakes come from the 2sup table of LottoModule.data_local, and
''' the header text name:number is what links each stake to its column.
''' </summary>
Public Class CUST_FrmRunUP
    Public MODE = ""
    Public PrintOnly As Boolean = False
    Private pay As Decimal = 0
    Private per As Decimal = 0
    Private keep As Decimal = 0
    ''' <summary>
    ''' F1 prints and Esc closes; both are reported as handled. Other keys go on to the base
    ''' handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F1 Then
            Button3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.Escape Then
            Call F4()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Only the items are cleared here, but ยอดรวม clears both items and columns and rebuilds them
    ''' on every call.
    ''' </summary>
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ListViewEx1.Items.Clear()
    End Sub
    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The build is deferred to Timer1_Tick, which turns the timer off first, so the table is
        ' built once per load after Load returns.
        Timer1.Enabled = True
    End Sub
    Public Sub ยอดรวม()
        PanelEx1.Text = "กำลังประมวลผลกรุณารอสักครู่ . . ."
        PanelEx1.Visible = True
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear()
        ' DoEvents lets the waiting panel paint before the query and the totals block the UI
        ' thread.
        System.Windows.Forms.Application.DoEvents()
        ListViewEx1.Columns.Add("เลขที่", 50, HorizontalAlignment.Center)
        ' Each returned row becomes one data column, in id order, and its name part is matched
        ' later against the หวย field of each stake row.
        Dim dsList As DataSet = LottoModule.connect("SELECT l.`id`,l.`number`,lt.`name` FROM list_number l " _
                                                & "INNER JOIN `list_table` lt on l.`table_id`=lt.`id` " _
                                                & "WHERE l.`round`='2sup' ORDER BY l.`id` ASC")
        ' With 1 to 8 entries the 700 pixels are shared evenly. For example, 3 entries give 700/3
        ' = 233.33, which is stored in the Integer as 233. With no entries or more than 8, each
        ' column is 80 wide.
        Dim Width As Integer = 700
        If dsList.Tables(0).Rows.Count > 0 AndAlso dsList.Tables(0).Rows.Count <= 8 Then
            Width = Width / dsList.Tables(0).Rows.Count
        Else
            Width = 80
        End If
        For i As Integer = 0 To dsList.Tables(0).Rows.Count - 1
            ListViewEx1.Columns.Add(dsList.Tables(0).Rows(i).Item("name") & ":" & dsList.Tables(0).Rows(i).Item("number"), Width, HorizontalAlignment.Right)
        Next
        ListViewEx1.Columns.Add("#", 100, HorizontalAlignment.Right)
        ' Row indexes 0 to 9 carry the labels 00 to 09, so a digit maps straight to its row index.
        ' Index 10 is shaded green and receives the column totals. Every row gets one zero cell
        ' per column after its label, so each SubItems index used later exists.
        For i As Integer = 0 To 10
            With ListViewEx1
                If i = 10 Then
                    Dim index As Integer = .Items.Count
                    .Items.Add(Format(i, "#"))
                    For j = 0 To .Columns.Count - 1
                        .Items(index).SubItems.Add(0)
                    Next
                    .Items(index).BackColor = Color.LightGreen
                Else
                    Dim index As Integer = .Items.Count
                    .Items.Add(Format(i, "00"))
                    For j = 0 To .Columns.Count - 1
                        .Items(index).SubItems.Add(0)
                    Next
                End If
            End With
        Next
        Dim ds As DataSet = LottoModule.data_local
        For IC As Integer = 0 To ds.Tables("2sup").Rows.Count - 1
            Dim cPosNo As Integer = 1
            For i As Integer = 1 To ListViewEx1.Columns.Count - 2
                ' Only columns 1 to Count-2 are searched, which leaves out the label column and
                ' the # column. Substring stops at the first colon, so only the name part of the
                ' header is compared.
                If ListViewEx1.Columns.Item(i).Text.ToString.Substring(0, ListViewEx1.Columns.Item(i).Text.ToString.IndexOf(":")) = ds.Tables("2sup").Rows(IC)("หวย") Then
                    cPosNo = i : Exit For
                End If
            Next
            Dim xitems As String = ds.Tables("2sup").Rows(IC)("เวลา")
            Dim t As String = ""
            Dim ความเสียง As Decimal = 0
            Dim r As Decimal = 0
            ' An empty r counts as 0.
            If ds.Tables("2sup").Rows(IC)("r").ToString <> "" Then
                ความเสียง = ds.Tables("2sup").Rows(IC)("r")
            End If
            ' A stake is added only when เวลา is exactly one character, t equals เลขวิ่ง and เวลา
            ' is numeric. For example, เวลา 7 with r 50 adds 50 to row 07 in its column, while 07
            ' or 12 are skipped.
            If ds.Tables("2sup").Rows(IC)("เวลา").ToString.Length <> 1 Then
                '--
            ElseIf ds.Tables("2sup").Rows(IC)("t").ToString <> "เลขวิ่ง" Then
                '--
            ElseIf IsNumeric(xitems) Then
                ListViewEx1.Items(CInt(xitems)).SubItems(cPosNo).Text = (CDec(ListViewEx1.Items(CInt(xitems)).SubItems(cPosNo).Text) + ความเสียง)
            End If
        Next
        Dim ยอดรวมแนวนอน As Decimal = 0
        ' Column totals sum rows 0 to 9 into the last row. The # column is included while it is
        ' still all zero, and the row pass below then overwrites it.
        For j = 1 To ListViewEx1.Columns.Count - 1
            Dim sumCol As Decimal = 0
            For xItem As Integer = 0 To ListViewEx1.Items.Count - 2
                ' CDec keeps fractional stakes in the totals.
                sumCol += CDec(ListViewEx1.Items.Item(xItem).SubItems(j).Text)
            Next
            ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(j).Text = sumCol

        Next
        'ยอดรวมแนวตั้ง
        For xItem As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim sumRow As Decimal = 0
            For j = 1 To ListViewEx1.Columns.Count - 2
                sumRow += CDec(ListViewEx1.Items.Item(xItem).SubItems(j).Text)
            Next
            ListViewEx1.Items(xItem).SubItems(ListViewEx1.Columns.Count - 1).Text = sumRow
        Next
        ' Zeros are blanked only after all totals, because the sums parse every cell with CDec.
        For xItem As Integer = 0 To ListViewEx1.Items.Count - 1
            For j = 1 To ListViewEx1.Columns.Count - 1
                ' CDbl still reads every cell as a number here, because blanking happens in this
                ' final pass only.
                If CDbl(ListViewEx1.Items(xItem).SubItems(j).Text) = 0 Then ListViewEx1.Items(xItem).SubItems(j).Text = ""
            Next
        Next
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call F1()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call F2()
    End Sub
    ''' <summary>
    ''' F1 sorts on column 3 ascending and F2 on column 2 descending. Both replace
    ''' ListViewItemSorter, and the totals row is sorted along with the other rows.
    ''' </summary>
    Public Sub F1()
        Dim Column = 3
        Dim clickedCol As ColumnHeader = ListViewEx1.Columns(Column)
        ListViewEx1.ListViewItemSorter = _
           New ListViewComparer(Column, SortOrder.Ascending)
        ListViewEx1.Sort()
    End Sub
    Public Sub F2()
        Dim Column = 2
        Dim clickedCol As ColumnHeader = ListViewEx1.Columns(Column)
        ListViewEx1.ListViewItemSorter = _
           New ListViewComparer(Column, SortOrder.Descending)
        ListViewEx1.Sort()
    End Sub
    Public Sub F4()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Call F4()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped first so the build runs on a single tick.
        Timer1.Enabled = False
        ยอดรวม()
        '---------------------------------------------------
        If PrintOnly = True Then
            Dim txt As String = Label1.Text
            txt = "เลขประจำตัว"
            ' In print-only mode the table goes to print preview and the form closes. sumGrid then
            ' does nothing because PrintOnly is still True.
            Button3_Click(Nothing, Nothing)
            Me.Close()
        End If
        sumGrid()
    End Sub
    Public Sub sumGrid()
        ' The finished ListView is copied cell by cell, so this must run after ยอดรวม. Blanked
        ' zero cells are copied as empty text.
        If PrintOnly = False Then
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()
            For cols As Integer = 0 To ListViewEx1.Columns.Count - 1
                DataGridView1.Columns.Add(cols, ListViewEx1.Columns.Item(cols).Text)
                DataGridView1.Columns.Item(cols).Width = ListViewEx1.Columns.Item(cols).Width
                DataGridView1.Columns.Item(cols).ReadOnly = True
                DataGridView1.Columns.Item(cols).SortMode = DataGridViewColumnSortMode.NotSortable
                '-------------------------------------------------------------------
                If cols = 0 Then
                    ' The label column is frozen so the digit labels stay in view when scrolling
                    ' sideways.
                    DataGridView1.Columns.Item(0).Frozen = True
                    DataGridView1.Columns.Item(0).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    DataGridView1.Columns.Item(cols).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
                '-------------------------------------------------------------------
            Next
            For row = 0 To ListViewEx1.Items.Count - 1
                ' Rows.Add(1) appends one row per item, so grid row indexes match ListView item
                ' indexes, and the last row, the totals row, is shaded pink.
                DataGridView1.Rows.Add(1)
                For cols As Integer = 0 To ListViewEx1.Columns.Count - 1
                    DataGridView1.Item(cols, row).Value = ListViewEx1.Items.Item(row).SubItems.Item(cols).Text
                    If row = ListViewEx1.Items.Count - 1 Then
                        DataGridView1.Rows(row).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                Next
            Next
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ListViewEx1.Title = Label1.Text
        ' There are more than 8 columns only when there are more than 6 entry columns, because the
        ' label column and the # column are always present. In that case Atto_กระดาษแนวนอน is set
        ' to True before the preview.
        If ListViewEx1.Columns.Count > 8 Then
            ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            ListViewEx1.Atto_กระดาษแนวนอน = False
        End If

        ListViewEx1.PrintPreview()
    End Sub
End Class
