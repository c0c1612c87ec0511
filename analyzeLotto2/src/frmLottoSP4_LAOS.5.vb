' Handles keystrokes in the entry grid DG. Digit, period, minus, plus, star, Enter, Backspace and
' Delete keys become edits of a row: a 4-character number in column 1, amounts in columns 3 and 5,
' and a mode text in column 4. The grid's own key press is suppressed, so cell text is built
' character by character here. Enter or star commits a cell, moves through columns 1, 3 and 5, and
' appends rows. Form-level state (NEW_KEY, keychange, ISSAVE, MODE, n and the LAST_* carry-over
' values) links one keystroke to the next and to other form members.
Imports System.Data
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms
Imports ADODB
Imports System.Drawing.Printing
Imports System.ServiceProcess
Imports System.Management

Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub C1FlexGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DG.KeyDown
        ' All editing is blocked while the server status is "OFF", unless the login mode is TRAIL.
        If Server_STATUS = "OFF" And program_login_mode <> "TRAIL" Then
            MessageBox.Show("ไม่พบข้อมูลบน Server ไม่สามารถบันทึกได้", "พบข้อผิดพลาด", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' n is cleared on each keystroke. It is later filled either with a word for Enter or star,
        ' or with the typed character.
        n = ""
        ' Rows whose column 1 holds one of the UP, DOWN, TOD or GROUP markers act as header rows
        ' and cannot be edited.
        If DG(DG.Row, 1) = UP Or DG(DG.Row, 1) = DOWN Or DG(DG.Row, 1) = TOD Or DG(DG.Row, 1) = GROUP Then
            Exit Sub
        End If
        If e.KeyData = Keys.Delete Then
        End If

        ' Arrow keys pass through to the grid for navigation. Every other key is suppressed, so
        ' the grid editor never changes the cell and this handler writes the text itself.
        If e.KeyData = Keys.Left Or e.KeyData = Keys.Right Or e.KeyData = Keys.Up Or e.KeyData = Keys.Down Then
        Else
            e.SuppressKeyPress = True
        End If
        ' A sheet number and a person code must both be set before anything is entered. Focus is
        ' sent back to TextBoxX1.
        If แผ่นที่ = "" Or รหัสบุคคล = "" Then
            MessageBox.Show("กรุณาใส่เลขที่โพย หรือเลือกพนักงานก่อน")
            TextBoxX1.Focus()
            e.SuppressKeyPress = True
            Exit Sub
        End If

        Dim key As String = ""
        Dim Setval As String = ""
        ' Main-row digits and numpad digits map to the same character. Period maps to "/", and
        ' minus maps to "-" except in column 1.
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            key = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            key = "2"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            key = "3"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            key = "4"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            key = "5"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            key = "6"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            key = "7"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            key = "8"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            key = "9"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            key = "0"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            key = "/"
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
        ElseIf e.KeyData = Keys.Subtract Or e.KeyData = Keys.OemMinus Then
            key = "-"
            If DG.Col = 1 Then
                key = ""
            End If
        End If
        ' lastkey and COUNT_KEY record activity for every key, including arrow keys.
        lastkey = Date.Now()
        COUNT_KEY = COUNT_KEY + 1
        ' Only a mapped character or Backspace marks the grid as changed and unsaved.
        If key <> "" Or e.KeyData = Keys.Back Then
            keychange = True
            ISSAVE = False
        End If

        ' If the row above has an empty column 1, the typed character is dropped. A new entry can
        ' follow only a filled row or a header row.
        If DG(DG.Row - 1, 1) = "" Then
            key = ""
        End If

        If DG.Col = 1 And key <> "" Then
            ' When NEW_KEY is set, the next character replaces the cell instead of being appended.
            ' The flag is cleared after that first character.
            If NEW_KEY Then
                DG(DG.Row, DG.Col) = ""
            End If
            NEW_KEY = False
            If key = "=" Then
                If DG(DG.Row, DG.Col) = "" Then
                    Exit Sub
                End If


                If MODE = TOD Or MODE = GROUP Then
                    Exit Sub
                End If

                If DG(DG.Row, DG.Col).ToString.IndexOf("/") <> -1 Then
                    Exit Sub
                End If

                If DG(DG.Row, DG.Col).ToString.Length = 1 Then
                    DG(DG.Row, DG.Col) = DG(DG.Row, DG.Col) & key
                Else
                    Exit Sub
                End If

            ElseIf key = "/" Then
                ' In column 1, "/" is added only while the text is shorter than 4 characters, e.g.
                ' "12" becomes "12/".
                If DG(DG.Row, DG.Col) = "" Then
                    DG(DG.Row, DG.Col) = key
                ElseIf DG(DG.Row, DG.Col).ToString.Length < 4 Then
                    DG(DG.Row, DG.Col) = DG(DG.Row, DG.Col) & key
                Else
                    Exit Sub
                End If
            Else

                ' Digits append to column 1 in UP, DOWN or TOD mode while it has fewer than 4
                ' characters, e.g. "123" plus "4" gives "1234", and a fifth digit matches no
                ' branch. Once the text holds "/" with another character, or holds "=", digits are
                ' ignored.
                If DG(DG.Row, DG.Col) = "" Then
                    DG(DG.Row, DG.Col) = key
                ElseIf DG(DG.Row, DG.Col).ToString.IndexOf("/") <> -1 And DG(DG.Row, DG.Col).ToString.Length > 1 Then
                    Exit Sub
                ElseIf DG(DG.Row, DG.Col).ToString.IndexOf("=") <> -1 Then
                    Exit Sub
                ElseIf DG(DG.Row, DG.Col).ToString.Length < 4 And (MODE = UP Or MODE = DOWN Or MODE = TOD) Then
                    DG(DG.Row, DG.Col) = DG(DG.Row, DG.Col) & key
                End If
            End If

        End If
        ' Columns 3 and 5 hold amounts and follow their own rules for typed characters.
        If (DG.Col = 3 Or DG.Col = 5) And key <> "" Then
            If NEW_KEY Then
                DG(DG.Row, DG.Col) = ""
            End If
            If key = "-" Then
                ' A "-" goes in only as the first character of an empty amount cell. It then falls
                ' through to the append branch below.
                If CStr(DG(DG.Row, DG.Col)).IndexOf("-") = -1 Then

                Else
                    Exit Sub
                End If
                If CStr(DG(DG.Row, DG.Col)).Length <> 0 Then
                    Exit Sub
                End If

            End If
            If key = "=" Then
            ElseIf key = "/" And MODE = UP Then

                ' In UP mode, "/" in an amount cell appends "18" and sets Setval, so the period
                ' handling further down is skipped. "0" and "" both become "18", and "5" becomes
                ' "518". Text longer than 7 characters is left as it is.
                If DG(DG.Row, DG.Col) = "0" Then
                    DG(DG.Row, DG.Col) = "18"
                    Setval = "/"
                    key = ""
                Else
                    If CStr(DG(DG.Row, DG.Col)).Length > 7 Then
                        Exit Sub
                    ElseIf CStr(DG(DG.Row, DG.Col)).IndexOf("/") = -1 Then
                        If DG(DG.Row, DG.Col) = "" Then
                            DG(DG.Row, DG.Col) = "18"
                        Else
                            DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & "18"
                        End If
                    End If
                    Setval = "/"
                    key = ""
                End If

            Else
                ' Outside UP mode, "/" is ignored in amount cells.
                If key = "/" And MODE <> UP Then
                    GoTo ENDNEWKEY
                End If
                ' A lone "0" is replaced by the digit, so no leading zero is kept. Other text
                ' grows to at most 8 characters and stops growing once it contains "/".
                If DG(DG.Row, DG.Col) = "0" Then
                    DG(DG.Row, DG.Col) = key
                Else
                    If CStr(DG(DG.Row, DG.Col)).Length > 7 Then
                        Exit Sub
                    End If
                    If CStr(DG(DG.Row, DG.Col)).IndexOf("/") = -1 Then
                        DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & key
                    End If
                End If
            End If
ENDNEWKEY:
            NEW_KEY = False
        End If

        ' Backspace rebuilds the cell text without its last character. On an empty cell it does
        ' nothing and exits.
        If e.KeyData = Keys.Back Then
            If DG(DG.Row, DG.Col) = "" Then
                Exit Sub
            End If
            If DG(DG.Row, DG.Col) <> "" Then
                Dim t As String = ""
                For i As Integer = 0 To CStr(DG(DG.Row, DG.Col)).Length - 2
                    t = t & CStr(DG(DG.Row, DG.Col))(i)
                Next

                DG(DG.Row, DG.Col) = t
            End If
            NEW_KEY = False

        End If

        ' Enter, numpad star and Shift+8 all commit the current cell. COL5_CHK runs first on the
        ' current row and column.
        If e.KeyData = Keys.Return Or e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then
            COL5_CHK(DG.Row, DG.Col)

            If e.KeyData = Keys.Return Then
                ' With CheckBox2 ticked, Enter on an empty number fills it from LAST_NUMBER. Enter
                ' then goes on only when column 1 has exactly 4 characters.
                If CheckBox2.Checked = True Then
                    If DG(DG.Row, 1) = "" Then
                        DG(DG.Row, 1) = LAST_NUMBER
                    End If
                End If
                If DG(DG.Row, 1) = "" Then
                    Exit Sub
                End If
                If CStr(DG(DG.Row, 1)).Length <> 4 Then
                    Exit Sub
                End If
            End If

            ' L_live shows a live summary of the row being committed.
            L_live.Text = CStr(DG(DG.Row, 1)) & "คู่  " & DG(DG.Row, 3) & DG(DG.Row, 4) & DG(DG.Row, 5)


            If DG(DG.Row, 1) = "" Then
                DG(DG.Row, 2) = ""
                DG(DG.Row, 3) = ""
                DG(DG.Row, 4) = ""
                DG(DG.Row, 5) = ""
            End If
            If DG(DG.Row, 3) = "" And DG(DG.Row, 1) <> "" Then
                DG(DG.Row, 3) = ""
            End If

            ' Column 5 is cleared when column 4 is empty and defaults to "0" when column 4 is
            ' filled, so the two stay consistent.
            If DG(DG.Row, 4) = "" Then
                DG(DG.Row, 5) = ""
            End If
            If DG(DG.Row, 4) <> "" And DG(DG.Row, 5) = "" Then
                DG(DG.Row, 5) = "0"
            End If

            If DG.Col = 1 Then
                If ISTrial = True Then
                    ' On a trial sheet, new numbers are refused once LTOTAL reaches 1000.
                    If CDec(LTOTAL.Text) >= 1000 Then
                        MessageBox.Show("ใบทดลองระบบเลขไม่เกิน 1000")
                        Exit Sub
                    End If
                End If

                DG(DG.Row, 2) = "คู่  "
                Dim flag As Boolean = False

                If e.KeyData = Keys.Return Then
                    n = "มอบหมาย"


                    ' When ButtonSet1Only shows the given caption, Enter on a number with no
                    ' amount fills amount "1" and sets flag. Further down, flag sends a second
                    ' Enter so the row commits straight through column 3.
                    If ButtonSet1Only.Text = "เลข+ชุด" Then
                        If DG(DG.Row, 3) = "" Then
                            DG(DG.Row, 3) = "1"
                            flag = True
                        End If

                    End If

                End If


                ' Star on a number with no amount sets the amount to "0" instead.
                If DG(DG.Row, 3) = "" And (e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8)) And DG(DG.Row, 1) <> "" Then
                    DG(DG.Row, 3) = "0"
                End If
                If DG(DG.Row, 1) = "" Then
                    DG(DG.Row, 2) = ""
                End If

                'หาค่าตัวสุดท้าย
                LAST_NUM = DG(DG.Row, 1)
                ' LAST_NUM and LAST_MM keep the last number and the Label1 text for use on later
                ' rows.
                LAST_MM = Label1.Text

                DG.Select(DG.Row, 3)
                If flag = True Then
                    keychange = True
                    ' SendKeys feeds Enter back into this handler while column 3 is selected. That
                    ' pass fills the amount and moves on to the next row.
                    SendKeys.Send("{ENTER}")
                End If

            ElseIf DG.Col = 2 Then


                DG.Select(DG.Row, 3)

            ElseIf DG.Col = 3 Then
                ' Enter on an empty amount copies the carry-over values LAST_P1, LAST_MODE and
                ' LAST_P2. If the number is shorter than 3 characters and the last mode is the
                ' given text, only the first amount is copied and columns 4 and 5 are cleared.
                If DG(DG.Row, 3) = "" Then
                    If CStr(DG(DG.Row, 1)).Length < 3 And LAST_MODE = "เรียงตัว" Then
                        DG(DG.Row, 3) = LAST_P1
                        DG(DG.Row, 4) = ""
                        DG(DG.Row, 5) = ""
                        keychange = True
                    Else
                        DG(DG.Row, 3) = LAST_P1
                        DG(DG.Row, 4) = LAST_MODE
                        DG(DG.Row, 5) = LAST_P2
                        keychange = True
                    End If


                End If

                If DG(DG.Row, 3) = "" Then
                    DG(DG.Row, 3) = "0"
                End If

                ' If the next row already has a number, the cursor moves down in the same column.
                ' Otherwise a blank row is appended and the cursor goes to its column 1. AddItem
                ' is tried a second time if it throws.
                If DG(DG.Row + 1, 1) <> "" And (DG.Col = 3 Or DG.Col >= 5) Then
                    DG.Select(DG.Row + 1, DG.Col)
                Else
                    Try
                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try

                    DG.Select(DG.Row + 1, 1)
                End If
                ' After the move, row DG.Row - 1 is the row just committed, so its values become
                ' the carry-over for the next empty amount.
                LAST_P1 = DG(DG.Row - 1, 3)
                LAST_MODE = DG(DG.Row - 1, 4)
                LAST_P2 = DG(DG.Row - 1, 5)
                LAST_NUM = DG(DG.Row - 1, 1)

            ElseIf DG.Col = 4 Then

                DG.Select(DG.Row, 5)
            ElseIf DG.Col = 5 Then


                ' Column 5 commits the same way as column 3 and also records the Label1 text.
                If DG(DG.Row + 1, 1) <> "" And (DG.Col = 3 Or DG.Col >= 5) Then
                    DG.Select(DG.Row + 1, DG.Col)
                Else
                    Try

                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try

                    DG.Select(DG.Row + 1, 1)
                End If
                LAST_P1 = DG(DG.Row - 1, 3)
                LAST_MODE = DG(DG.Row - 1, 4)
                LAST_P2 = DG(DG.Row - 1, 5)
                LAST_NUM = DG(DG.Row - 1, 1)
                LAST_MM = Label1.Text
                Try

                Catch ex As Exception
                    DG.AddItem("")
                End Try

            End If

            ' In GROUP mode, ShowLoadAlert runs after each commit.
            If MODE = GROUP Then
                ShowLoadAlert()
            End If
        End If

        ' Star also appends a row unless the row above is a header row. It then calls
        ' searchLastMode, and n gets the same word in all four modes.
        If e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then
            'ถ้าให้เลขอัตโนมัติ
            If DG(DG.Row - 1, 1) = UP Or DG(DG.Row - 1, 1) = TOD Or DG(DG.Row - 1, 1) = DOWN Or DG(DG.Row - 1, 1) = GROUP Then
            Else
                DG.AddItem("")
            End If

            searchLastMode()

            If MODE = UP Then
                n = "สามตัวบน"
            ElseIf MODE = DOWN Then
                n = "สามตัวบน"
            ElseIf MODE = TOD Then
                n = "สามตัวบน"
            ElseIf MODE = GROUP Then
                n = "สามตัวบน"
            End If
        End If

        If key = "=" Then
        End If
        ' Period in column 1 starts the 4-digit pick flow only if the amount "/" handling did not
        ' already use the key. An empty cell sends "/" to FrmSP_ปักเลข4ตัว.TextBox1 and calls
        ' ปักเลข. A complete 4-digit number calls กด_กลับ(True). Partial text is sent with "/"
        ' appended.
        If (e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod) And Setval = "" Then

            If DG.Col = 1 And (MODE = UP Or MODE = DOWN Or MODE = TOD) Then


                If DG(DG.Row, 1) = "" Then
                    FrmSP_ปักเลข4ตัว.TextBox1.Text = "/"
                    FrmSP_ปักเลข4ตัว.TextBox1.Text = FrmSP_ปักเลข4ตัว.TextBox1.Text.Replace("..", "/")
                    ปักเลข()
                Else
                    If CStr(DG(DG.Row, 1)).Length = 4 And CStr(DG(DG.Row, 1)).IndexOf("/") = -1 Then
                        กด_กลับ(True)
                    Else
                        FrmSP_ปักเลข4ตัว.TextBox1.Text = CStr(DG(DG.Row, 1)) & "/"
                        FrmSP_ปักเลข4ตัว.TextBox1.Text = FrmSP_ปักเลข4ตัว.TextBox1.Text.Replace("..", "/")
                        ปักเลข()
                    End If

                End If
            End If
        End If

        ' Plus on a 4-character number calls กด_กลับ with True from column 1 and with False from
        ' column 3. Rows without a number are ignored.
        If e.KeyData = Keys.Add Or e.KeyData = (Keys.Shift Or Keys.Oemplus) Then
            If DG(DG.Row, 1) = "" Then
                Exit Sub
            End If
            If DG.Col = 3 Then

            End If
            If DG.Col = 1 And (MODE = UP Or MODE = DOWN Or MODE = TOD) Then

                If CStr(DG(DG.Row, 1)).Length = 4 Then
                    กด_กลับ(True)
                End If

            End If

            If DG.Col = 3 And (MODE = UP Or MODE = DOWN Or MODE = TOD) Then

                If CStr(DG(DG.Row, 1)).Length = 4 Then
                    กด_กลับ(False)
                End If

            End If

        End If

        If e.KeyData = Keys.Delete Then
            If DG.Col = 1 Then
                ' Delete in column 1 acts only on non-header rows that have an id in column 6. The
                ' server row is matched on that gid and on the LID from com_use, with quotes
                ' doubled for the SQL literals.
                If DG(DG.Row, 6) <> "" And DG(DG.Row, DG.Col) <> UP And DG(DG.Row, DG.Col) <> DOWN And DG(DG.Row, DG.Col) <> TOD And DG(DG.Row, DG.Col) <> GROUP Then

                    connect("DELETE FROM [data]  WHERE gid='" & CStr(DG(DG.Row, 6)).Replace("'", "''") & "' AND LID='" & com_use.Text.Replace("'", "''") & "'")
                    ' Local cache rows with the same gid and status '1' are deleted, and
                    ' AcceptChanges commits the removal. The grid row is then removed and SUM
                    ' recomputes the totals.
                    Dim Rook As DataRow() = data_local.DataInDB.Select("gid='" & CStr(DG(DG.Row, 6)).Replace("'", "''") & "' AND status='1'")
                    If Rook IsNot Nothing AndAlso Rook.Length > 0 Then
                        For rowIndex As Integer = 0 To Rook.Length - 1
                            Rook(rowIndex).Delete()
                        Next
                        data_local.DataInDB.AcceptChanges()
                    End If
                    DG.RemoveItem(DG.Row)
                    keychange = True
                    SUM()
                End If
            End If
        End If

        ' n keeps the word set for Enter or *, and otherwise holds the typed character.
        If n = "" Then
            ' Keys that set no word leave the typed character in n. Arrow and other unmapped keys
            ' leave it empty.
            n = key
        End If
        ' Sound plays only when ButtonSound shows the given caption.
        If ButtonSound.Text = "ตั้งค่าไม่เปิดเสียง" Then
            StartThreadSound()
        End If
    End Sub
End Class
