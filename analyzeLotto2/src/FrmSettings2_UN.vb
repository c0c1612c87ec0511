''' <summary>
''' Lets the user mark which numbers in one group are "อั้น" and which are "แทง", and stores the
''' "อั้น" ones in the tb_number table. On load, Link_Group decides whether the grid has 10, 100 or
''' 1000 rows. Each row's column 0 holds a zero-padded number and column 1 holds its status.
''' LOAD_DATA then marks every number already stored for the group. The user changes rows by
''' clicking column 1, or by typing a number, a "+" wildcard pattern or a reversed number into Tnum
''' and confirming, which writes the ComboBox1 text into every matching row. SAVE runs on closing
''' and from ButtonX3; it deletes the group's stored "อั้น" rows and inserts one row for each grid
''' row marked "อั้น".
''' </summary>
Public Class FrmSettings2_UN

    ''' <summary>
    ''' Escape closes the form, which runs FormClosing and so saves, and is reported as handled;
    ''' other keys go on to normal processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Must be set before the form loads. It picks the grid and heading in Load and is the tb_group
    ''' value matched with LIKE in every query. A value that matches no Load branch builds no grid.
    ''' </summary>
    Public Link_Group As String = ""

    ''' <summary>
    ''' Every way of closing passes through here, including Escape and ButtonX2, so the grid is
    ''' always written back before the form goes away.
    ''' </summary>
    Private Sub FrmSettings2_1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SAVE()


    End Sub

    Private Sub FrmSettings2_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PanelEx3.Visible = False

        ' Entry starts disabled. Only list_num99 and list_num999 enable Tnum and A_OK, so in the
        ' 10-row groups "67" and "67b" rows can only be changed by clicking. Setting SelectedIndex
        ' raises ComboBox1_SelectedIndexChanged, which colours Panel1.
        Tnum.Enabled = False
        ComboBox1.SelectedIndex = 1

        A_OK.Enabled = False
        ' The three base groups get 100 rows (00-99). Their "ต๋อง" variants get 1000 rows
        ' (000-999). "67" and "67b" get 10 rows (0-9). The grid must exist before LOAD_DATA,
        ' because that method uses each stored number as a row index.
        If Link_Group = "6" Then
            PanelEx1.Text = "สถานะ รางวัลย่อยท้ายสองตัว"
            list_num99()

        ElseIf Link_Group = "6ต๋อง" Then
            PanelEx1.Text = "สถานะ ต๋อง รางวัลย่อยท้ายสองตัว"
            list_num999()
        ElseIf Link_Group = "60" Then
            PanelEx1.Text = "สถานะ กลับตัว รางวัลย่อยท้ายสองตัว"
            list_num99()
        ElseIf Link_Group = "60ต๋อง" Then
            PanelEx1.Text = "สถานะ ต๋อง กลับตัว รางวัลย่อยท้ายสองตัว"
            list_num999()
        ElseIf Link_Group = "603" Then
            PanelEx1.Text = "สถานะ กลับตัว รางวัลย่อยท้ายสองตัว"
            list_num99()
        ElseIf Link_Group = "603ต๋อง" Then
            PanelEx1.Text = "สถานะ ต๋อง กลับตัว รางวัลย่อยท้ายสองตัว"
            list_num999()
        ElseIf Link_Group = "67" Then
            PanelEx1.Text = "สถานะ รางวัลเลขหน้า 3 ตัว"
            list_num9()
        ElseIf Link_Group = "67b" Then
            PanelEx1.Text = "สถานะ กลับตัว รางวัลเลขหน้า 3 ตัว"
            list_num9()
        End If



        LOAD_DATA()

        ' Timer2 moves focus to Tnum after the form has finished showing. Timer2_Tick disables the
        ' timer, so this happens only once.
        Timer2.Enabled = True


    End Sub

    ''' <summary>
    ''' Concatenating with "" turns a Nothing value into an empty string before escaping, so the
    ''' result can sit inside a single-quoted SQL literal.
    ''' </summary>
    Private Shared Function SqlEscape(ByVal value As Object) As String
        Return Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(value) & "")
    End Function

    Public Sub LOAD_DATA()


        ' Each stored tb_number is turned into a row index with CInt, so "07" and "007" both
        ' become row 7. This relies on every stored number fitting within the current grid's rows.
        Dim M_CLASS As DataSet = connect("SELECT * FROM `tb_number` where tb_group LIKE '" & SqlEscape(Link_Group) & "' limit 999999")

        For i = 0 To M_CLASS.Tables(0).Rows.Count - 1
            DataGridView1.Rows(CInt(M_CLASS.Tables(0).Rows(i).Item("tb_number"))).Cells(1).Value = "อั้น"
        Next


        ' The loop above changed only column 1, so the colours in column 0 are refreshed from the
        ' statuses here.
        setสถานะ()


    End Sub

    ''' <summary>
    ''' Builds ten rows "0" to "9", all "แทง". Unlike the two larger builders, it does not enable
    ''' Tnum or A_OK.
    ''' </summary>
    Public Sub list_num9()
        Tnum.MaxLength = 1

        DataGridView1.Rows.Clear()

        DataGridView1.Rows.Add(10)

        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).Cells(0).Value = Format(i, "0")
            DataGridView1.Rows(i).Cells(1).Value = "แทง"
            DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen


        Next

    End Sub


    ''' <summary>
    ''' Builds rows 00-99, all "แทง", and enables typed entry with a two-character limit. A_OK_Click
    ''' uses that limit as the required length.
    ''' </summary>
    Public Sub list_num99()

        Tnum.Enabled = True
        A_OK.Enabled = True
        Tnum.MaxLength = 2
        DataGridView1.Rows.Clear()

        DataGridView1.Rows.Add(100)

        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).Cells(0).Value = Format(i, "00")
            DataGridView1.Rows(i).Cells(1).Value = "แทง"
            DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen
        Next

    End Sub
    ''' <summary>
    ''' Same as list_num99, but with 1000 rows 000-999 and a three-character limit.
    ''' </summary>
    Public Sub list_num999()

        Tnum.Enabled = True
        A_OK.Enabled = True
        Tnum.MaxLength = 3
        DataGridView1.Rows.Clear()

        DataGridView1.Rows.Add(1000)

        For i = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(i).Cells(0).Value = Format(i, "000")
            DataGridView1.Rows(i).Cells(1).Value = "แทง"
            DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen
        Next

    End Sub
    ''' <summary>
    ''' Creates 220 rows when SUMTOD is 1, or 1000 otherwise. It then fills rows with the distinct
    ''' results of SortString over "000" to "999", in first-seen order. The number of distinct
    ''' values must not exceed the number of rows added.
    ''' </summary>
    Public Sub list_num999T()

        Tnum.Enabled = True
        A_OK.Enabled = True
        Tnum.MaxLength = 3
        DataGridView1.Rows.Clear()
        If SUMTOD = 1 Then
            DataGridView1.Rows.Add(220)
        Else
            DataGridView1.Rows.Add(1000)
        End If


        ' Each candidate is checked against every earlier entry with a linear search, so t keeps
        ' just one copy of each SortString result.
        Dim t As New ArrayList
        For i = 0 To 999
            Dim tt As String = SortString(Format(i, "000"))
            Dim c As Boolean = False

            For tc = 0 To t.Count - 1

                If t(tc) = tt Then
                    c = True
                    Exit For
                End If

            Next
            If c = False Then
                t.Add(tt)
            End If

        Next

        For i = 0 To t.Count - 1
            ' CInt followed by Format puts back any leading zeros, so a value like "012" shows as
            ' "012" again.
            DataGridView1.Rows(i).Cells(0).Value = Format(CInt(t(i)), "000")
            DataGridView1.Rows(i).Cells(1).Value = "แทง"
            DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen
        Next

    End Sub


    ''' <summary>
    ''' Resets every row to "แทง" only after the user answers Yes. The database is not touched until
    ''' SAVE runs.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        If MessageBox.Show("คุณต้องการ ยกเลิก ทั้งหมดหรือไม่", "", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            For i = 0 To DataGridView1.Rows.Count - 1

                DataGridView1.Rows(i).Cells(1).Value = "แทง"
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen
            Next
            MessageBox.Show("ยกเลิกแทง เสร็จสิ้น!")
            Tnum.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Selecting all lets the next keystroke replace the old number. The reversal box is reset to
    ''' disabled and unchecked; TextChanged enables it again when the text allows it.
    ''' </summary>
    Private Sub TextBox_command_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.GotFocus
        Tnum.SelectAll()
        CheckBoxกลับ.Text = "กลับ"
        CheckBoxกลับ.Enabled = False
        CheckBoxกลับ.Checked = False

    End Sub

    Private Sub Tnum_KeyDown(sender As Object, e As KeyEventArgs) Handles Tnum.KeyDown
        If e.KeyData = Keys.Enter Then
            AUN_หน่วย_Click(Nothing, Nothing)
        End If
    End Sub


    ''' <summary>
    ''' Digits, "+" and backspace pass through, and every other key is swallowed. "-" and "/" are
    ''' swallowed too, but they toggle CheckBoxกลับ, even while it is disabled. This lets reversal
    ''' be switched from the keyboard without typing anything.
    ''' </summary>
    Private Sub TextBox_command_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tnum.KeyPress
        If e.KeyChar.ToString <> "0" And e.KeyChar.ToString <> "1" And e.KeyChar.ToString <> "2" And e.KeyChar.ToString <> "3" And e.KeyChar.ToString <> "4" And e.KeyChar.ToString <> "5" And e.KeyChar.ToString <> "6" And e.KeyChar.ToString <> "7" And e.KeyChar.ToString <> "8" And e.KeyChar.ToString <> "9" And e.KeyChar.ToString <> "+" Then
            If e.KeyChar <> vbBack Then
                e.Handled = True
            End If
        End If
        If e.KeyChar.ToString = "-" Or e.KeyChar.ToString = "/" Then
            If CheckBoxกลับ.Checked = True Then
                CheckBoxกลับ.Checked = False
            Else
                CheckBoxกลับ.Checked = True
            End If

            e.Handled = True
        End If
    End Sub



    ''' <summary>
    ''' The text must be exactly MaxLength characters, so wildcard patterns have to be full length
    ''' (for example "5+" in the 100-row grid). The value written is ComboBox1.Text unchanged,
    ''' because each Replace swaps a word for itself. s collects the summary shown at the end.
    ''' </summary>
    Private Sub AUN_หน่วย_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_OK.Click

        If Tnum.Text.Length <> Tnum.MaxLength Then
            MessageBox.Show("ตัวเลข ต้องเป็น " & Tnum.MaxLength & " ตัว เท่านั้น")
            Tnum.Focus()
            Exit Sub
        End If

        Dim s As String = "แทง " & ComboBox1.Text & vbCr
        Dim num As String = Tnum.Text
        ' "++" gives the doubles. Each i & i forms a string like "33", which becomes row 33,
        ' giving rows 00, 11, …, 99.
        If num = "++" Then
            For i = 0 To 9 ' 11 33 22 00
                DataGridView1.Rows(i & i).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                gotoRows(i & i)
                s += vbCr & i & i
            Next

        ElseIf num.LastIndexOf("+") = 0 And num.Length = 2 Then
            For i = 0 To 9
                DataGridView1.Rows(i & num.Replace("+", "")).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                gotoRows(i & num.Replace("+", ""))
                s += vbCr & i & num.Replace("+", "") & ", "

            Next

        ElseIf num.LastIndexOf("+") = 1 And num.Length = 2 Then
            For i = 0 To 9
                DataGridView1.Rows(num.Replace("+", "") & i).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                gotoRows(num.Replace("+", "") & i)
                s += vbCr & num.Replace("+", "") & i & ", "

            Next
        ElseIf num = "+++" Then
            For i = 0 To 9
                DataGridView1.Rows(i & i & i).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                gotoRows(i & i & i)
                s += vbCr & i & i & i & ", "

            Next
        ElseIf num.IndexOf("+") = 0 And num.LastIndexOf("+") = 1 And num.Length = 3 Then
            Dim count As Integer = 0
            For i1 = 0 To 9
                For i = 0 To 9

                    DataGridView1.Rows(i1 & i & num.Replace("+", "")).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                    gotoRows(i1 & i & num.Replace("+", ""))
                    s += i1 & i & num.Replace("+", "") & ", "
                    count += 1
                    If count Mod 6 = 0 Then
                        s += vbCr
                    End If

                Next
            Next

        ElseIf num.IndexOf("+") = 1 And num.LastIndexOf("+") = 2 And num.Length = 3 Then
            Dim count As Integer = 0
            For i1 = 0 To 9
                For i = 0 To 9

                    DataGridView1.Rows(num.Replace("+", "") & i1 & i).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                    gotoRows(num.Replace("+", "") & i1 & i)
                    s += num.Replace("+", "") & i1 & i & ", "
                    count += 1
                    If count Mod 6 = 0 Then
                        s += vbCr
                    End If

                Next
            Next
        ElseIf num.IndexOf("+") = 0 And num.LastIndexOf("+") = 0 And num.Length = 3 Then
            For i = 0 To 9

                DataGridView1.Rows(i & num.Replace("+", "")).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                gotoRows(i & num.Replace("+", ""))
                s += vbCr & i & num.Replace("+", "") & ", "

            Next
        ElseIf num.IndexOf("+") = 2 And num.LastIndexOf("+") = 2 And num.Length = 3 Then
            For i = 0 To 9

                DataGridView1.Rows(num.Replace("+", "") & i).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                gotoRows(num.Replace("+", "") & i)
                s += vbCr & num.Replace("+", "") & i & ", "

            Next
        ElseIf num.IndexOf("+") = 1 And num.LastIndexOf("+") = 1 And num.Length = 3 Then
            For i = 0 To 9

                DataGridView1.Rows(num.Replace("+", "").ToString()(0) & i & num.Replace("+", "").ToString()(1)).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                gotoRows(num.Replace("+", "").ToString()(0) & i & num.Replace("+", "").ToString()(1))
                s += vbCr & num.Replace("+", "").ToString()(0) & i & num.Replace("+", "").ToString()(1) & ", "

            Next
        ElseIf num.IndexOf("+") = 0 And num.LastIndexOf("+") = 2 And num.Length = 3 Then
            Dim count As Integer = 0
            For i1 = 0 To 9
                For i = 0 To 9

                    DataGridView1.Rows(i1 & num.Replace("+", "") & i).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                    gotoRows(i1 & num.Replace("+", "") & i)
                    s += i1 & num.Replace("+", "") & i & ", "
                    count += 1
                    If count Mod 6 = 0 Then
                        s += vbCr
                    End If

                Next
            Next
        Else
            ' Every place a "+" can appear at lengths 2 and 3 is handled above, so num here holds
            ' digits only. With reversal on, two digits set both orders; for example, 37 sets 37
            ' and 73.
            If CheckBoxกลับ.Checked Then
                If Tnum.Text.Length = 2 Then
                    DataGridView1.Rows(CInt(Tnum.Text(0) & Tnum.Text(1))).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                    DataGridView1.Rows(CInt(Tnum.Text(1) & Tnum.Text(0))).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                    gotoRows(CInt(Tnum.Text(0) & Tnum.Text(1)))
                    gotoRows(CInt(Tnum.Text(1) & Tnum.Text(0)))
                    s += vbCr & Tnum.Text(0) & Tnum.Text(1) & ", "
                    s += vbCr & Tnum.Text(1) & Tnum.Text(0) & ", "
                ElseIf Tnum.Text.Length = 3 Then
                    ' For three digits, shak marks a number with a repeated digit. Such a number
                    ' has only three distinct orders, while one with all digits different has six.
                    Dim tt As String = Tnum.Text
                    Dim shak As Boolean = False
                    Dim d1 As String = CStr(Tnum.Text(0))
                    Dim d2 As String = CStr(Tnum.Text(1))
                    Dim d3 As String = CStr(Tnum.Text(2))

                    If d1 = d2 Or d1 = d3 Or d2 = d3 Then
                        shak = True

                    End If


                    Dim shakTT As New ArrayList
                    If shak = True Then
                        ' dshak puts the odd digit first and the pair last. For example, "121" has
                        ' d1 = d3, giving "211", and the three adds below yield 211, 121 and 112.
                        ' For "555", all three entries are the same row.
                        Dim dshak As String = ""
                        If d1 = d2 Then
                            dshak = d3 & d1 & d1
                        Else
                            If d1 = d3 Then
                                dshak = d2 & d1 & d1
                            Else
                                If d2 = d3 Then
                                    dshak = d1 & d2 & d2
                                End If
                            End If
                        End If

                        shakTT.Add(dshak(0) & dshak(1) & dshak(2))
                        shakTT.Add(dshak(1) & dshak(0) & dshak(2))
                        shakTT.Add(dshak(2) & dshak(1) & dshak(0))
                    Else
                        ' All six orders, e.g. 123 gives 123, 132, 213, 231, 312, 321.
                        shakTT.Add(d1 & d2 & d3)
                        shakTT.Add(d1 & d3 & d2)
                        shakTT.Add(d2 & d1 & d3)
                        shakTT.Add(d2 & d3 & d1)
                        shakTT.Add(d3 & d1 & d2)
                        shakTT.Add(d3 & d2 & d1)
                    End If

                    For i = 0 To shakTT.Count - 1
                        DataGridView1.Rows(CInt(shakTT(i))).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                        s &= vbCr & shakTT(i) & ", "
                        gotoRows(CInt(shakTT(i)))
                    Next
                End If
            Else
                ' Without reversal, exactly one row changes. Here s is reassigned rather than
                ' appended, so the summary shows only the number.
                DataGridView1.Rows(CInt(num)).Cells(1).Value = ComboBox1.Text.Replace("แทง", "แทง").Replace("อั้น", "อั้น")
                s = vbCr & num & ", "
                gotoRows(CInt(num))
            End If
        End If

        ' Refocusing raises GotFocus, which selects the now empty text and resets the reversal box
        ' for the next entry.
        Tnum.Text = ""
        Tnum.Focus()
        ' Most branches add ", " after each number, so the trailing one is trimmed before display.
        If s.EndsWith(", ") Then
            s = s.Substring(0, s.Length - 2)
        End If
        ' The branches above changed only column 1, so colours are recomputed for the whole grid.
        setสถานะ()
        MessageBox.Show("สถานะ ของคุณคือ" & vbCr & s)
    End Sub
    ''' <summary>
    ''' Setting CurrentCell scrolls the grid to that row. Callers pass concatenated digit strings
    ''' such as "07", which are converted to the row index 7.
    ''' </summary>
    Public Sub gotoRows(ByVal index As Integer)

        DataGridView1.CurrentCell = DataGridView1.Rows(index).Cells(1)

    End Sub

    ''' <summary>
    ''' Only the exact text "แทง" shows green; any other value, including empty, shows pink.
    ''' </summary>
    Public Sub setสถานะ()

        For i = 0 To DataGridView1.Rows.Count - 1

            If CStr(DataGridView1.Rows(i).Cells(1).Value) = "แทง" Then
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightGreen
            Else
                DataGridView1.Rows(i).Cells(0).Style.BackColor = Color.LightPink
            End If
        Next

    End Sub


    Private Sub TextBox_command_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.LostFocus

    End Sub

    ''' <summary>
    ''' Updates the reversal box as the user types. Text that is not numeric, or that holds "+" or
    ''' "-", leaves the box disabled and labelled "กลับ".
    ''' </summary>
    Private Sub TextBox_command_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.TextChanged
        CheckBoxกลับ.Text = "กลับ"
        CheckBoxกลับ.Enabled = False
        If Tnum.TextLength >= 2 Then
            If Not IsNumeric(Tnum.Text) Then Exit Sub

            CheckBoxกลับ.Enabled = True

            If Tnum.Text.Length = 2 And Tnum.Text.IndexOf("+") = -1 And Tnum.Text.IndexOf("-") = -1 Then

                ' Two different digits show the reversal in the label, for example "กลับ( 37 -->
                ' 73". A double such as 44 has no other order, so the box stays disabled.
                If Tnum.Text(1) <> Tnum.Text(0) Then

                    CheckBoxกลับ.Text = "กลับ( " & Tnum.Text & " --> " & Tnum.Text(1) & Tnum.Text(0)
                Else
                    CheckBoxกลับ.Text = "กลับ"
                    CheckBoxกลับ.Enabled = False
                End If

            ElseIf Tnum.Text.Length = 3 And Tnum.Text.IndexOf("+") = -1 And Tnum.Text.IndexOf("-") = -1 Then
                Dim tt As String = Tnum.Text
                Dim shak As Boolean = False
                Dim d1 As String = CStr(Tnum.Text(0))
                Dim d2 As String = CStr(Tnum.Text(1))
                Dim d3 As String = CStr(Tnum.Text(2))

                If d1 = d2 Or d1 = d3 Or d2 = d3 Then
                    shak = True

                End If


                Dim shakTT As New ArrayList
                If shak = True Then
                    Dim dshak As String = ""
                    If d1 = d2 Then
                        dshak = d3 & d1 & d1
                    Else
                        If d1 = d3 Then
                            dshak = d2 & d1 & d1
                        Else
                            If d2 = d3 Then
                                dshak = d1 & d2 & d2
                            End If
                        End If
                    End If

                    ' The same order rules as in A_OK_Click are used to build the preview label
                    ' listing every order that will be set.
                    shakTT.Add(dshak(0) & dshak(1) & dshak(2))
                    shakTT.Add(dshak(1) & dshak(0) & dshak(2))
                    shakTT.Add(dshak(2) & dshak(1) & dshak(0))
                Else
                    shakTT.Add(d1 & d2 & d3)
                    shakTT.Add(d1 & d3 & d2)
                    shakTT.Add(d2 & d1 & d3)
                    shakTT.Add(d2 & d3 & d1)
                    shakTT.Add(d3 & d1 & d2)
                    shakTT.Add(d3 & d2 & d1)
                End If

                CheckBoxกลับ.Text = "กลับ"


                For i = 0 To shakTT.Count - 1
                    CheckBoxกลับ.Text &= ", " & shakTT(i)
                Next

                ' Three identical digits have only one order, so reversal is turned off.
                If d1 = d2 And d1 = d3 Then
                    CheckBoxกลับ.Text = "กลับ"
                    CheckBoxกลับ.Enabled = False
                End If
            Else
                CheckBoxกลับ.Text = "กลับ"
                CheckBoxกลับ.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' The group's stored "อั้น" rows are deleted first, then one row is inserted for each grid row
    ''' marked "อั้น". Rows marked "แทง" or left empty are not stored. The wait cursor and PanelEx3
    ''' show progress while this runs.
    ''' </summary>
    Public Sub SAVE()
        Tnum.Focus()
        PanelEx3.Visible = True
        Cursor = Cursors.WaitCursor

        connect("DELETE FROM `tb_number` where st='อั้น' and tb_group LIKE '" & SqlEscape(Link_Group) & "' limit 999999")

        Dim sql As String = ""
        ' get_id supplies the starting id. ID then increases by one after each insert, so the rows
        ' inserted in one save get consecutive ids.
        Dim ID As Integer = get_id("tb_number", "id")
        ' The row count is held as a string and converted back to a number in the loop bound and
        ' the progress text.
        Dim limit As String = DataGridView1.Rows.Count
        For j As Integer = 0 To limit - 1


            PanelEx3.Text = "กำลัง บันทึก ข้อมูล " & (j + 1) & "/" & limit

            If CStr(DataGridView1.Rows(j).Cells(1).Value) <> "" Then


                If CStr(DataGridView1.Rows(j).Cells(1).Value) = "อั้น" Then


                    sql = "INSERT INTO `tb_number` (`id`,`tb_group`, `tb_number`, `st`)" & vbCrLf & _
                                                          "VALUES ('" & ID & "','" & SqlEscape(Link_Group) & "', '" & SqlEscape(DataGridView1.Rows(j).Cells(0).Value) & "', '" & SqlEscape(DataGridView1.Rows(j).Cells(1).Value) & "');"

                    connect(sql)
                    ID += 1

                End If

            End If

        Next
        Cursor = Cursors.Default
        PanelEx3.Visible = False

    End Sub

    Private Sub Text_PRICE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Disabling the timer first makes this a one-shot focus after Load.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False

        Tnum.Focus()

    End Sub

    Private Sub CheckBoxกลับ_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxกลับ.CheckedChanged

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' A click on column 1 toggles the row. Any value other than "แทง" becomes "แทง", and the row's
    ''' colour is set to match. RowIndex -1 is the header, so header clicks are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.ColumnIndex = 1 And e.RowIndex >= 0 Then
            If DataGridView1.Rows(e.RowIndex).Cells(1).Value = "แทง" Then

                DataGridView1.Rows(e.RowIndex).Cells(1).Value = "อั้น"
                DataGridView1.Rows(e.RowIndex).Cells(0).Style.BackColor = Color.LightPink
            Else

                DataGridView1.Rows(e.RowIndex).Cells(1).Value = "แทง"
                DataGridView1.Rows(e.RowIndex).Cells(0).Style.BackColor = Color.LightGreen


            End If


        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Panel1 shows the colour that rows will take once the chosen status is applied.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            If ComboBox1.Text = "อั้น" Then
                Panel1.BackColor = Color.LightPink
            Else
                Panel1.BackColor = Color.LightGreen
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moving focus to A_OK after clicking the box lets Enter confirm the entry.
    ''' </summary>
    Private Sub CheckBoxกลับ_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBoxกลับ.Click
        A_OK.Focus()
    End Sub

    ''' <summary>
    ''' Saves without closing the form, using the same delete-and-insert pass as on closing.
    ''' </summary>
    Private Sub ButtonX3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonX3.Click
        SAVE()

    End Sub
End Class
