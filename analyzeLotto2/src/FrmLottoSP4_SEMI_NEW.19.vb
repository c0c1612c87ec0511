' Turns one typed entry into rows of DG: a number in Tnum plus amounts in Tup, Tdown and Ttod. It
' can also repeat the entry for the reversed or permuted number. DO_COMMAND first stops when the
' server is closed for non-admins or a trial total is reached. It then expands '+' sums, runs the
' chk_ checks and writes rows whose layout depends on the number's length and on which amount
' fields are filled. Before each write it calls searchLastMode until Label1 shows the needed mode,
' counting mode switches so that many blank rows are appended at the end. Only rows from the
' three-digit permutation pass also go to the ram_lotto table through connect and into
' data_local.DataInDB_SEMI_NEWW, with SqlValue escaping the values.
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Handles one entry from start to finish and returns nothing. All its effects go through form
    ''' state: the four text fields, DG, Label1, keychange and the reversal check box, plus the
    ''' database and data_local on the three-digit reversal path. It overwrites Tnum and the amount
    ''' fields while it runs, so callers should not read them afterwards.
    ''' </summary>
    Sub DO_COMMAND()
        ' Non-admin logins are turned away with an error box while Server_STATUS is "CLOSE". With
        ' program_login_mode "ADMIN" the check passes whatever the server status. Nothing has been
        ' changed yet when it exits.
        If Server_STATUS = "CLOSE" And program_login_mode <> "ADMIN" Then
            MessageBox.Show("ŮŚŃęŢÖÖáĹÐşĘ¶úēÒę§ÂúčăřÅĒâ»Ŕ¡ŇŢÔ§¨Ň§é ˘¢-żµľøüóÊËŇŁ", "żµľ¨Ň§é", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' In trial mode the running total in LTOTAL_c caps entry. At 50000 or more, for example
        ' exactly 50000, the sub shows a message and stops before touching any field. CDec raises
        ' an error if LTOTAL_c is empty or not a number.
        If ISTrial = True Then
            If CDec(LTOTAL_c.Text) >= 50000 Then
                MessageBox.Show("ČăęŃèá©ŇçÊÁÄÁ ˘ˇŠăĘ¨ŠãęŮŚŃęÇŃă¨ŢÑ´Éú§Ş¡ŇŢúŮóÒóČÊčł ě ÙŮĂôŘ§§é©ÎĚ")

                Exit Sub

            End If
        End If

        ' Any amount field containing '+' is replaced by evaluate's result before anything else
        ' reads it, so the chk_ calls and the rows below see the evaluated value, not the typed
        ' sum. Fields without '+' are left exactly as typed.
        If Tup.Text <> "" Then
            If Tup.Text.IndexOf("+") <> -1 Then
                ' The result is written back into the field itself, so the computed amount is what
                ' later appears in DG.
                Tup.Text = evaluate(Tup.Text)
            End If

        End If

        If Tdown.Text <> "" Then
            If Tdown.Text.IndexOf("+") <> -1 Then
                Tdown.Text = evaluate(Tdown.Text)
            End If

        End If

        If Ttod.Text <> "" Then
            If Ttod.Text.IndexOf("+") <> -1 Then
                Ttod.Text = evaluate(Ttod.Text)
            End If

        End If

        ' Dispatch by digit count: one, two or three digits choose the run, two-digit or
        ' three-digit check for the up amount. Numbers of four or more digits get no up check
        ' here, and a later branch ignores Tup for them as well.
        If Tup.Text <> "" Then
            If Tnum.Text.Length = 1 Then
                chk_runup(Tup.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 2 Then
                chk_2up(Tup.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 3 Then
                chk_3up(Tup.Text, Tnum.Text)
            End If

        End If

        ' Same dispatch for the down amount. As with up, numbers longer than three digits are not
        ' checked.
        If Tdown.Text <> "" Then
            If Tnum.Text.Length = 1 Then
                chk_rundown(Tdown.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 2 Then
                chk_2down(Tdown.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 3 Then
                chk_3down(Tdown.Text, Tnum.Text)
            End If
        End If


        If Ttod.Text <> "" Then

            ' Tod is checked only for two or more digits. A one-digit number with Ttod filled gets
            ' no check here and no row further down. chk_3tod also receives numbers longer than
            ' three digits.
            If Tnum.Text.Length = 2 Then
                chk_2tod(Ttod.Text, Tnum.Text)
            ElseIf Tnum.Text.Length >= 3 Then

                chk_3tod(Ttod.Text, Tnum.Text)
            End If
        End If


        ' countlinedata counts how many times a block found Label1 showing a mode other than the
        ' one it needed. Example: a one-digit entry with Tup and Tdown filled, starting with
        ' Label1 showing DOWN, adds 1 in the up block and 1 in the down block, so two blank rows
        ' are appended at the end.
        Dim countlinedata As Integer = 0

        ' One-digit numbers give at most two rows, one for Tup and one for Tdown. Each amount sits
        ' on its own row in column 3.
        If Tnum.Text.Length = 1 Then

            If Tup.Text <> "" Then

                ' The count is taken before the loop because the loop makes the comparison true;
                ' checking after it would never count anything.
                If Label1.Text <> UP Then

                    countlinedata = countlinedata + 1
                End If

                ' Repeats searchLastMode and reselects column 1 of the last row until Label1
                ' equals UP. The loop has no limit of its own, so it ends only when those calls
                ' leave Label1 showing UP.
                Do Until Label1.Text = UP
                    searchLastMode()                                                 'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                Loop

                Dim countrow As Integer = 0

                ' This finds the first row whose number cell is empty. If every row is filled,
                ' the writes below land on the row just added.
                For i As Integer = 1 To DG.Rows.Count - 1                                      'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    ' The search starts at row 1, so row 0 is never reused even if its column-1
                    ' cell is empty. An empty number cell marks a row as free for writing.
                    If DG(i, 1) = "" Then                                                 '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                ' A row is added on every write, even when an empty row was found above, so DG
                ' gains a spare row each time. The count is read after the add, so the fallback
                ' index on the next line points at the new row.
                DG.Rows.Add()
                ' countrow stays 0 only when no empty row was found, because the search starts at
                ' 1 and never yields 0.
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                ' Column 2 receives this same fixed text in every row the sub writes, in each
                ' branch below.
                DG(countrow, 2) = "ÂÔˇ"                                                   'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Tup.Text
                ' The selection lands on the amount cell just written before moving back to column
                ' 1 of the last row, the same cell the mode loops select.
                DG.Select(countrow, 3)

                ' keychange is set after every written row; nothing in this sub sets it back to
                ' False.
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                        '˘ŁÑşËÇÂ
            End If

            If Tdown.Text <> "" Then

                ' Same steps as the up block, but the wait is for DOWN and the amount comes from
                ' Tdown. When both fields are filled the up row is written first, so the mode may
                ' be switched twice in one entry.
                If Label1.Text <> DOWN Then
                    countlinedata = countlinedata + 1
                End If

                Do Until Label1.Text = DOWN
                    searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                      '˘ŁÑş
                Loop

                Dim countrow As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1                           'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                      '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                   'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Tdown.Text
                DG.Select(countrow, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
            End If

        ElseIf Tnum.Text.Length = 2 Then
            ' keytrue records that the up row already carries the down amount, so the separate
            ' down row below is skipped.
            Dim keytrue As Boolean = False

            If Tup.Text <> "" Then
                If Label1.Text <> UP Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = UP
                    searchLastMode()                                                 'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                Loop
                Dim countrow As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1                                'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                          '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Tup.Text
                ' Up and down share one row only when Tnum is numeric, Tdown is filled and Tnum
                ' has no '/'. Example: Tnum "25" with Tup "10" and Tdown "20" gives one row with
                ' 10 in column 3, the marker in column 4 and 20 in column 5. With Tdown empty,
                ' only column 3 is filled.
                If IsNumeric(Tnum.Text) = True And Tdown.Text <> "" And Tnum.Text.IndexOf("/") = -1 Then

                    DG(countrow, 4) = "µ"
                    DG(countrow, 5) = Tdown.Text

                    ' On a combined row the selection ends on column 5, otherwise on column 3.
                    DG.Select(countrow, 5)
                    keytrue = True
                Else
                    DG.Select(countrow, 3)

                End If
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
            End If


            ' When keytrue is set, Tdown is already in column 5 of the up row and must not be
            ' written a second time.
            If keytrue = False Then
                If Tdown.Text <> "" Then
                    If Label1.Text <> DOWN Then
                        countlinedata = countlinedata + 1
                    End If
                    Do Until Label1.Text = DOWN
                        searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                        DG.Select(DG.Rows.Count - 1, 1, True)                                        '˘ŁÑş
                    Loop
                    Dim countrow As Integer = 0

                    For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                        If DG(i, 1) = "" Then                                         '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                            countrow = i
                            Exit For
                        End If
                    Next
                    DG.Rows.Add()
                    If countrow = 0 Then countrow = DG.Rows.Count - 1
                    DG(countrow, 1) = Tnum.Text
                    DG(countrow, 2) = "ÂÔˇ"                                                     'ˇÓËÁ´ËÇÂ
                    DG(countrow, 3) = Tdown.Text
                    DG.Select(countrow, 3)
                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)                                   '˘ŁÑşËÇÂ
                End If
            End If

            ' A two-digit tod amount always gets its own row, whatever keytrue holds, and waits
            ' for Label1 to show TOD.
            If Ttod.Text <> "" Then
                If Label1.Text <> TOD Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = TOD
                    searchLastMode()                                                 'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                Loop
                Dim countrow As Integer = 0
                For i As Integer = 1 To DG.Rows.Count - 1                                'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                          '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                ' Written alone, Ttod goes in column 3. The three-digit combined rows put it in
                ' column 5 instead.
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                   'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Ttod.Text
                DG.Select(countrow, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
            End If

        ElseIf Tnum.Text.Length = 3 Then

            ' Three digits: each of the seven non-empty combinations of Tup, Tdown and Ttod has
            ' its own branch, and all three empty writes nothing. Every combination that includes
            ' Tup, or pairs Tdown with Ttod, uses the UP mode.
            If Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text <> "" Then
                If Label1.Text <> UP Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = UP
                    searchLastMode()                                                'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                Loop
                Dim countrow As Integer = 0
                For i As Integer = 1 To DG.Rows.Count - 1                                'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                          '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                    'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Tup.Text
                ' With all three filled, the first row puts Tup in column 3 and Tdown in column 5
                ' around the column-4 marker, and a second row follows for Ttod.
                DG(countrow, 4) = "µ"
                DG(countrow, 5) = Tdown.Text
                DG.Select(countrow, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                          '˘ŁÑşËÇÂ
                ' countrow is cleared before the second search. Otherwise a leftover index would
                ' make the fallback on the next line skip, and the row just written would be
                ' overwritten.
                countrow = 0
                For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                         '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                     'ˇÓËÁ´ËÇÂ
                ' The tod row puts a fixed marker in column 3 in place of an up amount and the
                ' Ttod amount in column 5, keeping the same column layout as the up/down row.
                DG(countrow, 3) = "č"
                DG(countrow, 4) = "µ"
                DG(countrow, 5) = Ttod.Text
                DG.Select(countrow, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ

            ElseIf Tup.Text <> "" And Tdown.Text <> "" And Ttod.Text = "" Then
                ' Up and down without tod: one combined row, laid out like the first row of the
                ' three-field case.
                If Label1.Text <> UP Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = UP
                    searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                          '˘ŁÑş
                Loop
                Dim countrow As Integer = 0
                For i As Integer = 1 To DG.Rows.Count - 1                             'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                        '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Tup.Text
                DG(countrow, 4) = "µ"
                DG(countrow, 5) = Tdown.Text
                DG.Select(countrow, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
            ElseIf Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text = "" Then

                ' Up and tod without down: a single row with Ttod in column 5 beside Tup, not a
                ' separate tod row.
                If Label1.Text <> UP Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = UP
                    searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                Loop
                Dim countrow As Integer = 0
                For i As Integer = 1 To DG.Rows.Count - 1                               'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                       '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Tup.Text
                DG(countrow, 4) = "µ"
                DG(countrow, 5) = Ttod.Text
                DG.Select(countrow, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
            ElseIf Tup.Text = "" And Ttod.Text <> "" And Tdown.Text <> "" Then

                ' With no up amount the mode is still UP. Both rows carry the column-3 marker, the
                ' first with Tdown and the second with Ttod in column 5.
                If Label1.Text <> UP Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = UP
                    searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                          '˘ŁÑş
                Loop
                Dim countrow As Integer = 0
                For i As Integer = 1 To DG.Rows.Count - 1                             'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                        '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                'ˇÓËÁ´ËÇÂ
                ' The marker keeps column 3 non-empty even though no up amount was typed.
                DG(countrow, 3) = "č"
                DG(countrow, 4) = "µ"
                DG(countrow, 5) = Tdown.Text
                DG.Select(countrow, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
                countrow = 0
                For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                         '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                     'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = "č"
                DG(countrow, 4) = "µ"
                DG(countrow, 5) = Ttod.Text
                DG.Select(countrow, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
            ElseIf Tup.Text <> "" And Tdown.Text = "" And Ttod.Text = "" Then

                ' Single-field cases use their own mode: UP here, DOWN and TOD in the next two
                ' branches, each with the amount in column 3.
                If Label1.Text <> UP Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = UP
                    searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                          '˘ŁÑş
                Loop
                Dim countrow As Integer = 0
                For i As Integer = 1 To DG.Rows.Count - 1                            'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                     '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                           'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Tup.Text
                DG.Select(countrow, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                    '˘ŁÑşËÇÂ
            ElseIf Tup.Text = "" And Tdown.Text <> "" And Ttod.Text = "" Then

                ' Down-only rows wait for DOWN, unlike the down-plus-tod case above, which waits
                ' for UP.
                If Label1.Text <> DOWN Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = DOWN
                    searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                Loop
                Dim countrow As Integer = 0

                For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                      '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                  'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Tdown.Text
                DG.Select(countrow, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)                                  '˘ŁÑşËÇÂ
            ElseIf Tup.Text = "" And Tdown.Text = "" And Ttod.Text <> "" Then

                ' Tod-only rows wait for TOD and put Ttod in column 3.
                If Label1.Text <> TOD Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = TOD
                    searchLastMode()                                             'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                       '˘ŁÑş
                Loop
                Dim countrow As Integer = 0
                For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                      '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                  'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Ttod.Text
                DG.Select(countrow, 3)
                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)                                       '˘ŁÑşËÇÂ
            End If
        ElseIf Tnum.Text.Length > 3 Then

            ' Four or more digits: only Ttod is written, and Tup and Tdown are ignored for such
            ' numbers, in line with the checks above that call only chk_3tod for them.
            If Ttod.Text <> "" Then
                If Label1.Text <> TOD Then
                    countlinedata = countlinedata + 1
                End If
                Do Until Label1.Text = TOD
                    searchLastMode()                                             'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                    DG.Select(DG.Rows.Count - 1, 1, True)                                       '˘ŁÑş
                Loop
                Dim countrow As Integer = 0
                For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                    If DG(i, 1) = "" Then                                      '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                        countrow = i
                        Exit For
                    End If
                Next
                ' Same single-row layout as the three-digit tod-only case.
                DG.Rows.Add()
                If countrow = 0 Then countrow = DG.Rows.Count - 1
                DG(countrow, 1) = Tnum.Text
                DG(countrow, 2) = "ÂÔˇ"                                                   'ˇÓËÁ´ËÇÂ
                DG(countrow, 3) = Ttod.Text
                DG.Select(countrow, 3)
                keychange = True

                DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
            End If
        End If

        ' Second pass when CheckBoxกลับ is ticked. The first pass has already written the typed
        ' number, so this part writes only the other orders of its digits. Numbers of any length
        ' other than two or three add nothing here.
        If CheckBoxกลับ.Checked = True Then
            ' AndAlso keeps Tnum.Text(1) from being read unless the length is already known to be
            ' 2.
            If Tnum.Text.Length = 2 AndAlso Tnum.Text(0) <> Tnum.Text(1) Then

                ' Reversal swaps the two digits, for example "12" becomes "21", and then repeats
                ' the same entries for the new number. For "11" the reversed number is the same,
                ' so nothing more is added.
                Tnum.Text = Tnum.Text(1) & Tnum.Text(0)
                ' keytrue is declared anew in this block, so the value from the first pass does
                ' not carry over.
                Dim keytrue As Boolean = False

                If Tup.Text <> "" Then
                    If Label1.Text <> UP Then
                        countlinedata = countlinedata + 1
                    End If
                    Do Until Label1.Text = UP
                        searchLastMode()                                                 'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                        DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                    Loop
                    Dim countrow As Integer = 0

                    For i As Integer = 1 To DG.Rows.Count - 1                                'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                        If DG(i, 1) = "" Then                                          '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                            countrow = i
                            Exit For
                        End If
                    Next
                    DG.Rows.Add()
                    If countrow = 0 Then countrow = DG.Rows.Count - 1
                    DG(countrow, 1) = Tnum.Text
                    DG(countrow, 2) = "ÂÔˇ"                                                'ˇÓËÁ´ËÇÂ
                    DG(countrow, 3) = Tup.Text

                    ' This combined-row test checks only that the reversed Tnum is numeric and
                    ' Tdown is filled; this pass has no '/' test.
                    If IsNumeric(Tnum.Text) = True And Tdown.Text <> "" Then

                        DG(countrow, 4) = "µ"
                        DG(countrow, 5) = Tdown.Text

                        DG.Select(countrow, 5)
                        keytrue = True
                    Else

                        DG.Select(countrow, 3)

                    End If

                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
                End If

                If keytrue = False Then
                    If Tdown.Text <> "" Then
                        If Label1.Text <> DOWN Then
                            countlinedata = countlinedata + 1
                        End If
                        Do Until Label1.Text = DOWN
                            searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                            DG.Select(DG.Rows.Count - 1, 1, True)                                        '˘ŁÑş
                        Loop
                        Dim countrow As Integer = 0

                        For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                         '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                     'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = Tdown.Text
                        DG.Select(countrow, 3)
                        keychange = True
                        DG.Select(DG.Rows.Count - 1, 1, True)                                   '˘ŁÑşËÇÂ
                    End If
                End If

                ' The reversed number gets its own tod row, as in the first pass.
                If Ttod.Text <> "" Then
                    If Label1.Text <> TOD Then
                        countlinedata = countlinedata + 1
                    End If
                    Do Until Label1.Text = TOD
                        searchLastMode()                                                 'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                        DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                    Loop
                    Dim countrow As Integer = 0
                    For i As Integer = 1 To DG.Rows.Count - 1                                'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                        If DG(i, 1) = "" Then                                          '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                            countrow = i
                            Exit For
                        End If
                    Next
                    DG.Rows.Add()
                    If countrow = 0 Then countrow = DG.Rows.Count - 1
                    DG(countrow, 1) = Tnum.Text
                    DG(countrow, 2) = "ÂÔˇ"                                                   'ˇÓËÁ´ËÇÂ
                    DG(countrow, 3) = Ttod.Text
                    DG.Select(countrow, 3)
                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)                                         '˘ŁÑşËÇÂ
                End If

            ElseIf Tnum.Text.Length = 3 Then
                ' lastbox3 keeps the typed number so the loop can skip the order the first pass
                ' already wrote.
                Dim lastbox3 As String = Tnum.Text
                Dim keychangetoD As Boolean = False
                Dim num1 As String = Tnum.Text(0)
                Dim num2 As String = Tnum.Text(1)
                Dim num3 As String = Tnum.Text(2)


                ' A repeated digit means fewer distinct orders. Example: "112", "121" and "211"
                ' are the only orders of those digits, while "123" has six.
                If num1 = num2 Or num1 = num3 Or num2 = num3 Then
                    keychangetoD = True
                End If
                Dim L As New ArrayList()
                If keychangetoD = True Then
                    Dim Cs As String = ""
                    ' Cs puts the single digit first and the pair after it, whatever the typed
                    ' order. Example: "121" matches num1 = num3, so Cs = "2" & "1" & "1" = "211";
                    ' "122" matches num2 = num3 and gives "122".
                    If num1 = num2 Then
                        Cs = num3 & num1 & num1
                    ElseIf num1 = num3 Then
                        Cs = num2 & num1 & num1
                    ElseIf num2 = num3 Then
                        Cs = num1 & num2 & num2
                    End If
                    ' From Cs = "211" the three adds give "211", "121" and "112"; from "122" they
                    ' give "122", "212" and "221". For "111" all three are "111", equal to
                    ' lastbox3, so every pass is skipped and no row is added.
                    L.Add(Cs(0) & Cs(1) & Cs(2))
                    L.Add(Cs(1) & Cs(0) & Cs(2))
                    L.Add(Cs(2) & Cs(1) & Cs(0))
                Else

                    ' All six orders of three different digits. Example: "123" gives "123", "132",
                    ' "213", "231", "312" and "321". After skipping the typed "123", five numbers
                    ' are written.
                    L.Add(num1 & num2 & num3)
                    L.Add(num1 & num3 & num2)
                    L.Add(num2 & num1 & num3)
                    L.Add(num2 & num3 & num1)
                    L.Add(num3 & num1 & num2)
                    L.Add(num3 & num2 & num1)
                End If

                ' Each order is written with the same branch rules as the first three-digit pass.
                ' Every row here also gets an id and fixed values in columns 6 to 9, is styled,
                ' sent to ram_lotto and added to the local table.
                For F As Integer = 0 To L.Count - 1
                    ' The skip compares text, so the typed number is not written a second time.
                    If lastbox3 = L(F) Then Continue For
                    ' Tnum.Text is overwritten on each pass, so the rows below read the current
                    ' order; Tnum is cleared at the end of the sub.
                    Tnum.Text = L(F)
                    If Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text <> "" Then
                        If Label1.Text <> UP Then
                            countlinedata = countlinedata + 1
                        End If
                        Do Until Label1.Text = UP
                            searchLastMode()                                                'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                            DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                        Loop
                        Dim countrow As Integer = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                                'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                          '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        ' The first row of a pair is laid out like the first pass's up/down row,
                        ' with columns 6 to 9 filled below.
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                    'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = Tup.Text
                        DG(countrow, 4) = "µ"
                        DG(countrow, 5) = Tdown.Text
                        ' Column 6 gets an id from Date.Now formatted as day of month, minutes and
                        ' seconds, with RANDOM_ALL's result appended to the format pattern. The
                        ' same value goes to the cateloy column of the insert and to the local
                        ' row, tying the three records together.
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        ' Columns 7 to 9 hold fixed values, "SP4", "1" and a fixed text, and are
                        ' not part of the insert.
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"

                        ' Rows here take the style named by UP plus "Style"; only the down-only
                        ' and tod-only branches use the DOWN or TOD style.
                        DG.Rows(countrow).Style = DG.Styles(UP & "Style")

                        Dim sql As String
                        ' Placeholders {0} to {6} take column 1, columns 3, 4 and 5, the fixed
                        ' type text, com_use.Text and the column-6 id, in that order. Every value
                        ' except the type text passes through SqlValue so it can sit inside the
                        ' quoted literals.
                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                        SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "µÓ˘Ň§˘éžĘ§ËŇĂ", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        ' The row is already in DG when connect runs the insert, and the local
                        ' table is updated only after it.
                        Call connect(sql)

                        ' The same cell values go into data_local.DataInDB_SEMI_NEWW, together
                        ' with รหัสบุคคล, แผ่นที่ and the column-6 id, without passing through
                        ' SqlValue.
                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                      DG(countrow, 4), DG(countrow, 5), "µÓ˘Ň§˘éžĘ§ËŇĂ", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                        ' Reset before the second search of the pair, as in the first pass, so the
                        ' fallback points at a new row and not at the up/down row just written.
                        countrow = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                         '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                     'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = "č"
                        DG(countrow, 4) = "µ"
                        DG(countrow, 5) = Ttod.Text
                        ' This row makes its own call to Date.Now and RANDOM_ALL, so its id is
                        ' built separately from the row above.
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"

                        DG.Rows(countrow).Style = DG.Styles(UP & "Style")

                        ' The tod row of the pair is inserted with the same fixed type text as the
                        ' up/down row, not the one the tod-only branch uses.
                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                        SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "µÓ˘Ň§˘éžĘ§ËŇĂ", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        Call connect(sql)

                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                      DG(countrow, 4), DG(countrow, 5), "µÓ˘Ň§˘éžĘ§ËŇĂ", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                    ElseIf Tup.Text <> "" And Tdown.Text <> "" And Ttod.Text = "" Then
                        If Label1.Text <> UP Then
                            countlinedata = countlinedata + 1
                        End If
                        Do Until Label1.Text = UP
                            searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                            DG.Select(DG.Rows.Count - 1, 1, True)                                          '˘ŁÑş
                        Loop
                        Dim countrow As Integer = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                             'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                        '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        ' Up and down without tod: one combined row, one insert and one local row
                        ' per order.
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = Tup.Text
                        DG(countrow, 4) = "µ"
                        DG(countrow, 5) = Tdown.Text
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"

                        DG.Rows(countrow).Style = DG.Styles(UP & "Style")

                        Dim sql As String
                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                        SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "µÓ˘Ň§˘éžĘ§ËŇĂ", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        Call connect(sql)

                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                      DG(countrow, 4), DG(countrow, 5), "µÓ˘Ň§˘éžĘ§ËŇĂ", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                    ElseIf Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text = "" Then

                        If Label1.Text <> UP Then
                            countlinedata = countlinedata + 1
                        End If
                        Do Until Label1.Text = UP
                            searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                            DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                        Loop
                        Dim countrow As Integer = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                               'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                       '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = Tup.Text
                        DG(countrow, 4) = "µ"
                        ' Ttod lands in column 5 and so fills the fourth insert value, the same
                        ' slot Tdown uses in the up/down rows.
                        DG(countrow, 5) = Ttod.Text
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"

                        DG.Rows(countrow).Style = DG.Styles(UP & "Style")

                        Dim sql As String
                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                        SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "µÓ˘Ň§˘éžĘ§ËŇĂ", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        Call connect(sql)

                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                      DG(countrow, 4), DG(countrow, 5), "µÓ˘Ň§˘éžĘ§ËŇĂ", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                    ElseIf Tup.Text = "" And Ttod.Text <> "" And Tdown.Text <> "" Then

                        ' As in the first pass, down plus tod waits for UP and writes two marker
                        ' rows, each inserted and stored separately.
                        If Label1.Text <> UP Then
                            countlinedata = countlinedata + 1
                        End If
                        Do Until Label1.Text = UP
                            searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                            DG.Select(DG.Rows.Count - 1, 1, True)                                          '˘ŁÑş
                        Loop
                        Dim countrow As Integer = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                             'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                        '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = "č"
                        DG(countrow, 4) = "µ"
                        DG(countrow, 5) = Tdown.Text
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"

                        DG.Rows(countrow).Style = DG.Styles(UP & "Style")

                        Dim sql As String
                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                        SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "µÓ˘Ň§˘éžĘ§ËŇĂ", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        Call connect(sql)

                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                      DG(countrow, 4), DG(countrow, 5), "µÓ˘Ň§˘éžĘ§ËŇĂ", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                        ' Cleared again so the second row of this pair cannot reuse the first
                        ' row's index.
                        countrow = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                      '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1

                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                 'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = "č"
                        DG(countrow, 4) = "µ"
                        DG(countrow, 5) = Ttod.Text
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"

                        DG.Rows(countrow).Style = DG.Styles(UP & "Style")

                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                        SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "µÓ˘Ň§˘éžĘ§ËŇĂ", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        Call connect(sql)

                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                DG(countrow, 4), DG(countrow, 5), "µÓ˘Ň§˘éžĘ§ËŇĂ", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                    ElseIf Tup.Text <> "" And Tdown.Text = "" And Ttod.Text = "" Then
                        If Label1.Text <> UP Then
                            countlinedata = countlinedata + 1
                        End If
                        Do Until Label1.Text = UP
                            searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                            DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                        Loop
                        Dim countrow As Integer = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                                'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                          '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                   'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = Tup.Text
                        ' Columns 4 and 5 are left unset on single-amount rows; SqlValue converts
                        ' whatever those cells hold to text for the insert.
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"

                        DG.Rows(countrow).Style = DG.Styles(UP & "Style")

                        Dim sql As String
                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                        SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "µÓ˘Ň§˘éžĘ§ËŇĂ", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        Call connect(sql)

                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                     DG(countrow, 4), DG(countrow, 5), "µÓ˘Ň§˘éžĘ§ËŇĂ", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                    ElseIf Tup.Text = "" And Tdown.Text <> "" And Ttod.Text = "" Then
                        If Label1.Text <> DOWN Then
                            countlinedata = countlinedata + 1
                        End If
                        Do Until Label1.Text = DOWN
                            searchLastMode()                                               'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                            DG.Select(DG.Rows.Count - 1, 1, True)                                           '˘ŁÑş
                        Loop
                        Dim countrow As Integer = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                                'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                          '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                    'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = Tdown.Text
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"
                        ' Down-only rows take the DOWN style and, in the insert, a type text
                        ' different from the UP rows.
                        DG.Rows(countrow).Style = DG.Styles(DOWN & "Style")


                        Dim sql As String
                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                        SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "ÂÔˇáŇĂ", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        Call connect(sql)

                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                     DG(countrow, 4), DG(countrow, 5), "ÂÔˇáŇĂ", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                    ElseIf Tup.Text = "" And Tdown.Text = "" And Ttod.Text <> "" Then
                        ' Tod-only orders wait for TOD, as in the first pass.
                        If Label1.Text <> TOD Then
                            countlinedata = countlinedata + 1
                        End If
                        Do Until Label1.Text = TOD
                            searchLastMode()                                             'עé§Ó¨Ńą¤ŘéŕĘÁ¨Ńą˝Ň·Ń§éËÁ´ 
                            DG.Select(DG.Rows.Count - 1, 1, True)                                       '˘ŁÑş
                        Loop
                        Dim countrow As Integer = 0
                        For i As Integer = 1 To DG.Rows.Count - 1                              'Ęčç˘ŁÑşŕ˘éŇ¨ŇˇŕˇčŇç
                            If DG(i, 1) = "" Then                                      '·Ń¡ŕ§ÔčÁÍ¨ˇÇčŇç 
                                countrow = i
                                Exit For
                            End If
                        Next
                        DG.Rows.Add()
                        If countrow = 0 Then countrow = DG.Rows.Count - 1
                        DG(countrow, 1) = Tnum.Text
                        DG(countrow, 2) = "ÂÔˇ"                                                 'ˇÓËÁ´ËÇÂ
                        DG(countrow, 3) = Ttod.Text
                        DG(countrow, 6) = Format(Date.Now, "ddmmss" & RANDOM_ALL())
                        DG(countrow, 7) = "SP4"
                        DG(countrow, 8) = "1"
                        DG(countrow, 9) = "ÂÔˇ"
                        ' Tod-only rows take the TOD style and a third type text.
                        DG.Rows(countrow).Style = DG.Styles(TOD & "Style")

                        Dim sql As String
                        sql = String.Format("INSERT INTO `ram_lotto`(`num`,`up`,`down`,`reward1`,`type`,`date`,`cateloy`) values ('{0}','{1}','{2}','{3}','{4}','{5}','{6}')", _
                       SqlValue(DG(countrow, 1)), SqlValue(DG(countrow, 3)), SqlValue(DG(countrow, 4)), SqlValue(DG(countrow, 5)), "ËŇ«", SqlValue(com_use.Text), SqlValue(DG(countrow, 6)), รหัสบุคคล, แผ่นที่)
                        Call connect(sql)

                        data_local.DataInDB_SEMI_NEWW.AddDataInDB_SEMI_NEWWRow(DG(countrow, 1), DG(countrow, 3), _
                                                     DG(countrow, 4), DG(countrow, 5), "ËŇ«", com_use.Text, รหัสบุคคล, แผ่นที่, DG(countrow, 6), "ÂÔˇ")

                    End If
                Next

                ' keychange is set once more after the loop, so it is True even when every order
                ' was skipped, as with "111".
                keychange = True

                ' SUM runs only after the three-digit permutation pass; no other path through this
                ' sub calls it.
                Call SUM()


            End If

        End If

        ' One blank row is appended for each mode switch counted above; when the count is zero,
        ' none are added.
        For i As Integer = 1 To countlinedata
            DG.Rows.Add()
        Next

        ' The reversal box is re-enabled, unchecked and given its fixed caption after every entry,
        ' so each entry must tick it again to get a reversal.
        CheckBoxกลับ.Enabled = True
        CheckBoxกลับ.Checked = False
        CheckBoxกลับ.Text = "ËÇÂ¨ÖŇˇËÇÂ"
        Tnum.Focus()
        ' Tnum is emptied after focus moves to it, then clearbox(False) runs, and focus is set on
        ' Tnum again as the last step.
        Tnum.Text = ""
        clearbox(False)
        Tnum.Focus()
    End Sub

    ''' <summary>
    ''' Converts any cell value to text with Convert.ToString, which gives an empty string for
    ''' Nothing. MySqlHelper.EscapeString then escapes quotes and backslashes for use inside a
    ''' quoted MySQL literal. It reads no form state, so it can be Shared.
    ''' </summary>
    Private Shared Function SqlValue(ByVal value As Object) As String
        Return MySqlHelper.EscapeString(Convert.ToString(value))
    End Function


End Class
