' Handles every key pressed in DG and turns keystrokes into lottery rows. Column 1 holds the
' number, or a mode name on a header row; column 3 holds the first stake, column 4 a second-stake
' mode and column 5 the second stake. Rows written straight to the database also get columns 6 to
' 9. On non-header rows every key except the arrows is suppressed, so the handler builds cell text
' itself, and Enter or * commits a cell, runs the chk_ routine that matches Label1.Text and the
' number's length, then moves on while keeping LAST_P1, LAST_MODE, LAST_P2 and LAST_NUM for the
' next row. The keys /, . and + set a reversed second stake or create reversed rows, some through
' dialog forms; those rows go to data_in_db through connect and into data_local.DataInDB, and SUM
' is called. Delete removes a saved row from both stores.
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient
Imports analyze_Lotto2.LottoModule

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The mode of a 2-digit row that takes the reversed number, as กลับ.
    Private Const BUtuy As String = "กลับ"

    ''' <summary>
    ''' The MySQL database that holds data_in_db.
    ''' </summary>
    Private ReadOnly Property database_local As String
        Get
            ' Each INSERT and DELETE in the key handler names its table as this value followed by
            ' ".data_in_db", so the schema is read when the SQL is built rather than written into
            ' the statement text.
            Return MSSQL.MysqlDatabase
        End Get
    End Property

    ''' <summary>
    ''' Runs for every key pressed in DG. The guards before SuppressKeyPress is set return without
    ''' suppressing, so a key stopped there still reaches the grid's own handling; exits further
    ''' down happen after the key has already been suppressed.
    ''' </summary>
    Private Sub C1FlexGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DG.KeyDown
        ' While Server_STATUS is "CLOSE", only a program_login_mode of "ADMIN" may enter data;
        ' everyone else gets the message box and the key goes no further.
        If Server_STATUS = "CLOSE" And program_login_mode <> "ADMIN" Then
            MessageBox.Show("ปิดปรับปรุงระบบชั่วคราว งดการบันทึกข้อมูลจนกว่าการปรับปรุงเสร็จ ", "ปิดปรับปรุงระบบชั่วคราว", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Trial copies stop taking keys once LTOTAL reaches 50000. CDec is used here, so LTOTAL
        ' must hold numeric text, unlike the Cdec0 reads of LTOTAL_c below.
        If ISTrial = True Then
            If CDec(LTOTAL.Text) >= 50000 Then
                MessageBox.Show("โปรแกรมครบกำหนดใช้งาน ไม่สามารถบันทึกข้อมูลได้ครับ กรุณาติดต่อผู้จำหน่าย")
                Exit Sub
            End If
        End If

        ' Once LTOTAL_c reaches ยอดlimit, keys in columns 1, 3 and 5 stop here. Columns 2 and
        ' 4 are not checked. Cdec0 reads the label's thousands separators and its blank for zero.
        If DG.Col = 1 Then
            If Cdec0(LTOTAL_c.Text) >= ยอดlimit Then ShowErrorLimit() : Exit Sub
        End If
        If DG.Col = 3 Then
            If Cdec0(LTOTAL_c.Text) >= ยอดlimit Then ShowErrorLimit() : Exit Sub
        End If
        If DG.Col = 5 Then
            If Cdec0(LTOTAL_c.Text) >= ยอดlimit Then ShowErrorLimit() : Exit Sub
        End If
        ' n is cleared for each key and set again by the branches below; at the end of the handler
        ' it falls back to kb when no branch has set it.
        n = ""
        ' A row whose column 1 holds one of the names UP, DOWN, TOD or GROUP is a header row, and
        ' keys on it are left entirely to the grid.
        If DG.Item(DG.Row, 1) = UP Or DG.Item(DG.Row, 1) = DOWN Or DG.Item(DG.Row, 1) = TOD Or DG.Item(DG.Row, 1) = GROUP Then Exit Sub
        If e.KeyData = Keys.Delete Then
        End If
        ' Only the four arrow keys keep their default navigation. Every other key is marked
        ' handled, so the grid never types into the cell and this handler writes the text itself.
        If e.KeyData = Keys.Left Or e.KeyData = Keys.Right Or e.KeyData = Keys.Up Or e.KeyData = Keys.Down Then
        Else
            e.SuppressKeyPress = True
        End If
        ' Entry needs both แผ่นที่ and รหัสบุคคล, because each row inserted into data_in_db below
        ' carries both values. Without them, focus goes to TextBoxX1.
        If แผ่นที่ = "" Or รหัสบุคคล = "" Then
            MessageBox.Show("เลือกแผ่น และบุคคลก่อน")
            TextBoxX1.Focus()
            e.SuppressKeyPress = True
            Exit Sub
        End If
        ' kb is the single character this key stands for: digits from the top row or the keypad,
        ' "." and "/" from either position, and "-" except in column 1. In column 1, "+" becomes
        ' "/" when Lotto_not is set. Any other key leaves kb empty.
        Dim kb As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            kb = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            kb = "2"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            kb = "3"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            kb = "4"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            kb = "5"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            kb = "6"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            kb = "7"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            kb = "8"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            kb = "9"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            kb = "0"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            kb = "."
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            kb = "/"
        ElseIf e.KeyData = Keys.Subtract Or e.KeyData = Keys.OemMinus Then
            kb = "-"
            If DG.Col = 1 Then kb = ""
        ElseIf (DG.Col = 1 And e.KeyData = Keys.Add And Lotto_not = True) Then
            kb = "/"
        End If
        ' lastkey and COUNT_KEY are updated for every key that gets this far, including arrows and
        ' Enter. keychange is set and ISSAVE cleared only for a typed character or Backspace.
        lastkey = Date.Now
        COUNT_KEY = COUNT_KEY + 1
        If kb <> "" Or e.KeyData = Keys.Back Then
            keychange = True
            ISSAVE = False
        End If
        ' Typing is dropped when the row above has an empty column 1, so a number can only be
        ' started under a filled row or a header row.
        If DG.Item(DG.Row - 1, 1) = "" Then kb = ""
        ' Column 1 builds the number. When NEW_KEY is set, the first key replaces the cell's old
        ' text; NEW_KEY is then cleared so that later keys append.
        If DG.Col = 1 And kb <> "" Then
            If NEW_KEY = True Then
                DG.Item(DG.Row, DG.Col) = ""
            End If
            NEW_KEY = False
            ' "/" may follow only a single character, never in TOD or GROUP mode and never after a
            ' ".". For example, "5" becomes "5/", while "12" or "5." ignore the key. Once a cell
            ' holds "/", the digit rules below refuse further digits.
            If kb = "/" Then
                If DG.Item(DG.Row, DG.Col) = "" Then Exit Sub
                If MODE = TOD Then Exit Sub
                If MODE = GROUP Then Exit Sub
                If DG.Item(DG.Row, DG.Col).ToString.IndexOf(".") <> -1 Then
                    Exit Sub
                End If
                If CStr(DG.Item(DG.Row, DG.Col)).Length = 1 Then
                    DG.Item(DG.Row, DG.Col) = CStr(DG.Item(DG.Row, DG.Col)) & kb
                Else
                    Exit Sub
                End If
            ElseIf kb = "." Then
                ' "." may start an empty cell or follow one character, giving "." or "7."; TOD and
                ' GROUP refuse it. On the UP or DOWN board, "18" followed by "." clears
                ' FrmSP_ตอง3.TextBox1 and hands over to ปักเลข instead of typing.
                If DG.Col = 1 Then
                    If MODE = TOD Then Exit Sub
                    If MODE = GROUP Then Exit Sub
                End If
                If DG.Item(DG.Row, DG.Col) = "" Then
                    DG.Item(DG.Row, DG.Col) = kb
                ElseIf CStr(DG.Item(DG.Row, DG.Col)).Length = 1 Then
                    DG.Item(DG.Row, DG.Col) = CStr(DG.Item(DG.Row, DG.Col)) & kb
                ElseIf CStr(DG.Item(DG.Row, DG.Col)).Length = 2 And CStr(DG.Item(DG.Row, DG.Col)) = "18" And (Label1.Text = UP Or Label1.Text = DOWN) Then
                    FrmSP_ตอง3.TextBox1.Text = ""
                    ปักเลข()
                    Exit Sub
                Else
                    Exit Sub
                End If
            Else
                ' Digit rules are tried in order. An empty cell takes the digit. A cell with "."
                ' plus another character, or with any "/", is closed. Below three characters the
                ' digit is appended, so "." becomes ".5" and "7" becomes "72". From three
                ' characters on, GROUP allows up to ten and TOD up to five, and neither accepts
                ' text starting with "." or "/". In TOD, "123" grows to "12345" and then stops;
                ' other modes stop at three.
                If DG.Item(DG.Row, DG.Col) = "" Then
                    DG.Item(DG.Row, DG.Col) = kb
                ElseIf DG.Item(DG.Row, DG.Col).ToString.IndexOf(".") <> -1 And DG.Item(DG.Row, DG.Col).ToString.Length > 1 Then
                    Exit Sub
                ElseIf DG.Item(DG.Row, DG.Col).ToString.IndexOf("/") <> -1 Then
                    Exit Sub
                ElseIf CStr(DG.Item(DG.Row, DG.Col)).Length < 3 Then 'ตัวเลข 3 ตัว
                    If CStr(DG.Item(DG.Row, DG.Col))(0) = "." And CStr(DG.Item(DG.Row, DG.Col)).Length = 2 Then
                        Exit Sub
                    End If
                    DG.Item(DG.Row, DG.Col) = CStr(DG.Item(DG.Row, DG.Col)) & kb
                ElseIf CStr(DG.Item(DG.Row, DG.Col)).Length < 10 And MODE = GROUP Then 'เลขกลุ่ม โผล่ 4หาง
                    If CStr(DG.Item(DG.Row, DG.Col))(0) = "." Or CStr(DG.Item(DG.Row, DG.Col))(0) = "/" Then
                        Exit Sub
                    End If
                    DG.Item(DG.Row, DG.Col) = CStr(DG.Item(DG.Row, DG.Col)) & kb
                ElseIf CStr(DG.Item(DG.Row, DG.Col)).Length < 5 And MODE = TOD Then 'ตัวเลข 4 ตัว
                    If CStr(DG.Item(DG.Row, DG.Col))(0) = "." Or CStr(DG.Item(DG.Row, DG.Col))(0) = "/" Then
                        Exit Sub
                    End If
                    DG.Item(DG.Row, DG.Col) = CStr(DG.Item(DG.Row, DG.Col)) & kb
                End If
            End If
        End If
        ' Stake columns 3 and 5 take digits and "-", and NEW_KEY makes the first key replace the
        ' cell, as in column 1. A "-" is accepted only in an empty cell. A lone "0" is replaced
        ' rather than extended, so "0" then "5" gives "5". Nothing is added once the text has
        ' eight characters.
        If (DG.Col = 3 Or DG.Col = 5) And kb <> "" And kb <> "." And kb <> "/" Then
            If NEW_KEY = True Then
                DG.Item(DG.Row, DG.Col) = ""
            End If
            If kb = "-" Then
                If CStr(DG.Item(DG.Row, DG.Col)).IndexOf("-") <> -1 Then Exit Sub
                If CStr(DG.Item(DG.Row, DG.Col)).Length <> 0 Then Exit Sub

            End If
            If kb = "/" Then
            ElseIf CStr(DG.Item(DG.Row, DG.Col)) = "0" Then
                DG.Item(DG.Row, DG.Col) = kb
            Else
                If CStr(DG.Item(DG.Row, DG.Col)).Length > 7 Then
                    Exit Sub
                Else
                    DG.Item(DG.Row, DG.Col) = CStr(DG.Item(DG.Row, DG.Col)) & kb
                End If
            End If
            NEW_KEY = False
        End If
        ' Backspace rebuilds the current cell without its last character, in whatever column is
        ' selected, including the mode text in column 4. An empty cell is left alone.
        If e.KeyData = Keys.Back Then
            If CStr(DG.Item(DG.Row, DG.Col)) = "" Then
                Exit Sub
            Else
                If CStr(DG.Item(DG.Row, DG.Col)) <> "" Then
                    Dim s1 As String = ""
                    For i = 0 To CStr(DG.Item(DG.Row, DG.Col)).Length - 2
                        s1 = s1 & CStr(DG.Item(DG.Row, DG.Col))(i)
                    Next
                    DG.Item(DG.Row, DG.Col) = s1
                End If
            End If
            NEW_KEY = False
        End If

        ' Enter, the keypad *, and Shift with 8 commit the current cell. COL5_CHK runs on the
        ' current position before any of the normalising below.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then
            COL5_CHK(DG.Row, DG.Col)
            ' With CheckBox2 ticked, Enter on a row with no number reuses LAST_NUMBER. If the
            ' number is still empty, Enter returns at once, so pressing it before typing does
            ' nothing; * carries on and may add a row further down.
            If e.KeyData = Keys.Return Then
                If CheckBox2.Checked = True Then
                    If CStr(DG.Item(DG.Row, 1)) = "" Then DG.Item(DG.Row, 1) = LAST_NUMBER
                End If
                If CStr(DG.Item(DG.Row, 1)) = "" Then 'กรณียังไม่รู้เลขครั้งแรก เสร็จแล้วกด Entor
                    Exit Sub
                End If
            End If
            ' The row is normalised before moving on. No number clears every field, and a
            ' number with no first stake gets "0" outside column 3. No mode clears stake 2, and a mode with no
            ' stake 2 gets "0".
            If CStr(DG.Item(DG.Row, 1)) = "" Then DG.Item(DG.Row, 2) = "" : DG.Item(DG.Row, 3) = "" : DG.Item(DG.Row, 4) = "" : DG.Item(DG.Row, 5) = ""
            ' An empty first stake is left alone when the key comes from column 3, because an
            ' empty stake there is what triggers copying the previous row's stakes and mode.
            If CStr(DG.Item(DG.Row, 3)) = "" And CStr(DG.Item(DG.Row, 1)) <> "" And DG.Col <> 3 Then DG.Item(DG.Row, 3) = "0"
            If CStr(DG.Item(DG.Row, 4)) = "" Then DG.Item(DG.Row, 5) = ""
            If CStr(DG.Item(DG.Row, 4)) <> "" And CStr(DG.Item(DG.Row, 5)) = "" Then DG.Item(DG.Row, 5) = "0"
            ' Committing the number puts the label "โต๊ดกลับ" in column 2, or blanks column 2 when
            ' there is no number. LAST_NUM and LAST_MM record the number and the mode shown in
            ' Label1, and the cursor moves to the first stake.
            If DG.Col = 1 Then
                DG.Item(DG.Row, 2) = ("โต๊ดกลับ")
                If e.KeyData = Keys.Return Then
                    n = ("ทั้งหมด(*)ทุกประเภท")
                End If
                If CStr(DG.Item(DG.Row, 3)) = "" And (e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8)) And DG.Item(DG.Row, 1) <> "" Then
                    DG.Item(DG.Row, 3) = "0"
                End If
                If DG.Item(DG.Row, 1) = "" Then
                    DG.Item(DG.Row, 2) = ""
                End If
                LAST_NUM = DG.Item(DG.Row, 1) 'เก็บการใส่เลขล่าสุด
                LAST_MM = Label1.Text
                DG.Select(DG.Row, 3)
            ElseIf DG.Col = 2 Then
                DG.Select(DG.Row, 3)
            ElseIf DG.Col = 3 Then 'หน้าปิด 1
                Dim error_k As Boolean = False
                ' When column 3 is empty here, this path copies the previous row's stakes and
                ' mode instead of checking a new stake.
                If CStr(DG.Item(DG.Row, 3)) = "" Then
                    ' A number shorter than three characters does not inherit a DOWN second stake:
                    ' only LAST_P1 is copied, and columns 4 and 5 are cleared. For example, after
                    ' "123", 20, DOWN, 10, the entry "45" gets 20 with no second stake, while
                    ' "456" gets all three values.
                    If (CStr(DG.Item(DG.Row, 1)).Length < 3) And LAST_MODE = DOWN Then
                        DG.Item(DG.Row, 3) = LAST_P1
                        DG.Item(DG.Row, 4) = ""
                        DG.Item(DG.Row, 5) = ""
                        keychange = True
                        error_k = True
                    Else
                        DG.Item(DG.Row, 3) = LAST_P1
                        DG.Item(DG.Row, 4) = LAST_MODE
                        DG.Item(DG.Row, 5) = LAST_P2
                        ' With คัดลอกโต๊ดเป็นกลับ set on the UP board, a 2-digit number under a
                        ' 3-digit row whose lowercased mode equals DOWN takes BUtuy instead of the
                        ' copied mode. The Try leaves s and s2 empty if reading the row above
                        ' throws.
                        If คัดลอกโต๊ดเป็นกลับ Then
                            Dim s As String = ""
                            Dim s2 As String = ""
                            Try
                                s = DG.Item(DG.Row - 1, 1)
                                s2 = DG.Item(DG.Row - 1, 4)
                            Catch
                            End Try
                            If Label1.Text = UP And s.Length = 3 And CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                                If s2.ToLower = DOWN Then DG.Item(DG.Row, 4) = BUtuy
                            End If
                        End If
                        ' This is the opposite copy. With คัดลอก2กลับเป็นโต๊ด set on UP, a 3-digit
                        ' number under a 2-digit row whose lowercased mode equals BUtuy takes
                        ' DOWN.
                        If คัดลอก2กลับเป็นโต๊ด Then
                            Dim s As String = ""
                            Dim s2 As String = ""
                            Try
                                s = DG.Item(DG.Row - 1, 1)
                                s2 = DG.Item(DG.Row - 1, 4)
                            Catch
                            End Try
                            If Label1.Text = UP And s.Length = 2 And CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                                If s2.ToLower = BUtuy Then DG.Item(DG.Row, 4) = DOWN
                            End If
                        End If
                        ' error_k marks a row filled by copying, and such a row skips the chk_
                        ' calls below; keychange still records the edit.
                        error_k = True
                        keychange = True
                    End If
                End If
                ' A first stake that is still empty after copying is stored as "0".
                If CStr(DG.Item(DG.Row, 3)) = "" Then DG.Item(DG.Row, 3) = "0"
                If ISbuSy = False And error_k = False Then
                    ' Checks run only while ISbuSy is False. Each chk_ routine gets a stake and
                    ' the number, chosen by Label1.Text and the number's length. On UP, the second
                    ' stake is also checked when column 4 holds DOWN or BUtuy for two digits, or
                    ' TOD, BUtuy or DOWN for three digits.
                    Try
                        If CStr(DG.Item(DG.Row, 1)).Length = 0 Then Exit Sub
                    Catch ex As Exception
                        Exit Sub
                    End Try
                    If Label1.Text = UP Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_runup(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2up(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                            If CStr(DG.Item(DG.Row, 4)).ToUpper = DOWN Then
                                chk_2down(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            ElseIf CStr(DG.Item(DG.Row, 4)).ToUpper = BUtuy Then
                                chk_2up(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            End If
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3up(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                            If CStr(DG.Item(DG.Row, 4)).ToUpper = TOD Then
                                chk_3tod(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            ElseIf CStr(DG.Item(DG.Row, 4)).ToUpper = BUtuy Then
                                chk_3up(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            ElseIf CStr(DG.Item(DG.Row, 4)).ToUpper = DOWN Then
                                chk_3down(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            End If
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_rundown(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2down(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3down(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        End If
                    ElseIf Label1.Text = TOD Then
                        ' On TOD, numbers longer than three characters also go to chk_3tod, and a
                        ' single digit is not checked at all.
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2tod(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3tod(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length > 3 Then
                            chk_3tod(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        End If
                    ElseIf Label1.Text = GROUP Then
                        ' On GROUP, chk_group runs only when ART_GROUP is non-zero and the number
                        ' is no longer than it, while chk_3up runs for every GROUP row. With
                        ' ART_GROUP 4, "1234" runs both checks and "123456" runs only chk_3up.
                        Dim ii As Integer = DG.Row
                        If ART_GROUP <> 0 Then
                            If CStr(DG.Item(ii, 1)).Length <= ART_GROUP Then
                                chk_group()
                            End If
                        End If
                        chk_3up(DG.Item(ii, 3), DG.Item(ii, 1))
                    End If
                End If
                ' If the next row already holds a number, the cursor moves down in the same
                ' column, so existing rows can be stepped through. Otherwise a blank row is added,
                ' with one retry if AddItem throws, and the cursor goes to column 1 of the next
                ' row.
                If DG.Row + 1 < DG.Rows.Count AndAlso CStr(DG.Item(DG.Row + 1, 1)) <> "" And (DG.Col = 3 Or DG.Col >= 5) Then
                    DG.Select(DG.Row + 1, DG.Col)
                Else
                    Try
                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try
                    DG.Select(DG.Row + 1, 1)
                End If
                ' The LAST_ values are read from the row just above the new selection, which is
                ' the row just committed. They feed the copy step when the next row's first stake
                ' is left empty.
                LAST_P1 = DG.Item(DG.Row - 1, 3)
                LAST_MODE = DG.Item(DG.Row - 1, 4)
                LAST_P2 = DG.Item(DG.Row - 1, 5)
                LAST_NUM = DG.Item(DG.Row - 1, 1)
            ElseIf DG.Col = 4 Then
                ' Enter in the mode column only moves on to the second stake, with no check.
                DG.Select(DG.Row, 5)
            ElseIf DG.Col = 5 Then 'หน้าปิด 2
                ' Column 5 checks only the second stake, with the routine picked from column 4.
                ' BUtuy on UP uses chk_2up or chk_3up by length, and DOWN with a 3-digit number
                ' uses chk_3down; other combinations are not checked here.
                If ISbuSy = False Then
                    If DG.Item(DG.Row, 4) <> "" Then
                        If DG.Item(DG.Row, 4) = BUtuy Then
                            If Label1.Text = UP Then
                                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                                    chk_2up(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                                ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                                    chk_3up(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                                End If
                            ElseIf Label1.Text = DOWN Then

                            ElseIf Label1.Text = TOD Then

                            End If
                        ElseIf DG.Item(DG.Row, 4) = DOWN Then
                            If CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                                chk_3down(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            End If
                        ElseIf DG.Item(DG.Row, 4) = BUtuy Then
                            If Label1.Text = UP Then
                                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                                    chk_2up(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                                ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                                    chk_3up(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                                End If
                            ElseIf Label1.Text = DOWN Then
                                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                                    chk_2down(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                                ElseIf Label1.Text = TOD Then

                                End If
                            End If
                        End If
                    End If
                End If
                ' The move follows the same rule as in column 3. LAST_MM is refreshed from Label1
                ' here as well.
                If DG.Row + 1 < DG.Rows.Count AndAlso CStr(DG.Item(DG.Row + 1, 1)) <> "" And (DG.Col = 3 Or DG.Col >= 5) Then
                    DG.Select(DG.Row + 1, DG.Col)
                Else
                    Try
                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try
                    DG.Select(DG.Row + 1, 1)
                End If
                LAST_P1 = DG.Item(DG.Row - 1, 3)
                LAST_MODE = DG.Item(DG.Row - 1, 4)
                LAST_P2 = DG.Item(DG.Row - 1, 5)
                LAST_NUM = DG.Item(DG.Row - 1, 1)
                LAST_MM = Label1.Text
                Try
                Catch ex As Exception
                    DG.AddItem("")
                End Try
            End If
            ' In GROUP mode, ShowLoadAlert follows every commit key, whatever the column.
            If MODE = GROUP Then
                ShowLoadAlert()
            End If
        End If
        ' The * key also appends a blank row unless the row above is a header row. Then
        ' searchLastMode runs and n is set from MODE.
        If e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then
            If DG.Item(DG.Row - 1, 1) = UP Or DG.Item(DG.Row - 1, 1) = TOD Or DG.Item(DG.Row - 1, 1) = DOWN Or DG.Item(DG.Row - 1, 1) = GROUP Then
            Else
                DG.AddItem("")
            End If
            searchLastMode()
            If MODE = UP Then
                n = ("บนชุด ")
            ElseIf MODE = DOWN Then
                n = ("ล่างชุด ")
            ElseIf MODE = TOD Then
                n = ("โต๊ด")
            ElseIf MODE = GROUP Then
                n = ("กลุ่ม")
            End If
        End If
        ' In the stake columns "/" is never typed. Instead it gives the row a reversed second
        ' stake or extra reversed rows.
        If kb = "/" Then
            If DG.Col = 3 And MODE = UP Then
                ' On UP, a 3-digit number gets mode BUtuy with second stake 0, and the cursor
                ' moves to column 5 so that stake can be typed.
                If CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                    DG.Item(DG.Row, 4) = BUtuy
                    DG.Item(DG.Row, 5) = 0
                    DG.Select(DG.Row, 5)
                    n = "คู่ตรง"
                ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                    ' For a 2-digit number with no filled row below, FrmSP_บนล่างกลับ opens
                    ' prefilled with the number, its reverse and the first stake in all four
                    ' boxes; "27" with stake 10 shows "27 กลับ" and "72 กลับ", each with 10. A
                    ' non-empty Tup1 on return counts as accepted.
                    Dim rr As Integer = DG.Row
                    Dim s As String = DG.Item(DG.Row, 1)
                    Dim s2 As String = DG.Item(DG.Row, 3)
                    Dim k As Boolean = False
                    Try
                        If CStr(DG.Item(rr + 1, 1)) <> "" Then k = True

                    Catch ex As Exception

                    End Try

                    DG.Item(rr, 3) = s2
                    If k = False Then
                        FrmSP_บนล่างกลับ.Lup1.Text = s & " กลับ"
                        FrmSP_บนล่างกลับ.Ldown1.Text = s & " กลับ"
                        FrmSP_บนล่างกลับ.Lup2.Text = s(1) & s(0) & " กลับ"
                        FrmSP_บนล่างกลับ.Ldown2.Text = s(1) & s(0) & " กลับ"
                        FrmSP_บนล่างกลับ.Tup1.Text = DG.Item(rr, 3)
                        FrmSP_บนล่างกลับ.Tup2.Text = DG.Item(rr, 3)
                        FrmSP_บนล่างกลับ.Tdown1.Text = DG.Item(rr, 3)
                        FrmSP_บนล่างกลับ.Tdown2.Text = DG.Item(rr, 3)
                        FrmSP_บนล่างกลับ.ShowDialog()
                        ' On accept, this row takes Tup1 and Tdown1 with mode BUtuy. A new row
                        ' rr+1 gets the reversed number, Tup2 and Tdown2, a serial key formatted
                        ' from the current time with "yyyy-MM-dd" joined to RANDOM_ALL(), and the
                        ' fixed values "N", "กลับ" and "False" in columns 7 to 9.
                        If FrmSP_บนล่างกลับ.Tup1.Text <> "" Then
                            DG.Select(rr, 3)
                            DG.Item(rr, 3) = FrmSP_บนล่างกลับ.Tup1.Text
                            DG.Item(rr, 4) = BUtuy
                            DG.Item(rr, 5) = FrmSP_บนล่างกลับ.Tdown1.Text
                            DG.Select(rr, 5)
                            keychange = True
                            ตรวจสอบเลขปิด(rr)
                            DG.Select(rr + 1, 1)
                            ' Rows.Add(2) appends two rows. The reversed row is written at rr+1,
                            ' and the cursor ends at column 1 of rr+2.
                            DG.Rows.Add(2)
                            DG.Item(rr + 1, 1) = s(1) & s(0)
                            DG.Item(rr + 1, 2) = ("โต๊ดกลับ")
                            DG.Item(rr + 1, 3) = FrmSP_บนล่างกลับ.Tup2.Text
                            DG.Item(rr + 1, 4) = BUtuy
                            DG.Item(rr + 1, 5) = FrmSP_บนล่างกลับ.Tdown2.Text
                            DG.Item(rr + 1, 6) = Format(Date.Now, "yyyy-MM-dd" & RANDOM_ALL())
                            DG.Item(rr + 1, 7) = ("N")
                            DG.Item(rr + 1, 8) = ("กลับ")
                            DG.Item(rr + 1, 9) = ("False")
                            ตรวจสอบเลขปิด(rr + 1)
                            ' Only the reversed row is inserted here, with mode UP and every value
                            ' passed through SqlText; row rr itself goes through ตรวจสอบเลขปิด but
                            ' not this INSERT. The placeholder order puts the person code {7}
                            ' seventh, the sheet {8} eighth and the serial key {6} ninth, which
                            ' matches the argument order given to AddDataInDBRow.
                            Dim sql As String = String.Format("insert Into " & database_local & ".data_in_db Values('{0}','{1}','{2}','{3}','{4}','{5}','{7}','{8}','{6}','False','')", SqlText(DG.Item(rr + 1, 1)), SqlText(DG.Item(rr + 1, 3)), SqlText(DG.Item(rr + 1, 4)), SqlText(DG.Item(rr + 1, 5)), SqlText(UP), SqlText(com_use.Text), SqlText(DG.Item(rr + 1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(DG.Item(rr + 1, 1), DG.Item(rr + 1, 3), DG.Item(rr + 1, 4), DG.Item(rr + 1, 5), UP, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(rr + 1, 6), "False", "")
                            DG.Select(rr + 2, 1)
                            n = "คู่ตรง"
                            keychange = True
                            SUM()
                        Else
                            DG.Select(rr, 3)
                            n = ""
                        End If
                    Else
                        ' When a filled row lies below, no dialog opens, and both n and kb are
                        ' cleared.
                        n = ""
                        kb = ""
                    End If
                End If
            End If

            ' On UP, "/" in column 5 with a second stake other than "0" inserts a copy directly
            ' below with first stake "0", mode "กลับ" and the same second stake. "123", 20, DOWN,
            ' 10 gains "123", 0, กลับ, 10, and the cursor moves to that row's column 5.
            If DG.Col = 5 And MODE = UP Then
                If CStr(DG.Item(DG.Row, 5)) <> "0" Then
                    DG.Rows.Insert(DG.Row + 1)
                    DG.Item(DG.Row + 1, 1) = DG.Item(DG.Row, 1)
                    DG.Item(DG.Row + 1, 2) = DG.Item(DG.Row, 2)
                    DG.Item(DG.Row + 1, 3) = "0"
                    DG.Item(DG.Row + 1, 4) = BUtuy
                    DG.Item(DG.Row + 1, 5) = DG.Item(DG.Row, 5)
                    DG.Select(DG.Row + 1, 5)
                    n = "คู่ตรง"
                    keychange = True

                End If
            End If
        End If
        ' "." does nothing on a row without a number. In column 3 it first runs the Enter dispatch
        ' for the first stake, but TOD numbers longer than three characters and GROUP rows are not
        ' checked on this path.
        If kb = "." Then
            If CStr(DG.Item(DG.Row, 1)) = "" Then 'ตัน เมื่อยังไม่มีเลข
                Exit Sub
            End If
            If DG.Col = 3 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_runup(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2up(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3up(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_rundown(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2down(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3down(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        End If
                    ElseIf Label1.Text = TOD Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2tod(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3tod(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        End If
                    End If

                End If
            End If
            ' In column 5, only 2-digit UP rows are checked, with the routine chosen by column 4.
            If DG.Col = 5 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            If CStr(DG.Item(DG.Row, 4)).ToUpper = DOWN Then
                                chk_2down(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            ElseIf CStr(DG.Item(DG.Row, 4)).ToUpper = BUtuy Then
                                chk_2up(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            End If
                        End If
                    End If
                End If
            End If
            ' When ButtonKAB shows "กลับเลขตัวเดียว", "." on a numeric 2-digit UP number only sets
            ' BUtuy with second stake 0. Otherwise, if the row below is empty, a row with the
            ' reversed number and the same first stake is added and the cursor waits in its column
            ' 3; "38" with stake 5 adds "83" with 5. That row gets no serial key and is not
            ' written to data_in_db here, and a filled row below ends the handler.
            If DG.Col = 3 And MODE = UP Then
                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then

                    Dim s As String = DG.Item(DG.Row, 1)
                    If IsNumeric(s) Then
                        If ButtonKAB.Text = ("กลับเลขตัวเดียว") Then
                            DG.Item(DG.Row, 4) = BUtuy
                            DG.Item(DG.Row, 5) = 0
                            DG.Select(DG.Row, 5)
                            n = "คู่ตรง"
                        Else
                            Dim l As Integer = DG.Row
                            Dim s2 As String = DG.Item(DG.Row, 3)
                            Dim s3 As String = ""
                            Try
                                s3 = DG.Item(DG.Row + 1, 1)
                            Catch ex As Exception
                            End Try
                            If s3 = "" Then
                                DG.Select(l + 1, 1)
                                n = "คู่ตรง"
                                StartThreadSound()
                                DG.Rows.Add()
                                DG.Item(l + 1, 1) = s(1) & s(0)
                                DG.Item(l + 1, 2) = ("โต๊ดกลับ")
                                DG.Item(l + 1, 3) = s2
                                DG.Select(l + 1, 3)
                                keychange = True
                            Else
                                Exit Sub
                            End If

                        End If
                    End If
                Else

                    ' For a 3-digit UP number on the non-single path, FrmSP_กลับเลข3ตัว is shown
                    ' with the number and stake, but only when the row below is empty. Each entry
                    ' in ReturnNNNN becomes a row at rr+1+i with the stake from TextBox3 and no
                    ' second stake. These rows get their own serial key and flags and are written
                    ' to data_in_db and DataInDB like the reversed row above, and SUM runs once
                    ' after the loop.
                    If CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                        If ButtonKAB.Text = ("กลับเลขตัวเดียว") Then
                            DG.Item(DG.Row, 4) = BUtuy
                            DG.Item(DG.Row, 5) = 0
                            DG.Select(DG.Row, 5)
                            n = "3กลับ"
                        Else

                            FrmSP_กลับเลข3ตัว.TextBox1.Text = DG.Item(DG.Row, 1)
                            FrmSP_กลับเลข3ตัว.TextBox3.Text = DG.Item(DG.Row, 3)

                            Dim rr As Integer = DG.Row
                            Dim s As String = ""
                            Try
                                s = DG.Item(rr + 1, 1)
                            Catch ex As Exception

                            End Try
                            If s = "" Then
                                ' One row is appended before the dialog and one more for each
                                ' returned number, which leaves a spare row after the last one
                                ' written, even when ReturnNNNN is empty.
                                DG.Rows.Add()
                                FrmSP_กลับเลข3ตัว.ShowDialog()
                                For i = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                    DG.Rows.Add()
                                    DG.Item(rr + 1 + i, 1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                    DG.Item(rr + 1 + i, 2) = ("โต๊ดกลับ")
                                    DG.Item(rr + 1 + i, 3) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                    DG.Item(rr + 1 + i, 4) = ""
                                    DG.Item(rr + 1 + i, 5) = ""
                                    DG.Item(rr + 1 + i, 6) = Format(Date.Now, "yyyy-MM-dd" & RANDOM_ALL())
                                    DG.Item(rr + 1 + i, 7) = ("N")
                                    DG.Item(rr + 1 + i, 8) = ("กลับ")
                                    DG.Item(rr + 1 + i, 9) = ("False")
                                    ตรวจสอบเลขปิด(rr + 1 + i)
                                    ' MMM copies whichever of the four modes Label1 shows and
                                    ' stays empty for any other text; it is the mode stored with
                                    ' each new row.
                                    Dim MMM As String = ""
                                    If Label1.Text = UP Then
                                        MMM = UP
                                    ElseIf Label1.Text = DOWN Then
                                        MMM = DOWN
                                    ElseIf Label1.Text = TOD Then
                                        MMM = TOD
                                    ElseIf Label1.Text = GROUP Then
                                        MMM = GROUP
                                    End If
                                    Dim sql As String = String.Format("insert Into " & database_local & ".data_in_db Values('{0}','{1}','{2}','{3}','{4}','{5}','{7}','{8}','{6}','False','')", SqlText(DG.Item(rr + 1 + i, 1)), SqlText(DG.Item(rr + 1 + i, 3)), SqlText(DG.Item(rr + 1 + i, 4)), SqlText(DG.Item(rr + 1 + i, 5)), SqlText(MMM), SqlText(com_use.Text), SqlText(DG.Item(rr + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                    connect(sql)
                                    data_local.DataInDB.AddDataInDBRow(DG.Item(rr + 1 + i, 1), DG.Item(rr + 1 + i, 3), DG.Item(rr + 1 + i, 4), DG.Item(rr + 1 + i, 5), MMM, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(rr + 1 + i, 6), "False", "")
                                    DG.Select(rr + 2 + i, 1)
                                Next
                                keychange = True
                                SUM()

                            End If
                        End If
                    End If
                End If
            End If
            ' On DOWN, "." works as on UP. Two digits either get BUtuy with stake 0 or a reversed
            ' row below, and three digits either get BUtuy or go through FrmSP_กลับเลข3ตัว, with
            ' each returned number saved as above.
            If DG.Col = 3 And MODE = DOWN Then
                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                    If ButtonKAB.Text = ("กลับเลขตัวเดียว") Then
                        DG.Item(DG.Row, 4) = BUtuy
                        DG.Item(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "คู่ตรง"
                    Else
                        Dim l As Integer = DG.Row
                        Dim s As String = DG.Item(DG.Row, 3)
                        Dim s1 As String = DG.Item(DG.Row, 1)
                        Dim s2 As String = ""
                        Try
                            s2 = DG.Item(DG.Row + 1, 1)
                        Catch ex As Exception
                        End Try
                        If s2 = "" Then
                            DG.Select(l + 1, 1)
                            n = "คู่ตรง"
                            StartThreadSound()
                            DG.Rows.Add()
                            DG.Item(l + 1, 1) = s1(1) & s1(0)
                            DG.Item(l + 1, 2) = ("โต๊ดกลับ")
                            DG.Item(l + 1, 3) = s

                            DG.Select(l + 1, 3)
                            keychange = True
                        Else
                            Exit Sub
                        End If
                    End If
                End If
                If CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                    If ButtonKAB.Text = ("กลับเลขตัวเดียว") Then
                        DG.Item(DG.Row, 4) = BUtuy
                        DG.Item(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "3กลับ"
                    Else

                        FrmSP_กลับเลข3ตัว.TextBox1.Text = DG.Item(DG.Row, 1)
                        FrmSP_กลับเลข3ตัว.TextBox3.Text = DG.Item(DG.Row, 3)

                        Dim rr As Integer = DG.Row
                        Dim s As String = ""
                        Try
                            s = DG.Item(rr + 1, 1)
                        Catch ex As Exception

                        End Try
                        If s = "" Then
                            DG.Rows.Add()
                            FrmSP_กลับเลข3ตัว.ShowDialog()
                            For i = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                DG.Rows.Add()
                                DG.Item(rr + 1 + i, 1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                DG.Item(rr + 1 + i, 2) = ("โต๊ดกลับ")
                                DG.Item(rr + 1 + i, 3) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                DG.Item(rr + 1 + i, 4) = ""
                                DG.Item(rr + 1 + i, 5) = ""
                                DG.Item(rr + 1 + i, 6) = Format(Date.Now, "yyyy-MM-dd" & RANDOM_ALL())
                                DG.Item(rr + 1 + i, 7) = ("N")
                                DG.Item(rr + 1 + i, 8) = ("กลับ")
                                DG.Item(rr + 1 + i, 9) = ("False")
                                ตรวจสอบเลขปิด(rr + 1 + i)
                                Dim MMM As String = ""
                                If Label1.Text = UP Then
                                    MMM = UP
                                ElseIf Label1.Text = DOWN Then
                                    MMM = DOWN
                                ElseIf Label1.Text = TOD Then
                                    MMM = TOD
                                ElseIf Label1.Text = GROUP Then
                                    MMM = GROUP
                                End If
                                Dim sql As String = String.Format("insert Into " & database_local & ".data_in_db Values('{0}','{1}','{2}','{3}','{4}','{5}','{7}','{8}','{6}','False','')", SqlText(DG.Item(rr + 1 + i, 1)), SqlText(DG.Item(rr + 1 + i, 3)), SqlText(DG.Item(rr + 1 + i, 4)), SqlText(DG.Item(rr + 1 + i, 5)), SqlText(MMM), SqlText(com_use.Text), SqlText(DG.Item(rr + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                connect(sql)
                                data_local.DataInDB.AddDataInDBRow(DG.Item(rr + 1 + i, 1), DG.Item(rr + 1 + i, 3), DG.Item(rr + 1 + i, 4), DG.Item(rr + 1 + i, 5), MMM, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(rr + 1 + i, 6), "False", "")
                                DG.Select(rr + 2 + i, 1)
                            Next
                            keychange = True
                            SUM()

                        End If
                    End If
                End If
            End If
            ' On UP, "." in column 5 with a 2 or 3-digit number adds the same copy row as "/" when
            ' the second stake is not "0"; n becomes "คู่ตรง" for two digits and "3ตัวชุด" for
            ' three.
            If DG.Col = 5 And MODE = UP Then 'ต้องเป็นบน
                If CStr(DG.Item(DG.Row, 1)).Length = 2 Or CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                    If CStr(DG.Item(DG.Row, 5)) <> "0" Then
                        DG.Rows.Insert(DG.Row + 1)
                        DG.Item(DG.Row + 1, 1) = DG.Item(DG.Row, 1)
                        DG.Item(DG.Row + 1, 2) = DG.Item(DG.Row, 2)
                        DG.Item(DG.Row + 1, 3) = "0"
                        DG.Item(DG.Row + 1, 4) = BUtuy
                        DG.Item(DG.Row + 1, 5) = DG.Item(DG.Row, 5)
                        DG.Select(DG.Row + 1, 5)
                    End If
                    If (CStr(DG.Item(DG.Row, 1)).Length = 2) Then
                        n = "คู่ตรง"
                    Else
                        n = "3ตัวชุด"
                    End If
                    keychange = True
                End If
            End If
        End If
        ' "+" from the keypad, or Shift with the Oemplus key, follows the "." checks and the DOWN
        ' handling. On UP in column 3 it accepts any number longer than one character that has
        ' neither "." nor "/", and on the non-single path a 3-digit number simply gets BUtuy with
        ' stake 0 instead of the dialog.
        If e.KeyData = Keys.Add Or e.KeyData = (Keys.Shift Or Keys.Oemplus) Then
            If CStr(DG.Item(DG.Row, 1)) = "" Then 'ตัน เมื่อยังไม่มีเลข
                Exit Sub
            End If
            If DG.Col = 3 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_runup(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2up(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3up(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_rundown(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2down(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3down(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        End If
                    ElseIf Label1.Text = TOD Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2tod(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3tod(DG.Item(DG.Row, 3), DG.Item(DG.Row, 1))
                        End If
                    End If
                End If
            End If
            If DG.Col = 5 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            If CStr(DG.Item(DG.Row, 4)).ToUpper = DOWN Then
                                chk_2down(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            ElseIf CStr(DG.Item(DG.Row, 4)).ToUpper = BUtuy Then
                                chk_2up(DG.Item(DG.Row, 5), DG.Item(DG.Row, 1))
                            End If
                        End If
                    End If
                End If
            End If

            If DG.Col = 3 And MODE = UP Then
                If (CStr(DG.Item(DG.Row, 1)).Length > 1) And (CStr(DG.Item(DG.Row, 1)).IndexOf(".") = -1 And CStr(DG.Item(DG.Row, 1)).IndexOf("/") = -1) Then
                    If ButtonKAB.Text = ("กลับเลขตัวเดียว") Then
                        DG.Item(DG.Row, 4) = BUtuy
                        DG.Item(DG.Row, 5) = 0
                        If ระบบบนไม่เอาตัวล่าง = True And CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            DG.Item(DG.Row, 4) = BUtuy
                        End If
                        DG.Select(DG.Row, 5)
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            n = "คู่ตรง"
                            If ระบบบนไม่เอาตัวล่าง = True Then n = "คู่ตรง"
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            n = "3"
                        End If
                    Else
                        ' On the non-single path, a numeric 2-digit UP number gets BUtuy with
                        ' stake 0 unless ระบบบนไม่เอาตัวล่าง is set. Only with that flag is a
                        ' reversed row with the same first stake added below, provided the row
                        ' below is empty.
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then

                            Dim ss1 As String = DG.Item(DG.Row, 1)
                            If IsNumeric(ss1) = True Then
                                If ระบบบนไม่เอาตัวล่าง = False Then
                                    DG.Item(DG.Row, 4) = BUtuy
                                    DG.Item(DG.Row, 5) = 0
                                    DG.Select(DG.Row, 5)
                                    n = "คู่ตรง"
                                Else
                                    Dim rr As Integer = DG.Row
                                    Dim s2 As String = DG.Item(DG.Row, 3)
                                    Dim s1 As String = ""
                                    Try
                                        s1 = DG.Item(DG.Row + 1, 1)
                                    Catch ex As Exception
                                    End Try
                                    If s1 = "" Then
                                        DG.Select(rr + 1, 1)
                                        n = "คู่ตรง"
                                        StartThreadSound()
                                        DG.Rows.Add()
                                        DG.Item(rr + 1, 1) = ss1(1) & ss1(0)
                                        DG.Item(rr + 1, 2) = ("โต๊ดกลับ")
                                        DG.Item(rr + 1, 3) = s2
                                        DG.Select(rr + 1, 3)
                                        keychange = True
                                    End If
                                End If
                            End If
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            DG.Item(DG.Row, 4) = BUtuy
                            DG.Item(DG.Row, 5) = 0
                            DG.Select(DG.Row, 5)
                            n = "3"
                        End If


                    End If
                End If
            End If

            ' On DOWN, "+" repeats the "." rules: two digits get BUtuy or a reversed row, and a
            ' filled row below ends the handler.
            If DG.Col = 3 And MODE = DOWN Then
                If (CStr(DG.Item(DG.Row, 1)).Length = 2) Then
                    If ButtonKAB.Text = ("กลับเลขตัวเดียว") Then
                        DG.Item(DG.Row, 4) = BUtuy
                        DG.Item(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "คู่ตรง"
                    Else
                        Dim rr As Integer = DG.Row
                        Dim s3 As String = DG.Item(DG.Row, 3)
                        Dim s1 As String = DG.Item(DG.Row, 1)
                        Dim s2 As String = ""
                        Try
                            s2 = DG.Item(DG.Row + 1, 1)
                        Catch ex As Exception
                        End Try
                        If s2 = "" Then
                            DG.Select(rr + 1, 1)
                            n = "คู่ตรง"
                            StartThreadSound()
                            DG.Rows.Add()
                            DG.Item(rr + 1, 1) = s1(1) & s1(0)
                            DG.Item(rr + 1, 2) = ("โต๊ดกลับ")
                            DG.Item(rr + 1, 3) = s3
                            DG.Select(rr + 1, 3)
                            keychange = True
                        Else
                            Exit Sub
                        End If
                    End If
                End If
                ' Three digits on DOWN either get BUtuy with stake 0 or go through
                ' FrmSP_กลับเลข3ตัว, saving each returned number to data_in_db and DataInDB before
                ' SUM.
                If (CStr(DG.Item(DG.Row, 1)).Length = 3) Then
                    If ButtonKAB.Text = ("กลับเลขตัวเดียว") Then
                        DG.Item(DG.Row, 4) = BUtuy
                        DG.Item(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "3กลับ"
                    Else
                        FrmSP_กลับเลข3ตัว.TextBox1.Text = DG.Item(DG.Row, 1)
                        FrmSP_กลับเลข3ตัว.TextBox3.Text = DG.Item(DG.Row, 3)

                        Dim rr As Integer = DG.Row
                        Dim s As String = ""
                        Try
                            s = DG.Item(rr + 1, 1)
                        Catch ex As Exception

                        End Try
                        If s = "" Then
                            DG.Rows.Add()
                            FrmSP_กลับเลข3ตัว.ShowDialog()
                            For i = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                DG.Rows.Add()
                                DG.Item(rr + 1 + i, 1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                DG.Item(rr + 1 + i, 2) = ("โต๊ดกลับ")
                                DG.Item(rr + 1 + i, 3) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                DG.Item(rr + 1 + i, 4) = ""
                                DG.Item(rr + 1 + i, 5) = ""
                                DG.Item(rr + 1 + i, 6) = Format(Date.Now, "yyyy-MM-dd" & RANDOM_ALL())
                                DG.Item(rr + 1 + i, 7) = ("N")
                                DG.Item(rr + 1 + i, 8) = ("กลับ")
                                DG.Item(rr + 1 + i, 9) = ("False")
                                ตรวจสอบเลขปิด(rr + 1 + i)
                                Dim MMM As String = ""
                                If Label1.Text = UP Then
                                    MMM = UP
                                ElseIf Label1.Text = DOWN Then
                                    MMM = DOWN
                                ElseIf Label1.Text = TOD Then
                                    MMM = TOD
                                ElseIf Label1.Text = GROUP Then
                                    MMM = GROUP
                                End If
                                Dim sql As String = String.Format("insert Into " & database_local & ".data_in_db Values('{0}','{1}','{2}','{3}','{4}','{5}','{7}','{8}','{6}','False','')", SqlText(DG.Item(rr + 1 + i, 1)), SqlText(DG.Item(rr + 1 + i, 3)), SqlText(DG.Item(rr + 1 + i, 4)), SqlText(DG.Item(rr + 1 + i, 5)), SqlText(MMM), SqlText(com_use.Text), SqlText(DG.Item(rr + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                connect(sql)
                                data_local.DataInDB.AddDataInDBRow(DG.Item(rr + 1 + i, 1), DG.Item(rr + 1 + i, 3), DG.Item(rr + 1 + i, 4), DG.Item(rr + 1 + i, 5), MMM, com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(rr + 1 + i, 6), "False", "")
                                DG.Select(rr + 2 + i, 1)
                            Next
                            keychange = True
                            SUM()

                        End If
                    End If
                End If
            End If
            ' As with "/" and ".", a non-zero second stake on UP adds a copy row with first stake
            ' "0" and mode "กลับ".
            If DG.Col = 5 And MODE = UP Then
                If (CStr(DG.Item(DG.Row, 1)).Length = 2 Or CStr(DG.Item(DG.Row, 1)).Length = 3) Then
                    If CStr(DG.Item(DG.Row, 5)) <> "0" Then
                        DG.Rows.Insert(DG.Row + 1)
                        DG.Item(DG.Row + 1, 1) = DG.Item(DG.Row, 1)
                        DG.Item(DG.Row + 1, 2) = DG.Item(DG.Row, 2)
                        DG.Item(DG.Row + 1, 3) = "0"
                        DG.Item(DG.Row + 1, 4) = BUtuy
                        DG.Item(DG.Row + 1, 5) = DG.Item(DG.Row, 5)
                        DG.Select(DG.Row + 1, 5)
                    End If
                    If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                        n = "คู่ตรง"
                        If ระบบบนไม่เอาตัวล่าง = True Then
                            n = "คู่ตรง"
                        End If
                    Else
                        n = "3ตัวชุด"
                    End If

                    keychange = True
                End If
            End If
        End If
        ' Delete in column 1 removes only a saved, non-header row, meaning one with a serial key
        ' in column 6. The data_in_db row is deleted by SerialKEY, limited to the user named in
        ' com_use. Rows without a serial key are not removed by this key.
        If e.KeyData = Keys.Delete Then
            If DG.Col = 1 Then
                If (DG.Item(DG.Row, 6) <> "" And DG.Item(DG.Row, DG.Col) <> UP) And DG.Item(DG.Row, DG.Col) <> DOWN And DG.Item(DG.Row, DG.Col) <> TOD And DG.Item(DG.Row, DG.Col) <> GROUP Then
                    connect("Delete from " & database_local & ".data_in_db where SerialKEY='" & SqlText(DG.Item(DG.Row, 6)) & "' and user_name_in_program_used_for_save_data_from_login_form='" & SqlText(com_use.Text) & "'")
                    ' Single quotes in the key are doubled for the DataTable filter. AcceptChanges
                    ' then drops the deleted rows from DataInDB instead of leaving them marked
                    ' Deleted, and the grid row is removed before SUM runs.
                    Dim row() As DataRow = data_local.DataInDB.Select("SerialKEY='" & CStr(DG.Item(DG.Row, 6)).Replace("'", "''") & "'")
                    If row IsNot Nothing AndAlso row.Length > 0 Then
                        For c = 0 To row.Length - 1
                            row(c).Delete()
                        Next
                        data_local.DataInDB.AcceptChanges()
                    End If
                    DG.RemoveItem(DG.Row)
                    keychange = True
                    SUM()
                End If
            End If
        End If
        ' When no branch has set n, it takes the typed character, which may be empty.
        If n = "" Then n = kb

        ' StartThreadSound runs only when the handler reaches its end; every earlier Exit Sub
        ' skips it.
        StartThreadSound()
    End Sub

End Class
