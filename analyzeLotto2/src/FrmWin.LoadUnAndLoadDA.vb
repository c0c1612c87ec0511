' Marks matching bets and restores saved draw settings for FrmWin. loadun compares the bets listed
' in L2 against the result text boxes and marks matching rows and categories. LoadDA reads the
' newest option1 row and fills those same text boxes, the date picker and the _UN and _UN2
' checkboxes. Both methods share the result text boxes and the _UN checkboxes, and loadun reads
' exactly the values LoadDA writes. In every L2 row, SubItems(1) holds the bet number and
' SubItems(3) holds the category label.
Imports MySql.Data.MySqlClient
Imports analyze_Lotto2.LottoModule
Imports analyze_Lotto2.linedotnet

Partial Public Class FrmWin
    Inherits DevComponents.DotNetBar.Office2007Form

    'คำนวณแบบ
    ''' <summary>
    ''' Marks winning bets in L2 in red and ticks the matching _UN box for each category. Does
    ''' nothing while Pro_busy is set or the list is empty.
    ''' </summary>
    Sub loadun()
        If Pro_busy = True Then
            Exit Sub
        End If
        If L2.Items.Count = 0 Then
            Exit Sub
        Else
            Dim count As Integer
            ' Every row is reset to black first, so only rows matched in this pass end up red;
            ' without it, highlights from earlier results would remain.
            For count = 0 To L2.Items.Count - 1
                L2.Items(count).ForeColor = Color.Black
            Next
            ' Each category box is cleared before its scan and set only on a match, so it stays
            ' unchecked when the result box fails its length or IsNumeric guard.
            CheckBox3UP_UN.Checked = False
            If สามบน.Text.Length = 3 And IsNumeric(สามบน.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "สามตัวบน" Then
                        If L2.Items(i).SubItems(1).Text = สามบน.Text Then
                            CheckBox3UP_UN.Checked = True
                            L2.Items(i).ForeColor = Color.Red
                        End If

                    Else
                    End If
                Next
            End If

            CheckBoxtod_UN.Checked = False
            If สามบน.Text.Length = 3 And IsNumeric(สามบน.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "สามตัวโต๊ด" Then
                        ' Both the bet and the result pass through SortString before comparing, so
                        ' any two strings SortString maps to the same value count as a match.
                        If SortString(L2.Items(i).SubItems(1).Text) = SortString(สามบน.Text) Then
                            CheckBoxtod_UN.Checked = True
                            L2.Items(i).ForeColor = Color.Red
                        End If

                    Else
                    End If
                Next
            End If


            Checktod2_UN.Checked = False
            If สามบน.Text.Length = 3 And IsNumeric(สามบน.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "สามตัวโต๊ดสลับ" Then
                        ' Both characters of the bet must occur somewhere in สามบน. For example,
                        ' with result "123" and bet "31", '3' is found at 2 and '1' at 0, so the
                        ' row matches. Bet texts in this category need at least two characters,
                        ' because Chars(1) is read.
                        If (สามบน.Text.IndexOf(L2.Items(i).SubItems(1).Text.Chars(0)) <> -1) And (สามบน.Text.IndexOf(L2.Items(i).SubItems(1).Text.Chars(1)) <> -1) Then
                            If (สามบน.Text.IndexOf(L2.Items(i).SubItems(1).Text.Chars(0)) <> สามบน.Text.IndexOf(L2.Items(i).SubItems(1).Text.Chars(1))) Or (L2.Items(i).SubItems(1).Text.Chars(0) = L2.Items(i).SubItems(1).Text.Chars(1)) Then
                                Checktod2_UN.Checked = True
                                L2.Items(i).ForeColor = Color.Red
                            End If
                        End If
                    Else
                    End If
                Next
            End If


            CheckrunUP_UN.Checked = False
            If สามบน.Text.Length = 3 And IsNumeric(สามบน.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "วิ่งบน" Then
                        ' The bet text only has to occur inside the result. With result "123", bet
                        ' "2" is found at index 1 and matches, and so would the substring "12".
                        If สามบน.Text.IndexOf(L2.Items(i).SubItems(1).Text) <> -1 Then
                            CheckrunUP_UN.Checked = True
                            L2.Items(i).ForeColor = Color.Red
                        End If

                    Else
                    End If
                Next
            End If

            CheckBox2UP_UN.Checked = False
            ' The สองตัวบน bet must equal สองบน exactly, including leading zeros, because text is
            ' compared.
            If สองบน.Text.Length = 2 And IsNumeric(สองบน.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "สองตัวบน" Then
                        If L2.Items(i).SubItems(1).Text = สองบน.Text Then
                            CheckBox2UP_UN.Checked = True
                            L2.Items(i).ForeColor = Color.Red
                        End If
                    Else

                    End If
                Next
            End If

            CheckBox2DOwn_UN.Checked = False
            If สองล่าง.Text.Length = 2 And IsNumeric(สองล่าง.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "สองตัวล่าง" Then
                        If L2.Items(i).SubItems(1).Text = สองล่าง.Text Then
                            CheckBox2DOwn_UN.Checked = True
                            L2.Items(i).ForeColor = Color.Red
                        End If
                    Else

                    End If
                Next
            End If

            CheckrunDown_UN.Checked = False
            If สองล่าง.Text.Length = 2 And IsNumeric(สองล่าง.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "วิ่งล่าง" Then
                        If สองล่าง.Text.IndexOf(L2.Items(i).SubItems(1).Text) <> -1 Then
                            CheckrunDown_UN.Checked = True
                            L2.Items(i).ForeColor = Color.Red
                        End If
                    Else

                    End If
                Next
            End If


            ' CheckBox3Down_UN is cleared only here. The scans that follow only ever set it, so it
            ' ends checked if any one of up to four numbers matches a สามตัวล่าง bet.
            CheckBox3Down_UN.Checked = False
            If สามล่าง1.Text.Length = 3 And IsNumeric(สามล่าง1.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "สามตัวล่าง" Then
                        If L2.Items(i).SubItems(1).Text = สามล่าง1.Text Then
                            CheckBox3Down_UN.Checked = True
                            L2.Items(i).ForeColor = Color.Red
                        End If
                    Else

                    End If
                Next

            End If

            If สามล่าง2.Text.Length = 3 And IsNumeric(สามล่าง2.Text) Then
                Dim i As Integer
                For i = 0 To L2.Items.Count - 1
                    If L2.Items(i).SubItems(3).Text = "สามตัวล่าง" Then
                        If L2.Items(i).SubItems(1).Text = สามล่าง2.Text Then
                            CheckBox3Down_UN.Checked = True
                            L2.Items(i).ForeColor = Color.Red
                        End If
                    Else

                    End If
                Next

            End If

            ' CheckBox1 decides whether สามหน้า1 and สามหน้า2 also count as winning numbers for
            ' the สามตัวล่าง category.
            If CheckBox1.Checked = True Then

                If สามหน้า1.Text.Length = 3 And IsNumeric(สามหน้า1.Text) Then
                    Dim i As Integer
                    For i = 0 To L2.Items.Count - 1
                        If L2.Items(i).SubItems(3).Text = "สามตัวล่าง" Then
                            If L2.Items(i).SubItems(1).Text = สามหน้า1.Text Then
                                CheckBox3Down_UN.Checked = True
                                L2.Items(i).ForeColor = Color.Red
                            End If
                        Else

                        End If
                    Next

                End If

                If สามหน้า2.Text.Length = 3 And IsNumeric(สามหน้า2.Text) Then
                    Dim i As Integer
                    For i = 0 To L2.Items.Count - 1
                        If L2.Items(i).SubItems(3).Text = "สามตัวล่าง" Then
                            If L2.Items(i).SubItems(1).Text = สามหน้า2.Text Then
                                CheckBox3Down_UN.Checked = True
                                L2.Items(i).ForeColor = Color.Red
                            End If
                        Else

                        End If
                    Next

                End If

            End If

        End If ' end if list = then 
    End Sub
    ''' <summary>
    ''' Restores the form from the most recent saved row. Columns are read by position, so the
    ''' column order of option1 must stay as this method expects.
    ''' </summary>
    Sub LoadDA()

        ' Ordering by ID descending with LIMIT 1 picks the row with the highest ID.
        Dim ds As DataSet = LottoModule.connect("SELECT  * FROM option1 Order by ID DESC LIMIT 1")
        ' With no saved row, only the date is set to now. The text boxes and checkboxes keep their
        ' current values.
        If ds.Tables(0).Rows.Count = 0 Then
            DateTimePicker1.Value = Date.Now
        Else
            'แปลงจาก string -> date
            If ds.Tables(0).Rows(0).Item(7).ToString <> "" Then
                ' A non-empty column 7 is treated as an OLE Automation date number held as text.
                ' It is converted implicitly to the Double that FromOADate takes, and non-numeric
                ' text would throw. Otherwise column 2 is assigned as the date directly.
                DateTimePicker1.Value = Date.FromOADate(ds.Tables(0).Rows(0).Item(7).ToString)
            Else
                DateTimePicker1.Value = ds.Tables(0).Rows(0).Item(2)
            End If

            สามบน.Text = ds.Tables(0).Rows(0).Item(3)
            สองล่าง.Text = ds.Tables(0).Rows(0).Item(5)
            สามล่าง1.Text = ds.Tables(0).Rows(0).Item(6)

            สามล่าง2.Text = ds.Tables(0).Rows(0).Item(8)
            สามหน้า1.Text = ds.Tables(0).Rows(0).Item(9)
            สามหน้า2.Text = ds.Tables(0).Rows(0).Item(10)
            ' Column 19 is converted implicitly to Boolean.
            CheckBox1.Checked = ds.Tables(0).Rows(0).Item(19)
            สองบน.Text = ds.Tables(0).Rows(0).Item(22).ToString
            ' When column 22 is empty, the last two characters of สามบน are used instead: "123"
            ' gives "23". If สามบน is shorter than three characters, Substring throws and "0 Qty"
            ' is shown. That value fails loadun's length check, so no สองตัวบน bet is marked.
            If สองบน.Text = "" Then
                Try
                    สองบน.Text = สามบน.Text.Substring(1, 2)
                Catch ex As Exception
                    สองบน.Text = "0 Qty"
                End Try
            End If

            ' All sixteen boxes are cleared first, so only columns that read TRUE below end up
            ' checked.
            CheckBox2UP_UN.Checked = False
            CheckBox3UP_UN.Checked = False
            CheckBox2DOwn_UN.Checked = False
            CheckBox3Down_UN.Checked = False
            CheckBoxtod_UN.Checked = False
            Checktod2_UN.Checked = False
            CheckrunUP_UN.Checked = False
            CheckrunDown_UN.Checked = False

            CheckBox2UP_UN2.Checked = False
            CheckBox3UP_UN2.Checked = False
            CheckBox2DOwn_UN2.Checked = False
            CheckBox3Down_UN2.Checked = False
            CheckBoxtod_UN2.Checked = False
            Checktod2_UN2.Checked = False
            CheckrunUP_UN2.Checked = False
            CheckrunDown_UN2.Checked = False

            ' The saved _UN states in columns 23 to 30 are restored only when L2 is empty. When L2
            ' has items, those boxes stay cleared here. A flag counts as set only when its text,
            ' uppercased, is "TRUE", so a Boolean True or "true" works, while 1 or DBNull leaves
            ' the box unchecked.
            If L2.Items.Count = 0 Then
                If ds.Tables(0).Rows(0).Item(23).ToString.ToUpper = "TRUE" Then

                    CheckBox2UP_UN.Checked = True
                End If
                If ds.Tables(0).Rows(0).Item(24).ToString.ToUpper = "TRUE" Then

                    CheckBox3UP_UN.Checked = True
                End If
                If ds.Tables(0).Rows(0).Item(25).ToString.ToUpper = "TRUE" Then

                    CheckBox2DOwn_UN.Checked = True
                End If
                If ds.Tables(0).Rows(0).Item(26).ToString.ToUpper = "TRUE" Then

                    CheckBox3Down_UN.Checked = True
                End If
                If ds.Tables(0).Rows(0).Item(27).ToString.ToUpper = "TRUE" Then

                    CheckBoxtod_UN.Checked = True
                End If
                ' The column order differs from the order of the boxes: column 30 feeds
                ' Checktod2_UN, 29 feeds CheckrunUP_UN and 28 feeds CheckrunDown_UN.
                If ds.Tables(0).Rows(0).Item(30).ToString.ToUpper = "TRUE" Then

                    Checktod2_UN.Checked = True
                End If

                If ds.Tables(0).Rows(0).Item(29).ToString.ToUpper = "TRUE" Then
                    CheckrunUP_UN.Checked = True
                End If
                If ds.Tables(0).Rows(0).Item(28).ToString.ToUpper = "TRUE" Then

                    CheckrunDown_UN.Checked = True
                End If
            End If

            ' The _UN2 boxes come from columns 31 to 38 whether or not L2 has items, using the
            ' same "TRUE" text test.
            If ds.Tables(0).Rows(0).Item(31).ToString.ToUpper = "TRUE" Then

                CheckBox2UP_UN2.Checked = True
            End If
            If ds.Tables(0).Rows(0).Item(32).ToString.ToUpper = "TRUE" Then

                CheckBox3UP_UN2.Checked = True
            End If
            If ds.Tables(0).Rows(0).Item(33).ToString.ToUpper = "TRUE" Then

                CheckBox2DOwn_UN2.Checked = True
            End If
            If ds.Tables(0).Rows(0).Item(34).ToString.ToUpper = "TRUE" Then

                CheckBox3Down_UN2.Checked = True
            End If
            If ds.Tables(0).Rows(0).Item(35).ToString.ToUpper = "TRUE" Then

                CheckBoxtod_UN2.Checked = True
            End If
            If ds.Tables(0).Rows(0).Item(36).ToString.ToUpper = "TRUE" Then

                Checktod2_UN2.Checked = True
            End If
            If ds.Tables(0).Rows(0).Item(37).ToString.ToUpper = "TRUE" Then
                CheckrunUP_UN2.Checked = True
            End If
            If ds.Tables(0).Rows(0).Item(38).ToString.ToUpper = "TRUE" Then

                CheckrunDown_UN2.Checked = True
            End If
        End If
        ' Reached on both paths, including when no saved row exists.
        DateTimePicker1.Focus()

    End Sub
End Class
