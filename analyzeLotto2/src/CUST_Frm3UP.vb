' Builds a table of amounts for every three-digit number, from 000 to 999. The amounts come from
' the SHUAY table of data_local, with one amount column for each LOTTO_TYPE row plus a total
' column. The table is shown in ListViewEx1 and copied into DataGridView1. Load only starts
' Timer1, and its first tick runs ยอดรวม. In PrintOnly mode the tick then opens the print preview
' and closes the form; otherwise sumGrid copies the list into the grid. ListViewEx1 holds the data
' that printing, trimming (Button1_Click_1) and sumGrid all read, and in it row index N is the
' number N.
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System
Imports Microsoft.Office.Interop
Imports MySql.Data.MySqlClient
Public Class CUST_Frm3UP
    Public MODE As Object = ""
    ''' <summary>
    ''' When True, the timer tick prints the totals and closes the form instead of filling the grid.
    ''' </summary>
    Public PrintOnly As Boolean = False
    Dim pay, per, keep As Decimal

    ''' <summary>
    ''' F1, F2 and Escape are reported as handled; other keys go on to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F1 opens the print preview, F2 removes empty rows and hides empty columns, and Escape
        ' closes the form.
        If keyData = Keys.F1 Then
            Call Button3_Click(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.F2 Then
            Call Button1_Click_1(Nothing, Nothing)
            Return True
        ElseIf keyData = Keys.Escape Then
            Call F4()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub Frm2UP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the 1001 rows on close means a reopened form starts from an empty list; ยอดรวม
        ' also clears the list itself.
        Me.ListViewEx1.Items.Clear()
    End Sub
    ''' <summary>
    ''' The heavy build runs from the first timer tick, after Load has returned, so the form and its
    ''' loading panel can appear first.
    ''' </summary>
    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub
    ''' <summary>
    ''' The list is rebuilt from scratch on each call. It fills one row per number plus a totals
    ''' row, adds each SHUAY row's amounts into the matching type column, and then computes the
    ''' column and row totals. Zeros are blanked last.
    ''' </summary>
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 3 ตัวบน")
        PanelEx1.Text = "กำลังโหลดข้อมูล กรุณารอสักครู่ ..."
        PanelEx1.Visible = True
        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear()
        Application.DoEvents()
        ListViewEx1.Columns.Add("ตัว", 50, HorizontalAlignment.Center)
        ' Each column header is "NAME ID". The text before the first space is what the SHUAY field
        ' จ่าย_ขาด is later matched against.
        Dim sd = connect("select * from LOTTO_TYPE order by ID ASC")
        Dim width As Integer = 700
        ' With 1 to 8 types, 700 pixels are shared among them. For example, 3 types give 700/3 =
        ' 233.33, which is stored as 233. With none or more than 8 types, each column gets a fixed
        ' width of 80.
        If sd.Tables(0).Rows.Count > 0 AndAlso sd.Tables(0).Rows.Count <= 8 Then
            width = width / sd.Tables(0).Rows.Count
        Else
            width = 80
        End If
        For i As Integer = 0 To sd.Tables(0).Rows.Count - 1
            ListViewEx1.Columns.Add(sd.Tables(0).Rows(i)("NAME") & " " & sd.Tables(0).Rows(i)("ID"), width, HorizontalAlignment.Right)
        Next
        ListViewEx1.Columns.Add("รวม", 100, HorizontalAlignment.Right)

        ' Rows 0 to 999 are added in order, so the item at index N shows N as "000"-formatted
        ' text. Later code relies on this and uses CInt(number) directly as the row index. Index
        ' 1000 is the totals row.
        For sumd As Integer = 0 To 1000
            With ListViewEx1
                If sumd = 1000 Then
                    Dim row_index As Integer = .Items.Count
                    .Items.Add(Format(sumd, "รวม"))

                    For sumd_d As Integer = 0 To ListViewEx1.Columns.Count - 1

                        ' Every cell starts as "0", so the CDec reads of cell text below
                        ' never see an empty string.
                        .Items(row_index).SubItems.Add(0)
                    Next
                    .Items(row_index).BackColor = Color.LightGreen


                Else
                    Dim row_index As Integer = .Items.Count
                    .Items.Add(Format(sumd, "000"))
                    For sumd_d As Integer = 0 To ListViewEx1.Columns.Count - 1

                        .Items(row_index).SubItems.Add(0)
                    Next
                End If
            End With
        Next

        Dim ds As DataSet = data_local

        ' Each SHUAY row adds its amounts to one type column. It does this either for its own
        ' number only or for a generated set of numbers, depending on ประเภท.
        For i As Integer = 0 To ds.Tables("SHUAY").Rows.Count - 1
            ' If no header prefix matches จ่าย_ขาด, the amounts fall into column 1, the first type
            ' column. The search skips column 0 (ตัว) and the last column (รวม).
            Dim sumd_index As Integer = 1
            For il As Integer = 1 To ListViewEx1.Columns.Count - 2
                If ListViewEx1.Columns(il).Text.ToString.Substring(0, ListViewEx1.Columns(il).Text.ToString.IndexOf(" ")) = ds.Tables("SHUAY").Rows(i)("จ่าย_ขาด") Then
                    sumd_index = il
                    Exit For
                End If
            Next


            Dim huay As String = CStr(ds.Tables("SHUAY").Rows(i)("ตัวเลข"))

            Dim huay_reverse As String = ""

            Dim p As Decimal = 0
            Dim pd As Decimal = 0
            ' A blank จ่าย or จ่าย_กลับ counts as 0, so its number gets nothing added.
            If ds.Tables("SHUAY").Rows(i)("จ่าย").ToString <> "" Then
                p = CDec(ds.Tables("SHUAY").Rows(i)("จ่าย"))
            End If
            If ds.Tables("SHUAY").Rows(i)("จ่าย_กลับ").ToString <> "" Then
                pd = CDec(ds.Tables("SHUAY").Rows(i)("จ่าย_กลับ"))

            End If

            ' Rows whose ประเภท is neither of the two handled kinds add nothing.
            If ((ds.Tables("SHUAY").Rows(i)("ประเภท").ToString <> "3 ตัวตรง") And (ds.Tables("SHUAY").Rows(i)("ประเภท").ToString <> "2 ตัวหน้า_ล่าง")) Then

            ElseIf (ds.Tables("SHUAY").Rows(i)("ประเภท").ToString = "3 ตัวตรง") Then


                ' A 3 ตัวตรง number counts only when its text is exactly three characters long.
                ' The straight amount p is added to the number's own row.
                If (ds.Tables("SHUAY").Rows(i)("ตัวเลข").ToString.Length = 3) Then
                    If IsNumeric(ds.Tables("SHUAY").Rows(i)("ตัวเลข")) Then
                        ListViewEx1.Items(CInt(huay)).SubItems(sumd_index).Text = CDec(ListViewEx1.Items(CInt(huay)).SubItems(sumd_index).Text) + p
                    End If
                    ' With the กลับ flag and a nonzero reverse amount, pd is added to every other
                    ' arrangement of the three digits.
                    If ((ds.Tables("SHUAY").Rows(i)("จ่าย_มีกลับ").ToString = "กลับ") And (pd <> 0)) Then
                        Dim sumd As Decimal = 0
                        Dim pdcheck As Boolean = False
                        Dim ds1 As String = huay(0)
                        Dim ds2 As String = huay(1)
                        Dim ds3 As String = huay(2)


                        ' If any two digits are equal, there are only three distinct arrangements,
                        ' so the shorter list is built.
                        If ((ds1 = ds2) Or (ds1 = ds3) Or (ds2 = ds3)) Then
                            pdcheck = True
                        End If

                        Dim l As New ArrayList

                        If pdcheck = True Then
                            Dim dstt As String = ""
                            ' The repeated digit is placed last in dstt. For 121 (ds1 = ds3), dstt
                            ' = "211", which gives 211, 121 and 112.
                            If ds1 = ds2 Then
                                dstt = ds3 & ds1 & ds1
                            ElseIf (ds1 = ds3) Then
                                dstt = ds2 & ds1 & ds1
                            ElseIf (ds2 = ds3) Then
                                dstt = ds1 & ds2 & ds2
                            End If
                            l.Add(dstt(0) + dstt(1) + dstt(2))
                            l.Add(dstt(1) + dstt(0) + dstt(2))
                            l.Add(dstt(2) + dstt(1) + dstt(0))
                        Else
                            l.Add(ds1 + ds2 + ds3) 'ABC
                            l.Add(ds1 + ds3 + ds2) 'ACB
                            l.Add(ds2 + ds1 + ds3) 'BAC
                            l.Add(ds2 + ds3 + ds1) 'BCA
                            l.Add(ds3 + ds1 + ds2) 'CAB
                            l.Add(ds3 + ds2 + ds1) 'CBA
                        End If
                        ' The entry equal to the number itself is skipped, so that row keeps only
                        ' p. For 123, pd goes to 132, 213, 231, 312 and 321. For 111 all three
                        ' entries match, so nothing is added.
                        For K As Integer = 0 To l.Count - 1
                            If l(K) = huay Then


                            Else

                                ListViewEx1.Items(CInt(l(K))).SubItems(sumd_index).Text = CDec(ListViewEx1.Items(CInt(l(K))).SubItems(sumd_index).Text) + pd
                            End If

                        Next

                    End If
                End If

            ElseIf ds.Tables("SHUAY").Rows(i)("ประเภท").ToString = "2 ตัวหน้า_ล่าง" Then
                ' l collects distinct three-digit numbers, and each of them receives p exactly
                ' once at the end. The length of ตัวเลข decides how l is filled.
                Dim l As New ArrayList
                Dim s As Integer = 0

                Try
                    s = CInt((ds.Tables("SHUAY").Rows(i)("ตัวเลข").ToString.Length))
                Catch ex As Exception
                End Try
                ' One digit: every number from 000 to 999 containing that digit is selected. For 7
                ' that is 1000 - 9^3 = 271 numbers.
                If (s = 1) Then

                    Dim s1 As String = CStr(ds.Tables("SHUAY").Rows(i)("ตัวเลข"))
                    For hq As Integer = 0 To 999
                        If Format(hq, "000").ToString.IndexOf(s1) <> -1 Then
                            Dim a As Boolean = False
                            For q As Integer = 0 To l.Count - 1
                                If l(q) = Format(hq, "000").ToString Then
                                    a = True
                                    Exit For
                                End If
                            Next
                            If a = False Then
                                l.Add(Format(hq, "000").ToString)

                            End If
                        End If

                    Next

                ElseIf s = 2 Then
                    Dim s1 As String = CStr(ds.Tables("SHUAY").Rows(i)("ตัวเลข"))

                    ' Equal digits, such as 55, give patterns e55, 5e5 and 55e for e = 0 to 9. The
                    ' duplicate 555 is skipped in the later two loops, which leaves 28 numbers.
                    If s1(0) = s1(1) Then
                        For e As Integer = 0 To 9
                            l.Add(CStr(e) & s1)
                        Next
                        For e As Integer = 0 To 9
                            Dim a As Boolean = False
                            For q As Integer = 0 To l.Count - 1
                                If l(q) = s1(0) & CStr(e) & s1(1) Then
                                    a = True

                                End If
                            Next
                            If a = False Then
                                l.Add(s1(0) & CStr(e) & s1(1))
                            End If
                        Next
                        For e As Integer = 0 To 9
                            Dim a As Boolean = False
                            For q As Integer = 0 To l.Count - 1
                                If l(q) = s1 & CStr(e) Then
                                    a = True

                                End If
                            Next
                            If a = False Then
                                l.Add(s1 & CStr(e))
                            End If
                        Next
                    Else
                        ' Different digits, such as 12, give e12, 1e2 and 12e. The same three
                        ' patterns are then repeated for the reversed pair, 21. Any number already
                        ' in l, such as 112, which appears both as e12 and as 1e2, is added only
                        ' once.
                        For e As Integer = 0 To 9
                            l.Add(CStr(e) & s1)
                        Next
                        For e As Integer = 0 To 9
                            Dim a As Boolean = False
                            For q As Integer = 0 To l.Count - 1
                                If l(q) = s1(0) & CStr(e) & s1(1) Then
                                    a = True

                                End If
                            Next
                            If a = False Then
                                l.Add(s1(0) & CStr(e) & s1(1))
                            End If
                        Next
                        For e As Integer = 0 To 9
                            Dim a As Boolean = False
                            For q As Integer = 0 To l.Count - 1
                                If l(q) = s1 & CStr(e) Then
                                    a = True

                                End If
                            Next
                            If a = False Then
                                l.Add(s1 & CStr(e))
                            End If
                        Next

                        ' The two digits are swapped, so the next three loops cover the reversed
                        ' pair.
                        s1 = s1(1) & s1(0)

                        For e As Integer = 0 To 9
                            Dim a As Boolean = False
                            For q As Integer = 0 To l.Count - 1
                                If l(q) = CStr(e) & s1 Then
                                    a = True

                                End If
                            Next
                            If a = False Then
                                l.Add(CStr(e) & s1)
                            End If
                        Next
                        For e As Integer = 0 To 9
                            Dim a As Boolean = False
                            For q As Integer = 0 To l.Count - 1
                                If l(q) = s1(0) & CStr(e) & s1(1) Then
                                    a = True

                                End If
                            Next
                            If a = False Then
                                l.Add(s1(0) & CStr(e) & s1(1))
                            End If
                        Next
                        For e As Integer = 0 To 9
                            Dim a As Boolean = False
                            For q As Integer = 0 To l.Count - 1
                                If l(q) = s1 & CStr(e) Then
                                    a = True

                                End If
                            Next
                            If a = False Then
                                l.Add(s1 & CStr(e))
                            End If
                        Next
                    End If


                ElseIf s = 3 Then
                    Dim s1 As String = CStr(ds.Tables("SHUAY").Rows(i)("ตัวเลข"))

                    ' Three digits: all six orderings are tried and duplicates are dropped. So 123
                    ' gives six numbers, 112 gives three and 111 gives one.
                    For h As Integer = 1 To 6
                        Dim s_pic As String = ""

                        If h = 1 Then
                            s_pic = s1
                        ElseIf h = 2 Then
                            s_pic = s1(0) & s1(2) & s1(1)
                        ElseIf h = 3 Then
                            s_pic = s1(1) & s1(0) & s1(2)
                        ElseIf h = 4 Then
                            s_pic = s1(1) & s1(2) & s1(0)
                        ElseIf h = 5 Then
                            s_pic = s1(2) & s1(0) & s1(1)
                        ElseIf h = 6 Then
                            s_pic = s1(2) & s1(1) & s1(0)
                        End If


                        Dim a As Boolean = False
                        For q As Integer = 0 To l.Count - 1
                            If l(q) = s_pic Then
                                a = True
                            End If
                        Next
                        If a = False Then
                            l.Add(s_pic)

                        End If
                    Next
                ElseIf s >= 4 Then
                    Dim s1 As String = CStr(ds.Tables("SHUAY").Rows(i)("ตัวเลข"))
                    ' Four or more digits: q, w and e run over positions of s1 and are
                    ' concatenated as digit strings. A position is skipped if its digit is already
                    ' in the string, so all three positions differ. The characters at those
                    ' positions form the number. For 1234 this yields 4 × 3 × 2 = 24 distinct
                    ' numbers.
                    For q As Integer = 0 To s1.Length - 1
                        Dim ds_pic As String = ""
                        For w As Integer = 0 To s1.Length - 1

                            ds_pic = CStr(q)


                            Dim found As Boolean = False

                            For il As Integer = 0 To ds_pic.Length - 1
                                If ds_pic(il) = w.ToString Then
                                    found = True
                                End If

                            Next


                            If found Then

                            Else

                                For e As Integer = 0 To s1.Length - 1
                                    ds_pic = CStr(q) & CStr(w)
                                    Dim founds As Boolean = False

                                    For il As Integer = 0 To ds_pic.Length - 1
                                        If ds_pic(il) = e.ToString Then
                                            founds = True
                                        End If

                                    Next


                                    If founds Then

                                    Else
                                        ds_pic = ds_pic + CStr(e)
                                        ' ds_pic holds position indexes at this point. Each index
                                        ' is turned back into a character of s1.
                                        ds_pic = s1(CInt(ds_pic(0).ToString)) & s1(CInt(ds_pic(1).ToString)) & s1(CInt(ds_pic(2).ToString))


                                        Dim a As Boolean = False
                                        For t As Integer = 0 To l.Count - 1
                                            If l(t) = ds_pic Then
                                                a = True
                                            End If
                                        Next
                                        If a = False Then
                                            l.Add(ds_pic)

                                        End If

                                    End If
                                Next

                            End If


                        Next
                    Next


                End If

                ' Every collected number gets the full amount p in the matched column. A number is
                ' never counted twice for one SHUAY row, because l holds no duplicates.
                For h As Integer = 0 To l.Count - 1
                    ListViewEx1.Items(CInt(l(h))).SubItems(sumd_index).Text = CDec(ListViewEx1.Items(CInt(l(h))).SubItems(sumd_index).Text) + p

                Next

            End If
        Next
        Dim sumd_th As Decimal = 0

        ' Column totals come first. At this point every รวม cell is still 0, so the totals-row
        ' cell of รวม also becomes 0, and the row-total pass below then overwrites it.
        For il As Integer = 1 To ListViewEx1.Columns.Count - 1

            Dim total As Decimal = 0
            For i As Integer = 0 To ListViewEx1.Items.Count - 2
                total += CDec(ListViewEx1.Items(i).SubItems(il).Text)
            Next
            ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(il).Text = CStr(total)
        Next


        ' Row totals cover only the type columns. On the totals row this gives the grand total,
        ' which is the sum of the column totals.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim total As Decimal = 0
            For il As Integer = 1 To ListViewEx1.Columns.Count - 2
                total += CDec(ListViewEx1.Items(i).SubItems(il).Text)

            Next

            ListViewEx1.Items(i).SubItems(ListViewEx1.Columns.Count - 1).Text = CStr(total)
        Next

        ' Zeros are blanked only after all totals are done, because CDec of an empty cell would
        ' fail. Button1 finds empty rows and columns by these blanks.
        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            For il As Integer = 1 To ListViewEx1.Columns.Count - 1
                If CDbl(ListViewEx1.Items(i).SubItems(il).Text) = 0 Then

                    ListViewEx1.Items(i).SubItems(il).Text = ""


                End If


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
    ''' Sorts the list ascending through ListViewComparer on column index 3. That is the third type
    ''' column, and it exists only when there are at least three types.
    ''' </summary>
    Sub F1()
        Dim elec As Integer = 3
        Dim col As ColumnHeader = ListViewEx1.Columns(elec)

        Dim ord As SortOrder = SortOrder.Ascending


        ListViewEx1.ListViewItemSorter = New ListViewComparer(elec, ord)

        ListViewEx1.Sort()

    End Sub
    ''' <summary>
    ''' Sorts the list descending through ListViewComparer on column index 2, the second type
    ''' column.
    ''' </summary>
    Sub F2()
        Dim elec As Integer = 2
        Dim col As ColumnHeader = ListViewEx1.Columns(elec)

        Dim ord As SortOrder = SortOrder.Descending


        ListViewEx1.ListViewItemSorter = New ListViewComparer(elec, ord)

        ListViewEx1.Sort()

    End Sub
    Sub F4()
        Me.Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is switched off first, so the build runs only once per form.
        Timer1.Enabled = False
        ยอดรวม()
        ' In PrintOnly mode the totals are printed and the form closes, and sumGrid leaves the grid empty.
        If PrintOnly = True Then
            Dim s As String = Me.Label1.Text
            s = "ยอดรวมแต่ละตัวของเลข 3 ตัวบน"
            Call Button3_Click(Nothing, Nothing)
            Me.Close()
        End If
        sumGrid()
    End Sub
    ''' <summary>
    ''' Copies the list as it stands, hiding any columns set to width 0 by Button1, into the grid. The
    ''' last row, the totals row, is coloured pink.
    ''' </summary>
    Sub sumGrid()
        ' In PrintOnly mode the grid is left untouched.
        If (Me.PrintOnly = False) Then
            Me.DataGridView1.Rows.Clear()
            Me.DataGridView1.Columns.Clear()
            For i As Integer = 0 To Me.ListViewEx1.Columns.Count - 1
                Me.DataGridView1.Columns.Add(i, Me.ListViewEx1.Columns(i).Text)
                ' DataGridView rejects widths below MinimumWidth. So a list column of width 0 is
                ' kept at the minimum width and hidden through Visible instead.
                Me.DataGridView1.Columns(i).Width = Math.Max(Me.ListViewEx1.Columns(i).Width, Me.DataGridView1.Columns(i).MinimumWidth)
                Me.DataGridView1.Columns(i).Visible = Me.ListViewEx1.Columns(i).Width > 0
                Me.DataGridView1.Columns(i).ReadOnly = True
                Me.DataGridView1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                If (i = 0) Then
                    ' The frozen number column stays in view when the grid scrolls sideways.
                    Me.DataGridView1.Columns(0).Frozen = True
                    Me.DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.LightGreen
                Else
                    Me.DataGridView1.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next
            ' Rows are copied in list order. So if the list was sorted, the grid follows that
            ' order, and whatever is last gets the pink colour.
            For i As Integer = 0 To Me.ListViewEx1.Items.Count - 1
                Me.DataGridView1.Rows.Add(1)
                For j As Integer = 0 To Me.ListViewEx1.Columns.Count - 1
                    Me.DataGridView1.Item(j, i).Value = Me.ListViewEx1.Items.Item(i).SubItems(j).Text
                    If (i = Me.ListViewEx1.Items.Count - 1) Then
                        Me.DataGridView1.Rows(i).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                Next
            Next
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ListViewEx1.Title = Label1.Text

        ' More than 8 columns means more than six type columns besides ตัว and รวม, and then the
        ' page is printed with Atto_กระดาษแนวนอน set to True.
        If ListViewEx1.Columns.Count > 8 Then
            ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            ListViewEx1.Atto_กระดาษแนวนอน = False
        End If
        ListViewEx1.PrintPreview()
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim check As Integer = 0
        ListViewEx1.BeginUpdate()
        ' The last item, the totals row, is never removed, because the upper bound is taken from
        ' the count before any removal. check shifts the index back by one for each item already
        ' removed. For example, if rows 0 and 1 are both blank, i = 0 removes item 0, and i = 1
        ' then looks at index 0, which is the former row 1.
        For i As Integer = 0 To ListViewEx1.Items.Count - 2
            ' A blank รวม cell means the row's total was zero when ยอดรวม blanked it.
            If ListViewEx1.Items.Item(i - check).SubItems(ListViewEx1.Columns.Count - 1).Text = "" Then

                ListViewEx1.Items.Item(i - check).Remove()
                check += 1
            End If
        Next
        ' A type column whose totals-row cell is blank is narrowed to width 0. The column stays in
        ' the list, so column indexes do not change.
        For i As Integer = 1 To ListViewEx1.Columns.Count - 1
            If ListViewEx1.Items.Item(ListViewEx1.Items.Count - 1).SubItems(i).Text = "" Then
                ListViewEx1.Columns(i).Width = 0
            End If
        Next
        ListViewEx1.EndUpdate()
        ' The grid is rebuilt so that it matches the trimmed list, with zero-width columns hidden.
        sumGrid()
    End Sub
End Class
