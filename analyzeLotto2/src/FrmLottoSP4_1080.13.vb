Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The grid columns of the number, its first amount and the mode of its second amount.
    Private Const C_NUM1 As Integer = 1
    ''' <summary>
    ''' Column 2 holds the "ปิด" marker and column 5 the second amount. Code below reaches both by
    ''' literal index, and column 4 sometimes by literal 4 as well. Moving a column therefore means
    ''' changing these constants and those literals together.
    ''' </summary>
    Private Const C_jum1 As Integer = 3
    Private Const C_jum2 As Integer = 4

    ''' <summary>
    ''' The bet kind that a new row is saved under: the one Label1 shows.
    ''' </summary>
    Private ReadOnly Property มุม As String
        Get
            ' The label is read afresh each time, so a row saved after Label1 changes is saved
            ' under the new kind, not the one in force when the row was typed.
            Return Label1.Text
        End Get
    End Property

    ''' <summary>
    ''' Handles keyboard entry in the grid. Digit and sign keys build the cell text by hand. Enter,
    ''' keypad * or Shift+8 commit the cell and move on. '/', '.' and '+' split a row into paired or
    ''' reversed bets, and Delete removes a saved row. The steps run in sequence, not as
    ''' alternatives, so one key can pass through several blocks. Each block may leave a cursor
    ''' token such as "{right}" in the shared field n for StartThreadSound.
    ''' </summary>
    Private Sub C1FlexGrid1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DG.KeyDown
        ' While the server flag is DISABLE, only the admin login may type. Any other user gets a
        ' warning. Since this exits before SuppressKeyPress is set, the grid still receives the
        ' key itself.
        If Server_STATUS = "DISABLE" And program_login_mode <> "admin" Then
            MessageBox.Show("gardadex ปิดระบบชั่วคราว", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' n is cleared on every key so that a token left by the previous key never carries over.
        ' It is refilled below with a cursor token or, at the very end, with the typed character.
        n = ""
        Dim KEY_INPUT As String

        'เลือกโหมดก่อน
        If ((DG(DG.Row, 1) = UP Or DG(DG.Row, 1) = DOWN Or DG(DG.Row, 1) = TOD Or DG(DG.Row, 1) = GROUP)) Then  'ถ้าต้องการให้กรอกเลขให้มันได้เลย
            ' A row whose column 1 holds a mode header (UP, DOWN, TOD or GROUP) is not a bet row.
            ' The key is left entirely to the grid there.
            Exit Sub
        End If

        If e.KeyData = Keys.Delete Then

        End If
        ' Arrow keys keep the grid's own navigation. Every other key is suppressed because this
        ' handler writes the cell text itself, and the grid must not edit the cell a second time.
        If e.KeyData = Keys.Left Or e.KeyData = Keys.Right Or e.KeyData = Keys.Up Or e.KeyData = Keys.Down Then
        Else
            e.SuppressKeyPress = True
        End If

        ' Entry needs both a sheet (แผ่นที่) and a person code (รหัสบุคคล). If either is empty,
        ' focus moves to TextBoxX1 and nothing is written.
        If แผ่นที่ = "" Or รหัสบุคคล = "" Then
            MessageBox.Show("คุณยังไม่ได้ระบุตัวตน")
            TextBoxX1.Focus()
            e.SuppressKeyPress = True
            Exit Sub
        End If
        ' Each keypad key and its top-row twin map to the same character. KeyData includes the
        ' modifier bits, so Shift with a digit matches none of these branches and yields no
        ' character.
        KEY_INPUT = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            KEY_INPUT = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            KEY_INPUT = "2"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            KEY_INPUT = "3"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            KEY_INPUT = "4"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            KEY_INPUT = "5"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            KEY_INPUT = "6"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            KEY_INPUT = "7"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            KEY_INPUT = "8"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            KEY_INPUT = "9"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            KEY_INPUT = "0"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            KEY_INPUT = "."
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            KEY_INPUT = "/"

        ElseIf e.KeyData = Keys.Subtract Or e.KeyData = Keys.OemMinus Then
            ' A minus is only meaningful in the amount columns. In the number column it is dropped
            ' here.
            KEY_INPUT = "-"
            If DG.Col = 1 Then KEY_INPUT = ""
        ElseIf DG.Col = 1 And e.KeyData = Keys.Add And Lotto_not = True Then
            KEY_INPUT = "/"
        End If

        ' lastkey and COUNT_KEY are updated for every key that gets past the checks above, arrows
        ' included.
        lastkey = Date.Now()
        COUNT_KEY += 1

        ' Any mapped character or Backspace marks the sheet as changed and not yet saved, even if
        ' a later step refuses the character.
        If KEY_INPUT <> "" Or e.KeyData = Keys.Back Then
            keychange = True
            ISSAVE = False
        End If
        ' When the row above has an empty number column, the typed character is discarded. Entry
        ' therefore only continues directly under a header or under a filled row, never after a
        ' gap.
        If DG(DG.Row - 1, 1) = "" Then KEY_INPUT = ""
        ' While NEW_KEY is True, the first character typed into the number column clears the cell,
        ' so it replaces the old text instead of appending. The flag is then cleared.
        If DG.Col = 1 And KEY_INPUT <> "" Then
            If NEW_KEY = True Then DG(DG.Row, DG.Col) = ""
            NEW_KEY = False
            ' '/' is accepted only as the second character after one other character, and never in
            ' TOD or GROUP mode. "5" followed by '/' gives "5/". "55" followed by '/', or an empty
            ' cell, ignores it.
            If KEY_INPUT = "/" Then
                If DG(DG.Row, DG.Col) = "" Then Exit Sub
                If MODE = TOD Then Exit Sub
                If MODE = GROUP Then Exit Sub
                If DG(DG.Row, DG.Col).ToString.IndexOf(".") <> -1 Then Exit Sub
                If CStr(DG(DG.Row, DG.Col)).Length = 1 Then
                    DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & KEY_INPUT
                Else
                    Exit Sub
                End If
            ElseIf KEY_INPUT = "." Then
                ' '.' may start the number or follow one character, giving "." or "5.". TOD and
                ' GROUP numbers never take it, and a third character is refused.
                If DG.Col = 1 Then
                    If MODE = TOD Then Exit Sub
                    If MODE = GROUP Then Exit Sub
                End If
                If DG(DG.Row, DG.Col) = "" Then
                    DG(DG.Row, DG.Col) = KEY_INPUT
                ElseIf CStr(DG(DG.Row, DG.Col)).Length = 1 Then
                    DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & KEY_INPUT
                Else
                    Exit Sub
                End If
            Else
                ' Digits are appended while the number is under three characters. Text containing
                ' '.' or '/' is already complete ("5." or "5/"), and ".5" stops at two characters.
                ' GROUP numbers may grow to 10 characters and TOD numbers to 5. UP and DOWN
                ' numbers stop at 3.
                If DG(DG.Row, DG.Col) = "" Then
                    DG(DG.Row, DG.Col) = KEY_INPUT
                ElseIf DG(DG.Row, DG.Col).ToString.IndexOf(".") <> -1 And DG(DG.Row, DG.Col).ToString.Length > 1 Then
                    Exit Sub
                ElseIf DG(DG.Row, DG.Col).ToString.IndexOf("/") <> -1 Then
                    Exit Sub
                ElseIf CStr(DG(DG.Row, DG.Col)).Length < 3 Then
                    If CStr(DG(DG.Row, DG.Col))(0) = "." And CStr(DG(DG.Row, DG.Col)).Length = 2 Then
                        Exit Sub
                    End If
                    DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & KEY_INPUT
                ElseIf CStr(DG(DG.Row, DG.Col)).Length < 10 And MODE = GROUP Then
                    If CStr(DG(DG.Row, DG.Col))(0) = "." Or CStr(DG(DG.Row, DG.Col))(0) = "/" Then
                        Exit Sub
                    End If
                    DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & KEY_INPUT
                ElseIf CStr(DG(DG.Row, DG.Col)).Length < 5 And MODE = TOD Then
                    If CStr(DG(DG.Row, DG.Col))(0) = "." Or CStr(DG(DG.Row, DG.Col))(0) = "/" Then
                        Exit Sub
                    End If
                    DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & KEY_INPUT
                End If
            End If
        End If
        ' Columns 3 and 5 take digits and '-'. The characters '.' and '/' are left to the row
        ' actions below. A '-' is accepted only into an empty cell. A lone "0" is replaced rather
        ' than extended, so typing 5 over "0" gives "5". Once the text reaches 8 characters,
        ' further keys are dropped.
        If (DG.Col = C_jum1 Or DG.Col = 5) And KEY_INPUT <> "" And KEY_INPUT <> "." And KEY_INPUT <> "/" Then
            If NEW_KEY = True Then DG(DG.Row, DG.Col) = ""
            If KEY_INPUT = "-" Then
                If CStr(DG(DG.Row, DG.Col)).IndexOf("-") <> -1 Then
                    Exit Sub
                ElseIf CStr(DG(DG.Row, DG.Col)).Length <> 0 Then
                    Exit Sub
                End If
            End If
            If KEY_INPUT = "/" Then
            ElseIf CStr(DG(DG.Row, DG.Col)) = "0" Then
                DG(DG.Row, DG.Col) = KEY_INPUT
            ElseIf CStr(DG(DG.Row, DG.Col)).Length > 7 Then
                Exit Sub
            Else
                DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & KEY_INPUT
            End If
            NEW_KEY = False
        End If
        ' Backspace rebuilds the text of whichever cell is selected, one character short: "123"
        ' becomes "12". An empty cell is left alone.
        If e.KeyData = Keys.Back Then
            If CStr(DG(DG.Row, DG.Col)) = "" Then
                Exit Sub
            ElseIf CStr(DG(DG.Row, DG.Col)) <> "" Then
                Dim s As String = ""
                For i = 0 To CStr(DG(DG.Row, DG.Col)).Length - 2
                    s = s & CStr(DG(DG.Row, DG.Col))(i)
                Next
                DG(DG.Row, DG.Col) = s
            End If
            NEW_KEY = False
        End If
        ' ปกติ  *
        ' กลับ *-
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then
            ' COL5_CHK is given the current cell before any of the row clean-up or checks below
            ' run.
            COL5_CHK(DG.Row, DG.Col)
            If e.KeyData = Keys.Enter Then
                ' With CheckBox2 checked, Enter on an empty number reuses LAST_NUMBER. If the
                ' number is still empty, Enter commits nothing.
                If CheckBox2.Checked Then
                    If CStr(DG(DG.Row, C_NUM1)) = "" Then DG(DG.Row, C_NUM1) = LAST_NUMBER
                End If
                If CStr(DG(DG.Row, C_NUM1)) = "" Then
                    Exit Sub
                End If
            End If
            ' The row is normalised before the cursor moves. A row with no number loses all its
            ' values. An empty column 4 empties column 5. A mode in column 4 with no second amount
            ' gets "0".
            If CStr(DG(DG.Row, C_NUM1)) = "" Then
                DG(DG.Row, 2) = ""
                DG(DG.Row, C_jum1) = ""
                DG(DG.Row, C_jum2) = ""
                DG(DG.Row, 5) = ""
            End If
            If CStr(DG(DG.Row, C_jum1)) = "" And CStr(DG(DG.Row, C_NUM1)) <> "" Then
                DG(DG.Row, C_jum1) = ""
            End If
            If CStr(DG(DG.Row, C_jum2)) = "" Then
                DG(DG.Row, 5) = ""
            End If
            If CStr(DG(DG.Row, C_jum2)) <> "" And CStr(DG(DG.Row, 5)) = "" Then
                DG(DG.Row, 5) = "0"
            End If
            ' Committing the number column marks the row "ปิด". It remembers the number and the
            ' bet kind in LAST_NUM and LAST_MM, then moves the cursor to the first amount.
            If DG.Col = 1 Then
                ' In trial mode, no further number can be committed once LTOTAL reaches 50,000.
                ' CDec needs LTOTAL to hold numeric text at this point.
                If ISTrial Then
                    If CDec(LTOTAL.Text) >= 50000 Then
                        MessageBox.Show("ทดลองระบบซ้ำได้ไม่เกิน 50,000 ต่อโต๊ด")
                        Exit Sub
                    End If
                End If
                DG(DG.Row, 2) = "ปิด"

                If e.KeyData = Keys.Enter Then n = "{right}"
                ' Committing with * or Shift+8 on a number that has no amount puts "0" into the
                ' first amount.
                If CStr(DG(DG.Row, C_jum1)) = "" And (e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8)) And DG(DG.Row, 1) <> "" Then 'กดเพื่อใส่ประตู
                    DG(DG.Row, C_jum1) = "0"
                End If
                If DG(DG.Row, 1) = "" Then DG(DG.Row, 2) = ""
                LAST_NUM = DG(DG.Row, 1)
                LAST_MM = Label1.Text
                DG.Select(DG.Row, C_jum1)
            ElseIf DG.Col = 2 Then
                DG.Select(DG.Row, C_jum1)
            ElseIf DG.Col = 3 Then
                ' OK marks that the amounts were copied from the previous row. The chk_ check
                ' below is then skipped for this key.
                Dim OK As Boolean = False
                ' An empty first amount is filled from the last committed row. After a th_rod row,
                ' a number shorter than three digits takes only the first amount and leaves the
                ' second mode and amount empty. Otherwise all three values, LAST_P1, LAST_MODE and
                ' LAST_P2, are copied.
                If CStr(DG(DG.Row, C_jum1)) = "" Then
                    If CStr(DG(DG.Row, C_NUM1)).Length < 3 And LAST_MODE = artmode.th_rod Then
                        DG(DG.Row, C_jum1) = LAST_P1
                        DG(DG.Row, C_jum2) = ""
                        DG(DG.Row, 5) = ""
                        keychange = True
                        OK = True
                    Else
                        DG(DG.Row, C_jum1) = LAST_P1
                        DG(DG.Row, C_jum2) = LAST_MODE
                        DG(DG.Row, 5) = LAST_P2
                        ' In UP with คัดลอกโต๊ดเป็นกลับ on, a two-digit number that follows a
                        ' three-digit tod row gets rod instead of tod. Reading the row above is
                        ' wrapped in Try, so on the first row both values stay empty and nothing
                        ' changes.
                        If คัดลอกโต๊ดเป็นกลับ = True Then
                            Dim kabA1 As String = ""
                            Dim kabB1 As String = ""
                            Try
                                kabA1 = DG(DG.Row - 1, C_NUM1)
                                kabB1 = DG(DG.Row - 1, C_jum2)
                            Catch

                            End Try
                            If Label1.Text = UP And kabA1.Length = 3 And CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                                If kabB1.ToLower = artmode.tod Then
                                    DG(DG.Row, C_jum2) = artmode.rod
                                End If
                            End If
                        End If
                        ' The reverse rule applies with คัดลอก2กลับเป็นโต๊ด on. A three-digit
                        ' number that follows a two-digit rod row gets tod instead of the copied
                        ' rod.
                        If คัดลอก2กลับเป็นโต๊ด = True Then
                            Dim kabA As String = ""
                            Dim kabB As String = ""
                            Try
                                kabA = DG(DG.Row - 1, C_NUM1)
                                kabB = DG(DG.Row - 1, C_jum2)
                            Catch

                            End Try
                            If Label1.Text = UP And kabA.Length = 2 And CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                                If kabB.ToLower = artmode.rod Then
                                    DG(DG.Row, C_jum2) = artmode.tod
                                End If
                            End If
                        End If
                        OK = True
                        keychange = True
                    End If
                End If

                ' Whatever path was taken above, the row never leaves the first-amount column with
                ' an empty amount.
                If CStr(DG(DG.Row, C_jum1)) = "" Then
                    DG(DG.Row, C_jum1) = "0"
                End If


                ' The check routine is chosen by the bet kind in Label1 and by the number's
                ' length. In UP, column 4 then decides how the second amount is checked. "TOD"
                ' goes to chk_2down for two digits or chk_3tod for three. rod repeats the up
                ' check. th_rod on three digits uses chk_3down. Nothing is checked while ISbuSy is
                ' set.
                If ISbuSy = False And OK = False Then
                    Try
                        If CStr(DG(DG.Row, C_NUM1)).Length = 0 Then Exit Sub
                    Catch ex As Exception
                        Exit Sub
                    End Try

                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, C_NUM1)).Length = 1 Then
                            chk_runup(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                            chk_2up(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                            If CStr(DG(DG.Row, 4)).ToUpper = "TOD" Then
                                chk_2down(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = artmode.rod Then
                                chk_2up(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            End If
                        ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                            chk_3up(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                            If CStr(DG(DG.Row, 4)).ToUpper = "TOD" Then
                                chk_3tod(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = artmode.rod Then
                                chk_3up(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = artmode.th_rod Then
                                chk_3down(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            End If
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG(DG.Row, C_NUM1)).Length = 1 Then
                            chk_rundown(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                            chk_2down(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                            chk_3down(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        End If
                    ElseIf Label1.Text = TOD Then
                        If CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                            chk_2tod(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                            chk_3tod(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        End If
                    ElseIf Label1.Text = GROUP Then
                        ' In GROUP, chk_group runs only when ART_GROUP is non-zero and the number
                        ' is no longer than ART_GROUP characters.
                        If ART_GROUP <> 0 Then
                            If CStr(DG(DG.Row, C_NUM1)).Length <= ART_GROUP Then
                                chk_group()
                            End If
                        End If
                    End If
                End If
                ' If the next row already has a number, the cursor moves straight down in the same
                ' column. Otherwise a blank row is added and the cursor goes to the number column
                ' of the next row. AddItem is retried once if it throws.
                If DG.Row + 1 < DG.Rows.Count AndAlso CStr(DG(DG.Row + 1, C_NUM1)) <> "" And (DG.Col = C_jum1 Or DG.Col >= 5) Then
                    DG.Select(DG.Row + 1, DG.Col)
                Else
                    Try
                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try

                    DG.Select(DG.Row + 1, C_NUM1)
                End If
                ' After the move, DG.Row - 1 is the row just committed. Its amounts, mode and
                ' number become the defaults that the next empty first amount copies.
                LAST_P1 = DG(DG.Row - 1, C_jum1)
                LAST_MODE = DG(DG.Row - 1, C_jum2)
                LAST_P2 = DG(DG.Row - 1, 5)
                LAST_NUM = DG(DG.Row - 1, C_NUM1)

            ElseIf DG.Col = 4 Then
                ' Committing column 4 only moves the cursor on to the second amount.
                DG.Select(DG.Row, 5)
            ElseIf DG.Col = 5 Then

                ' Committing column 5 checks only the second amount, chosen by column 4 and
                ' Label1. tod checks UP two- and three-digit numbers. th_rod checks any
                ' three-digit number. rod checks UP numbers and two-digit DOWN numbers. Every
                ' other combination runs no check.
                If ISbuSy = False Then
                    If DG(DG.Row, C_jum2) <> "" Then
                        If DG(DG.Row, C_jum2) = artmode.tod Then
                            If Label1.Text = UP Then
                                If CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                                    chk_2down(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                                ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                                    chk_3tod(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                                End If
                            ElseIf Label1.Text = DOWN Then
                            ElseIf Label1.Text = TOD Then
                            End If

                        ElseIf DG(DG.Row, C_jum2) = artmode.th_rod Then
                            If CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                                chk_3down(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            End If
                        ElseIf DG(DG.Row, C_jum2) = artmode.rod Then 'กลับ
                            If Label1.Text = UP Then
                                If CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                                    chk_2up(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                                ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                                    chk_3up(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                                End If
                            ElseIf Label1.Text = DOWN Then
                                If CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                                    chk_2down(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                                ElseIf Label1.Text = TOD Then
                                End If
                            End If
                        End If
                    End If
                End If

                ' The cursor moves exactly as in the column 3 commit. Here LAST_MM is refreshed as
                ' well, so the bet kind of the copied defaults follows this row.
                If DG.Row + 1 < DG.Rows.Count AndAlso CStr(DG(DG.Row + 1, C_NUM1)) <> "" And (DG.Col = C_jum1 Or DG.Col >= 5) Then
                    DG.Select(DG.Row + 1, DG.Col)
                Else
                    Try
                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try

                    DG.Select(DG.Row + 1, C_NUM1)
                End If
                LAST_P1 = DG(DG.Row - 1, C_jum1)
                LAST_MODE = DG(DG.Row - 1, C_jum2)
                LAST_P2 = DG(DG.Row - 1, 5)
                LAST_NUM = DG(DG.Row - 1, C_NUM1)
                LAST_MM = Label1.Text

                Try
                Catch ex As Exception
                    DG.AddItem("")
                End Try
            End If
            If MODE = GROUP Then
                ShowLoadAlert()
            End If
        End If


        ' * or Shift+8 also closes a block. Unless the row above is a mode header, a blank row is
        ' appended. searchLastMode is then called, and for any of the four modes n becomes
        ' "{down}".
        If e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then
            If (DG(DG.Row - 1, C_NUM1) = UP Or DG(DG.Row - 1, 1) = TOD Or DG(DG.Row - 1, 1) = DOWN Or DG(DG.Row - 1, 1) = GROUP) Then  'ถ้าต้องการให้กรอกเลขให้มันได้เลย
            Else
                DG.AddItem("")

            End If
            searchLastMode()
            If MODE = UP Then
                n = "{down}"
            ElseIf MODE = DOWN Then
                n = "{down}"
            ElseIf MODE = TOD Then
                n = "{down}"
            ElseIf MODE = GROUP Then
                n = "{down}"
            End If
        End If
        ' This is the UP first-amount case for '/'. A three-digit number gets th_rod with a second
        ' amount of 0, and the cursor moves to that amount.
        If KEY_INPUT = "/" Then 'กลับก่อน
            If DG.Col = C_jum1 And MODE = UP Then
                If CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                    DG(DG.Row, C_jum2) = artmode.th_rod
                    DG(DG.Row, 5) = 0
                    DG.Select(DG.Row, 5)
                    n = "{right}"

                ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                    ' For a two-digit number, FrmSP_บนล่างกลับ opens only when the next row has no
                    ' number. It shows the number and its reverse, e.g. "25" and "52", with all
                    ' four amounts seeded from this row's first amount. If the next row already
                    ' has a number, the key does nothing.
                    Dim x As Integer = DG.Row
                    Dim A As String = DG(DG.Row, C_NUM1)
                    Dim M As String = DG(DG.Row, C_jum1)
                    Dim CT As Boolean = False
                    ' Reading past the last row throws. The Catch leaves CT False, so the dialog
                    ' still opens when this is the last row.
                    Try
                        If CStr(DG(x + 1, 1)) <> "" Then
                            CT = True
                        End If
                    Catch ex As Exception
                    End Try
                    DG(x, C_jum1) = M
                    If CT = False Then
                        FrmSP_บนล่างกลับ.Lup1.Text = A & "บนทูนเดิม"
                        FrmSP_บนล่างกลับ.Ldown1.Text = A & "ล่างสลับใหม่"
                        FrmSP_บนล่างกลับ.Lup2.Text = A(1) & A(0) & "บนทูนเดิม"
                        FrmSP_บนล่างกลับ.Ldown2.Text = A(1) & A(0) & "ล่างสลับใหม่"
                        FrmSP_บนล่างกลับ.Tup1.Text = DG(x, C_jum1)
                        FrmSP_บนล่างกลับ.Tup2.Text = DG(x, C_jum1)
                        FrmSP_บนล่างกลับ.Tdown1.Text = DG(x, C_jum1)
                        FrmSP_บนล่างกลับ.Tdown2.Text = DG(x, C_jum1)
                        FrmSP_บนล่างกลับ.ShowDialog()
                        ' An empty Tup1 is taken as a cancel. The cursor goes back to the first
                        ' amount and no row is added.
                        If FrmSP_บนล่างกลับ.Tup1.Text <> "" Then
                            DG.Select(x, C_jum1)
                            DG(x, C_jum1) = FrmSP_บนล่างกลับ.Tup1.Text
                            DG(x, C_jum2) = artmode.tod
                            DG(x, 5) = FrmSP_บนล่างกลับ.Tdown1.Text
                            DG.Select(x, 5)
                            keychange = True

                            ตรวจสอบเลขปิด(x)
                            DG.Select(x + 1, C_jum1)
                            DG.Rows.Add()
                            DG(x + 1, C_NUM1) = A(1) & A(0)
                            DG(x + 1, 2) = "ปิด"
                            DG(x + 1, C_jum1) = FrmSP_บนล่างกลับ.Tup2.Text
                            DG(x + 1, C_jum2) = artmode.tod
                            DG(x + 1, 5) = FrmSP_บนล่างกลับ.Tdown2.Text
                            ' Column 6 is the row's TRN key: the current time formatted with the
                            ' HHmmss pattern, followed by RANDOM_ALL's text. Columns 7 to 9 get
                            ' the new-row markers "CR", "ไม่ประกาศ" and "ข้อมูลใหม่". The Delete
                            ' key later finds the row by column 6.
                            DG(x + 1, 6) = Format(Date.Now, "HHmmss" & RANDOM_ALL())
                            DG(x + 1, 7) = "CR"
                            DG(x + 1, 8) = "ไม่ประกาศ"
                            DG(x + 1, 9) = "ข้อมูลใหม่"
                            ตรวจสอบเลขปิด(x + 1)
                            ' Every value passes through SqlText before being placed between the
                            ' quotes of the insert. The same row is then added to
                            ' data_local.DataInDB, so the local table holds what was sent to
                            ' DENOMBER. The bet kind comes from มุม, i.e. Label1.
                            Dim query As String = "insert into DENOMBER (NUMBER1,MONEY1,MONEY2,MONEY3,MODE,START1,TRN,Pin,PAN,CREATNUMBER) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','ข้อมูลใหม่')"
                            query = String.Format(query, SqlText(DG(x + 1, 1)), SqlText(DG(x + 1, C_jum1)), SqlText(DG(x + 1, C_jum2)), SqlText(DG(x + 1, 5)), SqlText(มุม), SqlText(com_use.Text), SqlText(DG(x + 1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                            connect(query)
                            data_local.DataInDB.AddDataInDBRow(DG(x + 1, 1), DG(x + 1, C_jum1), DG(x + 1, C_jum2), DG(x + 1, 5), มุม, com_use.Text, รหัสบุคคล, แผ่นที่, DG(x + 1, 6), "ข้อมูลใหม่", "")
                            DG.Select(x + 2, 1)
                            n = "{down}"
                        Else
                            DG.Select(x, C_jum1)
                            n = ""
                        End If
                    Else
                        n = ""
                        KEY_INPUT = ""
                    End If
                End If
            End If
            ' This is the UP second-amount case for '/'. A non-zero amount inserts a copy of the
            ' row directly below, with first amount "0", mode th_rod and the same second amount.
            ' Right after the three-digit case above, the cursor already sits on a 0 in column 5,
            ' so this block adds nothing for the same key.
            If DG.Col = 5 And MODE = UP Then 'แกะบน 3 ตัว
                If CStr(DG(DG.Row, 5)) <> "0" Then
                    DG.Rows.Insert(DG.Row + 1)
                    DG(DG.Row + 1, 1) = DG(DG.Row, 1)
                    DG(DG.Row + 1, 2) = DG(DG.Row, 2)
                    DG(DG.Row + 1, 3) = "0"
                    DG(DG.Row + 1, 4) = artmode.th_rod
                    DG(DG.Row + 1, 5) = DG(DG.Row, 5)
                    DG.Select(DG.Row + 1, 5)
                    n = "{right}"
                    keychange = True
                End If

            End If
        End If
        ' '.' first checks the first amount with the chk_ routine for its kind and length. It then
        ' splits the row. Without CheckBoxKabEach, the row simply gets rod and a second amount of
        ' 0. With it, reversed numbers are added as new rows. A row with no number stops here.
        If KEY_INPUT = "." Then 'ทบ
            If CStr(DG(DG.Row, 1)) = "" Then Exit Sub
            If DG.Col = C_jum1 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_runup(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2up(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3up(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_rundown(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2down(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3down(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        End If
                    ElseIf Label1.Text = TOD Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2tod(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3tod(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        End If
                    End If
                End If
            End If
            ' On column 5, only two-digit UP rows are checked, and only when column 4 is "TOD" or
            ' rod.
            If DG.Col = 5 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            If CStr(DG(DG.Row, 4)).ToUpper = "TOD" Then
                                chk_2down(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = artmode.rod Then 'กลับ
                                chk_2up(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            End If
                        End If
                    End If
                End If
            End If
            ' In UP, a two-digit number must be numeric to be split. With CheckBoxKabEach, the
            ' reversed number gets a new row only when the row below has no number. Otherwise the
            ' key stops the handler.
            If DG.Col = C_jum1 And MODE = UP Then 'แกะล่างบน สองตัว
                If CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                    Dim A As String = DG(DG.Row, C_NUM1)
                    If IsNumeric(A) Then
                        If CheckBoxKabEach.Checked = False Then
                            DG(DG.Row, 4) = artmode.rod
                            DG(DG.Row, 5) = 0
                            DG.Select(DG.Row, 5)
                            n = "{down}"
                        Else


                            Dim x As Integer = DG.Row
                            Dim M As String = DG(DG.Row, C_jum1)
                            Dim B As String = ""
                            Try
                                B = DG(DG.Row + 1, C_NUM1)
                            Catch ex As Exception

                            End Try
                            If B = "" Then
                                DG.Select(x + 1, C_NUM1)
                                n = "{down}"
                                StartThreadSound()
                                DG.Rows.Add()
                                ' A(1) & A(0) swaps the two digits, so "25" becomes "52". The new
                                ' row keeps this row's first amount M and is marked "ปิด". The
                                ' cursor moves to its amount.
                                DG(x + 1, C_NUM1) = A(1) & A(0)
                                DG(x + 1, 2) = "ปิด"
                                DG(x + 1, C_jum1) = M
                                DG.Select(x + 1, C_jum1)
                                keychange = True
                            Else
                                Exit Sub

                            End If
                        End If
                    End If

                ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                    ' For three digits without CheckBoxKabEach, the row gets rod with amount 0 and
                    ' n becomes "{left}". With it, FrmSP_กลับเลข3ตัว receives the number and the
                    ' amount.
                    If CheckBoxKabEach.Checked = False Then
                        DG(DG.Row, 4) = artmode.rod
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "{left}"
                    Else
                        FrmSP_กลับเลข3ตัว.TextBox1.Text = DG(DG.Row, C_NUM1)
                        FrmSP_กลับเลข3ตัว.TextBox3.Text = DG(DG.Row, C_jum1)
                        Dim ROW_KAB As Integer = DG.Row
                        Dim NN As String = ""
                        Try
                            NN = DG(ROW_KAB + 1, C_NUM1)
                        Catch ex As Exception

                        End Try
                        ' The reversed rows are only written when the row below has no number.
                        ' Otherwise this key adds nothing.
                        If NN = "" Then
                            DG.Rows.Add()
                            FrmSP_กลับเลข3ตัว.ShowDialog()
                            'ประกาศใหม่
                            For i = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                ' The i-th number returned by the dialog lands on row ROW_KAB + 1
                                ' + i, and a row is added for each. Every new row takes its amount
                                ' from the dialog's TextBox3, so an amount changed there applies
                                ' to all of them. Each row is stamped, checked and saved like the
                                ' row in the '/' case.
                                DG.Rows.Add()
                                DG(ROW_KAB + 1 + i, C_NUM1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                DG(ROW_KAB + 1 + i, 2) = "ปิด"
                                DG(ROW_KAB + 1 + i, C_jum1) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                DG(ROW_KAB + 1 + i, C_jum2) = ""
                                DG(ROW_KAB + 1 + i, 5) = ""
                                DG(ROW_KAB + 1 + i, 6) = Format(Date.Now, "HHmmss" & RANDOM_ALL())
                                DG(ROW_KAB + 1 + i, 7) = "CR"
                                DG(ROW_KAB + 1 + i, 8) = "ไม่ประกาศ"
                                DG(ROW_KAB + 1 + i, 9) = "ข้อมูลใหม่"
                                ตรวจสอบเลขปิด(ROW_KAB + 1 + i)
                                Dim query2 As String = "insert into DENOMBER (NUMBER1,MONEY1,MONEY2,MONEY3,MODE,START1,TRN,Pin,PAN,CREATNUMBER) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','ข้อมูลใหม่')"
                                query2 = String.Format(query2, SqlText(DG(ROW_KAB + 1 + i, 1)), SqlText(DG(ROW_KAB + 1 + i, C_jum1)), SqlText(DG(ROW_KAB + 1 + i, C_jum2)), SqlText(DG(ROW_KAB + 1 + i, 5)), SqlText(มุม), SqlText(com_use.Text), SqlText(DG(ROW_KAB + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                connect(query2)
                                data_local.DataInDB.AddDataInDBRow(DG(ROW_KAB + 1 + i, 1), DG(ROW_KAB + 1 + i, C_jum1), DG(ROW_KAB + 1 + i, C_jum2), DG(ROW_KAB + 1 + i, 5), มุม, com_use.Text, รหัสบุคคล, แผ่นที่, DG(ROW_KAB + 1 + i, 6), "ข้อมูลใหม่", "")
                                DG.Select(ROW_KAB + 2 + i, 1)
                            Next
                        End If
                    End If
                End If

            End If
            ' DOWN follows the UP rules for '.', except that the two-digit case does not check
            ' IsNumeric first.
            If DG.Col = C_jum1 And MODE = DOWN Then 'แกะล่าง
                If CStr(DG(DG.Row, C_NUM1)).Length = 2 Then
                    If CheckBoxKabEach.Checked = False Then
                        DG(DG.Row, 4) = artmode.rod
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "{down}"
                    Else


                        Dim x As Integer = DG.Row
                        Dim A As String = DG(DG.Row, C_NUM1)
                        Dim M As String = DG(DG.Row, C_jum1)
                        Dim B As String = ""
                        Try
                            B = DG(DG.Row + 1, C_NUM1)
                        Catch ex As Exception

                        End Try
                        If B = "" Then
                            DG.Select(x + 1, C_NUM1)
                            n = "{down}"
                            StartThreadSound()
                            DG.Rows.Add()
                            DG(x + 1, C_NUM1) = A(1) & A(0)
                            DG(x + 1, 2) = "ปิด"
                            DG(x + 1, C_jum1) = M
                            DG.Select(x + 1, C_jum1)
                            keychange = True
                        Else
                            Exit Sub
                        End If
                    End If
                End If
                ' This is a separate If, not an ElseIf, so it reads DG.Row again. The two-digit
                ' case may have moved the cursor to the reversed row, but that row also has two
                ' digits, so this branch does not run after it.
                If CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                    If CheckBoxKabEach.Checked = False Then
                        DG(DG.Row, 4) = artmode.rod
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "{left}"
                    Else
                        FrmSP_กลับเลข3ตัว.TextBox1.Text = DG(DG.Row, C_NUM1)
                        FrmSP_กลับเลข3ตัว.TextBox3.Text = DG(DG.Row, C_jum1)
                        Dim ROW_KAB As Integer = DG.Row
                        Dim NN As String = ""
                        Try
                            NN = DG(ROW_KAB + 1, C_NUM1)
                        Catch ex As Exception

                        End Try
                        If NN = "" Then
                            DG.Rows.Add()
                            FrmSP_กลับเลข3ตัว.ShowDialog()
                            'ประกาศใหม่
                            For i = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                DG.Rows.Add()
                                DG(ROW_KAB + 1 + i, C_NUM1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                DG(ROW_KAB + 1 + i, 2) = "ปิด"
                                DG(ROW_KAB + 1 + i, C_jum1) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                DG(ROW_KAB + 1 + i, C_jum2) = ""
                                DG(ROW_KAB + 1 + i, 5) = ""
                                DG(ROW_KAB + 1 + i, 6) = Format(Date.Now, "HHmmss" & RANDOM_ALL())
                                DG(ROW_KAB + 1 + i, 7) = "CR"
                                DG(ROW_KAB + 1 + i, 8) = "ไม่ประกาศ"
                                DG(ROW_KAB + 1 + i, 9) = "ข้อมูลใหม่"
                                ตรวจสอบเลขปิด(ROW_KAB + 1 + i)
                                Dim query2 As String = "insert into DENOMBER (NUMBER1,MONEY1,MONEY2,MONEY3,MODE,START1,TRN,Pin,PAN,CREATNUMBER) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','ข้อมูลใหม่')"
                                query2 = String.Format(query2, SqlText(DG(ROW_KAB + 1 + i, 1)), SqlText(DG(ROW_KAB + 1 + i, C_jum1)), SqlText(DG(ROW_KAB + 1 + i, C_jum2)), SqlText(DG(ROW_KAB + 1 + i, 5)), SqlText(มุม), SqlText(com_use.Text), SqlText(DG(ROW_KAB + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                connect(query2)
                                data_local.DataInDB.AddDataInDBRow(DG(ROW_KAB + 1 + i, 1), DG(ROW_KAB + 1 + i, C_jum1), DG(ROW_KAB + 1 + i, C_jum2), DG(ROW_KAB + 1 + i, 5), มุม, com_use.Text, รหัสบุคคล, แผ่นที่, DG(ROW_KAB + 1 + i, 6), "ข้อมูลใหม่", "")
                                DG.Select(ROW_KAB + 2 + i, 1)
                            Next
                        End If
                    End If

                End If

            End If
            ' '.' on the second amount of a two- or three-digit UP row inserts a rod copy below
            ' when the amount is non-zero, with first amount "0". n becomes "{down}" for two
            ' digits and "{left}" for three. When the first-amount case above left a 0 here, no
            ' copy is made and n keeps the same value.
            If DG.Col = 5 And MODE = UP Then 'แกะบนล่าง
                If CStr(DG(DG.Row, 1)).Length = 2 Or CStr(DG(DG.Row, 1)).Length = 3 Then
                    If CStr(DG(DG.Row, 5)) <> "0" Then
                        DG.Rows.Insert(DG.Row + 1)
                        DG(DG.Row + 1, 1) = DG(DG.Row, 1)
                        DG(DG.Row + 1, 2) = DG(DG.Row, 2)
                        DG(DG.Row + 1, 3) = "0"
                        DG(DG.Row + 1, 4) = artmode.rod
                        DG(DG.Row + 1, 5) = DG(DG.Row, 5)
                        DG.Select(DG.Row + 1, 5)
                    End If
                    If CStr(DG(DG.Row, 1)).Length = 2 Then
                        n = "{down}"
                    Else
                        n = "{left}"
                    End If
                    keychange = True
                End If

            End If
        End If
        If e.KeyData = Keys.Add Or e.KeyData = (Keys.Shift Or Keys.Oemplus) Then
            If CStr(DG(DG.Row, 1)) = "" Then Exit Sub
            ' + (keypad or Shift+=) first checks the current amount, using the same chk_ choice as
            ' '.'. Column 5 is only checked for two-digit UP rows.
            If DG.Col = C_jum1 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_runup(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2up(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3up(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_rundown(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2down(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3down(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        End If
                    ElseIf Label1.Text = TOD Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2tod(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3tod(DG(DG.Row, C_jum1), DG(DG.Row, C_NUM1))
                        End If
                    End If

                End If
            End If
            If DG.Col = 5 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            If CStr(DG(DG.Row, 4)).ToUpper = "TOD" Then
                                chk_2down(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = artmode.rod Then 'กลับ
                                chk_2up(DG(DG.Row, 5), DG(DG.Row, C_NUM1))
                            End If
                        End If
                    End If
                End If
            End If
            ' In UP, a number of two or more characters without '.' or '/' is split. Without
            ' CheckBoxKabEach, column 4 becomes tod with amount 0. For two digits it becomes rod
            ' instead when ระบบบนไม่เอาตัวล่าง is on. n is then "{right}", "{down}" or "{*}"
            ' depending on the flag and the length.
            If DG.Col = C_jum1 And MODE = UP Then 'สองตัว
                If CStr(DG(DG.Row, C_NUM1)).Length > 1 And CStr(DG(DG.Row, C_NUM1)).IndexOf(".") = -1 And CStr(DG(DG.Row, C_NUM1)).IndexOf("/") = -1 Then
                    If CheckBoxKabEach.Checked = False Then
                        DG(DG.Row, 4) = artmode.tod
                        DG(DG.Row, 5) = 0
                        If ระบบบนไม่เอาตัวล่าง = True And CStr(DG(DG.Row, 1)).Length = 2 Then
                            DG(DG.Row, 4) = artmode.rod
                        End If
                        DG.Select(DG.Row, 5)
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            n = "{right}"
                            If ระบบบนไม่เอาตัวล่าง = True Then
                                n = "{down}"
                            End If
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            n = "{*}"
                        End If

                    Else
                        ' With CheckBoxKabEach, a numeric two-digit number gets tod unless
                        ' ระบบบนไม่เอาตัวล่าง is on. In that case the reversed digits get their
                        ' own row instead, as with '.', but only when the next row has no number.
                        ' Three digits always get tod.
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            Dim A As String = DG(DG.Row, 1)
                            If IsNumeric(A) Then
                                If ระบบบนไม่เอาตัวล่าง = False Then
                                    DG(DG.Row, 4) = artmode.tod
                                    DG(DG.Row, 5) = 0
                                    DG.Select(DG.Row, 5)

                                    n = "{right}"
                                Else

                                    Dim x As Integer = DG.Row
                                    Dim M As String = DG(DG.Row, C_jum1)
                                    Dim B As String = ""
                                    Try
                                        B = DG(DG.Row + 1, C_NUM1)
                                    Catch ex As Exception

                                    End Try
                                    If B = "" Then
                                        DG.Select(x + 1, C_NUM1)
                                        n = "{down}"
                                        StartThreadSound()
                                        DG.Rows.Add()
                                        DG(x + 1, C_NUM1) = A(1) & A(0)
                                        DG(x + 1, 2) = "ปิด"
                                        DG(x + 1, C_jum1) = M
                                        DG.Select(x + 1, C_jum1)
                                        keychange = True
                                    End If
                                End If

                            End If
                        ElseIf CStr(DG(DG.Row, C_NUM1)).Length = 3 Then
                            DG(DG.Row, 4) = artmode.tod
                            DG(DG.Row, 5) = 0
                            DG.Select(DG.Row, 5)
                            n = "{*}"
                        End If
                    End If
                End If
            End If
            ' In DOWN, + behaves exactly as '.': rod with amount 0, or reversed rows when
            ' CheckBoxKabEach is checked.
            If DG.Col = C_jum1 And MODE = DOWN Then
                If CStr(DG(DG.Row, 1)).Length = 2 Then
                    If CheckBoxKabEach.Checked = False Then
                        DG(DG.Row, 4) = artmode.rod
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "{down}"
                    Else
                        Dim x As Integer = DG.Row
                        Dim M As String = DG(DG.Row, C_jum1)
                        Dim A As String = DG(DG.Row, 1)
                        Dim B As String = ""
                        Try
                            B = DG(DG.Row + 1, C_NUM1)
                        Catch ex As Exception

                        End Try
                        If B = "" Then
                            DG.Select(x + 1, C_NUM1)
                            n = "{down}"
                            StartThreadSound()
                            DG.Rows.Add()
                            DG(x + 1, C_NUM1) = A(1) & A(0)
                            DG(x + 1, 2) = "ปิด"
                            DG(x + 1, C_jum1) = M
                            DG.Select(x + 1, C_jum1)
                            keychange = True
                        Else
                            Exit Sub
                        End If
                    End If
                End If
                If CStr(DG(DG.Row, 1)).Length = 3 Then
                    If CheckBoxKabEach.Checked = False Then
                        DG(DG.Row, 4) = artmode.rod
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "{left}"
                    Else
                        FrmSP_กลับเลข3ตัว.TextBox1.Text = DG(DG.Row, C_NUM1)
                        FrmSP_กลับเลข3ตัว.TextBox3.Text = DG(DG.Row, C_jum1)
                        Dim ROW_KAB As Integer = DG.Row
                        Dim NN As String = ""
                        Try
                            NN = DG(ROW_KAB + 1, C_NUM1)
                        Catch ex As Exception

                        End Try
                        If NN = "" Then
                            DG.Rows.Add()
                            FrmSP_กลับเลข3ตัว.ShowDialog()
                            'ประกาศใหม่
                            For i = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                DG.Rows.Add()
                                DG(ROW_KAB + 1 + i, C_NUM1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                DG(ROW_KAB + 1 + i, 2) = "ปิด"
                                DG(ROW_KAB + 1 + i, C_jum1) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                DG(ROW_KAB + 1 + i, C_jum2) = ""
                                DG(ROW_KAB + 1 + i, 5) = ""
                                DG(ROW_KAB + 1 + i, 6) = Format(Date.Now, "HHmmss" & RANDOM_ALL())
                                DG(ROW_KAB + 1 + i, 7) = "CR"
                                DG(ROW_KAB + 1 + i, 8) = "ไม่ประกาศ"
                                DG(ROW_KAB + 1 + i, 9) = "ข้อมูลใหม่"
                                ตรวจสอบเลขปิด(ROW_KAB + 1 + i)
                                Dim query2 As String = "insert into DENOMBER (NUMBER1,MONEY1,MONEY2,MONEY3,MODE,START1,TRN,Pin,PAN,CREATNUMBER) values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}','ข้อมูลใหม่')"
                                query2 = String.Format(query2, SqlText(DG(ROW_KAB + 1 + i, 1)), SqlText(DG(ROW_KAB + 1 + i, C_jum1)), SqlText(DG(ROW_KAB + 1 + i, C_jum2)), SqlText(DG(ROW_KAB + 1 + i, 5)), SqlText(มุม), SqlText(com_use.Text), SqlText(DG(ROW_KAB + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                connect(query2)
                                data_local.DataInDB.AddDataInDBRow(DG(ROW_KAB + 1 + i, 1), DG(ROW_KAB + 1 + i, C_jum1), DG(ROW_KAB + 1 + i, C_jum2), DG(ROW_KAB + 1 + i, 5), มุม, com_use.Text, รหัสบุคคล, แผ่นที่, DG(ROW_KAB + 1 + i, 6), "ข้อมูลใหม่", "")
                                DG.Select(ROW_KAB + 2 + i, 1)
                            Next
                        End If
                    End If

                End If

            End If
            ' On column 5 of a two- or three-digit UP row, a non-zero amount inserts a tod copy
            ' below with first amount "0". The token follows the same rules as the first-amount
            ' case. When that case has just left a 0 here, no copy is made.
            If DG.Col = 5 And MODE = UP Then
                If CStr(DG(DG.Row, 1)).Length = 2 Or CStr(DG(DG.Row, 1)).Length = 3 Then
                    If CStr(DG(DG.Row, 5)) <> "0" Then
                        DG.Rows.Insert(DG.Row + 1)
                        DG(DG.Row + 1, 1) = DG(DG.Row, 1)
                        DG(DG.Row + 1, 2) = DG(DG.Row, 2)
                        DG(DG.Row + 1, 3) = "0"
                        DG(DG.Row + 1, 4) = artmode.tod
                        DG(DG.Row + 1, 5) = DG(DG.Row, 5)
                        DG.Select(DG.Row + 1, 5)
                    End If
                    If CStr(DG(DG.Row, 1)).Length = 2 Then
                        n = "{right}"
                        If ระบบบนไม่เอาตัวล่าง = True Then
                            n = "{down}"
                        End If
                    Else
                        n = "{*}"
                    End If
                    keychange = True
                End If
            End If

        End If
        If e.KeyData = Keys.Delete Then
            If DG.Col = 1 Then
                ' Delete in the number column removes only a row that has a TRN in column 6 and is
                ' not a mode header. The row is deleted from denomber_temp by TRN and Pin, from
                ' data_local.DataInDB by TRN, and then from the grid, and SUM is called.
                If DG(DG.Row, 6) <> "" And DG(DG.Row, DG.Col) <> UP And DG(DG.Row, DG.Col) <> DOWN And DG(DG.Row, DG.Col) <> TOD And DG(DG.Row, DG.Col) <> GROUP Then
                    connect("DELETE FROM denomber_temp WHERE TRN='" & SqlText(DG(DG.Row, 6)) & "' and Pin='" & SqlText(com_use.Text) & "'")
                    Dim F() As DataRow
                    ' Every matching row is deleted before AcceptChanges, so the deletions are
                    ' committed in the local table instead of staying pending. No match leaves the
                    ' table untouched.
                    F = data_local.DataInDB.Select("TRN='" & SqlText(DG(DG.Row, 6)) & "'")
                    If F IsNot Nothing AndAlso F.Length > 0 Then
                        For i = 0 To F.Length - 1
                            F(i).Delete()
                        Next
                        data_local.DataInDB.AcceptChanges()
                    End If
                    DG.RemoveItem(DG.Row)
                    keychange = True
                    SUM()
                End If
            End If
        End If
        ' When no step set a cursor token, n falls back to the typed character, which may be
        ' empty.
        If n = "" Then
            n = KEY_INPUT
        End If
        ' With CheckBox1 checked, StartThreadSound is called with whatever n holds at this point:
        ' a cursor token, a typed character, or nothing.
        If CheckBox1.Checked Then
            StartThreadSound()
        End If
    End Sub

End Class
