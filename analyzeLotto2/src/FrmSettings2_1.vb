''' <summary>
''' Edits one value per number for the group named by Link_Group, which callers must set before the
''' form loads. Load builds a grid with one row per number (10, 100 or 1000 rows). Each row starts
''' at Label12's default, and LOAD_DATA then overlays the stored values, relying on row index
''' equalling the number. The user types a number pattern in Tnum and a value in Text_PRICE, and
''' A_OK writes that value into every matching row and shows a summary. Every close runs FormClosing
''' and so SAVE, which deletes the group's stored rows and inserts only the rows whose value differs
''' from the default.
''' </summary>
Public Class FrmSettings2_1
    ''' <summary>
    ''' Picks the grid size Load builds and the table name LOAD_DATA and SAVE use; a value matching
    ''' no branch in Load leaves the grid without rows.
    ''' </summary>
    Public Link_Group As String = ""

    ''' <summary>
    ''' Escape is reported as handled; every other key goes on to normal handling. Closing here
    ''' runs FormClosing and therefore SAVE.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            Me.Close()
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub FrmSettings2_1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Every close path reaches here, including Escape and ButtonX2, so grid edits are always
        ' written back; SAVE starts by deleting the group's stored rows.
        Call SAVE()

    End Sub

    Private Sub FrmSettings2_1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All entry controls start disabled. Only list_num99 and list_num999 re-enable them, so
        ' for TWOFIRST and TWOSECOND Tnum, Text_PRICE and A_OK stay disabled.
        PanelEx3.Visible = False
        Tnum.Enabled = False
        Text_PRICE.Enabled = False
        A_OK.Enabled = False


        If Link_Group = "FIRST" Then
            PanelEx1.Text = ""
            Label10.Text = ""

            Call list_num99()

        ElseIf Link_Group = "FIRST1000" Then

            PanelEx1.Text = ""
            Label10.Text = ""

            Call list_num999()

        ElseIf Link_Group = "SECOND" Then
            PanelEx1.Text = ""
            Label10.Text = ""
            Call list_num99()
        ElseIf Link_Group = "SECOND1000" Then
            PanelEx1.Text = ""
            Label10.Text = ""
            Call list_num999()

        ElseIf Link_Group = "THIRD" Then
            PanelEx1.Text = ""
            Label10.Text = ""
            Call list_num99()
        ElseIf Link_Group = "THIRD1000" Then
            PanelEx1.Text = ""
            Label10.Text = ""

            Call list_num999()

        ElseIf Link_Group = "TWOFIRST" Then

            PanelEx1.Text = ""
            Label10.Text = ""
            Call list_num9()

        ElseIf Link_Group = "TWOSECOND" Then

            PanelEx1.Text = ""
            Label10.Text = ""

            Call list_num9()

        End If

        ' Must run after the grid is built, because it writes stored values into existing rows by
        ' index.
        Call LOAD_DATA()

        ' Focus is deferred to the timer's first tick instead of being set here during Load.
        Timer2.Enabled = True

    End Sub

    Sub LOAD_DATA()
        Dim Data1 As DataSet
        ' Each record's NO is used directly as a row index, which works because list_num* puts
        ' number n in row n; e.g. NO 7 with Val_ 80 sets row 7 to 80. A NO outside the grid's row
        ' range makes Rows() throw.
        Data1 = connect("SELECT * FROM [SETTING_NO" & Link_Group & "]")
        Dim run_ As Integer
        For run_ = 0 To Data1.Tables(0).Rows.Count - 1
            DataGridView1.Rows(Data1.Tables(0).Rows(run_)("NO")).Cells(1).Value = Data1.Tables(0).Rows(run_)("Val_")
        Next
    End Sub


    Sub list_num9()

        ' Ten rows labelled 000 to 009 by the three-digit format below, each holding Label12's
        ' default value.
        Tnum.MaxLength = 1

        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(10)

        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).Cells(0).Value = Format(I, "000")
            DataGridView1.Rows(I).Cells(1).Value = Label12.Text


        Next
    End Sub


    Sub list_num99()

        ' Re-enables the controls disabled in Load; MaxLength 2 is also the exact entry length
        ' A_OK demands.
        Tnum.Enabled = True
        Text_PRICE.Enabled = True
        A_OK.Enabled = True

        Tnum.MaxLength = 2

        DataGridView1.Rows.Clear()
        ' Row index and number coincide (row 42 holds "42"), which AUN_หน่วย_Click and LOAD_DATA
        ' rely on when they index Rows by the number itself.
        DataGridView1.Rows.Add(100)

        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).Cells(0).Value = Format(I, "00")
            DataGridView1.Rows(I).Cells(1).Value = Label12.Text
        Next

    End Sub

    Sub list_num999()


        Tnum.Enabled = True
        Text_PRICE.Enabled = True
        A_OK.Enabled = True


        ' A_OK then accepts only three-character entries such as 007 or 1#2.
        Tnum.MaxLength = 3

        DataGridView1.Rows.Clear()
        DataGridView1.Rows.Add(1000)

        For I As Integer = 0 To DataGridView1.Rows.Count - 1
            DataGridView1.Rows(I).Cells(0).Value = Format(I, "000")
            DataGridView1.Rows(I).Cells(1).Value = Label12.Text
        Next

    End Sub

    Sub list_num999T()

        Tnum.Enabled = True
        Text_PRICE.Enabled = True
        A_OK.Enabled = True


        Tnum.MaxLength = 3

        DataGridView1.Rows.Clear()

        ' Row count is 220 when SUMTOD is 1, otherwise 1000; rows past the last distinct value
        ' keep empty cells.
        If SUMTOD = 1 Then
            DataGridView1.Rows.Add(220)
        Else
            DataGridView1.Rows.Add(1000)
        End If

        Dim JUSTNO As New ArrayList()
        ' Keeps each distinct SortString result once, in first-seen order, found by a linear scan
        ' of the values kept so far.
        For i As Integer = 0 To 999

            Dim chack As Boolean
            Dim CONNNO As String

            CONNNO = SortString(Format(i, "000"))
            chack = False
            For ii As Integer = 0 To JUSTNO.Count - 1
                If JUSTNO(ii) = CONNNO Then
                    chack = True
                    Exit For
                End If

            Next

            If chack = False Then
                JUSTNO.Add(CONNNO)
            End If

        Next

        For I As Integer = 0 To JUSTNO.Count - 1
            ' CInt drops leading zeros and Format restores them, e.g. "012" becomes 12 and is
            ' shown again as "012".
            DataGridView1.Rows(I).Cells(0).Value = Format(CInt(JUSTNO(I)), "000")
            DataGridView1.Rows(I).Cells(1).Value = Label12.Text
        Next


    End Sub

    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click
        ' Blanking every value cell means SAVE, which skips empty cells, stores nothing for this
        ' group, and the next load shows Label12's default in every row.
        If MessageBox.Show("คุณต้องการแน่ใจ / ต้องการจะเคลียร์ค่าทิ้งไหม", "เตือน", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            For I As Integer = 0 To DataGridView1.Rows.Count - 1
                DataGridView1.Rows(I).Cells(1).Value = ""
            Next
            MessageBox.Show("เคลียร์ค่าเก่า เรียบร้อยแล้ว")
            Tnum.Focus()
        End If


    End Sub

    Private Sub TextBox_command_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.GotFocus
        ' Each time Tnum gains focus, reversal is reset to unchecked and disabled, so it applies
        ' to one entry only; TextBox_command_LostFocus re-enables it.
        Tnum.SelectAll()
        CheckBoxกลับ.Text = "กลับ"
        CheckBoxกลับ.Enabled = False
        CheckBoxกลับ.Checked = False

    End Sub

    Private Sub TextBox_command_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tnum.KeyDown

        If e.KeyData = Keys.Return Then
            ' Leaving Tnum fires its LostFocus handler, which fills the checkbox caption with the
            ' number's other digit orders.
            Text_PRICE.Focus()
        End If

    End Sub

    Private Sub TextBox_command_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Tnum.KeyPress

        ' Only digits, '*' and backspace get through; every other key is swallowed.
        If e.KeyChar.ToString <> "1" And _
             e.KeyChar.ToString <> "2" And _
              e.KeyChar.ToString <> "3" And _
               e.KeyChar.ToString <> "4" And _
                e.KeyChar.ToString <> "5" And _
                  e.KeyChar.ToString <> "6" And _
             e.KeyChar.ToString <> "7" And _
              e.KeyChar.ToString <> "8" And _
               e.KeyChar.ToString <> "9" And _
                e.KeyChar.ToString <> "0" And _
                 e.KeyChar.ToString <> "*" Then

            If e.KeyChar.ToString <> vbBack Then
                e.Handled = True
            End If

        End If

        ' '#' and '+' never reach the text but toggle reversal instead; this works even while the
        ' checkbox is disabled, since Checked is set in code.
        If (e.KeyChar.ToString = "#") Or (e.KeyChar.ToString = "+") Then
            If CheckBoxกลับ.Checked = True Then
                CheckBoxกลับ.Checked = False
            Else
                CheckBoxกลับ.Checked = True
            End If
            e.Handled = True
        End If

    End Sub

    Private Sub Text_PRICE_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text_PRICE.GotFocus
        Text_PRICE.SelectAll()

    End Sub

    Private Sub Text_PRICE_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Text_PRICE.KeyDown
        ' Enter in the value box submits the entry as if A_OK were clicked.
        If e.KeyData = Keys.Enter Then
            AUN_หน่วย_Click(A_OK, Nothing)
        End If

        ' Numeric-keypad Add toggles reversal only once LostFocus has enabled it, unlike the Tnum
        ' toggle, which ignores Enabled.
        If e.KeyData = Keys.Add Then
            If CheckBoxกลับ.Enabled = True Then
                If CheckBoxกลับ.Checked = True Then
                    CheckBoxกลับ.Checked = False
                Else
                    CheckBoxกลับ.Checked = True
                End If
            End If
        End If

    End Sub

    Private Sub Text_PRICE_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Text_PRICE.KeyPress


        ' Values accept digits and backspace only, so no sign or decimal point can be typed.
        If e.KeyChar.ToString <> "1" And _
              e.KeyChar.ToString <> "2" And _
               e.KeyChar.ToString <> "3" And _
                e.KeyChar.ToString <> "4" And _
                 e.KeyChar.ToString <> "5" And _
                   e.KeyChar.ToString <> "6" And _
              e.KeyChar.ToString <> "7" And _
               e.KeyChar.ToString <> "8" And _
                e.KeyChar.ToString <> "9" And _
                 e.KeyChar.ToString <> "0" And _
                    e.KeyChar.ToString <> vbBack Then
            e.Handled = True
        End If

    End Sub

    Private Sub AUN_หน่วย_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_OK.Click

        ' The entry must have exactly the grid's digit count; e.g. on a 100-row grid "7" is
        ' rejected and must be typed as "07".
        If Tnum.Text.Length <> Tnum.MaxLength Then
            MessageBox.Show("กรุณาใส่เลขให้ครบ " & Tnum.MaxLength & " หลักครับ")
            Tnum.Focus()
            Exit Sub
        End If


        Dim sql As String
        ' sql only builds the text for the final message box; it is never passed to connect.
        sql = "ลบ "

        If NOT IsNumeric(Text_PRICE.Text) Then
            MessageBox.Show("กรุณาใส่เป็นตัวเลขครับ")
            Text_PRICE.Focus()
            Exit Sub

        End If
        If Text_PRICE.Text = "" Then
            MessageBox.Show("กรุณาใส่เป็นตัวเลขครับ")
            Text_PRICE.Focus()
            Exit Sub
        End If


        Dim zzNO As String = Tnum.Text


        ' Sets every double: rows 00, 11, ... 99. The string i & i converts to the row index, e.g.
        ' "33" to 33.
        If zzNO = "00" Then
            For i = 0 To 9
                DataGridView1.Rows(i & i).Cells(1).Value = Text_PRICE.Text
                sql = sql & "ลบ " & i & i & "*=" & Text_PRICE.Text
            Next
        ElseIf zzNO.LastIndexOf("#") = 0 And zzNO.Length = 2 Then
            For i = 0 To 9
                DataGridView1.Rows(i & zzNO.Replace("#", "")).Cells(1).Value = Text_PRICE.Text

                sql = sql & "ลบ " & i & zzNO.Replace("#", "") & "*=" & Text_PRICE.Text

            Next
        ElseIf zzNO.LastIndexOf("#") = 1 And zzNO.Length = 2 Then
            For i = 0 To 9
                DataGridView1.Rows(zzNO.Replace("#", "") & i).Cells(1).Value = Text_PRICE.Text
                sql = sql & "ลบ " & zzNO.Replace("#", "") & i & "*=" & Text_PRICE.Text
            Next
        ElseIf zzNO = "##" Then
            For i = 0 To 9
                DataGridView1.Rows(i & i & i).Cells(1).Value = Text_PRICE.Text

                sql = sql & "ลบ " & i & i & i & "*=" & Text_PRICE.Text
            Next

        ElseIf zzNO.IndexOf("#") = 0 And zzNO.LastIndexOf("#") = 1 And zzNO.Length = 3 Then
            ' Two leading wildcards cover 100 rows, e.g. "##7" sets 007, 017, ... 997. The summary
            ' separates entries with '|' and adds a new prefix after every sixth entry.
            Dim ZZ As Integer = 0

            For I = 0 To 9
                For II = 0 To 9

                    DataGridView1.Rows(I & II & zzNO.Replace("#", "")).Cells(1).Value = Text_PRICE.Text
                    sql = sql & I & II & zzNO.Replace("#", "") & "*=" & Text_PRICE.Text & Chr(124)
                    ZZ = ZZ + 1
                    If ZZ Mod 6 = 0 Then
                        sql = sql & "ลบ "
                    End If
                Next


            Next

        ElseIf zzNO.IndexOf("#") = 1 And zzNO.LastIndexOf("#") = 2 And zzNO.Length = 3 Then
            ' Two trailing wildcards: "4##" sets rows 400 to 499.
            Dim ZZ As Integer = 0

            For I = 0 To 9
                For II = 0 To 9

                    DataGridView1.Rows(zzNO.Replace("#", "") & I & II).Cells(1).Value = Text_PRICE.Text

                    sql = sql & zzNO.Replace("#", "") & I & II & "*=" & Text_PRICE.Text & Chr(124)
                    ZZ = ZZ + 1
                    If ZZ Mod 6 = 0 Then
                        sql = sql & "ลบ "
                    End If
                Next


            Next

        ElseIf zzNO.IndexOf("#") = 0 And zzNO.LastIndexOf("#") = 0 And zzNO.Length = 3 Then


            ' A single leading wildcard: "#12" sets 012, 112, ... 912.
            For I = 0 To 9

                DataGridView1.Rows(I & zzNO.Replace("#", "")).Cells(1).Value = Text_PRICE.Text
                sql = sql & "ลบ " & I & zzNO.Replace("#", "") & "*=" & Text_PRICE.Text

            Next

        ElseIf zzNO.IndexOf("#") = 2 And zzNO.LastIndexOf("#") = 2 And zzNO.Length = 3 Then


            ' A single trailing wildcard: "12#" sets 120 to 129.
            For I = 0 To 9
                DataGridView1.Rows(zzNO.Replace("#", "") & I).Cells(1).Value = Text_PRICE.Text
                sql = sql & "ลบ " & zzNO.Replace("#", "") & I & "*=" & Text_PRICE.Text

            Next

        ElseIf zzNO.IndexOf("#") = 1 And zzNO.LastIndexOf("#") = 1 And zzNO.Length = 3 Then


            ' The two digits left after removing '#' surround the loop digit, e.g. "1#2" sets 102,
            ' 112, ... 192.
            For I = 0 To 9

                DataGridView1.Rows(zzNO.Replace("#", "").ToString.Chars(0) & I & zzNO.Replace("#", "").ToString.Chars(1)).Cells(1).Value = Text_PRICE.Text
                sql = sql & "ลบ " & zzNO.Replace("#", "").ToString.Chars(0) & I & zzNO.Replace("#", "").ToString.Chars(1) & "*=" & Text_PRICE.Text

            Next

        ElseIf zzNO.IndexOf("#") = 0 And zzNO.LastIndexOf("#") = 2 And zzNO.Length = 3 Then
            ' Outer wildcards with a fixed middle cover 100 rows, e.g. "#5#" sets 050, 051, ...
            ' 959.
            Dim ZZ As Integer = 0
            For I = 0 To 9
                For II = 0 To 9
                    DataGridView1.Rows(I & zzNO.Replace("#", "") & II).Cells(1).Value = Text_PRICE.Text
                    sql = sql & I & zzNO.Replace("#", "") & II & "*=" & Text_PRICE.Text & Chr(124)
                    ZZ = ZZ + 1
                    If ZZ Mod 6 = 0 Then
                        sql = sql & "ลบ "
                    End If

                Next
            Next
        ElseIf CheckBoxกลับ.Checked = True Then

            ' With reversal on, a two-digit entry sets both orders, e.g. 12 sets rows 12 and 21;
            ' for 11 both writes hit the same row.
            If Tnum.Text.Length = 2 Then

                DataGridView1.Rows(Tnum.Text.Chars(0) & Tnum.Text.Chars(1)).Cells(1).Value = Text_PRICE.Text
                DataGridView1.Rows(Tnum.Text.Chars(1) & Tnum.Text.Chars(0)).Cells(1).Value = Text_PRICE.Text


                sql = sql & "ลบ " & Tnum.Text.Chars(0) & Tnum.Text.Chars(1) & "*=" & Text_PRICE.Text
                sql = sql & "ลบ " & Tnum.Text.Chars(1) & Tnum.Text.Chars(0) & "*=" & Text_PRICE.Text
            ElseIf Tnum.Text.Length = 3 Then
                Dim Number_A As String = Tnum.Text

                Dim ISDOUBLE As Boolean = False
                Dim x1, x2, x3 As String
                x1 = Tnum.Text.Chars(0)
                x2 = Tnum.Text.Chars(1)
                x3 = Tnum.Text.Chars(2)

                ' When two digits match, AERR puts the odd digit first and the pair after it, so
                ' three writes cover every distinct order: 121 gives AERR 211, then 211, 121 and
                ' 112.
                If x1 = x2 Or x1 = x3 Or x2 = x3 Then
                    ISDOUBLE = True
                End If

                Dim JUSTNO As New ArrayList()

                If ISDOUBLE = True Then

                    Dim AERR As String = ""

                    If x1 = x2 Then
                        AERR = x3 & x1 & x1
                    ElseIf x1 = x3 Then
                        AERR = x2 & x1 & x1
                    ElseIf x2 = x3 Then
                        AERR = x1 & x2 & x2
                    End If
                    JUSTNO.Add(AERR.Chars(0) & AERR.Chars(1) & AERR.Chars(2))
                    JUSTNO.Add(AERR.Chars(1) & AERR.Chars(0) & AERR.Chars(2))
                    JUSTNO.Add(AERR.Chars(2) & AERR.Chars(1) & AERR.Chars(0))


                Else
                    ' Three different digits give all six orders, e.g. 123 sets 123, 132, 213,
                    ' 231, 312 and 321.
                    JUSTNO.Add(x1 & x2 & x3)
                    JUSTNO.Add(x1 & x3 & x2)

                    JUSTNO.Add(x2 & x1 & x3)
                    JUSTNO.Add(x2 & x3 & x1)

                    JUSTNO.Add(x3 & x1 & x2)
                    JUSTNO.Add(x3 & x2 & x1)

                End If


                For I As Integer = 0 To JUSTNO.Count - 1

                    ' JUSTNO holds strings such as "012", which convert to row index 12.
                    DataGridView1.Rows(JUSTNO(I)).Cells(1).Value = Text_PRICE.Text

                    sql = sql & ("ลบ " & JUSTNO(I) & "*=" & Text_PRICE.Text)

                Next

            End If


        Else

            ' Reached only with reversal off and no wildcard pattern matched; an entry containing
            ' '*' fails this check.
            If Not IsNumeric(zzNO) Then
                MessageBox.Show("กรุณาใส่เป็นตัวเลขครับ")
                Tnum.Focus()
                Exit Sub
            End If

            DataGridView1.Rows(zzNO).Cells(1).Value = Text_PRICE.Text

            ' Replaces instead of appending, so the summary holds just this one entry.
            sql = "ลบ " & zzNO & "*=" & Text_PRICE.Text
        End If

        ' Refocusing Tnum triggers its GotFocus handler, which unchecks reversal before the next
        ' entry.
        Tnum.Text = ""
        Tnum.Focus()
        If sql.IndexOf("+") <> -1 Then
            sql = sql.Substring(0, sql.Length - 2)
        End If

        MessageBox.Show("คำสั่งลบ 3 ตัว " & sql)

    End Sub

    Private Sub TextBox_command_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tnum.LostFocus
        ' Caption and Enabled are reset first, so a non-numeric entry leaves reversal unavailable.
        CheckBoxกลับ.Text = "กลับ"
        CheckBoxกลับ.Enabled = False

        If NOT IsNumeric(Tnum.Text) Then
            Exit Sub
        End If

        CheckBoxกลับ.Enabled = True

        ' Two different digits add both orders to the caption, e.g. 12 appends "12,21"; two equal
        ' digits leave reversal disabled.
        If (Tnum.Text.Length = 2) And (Tnum.Text.IndexOf("#") = -1) And (Tnum.Text.IndexOf("+") = -1) Then
            If Tnum.Text.Chars(1) <> Tnum.Text.Chars(0) Then

                CheckBoxกลับ.Text = "กลับ" & Tnum.Text & "," & Tnum.Text.Chars(1) & Tnum.Text.Chars(0)
            Else
                CheckBoxกลับ.Text = "กลับ"
                CheckBoxกลับ.Enabled = False
            End If

        ElseIf (Tnum.Text.Length = 3) And (Tnum.Text.IndexOf("#") = -1) And (Tnum.Text.IndexOf("+") = -1) Then
            Dim Number_A As String = Tnum.Text

            Dim ISDOUBLE As Boolean = False
            Dim x1, x2, x3 As String
            x1 = Tnum.Text.Chars(0)
            x2 = Tnum.Text.Chars(1)
            x3 = Tnum.Text.Chars(2)

            ' Uses the same permutation rules as AUN_หน่วย_Click, so the caption lists exactly the
            ' rows a reversed entry will set, e.g. 112 appends ",211,121,112".
            If x1 = x2 Or x1 = x3 Or x2 = x3 Then
                ISDOUBLE = True
            End If

            Dim JUSTNO As New ArrayList()

            If ISDOUBLE = True Then

                Dim AERR As String = ""

                If x1 = x2 Then
                    AERR = x3 & x1 & x1
                ElseIf x1 = x3 Then
                    AERR = x2 & x1 & x1
                ElseIf x2 = x3 Then
                    AERR = x1 & x2 & x2

                End If
                JUSTNO.Add(AERR.Chars(0) & AERR.Chars(1) & AERR.Chars(2))
                JUSTNO.Add(AERR.Chars(1) & AERR.Chars(0) & AERR.Chars(2))
                JUSTNO.Add(AERR.Chars(2) & AERR.Chars(1) & AERR.Chars(0))


            Else
                JUSTNO.Add(x1 & x2 & x3)
                JUSTNO.Add(x1 & x3 & x2)

                JUSTNO.Add(x2 & x1 & x3)
                JUSTNO.Add(x2 & x3 & x1)

                JUSTNO.Add(x3 & x1 & x2)
                JUSTNO.Add(x3 & x2 & x1)

            End If

            CheckBoxกลับ.Text = "กลับ"

            For I As Integer = 0 To JUSTNO.Count - 1

                CheckBoxกลับ.Text = CheckBoxกลับ.Text & ("," & JUSTNO(I))

            Next
            ' Three equal digits such as 555 have no other order, so reversal is disabled.
            If x1 = x2 And x1 = x3 Then
                CheckBoxกลับ.Text = "กลับ"
                CheckBoxกลับ.Enabled = False
            End If

        Else
            CheckBoxกลับ.Text = "กลับ"
            CheckBoxกลับ.Enabled = False
        End If

    End Sub

    Private Sub TextBox_command_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tnum.TextChanged

    End Sub

    Sub SAVE()
        Tnum.Focus()
        ' PanelEx3 acts as a progress panel whose text counts the rows processed.
        PanelEx3.Visible = True
        Cursor = Cursors.WaitCursor


        ' Every stored row for the group is removed before re-inserting, so a row left at the
        ' default ends up with no record.
        connect("DELETE  from [SETTING_NO" & Link_Group & "] ")

        Dim DataGrid_Count As String

        Dim sSQLbegin As Object = ""

        Dim NUMMAX As Integer
        ' The value from get_id becomes the first inserted ID and goes up by one per insert, so
        ' new rows get consecutive IDs.
        NUMMAX = get_id("SETTING_NO", "ID")

        DataGrid_Count = DataGridView1.Rows.Count

        For i As Integer = 0 To DataGrid_Count - 1

            PanelEx3.Text = "บันทึก " & i + 1 & "/" & DataGrid_Count

            ' Only numeric values that differ from the default are written. With Label12 at "90",
            ' a row at 80 is inserted, while a row at 90 or blank is skipped; CDec also treats
            ' "090" as equal to the default.
            If CStr(DataGridView1.Rows(i).Cells(1).Value) <> "" Then
                If IsNumeric(CStr(DataGridView1.Rows(i).Cells(1).Value)) Then
                    If CDec(CStr(DataGridView1.Rows(i).Cells(1).Value)) <> CDec(Label12.Text) Then

                        ' Column order is ID, Link_Group, the number label from cell 0 (e.g.
                        ' "07"), then the value text from cell 1.
                        sSQLbegin = "INSERT INTO [SETTING_NO]" & _
                        " VALUES" & _
                        "(" & NUMMAX & ",'" & _
                             Link_Group & "','" & _
                           DataGridView1.Rows(i).Cells(0).Value & "','" & _
                        DataGridView1.Rows(i).Cells(1).Value & "')"

                        connect(sSQLbegin)

                        NUMMAX = NUMMAX + 1

                    End If

                End If


            End If


        Next

        Cursor = Cursors.Default
        PanelEx3.Visible = False

    End Sub

    Private Sub Text_PRICE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Text_PRICE.TextChanged

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Disabling on the first tick makes this run only once after load.
        Timer2.Enabled = False
        Tnum.Focus()

    End Sub

    Private Sub CheckBoxกลับ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.CheckedChanged

    End Sub

    Private Sub CheckBoxกลับ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBoxกลับ.Click

        ' Clicking the checkbox sends the user straight to the value box.
        Text_PRICE.Focus()

    End Sub

    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX2.Click
        ' Closing runs FormClosing, and so SAVE.
        Me.Close()

    End Sub
End Class
