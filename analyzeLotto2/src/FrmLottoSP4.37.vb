Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports MySql.Data.MySqlClient
Imports System.Net.Sockets
Imports System.Net.Mail

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Turns the number in Tnum and the amounts in Tup, Tdown and Ttod into rows of DG. The order
    ''' is guards, then "+" evaluation, then the chk_ routines, then one pass that writes the typed
    ''' number, then an optional pass for reversed numbers when CheckBoxกลับ is ticked, then padding
    ''' rows, then clearing the inputs. Each early Return leaves every input as typed so the user
    ''' can correct it, and only a full run clears them.
    ''' </summary>
    Sub DO_COMMAND()
        ' Entry is refused only when Server_STATUS is "NoServerConnect" and the login mode is not
        ' "OLINE_LOGIN". In "OLINE_LOGIN" mode the server state is not checked here at all.
        If Server_STATUS = "NoServerConnect" And program_login_mode <> "OLINE_LOGIN" Then
            MessageBox.Show("ในขณะนี้ไม่สามารถทำการรับแทงได้ในขณะนี้ครับท่าน", "ไม่สามารถบันทึกได้", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return
        End If

        ' In trial mode LTOTAL caps entry. The test is >=, so a total of exactly 50000 is already
        ' blocked and nothing below runs.
        If ISTrial Then
            If CDec(LTOTAL.Text) >= 50000 Then
                MessageBox.Show("ใช้เกิน50000ไม่ได้")
                Exit Sub
            End If
        End If
        '        check limit number
        If Cdec0(Tup.Text) + Cdec0(Ttod.Text) + Cdec0(Tdown.Text) + CDec(LrunUp_cT) + CDec(LrunDown_cT) + CDec(L2up_cT) + CDec(L3up_cT) + CDec(L2down_cT) + CDec(L3down_cT) + CDec(L2tod_cT) + CDec(L3tod_cT) >= ยอดlimit Then
            ' The condition adds the three typed amounts, read through Cdec0, to the eight
            ' per-type values LrunUp_cT through L3tod_cT, read with CDec, and blocks once the sum
            ' reaches ยอดlimit. Example: ยอดlimit 1000, per-type values totalling 900 and Tup
            ' "100" give exactly 1000, which is refused because the test is >= rather than >.
            MessageBox.Show("คุณใส่เดิมพันเลขนี้เกิน " & รหัสบุคคล & "จำนวนไม่สามารถใส่ซ้ำได้เกิน" & CStr(ยอดlimit), "ไม่สามารถแทงได้", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return
        End If

        ' A box containing "+" is replaced with the result of evaluate before the chk_ calls and
        ' the DG writes read it, so every later step sees that result and not the raw expression.
        ' A box without "+" is left unchanged.
        If Tup.Text <> "" Then
            If Tup.Text.IndexOf("+") <> -1 Then
                Tup.Text = evaluate(Tup.Text)
            End If
        End If

        ' Same conversion for the down amount. Each box is handled on its own, so the order of
        ' these three blocks does not matter.
        If Tdown.Text <> "" Then
            If Tdown.Text.IndexOf("+") <> -1 Then
                Tdown.Text = evaluate(Tdown.Text)
            End If
        End If

        ' Same conversion for the tod amount, which feeds both chk_2tod/chk_3tod and the tod rows
        ' below.
        If Ttod.Text <> "" Then
            If Ttod.Text.IndexOf("+") <> -1 Then
                Ttod.Text = evaluate(Ttod.Text)
            End If
        End If

        ' The length of Tnum picks the up check: 1 character goes to chk_runup, 2 to chk_2up, 3 to
        ' chk_3up. A longer Tnum gets no up check.
        If Tup.Text <> "" Then
            If Tnum.Text.Length = 1 Then
                chk_runup(Tup.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 2 Then
                chk_2up(Tup.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 3 Then
                chk_3up(Tup.Text, Tnum.Text)
            End If
        End If

        ' Down uses the same mapping by length. A Tdown amount with a number longer than three
        ' characters is not checked.
        If Tdown.Text <> "" Then
            If Tnum.Text.Length = 1 Then
                chk_rundown(Tdown.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 2 Then
                chk_2down(Tdown.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 3 Then
                chk_3down(Tdown.Text, Tnum.Text)
            End If
        End If

        ' There is no one-digit tod routine. Any Tnum of three or more characters, including
        ' longer ones, goes to chk_3tod.
        If Ttod.Text <> "" Then
            If Tnum.Text.Length = 2 Then
                chk_2tod(Ttod.Text, Tnum.Text)
            ElseIf Tnum.Text.Length >= 3 Then
                chk_3tod(Ttod.Text, Tnum.Text)
            End If
        End If


        ' i is used only by the padding loop at the end. Numofpart counts the blocks that found
        ' Label1 showing a different mode, and that many blank rows are appended to DG at the end.
        Dim i As Integer
        Dim Numofpart As Integer = 0

        ' One-digit entry: up and down each become their own row, and Ttod is not used for a
        ' single digit.
        If Tnum.Text.Length = 1 Then
            If Tup.Text <> "" Then
                ' The count is taken before the switching loop, so a mode Label1 already shows
                ' adds nothing. Example: Label1 shows DOWN and both Tup and Tdown are filled. This
                ' block adds 1 to reach UP, and the down block adds another 1 to switch back, so
                ' Numofpart is 2, provided each loop reached its mode.
                If Label1.Text <> UP Then
                    Numofpart += 1
                End If
                ' Whilecount is reset before every switching loop. The loop calls searchLastMode
                ' and reselects DG's last row, column 1, until Label1 shows the wanted mode. It
                ' also ends when chkWhileLoop(WhilecountTotal, "ตาราง") returns False, and the row
                ' is then still written under whatever Label1 shows.
                Whilecount = 0
                While Label1.Text <> UP

                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                ' Row search: the first row from index 1 whose column 1 is "" is reused, and row 0
                ' is never a candidate. DG.Rows.Add runs either way. Example: Rows.Count 5 with
                ' rows 1–4 filled leaves row at 0, Add makes Count 6 and row becomes 5, the new
                ' row. If row 2 were empty it would be filled instead, and the added row would
                ' stay blank.
                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                ' The row is added before row falls back to Rows.Count - 1, so the fallback points
                ' at this newly added row and not at the last filled one.
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                ' Layout used throughout: column 1 holds the number, column 2 "x", column 3 the
                ' amount, column 4 a marker and column 5 a second amount when two bets share one
                ' row.
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Tup.Text
                ' The written cell is selected and keychange is set, then selection returns to the
                ' last row, column 1, where the next entry begins.
                DG.Select(row, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            End If

            ' The down amount gets a separate row from the up row. With both filled, two rows are
            ' written for the one digit.
            If Tdown.Text <> "" Then
                If Label1.Text <> DOWN Then
                    Numofpart += 1
                End If

                Whilecount = 0
                While Label1.Text <> DOWN
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While


                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                ' Same empty-row search as the up block. The up row just written already has
                ' column 1 set, so it is skipped.
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Tdown.Text
                DG.Select(row, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            End If

        ElseIf Tnum.Text.Length = 2 Then
            ' changetypedown records that the down amount was merged into the up row, so the
            ' separate down block below does not write it a second time.
            Dim changetypedown As Boolean = False
            If Tup.Text <> "" Then
                If Label1.Text <> UP Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> UP

                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Tup.Text
                ' Up and down share one row only when Tnum is numeric, contains no "+", and Tdown
                ' is filled. Example: Tnum "12", Tup "10" and Tdown "20" give one row 12 | x | 10
                ' | กลับ | 20 and no down row. With Tup empty this block is skipped, so a
                ' down-only entry always takes the separate path.
                If IsNumeric(Tnum.Text) And Tdown.Text <> "" And Tnum.Text.IndexOf("+") = -1 Then
                    DG.Item(row, 4) = "กลับ"
                    DG.Item(row, 5) = Tdown.Text
                    ' For a merged row the cursor is left on column 5, the second amount, instead
                    ' of column 3.
                    DG.Select(row, 5)
                    changetypedown = True
                Else
                    DG.Select(row, 3)
                End If
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            End If

            ' A down row is written only when no merge happened above. This covers Tup being
            ' empty, and an up row that failed the numeric or "+" test.
            If changetypedown = False Then
                If Tdown.Text <> "" Then
                    If Label1.Text <> DOWN Then
                        Numofpart += 1
                    End If
                    Whilecount = 0
                    While Label1.Text <> DOWN
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                        If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                    End While

                    Dim row As Integer = 0
                    For DG_Row As Integer = 1 To DG.Rows.Count - 1
                        If DG.Item(DG_Row, 1) = "" Then
                            row = DG_Row
                            Exit For
                        End If
                    Next
                    DG.Rows.Add()
                    ' If no empty row exists, row becomes the index of the row just added, the
                    ' same fallback as in every block.
                    If row = 0 Then row = DG.Rows.Count - 1
                    DG.Item(row, 1) = Tnum.Text
                    DG.Item(row, 2) = "x"
                    DG.Item(row, 3) = Tdown.Text
                    DG.Select(row, 3)
                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End If
            End If
            ' For two digits the tod amount always gets its own row under TOD, even when up and
            ' down were merged.
            If Ttod.Text <> "" Then
                If Label1.Text <> TOD Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> TOD
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                ' Example of the whole two-digit pass: Tnum "12" with all three boxes filled
                ' writes two rows, the merged up/down row and this tod row.
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Ttod.Text
                DG.Select(row, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            End If

        ElseIf Tnum.Text.Length = 3 Then
            ' Three-digit entries branch on which boxes are filled, and an entry with all three
            ' empty writes nothing. This all-three branch writes two rows under UP: up with "ผสม"
            ' and the down amount, then "โต๊ด" with "กลับ" and the tod amount.
            If Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text <> "" Then 'ตองผสม
                If Label1.Text <> UP Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                ' First of two rows in this branch. The single Numofpart increment above covers
                ' both rows, because both are written under the same mode.
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Tup.Text
                DG.Item(row, 4) = "ผสม"
                DG.Item(row, 5) = Tdown.Text
                ' The cursor is left on column 5, where the down amount sits next to "ผสม".
                DG.Select(row, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

                ' row is reset so the second row runs its own search. The first row now has column
                ' 1 set, so the search passes it.
                row = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                ' Column 3 holds the literal "โต๊ด" instead of an amount. The tod amount moves to
                ' column 5 behind "กลับ".
                DG.Item(row, 3) = "โต๊ด"
                DG.Item(row, 4) = "กลับ"
                DG.Item(row, 5) = Ttod.Text
                DG.Select(row, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text <> "" And Tdown.Text <> "" And Ttod.Text = "" Then 'ตอง3
                If Label1.Text <> UP Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                ' Same single-row layout as the all-three branch's first row, without the second
                ' tod row.
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Tup.Text
                DG.Item(row, 4) = "ผสม"
                DG.Item(row, 5) = Tdown.Text
                DG.Select(row, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            ElseIf Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text = "" Then
                If Label1.Text <> UP Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Tup.Text
                DG.Item(row, 4) = "กลับ"
                DG.Item(row, 5) = Ttod.Text
                DG.Select(row, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            ElseIf Tup.Text = "" And Ttod.Text <> "" And Tdown.Text <> "" Then
                If Label1.Text <> UP Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                ' First of the two "โต๊ด" rows, the one carrying the down amount.
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = "โต๊ด"
                DG.Item(row, 4) = "ผสม"
                DG.Item(row, 5) = Tdown.Text
                DG.Select(row, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

                ' Second search for the "กลับ" row, which skips the row just filled.
                row = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = "โต๊ด"
                DG.Item(row, 4) = "กลับ"
                DG.Item(row, 5) = Ttod.Text
                DG.Select(row, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            ElseIf Tup.Text <> "" And Tdown.Text = "" And Ttod.Text = "" Then '3บน
                If Label1.Text <> UP Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Tup.Text
                DG.Select(row, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            ElseIf Tup.Text = "" And Tdown.Text <> "" And Ttod.Text = "" Then '3ล่าง
                ' A down-only three-digit entry is written under DOWN with the plain single-amount
                ' layout.
                If Label1.Text <> DOWN Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> DOWN
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Tdown.Text
                DG.Select(row, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            ElseIf Tup.Text = "" And Tdown.Text = "" And Ttod.Text <> "" Then '3โต๊ด
                ' A tod-only three-digit entry is written under TOD. The number stays as typed;
                ' reversed numbers come only from the CheckBoxกลับ block.
                If Label1.Text <> TOD Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> TOD
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Ttod.Text
                DG.Select(row, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            End If

        ElseIf Tnum.Text.Length > 3 Then
            ' Numbers longer than three characters use only the tod amount. Tup and Tdown are not
            ' written for them here.
            If Ttod.Text <> "" Then
                If Label1.Text <> TOD Then
                    Numofpart += 1
                End If
                Whilecount = 0
                While Label1.Text <> TOD
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                    If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                End While

                Dim row As Integer = 0
                For DG_Row As Integer = 1 To DG.Rows.Count - 1
                    If DG.Item(DG_Row, 1) = "" Then
                        row = DG_Row
                        Exit For
                    End If
                Next

                ' Same row search and fallback as the shorter lengths. The long number goes into
                ' column 1 unchanged.
                DG.Rows.Add()
                If row = 0 Then row = DG.Rows.Count - 1
                DG.Item(row, 1) = Tnum.Text
                DG.Item(row, 2) = "x"
                DG.Item(row, 3) = Ttod.Text
                DG.Select(row, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            End If
        End If
        '==============================================กลับ
        If CheckBoxกลับ.Checked Then


            ' Two-digit reversal runs only for two different digits, so "11" adds nothing.
            ' Tnum.Text is overwritten with the swapped number, for example "12" becomes "21", and
            ' the two-digit rules are applied again to the new value.
            If Tnum.Text.Length = 2 AndAlso Tnum.Text.Chars(0) <> Tnum.Text.Chars(1) Then 'สองตัว
                Tnum.Text = CStr(Tnum.Text.Chars(1)) & CStr(Tnum.Text.Chars(0))
                Dim changetypedown As Boolean = False
                If Tup.Text <> "" Then
                    If Label1.Text <> UP Then
                        Numofpart += 1
                    End If
                    Whilecount = 0
                    ' The mode switches are counted again for the swapped number, so its rows add
                    ' to the same Numofpart padding.
                    While Label1.Text <> UP
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                        If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                    End While
                    Dim row As Integer = 0
                    For DG_Row As Integer = 1 To DG.Rows.Count - 1
                        If DG.Item(DG_Row, 1) = "" Then
                            row = DG_Row
                            Exit For
                        End If
                    Next
                    DG.Rows.Add()
                    If row = 0 Then row = DG.Rows.Count - 1
                    DG.Item(row, 1) = Tnum.Text
                    DG.Item(row, 2) = "x"
                    DG.Item(row, 3) = Tup.Text
                    ' Merge test for the swapped number: a numeric Tnum and a filled Tdown put
                    ' both amounts in one row, and changetypedown then skips the separate down
                    ' row.
                    If IsNumeric(Tnum.Text) And Tdown.Text <> "" Then
                        DG.Item(row, 4) = "กลับ"
                        DG.Item(row, 5) = Tdown.Text
                        DG.Select(row, 5)
                        changetypedown = True
                    Else
                        DG.Select(row, 3)
                    End If
                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End If

                ' The down row for the swapped number is written only when it was not merged into
                ' its up row.
                If changetypedown = False Then
                    If Tdown.Text <> "" Then
                        If Label1.Text <> DOWN Then
                            Numofpart += 1
                        End If
                        Whilecount = 0
                        While Label1.Text <> DOWN
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                            If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                        End While

                        Dim row As Integer = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = Tdown.Text
                        DG.Select(row, 3)
                        keychange = True
                        DG.Select(DG.Rows.Count - 1, 1, True)
                    End If
                End If
                ' The tod amount for the swapped number gets its own row, as in the first pass.
                If Ttod.Text <> "" Then
                    If Label1.Text <> TOD Then
                        Numofpart += 1
                    End If
                    Whilecount = 0
                    While Label1.Text <> TOD
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                        If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                    End While

                    Dim row As Integer = 0
                    For DG_Row As Integer = 1 To DG.Rows.Count - 1
                        If DG.Item(DG_Row, 1) = "" Then
                            row = DG_Row
                            Exit For
                        End If
                    Next
                    DG.Rows.Add()
                    If row = 0 Then row = DG.Rows.Count - 1
                    DG.Item(row, 1) = Tnum.Text
                    DG.Item(row, 2) = "x"
                    DG.Item(row, 3) = Ttod.Text
                    DG.Select(row, 3)
                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End If

            ElseIf Tnum.Text.Length = 3 Then
                ' Three-digit reversal: ORG_VAL keeps the typed number so it can be skipped among
                ' the permutations, since the first pass already wrote it.
                Dim ORG_VAL As String = Tnum.Text
                Dim S1 As String
                Dim S2 As String
                Dim S3 As String
                Dim setList As Boolean = False
                S1 = Tnum.Text.Chars(0)
                S2 = Tnum.Text.Chars(1)
                ' S1, S2 and S3 are single characters. Comparing them finds repeated digits, which
                ' decide how many distinct orders exist.
                S3 = Tnum.Text.Chars(2)

                ' Any repeated digit means only three distinct arrangements, so the six-way list
                ' is not used.
                If S1 = S2 Or S1 = S3 Or S2 = S3 Then ' เลขเบิ้ล
                    setList = True
                End If


                Dim setArr As New ArrayList
                If setList Then

                    Dim each_set As String = ""
                    ' each_set puts the single digit first and the repeated pair after it.
                    ' Example: "112" has S1 = S2, so each_set is "211" and the three arrangements
                    ' are "211", "121" and "112". "112" equals ORG_VAL, so two new numbers are
                    ' written. For "111" every arrangement is "111" and nothing is added.
                    If S1 = S2 Then
                        each_set = S3 & S1 & S1
                    ElseIf S1 = S3 Then
                        each_set = S2 & S1 & S1
                    ElseIf S2 = S3 Then
                        each_set = S1 & S2 & S2
                    End If
                    ' The three arrangements keep the characters at positions 0,1,2, then 1,0,2,
                    ' then 2,1,0 of each_set, which places the single digit in each of the three
                    ' positions once.
                    setArr.Add(each_set.Chars(0) & each_set.Chars(1) & each_set.Chars(2))
                    setArr.Add(each_set.Chars(1) & each_set.Chars(0) & each_set.Chars(2))
                    setArr.Add(each_set.Chars(2) & each_set.Chars(1) & each_set.Chars(0))

                Else
                    ' All six orders for three different digits. Example: "123" gives 123, 132,
                    ' 213, 231, 312 and 321. Skipping 123 leaves five numbers, each written
                    ' according to the filled boxes.
                    setArr.Add(S1 & S2 & S3)
                    setArr.Add(S1 & S3 & S2)
                    setArr.Add(S2 & S1 & S3)
                    setArr.Add(S2 & S3 & S1)
                    setArr.Add(S3 & S1 & S2)
                    setArr.Add(S3 & S2 & S1)
                End If

                ' The loop runs once per arrangement. Each pass rewrites Tnum.Text, so after the
                ' loop Tnum holds the last arrangement until it is cleared at the end.
                For index As Integer = 0 To setArr.Count - 1

                    ' A match with the typed number is skipped, so the first-pass rows are not
                    ' duplicated.
                    If ORG_VAL = setArr(index) Then
                        Continue For
                    End If
                    Tnum.Text = CStr(setArr(index))

                    '=================================3กลับบน
                    If Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text <> "" Then                'ผสมกลับ
                        ' The branch conditions are the same as in the first three-digit pass, so
                        ' each permutation gets the same row pattern as the typed number.
                        If Label1.Text <> UP Then
                            Numofpart += 1
                        End If
                        Whilecount = 0
                        While Label1.Text <> UP
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                            If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                        End While
                        Dim row As Integer = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = Tup.Text
                        DG.Item(row, 4) = "ผสม"
                        DG.Item(row, 5) = Tdown.Text
                        ' Reversal rows are completed here, unlike first-pass rows. Column 6 gets
                        ' Date.Now formatted with "yyyy/MM/dd hh:mm:ss" followed by RANDOM_ALL()'s
                        ' text as part of the pattern, and columns 7–9 are blanked. "hh" is the
                        ' 12-hour clock.
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        ' The style is looked up by name, the mode text followed by "_Style".
                        ' Every row of the all-three combination uses the UP style, including the
                        ' "โต๊ด" row.
                        DG.Rows(row).Style = DG.Styles(UP & "_Style")

                        ตรวจสอบเลขปิด(row)

                        ' ตรวจสอบเลขปิด runs after every cell is set, and this statement reads the
                        ' cells afterwards, so any change it makes reaches the database. VALUES
                        ' order: column 1, column 3, column 4, column 5, "", com_use.Text, column
                        ' 6, "", "", รหัสบุคคล and แผ่นที่.
                        Dim sql As String = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        connect(sql)
                        ' The same row is added to data_local.DataInDB with a different argument
                        ' order from the insert: com_use.Text, รหัสบุคคล and แผ่นที่ come before
                        ' column 6. Only these three-digit reversal rows are stored by this
                        ' method; other rows are only placed in DG here.
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")

                        ' Fresh search for the second row of this permutation. Without the reset
                        ' the "โต๊ด" row would overwrite the one just stored.
                        row = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next

                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = "โต๊ด"
                        DG.Item(row, 4) = "กลับ"
                        DG.Item(row, 5) = Ttod.Text
                        ' Each row takes its own Date.Now and RANDOM_ALL() call, so the two rows
                        ' of one permutation get separately built column-6 values.
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        DG.Rows(row).Style = DG.Styles(UP & "_Style")

                        ตรวจสอบเลขปิด(row)

                        sql = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        ' The second row is inserted and added locally the same way as the first,
                        ' right after it is built.
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")

                    ElseIf Tup.Text <> "" And Tdown.Text <> "" And Ttod.Text = "" Then ' 3ตอง
                        ' Up and down only: one "ผสม" row per permutation, stored immediately.
                        If Label1.Text <> UP Then
                            Numofpart += 1
                        End If
                        Whilecount = 0
                        While Label1.Text <> UP
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                            If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                        End While
                        Dim row As Integer = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = Tup.Text
                        DG.Item(row, 4) = "ผสม"
                        DG.Item(row, 5) = Tdown.Text
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        DG.Rows(row).Style = DG.Styles(UP & "_Style")

                        ตรวจสอบเลขปิด(row)

                        ' Same insert mapping as above. For this row column 4 holds "ผสม" and
                        ' column 5 the down amount.
                        Dim sql As String = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")

                    ElseIf Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text = "" Then
                        ' Up and tod only: one "กลับ" row per permutation carrying the tod amount.
                        If Label1.Text <> UP Then
                            Numofpart += 1
                        End If
                        Whilecount = 0
                        While Label1.Text <> UP
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                            If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                        End While
                        Dim row As Integer = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = Tup.Text
                        ' Column 4 is "กลับ" and column 5 the tod amount, matching the first-pass
                        ' layout for this combination.
                        DG.Item(row, 4) = "กลับ"
                        DG.Item(row, 5) = Ttod.Text
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        DG.Rows(row).Style = DG.Styles(UP & "_Style")

                        ตรวจสอบเลขปิด(row)

                        Dim sql As String = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")

                    ElseIf Tup.Text = "" And Ttod.Text <> "" And Tdown.Text <> "" Then
                        ' Tod and down without up: two "โต๊ด" rows per permutation, both stored
                        ' and both styled and switched as UP.
                        If Label1.Text <> UP Then
                            Numofpart += 1
                        End If
                        Whilecount = 0
                        While Label1.Text <> UP
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                            If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                        End While
                        Dim row As Integer = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        ' The first "โต๊ด" row carries the down amount after "ผสม".
                        DG.Item(row, 3) = "โต๊ด"
                        DG.Item(row, 4) = "ผสม"
                        DG.Item(row, 5) = Tdown.Text
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        DG.Rows(row).Style = DG.Styles(UP & "_Style")

                        ตรวจสอบเลขปิด(row)

                        Dim sql As String = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")

                        ' Second search, for the "กลับ" row that carries the tod amount.
                        row = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = "โต๊ด"
                        DG.Item(row, 4) = "กลับ"
                        DG.Item(row, 5) = Ttod.Text
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        DG.Rows(row).Style = DG.Styles(UP & "_Style")

                        ตรวจสอบเลขปิด(row)

                        sql = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")

                    ElseIf Tup.Text <> "" And Tdown.Text = "" And Ttod.Text = "" Then 'บน
                        ' Up only: a single-amount row, so columns 4 and 5 are not written for it.
                        If Label1.Text <> UP Then
                            Numofpart += 1
                        End If
                        Whilecount = 0
                        While Label1.Text <> UP
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                            If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                        End While
                        Dim row As Integer = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = Tup.Text
                        ' Reversal single-amount rows still get the column 6 stamp and blank
                        ' columns 7–9 before they are checked and stored.
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        DG.Rows(row).Style = DG.Styles(UP & "_Style")

                        ตรวจสอบเลขปิด(row)

                        Dim sql As String = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")

                    ElseIf Tup.Text = "" And Tdown.Text <> "" And Ttod.Text = "" Then 'ล่าง
                        ' Down only: switches Label1 to DOWN and uses the DOWN style for the row.
                        If Label1.Text <> DOWN Then
                            Numofpart += 1
                        End If
                        Whilecount = 0
                        While Label1.Text <> DOWN
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                            If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                        End While
                        Dim row As Integer = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = Tdown.Text
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        ' The style follows the mode actually used, unlike the combined branches,
                        ' which always use UP.
                        DG.Rows(row).Style = DG.Styles(DOWN & "_Style")

                        ตรวจสอบเลขปิด(row)

                        Dim sql As String = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")


                    ElseIf Tup.Text = "" And Tdown.Text = "" And Ttod.Text <> "" Then 'โต๊ด
                        ' Tod only: switches Label1 to TOD and uses the TOD style.
                        If Label1.Text <> TOD Then
                            Numofpart += 1
                        End If
                        Whilecount = 0
                        While Label1.Text <> TOD
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                            If Not chkWhileLoop(WhilecountTotal, "ตาราง") Then Exit While
                        End While
                        Dim row As Integer = 0
                        For DG_Row As Integer = 1 To DG.Rows.Count - 1
                            If DG.Item(DG_Row, 1) = "" Then
                                row = DG_Row
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If row = 0 Then row = DG.Rows.Count - 1
                        DG.Item(row, 1) = Tnum.Text
                        DG.Item(row, 2) = "x"
                        DG.Item(row, 3) = Ttod.Text
                        DG.Item(row, 6) = Format(Date.Now, "yyyy/MM/dd hh:mm:ss" & RANDOM_ALL())
                        DG.Item(row, 7) = ""
                        DG.Item(row, 8) = ""
                        DG.Item(row, 9) = ""
                        DG.Rows(row).Style = DG.Styles(TOD & "_Style")

                        ตรวจสอบเลขปิด(row)

                        ' Same insert for the tod row. Its column 3 holds the tod amount, so the
                        ' ประเภท value carries an amount here.
                        Dim sql As String = String.Format("INSERT INTO ""lotto32"" (""แผ่นที่"", ""ประเภท"", ""เลข"", ""แทง"", ""กลับ"", ""โพย"",""วันที่"", ""แทงบน"",""ตัวคูณ"", ""รหัสบุคคล"", ""แผ่นบงว""  ) VALUES ( '{0}', '{1}', '{2}', '{3}', '{4}', '{5}', '{6}' ,'{7}', '{8}', '{9}', '{10}')", _
                                                DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, DG.Item(row, 6), "", "", รหัสบุคคล, แผ่นที่)
                        connect(sql)
                        data_local.DataInDB.AddDataInDBRow(DG.Item(row, 1), DG.Item(row, 3), DG.Item(row, 4), DG.Item(row, 5), "", com_use.Text, รหัสบุคคล, แผ่นที่, DG.Item(row, 6), "", "")

                    End If

                Next
                ' keychange and SUM run once after all permutations, and only on the three-digit
                ' reversal path.
                keychange = True
                SUM()

            End If

        End If

        ' Padding: one blank row per counted mode switch. Example: Numofpart 2 appends two empty
        ' rows after everything written above.
        For i = 1 To Numofpart
            DG.Rows.Add()
        Next

        ' The reversal checkbox is reset so the next entry starts unticked, with its text set to
        ' "ไม่กลับ".
        CheckBoxกลับ.Enabled = True
        CheckBoxกลับ.Checked = False
        CheckBoxกลับ.Text = "ไม่กลับ"
        Tnum.Focus()

        ' Tnum is cleared only here, after every block has read it and the reversal passes have
        ' overwritten it. clearbox(False) follows and focus returns to Tnum for the next entry.
        Tnum.Text = ""
        clearbox(False)
        Tnum.Focus()


    End Sub


End Class
