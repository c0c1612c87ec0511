' Builds a table of three-digit ticket totals. Each row is a number from 000 to 999 with a final
' totals row, each middle column is a seller, and the last column is the row total. Loading starts
' Timer1, and its first tick fills ListViewEx1 through ยอดรวม and then copies it into
' DataGridView1 through sumGrid. The list view is the single source that the grid, the sorts and
' the print preview read from. F2 (Button1_Click_1) removes zero rows, hides zero columns and
' rebuilds the grid. F1 (Button3_Click) previews the list view, and with PrintOnly set the tick
' previews and then closes the form instead.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Data.EntityClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient.MySqlConnection
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar.SuperGrid
Public Class CUST_Frm3Tod
    Public MODE = ""
    ''' <summary>
    ''' When True, Timer1_Tick previews the list view and closes the form, and sumGrid leaves the
    ''' grid empty.
    ''' </summary>
    Public PrintOnly As Boolean = False
    ''' <summary>
    ''' F1, F2 and Escape are handled here and return True; every other key goes to
    ''' MyBase.ProcessCmdKey.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        If keyData = Keys.F1 Then
            ' F1 opens the print preview, F2 drops zero rows and zero columns, and Escape closes
            ' the form.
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

    Private Sub Frm2UP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading only starts the timer; all data work happens on its first tick.
        Timer1.Enabled = True
    End Sub
    Dim pay, per, keep As Decimal
    Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 3 ตัวบน")
        
        Me.PanelEx1.Text = "กำลังเริ่มต้นใช้งาน"
        Me.PanelEx1.Visible = True

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear()

        Application.DoEvents()

        ListViewEx1.Columns.Add("เลข", 50, HorizontalAlignment.Center)

        Dim width As Integer = 700
        ' One seller column is added per row this query returns. Its header is
        ' "user_name,groupTicket", so the name can be recovered later by cutting at the comma. For
        ' example, 4 rows give columns 700/4 = 175 wide, while 10 rows, or none, fall back to 80.
        Dim ds = connect("select * from user_pay_ticket where groupTicket='3บน'")
        If ds.Tables(0).Rows.Count > 0 AndAlso ds.Tables(0).Rows.Count <= 8 Then
            width = width / ds.Tables(0).Rows.Count
        Else
            width = 80
        End If

        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            With ListViewEx1
                .Columns.Add(ds.Tables(0).Rows(i)("user_name") & "," & ds.Tables(0).Rows(i)("groupTicket"), width, HorizontalAlignment.Right)
            End With
        Next

        ListViewEx1.Columns.Add("ยอดรวม", 100, HorizontalAlignment.Right)

        ' There are 1001 items. Item i is number i, so a three-digit number can be used directly
        ' as an item index, and item 1000 is the totals row. Each item gets Columns.Count zero
        ' subitems, so every cell read later parses with CDec.
        For i As Integer = 0 To 1000
            With ListViewEx1
                If i = 1000 Then
                    Dim n As Integer = .Items.Count
                    .Items.Add(Format(i, "ยอดรวม"))
                    For j As Integer = 0 To ListViewEx1.Columns.Count - 1
                        .Items(n).SubItems.Add(0)
                    Next
                    .Items(n).BackColor = Color.LightGreen
                Else
                    Dim n As Integer = .Items.Count
                    .Items.Add(Format(i, "000"))
                    For j As Integer = 0 To ListViewEx1.Columns.Count - 1
                        .Items(n).SubItems.Add(0)
                    Next
                End If

            End With
        Next


        ' Ticket rows come from data_local's user_pay_ticket table, not from the column query
        ' above. Each row is matched to a seller column by its vendor field.
        For i As Integer = 0 To data_local.Tables("user_pay_ticket").Rows.Count - 1
            Dim dx As Integer = -1
            ' Columns 1 to Count-2 are the sellers and are matched on the text before the comma. A
            ' vendor that matches no column adds nothing.
            For h As Integer = 1 To ListViewEx1.Columns.Count - 2
                If ListViewEx1.Columns(h).Text.ToString.Substring(0, ListViewEx1.Columns(h).Text.ToString.IndexOf(",")) = data_local.Tables("user_pay_ticket").Rows(i)("vendor") Then
                    dx = h
                    Exit For
                End If
            Next
            If dx = -1 Then Continue For

            Dim bill As String = data_local.Tables("user_pay_ticket").Rows(i)("number")
            Dim ภาค As String = ""
            Dim amount, kamra As Decimal
            amount = 0 : kamra = 0
            ' A blank amount or amount_kamra counts as 0.
            If data_local.Tables("user_pay_ticket").Rows(i)("amount").ToString <> "" Then amount = data_local.Tables("user_pay_ticket").Rows(i)("amount")
            If data_local.Tables("user_pay_ticket").Rows(i)("amount_kamra").ToString <> "" Then kamra = data_local.Tables("user_pay_ticket").Rows(i)("amount_kamra")

            If data_local.Tables("user_pay_ticket").Rows(i)("number").ToString.Length < 3 Then Continue For

            ' Only rows in groups 3บน and 3ล่าง are counted. Numbers shorter than 3 digits were
            ' already skipped.
            If data_local.Tables("user_pay_ticket").Rows(i)("groupTicket").ToString <> "3บน" And data_local.Tables("user_pay_ticket").Rows(i)("groupTicket").ToString <> "3ล่าง" Then Continue For
            ' For exactly 3 digits, a 3ล่าง row adds amount_kamra only when type is ตรง, and a 3บน
            ' row adds amount. Both add to the row chosen by SortString(bill).
            If data_local.Tables("user_pay_ticket").Rows(i)("number").ToString.Length = 3 Then
                If data_local.Tables("user_pay_ticket").Rows(i)("groupTicket").ToString = "3ล่าง" And data_local.Tables("user_pay_ticket").Rows(i)("type").ToString = "ตรง" Then
                    If IsNumeric(bill) Then
                        Dim x As String
                        x = SortString(bill)
                        ListViewEx1.Items(CInt(x)).SubItems(dx).Text = CDec(ListViewEx1.Items(CInt(x)).SubItems(dx).Text) + kamra
                    End If
                ElseIf data_local.Tables("user_pay_ticket").Rows(i)("groupTicket").ToString = "3บน" Then
                    If IsNumeric(bill) Then
                        Dim x = SortString(bill)
                        ListViewEx1.Items(CInt(x)).SubItems(dx).Text = CDec(ListViewEx1.Items(CInt(x)).SubItems(dx).Text) + amount
                    End If
                End If
            Else
                ' For numbers longer than three digits, every ordered choice of three distinct
                ' positions is taken and its digits are sorted. The unique results each receive an
                ' equal share of amount, whatever the group or type. For example, "1234" with
                ' amount 100 gives 123, 124, 134 and 234 at 25 each. "1123" gives 112, 113 and 123
                ' at CInt(33.33) = 33 each.
                If IsNumeric(bill) Then
                    Dim result As New ArrayList
                    Dim str As String
                    str = bill
                    For shuffleTime As Integer = 0 To str.Length - 1
                        Dim sort As String = ""
                        For key As Integer = 0 To str.Length - 1
                            ' Chosen positions are concatenated into sort and compared character
                            ' by character against the next candidate index, so no position is
                            ' used twice.
                            sort = shuffleTime
                            Dim dup As Boolean = False
                            For loop2 As Integer = 0 To sort.Length - 1
                                If sort.Chars(loop2) = key.ToString Then dup = True
                            Next
                            If dup Then Continue For


                            For x As Integer = 0 To str.Length - 1
                                sort = shuffleTime & key
                                Dim dup2 As Boolean = False
                                For loop2 As Integer = 0 To sort.Length - 1
                                    If sort.Chars(loop2) = x.ToString Then dup2 = True
                                Next
                                If dup2 Then Continue For


                                sort = sort & x
                                ' Each one-character position string is implicitly converted to an
                                ' Integer index into str.
                                sort = str(sort.Chars(0).ToString()) + str(sort.Chars(1).ToString()) + str(sort.Chars(2).ToString())
                                Dim temp() As String = {sort.Chars(0), sort.Chars(1), sort.Chars(2)}
                                ' Sorting the three digits makes every arrangement of the same
                                ' digits produce one key, such as 3-1-2 and 2-1-3 both giving 123.
                                ' That key is also the row index.
                                Array.Sort(temp)
                                sort = ""
                                For Each s As String In temp
                                    sort &= s

                                Next


                                Dim dup3 As Boolean = False
                                For h As Integer = 0 To result.Count - 1
                                    If result.Item(h) = sort Then dup3 = True
                                Next
                                If Not dup3 Then result.Add(sort)
                            Next
                        Next
                    Next
                    For j As Integer = 0 To result.Count - 1
                        Dim key As String = result.Item(j)
                        ' CInt rounds each share to a whole number, so the shares need not add
                        ' back to amount. For example, 100 over 3 keys adds 99 in total.
                        ListViewEx1.Items(CInt(key)).SubItems(dx).Text = CDec(ListViewEx1.Items(CInt(key)).SubItems(dx).Text) + CInt(amount / result.Count)
                    Next
                End If
            End If
        Next

        Dim g As Decimal = 0D
        'ยอดรวมตัง
        For z1 As Integer = 1 To ListViewEx1.Columns.Count - 1
            Dim s1 As Decimal = 0
            For s2 As Integer = 0 To ListViewEx1.Items.Count - 2
                s1 += CDec(ListViewEx1.Items(s2).SubItems(z1).Text)
            Next
            ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(z1).Text = CStr(s1)
        Next

        'ยอดรวมแนวนอน
        For c1 As Integer = 0 To ListViewEx1.Items.Count - 1
            Dim s1 As Decimal = 0
            For c2 As Integer = 1 To ListViewEx1.Columns.Count - 2
                s1 += CDec(ListViewEx1.Items(c1).SubItems(c2).Text)
            Next
            ListViewEx1.Items(c1).SubItems(ListViewEx1.Columns.Count - 1).Text = CStr(s1)
        Next


        ' Blanking has to come last because the totals above parse every cell with CDec.
        ' Button1_Click_1 also treats a blank cell as a zero total.
        For ixss As Integer = 0 To ListViewEx1.Items.Count - 1
            For colss As Integer = 1 To ListViewEx1.Columns.Count - 1
                If CDbl(ListViewEx1.Items(ixss).SubItems(colss).Text) = 0 Then
                    ListViewEx1.Items(ixss).SubItems(colss).Text = ""
                End If
            Next
        Next

        Me.PanelEx1.Visible = False
        ListViewEx1.EndUpdate()

    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        F1()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        F2()
    End Sub
    Sub F1()
        ' The sort uses fixed column indices, so F1 needs at least two seller columns and F2 at
        ' least one. Otherwise Columns(column) throws.
        Dim column As Integer = 3  ' index of column
        Dim ColumnHead As ColumnHeader = ListViewEx1.Columns(column)
        Dim Order As SortOrder = SortOrder.Ascending
        Me.ListViewEx1.ListViewItemSorter = New ListViewComparer(column, Order)
        Me.ListViewEx1.Sort()
    End Sub
    Sub F2()
        Dim column As Integer = 2  ' index of column
        Dim ColumnHead As ColumnHeader = ListViewEx1.Columns(column)
        Dim Order As SortOrder = SortOrder.Descending
        Me.ListViewEx1.ListViewItemSorter = New ListViewComparer(column, Order)
        Me.ListViewEx1.Sort()

    End Sub
    Sub F4()
        Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first means the table is built once per load.
        Timer1.Enabled = False
        ยอดรวม()
        If PrintOnly Then

            Dim t As String = Label1.Text

            t = "ยอดรวมแต่ละตัวของเลข 3 ตัว"
            Button3_Click(Nothing, Nothing)
            Me.Close()
        End If

        ' When PrintOnly is set, sumGrid does nothing here.
        sumGrid()
    End Sub
    Sub sumGrid()
        If PrintOnly = False Then
            DataGridView1.Rows.Clear()
            DataGridView1.Columns.Clear()
            'จัดการหัว
            For i As Integer = 0 To ListViewEx1.Columns.Count - 1
                ' The grid columns mirror the list-view columns. Math.Max keeps the width at or
                ' above MinimumWidth, which a DataGridView column requires. A list-view width of
                ' 0, set by Button1_Click_1, hides the grid column instead.
                DataGridView1.Columns.Add(i, ListViewEx1.Columns(i).Text)
                '(คอลัมน์ที่แสดง เลข ยอดเงิน รวม แนวนอน)
                DataGridView1.Columns(i).Width = Math.Max(ListViewEx1.Columns(i).Width, DataGridView1.Columns(i).MinimumWidth)
                DataGridView1.Columns(i).Visible = ListViewEx1.Columns(i).Width > 0
                DataGridView1.Columns(i).ReadOnly = True
                DataGridView1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                If i = 0 Then
                    ' The number column stays frozen while the seller columns scroll.
                    DataGridView1.Columns(0).Frozen = True
                    DataGridView1.Columns(0).DefaultCellStyle.BackColor = Color.LightGreen
                Else

                    DataGridView1.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If

            Next
            '    จัดการข้อมูล
            For row1 As Integer = 0 To ListViewEx1.Items.Count - 1
                DataGridView1.Rows.Add(1)
                For j As Integer = 0 To ListViewEx1.Columns.Count - 1
                    DataGridView1.Item(j, row1).Value = ListViewEx1.Items(row1).SubItems(j).Text
                    ' The last row is the totals row and is shaded pink.
                    If row1 = ListViewEx1.Items.Count - 1 Then
                        DataGridView1.Rows(row1).DefaultCellStyle.BackColor = Color.LightPink
                    End If

                Next
            Next

        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' The preview title is taken from Label1 each time.
        Me.ListViewEx1.Title = Me.Label1.Text

        ' More than 8 columns means more than 6 sellers plus the number and total columns.
        If Me.ListViewEx1.Columns.Count > 8 Then
            Me.ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            Me.ListViewEx1.Atto_กระดาษแนวนอน = False
        End If

        Me.ListViewEx1.PrintPreview()
        Return

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim remove As Integer = 0

        ListViewEx1.BeginUpdate()

        ' The loop bound is evaluated once, so the loop stops before the totals row as counted
        ' before any removal. Subtracting remove turns the original position into the current
        ' index, because each removal shifts later items up by one. A blank total cell marks a row
        ' that summed to zero in ยอดรวม.
        For i_ As Integer = 0 To ListViewEx1.Items.Count - 2
            If ListViewEx1.Items(i_ - remove).SubItems(ListViewEx1.Columns.Count - 1).Text = "" Then

                ListViewEx1.Items(i_ - remove).Remove()
                remove += 1
            End If
        Next

        For column As Integer = 1 To ListViewEx1.Columns.Count - 1
            ' A blank cell in the totals row means that seller's column summed to zero. Width 0
            ' hides it here, and sumGrid then hides the matching grid column.
            If ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems(column).Text = "" Then
                ListViewEx1.Columns.Item(column).Width = 0
            End If

        Next

        ListViewEx1.EndUpdate()

        ' The grid is rebuilt so it shows the reduced list view.
        sumGrid()
    End Sub
End Class
