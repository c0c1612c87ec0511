Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports analyze_Lotto2.LottoModule
Partial Public Class FrmLottoSP4_1080
    Inherits Office2007Form


    ''' <summary>
    ''' Turns the number in Tnum and the amounts in Tup, Tdown and Ttod into rows of the grid DG.
    ''' The mode for each row is chosen by stepping Label1 with searchLastMode until it shows UP,
    ''' DOWN or TOD. How many rows are written, and which columns they fill, depends on the length
    ''' of Tnum and on which amount boxes are non-empty. When CheckBoxกลับ is ticked, reversed or
    ''' permuted numbers are entered as well. At the end the method adds spare rows, resets the
    ''' reverse box and clears the inputs.
    ''' </summary>
    Sub DO_COMMAND()
        ' And evaluates both sides, and entry is refused only when the server is off and the login
        ' mode is anything other than "LOGIN". Returning here leaves every input box as typed, so
        ' the user can try again without retyping.
        If Server_STATUS = "OFF" And program_login_mode <> "LOGIN" Then
            MessageBox.Show("ไม่สามารถทำงานได้", "ระบบ", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        ' In trial mode, the running total shown in LTOTAL is checked before this entry is added.
        ' A total of 49999 still lets the entry through, even if the entry pushes the day past
        ' 50000. CDec raises an exception on text that is not a number, such as an empty label,
        ' and nothing in this method catches it.
        If ISTrial = True Then
            If CDec(LTOTAL.Text) >= 50000 Then
                MessageBox.Show("คุณใช้งานเกิน 50000 บาทต่อวัน")
                Return
            End If
        End If
        ' Any amount box containing a "+" is replaced by whatever evaluate returns. This happens
        ' before the checks and the grid writes below read the box, so they see the computed text
        ' and not the expression. A box without "+" is used exactly as typed.
        If Tup.Text <> "" Then
            If Not Tup.Text.IndexOf("+") = -1 Then
                Tup.Text = evaluate(Tup.Text)
            End If
        End If
        If Tdown.Text <> "" Then
            If Not Tdown.Text.IndexOf("+") = -1 Then
                Tdown.Text = evaluate(Tdown.Text)
            End If
        End If

        If Ttod.Text <> "" Then
            If Not Ttod.Text.IndexOf("+") = -1 Then
                Ttod.Text = evaluate(Ttod.Text)
            End If
        End If


        'check รายการแปลก

        If Tup.Text <> "" Then
            If Tnum.Text.Length = 1 Then
                chk_runup(Tup.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 2 Then
                chk_2up(Tup.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 3 Then
                chk_3up(Tup.Text, Tnum.Text)
            End If
        End If
        ' Down amounts are checked on the same length rule as up amounts. Lengths outside one to
        ' three skip the down check.
        If Tdown.Text <> "" Then
            If Tnum.Text.Length = 1 Then
                chk_rundown(Tdown.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 2 Then
                chk_2down(Tdown.Text, Tnum.Text)
            ElseIf Tnum.Text.Length = 3 Then
                chk_3down(Tdown.Text, Tnum.Text)
            End If
        End If
        ' For tod, two digits go to chk_2tod, and any length of three or more goes to chk_3tod. A
        ' one-digit number gets no tod check, and the grid steps below never place a tod amount
        ' for one digit either.
        If Ttod.Text <> "" Then
            If Tnum.Text.Length = 2 Then
                chk_2tod(Ttod.Text, Tnum.Text)
            ElseIf Tnum.Text.Length >= 3 Then
                chk_3tod(Ttod.Text, Tnum.Text)
            End If
        End If

        ' i1 counts the entry steps that found Label1 on a different mode from the one they
        ' needed. That many blank rows are appended at the end. Example: a two-digit number with
        ' up and tod, starting on DOWN, counts one switch to UP and one to TOD, so i1 is 2.
        ' Starting on UP, it counts only the TOD switch, so i1 is 1.
        Dim i1 As Integer
        i1 = 0



        ' A one-digit number takes only up and down amounts, each in its own row.
        If Tnum.Text.Length = 1 Then
            If Tup.Text <> "" Then
                If Label1.Text <> UP Then
                    i1 = i1 + 1
                End If
                ' The loop ends only once Label1 shows UP. Each pass calls searchLastMode and then
                ' selects the first column of the last row, and the loop depends on those two
                ' steps eventually changing Label1.
                Do While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop
                ' The scan from row 1 takes the first row whose column 1 is empty. In this
                ' late-bound comparison, a cell that was never set also compares equal to "".
                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next
                ' A row is added whether or not a blank row was found, so filling an earlier gap
                ' still leaves a new empty row at the bottom. A rownew of 0 means no gap was
                ' found, and the row just added is used.
                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                ' Column 2 always gets "เลขบน" and column 3 the amount. Which bet type the row
                ' belongs to comes from the mode Label1 was moved to above, not from these cells.
                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Tup.Text

                ' The amount cell is selected first and keychange is set after it. Only then does
                ' the selection move to the first column of the last row, so that move happens
                ' with keychange already True.
                DG.Select(rownew, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            End If
            ' The down amount follows the same steps under the DOWN mode and also lands in column
            ' 3, with "เลขบน" in column 2 like every row written by this method.
            If Tdown.Text <> "" Then
                If Label1.Text <> DOWN Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> DOWN
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop
                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next
                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Tdown.Text

                DG.Select(rownew, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            End If

        ElseIf Tnum.Text.Length = 2 Then

            ' chkdown records that the down amount was already written beside the up amount. When
            ' it is set, the separate down step is skipped, so the amount is not entered twice.
            Dim chkdown As Boolean = False
            If Tup.Text <> "" Then
                If Label1.Text <> UP Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop
                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Tup.Text
                ' Up and down share one row only when Tnum is numeric, contains no comma and a
                ' down amount exists. Example: Tnum "12", Tup "100" and Tdown "50" give one row
                ' reading 12, เลขบน, 100, เลขล่าง, 50, with column 5 selected. If Tdown is empty,
                ' only columns 1 to 3 are filled and column 3 is selected.
                If (IsNumeric(Tnum.Text) And Not Tdown.Text = "") And Tnum.Text.IndexOf(",") = -1 Then
                    DG(rownew, 4) = "เลขล่าง"
                    DG(rownew, 5) = Tdown.Text
                    DG.Select(rownew, 5)
                    chkdown = True
                Else
                    DG.Select(rownew, 3)

                End If
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            End If
            ' Reached with chkdown False when up was empty or when the number failed the
            ' numeric-and-no-comma test. In either case the down amount goes into its own row
            ' under DOWN.
            If chkdown = False Then

                If Tdown.Text <> "" Then
                    If Label1.Text <> DOWN Then
                        i1 = i1 + 1
                    End If
                    Do While Label1.Text <> DOWN
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                    Loop
                    Dim i As Integer
                    Dim rownew As Integer = 0
                    For i = 1 To DG.Rows.Count - 1
                        If DG(i, 1) = "" Then
                            rownew = i
                            Exit For
                        End If
                    Next

                    DG.Rows.Add()
                    If rownew = 0 Then rownew = DG.Rows.Count - 1

                    DG(rownew, 1) = Tnum.Text
                    DG(rownew, 2) = "เลขบน"
                    DG(rownew, 3) = Tdown.Text

                    DG.Select(rownew, 3)
                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End If
            End If

            ' A tod amount on a two-digit number always gets its own row under the TOD mode, even
            ' when up and down were entered. Example: "12" with all three amounts filled gives one
            ' UP row holding up and down, and one TOD row.
            If Ttod.Text <> "" Then
                If Label1.Text <> TOD Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> TOD
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop

                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Ttod.Text


                DG.Select(rownew, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)
            End If


        ElseIf Tnum.Text.Length = 3 Then
            ' For three digits, the step is chosen by which of the three amounts are filled,
            ' tested in this order. If none is filled, nothing is written. With all three filled,
            ' the first row holds up in column 3 and down in column 5. A second row holds
            ' "เลขกลับ" in column 3 and tod in column 5, and both rows are entered while UP is
            ' shown.
            If Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text <> "" Then
                If Label1.Text <> UP Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop

                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Tup.Text
                DG(rownew, 4) = "เลขล่าง"
                DG(rownew, 5) = Tdown.Text

                DG.Select(rownew, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

                ' The second row is found with a fresh scan after the first row's add. No mode
                ' loop runs before it, so it is still entered under UP.
                rownew = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = "เลขกลับ"
                DG(rownew, 4) = "เลขล่าง"

                DG(rownew, 5) = Ttod.Text

                DG.Select(rownew, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text <> "" And Tdown.Text <> "" And Ttod.Text = "" Then

                ' Up with down but no tod gives a single row under UP holding both amounts. Column
                ' 5 is the cell left selected.
                If Label1.Text <> UP Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop
                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Tup.Text
                DG(rownew, 4) = "เลขล่าง"
                DG(rownew, 5) = Tdown.Text

                DG.Select(rownew, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)


            ElseIf Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text = "" Then

                ' Up with tod but no down also gives a single UP row. The tod amount is placed in
                ' column 5, under the "เลขล่าง" label, where down would otherwise go.
                If Label1.Text <> UP Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop
                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Tup.Text
                DG(rownew, 4) = "เลขล่าง"
                DG(rownew, 5) = Ttod.Text

                DG.Select(rownew, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)


            ElseIf Tup.Text = "" And Ttod.Text <> "" And Tdown.Text <> "" Then

                ' Down with tod but no up gives two rows under UP, each with "เลขกลับ" in column
                ' 3. The first row carries the down amount in column 5 and the second the tod
                ' amount.
                If Label1.Text <> UP Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop
                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = "เลขกลับ"
                DG(rownew, 4) = "เลขล่าง"
                DG(rownew, 5) = Tdown.Text

                DG.Select(rownew, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

                ' The tod row is looked up again from row 1, because the row added for the down
                ' amount may have filled the first gap.
                rownew = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = "เลขกลับ"
                DG(rownew, 4) = "เลขล่าง"
                DG(rownew, 5) = Ttod.Text

                DG.Select(rownew, 5)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tup.Text <> "" And Ttod.Text = "" And Tdown.Text = "" Then

                ' An up amount alone gives one UP row with only columns 1 to 3 filled.
                If Label1.Text <> UP Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> UP
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop
                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Tup.Text

                DG.Select(rownew, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Tdown.Text <> "" And Tup.Text = "" And Ttod.Text = "" Then

                ' A down amount alone switches Label1 to DOWN and writes the amount in column 3,
                ' not column 5.
                If Label1.Text <> DOWN Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> DOWN
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop

                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Tdown.Text

                DG.Select(rownew, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            ElseIf Ttod.Text <> "" And Tup.Text = "" And Tdown.Text = "" Then

                ' A tod amount alone is entered under TOD in column 3. This differs from the
                ' combined cases above, which keep tod under UP in column 5.
                If Label1.Text <> TOD Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> TOD
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop

                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1

                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Ttod.Text

                DG.Select(rownew, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            End If

        ElseIf Tnum.Text.Length > 3 Then

            ' For four or more characters, only the tod amount is entered, in its own TOD row. Up
            ' and down amounts on such numbers produce no row.
            If Ttod.Text <> "" Then
                If Label1.Text <> TOD Then
                    i1 = i1 + 1
                End If
                Do While Label1.Text <> TOD
                    searchLastMode()
                    DG.Select(DG.Rows.Count - 1, 1, True)
                Loop

                Dim i As Integer
                Dim rownew As Integer = 0
                For i = 1 To DG.Rows.Count - 1
                    If DG(i, 1) = "" Then
                        rownew = i
                        Exit For
                    End If
                Next

                DG.Rows.Add()
                If rownew = 0 Then rownew = DG.Rows.Count - 1


                DG(rownew, 1) = Tnum.Text
                DG(rownew, 2) = "เลขบน"
                DG(rownew, 3) = Ttod.Text

                DG.Select(rownew, 3)
                keychange = True
                DG.Select(DG.Rows.Count - 1, 1, True)

            End If

        End If


        ' When the reverse box is ticked, the input is entered again in other digit orders after
        ' the entries above. Tnum.Text is overwritten along the way and is cleared at the end.
        If Me.CheckBoxกลับ.Checked = True Then
            ' Two-digit numbers are reversed only when the digits differ. "12" becomes "21" and
            ' goes through the same up, down and tod steps as the first pass, while "33" adds
            ' nothing. Joining the down amount onto the up row here tests only for a numeric Tnum
            ' and a filled down box, with no comma test.
            If Tnum.Text.Length = 2 AndAlso Tnum.Text.Chars(0) <> Tnum.Text.Chars(1) Then
                Tnum.Text = Tnum.Text.Chars(1) & Tnum.Text.Chars(0)
                Dim chkdown As Boolean = False
                If Tup.Text <> "" Then
                    If Label1.Text <> UP Then
                        i1 = i1 + 1
                    End If
                    Do While Label1.Text <> UP
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                    Loop
                    Dim i As Integer
                    Dim rownew As Integer = 0
                    For i = 1 To DG.Rows.Count - 1
                        If DG(i, 1) = "" Then
                            rownew = i
                            Exit For
                        End If
                    Next

                    DG.Rows.Add()
                    If rownew = 0 Then rownew = DG.Rows.Count - 1

                    DG(rownew, 1) = Tnum.Text
                    DG(rownew, 2) = "เลขบน"
                    DG(rownew, 3) = Tup.Text
                    If IsNumeric(Tnum.Text) And Not Tdown.Text = "" Then
                        DG(rownew, 4) = "เลขล่าง"
                        DG(rownew, 5) = Tdown.Text
                        DG.Select(rownew, 5)
                        chkdown = True
                    Else
                        DG.Select(rownew, 3)

                    End If
                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)
                End If
                If chkdown = False Then

                    If Tdown.Text <> "" Then
                        If Label1.Text <> DOWN Then
                            i1 = i1 + 1
                        End If
                        Do While Label1.Text <> DOWN
                            searchLastMode()
                            DG.Select(DG.Rows.Count - 1, 1, True)
                        Loop

                        Dim i As Integer
                        Dim rownew As Integer = 0
                        For i = 1 To DG.Rows.Count - 1
                            If DG(i, 1) = "" Then
                                rownew = i
                                Exit For
                            End If
                        Next

                        DG.Rows.Add()
                        If rownew = 0 Then rownew = DG.Rows.Count - 1

                        DG(rownew, 1) = Tnum.Text
                        DG(rownew, 2) = "เลขบน"
                        DG(rownew, 3) = Tdown.Text

                        DG.Select(rownew, 3)
                        keychange = True
                        DG.Select(DG.Rows.Count - 1, 1, True)
                    End If
                End If

                If Ttod.Text <> "" Then
                    If Label1.Text <> TOD Then
                        i1 = i1 + 1
                    End If
                    Do While Label1.Text <> TOD
                        searchLastMode()
                        DG.Select(DG.Rows.Count - 1, 1, True)
                    Loop

                    Dim i As Integer
                    Dim rownew As Integer = 0
                    For i = 1 To DG.Rows.Count - 1
                        If DG(i, 1) = "" Then
                            rownew = i
                            Exit For
                        End If
                    Next

                    DG.Rows.Add()
                    If rownew = 0 Then rownew = DG.Rows.Count - 1

                    DG(rownew, 1) = Tnum.Text
                    DG(rownew, 2) = "เลขบน"
                    DG(rownew, 3) = Ttod.Text

                    DG.Select(rownew, 3)
                    keychange = True
                    DG.Select(DG.Rows.Count - 1, 1, True)

                End If


            ElseIf Tnum.Text.Length = 3 Then
                ' tnumcopy keeps the number as typed. Tnum.Text is replaced by each permutation in
                ' the loop below, and the copy is what lets the typed order be skipped.
                Dim tnumcopy As String = Tnum.Text
                Dim pass As Boolean = False
                Dim str1 As String = Tnum.Text.Chars(0)
                Dim str2 As String = Tnum.Text.Chars(1)
                Dim str3 As String = Tnum.Text.Chars(2)
                ' pass is True when any two digits match. That case has three distinct orders
                ' instead of six.
                If str1 = str2 Or str1 = str3 Or str2 = str3 Then
                    pass = True
                End If
                ' "011", "110"
                Dim str As New ArrayList
                If pass = True Then
                    Dim temp As String = ""
                    ' temp puts the unmatched digit first and the pair after it. "112" gives
                    ' "211", "121" also gives "211", and "122" stays "122".
                    If (str1 = str2) Then
                        'จะต้องทำดับเบิ้ล

                        temp = str3 & str1 & str1

                    ElseIf (str1 = str3) Then
                        'จะต้องทำดับเบิ้ล

                        temp = str2 & str1 & str1

                    ElseIf (str2 = str3) Then
                        'จะต้องทำดับเบิ้ล

                        temp = str1 & str2 & str2

                    End If
                    ' The three orders are temp as it stands, temp with its first two characters
                    ' swapped, and temp reversed. For "211" these are "211", "121" and "112",
                    ' which covers every arrangement of those digits. For "111" all three are
                    ' "111".
                    str.Add(temp.Chars(0) & temp.Chars(1) & temp.Chars(2))
                    str.Add(temp.Chars(1) & temp.Chars(0) & temp.Chars(2))
                    str.Add(temp.Chars(2) & temp.Chars(1) & temp.Chars(0))
                Else
                    ' Distinct digits give all six orders. For "123" these are 123, 132, 213, 231,
                    ' 312 and 321.
                    str.Add(str1 & str2 & str3)
                    str.Add(str1 & str3 & str2) 'สับได้
                    str.Add(str2 & str1 & str3) 'สับได้
                    str.Add(str2 & str3 & str1) 'สับได้
                    str.Add(str3 & str1 & str2) 'สับได้
                    str.Add(str3 & str2 & str1) 'สับได้
                End If
                Dim n As Integer
                ' The order equal to the typed number is skipped because the three-digit step
                ' above already entered it. So "123" adds five numbers, "112" adds two, and "111"
                ' adds none.
                For n = 0 To str.Count - 1
                    If tnumcopy = str.Item(n) Then

                    Else
                        ' Each remaining order is written into Tnum.Text, so the rows below read
                        ' it as their number.
                        Tnum.Text = str.Item(n)
                        ' The amount combinations and column layout mirror the three-digit step
                        ' above. Unlike that step, which only fills columns 1 to 5, every row here
                        ' is also stamped, styled, checked with ตรวจสอบเลขปิด, inserted into
                        ' forward2 and added to data_local.DataInDB straight away.
                        If Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text <> "" Then
                            If Label1.Text <> UP Then
                                i1 = i1 + 1
                            End If
                            Do While Label1.Text <> UP
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            Loop

                            Dim i As Integer
                            Dim rownew As Integer = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = Tup.Text
                            DG(rownew, 4) = "เลขล่าง"
                            DG(rownew, 5) = Tdown.Text
                            ' Column 6 gets the current time to the second, with the text from
                            ' RANDOM_ALL joined onto the format pattern. The same value is passed
                            ' as dateset to forward2 and to the local row.
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            ' Columns 7 to 9 get fixed texts. The row style is looked up by the UP
                            ' mode name with "Normal" appended.
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            DG.Rows(rownew).Style = DG.Styles(UP & "Normal")

                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            ' The row goes to forward2 through connect with company_type fixed to
                            ' "เลขกลับ", and grid values and the machine name pass through
                            ' SqlText. The same values are then added to data_local.DataInDB, and
                            ' Auto_Backup writes that table to the daily backup file, so these
                            ' rows appear in the next backup.
                            Dim sql As String = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")
                            ' The tod row of the all-three case is placed by a fresh scan. It gets
                            ' its own timestamp and its own insert, so one permutation adds two
                            ' rows to forward2.
                            rownew = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = "เลขกลับ"
                            DG(rownew, 4) = "เลขล่าง"
                            DG(rownew, 5) = Ttod.Text
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            DG.Rows(rownew).Style = DG.Styles(UP & "Normal")
                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            sql = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")

                        ElseIf Tup.Text <> "" And Tdown.Text <> "" And Ttod.Text = "" Then

                            ' Up with down but no tod stores one row per permutation, carrying
                            ' both amounts in columns 3 and 5.
                            If Label1.Text <> UP Then
                                i1 = i1 + 1
                            End If
                            Do While Label1.Text <> UP
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            Loop
                            Dim i As Integer
                            Dim rownew As Integer = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = Tup.Text
                            DG(rownew, 4) = "เลขล่าง"
                            DG(rownew, 5) = Tdown.Text
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            DG.Rows(rownew).Style = DG.Styles(UP & "Normal")
                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            Dim sql As String = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")

                        ElseIf Tup.Text <> "" And Ttod.Text <> "" And Tdown.Text = "" Then

                            ' Up with tod but no down keeps tod in column 5, so forward2 receives
                            ' it as bottom.
                            If Label1.Text <> UP Then
                                i1 = i1 + 1
                            End If
                            Do While Label1.Text <> UP
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            Loop
                            Dim i As Integer
                            Dim rownew As Integer = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = Tup.Text
                            DG(rownew, 4) = "เลขล่าง"
                            DG(rownew, 5) = Ttod.Text
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            DG.Rows(rownew).Style = DG.Styles(UP & "Normal")

                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            Dim sql As String = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")

                        ElseIf Tup.Text = "" And Ttod.Text <> "" And Tdown.Text <> "" Then

                            ' Down with tod but no up writes two rows per permutation, each marked
                            ' "เลขกลับ" in column 3. Two inserts and two local rows result.
                            If Label1.Text <> UP Then
                                i1 = i1 + 1
                            End If
                            Do While Label1.Text <> UP
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            Loop
                            Dim i As Integer
                            Dim rownew As Integer = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = "เลขกลับ"
                            DG(rownew, 4) = "เลขล่าง"
                            DG(rownew, 5) = Tdown.Text
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            DG.Rows(rownew).Style = DG.Styles(UP & "Normal")

                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            Dim sql As String = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")
                            rownew = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = "เลขกลับ"
                            DG(rownew, 4) = "เลขล่าง"
                            DG(rownew, 5) = Ttod.Text
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            DG.Rows(rownew).Style = DG.Styles(UP & "Normal")

                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            sql = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")

                        ElseIf Tup.Text <> "" And Tdown.Text = "" And Ttod.Text = "" Then

                            ' With only an up amount, columns 4 and 5 are never set. The insert
                            ' and the local row receive those unset cells for the down label and
                            ' the bottom amount.
                            If Label1.Text <> UP Then
                                i1 = i1 + 1
                            End If
                            Do While Label1.Text <> UP
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            Loop

                            Dim i As Integer
                            Dim rownew As Integer = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = Tup.Text
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            DG.Rows(rownew).Style = DG.Styles(UP & "Normal")

                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            Dim sql As String = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")
                        ElseIf Tdown.Text <> "" And Tup.Text = "" And Ttod.Text = "" Then

                            ' Only the down case switches Label1 to DOWN inside the loop. It can
                            ' therefore count a mode switch on every permutation if another step
                            ' moved Label1 in between.
                            If Label1.Text <> DOWN Then
                                i1 = i1 + 1
                            End If
                            Do While Label1.Text <> DOWN
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            Loop

                            Dim i As Integer
                            Dim rownew As Integer = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = Tdown.Text
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            ' Down-only rows use the DOWN style name and tod-only rows use the TOD
                            ' one. Every other combination here uses the UP style.
                            DG.Rows(rownew).Style = DG.Styles(DOWN & "Normal")

                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            Dim sql As String = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")

                        ElseIf Ttod.Text <> "" And Tup.Text = "" And Tdown.Text = "" Then

                            ' A tod amount alone is entered under TOD with the amount in column 3,
                            ' and it is stored in forward2 as top.
                            If Label1.Text <> TOD Then
                                i1 = i1 + 1
                            End If
                            Do While Label1.Text <> TOD
                                searchLastMode()
                                DG.Select(DG.Rows.Count - 1, 1, True)
                            Loop

                            Dim i As Integer
                            Dim rownew As Integer = 0
                            For i = 1 To DG.Rows.Count - 1
                                If DG(i, 1) = "" Then
                                    rownew = i
                                    Exit For
                                End If
                            Next

                            DG.Rows.Add()
                            If rownew = 0 Then rownew = DG.Rows.Count - 1

                            DG(rownew, 1) = Tnum.Text
                            DG(rownew, 2) = "เลขบน"
                            DG(rownew, 3) = Ttod.Text
                            DG(rownew, 6) = Format(Date.Now, "yyyy-MM-dd HH:mm:ss " & RANDOM_ALL())
                            DG(rownew, 7) = "กลุ่มที่ 1"
                            DG(rownew, 8) = "עallpages"
                            DG(rownew, 9) = "สถานะ"
                            DG.Rows(rownew).Style = DG.Styles(TOD & "Normal")

                            'สำหรับการตรวจสอบเลขปิด
                            ตรวจสอบเลขปิด(rownew)

                            Dim sql As String = String.Format("insert into forward2(checknumber,top,bottom,company_type,user,dateset,groups,raipage,status) value('{0}','{1}','{2}','{3}','{4}','{5}','{6}','{7}','{8}')", SqlText(DG(rownew, 1)), SqlText(DG(rownew, 3)), SqlText(DG(rownew, 5)), "เลขกลับ", SqlText(com_use.Text), SqlText(DG(rownew, 6)), รหัสบุคคล, แผ่นที่, DG(rownew, 9))
                            connect(sql)
                            data_local.DataInDB.AddDataInDBRow(CType(DG(rownew, 1), String), CType(DG(rownew, 3), String), CType(DG(rownew, 4), String), CType(DG(rownew, 5), String), "เลขกลับ", com_use.Text, รหัสบุคคล, แผ่นที่, CType(DG(rownew, 6), String), "สถานะ", "neverdoanything")
                        End If
                    End If
                Next
                ' keychange and SUM run once, after the whole permutation loop, and only on this
                ' three-digit path. The two-digit reverse path does not call SUM here.
                keychange = True
                SUM()
            End If
        End If


        ' One blank row is appended for each mode switch counted in i1, including switches made
        ' while entering reversed or permuted numbers.
        Dim r As Integer
        For r = 1 To i1
            DG.Rows.Add()
        Next
        ' The reverse box is re-enabled, unticked and relabelled after every entry, so reversal
        ' must be ticked again for the next number. Tnum is then emptied and clearbox(False) runs,
        ' with focus returned to Tnum for the next entry.
        CheckBoxกลับ.Enabled = True
        CheckBoxกลับ.Checked = False
        CheckBoxกลับ.Text = "กลับ"
        Tnum.Focus()
        Tnum.Text = ""
        clearbox(False)
        Tnum.Focus()
    End Sub
End Class
