Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handles every key in the grid by editing cell text directly instead of through the grid's
    ''' own editor. One pass runs in stages: map the key to a character, type it into column 1 or
    ''' into columns 3 and 5, apply Backspace, move on Enter or "*", then apply the "/", "." and "+"
    ''' option shortcuts and Delete. Later stages read what earlier ones wrote, so moving a stage
    ''' changes behaviour. The keychange flag set here is the one CHKROW tests before it saves a
    ''' row.
    ''' </summary>
    Private Sub C1FlexGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DG.KeyDown
        'เมื่อ โปรแกรม ไม่พร้อม หรือ บัญชีไม่พร้อม ห้ามใส่ข้อมูลเด็ดขาด
        If Server_STATUS = "IDLE" And program_login_mode <> "SEMI" Then
            MessageBox.Show("ไม่สามารถใส่ข้อมูลได้" & Chr(13) & "โปรแกรม อยู่ระหว่างทำการปิดเครื่อง", "Server Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim I, Y As Integer
        Dim KEY As String
        Dim BB As String
        ' n starts empty for each key. Branches below set it to a short code, and at the end it
        ' falls back to the mapped character in KEY.
        n = ""

        ' Header rows return here before SuppressKeyPress is set, so none of the handling below
        ' applies to them and the key reaches the grid as usual.
        If DG.Item(DG.Row, 1) = UP Or DG.Item(DG.Row, 1) = DOWN Or DG.Item(DG.Row, 1) = TOD Or DG.Item(DG.Row, 1) = GROUP Then
            Exit Sub
        End If

        If (e.KeyData = Keys.Delete) Then
        End If
        ' Every key except the four arrows is suppressed, so the grid never types characters
        ' itself and only the arrows keep their normal movement. Enter and Delete are suppressed
        ' too and are handled further down.
        If e.KeyData = Keys.Left Or e.KeyData = Keys.Right Or e.KeyData = Keys.Up Or e.KeyData = Keys.Down Then
        Else
            e.SuppressKeyPress = True
        End If

        'S Name:='PRESS KEYS 0-9 ************************************************************************************
        KEY = ""
        ' KeyData includes modifiers, so Shift with a digit key matches none of these and leaves
        ' KEY empty. The top-row digits and the number pad map to the same character.
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            KEY = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            KEY = "2"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            KEY = "3"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            KEY = "4"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            KEY = "5"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            KEY = "6"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            KEY = "7"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            KEY = "8"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            KEY = "9"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            KEY = "0"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            KEY = "."
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            KEY = "/"

        ElseIf (e.KeyData = Keys.Subtract) Or (e.KeyData = Keys.OemMinus) Then
            KEY = "-"
            ' A minus sign is kept for the amount and value columns but dropped in column 1.
            If Me.DG.Col = 1 Then
                KEY = ""
            End If
        ElseIf Me.DG.Col = 1 And e.KeyData = Keys.Add Then
            KEY = "/"
        End If
        'S End :===========================================================================================================

        If KEY <> "" Or e.KeyData = Keys.Back Then
            ' Any mapped key or Backspace marks the grid as changed and unsaved, even when a later
            ' check refuses the character.
            keychange = True
            ISSAVE = False
        End If

        ' Typing needs a filled row above. When the number cell of the previous row is empty, the
        ' character is dropped. Backspace, Enter, "*" and Delete are not affected by this.
        If DG.Item(DG.Row - 1, 1) = "" Then
            KEY = ""
        End If

        'S Col-1:='ใส่ตัว เลขบรรทัดใหม่   ************************************************************************************
        If Me.DG.Col = 1 And KEY <> "" Then
            ' Column 1 builds the number. While NEW_KEY is set, the first key replaces the old
            ' content instead of appending to it, and the flag is then cleared.
            If NEW_KEY = True Then
                DG.Item(DG.Row, DG.Col) = ""
            End If
            NEW_KEY = False
            ' "/" may follow a single character only, and not in TOD or GROUP mode or after a ".".
            ' For example "5" becomes "5/", and the digit branch below then refuses any further
            ' digits.
            If KEY = "/" Then
                If DG.Item(DG.Row, DG.Col) = "" Then
                    Exit Sub
                End If
                If MODE = TOD Then
                    Exit Sub
                End If
                If MODE = GROUP Then
                    Exit Sub
                End If
                If DG.Item(DG.Row, DG.Col).ToString.IndexOf((".")) <> -1 Then
                    Exit Sub
                End If
                If CType(DG.Item(DG.Row, DG.Col), String).Length = 1 Then
                    DG.Item(DG.Row, DG.Col) = CType(DG.Item(DG.Row, DG.Col), String) + KEY
                Else
                    Exit Sub
                End If

            ElseIf KEY = "." Then
                ' This column test repeats the enclosing one, so TOD and GROUP always refuse ".".
                ' A dot either starts an empty cell or follows one character, giving "." or "5.".
                If Me.DG.Col = 1 Then
                    If MODE = TOD Then
                        Exit Sub
                    End If
                    If MODE = GROUP Then
                        Exit Sub
                    End If
                End If
                If DG.Item(DG.Row, DG.Col) = "" Then
                    DG.Item(DG.Row, DG.Col) = KEY
                ElseIf CType(DG.Item(DG.Row, DG.Col), String).Length = 1 Then
                    DG.Item(DG.Row, DG.Col) = CType(DG.Item(DG.Row, DG.Col), String) + KEY
                Else
                    Exit Sub
                End If
            Else
                ' Digits append under length limits. A cell holding "." plus another character, or
                ' any "/", is finished: "." can take one digit to become ".3", while "5." and "5/"
                ' take none. Plain numbers grow to 3 characters in every mode, to 5 in TOD and to
                ' 10 in GROUP.
                If DG.Item(DG.Row, DG.Col) = "" Then
                    DG.Item(DG.Row, DG.Col) = KEY
                ElseIf DG.Item(DG.Row, DG.Col).ToString.IndexOf((".")) <> -1 And DG.Item(DG.Row, DG.Col).ToString.Length > 1 Then
                    Exit Sub
                ElseIf DG.Item(DG.Row, DG.Col).ToString.IndexOf(("/")) <> -1 Then
                    Exit Sub
                ElseIf CType(DG.Item(DG.Row, DG.Col), String).Length < 3 Then
                    If CType(CType(DG.Item(DG.Row, DG.Col), String)(0), String) = "." And CType(DG.Item(DG.Row, DG.Col), String).Length = 2 Then
                        Exit Sub
                    Else
                        DG.Item(DG.Row, DG.Col) = CType(DG.Item(DG.Row, DG.Col), String) + KEY
                    End If
                ElseIf CType(DG.Item(DG.Row, DG.Col), String).Length < 10 And MODE = GROUP Then
                    If CType(CType(DG.Item(DG.Row, DG.Col), String)(0), String) = "." Or CType(CType(DG.Item(DG.Row, DG.Col), String)(0), String) = "/" Then
                        Exit Sub
                    Else
                        DG.Item(DG.Row, DG.Col) = CType(DG.Item(DG.Row, DG.Col), String) + KEY
                    End If
                ElseIf CType(DG.Item(DG.Row, DG.Col), String).Length < 5 And MODE = TOD Then
                    If CType(CType(DG.Item(DG.Row, DG.Col), String)(0), String) = "." Or CType(CType(DG.Item(DG.Row, DG.Col), String)(0), String) = "/" Then
                        Exit Sub
                    Else
                        DG.Item(DG.Row, DG.Col) = CType(DG.Item(DG.Row, DG.Col), String) + KEY
                    End If
                End If
            End If
        End If
        'S end:=============================================================================================================

        'S Col-3:=-----------------------------------------------------------------------------------------
        If (DG.Col = 3 Or DG.Col = 5) And KEY <> "" And KEY <> "." Then
            ' Columns 3 and 5 hold the amount and the option value. They take digits, "-" and "/",
            ' and leave "." for the option shortcut below. NEW_KEY again makes the first key
            ' replace the old content.
            If NEW_KEY = True Then
                DG.Item(DG.Row, DG.Col) = ""
            End If
            ' "-" is allowed only as the whole content of an empty cell. CHKROW later turns a lone
            ' "-" into 0.
            If KEY = "-" Then
                If CType(DG.Item(DG.Row, DG.Col), String).IndexOf("-") <> -1 Then
                    Exit Sub
                End If
                If CType(DG.Item(DG.Row, DG.Col), String).Length <> 0 Then
                    Exit Sub
                End If
            End If
            ' "/" writes nothing into the cell and is acted on by the option block below. A cell
            ' holding "0" is replaced by the next character, so "0" then "7" gives "7", not "07".
            If KEY = "/" Then
            ElseIf CType(DG.Item(DG.Row, DG.Col), String) = "0" Then
                DG.Item(DG.Row, DG.Col) = KEY
            Else
                ' Values stop at 8 characters, and a cell of length 8 ignores further keys.
                If CType(DG.Item(DG.Row, DG.Col), String).Length > 7 Then
                    Exit Sub
                End If
                DG.Item(DG.Row, DG.Col) = CType(DG.Item(DG.Row, DG.Col), String) + KEY
            End If
            NEW_KEY = False
        End If
        'S end:============================================================================================================================


        If e.KeyData = Keys.Back Then
            ' Backspace drops the last character by copying all the characters but the last one,
            ' so "123" becomes "12" and a one-character cell becomes empty. It works in any column
            ' and leaves an empty cell alone.
            If CType(DG.Item(DG.Row, DG.Col), String) = "" Then
                Exit Sub
            End If
            If CType(DG.Item(DG.Row, DG.Col), String) <> "" Then
                BB = ""
                For Y = 0 To CType(DG.Item(DG.Row, DG.Col), String).Length - 2
                    BB = BB + CType(DG.Item(DG.Row, DG.Col), String)(Y)
                Next
                DG.Item(DG.Row, DG.Col) = BB
            End If
            NEW_KEY = False
        End If

        'S Col-5:='กด ENTER หรือ * **************************************************************************
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then
            ' Enter, the keypad "*" and Shift+8 all confirm the cell. COL5_CHK runs first on the
            ' current cell, and everything after it reads the values it leaves.
            COL5_CHK(CInt(DG.Row), DG.Col)
            ' Enter on a row without a number stops here. "*" goes on and may add rows below.
            If e.KeyData = Keys.Enter Then
                If CStr(DG.Item(DG.Row, 1)) = "" Then
                    Exit Sub
                End If
            End If

            ' A row without a number cannot keep an amount, option or value.
            If CStr(DG.Item(DG.Row, 1)) = "" Then
                DG.Item(DG.Row, 2) = ""
                DG.Item(DG.Row, 3) = ""
                DG.Item(DG.Row, 4) = ""
                DG.Item(DG.Row, 5) = ""
            End If
            If CStr(DG.Item(DG.Row, 3)) = "" And CStr(DG.Item(DG.Row, 1)) <> "" Then DG.Item(DG.Row, 3) = ""
            ' A value needs an option. It is cleared when there is no option, and it is set to "0"
            ' when an option was given no value.
            If CStr(DG.Item(DG.Row, 4)) = "" Then DG.Item(DG.Row, 5) = ""

            If CStr(DG.Item(DG.Row, 4)) <> "" And CStr(DG.Item(DG.Row, 5)) = "" Then DG.Item(DG.Row, 5) = "0"

            ' Leaving column 1. Trial accounts are stopped with a message once the total reaches
            ' 50000 or the grid has more than 20 rows, and the cursor stays where it is.
            If DG.Col = 1 Then
                If ISTrial = True Then
                    If CDec(Me.LTOTAL.Text) >= 50000 Then
                        MessageBox.Show("จำนวนงวดที่แสดง เกิน 5 หมื่น เมื่อไม่ได้จ่ายเงิน" & vbCrLf & vbCrLf & "ค่านี้ จะต้องอยู่ระหว่าง: 1~50000")
                        Exit Sub
                    End If
                    If DG.Rows.Count > 20 Then
                        MessageBox.Show("จำนวนงวดที่แสดง เกิน 20 สำหรับ บัญชีทดลอง" & vbCrLf & vbCrLf & "ค่านี้ ต้องอยู่ระหว่าง: 1~20")
                        Exit Sub
                    End If
                End If
                DG.Item(DG.Row, 2) = ""
                If e.KeyData = Keys.Enter Then
                    n = "Y "
                End If
                ' "*" from column 1 gives the row an amount of "0" straight away. Enter leaves the
                ' amount empty for column 3.
                If CStr(DG.Item(DG.Row, 3)) = "" And (e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8)) And DG.Item(DG.Row, 1) <> "" Then DG.Item(DG.Row, 3) = "0"
                If DG.Item(DG.Row, 1) = "" Then DG.Item(DG.Row, 2) = ""
                ' LAST_NUM and LAST_MM remember the number and the mode label of the row being
                ' entered.
                LAST_NUM = DG.Item(DG.Row, 1)
                LAST_MM = Label1.Text
                Me.DG.Select(Me.DG.Row, 3)
            ElseIf DG.Col = 2 Then
                Me.DG.Select(Me.DG.Row, 3)
            ElseIf DG.Col = 3 Then
                ' Leaving the amount column. An empty amount is copied from the row finished last
                ' (LAST_P1, LAST_MODE, LAST_P2). When that row used "M+", which is set only on
                ' 3-digit numbers, a shorter number copies just the amount and gets no option.
                ' keychange is set so the copied values are saved.
                If CType(DG.Item(DG.Row, 3), String) = "" Then
                    If CType(DG.Item(DG.Row, 1), String).Length < 3 And LAST_MODE = "M+" Then
                        DG.Item(DG.Row, 3) = LAST_P1
                        DG.Item(DG.Row, 4) = ""
                        DG.Item(DG.Row, 5) = ""
                        keychange = True
                    Else
                        DG.Item(DG.Row, 3) = LAST_P1
                        DG.Item(DG.Row, 4) = LAST_MODE
                        DG.Item(DG.Row, 5) = LAST_P2
                        keychange = True
                    End If
                End If
                ' With nothing to copy, the amount defaults to "0".
                If CStr(DG.Item(DG.Row, 3)) = "" Then DG.Item(DG.Row, 3) = "0"
                ' Unless ISbuSy is set, the amount is checked against the mode shown in Label1 and
                ' the length of the number. One character calls chk_runup or chk_rundown, and 2 or
                ' 3 characters call that mode's 2- or 3-digit check. TOD has no 1-character check.
                ' GROUP calls chk_group only when ART_GROUP is nonzero and the number is no longer
                ' than it. Length counts characters, so "5/" and "5." count as 2, and other
                ' lengths get no check.
                If ISbuSy = False Then
                    Try
                        ' An empty number ends the handler here, before the cursor moves.
                        If CStr(DG.Item(DG.Row, 1)).Length = 0 Then Exit Sub
                    Catch ex As Exception
                        Exit Sub
                    End Try

                    If Label1.Text = UP Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then

                            chk_runup(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then

                            chk_2up(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then

                            chk_3up(DG.Item(DG.Row, 3))
                        End If
                    ElseIf Label1.Text = DOWN Then

                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then

                            chk_rundown(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then

                            chk_2down(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then

                            chk_3down(DG.Item(DG.Row, 3))
                        End If
                    ElseIf Label1.Text = TOD Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then

                            chk_2tod(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then

                            chk_3tod(DG.Item(DG.Row, 3))
                        End If
                    ElseIf Label1.Text = GROUP Then
                        If ART_GROUP <> 0 Then
                            If CStr(DG.Item(DG.Row, 1)).Length <= ART_GROUP Then  '4 หลัก
                                chk_group()
                            End If
                        End If
                    End If
                End If
                ' When the next row already has a number and the cursor is in the amount or value
                ' column, the cursor moves down in the same column. Otherwise a blank row is
                ' appended at the end, with one retry if adding fails, and the cursor goes to
                ' column 1 of the next row.
                If CType(DG.Item(CInt(DG.Row + 1), 1), String) <> "" And (DG.Col = 3 Or DG.Col >= 5) Then
                    DG.Select(CInt(DG.Row + 1), DG.Col)
                Else
                    Try
                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try
                    DG.Select(CInt(DG.Row + 1), 1)
                End If
                ' Both branches move exactly one row down, so Row - 1 is the row just finished.
                ' Its amount, option, value and number become the defaults copied by the
                ' empty-amount branch above.
                LAST_P1 = DG.Item(CInt(DG.Row - 1), 3)
                LAST_MODE = DG.Item(CInt(DG.Row - 1), 4)
                LAST_P2 = DG.Item(CInt(DG.Row - 1), 5)
                LAST_NUM = DG.Item(CInt(DG.Row - 1), 1)
            ElseIf DG.Col = 4 Then
                ' From the option column the cursor only moves on to the value column.
                DG.Select(DG.Row, 5)
            ElseIf DG.Col = 5 Then
                ' Unless ISbuSy is set, the value is checked by option and mode. With "M-" in UP,
                ' 2 digits use chk_2down and 3 digits use chk_3tod. With "แม่+" in UP, 2 or 3
                ' digits use chk_2up or chk_3up. With "แม่+" in DOWN, only 2-digit numbers use
                ' chk_2down. Every other case has no check.
                If ISbuSy = False Then
                    If DG.Item(DG.Row, 4) <> "" Then
                        If DG.Item(DG.Row, 4) = "M-" Then
                            If Label1.Text = UP Then
                                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                                    chk_2down(DG.Item(DG.Row, 5))
                                ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                                    chk_3tod(DG.Item(DG.Row, 5))
                                End If

                            ElseIf Label1.Text = DOWN Then

                            ElseIf Label1.Text = TOD Then

                            End If
                        ElseIf DG.Item(DG.Row, 4) = "แม่+" Then
                            If Label1.Text = UP Then
                                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                                    chk_2up(DG.Item(DG.Row, 5))
                                ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                                    chk_3up(DG.Item(DG.Row, 5))
                                End If
                            ElseIf Label1.Text = DOWN Then
                                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                                    chk_2down(DG.Item(DG.Row, 5))
                                End If
                            ElseIf Label1.Text = TOD Then
                            End If

                        End If

                    End If

                End If
                ' AndAlso keeps the next-row read from running on the last row, where no next row
                ' exists.
                If DG.Row + 1 < DG.Rows.Count AndAlso CType(DG.Item(DG.Row + 1, 1), String) <> "" And (DG.Col = 3 Or DG.Col >= 5) Then
                    DG.Select(CInt(DG.Row + 1), DG.Col)
                Else
                    Try
                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try
                    DG.Select(CInt(DG.Row + 1), 1)
                End If

                LAST_P1 = DG.Item(CInt(DG.Row - 1), 3)
                LAST_MODE = DG.Item(CInt(DG.Row - 1), 4)
                LAST_P2 = DG.Item(CInt(DG.Row - 1), 5)
                LAST_NUM = DG.Item(CInt(DG.Row - 1), 1)
                LAST_MM = Label1.Text
                Try
                Catch ex As Exception
                    DG.AddItem("")
                End Try
            End If

            ' In GROUP mode ShowLoadAlert runs after every confirm that gets this far, whichever
            ' column it came from.
            If MODE = GROUP Then
                ShowLoadAlert()
            End If
        End If  'end col 5 ===========================================================================================

        ' After the confirm block, "*" appends another blank row at the end unless the row above
        ' the cursor is a mode header, then calls searchLastMode. n is then set by MODE: "Y" for
        ' UP, "-" for DOWN, "0" for TOD and "N" for GROUP, replacing any earlier value.
        If e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then
            If DG.Item(DG.Row - 1, 1) = UP Or DG.Item(DG.Row - 1, 1) = TOD Or DG.Item(DG.Row - 1, 1) = DOWN Or DG.Item(DG.Row - 1, 1) = GROUP Then
            Else
                DG.AddItem("")
            End If
            searchLastMode()
            If MODE = UP Then n = "Y"
            If MODE = DOWN Then n = "-"
            If MODE = TOD Then n = "0"
            If MODE = GROUP Then n = "N"
        End If

        'บวกแม่ +- ==============================================================================
        If KEY = "/" Then
            ' "/" in UP mode adds the "M+" option. In the amount column of a 3-digit number, it
            ' sets "M+" with value 0 and moves to the value column.
            If Me.DG.Col = 3 And MODE = UP Then   ' จำนวน
                If CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                    DG.Item(DG.Row, 4) = "M+"
                    DG.Item(DG.Row, 5) = 0
                    DG.Select(Me.DG.Row, 5)
                    n = "-"
                End If
            End If
            ' In the value column, "/" inserts a copy of the row directly below it, with amount
            ' "0", option "M+" and the same value, then moves there, so several values can be
            ' stacked. For example "123 | 10 | M+ | 5" gains "123 | 0 | M+ | 5" below it. A value
            ' of "0" inserts nothing.
            If Me.DG.Col = 5 And MODE = UP Then   ' จำนวน
                If CType(DG.Item(DG.Row, 5), String) <> "0" Then
                    DG.Rows.Insert(DG.Row + 1)
                    DG.Item(DG.Row + 1, 1) = DG.Item(DG.Row, 1)
                    DG.Item(DG.Row + 1, 2) = DG.Item(DG.Row, 2)
                    DG.Item(DG.Row + 1, 3) = "0"
                    DG.Item(DG.Row + 1, 4) = "M+"
                    DG.Item(DG.Row + 1, 5) = DG.Item(DG.Row, 5)
                    DG.Select(DG.Row + 1, 5)
                    n = "-"
                    keychange = True
                End If

            End If
        End If

        ' "." on a numbered row first runs the same amount checks as Enter, which follow Label1.
        ' Then, in UP mode, a 2- or 3-digit number gets the "แม่+" option with value 0, the cursor
        ' moves to the value column and n becomes "-0".
        If KEY = "." Then
            If CStr(DG.Item(DG.Row, 1)) = "" Then
                Exit Sub
            End If
            If Me.DG.Col = 3 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_runup(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2up(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3up(DG.Item(DG.Row, 3))
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_rundown(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2down(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3down(DG.Item(DG.Row, 3))
                        End If
                    ElseIf Label1.Text = TOD Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2tod(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3tod(DG.Item(DG.Row, 3))
                        End If
                    End If
                End If
                If Me.DG.Col = 3 And MODE = UP Then   ' จำนวน
                    If CStr(DG.Item(DG.Row, 1)).Length = 3 Or CStr(DG.Item(DG.Row, 1)).Length = 2 Then

                        DG.Item(DG.Row, 4) = "แม่+"
                        DG.Item(DG.Row, 5) = 0
                        DG.Select(Me.DG.Row, 5)
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            DG.Item(DG.Row, 4) = "แม่+"
                            n = "-0"
                        Else
                            n = "-0"
                        End If
                    End If
                End If

            End If

            ' In DOWN mode a 2- or 3-digit number in the amount column gets the same "แม่+"
            ' option, with n set to "+".
            If Me.DG.Col = 3 And MODE = DOWN Then   ' จำนวน
                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then

                    DG.Item(DG.Row, 4) = "แม่+"
                    DG.Item(DG.Row, 5) = 0
                    DG.Select(Me.DG.Row, 5)
                    n = "+"
                End If
                If CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                    DG.Item(DG.Row, 4) = "แม่+"
                    DG.Item(DG.Row, 5) = 0
                    DG.Select(Me.DG.Row, 5)
                    n = "+"
                End If
            End If

            ' In the value column of a 2- or 3-digit UP row, "." stacks a copy row with "แม่+",
            ' the way "/" stacks one with "M+". The row is marked changed even when the value is
            ' "0" and nothing is inserted.
            If Me.DG.Col = 5 And MODE = UP Then   ' จำนวน
                If CStr(DG.Item(DG.Row, 1)).Length = 2 Or CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                    If CStr(DG.Item(DG.Row, 5)) <> "0" Then
                        DG.Rows.Insert(DG.Row + 1)
                        DG.Item(DG.Row + 1, 1) = DG.Item(DG.Row, 1)
                        DG.Item(DG.Row + 1, 2) = DG.Item(DG.Row, 2)
                        DG.Item(DG.Row + 1, 3) = "0"
                        DG.Item(DG.Row + 1, 4) = "แม่+"
                        DG.Item(DG.Row + 1, 5) = DG.Item(DG.Row, 5)
                        DG.Select(DG.Row + 1, 5)
                    End If

                    If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                        n = "-0"
                    Else
                        n = "-0"
                    End If
                    keychange = True
                End If

            End If
        End If   'END COL "." ==============================================================

        ' This is the keypad "+" or Shift with the "=" key. In column 1 the keypad key was already
        ' turned into "/" above, and here it either returns early or does nothing.
        If e.KeyData = Keys.Add Or e.KeyData = (Keys.Shift Or Keys.Oemplus) Then '====================================================================================
            If CStr(DG.Item(DG.Row, 1)) = "" Then
                Exit Sub
            End If
            If Me.DG.Col = 3 Then
                If ISbuSy = False Then
                    If Label1.Text = UP Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_runup(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2up(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3up(DG.Item(DG.Row, 3))
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 1 Then
                            chk_rundown(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2down(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3down(DG.Item(DG.Row, 3))
                        End If
                    ElseIf Label1.Text = TOD Then
                        If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                            chk_2tod(DG.Item(DG.Row, 3))
                        ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                            chk_3tod(DG.Item(DG.Row, 3))
                        End If
                    End If
                End If
            End If
            ' In UP mode "+" sets "M-" on numbers of 2 or more characters that contain no "." or
            ' "/". 2-digit numbers are then switched to "แม่+", so "M-" stays only on 3-digit and
            ' longer numbers.
            If Me.DG.Col = 3 And MODE = UP Then   ' จำนวน
                If CType(DG.Item(DG.Row, 1), String).Length > 1 And CType(DG.Item(DG.Row, 1), String).IndexOf(".") = -1 And CType(DG.Item(DG.Row, 1), String).IndexOf("/") = -1 Then
                    DG.Item(DG.Row, 4) = "M-"
                    DG.Item(DG.Row, 5) = 0
                    DG.Select(Me.DG.Row, 5)

                    If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                        DG.Item(DG.Row, 4) = "แม่+"
                        n = "+"
                    ElseIf CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                        n = "+"
                    End If
                End If
            End If
            ' In DOWN mode "+" behaves like "." and gives 2- and 3-digit numbers "แม่+" with value
            ' 0.
            If Me.DG.Col = 3 And MODE = DOWN Then   ' จำนวน
                If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                    DG.Item(DG.Row, 4) = "แม่+"
                    DG.Item(DG.Row, 5) = 0
                    DG.Select(Me.DG.Row, 5)
                    n = "+"
                End If
                If CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                    DG.Item(DG.Row, 4) = "แม่+"
                    DG.Item(DG.Row, 5) = 0
                    DG.Select(Me.DG.Row, 5)
                    n = "+"
                End If
            End If

            ' In the value column of a 2- or 3-digit UP row, "+" stacks a copy row with option
            ' "M-", whatever option the current row holds, unless the value is "0".
            If Me.DG.Col = 5 And MODE = UP Then   ' จำนวน
                If CStr(DG.Item(DG.Row, 1)).Length = 2 Or CStr(DG.Item(DG.Row, 1)).Length = 3 Then
                    If CStr(DG.Item(DG.Row, 5)) <> "0" Then
                        DG.Rows.Insert(DG.Row + 1)

                        DG.Item(DG.Row + 1, 1) = DG.Item(DG.Row, 1)
                        DG.Item(DG.Row + 1, 2) = DG.Item(DG.Row, 2)
                        DG.Item(DG.Row + 1, 3) = "0"
                        DG.Item(DG.Row + 1, 4) = "M-"
                        DG.Item(DG.Row + 1, 5) = DG.Item(DG.Row, 5)
                        DG.Select(DG.Row + 1, 5)
                    End If

                    If CStr(DG.Item(DG.Row, 1)).Length = 2 Then
                        n = "+"
                    Else
                        n = "+"
                    End If
                    keychange = True
                End If
            End If

        End If

        ' Delete in column 1 removes a saved row. It is deleted from doc_list by the docnum in
        ' column 6 together with com_use, its entries in the local DataInDBsemi cache are deleted
        ' and accepted, the grid row is removed and SUM is called. Header rows and rows with an
        ' empty column 6 are left alone.
        If e.KeyData = Keys.Delete Then
            '*** ลบ รายการย่อย DELETE SUB-ARTICAL ***************************************************************
            If DG.Col = 1 Then
                If DG.Item(DG.Row, 6) <> "" And DG.Item(DG.Row, DG.Col) <> UP And DG.Item(DG.Row, DG.Col) <> DOWN And DG.Item(DG.Row, DG.Col) <> TOD And DG.Item(DG.Row, DG.Col) <> GROUP Then
                    '*** ลบในตาราง DOC_LIST ****************************************************************************
                    Call connect(" DELETE FROM doc_list WHERE docnum=" & Me.DG.Item(Me.DG.Row, 6) & " and comno='" & SqlValue(Me.com_use.Text) & "'")
                    '*** ลบ ย่อย ****************************************************************************
                    Dim CF1() As DataRow = data_local.DataInDBsemi.Select("docnum=" & Me.DG.Item(Me.DG.Row, 6))
                    If Not CF1 Is Nothing AndAlso CF1.Length > 0 Then
                        For I = 0 To CF1.Length - 1
                            CF1(I).Delete()
                        Next
                        data_local.DataInDBsemi.AcceptChanges()
                    End If
                    '*** DELETE  ROW ****************************************************************************
                    Me.DG.RemoveItem(Me.DG.Row)
                    keychange = True
                    Me.SUM()
                End If
            End If
        End If


        ' When no branch set a code, n becomes the mapped character, or stays empty when the key
        ' mapped to nothing.
        If n = "" Then
            n = KEY
        End If

        ' With CheckBox1 ticked, StartThreadSound is called on every key that reaches this point.
        If CheckBox1.Checked = True Then
            StartThreadSound()

        End If

    End Sub

End Class
