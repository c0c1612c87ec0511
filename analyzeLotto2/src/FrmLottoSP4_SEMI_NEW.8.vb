' Turns each key press on DG into edits of one entry row and commits that row cell by cell: column
' 1 takes the number, columns 3 and 5 take values of digits and '-', and column 4 takes a mode
' text. A key is first reduced to one character, mm, which is appended to the current cell under
' length and punctuation rules. Enter or '*' then fills the row's blank cells from the
' LAST_P1/LAST_MODE/LAST_P2 fields, runs the chk_* routine chosen by Label1.Text and the number's
' length, and moves the selection. The '/', '.' and '+' keys act as shortcuts that fill the mode
' column, add rows with the digits reversed, or open dialogs whose results are written to DG,
' passed to connect and added to data_local. State kept on the form between presses (NEW_KEY,
' keychange, ISSAVE, the LAST_* values and n) carries one key press into the next, so each press
' assumes the previous ones have already run.
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handles every key down on DG. The guards run in a fixed order: server state, then rows
    ''' holding a mode value, then key suppression, then the sheet and person check. After them the
    ''' key is mapped to mm, typed into the cell, and then run through the commit, shortcut and
    ''' delete blocks in that order. Many branches leave through Exit Sub, which skips the final
    ''' update of n and the sound call at the end.
    ''' </summary>
    Private Sub C1FlexGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DG.KeyDown


        ' This guard runs before any key is suppressed, so while the server status matches this
        ' value outside "main" login mode, DG keeps its own handling of the key, and a message is
        ' shown on every press.
        If Server_STATUS = "ง" And program_login_mode <> "main" Then
            MessageBox.Show("ไม่สามารถบันทึกรายการได้เนื่องน้ำ Server มีปัญหาอยู่", "เกิดข้อผิดพลาดร้ายแรงของ Server", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub


        End If


        ' n is cleared on every press that gets past the server check. Later branches may set it,
        ' and at the end it falls back to mm when nothing set it.
        n = ""



        '--------- Private
        If DG(DG.Row, 1) = UP Or DG(DG.Row, 1) = DOWN Or DG(DG.Row, 1) = TOD Or DG(DG.Row, 1) = GROUP Then
            ' A row whose column 1 equals one of the four mode values is left alone. The handler
            ' returns before the key is suppressed, so DG still handles arrows and other keys on
            ' that row.
            Exit Sub
        End If


        If e.KeyData = Keys.Delete Then
        End If
        If e.KeyData = Keys.Left Or e.KeyData = Keys.Right Or e.KeyData = Keys.Up Or e.KeyData = Keys.Down Then
        Else
            ' Only the four arrow keys pass through to DG's own handling. Every other key is
            ' swallowed, so any text that appears in a cell is written by this handler.
            e.SuppressKeyPress = True
        End If

        'ป้องกันการบันทึก โดยที่ไม่รู้ แผ่นที่ หรือ รหัสบุคคล
        If แผ่นที่ = "" Or รหัสบุคคล = "" Then
            ' The suppression is repeated because arrow keys were not suppressed above. While
            ' either แผ่นที่ or รหัสบุคคล is empty, even arrows are swallowed and the message
            ' shows on each press.
            MessageBox.Show("ยังไม่ได้ใส่ รหัสบุคคล หรือ แผ่นที่ ไม่สามารถบันทึกได้ คำเตือน")
            e.SuppressKeyPress = True
            Exit Sub
        End If


        ' mm holds the one character this key types, or "" for keys with no mapping. KeyData
        ' includes modifier bits, so Shift+D1 does not equal Keys.D1 and shifted digits give "".
        ' The numpad key and the main-keyboard key map to the same character, for example Divide
        ' and OemQuestion both give "/".
        Dim mm As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            mm = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            mm = "2"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            mm = "3"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            mm = "4"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            mm = "5"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            mm = "6"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            mm = "7"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            mm = "8"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            mm = "9"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            mm = "0"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            mm = "."
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            mm = "/"
        ElseIf e.KeyData = Keys.Subtract Or e.KeyData = Keys.OemMinus Then
            mm = "-"
            ' A '-' is dropped in column 1, so a number never contains it. Only columns 3 and 5
            ' can take it.
            If DG.Col = 1 Then
                mm = ""
            End If
        ElseIf DG.Col = 1 And e.KeyData = Keys.Add And Lotto_not = True Then
            ' In column 1 the numpad '+' types '/' while Lotto_not is True. The Add key is still
            ' tested by e.KeyData later, so the '+' shortcut block below runs on the same press.
            mm = "/"
        End If

        ' These are updated on every key that passed the guards, arrows and Enter included.
        lastkey = Date.Now
        COUNT_KEY += 1

        ' Only keys that type a character, and Backspace, mark the entry as changed and unsaved.
        ' Enter, arrows and Delete do not reach this assignment, although later branches set
        ' keychange themselves.
        If mm <> "" Or e.KeyData = Keys.Back Then
            keychange = True
            ISSAVE = False
        End If


        ' Typing is only accepted when the row above has something in column 1. mm is cleared
        ' after keychange was already set, so a refused character still marks the entry as
        ' changed.
        If DG(DG.Row - 1, 1) = "" Then
            mm = ""
        End If

        '--------------------ช่องโพย---------------------

        If DG.Col = 1 And mm <> "" Then



            ' With NEW_KEY True the first character replaces the cell instead of being appended.
            ' NEW_KEY is reset at once, so only one keystroke replaces.
            If NEW_KEY = True Then
                DG(DG.Row, DG.Col) = ""

            End If
            NEW_KEY = False

            ' A '/' is allowed only right after a single character in UP or DOWN mode. For example
            ' "5" becomes "5/", while "", "12", "5." and any cell in TOD or GROUP mode are left
            ' unchanged.
            If mm = "/" Then
                'ถ้าเป็นเครื่อง / แล้ว

                If DG(DG.Row, DG.Col) = "" Then
                    Exit Sub
                End If

                If MODE = TOD Then
                    Exit Sub
                ElseIf MODE = GROUP Then
                    Exit Sub
                End If

                If DG(DG.Row, DG.Col).ToString.IndexOf(".") <> -1 Then
                    Exit Sub
                End If


                'ถ้า เป็นเลข 1 ตัว
                If CStr(DG(DG.Row, DG.Col)).Length = 1 Then
                    DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & mm

                Else
                    Exit Sub 'ถ้าเลขมากกว่า 1 ตัว ไม่ต้องเพิ่ม /

                End If
            ElseIf mm = "." Then
                'แต่ถ้าเป็น เครื่องหมาย . ให้เพิ่มที่ หลักที่ 1 เลย

                If DG.Col = 1 Then
                    ' DG.Col is 1 in this whole block, so this test always holds, and TOD and
                    ' GROUP modes refuse '.'.
                    If MODE = TOD Then

                        Exit Sub
                    ElseIf MODE = GROUP Then

                        Exit Sub
                    End If
                End If


                ' A '.' starts an empty cell as "." or follows one character, so "7" becomes "7.".
                ' Anything of two or more characters ignores it.
                If DG(DG.Row, DG.Col) = "" Then
                    DG(DG.Row, DG.Col) = mm
                Else
                    'ถ้าพิมพ์ครบ 2 ตัว หรือ 3 ตัว แล้วมีเครื่องหมายแล้ว อีกครั้ง ว่า"ไม่ต้องเพิ่มแล้ว"
                    If CStr(DG(DG.Row, DG.Col)).Length = 1 Then
                        DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & mm
                    Else
                        Exit Sub
                    End If
                End If

            Else


                ' A digit starts an empty cell. Otherwise it is appended while the rules below
                ' allow it, for example "3" becomes "32" and then "321".
                If DG(DG.Row, DG.Col) = "" Then
                    DG(DG.Row, DG.Col) = mm
                Else
                    '                    ถ้าเป็นตัวเลข ไม่มีเครื่องหมาย เช่น 32------

                    If (DG(DG.Row, DG.Col)).ToString.IndexOf(".") <> -1 And (DG(DG.Row, DG.Col)).ToString.Length > 1 Then
                        Exit Sub
                    End If
                    ' A cell holding '/' never grows past its first two characters, so "5/" is
                    ' final.
                    If (DG(DG.Row, DG.Col)).ToString.IndexOf("/") <> -1 Then
                        Exit Sub
                    End If
                    ' Every mode grows freely up to 3 characters. After that, only GROUP continues
                    ' (while the length is below 10, so at most 10 characters) and TOD continues
                    ' (while below 5, so at most 5). UP and DOWN stop at 3, and "1234" in TOD
                    ' becomes "12345" and then stops.
                    If CStr(DG(DG.Row, DG.Col)).Length < 3 Then

                        If CStr(CStr(DG(DG.Row, DG.Col))(0)) = "." And CStr(DG(DG.Row, DG.Col)).Length = 2 Then
                            Exit Sub
                        End If

                        DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & mm 'จากเดิมี 32 พิมพ์ 1 จะเป็น 321

                    Else
                        If CStr(DG(DG.Row, DG.Col)).Length < 10 And MODE = GROUP Then
                            ' In the longer GROUP and TOD numbers a leading '.' or '/' blocks
                            ' further digits.
                            If CStr(CStr(DG(DG.Row, DG.Col))(0)) = "." Or CStr(CStr(DG(DG.Row, DG.Col))(0)) = "/" Then
                                Exit Sub
                            Else
                                DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & mm
                            End If
                        ElseIf CStr(DG(DG.Row, DG.Col)).Length < 5 And MODE = TOD Then
                            If CStr(CStr(DG(DG.Row, DG.Col))(0)) = "." Or CStr(CStr(DG(DG.Row, DG.Col))(0)) = "/" Then
                                Exit Sub
                            Else
                                DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & mm
                            End If


                        End If

                    End If

                End If


                '------------- ตรวจสอบ----------


            End If
        End If

        '--------------------ช่องโพย---------------------
        If (DG.Col = 3 Or DG.Col = 5) And mm <> "" And mm <> "." And mm <> "/" Then

            ' Columns 3 and 5 accept digits and '-' only, because '.' and '/' are excluded by the
            ' condition above. NEW_KEY replaces the cell here exactly as in column 1.
            If NEW_KEY = True Then
                DG(DG.Row, DG.Col) = ""
            End If

            ' A '-' may only be the first character. On an empty cell it gives "-", and once a
            ' cell has content it is ignored. These exits leave NEW_KEY unchanged.
            If mm = "-" Then
                If CStr(DG(DG.Row, DG.Col)).IndexOf("-") <> -1 Then
                    Exit Sub
                ElseIf CStr(DG(DG.Row, DG.Col)).Length <> 0 Then
                    Exit Sub

                End If
            End If

            If mm = "/" Then
            ElseIf CStr(DG(DG.Row, DG.Col)) = "0" Then
                DG(DG.Row, DG.Col) = mm
            Else
                ' Appending stops once the cell has 8 characters. "1234567" plus 8 gives
                ' "12345678", and any later digits are ignored.
                If CStr(DG(DG.Row, DG.Col)).Length > 7 Then
                    Exit Sub
                End If
                DG(DG.Row, DG.Col) = CStr(DG(DG.Row, DG.Col)) & mm
            End If

            NEW_KEY = False
        End If

        '------------------------------------------------------------------

        If e.KeyData = Keys.Back Then
            ' Backspace works in any column and runs even when mm was cleared above. An empty cell
            ' is left as it is.
            If CStr(DG(DG.Row, DG.Col)) = "" Then

                Exit Sub
            End If

            If CStr((DG(DG.Row, DG.Col))) <> "" Then


                Dim num2 As String = ""
                ' The cell is rebuilt from every character except the last, so "123" becomes "12"
                ' and a single character becomes "".
                For ii As Integer = 0 To CStr((DG(DG.Row, DG.Col))).Length - 2 'ตัดตัวสุดท้าย ให้หมด  เช่น 1234 - - > 123

                    num2 = num2 & CStr(CStr(DG(DG.Row, DG.Col))(ii))
                Next
                DG(DG.Row, DG.Col) = num2


            End If
            ' Clearing NEW_KEY means the next character after a Backspace appends instead of
            ' replacing the cell.
            NEW_KEY = False

        End If





        ' This is the commit step, for Enter, numpad '*' or Shift+8. COL5_CHK is called with the
        ' current position before any cell in the row is normalised.
        If e.KeyData = Keys.Enter Or e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then


            COL5_CHK(DG.Row, DG.Col)

            ' Enter on a row with an empty number stops here. '*' continues, so it can still clear
            ' the row and add a new one in the '*' block further down.
            If e.KeyData = Keys.Enter Then

                If CStr(DG(DG.Row, 1)) = "" Then
                    Exit Sub
                End If
            End If

            ' Only '*' reaches this step with an empty number. It wipes columns 2 to 5 so no
            ' leftover values stay on an unnumbered row.
            If CStr(DG(DG.Row, 1)) = "" Then
                DG(DG.Row, 2) = ""
                DG(DG.Row, 3) = ""
                DG(DG.Row, 4) = ""
                DG(DG.Row, 5) = ""

            End If

            '--------------- PRIVATE ------------
            If CStr(DG(DG.Row, 3)) = "" And CStr(DG(DG.Row, 1)) <> "" Then
                DG(DG.Row, 3) = ""
            End If

            ' Columns 4 and 5 are kept as a pair. With no mode, column 5 is cleared, and a mode
            ' with no column-5 value gets "0".
            If CStr(DG(DG.Row, 4)) = "" Then
                DG(DG.Row, 5) = ""

            End If

            If CStr(DG(DG.Row, 4)) <> "" And CStr(DG(DG.Row, 5)) = "" Then
                DG(DG.Row, 5) = "0"
            End If

            If DG.Col = 1 Then
                If ISTrial = True Then
                    ' While the program is in trial mode, a new number cannot be committed once
                    ' LTOTAL_c reaches 50000. CDec throws if the label text is not numeric.
                    If CDec(LTOTAL_c.Text) >= 50000 Then
                        MessageBox.Show("บันทึกไม่ได้เนื่องจากโปรแกรมอยู่ในโหมดของทดลองใช้ และได้บันทึกเกินวงเงิน 50.000 บันทถื")
                        Exit Sub
                    End If
                End If

                ' Every committed number gets this fixed column-2 text. It is removed again below
                ' when column 1 turns out empty.
                DG(DG.Row, 2) = "บ/ล"


                If e.KeyData = Keys.Enter Then
                    n = "→"
                End If


                ' '*' fills an empty column 3 with "0". Enter leaves it empty so that the column-3
                ' commit can copy LAST_P1 into it.
                If CStr(DG(DG.Row, 3)) = "" And (e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8)) And DG(DG.Row, 1) <> "" Then
                    DG(DG.Row, 3) = "0"
                End If


                If DG(DG.Row, 1) = "" Then
                    DG(DG.Row, 2) = ""
                End If

                ' The number and the Label1 text are remembered before the selection moves on to
                ' column 3.
                LAST_NUM = DG(DG.Row, 1)
                LAST_MM = Label1.Text
                DG.Select(DG.Row, 3)


            ElseIf DG.Col = 2 Then

                ' Column 2 is never edited by hand here, and Enter simply skips it.
                DG.Select(DG.Row, 3)
            ElseIf DG.Col = 3 Then

                ' run_chk records whether this row's values were copied from the previous row. If
                ' they were, the chk_* calls below are skipped.
                Dim run_chk As Boolean = False
                If CStr(DG(DG.Row, 3)) = "" Then
                    ' An empty column 3 is filled from the last committed row. For a number
                    ' shorter than 3 characters after a DOWN row, only the column-3 value is
                    ' copied and columns 4 and 5 are emptied. For example, after "123" with 10 /
                    ' DOWN / 5, a "45" gets 10, "", "".
                    If CStr(DG(DG.Row, 1)).Length < 3 And LAST_MODE = DOWN Then

                        DG(DG.Row, 3) = LAST_P1
                        DG(DG.Row, 4) = ""
                        DG(DG.Row, 5) = ""
                        keychange = True
                        run_chk = True
                    Else

                        DG(DG.Row, 3) = LAST_P1
                        DG(DG.Row, 4) = LAST_MODE
                        DG(DG.Row, 5) = LAST_P2

                        ' With this flag set, after a 3-digit row in "ล่าง" mode, a 2-digit number
                        ' under the UP label gets TOD as its copied mode. The Try keeps A1 and
                        ' A_MODE at "" if the row above cannot be read.
                        If คัดลอกโต๊ดเป็นกลับ Then
                            Dim A1 As String = ""
                            Dim A_MODE As String = ""
                            Try
                                A1 = DG(DG.Row - 1, 1)
                                A_MODE = DG(DG.Row - 1, 4)
                            Catch
                            End Try

                            If Label1.Text = UP And A1.Length = 3 And CStr(DG(DG.Row, 1)).Length = 2 Then
                                If A_MODE.ToLower = "ล่าง" Then
                                    DG(DG.Row, 4) = TOD

                                End If

                            End If

                        End If


                        ' The reverse flag works the other way: after a 2-digit TOD row, a 3-digit
                        ' number under the UP label gets "ล่าง" as its copied mode.
                        If คัดลอก2กลับเป็นโต๊ด Then
                            Dim A1 As String = ""
                            Dim A_MODE As String = ""
                            Try
                                A1 = DG(DG.Row - 1, 1)
                                A_MODE = DG(DG.Row - 1, 4)
                            Catch
                            End Try

                            If Label1.Text = UP And A1.Length = 2 And CStr(DG(DG.Row, 1)).Length = 3 Then
                                If A_MODE.ToLower = TOD Then
                                    DG(DG.Row, 4) = "ล่าง"

                                End If

                            End If


                        End If


                        run_chk = True
                        keychange = True
                    End If

                End If

                ' If LAST_P1 was empty too, column 3 still ends up holding "0".
                If CStr(DG(DG.Row, 3)) = "" Then
                    DG(DG.Row, 3) = "0"
                End If

                ' The column-3 value is checked against the mode shown in Label1, and for UP the
                ' column-5 value is checked against column 4's mode. Each chk_* call is given
                ' (value, number) and is picked by the number's length. For example, UP with "12"
                ' and column 4 DOWN calls chk_2up(col3, "12") and then chk_2down(col5, "12").
                If ISbuSy = False And run_chk = False Then
                    Try
                        'รันเลข
                        If CStr(DG(DG.Row, 1)).Length = 0 Then Exit Sub
                    Catch ex As Exception
                        Exit Sub
                    End Try


                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_runup(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))

                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            'CHECK กลับด้วย
                            chk_2up(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))

                            If CStr(DG(DG.Row, 4)).ToUpper = DOWN Then
                                chk_2down(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = TOD Then
                                chk_2up(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            End If



                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3up(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                            If CStr(DG(DG.Row, 4)).ToUpper = DOWN Then
                                chk_3tod(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = TOD Then
                                chk_3up(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = DOWN Then
                                chk_3down(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            End If
                        End If


                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_rundown(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2down(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3down(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        End If


                    ElseIf Label1.Text = TOD Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2tod(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3tod(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        End If
                    ElseIf Label1.Text = GROUP Then

                        ' GROUP numbers are checked only when ART_GROUP is nonzero and the number
                        ' is no longer than ART_GROUP.
                        If ART_GROUP <> 0 Then
                            If CStr(DG(DG.Row, 1)).Length <= ART_GROUP Then
                                chk_group()
                            End If
                        End If

                    End If
                End If

                ' When the next row already holds a number, the selection moves straight down in
                ' the same column, which lets existing rows be walked through. Otherwise a row is
                ' added and the selection goes to its column 1. The Catch retries AddItem once.
                If DG.Row + 1 < DG.Rows.Count AndAlso CStr(DG(DG.Row + 1, 1)) <> "" And (DG.Col = 3 Or DG.Col >= 5) Then
                    DG.Select(DG.Row + 1, DG.Col)

                Else

                    Try

                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try
                    DG.Select(DG.Row + 1, 1)
                End If
                ' After the move, DG.Row is the next row, so DG.Row - 1 is the row just committed.
                ' Its values become the defaults that the next empty column-3 commit copies.
                LAST_P1 = CStr(DG(DG.Row - 1, 3))
                LAST_MODE = CStr(DG(DG.Row - 1, 4))
                LAST_P2 = CStr(DG(DG.Row - 1, 5))
                LAST_NUM = CStr(DG(DG.Row - 1, 1))

            ElseIf DG.Col = 4 Then
                ' Enter in the mode column moves to its value column without any check.
                DG.Select(DG.Row, 5)


            ElseIf DG.Col = 5 Then
                ' The column-5 value is checked by column 4's mode together with the label. For
                ' example, label UP with "ล่าง" on a 3-digit number calls chk_3tod(col5, number),
                ' and DOWN on a 3-digit number calls chk_3down.
                If ISbuSy = False Then
                    If DG(DG.Row, 4) <> "" Then
                        If DG(DG.Row, 4) = "ล่าง" Then
                            If Label1.Text = UP Then
                                If CStr(DG(DG.Row, 1)).Length = 2 Then
                                    chk_2down(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                                ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                                    chk_3tod(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                                End If
                            ElseIf Label1.Text = DOWN Then
                                'CHECK ไม่ต้อง เพราะ เลข 3 ลง จะเอามาเป็น 2 บน ไม่ได้
                            ElseIf Label1.Text = TOD Then
                                'CHECK ไม่ต้อง เพราะ เลข 3 โต๊ด จะเอามาเป็น 2 ได้หลายตัวอยู่ SO?
                            End If
                        ElseIf DG(DG.Row, 4) = DOWN Then
                            If CStr(DG(DG.Row, 1)).Length = 3 Then
                                chk_3down(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            End If
                        ElseIf DG(DG.Row, 4) = TOD Then
                            If Label1.Text = UP Then
                                If CStr(DG(DG.Row, 1)).Length = 2 Then
                                    chk_2up(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                                ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                                    chk_3up(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                                End If
                            ElseIf Label1.Text = DOWN Then
                                If CStr(DG(DG.Row, 1)).Length = 2 Then
                                    chk_2down(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                                End If
                            ElseIf Label1.Text = TOD Then
                                'โต๊ด ที่เป็น2 บน ไม่สามารถ เปื่ยน 3 โต๊ด ที่ถูกต้องได้
                            End If

                        End If

                    End If
                End If

                ' This uses the same move-down-or-add rule as the column-3 commit. Here LAST_MM is
                ' saved as well.
                If DG.Row + 1 < DG.Rows.Count AndAlso CStr(DG(DG.Row + 1, 1)) <> "" And (DG.Col = 3 Or DG.Col >= 5) Then
                    DG.Select(DG.Row + 1, DG.Col)

                Else

                    Try

                        DG.AddItem("")
                    Catch ex As Exception
                        DG.AddItem("")
                    End Try
                    DG.Select(DG.Row + 1, 1)
                End If
                LAST_P1 = CStr(DG(DG.Row - 1, 3))
                LAST_MODE = CStr(DG(DG.Row - 1, 4))
                LAST_P2 = CStr(DG(DG.Row - 1, 5))
                LAST_NUM = CStr(DG(DG.Row - 1, 1))
                LAST_MM = Label1.Text
                Try
                Catch ex As Exception
                    DG.AddItem("")
                End Try
            End If



            ' In GROUP mode ShowLoadAlert is called after every commit step, whichever column was
            ' committed.
            If MODE = GROUP Then ShowLoadAlert()
        End If
        '------------------------------------------------------------------

        If e.KeyData = Keys.Multiply Or e.KeyData = (Keys.Shift Or Keys.D8) Then

            ' '*' also opens a new row, unless the row above is a mode-value row. searchLastMode
            ' is called after that, and n is set from MODE.
            If DG(DG.Row - 1, 1) = UP Or DG(DG.Row - 1, 1) = TOD Or DG(DG.Row - 1, 1) = DOWN Or DG(DG.Row - 1, 1) = GROUP Then

            Else
                DG.AddItem("")
            End If

            searchLastMode()

            If MODE = UP Then
                n = "บ"
            ElseIf MODE = DOWN Then
                n = "ล"
            ElseIf MODE = TOD Then
                n = "โต๊ด"
            ElseIf MODE = GROUP Then
                n = "ร"
            End If

        End If

        ' In column 3 a '/' is never typed, since that column only takes digits and '-'. Here it
        ' acts as a command in UP mode: a 3-digit number gets DOWN with column 5 at 0, and the
        ' cursor moves to column 5.
        If mm = "/" Then
            If DG.Col = 3 And MODE = UP Then
                If CStr(DG(DG.Row, 1)).Length = 3 Then
                    DG(DG.Row, 4) = DOWN
                    DG(DG.Row, 5) = 0 'รันเลข ว่าง
                    DG.Select(DG.Row, 5)

                    n = "→"
                ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then

                    'หามีเลขแล้วหรือยัง มีแล้วไม่รัน
                    Dim row2 As Integer = DG.Row
                    Dim dtt As String = CStr(DG(DG.Row, 1))
                    Dim Glucky As String = CStr(DG(DG.Row, 3))

                    Dim run As Boolean = False
                    Try
                        If CStr(DG(row2 + 1, 1)) <> "" Then
                            run = True

                        End If
                    Catch ex As Exception
                    End Try
                    DG(row2, 3) = Glucky
                    If run = False Then


                        ' The dialog is prefilled with the number and its reverse, so "37" is
                        ' shown as "37" and "73", and with the column-3 value in all four boxes.
                        FrmSP_บนล่างกลับ.Lup1.Text = dtt & "ขึ้น"
                        FrmSP_บนล่างกลับ.Ldown1.Text = dtt & "ล่าง"
                        FrmSP_บนล่างกลับ.Lup2.Text = CStr(dtt(1)) & CStr(dtt(0)) & "ขึ้น"
                        FrmSP_บนล่างกลับ.Ldown2.Text = CStr(dtt(1)) & CStr(dtt(0)) & "ล่าง"
                        FrmSP_บนล่างกลับ.Tup1.Text = CStr(DG(row2, 3))
                        FrmSP_บนล่างกลับ.Tup2.Text = CStr(DG(row2, 3))
                        FrmSP_บนล่างกลับ.Tdown1.Text = CStr(DG(row2, 3))
                        FrmSP_บนล่างกลับ.Tdown2.Text = CStr(DG(row2, 3))

                        FrmSP_บนล่างกลับ.ShowDialog()


                        ' An empty Tup1 after the dialog closes means nothing is applied, and the
                        ' selection returns to column 3.
                        If FrmSP_บนล่างกลับ.Tup1.Text <> "" Then


                            DG.Select(row2, 3)
                            ' The current row takes Tup1 and Tdown1 under "ล่าง". The reversed
                            ' number goes on the row below with Tup2 and Tdown2.
                            DG(row2, 3) = FrmSP_บนล่างกลับ.Tup1.Text
                            DG(row2, 4) = "ล่าง"
                            DG(row2, 5) = FrmSP_บนล่างกลับ.Tdown1.Text
                            DG.Select(row2, 5)

                            keychange = True
                            DG.Select(row2 + 1, 1)
                            ' Two rows are added so that, after the reversed row is filled, an
                            ' empty row exists at row2 + 2 for the next selection.
                            DG.Rows.Add(2)
                            DG(row2 + 1, 1) = CStr(dtt(1)) & CStr(dtt(0))
                            DG(row2 + 1, 2) = "บ/ล"
                            DG(row2 + 1, 3) = FrmSP_บนล่างกลับ.Tup2.Text
                            DG(row2 + 1, 4) = "ล่าง"
                            DG(row2 + 1, 5) = FrmSP_บนล่างกลับ.Tdown2.Text
                            ' RANDOM_ALL is joined to the format pattern, not to the formatted
                            ' result, so any format letters it holds are expanded by Format. The
                            ' result is the id that the Delete key later uses to find the row.
                            DG(row2 + 1, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                            DG(row2 + 1, 7) = "ok" 'Status เปิด/ปิด เอาไว้ทำเกิน	0
                            DG(row2 + 1, 8) = "ph" 'Slash/ แผ่นแน่นอน ไม่ต้อง ทำก็ได้
                            DG(row2 + 1, 9) = "ok" 'เวลามี Pay /จ่าย =OK
                            ' Only the new reversed row is passed to connect and to data_local in
                            ' this branch. Its mode text is fixed to "บน".
                            Dim sql As String = String.Format(", BETNUM,L_DISCOUNT,R_DISCOUNT,BETDATE,PAYNUM ) Values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(row2 + 1, 1)), SqlText(DG(row2 + 1, 3)), SqlText(DG(row2 + 1, 4)), SqlText(DG(row2 + 1, 5)), "บน", SqlText(com_use.Text), SqlText(DG(row2 + 1, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                            connect(sql)

                            data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(row2 + 1, 1), DG(row2 + 1, 3), DG(row2 + 1, 4), DG(row2 + 1, 5), "บน", com_use.Text, รหัสบุคคล, แผ่นที่, DG(row2 + 1, 6), "ok")
                            DG.Select(row2 + 2, 1)
                            n = "→"
                            StartThread()

                        Else
                            DG.Select(row2, 3)
                            n = ""
                        End If

                    Else

                        n = ""
                        mm = ""
                    End If

                End If
            End If


            'ล/
            If DG.Col = 5 And MODE = UP Then
                If CStr(DG(DG.Row, 5)) <> "0" Then
                    ' In column 5 under UP, a nonzero column-5 value is split off into a new row
                    ' directly below. That row has the same number, column 3 set to "0", mode DOWN
                    ' and the same column-5 value, and the cursor moves onto its column 5.
                    DG.Rows.Insert(DG.Row + 1)
                    DG(DG.Row + 1, 1) = DG(DG.Row, 1)
                    DG(DG.Row + 1, 2) = DG(DG.Row, 2)
                    DG(DG.Row + 1, 3) = "0"
                    DG(DG.Row + 1, 4) = DOWN
                    DG(DG.Row + 1, 5) = DG(DG.Row, 5)
                    DG.Select(DG.Row + 1, 5)
                    n = "→"
                    keychange = True
                End If


            End If

        End If

        ' The '.' shortcut first reruns the same chk_* checks as the commit step, then applies the
        ' mode-specific actions below. An empty number stops everything.
        If CStr(mm) = "." Then '.
            If CStr(DG(DG.Row, 1)) = "" Then
                Exit Sub '.
            End If
            If DG.Col = 3 Then
                If Not ISbuSy Then
                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_runup(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2up(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3up(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_rundown(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2down(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3down(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        End If


                    ElseIf Label1.Text = TOD Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2tod(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3tod(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        End If

                    End If

                End If
            End If

            If DG.Col = 5 Then


                If Not ISbuSy Then
                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            If CStr(DG(DG.Row, 4)).ToUpper = DOWN Then
                                chk_2down(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = TOD Then
                                chk_2up(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            End If

                        End If


                    End If



                End If

            End If

            If DG.Col = 3 And MODE = UP Then
                If CStr(DG(DG.Row, 1)).Length = 2 Then

                    Dim F2 As String = CStr(DG(DG.Row, 1))
                    If IsNumeric(F2) Then


                        ' When ButtonKAB shows this text, a 2-digit number just gets TOD with
                        ' column 5 at 0. Otherwise the reversed number is added as the next row.
                        If ButtonKAB.Text = "เดินคู่เลียง" Then
                            DG(DG.Row, 4) = TOD
                            DG(DG.Row, 5) = 0
                            DG.Select(DG.Row, 5)
                            n = "→"
                        Else
                            'AUTO RUN
                            Dim row1 As Integer = DG.Row
                            Dim Glucky As String = CStr(DG(DG.Row, 3))

                            Dim num1 As String = ""
                            Try
                                num1 = CStr(DG(DG.Row + 1, 1))
                            Catch ex As Exception
                            End Try
                            ' Auto-reverse only writes into a free next row. For example, "37"
                            ' with value 20 adds "73" with 20 and moves to its column 3. An
                            ' occupied next row ends the handler.
                            If num1 = "" Then

                                DG.Select(row1 + 1, 1)
                                n = "→"
                                StartThreadSound()
                                DG.Rows.Add()
                                DG(row1 + 1, 1) = CStr(F2(1)) & CStr(F2(0))
                                DG(row1 + 1, 2) = "บ/ล"
                                DG(row1 + 1, 3) = Glucky
                                DG.Select(row1 + 1, 3)
                                keychange = True
                            Else
                                Exit Sub

                            End If

                        End If


                    End If
                ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then


                    If ButtonKAB.Text = "เดินคู่เลียง" Then
                        DG(DG.Row, 4) = TOD
                        DG(DG.Row, 5) = 0

                        DG.Select(DG.Row, 5)
                        n = "โต๊ด"
                    Else
                        ' A 3-digit number opens FrmSP_กลับเลข3ตัว prefilled with the number and
                        ' its column-3 value. It opens only when the next row has no number.
                        FrmSP_กลับเลข3ตัว.TextBox1.Text = CStr(DG(DG.Row, 1))
                        FrmSP_กลับเลข3ตัว.TextBox3.Text = CStr(DG(DG.Row, 3))
                        Dim row1 As Integer = DG.Row
                        Dim num1 As String = ""
                        Try
                            num1 = CStr(DG(row1 + 1, 1))
                        Catch ex As Exception
                        End Try


                        If num1 = "" Then
                            ' One row is added before the dialog and one more per returned number,
                            ' so row1 + 1 + i always exists and an empty row follows the last
                            ' written one.
                            DG.Rows.Add()
                            FrmSP_กลับเลข3ตัว.ShowDialog()


                            ' Each number in ReturnNNNN becomes a row with the dialog's value,
                            ' empty mode columns and a new id. The row is passed to connect and
                            ' added to data_local. If ReturnNNNN is empty, nothing is written.
                            For i As Integer = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                DG.Rows.Add()
                                DG(row1 + 1 + i, 1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                DG(row1 + 1 + i, 2) = "บ/ล"
                                DG(row1 + 1 + i, 3) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                DG(row1 + 1 + i, 4) = ""
                                DG(row1 + 1 + i, 5) = ""

                                DG(row1 + 1 + i, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                                DG(row1 + 1 + i, 7) = "ok" 'Status เปิด/ปิด เอาไว้ทำเกิน	0
                                DG(row1 + 1 + i, 8) = "ph" 'Slash/ แผ่นแน่นอน ไม่ต้อง ทำก็ได้
                                DG(row1 + 1 + i, 9) = "ok" 'เวลามี Pay /จ่าย =OK

                                ' MODE_T follows Label1.Text and stays "" when the label matches
                                ' none of the four modes.
                                Dim MODE_T As String = ""

                                If Label1.Text = UP Then
                                    MODE_T = "บน"
                                ElseIf Label1.Text = DOWN Then
                                    MODE_T = "ล่าง"
                                ElseIf Label1.Text = TOD Then
                                    MODE_T = "โต๊ด"
                                ElseIf Label1.Text = GROUP Then
                                    MODE_T = "รูด"
                                End If


                                Dim sql As String = String.Format(", BETNUM,L_DISCOUNT,R_DISCOUNT,BETDATE,PAYNUM ) Values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(row1 + 1 + i, 1)), SqlText(DG(row1 + 1 + i, 3)), SqlText(DG(row1 + 1 + i, 4)), SqlText(DG(row1 + 1 + i, 5)), MODE_T, SqlText(com_use.Text), SqlText(DG(row1 + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                connect(sql)
                                data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(row1 + 1 + i, 1), DG(row1 + 1 + i, 3), DG(row1 + 1 + i, 4), DG(row1 + 1 + i, 5), MODE_T, com_use.Text, รหัสบุคคล, แผ่นที่, DG(row1 + 1 + i, 6), "ok")
                                DG.Select(row1 + 2 + i, 1)

                            Next
                            StartThread()
                        End If
                    End If
                End If
            End If


            ' DOWN mode does the same as UP, except that the 2-digit branch does not test
            ' IsNumeric. If that branch adds a reversed row, DG.Row moves to a 2-digit row, so the
            ' 3-digit test below does not fire on the same press.
            If DG.Col = 3 And MODE = DOWN Then
                If CStr(DG(DG.Row, 1)).Length = 2 Then
                    If ButtonKAB.Text = "เดินคู่เลียง" Then
                        DG(DG.Row, 4) = TOD
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "→"
                    Else
                        'AUTO RUN
                        Dim row2 As Integer = DG.Row
                        Dim Glucky As String = CStr(DG(DG.Row, 3))
                        Dim dtt As String = CStr(DG(DG.Row, 1))
                        Dim num1 As String = ""
                        Try
                            num1 = CStr(DG(DG.Row + 1, 1))
                        Catch ex As Exception
                        End Try


                        If num1 = "" Then

                            DG.Select(row2 + 1, 1)
                            n = "→"
                            StartThreadSound()
                            DG.Rows.Add()
                            DG(row2 + 1, 1) = CStr(dtt(1)) & CStr(dtt(0))
                            DG(row2 + 1, 2) = "บ/ล"
                            DG(row2 + 1, 3) = Glucky
                            DG.Select(row2 + 1, 3)
                            keychange = True
                        Else
                            Exit Sub

                        End If

                    End If

                End If


                If CStr(DG(DG.Row, 1)).Length = 3 Then
                    If ButtonKAB.Text = "เดินคู่เลียง" Then
                        DG(DG.Row, 4) = TOD
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "โต๊ด"
                    Else
                        FrmSP_กลับเลข3ตัว.TextBox1.Text = CStr(DG(DG.Row, 1))
                        FrmSP_กลับเลข3ตัว.TextBox3.Text = CStr(DG(DG.Row, 3))
                        Dim row1 As Integer = DG.Row
                        Dim num1 As String = ""
                        Try
                            num1 = CStr(DG(row1 + 1, 1))
                        Catch ex As Exception
                        End Try


                        If num1 = "" Then
                            DG.Rows.Add()
                            FrmSP_กลับเลข3ตัว.ShowDialog()


                            For i As Integer = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                DG.Rows.Add()
                                DG(row1 + 1 + i, 1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                DG(row1 + 1 + i, 2) = "บ/ล"
                                DG(row1 + 1 + i, 3) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                DG(row1 + 1 + i, 4) = ""
                                DG(row1 + 1 + i, 5) = ""

                                DG(row1 + 1 + i, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                                DG(row1 + 1 + i, 7) = "ok" 'Status เปิด/ปิด เอาไว้ทำเกิน	0
                                DG(row1 + 1 + i, 8) = "ph" 'Slash/ แผ่นแน่นอน ไม่ต้อง ทำก็ได้
                                DG(row1 + 1 + i, 9) = "ok" 'เวลามี Pay /จ่าย =OK

                                Dim MODE_T As String = ""

                                If Label1.Text = UP Then
                                    MODE_T = "บน"
                                ElseIf Label1.Text = DOWN Then
                                    MODE_T = "ล่าง"
                                ElseIf Label1.Text = TOD Then
                                    MODE_T = "โต๊ด"
                                ElseIf Label1.Text = GROUP Then
                                    MODE_T = "รูด"
                                End If


                                Dim sql As String = String.Format(", BETNUM,L_DISCOUNT,R_DISCOUNT,BETDATE,PAYNUM ) Values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(row1 + 1 + i, 1)), SqlText(DG(row1 + 1 + i, 3)), SqlText(DG(row1 + 1 + i, 4)), SqlText(DG(row1 + 1 + i, 5)), MODE_T, SqlText(com_use.Text), SqlText(DG(row1 + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                connect(sql)
                                data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(row1 + 1 + i, 1), DG(row1 + 1 + i, 3), DG(row1 + 1 + i, 4), DG(row1 + 1 + i, 5), MODE_T, com_use.Text, รหัสบุคคล, แผ่นที่, DG(row1 + 1 + i, 6), "ok")
                                DG.Select(row1 + 2 + i, 1)

                            Next
                        End If

                    End If
                End If
            End If

            ' '.' in column 5 under UP splits a nonzero value into a new row below with mode TOD.
            ' After the split, DG.Row is the new row, which has the same number length, so n is
            ' picked the same way.
            If DG.Col = 5 And MODE = UP Then
                If CStr(DG(DG.Row, 1)).Length = 2 Or CStr(DG(DG.Row, 1)).Length = 3 Then


                    If CStr(DG(DG.Row, 5)) <> "0" Then
                        DG.Rows.Insert(DG.Row + 1)
                        DG(DG.Row + 1, 1) = DG(DG.Row, 1)
                        DG(DG.Row + 1, 2) = DG(DG.Row, 2)
                        DG(DG.Row + 1, 3) = "0"
                        DG(DG.Row + 1, 4) = TOD
                        DG(DG.Row + 1, 5) = DG(DG.Row, 5)
                        DG.Select(DG.Row + 1, 5)
                    End If
                    If CStr(DG(DG.Row, 1)).Length = 2 Then
                        n = "→"
                    Else
                        n = "โต๊ด"
                    End If

                    keychange = True


                End If

            End If
        End If


        ' The '+' shortcut (numpad Add or Shift+=) reruns the same checks, then fills the mode
        ' column. An empty number stops everything.
        If (e.KeyData = Keys.Add) Or (e.KeyData = (Keys.Shift Or Keys.Oemplus)) Then

            If CStr(DG(DG.Row, 1)) = "" Then
                Exit Sub
            End If

            If DG.Col = 3 Then
                If Not ISbuSy Then
                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_runup(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2up(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3up(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If CStr(DG(DG.Row, 1)).Length = 1 Then
                            chk_rundown(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2down(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3down(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        End If


                    ElseIf Label1.Text = TOD Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            chk_2tod(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            chk_3tod(CStr(DG(DG.Row, 3)), CStr(DG(DG.Row, 1)))
                        End If

                    End If

                End If

            End If

            If DG.Col = 5 Then


                If Not ISbuSy Then
                    If Label1.Text = UP Then
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            If CStr(DG(DG.Row, 4)).ToUpper = DOWN Then
                                chk_2down(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            ElseIf CStr(DG(DG.Row, 4)).ToUpper = TOD Then
                                chk_2up(CStr(DG(DG.Row, 5)), CStr(DG(DG.Row, 1)))
                            End If

                        End If


                    End If


                End If

            End If


            If DG.Col = 3 And MODE = UP Then
                ' Numbers containing '.' or '/' are skipped, so only plain 2- or 3-character
                ' numbers get a mode filled in.
                If CStr(DG(DG.Row, 1)).Length > 1 And CStr(DG(DG.Row, 1)).IndexOf(".") = -1 And CStr(DG(DG.Row, 1)).IndexOf("/") = -1 Then
                    If ButtonKAB.Text = "เดินคู่เลียง" Then
                        DG(DG.Row, 4) = "ล่าง"
                        DG(DG.Row, 5) = 0
                        ' With ระบบบนไม่เอาตัวล่าง on, a 2-digit number gets TOD instead of
                        ' "ล่าง", and n becomes "→" instead of "ล".
                        If ระบบบนไม่เอาตัวล่าง = True And CStr(DG(DG.Row, 1)).Length = 2 Then
                            DG(DG.Row, 4) = TOD
                        End If
                        DG.Select(DG.Row, 5)
                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            '2 ตัว
                            n = "ล"
                            If ระบบบนไม่เอาตัวล่าง = True Then
                                n = "→"
                            End If
                            'ถ้าเปิดระบบ "บนไม่เอาตัวล่าง" n = "→"

                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            '3 ตัว
                            n = "บช"
                        End If

                    Else

                        If CStr(DG(DG.Row, 1)).Length = 2 Then
                            Dim F2 As String = CStr(DG(DG.Row, 1))
                            If IsNumeric(F2) Then
                                ' Without ButtonKAB's text, a 2-digit number gets "ล่าง" when
                                ' ระบบบนไม่เอาตัวล่าง is off. When it is on, the number is
                                ' reversed into the next free row, so "37" adds "73" with the same
                                ' value.
                                If ระบบบนไม่เอาตัวล่าง = False Then
                                    DG(DG.Row, 4) = "ล่าง"
                                    DG(DG.Row, 5) = 0
                                    DG.Select(DG.Row, 5)
                                    n = "ล"

                                Else
                                    'AUTO RUN
                                    Dim row1 As Integer = DG.Row
                                    Dim Glucky As String = CStr(DG(DG.Row, 3))

                                    Dim num1 As String = ""
                                    Try
                                        num1 = CStr(DG(DG.Row + 1, 1))
                                    Catch ex As Exception
                                    End Try

                                    If num1 = "" Then
                                        DG.Select(row1 + 1, 1)
                                        n = "→"
                                        StartThreadSound()
                                        DG.Rows.Add()
                                        DG(row1 + 1, 1) = CStr(F2(1)) & CStr(F2(0))
                                        DG(row1 + 1, 2) = "บ/ล"
                                        DG(row1 + 1, 3) = Glucky
                                        DG.Select(row1 + 1, 3)
                                        keychange = True
                                    End If



                                End If

                            End If

                        ElseIf CStr(DG(DG.Row, 1)).Length = 3 Then
                            ' A 3-digit number always gets "ล่าง" with column 5 at 0 here,
                            ' whatever ระบบบนไม่เอาตัวล่าง holds.
                            DG(DG.Row, 4) = "ล่าง"
                            DG(DG.Row, 5) = 0
                            DG.Select(DG.Row, 5)
                            n = "บช"

                        End If
                    End If
                End If


            End If

            ' This block does the same as the '.' shortcut in DOWN mode: TOD under ButtonKAB's
            ' text, otherwise the 2-digit reversed row or the 3-digit dialog.
            If DG.Col = 3 And MODE = DOWN Then


                If CStr(DG(DG.Row, 1)).Length = 2 Then
                    If ButtonKAB.Text = "เดินคู่เลียง" Then
                        DG(DG.Row, 4) = TOD
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "→"
                    Else
                        'AUTO RUN
                        Dim row2 As Integer = DG.Row
                        Dim Glucky As String = CStr(DG(DG.Row, 3))
                        Dim dtt As String = CStr(DG(DG.Row, 1))
                        Dim num1 As String = ""
                        Try
                            num1 = CStr(DG(DG.Row + 1, 1))
                        Catch ex As Exception
                        End Try


                        If num1 = "" Then
                            DG.Select(row2 + 1, 1)
                            n = "→"
                            StartThreadSound()

                            DG.Rows.Add()
                            DG(row2 + 1, 1) = CStr(dtt(1)) & CStr(dtt(0))
                            DG(row2 + 1, 2) = "บ/ล"
                            DG(row2 + 1, 3) = Glucky
                            DG.Select(row2 + 1, 3)
                            keychange = True
                        Else
                            Exit Sub

                        End If

                    End If
                End If

                If CStr(DG(DG.Row, 1)).Length = 3 Then
                    If ButtonKAB.Text = "เดินคู่เลียง" Then
                        DG(DG.Row, 4) = TOD
                        DG(DG.Row, 5) = 0
                        DG.Select(DG.Row, 5)
                        n = "โต๊ด"
                    Else
                        FrmSP_กลับเลข3ตัว.TextBox1.Text = CStr(DG(DG.Row, 1))
                        FrmSP_กลับเลข3ตัว.TextBox3.Text = CStr(DG(DG.Row, 3))
                        Dim row1 As Integer = DG.Row
                        Dim num1 As String = ""
                        Try
                            num1 = CStr(DG(row1 + 1, 1))
                        Catch ex As Exception
                        End Try

                        If num1 = "" Then
                            DG.Rows.Add()
                            FrmSP_กลับเลข3ตัว.ShowDialog()


                            For i As Integer = 0 To FrmSP_กลับเลข3ตัว.ReturnNNNN.Count - 1
                                DG.Rows.Add()
                                DG(row1 + 1 + i, 1) = FrmSP_กลับเลข3ตัว.ReturnNNNN(i)
                                DG(row1 + 1 + i, 2) = "บ/ล"
                                DG(row1 + 1 + i, 3) = FrmSP_กลับเลข3ตัว.TextBox3.Text
                                DG(row1 + 1 + i, 4) = ""
                                DG(row1 + 1 + i, 5) = ""

                                DG(row1 + 1 + i, 6) = Format(Date.Now, "yyyyMMddHHmmss" & RANDOM_ALL)
                                DG(row1 + 1 + i, 7) = "ok" 'Status เปิด/ปิด เอาไว้ทำเกิน	0
                                DG(row1 + 1 + i, 8) = "ph" 'Slash/ แผ่นแน่นอน ไม่ต้อง ทำก็ได้
                                DG(row1 + 1 + i, 9) = "ok" 'เวลามี Pay /จ่าย =OK

                                Dim MODE_T As String = ""

                                If Label1.Text = UP Then
                                    MODE_T = "บน"
                                ElseIf Label1.Text = DOWN Then
                                    MODE_T = "ล่าง"
                                ElseIf Label1.Text = TOD Then
                                    MODE_T = "โต๊ด"
                                ElseIf Label1.Text = GROUP Then
                                    MODE_T = "รูด"
                                End If


                                Dim sql As String = String.Format(", BETNUM,L_DISCOUNT,R_DISCOUNT,BETDATE,PAYNUM ) Values('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(row1 + 1 + i, 1)), SqlText(DG(row1 + 1 + i, 3)), SqlText(DG(row1 + 1 + i, 4)), SqlText(DG(row1 + 1 + i, 5)), MODE_T, SqlText(com_use.Text), SqlText(DG(row1 + 1 + i, 6)), SqlText(รหัสบุคคล), SqlText(แผ่นที่))
                                connect(sql)
                                data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(row1 + 1 + i, 1), DG(row1 + 1 + i, 3), DG(row1 + 1 + i, 4), DG(row1 + 1 + i, 5), MODE_T, com_use.Text, รหัสบุคคล, แผ่นที่, DG(row1 + 1 + i, 6), "ok")
                                DG.Select(row1 + 2 + i, 1)

                            Next
                        End If

                    End If
                End If
            End If

            ' '+' in column 5 under UP splits a nonzero value into a new row below with mode
            ' "ล่าง" and column 3 at "0".
            If DG.Col = 5 And MODE = UP Then

                If CStr(DG(DG.Row, 1)).Length = 2 Or CStr(DG(DG.Row, 1)).Length = 3 Then


                    If CStr(DG(DG.Row, 5)) <> "0" Then
                        DG.Rows.Insert(DG.Row + 1)
                        DG(DG.Row + 1, 1) = DG(DG.Row, 1)
                        DG(DG.Row + 1, 2) = DG(DG.Row, 2)
                        DG(DG.Row + 1, 3) = "0"
                        DG(DG.Row + 1, 4) = "ล่าง"
                        DG(DG.Row + 1, 5) = DG(DG.Row, 5)
                        DG.Select(DG.Row + 1, 5)
                    End If
                    If CStr(DG(DG.Row, 1)).Length = 2 Then
                        n = "ล"
                        If ระบบบนไม่เอาตัวล่าง = True Then
                            n = "→"
                        End If
                    Else
                        n = "บช"
                    End If

                    keychange = True

                End If


            End If
        End If


        If e.KeyData = Keys.Delete Then

            ' Delete acts only in column 1, and only on a row that has an id in column 6 and is
            ' not a mode-value row.
            If DG.Col = 1 Then
                If DG(DG.Row, 6) <> "" And DG(DG.Row, DG.Col) <> UP And DG(DG.Row, DG.Col) <> DOWN And DG(DG.Row, DG.Col) <> TOD And DG(DG.Row, DG.Col) <> GROUP Then
                    ' The id and com_use text are passed to connect. Local rows are then picked
                    ' with a filter built from the same id.
                    connect("" & SqlText(DG(DG.Row, 6)) & "" & SqlText(com_use.Text) & "")
                    Dim tt() As DataRow = data_local.DataInDB_SEMI_NEWW.Select("" & DG(DG.Row, 6) & "")
                    If Not tt Is Nothing AndAlso tt.Length > 0 Then

                        For i As Integer = 0 To tt.Length - 1
                            tt(i).Delete()

                        Next
                        ' AcceptChanges is needed because Delete only marks the rows. After this
                        ' call they leave the table for good, so SUM and later reads no longer see
                        ' them.
                        data_local.DataInDB_SEMI_NEWW.AcceptChanges()
                    End If
                    ' The grid row is removed after the data rows, and SUM is called afterwards.
                    DG.RemoveItem(DG.Row)
                    keychange = True
                    SUM()
                End If

            End If

        End If


        ' A press that set no n of its own passes on the typed character.
        If n = "" Then n = mm
        ' The sound thread starts after every press that reaches this point while ButtonSound
        ' shows this text.
        If ButtonSound.Text = "เปิดเสียง→" Then StartThreadSound()


    End Sub


End Class
