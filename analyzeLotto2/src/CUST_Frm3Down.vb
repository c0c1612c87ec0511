''' <summary>
''' Builds a per-number summary of three-digit bets: one row per number 000 to 999 plus a total row,
''' with one column per entry of the setnumber table and a final total column. Loading only starts
''' Timer1, whose single tick fills the ListView through ยอดรวม and then mirrors it into
''' DataGridView1 through sumGrid. The ListView stays the source of every later step: printing
''' previews it, and the filter removes its empty rows and zero-width columns before copying it
''' again. When PrintOnly is set, the tick opens the print preview and closes the form instead of
''' showing the grid.
''' </summary>
Public Class CUST_Frm3Down
    Public MODE As Object = ""
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' F1 previews the printout, F2 filters out empty rows and columns, and Escape closes the form;
    ''' returning True stops the key from reaching other controls.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F1 Then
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
        ListViewEx1.Items.Clear()
    End Sub
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The summary is built on the timer's tick rather than here, so the form can appear and
        ' show the progress panel first.
        Timer1.Enabled = True
    End Sub


    Private pay As Decimal = 0
    Private per As Decimal = 0
    Private keep As Decimal = 0
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 3 ตัวบน")
        PanelEx1.Text = "กำลังแยก..." : PanelEx1.Visible = True
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear() : Application.DoEvents()
        ListViewEx1.Columns.Add("เลข", 50, HorizontalAlignment.Center)

        ' Agent columns share 700 pixels when there are one to eight of them, otherwise each gets
        ' 80; with 3 agents, 700 / 3 is rounded to 233 when stored in the Integer.
        Dim w As Integer = 700
        Dim data_forcheck As DataSet = LottoModule.connect("SELECT * from setnumber")
        If data_forcheck.Tables(0).Rows.Count > 0 AndAlso data_forcheck.Tables(0).Rows.Count <= 8 Then
            w = w / data_forcheck.Tables(0).Rows.Count
        Else
            w = 80
        End If

        For i As Integer = 0 To data_forcheck.Tables(0).Rows.Count - 1
            With ListViewEx1
                ' Header text is the setnumber data value, a space, then the name; the matching
                ' loop below reads back only the part before the first space.
                .Columns.Add(data_forcheck.Tables(0).Rows(i)("data") & " " & data_forcheck.Tables(0).Rows(i)("name"), w, HorizontalAlignment.Right)
            End With
        Next
        ListViewEx1.Columns.Add("รวม", 100, HorizontalAlignment.Right)

        ' Rows are added in numeric order, so a row's index equals its number: "057" is row 57,
        ' and row 1000 is the total row.
        For i As Integer = 0 To 1000
            With ListViewEx1

                If i = 1000 Then
                    Dim newidxzz As Integer = .Items.Count
                    .Items.Add(Format(i, "รวม"))
                    For t As Integer = 0 To ListViewEx1.Columns.Count - 1
                        .Items(newidxzz).SubItems.Add(0)
                    Next
                    .Items(newidxzz).BackColor = Color.LightGreen
                Else
                    Dim newidx As Integer = .Items.Count
                    .Items.Add(Format(i, "000"))
                    ' Every cell starts as "0" so the CDec parses below never see an
                    ' empty string.
                    For t As Integer = 0 To ListViewEx1.Columns.Count - 1
                        .Items(newidx).SubItems.Add(0)
                    Next
                End If
            End With
        Next

        ' Each bet row is credited to the column of its customer and to the row or rows of its
        ' number.
        Dim da As DataSet = LottoModule.data_local
        For i As Integer = 0 To da.Tables("thedata").Rows.Count - 1
            ' A customer that matches no header is added to no column.
            Dim catch_column As Integer = -1
            For j As Integer = 1 To ListViewEx1.Columns.Count - 2
                If ListViewEx1.Columns(j).Text.ToString.Substring(0, ListViewEx1.Columns(j).Text.ToString.IndexOf(" ")) = da.Tables("thedata").Rows(i)("customer") Then
                    catch_column = j
                    Exit For
                End If
            Next
            If catch_column = -1 Then Continue For

            Dim num As String = da.Tables("thedata").Rows(i)("number")
            Dim type As String = ""
            Dim spacial_g As Decimal = 0
            Dim spacial_t As Decimal = 0
            ' Blank money fields count as zero.
            If Not da.Tables("thedata").Rows(i)("3g_money").ToString = "" Then spacial_g = da.Tables("thedata").Rows(i)("3g_money")
            If Not da.Tables("thedata").Rows(i)("3t_money").ToString = "" Then spacial_t = da.Tables("thedata").Rows(i)("3t_money")
            If da.Tables("thedata").Rows(i)("number").ToString.Length = 3 Then
                If da.Tables("thedata").Rows(i)("type").ToString = "3" _
                    OrElse da.Tables("thedata").Rows(i)("type3").ToString = "3u" Then
                    If IsNumeric(da.Tables("thedata").Rows(i)("number")) = True _
                        And da.Tables("thedata").Rows(i)("type3").ToString <> "3u" Then ListViewEx1.Items(CInt(num)).SubItems(catch_column).Text = CStr(CDec(ListViewEx1.Items(CInt(num)).SubItems(catch_column).Text) + spacial_g)
                    If da.Tables("thedata").Rows(i)("type3").ToString = "3u+" And spacial_t <> 0 Then
                        Dim num_afterset As Decimal = 0
                        Dim revtrue = False
                        Dim n1, n2, n3 As String
                        ' For "3u+" the 3t amount goes to every other arrangement of the digits,
                        ' but not to the number itself. With 123, rows 132, 213, 231, 312 and 321
                        ' each get the amount.
                        n1 = num(0) : n2 = num(1) : n3 = num(2)
                        If n1 = n2 Or n1 = n3 Or n2 = n3 Then revtrue = True
                        Dim arr As New ArrayList
                        ' With a repeated digit there are only three arrangements. For 112, str
                        ' becomes "211" and arr holds 211, 121 and 112, so only 211 and 121 are
                        ' credited. For 111 every entry equals the number and nothing is added.
                        If revtrue = True Then
                            Dim str As String = ""
                            If n1 = n2 Then str = n3 & n1 & n1
                            If n1 = n3 Then str = n2 & n1 & n1
                            If n2 = n3 Then str = n1 & n2 & n2
                            arr.Add(str(0) & str(1) & str(2))
                            arr.Add(str(1) & str(0) & str(2))
                            arr.Add(str(2) & str(1) & str(0))
                        Else
                            arr.Add(n1 & n2 & n3)
                            arr.Add(n1 & n3 & n2)
                            arr.Add(n2 & n1 & n3)
                            arr.Add(n2 & n3 & n1)
                            arr.Add(n3 & n1 & n2)
                            arr.Add(n3 & n2 & n1)
                        End If
                        Dim k As Integer
                        For k = 0 To arr.Count - 1
                            If arr.Item(k) = num Then
                            Else
                                ListViewEx1.Items(CInt(arr.Item(k))).SubItems(catch_column).Text = CStr(CDec(ListViewEx1.Items(CInt(arr.Item(k))).SubItems(catch_column).Text) + spacial_t)
                            End If
                        Next
                    End If
                    ' A "3u" bet adds its 3t amount to the number's own row.
                    If da.Tables("thedata").Rows(i)("type3").ToString = "3u" And spacial_t <> 0 Then ListViewEx1.Items(CInt(num)).SubItems(catch_column).Text = CStr(CDec(ListViewEx1.Items(CInt(num)).SubItems(catch_column).Text) + spacial_t)
                End If
            End If
        Next

        ' Column sums run before row sums. The total row then sums the agent columns of the total
        ' row, which gives the grand total in the bottom-right cell. Blanking zeros must come
        ' after both steps, because CDec cannot parse "".
        Dim total As Decimal = 0
        ' Sums rows 000 to 999 for each column, including the still-zero total column, and writes
        ' the sums into the total row.
        For j As Integer = 1 To ListViewEx1.Columns.Count - 1
            Dim sum As Decimal = 0
            For i As Integer = 0 To ListViewEx1.Items.Count - 2
                sum += CDec(ListViewEx1.Items(i).SubItems(j).Text)
            Next
            ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(j).Text = sum
        Next

        ' Runs over every row including the total row; summing its agent columns gives the grand
        ' total in the bottom-right cell.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim iAnotherSint As Decimal = 0
            For j As Integer = 1 To ListViewEx1.Columns.Count - 2
                iAnotherSint += CDec(ListViewEx1.Items(i).SubItems(j).Text)
            Next
            ListViewEx1.Items(i).SubItems(ListViewEx1.Columns.Count - 1).Text = iAnotherSint
        Next

        'Remove 0 SubItems
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            For j As Integer = 1 To ListViewEx1.Columns.Count - 1
                ' The comparison converts the cell text to a number, so "0" and "0.00" are both
                ' blanked.
                If ListViewEx1.Items(i).SubItems(j).Text = 0.0 Then ListViewEx1.Items(i).SubItems(j).Text = ""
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
        ' Sorts the ListView rows ascending by the values in column 3.
        Dim column As ColumnHeader = ListViewEx1.Columns(3)
        Dim order As System.Windows.Forms.SortOrder = SortOrder.Ascending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(3, SortOrder.Ascending)
        ListViewEx1.Sort()
    End Sub

    Sub F2()
        ' Sorts the ListView rows descending by the values in column 2.
        Dim column As ColumnHeader = ListViewEx1.Columns(2)
        Dim order As System.Windows.Forms.SortOrder = SortOrder.Descending
        ListViewEx1.ListViewItemSorter = New ListViewComparer(2, SortOrder.Descending)
        ListViewEx1.Sort()
    End Sub

    Sub F4()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first so the summary is built only once.
        Timer1.Enabled = False
        ยอดรวม("สรุปยอดรวมการส่งรวม")
        If PrintOnly = True Then
            Dim aa As String = Label1.Text
            aa = "สรุปยอดรวมการส่งรวม"
            ' In print-only mode the preview opens and the form closes without the grid being
            ' filled; sumGrid also skips its work when PrintOnly is set.
            Button3_Click(Nothing, Nothing)
            Me.Close()
        End If
        sumGrid()
    End Sub
    Sub sumGrid()
        If PrintOnly = False Then

            ' Rebuilds the grid from the ListView, so calling it again after filtering shows only
            ' what remains there.
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()
            For i As Integer = 0 To ListViewEx1.Columns.Count - 1
                DataGridView1.Columns.Add(i, ListViewEx1.Columns(i).Text)
                DataGridView1.Columns(i).Width = Math.Max(ListViewEx1.Columns(i).Width, DataGridView1.Columns(i).MinimumWidth)
                ' Columns hidden by the filter have width 0 in the ListView, and this hides the
                ' matching grid columns.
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

            For i As Integer = 0 To ListViewEx1.Items.Count - 1
                '1 Rows
                DataGridView1.Rows.Add(1)
                For j As Integer = 0 To ListViewEx1.Columns.Count - 1
                    DataGridView1(j, i).Value = ListViewEx1.Items(i).SubItems(j).Text
                    If i = ListViewEx1.Items.Count - 1 Then
                        ' The last ListView item is the total row and is shown in pink.
                        DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                Next
            Next

        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ListViewEx1.Title = Label1.Text
        ' More than 8 columns, for example 8 agents plus the number and total columns, switches
        ' the printout to landscape.
        If ListViewEx1.Columns.Count > 8 Then
            ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            ListViewEx1.Atto_กระดาษแนวนอน = False
        End If
        ListViewEx1.PrintPreview()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'กรองคอลัม์แน่นนอน
        Dim icount As Integer = 0
        ListViewEx1.BeginUpdate()
        ' Rows with a blank total cell are removed. icount counts the removals so far and shifts
        ' the index back, because each removal moves the later rows up by one.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            If ListViewEx1.Items(i - icount).SubItems(ListViewEx1.Columns.Count - 1).Text = "" Then
                ListViewEx1.Items(i - icount).Remove()
                icount = icount + 1
            End If
        Next
        For j As Integer = 1 To ListViewEx1.Columns.Count - 1
            ' Columns whose cell in the last row is blank get width 0, which also hides them in
            ' the grid that sumGrid builds next.
            If ListViewEx1.Items.Count > 0 AndAlso ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(j).Text = "" Then
                ListViewEx1.Columns(j).Width = 0
            End If
        Next
        ListViewEx1.EndUpdate()
        sumGrid()
    End Sub
End Class
