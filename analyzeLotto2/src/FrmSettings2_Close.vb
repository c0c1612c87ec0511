''' <summary>
''' Edits and saves the set of numbers that are blocked for one lottery group, shown as a grid with
''' one row per number: column 0 holds the number and column 1 its status, either "ใช้ได้" or
''' "อั้น". On load, Link_Group picks both the heading and which list_num method fills the grid, and
''' then LOAD_DATA marks the stored blocked numbers. The user changes statuses by clicking cells, by
''' the reset button, or by typing a number or pattern into Tnum and confirming with Enter or A_OK;
''' the ComboBox1 text decides which status gets written. setสถานะ then recolours column 0 from the
''' statuses. Every close path goes through FormClosing, which calls SAVE to rewrite the group's
''' rows in the database.
''' </summary>
Public Class FrmSettings2_Close
    ''' <summary>
    ''' Group key, set by the caller before the form loads; it picks the grid layout and is also
    ''' used as a table name in the SQL of LOAD_DATA and SAVE.
    ''' </summary>
    Public Link_Group As String = ""
    ''' <summary>
    ''' Escape closes the form, which still goes through FormClosing and so saves; returning True
    ''' stops the key from reaching any control.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Saves on every close, whether by Escape, ButtonX2 or the window's close box, so grid edits
    ''' are never left unsaved.
    ''' </summary>
    Private Sub FrmSettings2_1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SAVE()
    End Sub

    ''' <summary>
    ''' Load order matters: a list method must build the rows before LOAD_DATA indexes into them by
    ''' number.
    ''' </summary>
    Private Sub FrmSettings2_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Input starts disabled; list_num99 and list_num999 turn Tnum and A_OK back on, while
        ' list_num9 leaves them as set here.
        PanelEx3.Visible = False
        Tnum.Enabled = False
        ComboBox1.SelectedIndex = 1
        A_OK.Enabled = False
        ' If Link_Group matches none of these keys, no rows are added, so the grid is left empty.
        If Link_Group = "อ_99" Then
            PanelEx1.Text = "2 Top : เลข 2 ตัวบน"
            list_num99()
        ElseIf Link_Group = "อ_999" Then
            PanelEx1.Text = "3 Top : เลข 3 ตัวบน"
            list_num999()
        ElseIf Link_Group = "อ_99ล่าง" Then
            PanelEx1.Text = "2 ชุด"
            list_num99()
        ElseIf Link_Group = "อ_999ล่าง" Then
            PanelEx1.Text = "3 ชุด"
            list_num999()
        ElseIf Link_Group = "อ_99โต๊ด" Then
            PanelEx1.Text = "2 ตัวกลับ"
            list_num99()
        ElseIf Link_Group = "อ_999โต๊ด" Then
            PanelEx1.Text = "3 โค๊ด"
            list_num999()
        ElseIf Link_Group = "อ_9" Then
            PanelEx1.Text = "วิ่ง 1ตัว : เลข ตัวเดียว ไม่ใส่ชุด"
            list_num9()
        ElseIf Link_Group = "อ_9ชุด" Then
            PanelEx1.Text = "วิ่ง1ตัว : เลข ตัวเดียว ใส่ชุด"
            list_num9()
        End If

        LOAD_DATA()

        ' Focus is deferred to the first Timer2 tick, because a control on a form that is not yet
        ' shown cannot take focus during Load.
        Timer2.Enabled = True

    End Sub
    ''' <summary>
    ''' Reads the stored numbers for this group and marks each one as "อั้น". Each gro_no is used
    ''' directly as a row index, which relies on row i holding number i as the list methods build
    ''' it; for example, gro_no 07 marks row 7. Rows that are not listed keep the "ใช้ได้" set by
    ''' the list method.
    ''' </summary>
    Sub LOAD_DATA()
        Dim Ds As DataSet
        Ds = LottoModule.connect("Select gro_no from " & Link_Group & " ")

        For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
            ' The database value is converted implicitly to the integer row index.
            Me.DataGridView1.Rows(Ds.Tables(0).Rows(i).Item("gro_no")).Cells(1).Value = "อั้น"
        Next
        setสถานะ()
    End Sub
    ''' <summary>
    ''' Builds a grid of distinct digit groups. Every number from 000 to 999 is passed through
    ''' LottoModule.SortString, and only the first occurrence of each result is kept.
    ''' </summary>
    Sub list_num999T()
        Tnum.Enabled = True
        A_OK.Enabled = True
        Tnum.MaxLength = 3
        DataGridView1.Rows.Clear()
        ' 220 is the number of ways to choose three digits from 0-9 when order is ignored and
        ' repeats are allowed; otherwise 1000 rows are added and only the first Arr.Count of them
        ' are filled.
        If LottoModule.SUMTOD = 1 Then
            DataGridView1.Rows.Add(220)
        Else
            DataGridView1.Rows.Add(1000)
        End If

        ' A linear scan over Arr finds duplicates, so each of the 1000 values is compared against
        ' everything kept so far.
        Dim Arr As New ArrayList
        For I As Integer = 0 To 999
            Dim newValue As String = LottoModule.SortString(Format(I, "000"))
            Dim bl As Boolean = False
            For J As Integer = 0 To Arr.Count - 1
                If Arr(J) = newValue Then
                    bl = True
                    Exit For
                End If
            Next
            If bl = False Then
                Arr.Add(newValue)
            End If
        Next

        For a As Integer = 0 To Arr.Count - 1

            ' CInt followed by Format "000" restores leading zeros, so "007" comes out as 7 and
            ' then as "007" again.
            Me.DataGridView1.Rows(a).Cells(0).Value = Format(CInt(Arr(a)), "000")
            Me.DataGridView1.Rows(a).Cells(1).Value = "ใช้ได้"
            Me.DataGridView1.Rows(a).Cells(0).Style.BackColor = Color.LightGreen

        Next

    End Sub
    ''' <summary>
    ''' Ten rows for the numbers 0 to 9, all starting as usable and green.
    ''' </summary>
    Sub list_num9()
        Tnum.MaxLength = 1
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(10)
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Me.DataGridView1.Rows(i).Cells(0).Value = Format(i, "0")
            Me.DataGridView1.Rows(i).Cells(1).Value = "ใช้ได้"
            Me.DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen

        Next
    End Sub
    ''' <summary>
    ''' One hundred rows, 00 to 99, so that the row index equals the number; the lookups elsewhere
    ''' depend on this.
    ''' </summary>
    Sub list_num99()
        Tnum.Enabled = True
        A_OK.Enabled = True
        Tnum.MaxLength = 2
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(100)
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Me.DataGridView1.Rows(i).Cells(0).Value = Format(i, "00")
            Me.DataGridView1.Rows(i).Cells(1).Value = "ใช้ได้"
            Me.DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen
        Next
    End Sub
    ''' <summary>
    ''' One thousand rows, 000 to 999, where row i shows i with three digits.
    ''' </summary>
    Sub list_num999()
        Tnum.Enabled = True
        A_OK.Enabled = True
        Tnum.MaxLength = 3
        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(1000)
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            Me.DataGridView1.Rows(i).Cells(0).Value = Format(i, "000")
            Me.DataGridView1.Rows(i).Cells(1).Value = "ใช้ได้"
            Me.DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen
        Next
    End Sub

    ''' <summary>
    ''' Sets every row back to "ใช้ได้" in the grid only; the database changes only when SAVE runs
    ''' on close.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If MessageBox.Show("ต้องการเซตเลขทั้งหมด เป็น ใช้ได้ || หรือไม่", "ยกเลิกทั้งหมด", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            For I As Integer = 0 To DataGridView1.Rows.Count - 1

                Me.DataGridView1.Rows(I).Cells(1).Value = "ใช้ได้"
                Me.DataGridView1.Rows(I).Cells(0).Style.BackColor = Color.LightGreen
            Next
            MessageBox.Show("เซตเรียบร้อยแล้ว")
            Tnum.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each time Tnum takes focus, the reverse checkbox is reset to unchecked and disabled;
    ''' TextChanged enables it again once the input qualifies.
    ''' </summary>
    Private Sub TextBox_command_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.GotFocus
        Tnum.SelectAll()
        CheckBoxกลับ.Text = "กลับ"
        CheckBoxกลับ.Enabled = False
        CheckBoxกลับ.Checked = False
    End Sub

    ''' <summary>
    ''' Enter acts the same as clicking A_OK.
    ''' </summary>
    Private Sub Tnum_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyDown
        If e.KeyData = Keys.Enter Then
            AUN_หน่วย_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Only the digits, "-" and backspace get through; any other key is swallowed.
    ''' </summary>
    Private Sub TextBox_command_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tnum.KeyPress

        If e.KeyChar.ToString <> "7" And e.KeyChar.ToString <> "8" And e.KeyChar.ToString <> "9" And e.KeyChar.ToString <> "4" And e.KeyChar.ToString <> "5" And e.KeyChar.ToString <> "6" And e.KeyChar.ToString <> "1" And e.KeyChar.ToString <> "2" And e.KeyChar.ToString <> "3" And e.KeyChar.ToString <> "0" And e.KeyChar.ToString <> "-" And Not e.KeyChar = Chr(8) Then
            e.Handled = True
        End If

        ' "/" is swallowed by the filter above, but it still flips the reverse checkbox, so the
        ' user can toggle it without leaving the keyboard.
        If e.KeyChar.ToString = "/" Or e.KeyChar.ToString = "/" Then
            If CheckBoxกลับ.Checked Then
                CheckBoxกลับ.Checked = False
            Else
                CheckBoxกลับ.Checked = True
            End If
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the ComboBox1 status to one number or to a pattern of numbers. In a pattern, "-"
    ''' stands for any digit, and the position of each dash selects the branch. Every affected row
    ''' is selected with gotoRows, and the numbers are gathered into a message.
    ''' </summary>
    Private Sub AUN_หน่วย_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_OK.Click

        ' The input must exactly fill MaxLength: in two-digit mode "7" is rejected, and in
        ' three-digit mode only three-character inputs get through.
        If Tnum.Text.Length <> Tnum.MaxLength Then
            MessageBox.Show("ใส่เลขได้ไม่เกิน " & Tnum.MaxLength & " หลัก")
            Tnum.Focus()
            Exit Sub
        End If
        Dim str As String
        str = "อั้น เลข : " & Me.ComboBox1.Text & " "

        Dim A As String = Tnum.Text
        If A = "-" Then
            For I As Integer = 0 To 9
                ' "ไม่เลือกเลข" is replaced before "เลือกเลข" because the first contains the
                ' second; in the other order it would come out as "ไม่ใช้ได้".
                Me.DataGridView1.Rows(I & I).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                gotoRows(I & I)

                str = str & " " & I & I
            Next

        ElseIf A.LastIndexOf("-") = 0 And A.Length = 2 Then
            ' A leading dash varies the tens digit: "-5" gives 05, 15, up to 95, and each string
            ' is converted to its row index.
            For I As Integer = 0 To 9
                Me.DataGridView1.Rows(I & A.Replace("-", "")).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                gotoRows(I & A.Replace("-", ""))

                str = str & " " & I & A.Replace("-", "") & " "
            Next
        ElseIf A.LastIndexOf("-") = 1 And A.Length = 2 Then
            ' A trailing dash varies the units digit: "5-" gives 50 to 59.
            For I As Integer = 0 To 9
                Me.DataGridView1.Rows(A.Replace("-", "") & I).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                gotoRows(A.Replace("-", "") & I)
                str = str & " " & A.Replace("-", "") & I & " "
            Next

        ElseIf A = "00" And Tnum.MaxLength = 3 Then
            For I As Integer = 0 To 9
                Me.DataGridView1.Rows(I & I & I).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                gotoRows(I & I & I)
                str = str & " " & I & I & I & " "
            Next
        ElseIf A.IndexOf("-") = 0 And A.LastIndexOf("-") = 1 And A.Length = 3 Then
            ' "--5" gives the 100 numbers ending in 5 (005 to 995); count adds an extra space to
            ' the message after every sixth number.
            Dim count As Integer = 0
            For I As Integer = 0 To 9
                For j As Integer = 0 To 9
                    Me.DataGridView1.Rows(I & j & A.Replace("-", "")).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                    gotoRows(I & j & A.Replace("-", ""))
                    str = str & I & j & A.Replace("-", "") & " "
                    count = count + 1
                    ' This only adds spacing to the message and has no effect on which rows
                    ' change.
                    If count Mod 6 = 0 Then
                        str = str & " "
                    End If
                Next
            Next

        ElseIf A.IndexOf("-") = 1 And A.LastIndexOf("-") = 2 And A.Length = 3 Then
            ' "5--" gives every number from 500 to 599.
            Dim count As Integer = 0
            For I As Integer = 0 To 9
                For j As Integer = 0 To 9
                    Me.DataGridView1.Rows(A.Replace("-", "") & I & j).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                    gotoRows(A.Replace("-", "") & I & j)
                    str = str & A.Replace("-", "") & I & j & " "
                    count = count + 1
                    If count Mod 6 = 0 Then
                        str = str & " "
                    End If
                Next
            Next
        ElseIf A.IndexOf("-") = 0 And A.LastIndexOf("-") = 0 And A.Length = 3 Then
            ' "-45" varies the hundreds digit, giving 045, 145, up to 945.
            For I As Integer = 0 To 9
                Me.DataGridView1.Rows(I & A.Replace("-", "")).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                gotoRows(I & A.Replace("-", ""))
                str = str & " " & I & A.Replace("-", "") & " "

            Next
        ElseIf A.IndexOf("-") = 2 And A.LastIndexOf("-") = 2 And A.Length = 3 Then
            ' "45-" varies the units digit, giving 450 to 459.
            For I As Integer = 0 To 9


                Me.DataGridView1.Rows(A.Replace("-", "") & I).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")

                gotoRows(A.Replace("-", "") & I)
                str = str & " " & A.Replace("-", "") & I & " "

            Next
        ElseIf A.IndexOf("-") = 1 And A.LastIndexOf("-") = 1 And A.Length = 3 Then
            ' "4-5" places the varying digit in the middle, giving 405, 415, up to 495.
            For I As Integer = 0 To 9
                Me.DataGridView1.Rows(A.Replace("-", "").ToString.Chars(0) & I & A.Replace("-", "").ToString.Chars(1)).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                gotoRows(A.Replace("-", "").ToString.Chars(0) & I & A.Replace("-", "").ToString.Chars(1))
                str = str & " " & A.Replace("-", "").ToString.Chars(0) & I & A.Replace("-", "").ToString.Chars(1) & " "
            Next
        ElseIf A.IndexOf("-") = 0 And A.LastIndexOf("-") = 2 And A.Length = 3 Then
            Dim count As Integer = 0
            For I As Integer = 0 To 9
                For J As Integer = 0 To 9
                    Me.DataGridView1.Rows(I & A.Replace("-", "") & J).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                    gotoRows(I & A.Replace("-", "") & J)
                    str = str & I & A.Replace("-", "") & J & " "
                    count = count + 1
                    If count Mod 6 = 0 Then
                        str = str & " "
                    End If
                Next
            Next

            'เงื่อนไขกลับ ถูกด้วย
        Else
            ' Without a dash, the entry is a single number; when the reverse box is ticked, its
            ' digit orders are applied as well.
            If CheckBoxกลับ.Checked = True Then

                ' For two digits, "12" updates both 12 and 21; with "11", the same row is written
                ' twice.
                If Tnum.Text.Length = 2 Then
                    DataGridView1.Rows(Tnum.Text(0) & Tnum.Text(1)).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                    DataGridView1.Rows(Tnum.Text(1) & Tnum.Text(0)).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                    gotoRows(Tnum.Text(0) & Tnum.Text(1))
                    gotoRows(Tnum.Text(1) & Tnum.Text(0))

                    str = str & " " & Tnum.Text(0) & Tnum.Text(1) & " "
                    str = str & " " & Tnum.Text(1) & Tnum.Text(0) & " "
                ElseIf Tnum.Text.Length = 3 Then

                    Dim newValue As String = Tnum.Text
                    Dim bl As Boolean = False
                    Dim numA As String = Tnum.Text(0)
                    Dim numB As String = Tnum.Text(1)
                    Dim numC As String = Tnum.Text(2)
                    ' When a digit repeats, there are only three distinct orders. The number is
                    ' first put in the form x, y, y, and then three orders are built from it.
                    If numA = numB Or numA = numC Or numB = numC Then
                        bl = True
                    End If

                    Dim l As New ArrayList
                    If bl = True Then
                        Dim newnum As String = ""
                        ' For example, "212" matches numA = numC, so newnum = "122", which gives
                        ' 122, 212 and 221.
                        If numA = numB Then
                            newnum = numC & numA & numA
                        ElseIf numA = numC Then
                            newnum = numB & numA & numA
                        ElseIf numB = numC Then
                            newnum = numA & numB & numB

                        End If

                        l.Add(newnum.Chars(0) & newnum.Chars(1) & newnum.Chars(2))
                        l.Add(newnum.Chars(1) & newnum.Chars(0) & newnum.Chars(2))
                        l.Add(newnum.Chars(2) & newnum.Chars(1) & newnum.Chars(0))
                    Else
                        ' With three distinct digits, all six orders are used, so "123" gives 123,
                        ' 132, 213, 231, 312 and 321.
                        l.Add(numA & numB & numC)
                        l.Add(numA & numC & numB)
                        l.Add(numB & numA & numC)
                        l.Add(numB & numC & numA)
                        l.Add(numC & numA & numB)
                        l.Add(numC & numB & numA)

                    End If

                    For i = 0 To l.Count - 1

                        Me.DataGridView1.Rows(l(i)).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                        str = str & " " & l(i) & " "
                        gotoRows(l(i))
                    Next
                End If
            Else
                ' The plain case updates only the typed number; str is replaced here rather than
                ' added to.
                Me.DataGridView1.Rows(A).Cells(1).Value = Me.ComboBox1.Text.Replace("ไม่เลือกเลข", "อั้น").Replace("เลือกเลข", "ใช้ได้")
                str = " " & A & " "
                gotoRows(A)

            End If

        End If


        ' Clearing the text fires TextChanged, which disables the reverse box, and the refocus
        ' resets it to unchecked for the next entry.
        Tnum.Text = ""
        Tnum.Focus()

        If str.IndexOf(",") <> -1 Then
            str = str.Substring(0, str.Length - 2)
        End If
        setสถานะ()
        MessageBox.Show("เรียบร้อย " & str)
    End Sub

    ''' <summary>
    ''' Moves the current cell to the row so the grid scrolls to it; after a pattern, the grid rests
    ''' on the last number changed.
    ''' </summary>
    Sub gotoRows(ByVal index As Integer)
        Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(index).Cells(1)
    End Sub
    ''' <summary>
    ''' Colours column 0 from column 1: exactly "ใช้ได้" gives green, and anything else, empty
    ''' included, gives pink.
    ''' </summary>
    Sub setสถานะ()
        For i As Integer = 0 To DataGridView1.Rows.Count - 1
            If CStr(Me.DataGridView1.Rows(i).Cells(1).Value) = "ใช้ได้" Then
                Me.DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen
            Else
                Me.DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightPink
            End If
        Next
    End Sub

    Private Sub TextBox_command_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.LostFocus

    End Sub

    ''' <summary>
    ''' Enables the reverse checkbox only for numeric input of length 2 or 3, and writes a preview
    ''' of the reversed numbers into its label.
    ''' </summary>
    Private Sub TextBox_command_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.TextChanged
        CheckBoxกลับ.Text = "กลับ"
        CheckBoxกลับ.Enabled = False
        ' Shorter input cannot be reversed, so the box stays disabled.
        If Tnum.TextLength < 2 Then
            Return
        End If
        If Not IsNumeric(Tnum.Text) Then
            Return
        End If

        CheckBoxกลับ.Enabled = True


        If Tnum.Text.Length = 2 And Tnum.Text.IndexOf("/") = -1 And Tnum.Text.IndexOf("+") = -1 Then


            ' A two-digit number with different digits shows, for example, "กลับ 12 = 21"; a pair
            ' like 11 reverses to itself, so the box is disabled.
            If Not Tnum.Text.Chars(1) = Tnum.Text.Chars(0) Then
                CheckBoxกลับ.Text = "กลับ " & Tnum.Text & " = " & Tnum.Text.Chars(1) & Tnum.Text.Chars(0)
            Else
                CheckBoxกลับ.Text = "กลับ"
                CheckBoxกลับ.Enabled = False
            End If


        ElseIf Tnum.Text.Length = 3 And Tnum.Text.IndexOf("/") = -1 And Tnum.Text.IndexOf("+") = -1 Then

            ' This builds the same order list as the reverse branch of AUN_หน่วย_Click, so the
            ' preview matches what will be applied.
            Dim newValue As String = Tnum.Text
            Dim bl As Boolean = False
            Dim numA As String = Tnum.Text(0)
            Dim numB As String = Tnum.Text(1)
            Dim numC As String = Tnum.Text(2)
            If numA = numB Or numA = numC Or numB = numC Then
                bl = True
            End If


            Dim l As New ArrayList
            If bl = True Then
                Dim newnum As String = ""
                If numA = numB Then
                    newnum = numC & numA & numA
                ElseIf numA = numC Then
                    newnum = numB & numA & numA
                ElseIf numB = numC Then
                    newnum = numA & numB & numB

                End If

                l.Add(newnum.Chars(0) & newnum.Chars(1) & newnum.Chars(2))
                l.Add(newnum.Chars(1) & newnum.Chars(0) & newnum.Chars(2))
                l.Add(newnum.Chars(2) & newnum.Chars(1) & newnum.Chars(0))
            Else
                l.Add(numA & numB & numC)
                l.Add(numA & numC & numB)
                l.Add(numB & numA & numC)
                l.Add(numB & numC & numA)
                l.Add(numC & numA & numB)
                l.Add(numC & numB & numA)

            End If
            CheckBoxกลับ.Text = "กลับ"
            ' The orders are listed in the label separated by tabs.
            For i = 0 To l.Count - 1
                CheckBoxกลับ.Text = CheckBoxกลับ.Text & vbTab & l(i)
            Next

            ' A number like 111 has only one order, so reversing is turned off.
            If numA = numB And numA = numC Then
                CheckBoxกลับ.Text = "กลับ"
                CheckBoxกลับ.Enabled = False
            End If

        Else
            ' Input of any other length, or containing "/" or "+", leaves the box disabled.
            CheckBoxกลับ.Text = "กลับ"
            CheckBoxกลับ.Enabled = False
        End If



    End Sub


    ''' <summary>
    ''' Deletes every row from the table named by Link_Group, then inserts one row per "อั้น" grid
    ''' row into the table อั้น, with gro_name set to Link_Group. Rows marked "ใช้ได้" are not
    ''' stored; LOAD_DATA treats any number it does not read back as usable.
    ''' </summary>
    Sub SAVE()
        ' Focusing Tnum first lets a pending edit in the grid be committed before the values are
        ' read.
        Tnum.Focus()
        PanelEx3.Visible = True
        Me.Cursor = Cursors.WaitCursor
        LottoModule.connect("Delete From " & Link_Group & " ")
        Dim str As String = ""
        Dim num_row As String
        ' LottoModule.get_id supplies the first id, and it is increased by one after each insert
        ' so that every row gets its own id.
        Dim id As Integer = LottoModule.get_id("อั้น", "id")
        num_row = DataGridView1.Rows.Count
        For I As Integer = 0 To num_row - 1
            PanelEx3.Text = "กำลังบันทึก ชุด : " & (I + 1) & "   จาก  : " & num_row
            ' Empty status cells are skipped, and only the blocked status is written.
            If CStr(DataGridView1.Rows(I).Cells(1).Value) <> "" Then
                If CStr(DataGridView1.Rows(I).Cells(1).Value) = "อั้น" Then
                    str = "INSERT INTO อั้น (id,gro_name,gro_no,gro_status) VALUES('" & id & "','" & Link_Group & "','" & DataGridView1.Rows(I).Cells(0).Value & "','" & DataGridView1.Rows(I).Cells(1).Value & "')"
                    LottoModule.connect(str)
                    id = id + 1
                End If
            End If
        Next
        Me.Cursor = Cursors.Default
        PanelEx3.Visible = False
    End Sub

    Private Sub Text_PRICE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' A one-shot timer: it turns itself off on the first tick, so focus is set only once after
    ''' loading.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Tnum.Focus()
    End Sub

    Private Sub CheckBoxกลับ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.CheckedChanged

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clicking a status cell toggles that row. Any value other than "ใช้ได้", including an empty
    ''' one, becomes "ใช้ได้", and column 0 is recoloured at once without calling setสถานะ.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            If Me.DataGridView1.Rows(e.RowIndex).Cells(1).Value = "ใช้ได้" Then

                Me.DataGridView1.Rows(e.RowIndex).Cells(1).Value = "อั้น"
                Me.DataGridView1.Rows(e.RowIndex).Cells(0).Style.BackColor = Color.LightPink
            Else

                Me.DataGridView1.Rows(e.RowIndex).Cells(1).Value = "ใช้ได้"
                Me.DataGridView1.Rows(e.RowIndex).Cells(0).Style.BackColor = Color.LightGreen
            End If
        End If

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' The panel colour shows which status the next entry will write: pink for "ไม่เลือกเลข", which
    ''' maps to "อั้น", and green for anything else.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            If ComboBox1.Text = "ไม่เลือกเลข" Then
                Panel1.BackColor = Color.LightPink
            Else
                Panel1.BackColor = Color.LightGreen
            End If
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Moving focus to A_OK instead of Tnum avoids the GotFocus handler, which would untick the box
    ''' the user just clicked.
    ''' </summary>
    Private Sub CheckBoxกลับ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.Click
        A_OK.Focus()
    End Sub
End Class
