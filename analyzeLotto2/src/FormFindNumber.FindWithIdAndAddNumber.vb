' Searches entries for the number typed in TextBox1 and lists the results in ListView1.
' Find_with_ID checks the input, resets the list and calls one loader chosen by the ComboBox1 text
' and the digit count. AddNumBer takes one entry, keeps it only if its mode and number match the
' search, and either merges it into a row per CUST/PAGE/comm or, with CheckBoxแถว checked, passes
' it to AddNumBerWithid for one detailed row per entry. sumAll then labels IDs, drops zero rows
' and appends a total, reading the price column that matches the CheckBoxแถว layout used when the
' rows were built.
Imports DevComponents.DotNetBar
Partial Public Class FormFindNumber
    Inherits System.Windows.Forms.Form

    Friend WithEvents น As System.Windows.Forms.CheckBox
    Friend WithEvents อง As System.Windows.Forms.CheckBox

    Sub Find_with_ID()
        If TextBox1.Text = "" Then
            TextBox1.Focus()
            MessageBox.Show("ไม่พบเลขที่ต้องการค้นหา")
            Exit Sub

        End If
        ' IsNumeric accepts more than plain digits, so the Length checks below count characters,
        ' not digits.
        If Not IsNumeric(TextBox1.Text) Then
            TextBox1.Focus()
            MessageBox.Show("กรุณาใส่จำนวนเลข หรือใส่เป็นเลขเท่านั้น")
            Exit Sub

        End If
        ' With index 2 selected, a single character is refused before any loading starts.
        If ComboBox1.SelectedIndex = 2 Then
            If TextBox1.Text.Length = 1 Then
                TextBox1.Focus()
                MessageBox.Show("กรุณาใส่จำนวนเลข อย่างน้อย 2 ตัว")
                Exit Sub

            End If

        End If
        ' The button, cursor and list are locked while loading and restored at the end of the
        ' method; Exit Sub above happens before any of this, so nothing needs undoing there.
        ButtonX1.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        PanelEx1.Visible = True
        ListView1.Items.Clear()
        ListView1.Enabled = False
        ' With the sorter cleared, items keep their insertion order while loading, and SortID
        ' orders them once afterwards.
        ListView1.ListViewItemSorter = Nothing

        PanelEx1.Text = "กำลังทำการค้นหาตัวเลข "
        ' DoEvents lets PanelEx1 repaint before the loader blocks the UI thread.
        Application.DoEvents()
        ' Each mode has loaders only for lengths 1 to 3 ("โต๊ด" only for 2 and 3), so any other
        ' length or ComboBox1 text leaves the list empty but still runs the clean-up below.
        If ComboBox1.Text = "วิ่งบน" Then

            If TextBox1.Text.Length = 1 Then
                LoadRunUp()
            End If
            If TextBox1.Text.Length = 2 Then
                LOAD2UP()
            End If
            If TextBox1.Text.Length = 3 Then
                Load3UP()
            End If
        ElseIf ComboBox1.Text = "วิ่งล่าง" Then
            If TextBox1.Text.Length = 1 Then
                LoadRunDown()
            End If
            If TextBox1.Text.Length = 2 Then
                Load2Down()
            End If
            If TextBox1.Text.Length = 3 Then
                Load3Down()
            End If

        ElseIf ComboBox1.Text = "โต๊ด" Then
            If TextBox1.Text.Length = 2 Then
                Load2Tod()
            End If
            If TextBox1.Text.Length = 3 Then
                Load3Tod()
            End If

        End If
        Application.DoEvents()
        SortID(ListView1)
        ListView1.EndUpdate()
        ListView1.Enabled = True
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        PanelEx1.Visible = False
        TextBox1.Focus()
        ButtonX1.Enabled = True


    End Sub
    ''' <summary>
    ''' Rewrites the ID column as "ID&lt;id&gt; = &lt;name&gt;" from the ID table, removes rows
    ''' whose price is zero, and appends a light-green total row.
    ''' </summary>
    Sub sumAll()

        Dim ds_id As DataSet = connect("SELECT * FROM ID")

        Dim ins As Integer = 0
        Dim sum As Decimal = 0

        If CheckBoxแถว.Checked = True Then
            Dim i As Integer
            Dim C As Integer
            ' The For bound is evaluated once, so removing items shifts the rest; ins counts
            ' removals so C - ins still points at the next unvisited item. Example: three items,
            ' the second priced 0: C=1 removes index 1 and sets ins=1, then C=2 reads index 1, the
            ' former third item.
            For C = 0 To ListView1.Items.Count - 1
                For i = 0 To ds_id.Tables(0).Rows.Count - 1
                    ' Only the first matching CUSTOMERID renames the row; rows with no match keep
                    ' their original text.
                    If ListView1.Items(C - ins).SubItems(0).Text = ds_id.Tables(0).Rows(i).Item("CUSTOMERID") Then
                        ListView1.Items(C - ins).SubItems(0).Text = "ID" & ListView1.Items(C - ins).SubItems(0).Text & " = " & ds_id.Tables(0).Rows(i).Item("name")
                        Exit For
                    End If

                Next
                ' In CheckBoxแถว layout the price sits at SubItems(4), after CUST, PAGE, row
                ' position and comm; a non-numeric text here makes CDec throw.
                If CDec(ListView1.Items(C - ins).SubItems(4).Text) = 0 Then
                    ListView1.Items.Item(C - ins).Remove()
                    ins = ins + 1

                Else
                    sum = sum + ListView1.Items(C - ins).SubItems(4).Text
                End If
            Next
            ' The total row has the same seven columns as AddNumBerWithid rows, with the sum in
            ' the price column.
            ListView1.Items.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sum)
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightGreen
        Else


            Dim i As Integer
            Dim C As Integer
            For C = 0 To ListView1.Items.Count - 1
                For i = 0 To ds_id.Tables(0).Rows.Count - 1
                    If ListView1.Items(C - ins).SubItems(0).Text = ds_id.Tables(0).Rows(i).Item("CUSTOMERID") Then
                        ListView1.Items(C - ins).SubItems(0).Text = "ID" & ListView1.Items(C - ins).SubItems(0).Text & " = " & ds_id.Tables(0).Rows(i).Item("name")
                        Exit For
                    End If

                Next
                ' In the grouped layout the price is SubItems(3), after CUST, PAGE and comm.
                If CDec(ListView1.Items(C - ins).SubItems(3).Text) = 0 Then
                    ListView1.Items.Item(C - ins).Remove()
                    ins = ins + 1

                Else
                    sum = sum + ListView1.Items(C - ins).SubItems(3).Text
                End If
            Next
            ' The grouped total row has four columns, with the sum under the price column.
            ListView1.Items.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(sum)
            ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.LightGreen
        End If
    End Sub

    Sub AddNumBer(ByVal NUM As String, ByVal Price As Decimal, ByVal mode As String, ByVal CUST As String, ByVal PAGE As String, ByVal comm As String, ByVal IDDD As String, ByVal table_ID As String, ByVal เวววลาา As String, ByVal ตัวเลขที่กรอก As String)
        ' Clearing PAGE or comm when their check box and CheckBoxแถว are both off merges entries
        ' across pages or comm values; for example, pages "1" and "2" for the same CUST both
        ' become "" and are summed into one row.
        If CheckBoxแผ่น.Checked = False AndAlso CheckBoxแถว.Checked = False Then PAGE = ""
        If CheckBoxเครื่อง.Checked = False AndAlso CheckBoxแถว.Checked = False Then comm = ""
        If CheckBoxแถว.Checked = True Then
            ' table_ID is passed as AddNumBerWithid's IDDD, which Findrows matches against the
            ' ไอดี column.
            AddNumBerWithid(NUM, Price, mode, CUST, PAGE, comm, table_ID, เวววลาา, ตัวเลขที่กรอก)
        Else
            If mode = "วิ่งบน" Then mode = "วิ่งบน"
            If mode = "วิ่งล่าง" Then mode = "วิ่งล่าง"
            ' "ต๊อด" is stored as "โต๊ด" so it can be compared with ComboBox1.Text.
            If mode = "ต๊อด" Then mode = "โต๊ด"
            If mode <> ComboBox1.Text Then
                Exit Sub
            End If
            If mode = "โต๊ด" Then
                Dim aa As String
                Dim bb As String
                ' For "โต๊ด" the comparison is between the SortString results of the search text
                ' and the entry number, not between the raw strings.
                aa = SortString(TextBox1.Text)
                bb = SortString(NUM)
                If bb = aa Then
                    Dim MatchIndex As Integer = -1
                    For i As Integer = 0 To ListView1.Items.Count - 1
                        ' Rows are keyed by CUST, PAGE and comm together; the first match receives
                        ' the price and the loop stops.
                        If ListView1.Items(i).SubItems(0).Text = CUST And ListView1.Items(i).SubItems(1).Text = PAGE And ListView1.Items(i).SubItems(2).Text = comm Then
                            ' VB converts the text to a number for +, so Price is added
                            ' numerically and the result is stored back as text.
                            ListView1.Items(i).SubItems(3).Text = ListView1.Items(i).SubItems(3).Text + Price
                            MatchIndex = i
                            Exit For
                        End If
                    Next
                    If MatchIndex = -1 Then
                        ListView1.Items.Add(CUST)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(PAGE)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(comm)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Price)
                        If CheckBoxแถว.Checked = True Then
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                        End If
                    End If
                End If
            Else
                ' Other modes need an exact string match, so "05" and "5" do not match.
                If NUM = TextBox1.Text Then
                    Dim MatchIndex As Integer = -1
                    For i As Integer = 0 To ListView1.Items.Count - 1
                        If ListView1.Items(i).SubItems(0).Text = CUST And ListView1.Items(i).SubItems(1).Text = PAGE And ListView1.Items(i).SubItems(2).Text = comm Then
                            ListView1.Items(i).SubItems(3).Text = ListView1.Items(i).SubItems(3).Text + Price
                            MatchIndex = i
                            Exit For
                        End If
                    Next
                    If MatchIndex = -1 Then
                        ListView1.Items.Add(CUST)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(PAGE)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(comm)
                        ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Price)
                        If CheckBoxแถว.Checked = True Then
                            ListView1.Items(ListView1.Items.Count - 1).SubItems.Add("")
                        End If
                    End If
                End If
            End If
            Application.DoEvents()
        End If
    End Sub
    ''' <summary>
    ''' Adds one row per matching entry with no merging: CUST, PAGE, position from Findrows, comm,
    ''' Price, time and entered number.
    ''' </summary>
    Sub AddNumBerWithid(ByVal NUM As String, ByVal Price As Decimal, ByVal mode As String, ByVal CUST As String, ByVal PAGE As String, ByVal comm As String, ByVal IDDD As String, ByVal เวลา As String, ByVal ตัวเลขที่กรอก As String)
        If mode = "วิ่งบน" Then mode = "วิ่งบน"
        If mode = "วิ่งล่าง" Then mode = "วิ่งล่าง"
        If mode = "ต๊อด" Then mode = "โต๊ด"
        If mode <> ComboBox1.Text Then
            Exit Sub
        End If

        If mode = "โต๊ด" Then
            Dim aa As String
            Dim bb As String
            aa = SortString(TextBox1.Text)
            bb = SortString(NUM)
            If bb = aa Then

                ListView1.Items.Add(CUST)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(PAGE)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Findrows(CUST, PAGE, comm, IDDD))
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(comm)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Price)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(เวลา)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ตัวเลขที่กรอก)
            End If

        Else
            If NUM = TextBox1.Text Then
                ListView1.Items.Add(CUST)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(PAGE)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Findrows(CUST, PAGE, comm, IDDD))
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(comm)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(Price)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(เวลา)
                ListView1.Items(ListView1.Items.Count - 1).SubItems.Add(ตัวเลขที่กรอก)
                Application.DoEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns the 1-based position of the row whose ไอดี equals idd among the rows with this ID,
    ''' PAGE and COMM, as text. With no match it returns the row count, and with no rows it returns
    ''' "0".
    ''' </summary>
    Function Findrows(ByVal CUST As String, ByVal PAGE As String, ByVal comm As String, ByVal idd As String) As String
        Dim Ds As DataSet
        Dim row As Integer = 0
        ' Single quotes in each value are doubled before being put into the SQL literals.
        Ds = connect("SELECT * FROM MANAGELOTTO2 WHERE ID='" & Replace(CUST, "'", "''") & "' AND PAGE='" & Replace(PAGE, "'", "''") & "' AND COMM='" & Replace(comm, "'", "''") & "'")
        For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
            row = row + 1
            If Ds.Tables(0).Rows(i).Item("ไอดี") = idd Then

                Exit For
            End If
        Next
        Return row
    End Function

End Class
