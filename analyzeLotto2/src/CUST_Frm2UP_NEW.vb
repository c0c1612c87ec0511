' Builds a table of two-digit amounts per member in ListViewEx1, then lets the user print it, hide
' its empty rows and columns, or close the form. Load only starts Timer1. Its first tick turns the
' timer off and runs ยอดรวม, which rebuilds the columns 00 to 99 and adds one row per member from
' the member table. It then adds each qualifying row of the local "data" table into the matching
' cells, expanding wildcard numbers to every cell they cover. When PrintOnly is set, that same
' tick opens the print preview and closes the form, and Button1_Click_1 and Button3_Click work on
' whatever ยอดรวม left in the list.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports System.Security.Cryptography
Imports DevComponents.DotNetBar.Balloon


Public Class CUST_Frm2UP_NEW
    Public MODE
    ''' <summary>
    ''' When set to True before the form is shown, the first timer tick prints the freshly built
    ''' table and closes the form without waiting for the user.
    ''' </summary>
    Public PrintOnly As Boolean = False

    ''' <summary>
    ''' F1 opens the print preview, F2 hides empty rows and columns, Escape closes; each is reported
    ''' as handled. Other keys go on to the base handling.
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
        ' Closing empties the list so the rows built by ยอดรวม do not outlive the form.
        ListViewEx1.Items.Clear()

    End Sub

    
    Private Sub Frm2UP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The build is moved to the first Timer1 tick, which can only fire after this handler has
        ' returned, so the form is not held up inside Load.
        Timer1.Enabled = True
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        F1()

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        F2()
    End Sub
    Dim pay As Decimal = 0
    Dim per As Decimal = 0
    Dim keep As Decimal = 0

    ''' <summary>
    ''' Rebuilds the whole table from scratch on each call. It makes 102 columns: index 0 is the
    ''' label, 1 to 100 hold numbers 00 to 99, and 101 is "รวม". Number nn therefore always lands in
    ''' subitem nn + 1, for example "37" in subitem 38. BeginUpdate and EndUpdate bracket the work
    ''' so the list repaints once.
    ''' </summary>
    Public Sub ยอดรวม(Optional ByVal title As String = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน")
        PanelEx1.Text = "รอสักครู่"
        PanelEx1.Visible = True
        Label1.Text = title

        ListViewEx1.BeginUpdate()
        ListViewEx1.Items.Clear()
        ListViewEx1.Columns.Clear()
        ' Lets the wait panel and the emptied list paint before the long build starts.
        Application.DoEvents()


        Dim dat As DataSet
        Dim data_from_db As DataSet
        Dim w As Integer = 50
        Dim max As Integer = 100
        data_from_db = connect("select member.Level, member.name from member")
        For i As Integer = 0 To max + 1
            If i = 0 Then
                ListViewEx1.Columns.Add("อั้น", w + 100, HorizontalAlignment.Right)
            ElseIf i = max + 1 Then
                ListViewEx1.Columns.Add("รวม", w + 20, HorizontalAlignment.Right)
            Else
                ' Header text is i - 1 padded to two digits, so i = 1 gives "00" and i = 100 gives
                ' "99".
                ListViewEx1.Columns.Add(Format(CType(i - 1, Integer), "00"), w, HorizontalAlignment.Center)
            End If
        Next
        For i As Integer = 0 To data_from_db.Tables(0).Rows.Count - 1
            ' The row label is "Level:name", which is the text the member lookup below searches
            ' in.
            ListViewEx1.Items.Add(data_from_db.Tables(0).Rows(i)("Level") & ":" & data_from_db.Tables(0).Rows(i)("name"))
            ' Adds 101 empty subitems, giving each row 102 cells to match the 102 columns, so any
            ' index from 1 to 101 is valid.
            For j As Integer = 0 To max
                ListViewEx1.Items(ListViewEx1.Items.Count - 1).SubItems.Add("")
            Next
        Next
       
        Dim tempVal As Decimal

        ' Each row of the "data" table supplies member, num, sum, sum_tod, type and Available. A
        ' row counts only if its member has a row in the list, num has exactly two characters and
        ' type is "คู่บน".
        dat = data_local
        For i As Integer = 0 To dat.Tables("data").Rows.Count - 1


            'แทงบน
            Dim bt As Integer = -1
            ' The member's row is the one whose "Level:name" text is the member, its Level or its
            ' name as a whole. A member with no row adds nothing.
            For j As Integer = 0 To ListViewEx1.Items.Count - 1
        
                ' Wrapping both sides in colons makes the match whole-part. A member "ab" is found
                ' in ":3:ab:" but not in ":3:abc:".
                If (":" & ListViewEx1.Items(j).SubItems.Item(0).Text & ":").IndexOf(":" & dat.Tables("data").Rows(i)("member") & ":") <> -1 Then
                    bt = j
                    Exit For
                End If

            Next
            ' Jumps to hod, skipping this data row entirely, including any reversed-number amount.
            If bt = -1 Then GoTo hod

            Dim tf As String = dat.Tables("data").Rows(i)("num")
            Dim tfNo As String = ""
            Dim val1 As Decimal = 0
            Dim val2 As Decimal = 0
            ' A blank sum, for example a DBNull whose ToString is "", leaves val1 at 0 instead of
            ' failing the conversion; sum_tod below is handled the same way.
            If dat.Tables("data").Rows(i)("sum").ToString <> "" Then
                val1 = dat.Tables("data").Rows(i)("sum")
            End If
            If dat.Tables("data").Rows(i)("sum_tod").ToString <> "" Then
                val2 = dat.Tables("data").Rows(i)("sum_tod")
            End If

            ' A num that does not have two characters adds nothing, because tfNo also stays "".
            If dat.Tables("data").Rows(i)("num").ToString.Length = 2 Then
                '2 ตัวบน
                If dat.Tables("data").Rows(i)("type").ToString <> "คู่บน" Then GoTo hod

                ' Rows marked "คู่ล่าง" add val1 to the one exact cell only, with no wildcard
                ' expansion and no reversed amount. Non-numeric num is ignored.
                If dat.Tables("data").Rows(i)("Available").ToString = "คู่ล่าง" Then
                    If IsNumeric(tf) Then
                        ' The cell's text goes through Cdec2 and val1 is added on top, so several
                        ' entries for one member and number add up in one cell.
                        ListViewEx1.Items(bt).SubItems(CInt(tf) + 1).Text = Cdec2(ListViewEx1.Items(bt).SubItems(CInt(tf) + 1).Text, False) + val1
                    End If
                Else
                    ' Only a plain number with a sum_tod gets a reversed twin. "12" gives tfNo
                    ' "21", so val2 later goes to cell 21. "11" reverses to itself, so val2 lands
                    ' in the same cell as val1.
                    If dat.Tables("data").Rows(i)("sum_tod").ToString <> "" And dat.Tables("data").Rows(i)("num").ToString.IndexOf("*") = -1 And dat.Tables("data").Rows(i)("num").ToString.IndexOf("x") = -1 Then
                        tfNo = dat.Tables("data").Rows(i)("num").ToString.Chars(1) & dat.Tables("data").Rows(i)("num").ToString.Chars(0)
                    End If
                    If dat.Tables("data").Rows(i)("num").ToString() = "*" Then
                        Dim arr2 As New ArrayList
                        arr2.Add("1") : arr2.Add("2") : arr2.Add("3")
                        arr2.Add("4") : arr2.Add("5") : arr2.Add("6")
                        arr2.Add("7") : arr2.Add("8") : arr2.Add("9")
                        arr2.Add("0")
                        For j As Integer = 0 To arr2.Count - 1
                            ListViewEx1.Items(bt).SubItems(CInt(arr2.Item(j)) + 1).Text = Cdec2(ListViewEx1.Items(bt).SubItems(CInt(arr2.Item(j)) + 1).Text, False) + val1
                        Next

                        '======================================================
                    ElseIf dat.Tables("data").Rows(i)("num").ToString.IndexOf("*") = 0 Then


                        ' A leading star fixes the second digit and runs the first through 0 to 9.
                        ' For example "*5" fills 15, 25, …, 95 and 05; CInt("05") is 5, so that
                        ' one goes to subitem 6.
                        Dim arr2 As New ArrayList
                        arr2.Add("1" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("2" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("3" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("4" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("5" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("6" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("7" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("8" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("9" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))
                        arr2.Add("0" + dat.Tables("data").Rows(i)("num").ToString().Chars(1))

                        For j As Integer = 0 To arr2.Count - 1
                            ListViewEx1.Items(bt).SubItems(CInt(arr2.Item(j)) + 1).Text = Cdec2(ListViewEx1.Items(bt).SubItems(CInt(arr2.Item(j)) + 1).Text, False) + val1
                        Next
                        '=========
                    ElseIf dat.Tables("data").Rows(i)("num").ToString.IndexOf("*") = 1 Then

                        ' A trailing star fixes the first digit and runs the second through 0 to
                        ' 9. For example "3*" fills 31 to 39 and 30.
                        Dim arr2 As New ArrayList
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "1")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "2")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "3")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "4")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "5")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "6")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "7")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "8")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "9")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString().Chars(0) + "0")

                        For j As Integer = 0 To arr2.Count - 1
                            ListViewEx1.Items(bt).SubItems(CInt(arr2.Item(j)) + 1).Text = Cdec2(ListViewEx1.Items(bt).SubItems(CInt(arr2.Item(j)) + 1).Text, False) + val1
                        Next
                        '=========
                    ElseIf dat.Tables("data").Rows(i)("num").ToString.IndexOf("x") <> -1 Then

                        ' For a num holding x, the first character is the fixed digit. It takes
                        ' every number starting with that digit, then every number ending with it.
                        ' For "4x" that is 40 to 49 plus 04, 14, 24, 34, 54, …, 94, which is 19
                        ' cells.
                        Dim arr2 As New ArrayList
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "1")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "2")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "3")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "4")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "5")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "6")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "7")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "8")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "9")
                        arr2.Add(dat.Tables("data").Rows(i)("num").ToString.Chars(0) + "0")
                        ' Skipping the digit itself keeps the double, for example 44, from being
                        ' added twice, since the first ten entries already hold it.
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "1" Then
                            arr2.Add("1" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "2" Then
                            arr2.Add("2" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "3" Then
                            arr2.Add("3" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "4" Then
                            arr2.Add("4" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "5" Then
                            arr2.Add("5" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If


                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "6" Then
                            arr2.Add("6" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "7" Then
                            arr2.Add("7" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "8" Then
                            arr2.Add("8" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "9" Then
                            arr2.Add("9" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If
                        If dat.Tables("data").Rows(i)("num").ToString.Chars(0) <> "0" Then
                            arr2.Add("0" + dat.Tables("data").Rows(i)("num").ToString.Chars(0))
                        End If

                        For j As Integer = 0 To arr2.Count - 1
                            ListViewEx1.Items(bt).SubItems(CInt(arr2.Item(j)) + 1).Text = Cdec2(ListViewEx1.Items(bt).SubItems(CInt(arr2.Item(j)) + 1).Text, False) + val1
                        Next
                        ''========================================================
                    Else
                        ' A plain number such as "12" adds val1 to subitem 13. A non-numeric num
                        ' with no star or x adds nothing.
                        If IsNumeric(tf) Then
                            ListViewEx1.Items(bt).SubItems(CInt(tf) + 1).Text = Cdec2(ListViewEx1.Items(bt).SubItems(CInt(tf) + 1).Text, False) + val1
                        End If
                    End If
                End If


            End If


            
            ' tfNo is only filled for plain numbers that have a sum_tod, so wildcard rows never
            ' reach this step.
            If tfNo <> "" Then
                If IsNumeric(tfNo) Then
                    ListViewEx1.Items(bt).SubItems(CInt(tfNo) + 1).Text = Cdec2(ListViewEx1.Items(bt).SubItems(CInt(tfNo) + 1).Text, False) + val2
                End If
            End If

' Shared jump target for every data row that is skipped, so the loop continues with the next row.
hod:


        Next
        

        tempVal = 0
        ' Hiding the wait panel and ending the update here is what makes the finished table
        ' visible.
        PanelEx1.Visible = False
        ListViewEx1.EndUpdate()

    End Sub

    
   
    ''' <summary>
    ''' Installs a ListViewComparer on column index 3 in ascending order and sorts. In the layout
    ''' built by ยอดรวม, that column is number "02".
    ''' </summary>
    Public Sub F1()
        Dim Col = 3
        Dim column As ColumnHeader = ListViewEx1.Columns(Col)
        ListViewEx1.ListViewItemSorter = New ListViewComparer(Col, SortOrder.Ascending)

        ListViewEx1.Sort()
    End Sub
    ''' <summary>
    ''' Same as F1 but on column index 2, which is number "01", in descending order.
    ''' </summary>
    Public Sub F2()
        Dim Col = 2  '  number of the column to sort
        Dim column As ColumnHeader = ListViewEx1.Columns(Col)
        ListViewEx1.ListViewItemSorter = New ListViewComparer(Col, SortOrder.Descending)

        ListViewEx1.Sort()
    End Sub
    Public Sub F4()
        Close()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        F4()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Turning the timer off first makes the build run once, not on every tick.
        Timer1.Enabled = False
        ยอดรวม()
        ' In print-only mode the table is sent to print preview and the form then closes.
        If (PrintOnly = True) Then 'ดักกรณี พิมพ์ใบเสร็จ 
            Dim t As String = Label1.Text
            t = "ยอดรวมแต่ละตัวของเลข 2 ตัวบน"
            ' Prints with the title and layout Button3_Click sets, then closes the form.
            Button3_Click(Nothing, Nothing)
            Me.Close() 'ปิดฟอร์ม
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ListViewEx1.Title = Label1.Text
        ' The count includes columns hidden by width 0, so once ยอดรวม has built its 102 columns
        ' this always chooses landscape paper.
        If ListViewEx1.Columns.Count > 8 Then
            ListViewEx1.Atto_กระดาษแนวนอน = True
        Else
            ListViewEx1.Atto_กระดาษแนวนอน = False
        End If


        ListViewEx1.PrintPreview()

        

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' a counts the rows removed so far. Each removal shifts the later rows down one place, so
        ' i - a points at the row that was originally at i. For example, with four rows where row
        ' 1 is empty, i = 2 then reads item 1 and i = 3 reads item 2.
        Dim a As Integer = 0
        ListViewEx1.BeginUpdate()

        For i As Integer = 0 To ListViewEx1.Items.Count - 1
            ' A row is dropped when all of its value columns are empty.
            If RowIsEmpty(ListViewEx1.Items.Item(i - a)) Then
                ListViewEx1.Items.Item(i - a).Remove()

                a += 1
            End If
        Next

        ' Columns are hidden by width 0 only when every remaining row is empty in that column.
        ' Starting at 1 keeps the label column visible.
        If ListViewEx1.Items.Count > 0 Then
            ' Columns are hidden by width rather than removed, so the subitem indexes stay lined
            ' up with the columns. Only a new ยอดรวม run brings hidden columns back. Without the
            ' row-count check, an empty list would leave colEmpty True everywhere and hide every
            ' column.
            For i As Integer = 1 To ListViewEx1.Columns.Count - 1
                Dim colEmpty As Boolean = True
                For Each it As ListViewItem In ListViewEx1.Items
                    If it.SubItems.Item(i).Text <> "" Then colEmpty = False
                Next
                If colEmpty Then
                    ListViewEx1.Columns.Item(i).Width = 0


                End If

            Next
        End If

        ListViewEx1.EndUpdate()
    End Sub

    ''' <summary>
    ''' Skips subitem 0, the label, and tests the text only. A cell showing "0", for example from an
    ''' entry whose sum was blank, still counts as filled, so its row is kept.
    ''' </summary>
    Private Function RowIsEmpty(ByVal item As ListViewItem) As Boolean
        For k As Integer = 1 To item.SubItems.Count - 1
            If item.SubItems.Item(k).Text <> "" Then Return False
        Next
        Return True
    End Function
End Class
