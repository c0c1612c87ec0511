' Adds up row amounts per three-digit number, keeping each running total as text in the Name of
' the Panel2 child control whose index equals that number. rundata3UP walks every row of the
' data_local table named by tablenamedata and keeps only rows whose column 5 is "3" or "Thai
' Stock". It expands the number in column 6 into a set of three-digit numbers and adds the row's
' amount to the control for each one. Each number is converted straight to a control index, so
' those controls must exist and their Names must parse as decimals.
Imports MySql.Data.MySqlClient
Partial Public Class FormGarphTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Names the table in data_local that rundata3UP reads; it has to be set before that method is
    ''' called.
    ''' </summary>
    Dim tablenamedata As String

    ''' <summary>
    ''' Column 6 holds the number, columns 7 and 8 two amounts, column 5 the row type and column 19
    ''' a label. Each amount goes into Panel2.Controls(n).Name as CDec(old Name) + amount.
    ''' </summary>
    Sub rundata3UP()
        With data_local
            'ตัด ชุด 3 ตัว
            For iddtcount = 0 To .Tables(tablenamedata).Rows.Count - 1
                Dim idnum = .Tables(tablenamedata).Rows(iddtcount).Item(6).ToString
                Dim first_number As String = ""
                Dim pricec As Decimal = 0
                Dim pricec2 As Decimal = 0
                ' A blank amount cell stays 0 instead of failing the implicit conversion to
                ' Decimal.
                If Not .Tables(tablenamedata).Rows(iddtcount).Item(7).ToString = "" Then
                    pricec = .Tables(tablenamedata).Rows(iddtcount).Item(7)
                End If
                If Not .Tables(tablenamedata).Rows(iddtcount).Item(8).ToString = "" Then
                    pricec2 = .Tables(tablenamedata).Rows(iddtcount).Item(8)
                End If

                ' Any other row type is skipped before it can touch the totals.
                If Not (.Tables(tablenamedata).Rows(iddtcount).Item(5).ToString = "3") And Not (.Tables(tablenamedata).Rows(iddtcount).Item(5).ToString = "Thai Stock") Then
                    Continue For
                End If
                If (.Tables(tablenamedata).Rows(iddtcount).Item(5).ToString = "3") Then
                    ' Type "3" rows count only when their number has exactly three characters, so
                    ' "7" or "0123" is ignored.
                    If Not (.Tables(tablenamedata).Rows(iddtcount).Item(6).ToString.Length = 3) Then
                        Continue For
                    End If
                    ' The non-numeric case is guarded here, so CInt(idnum) below only ever sees
                    ' digits.
                    If (IsNumeric(.Tables(tablenamedata).Rows(iddtcount).Item(6))) Then
                        Panel2.Controls(CInt(idnum)).Name = CDec(Panel2.Controls(CInt(idnum)).Name) + pricec
                    End If

                    ' Only rows carrying this exact label and a non-zero second amount spread
                    ' column 8 over the other orderings of the number's digits.
                    If (.Tables(tablenamedata).Rows(iddtcount).Item(19).ToString = "Abc จุกหลัง + จุกหน้า~") And Not pricec2 = 0 And IsNumeric(idnum) Then
                        Dim pricec2count As Decimal = 0
                        Dim find_special1 As Boolean = False
                        Dim part1 As String = idnum(0)
                        Dim part2 As String = idnum(1)
                        Dim part3 As String = idnum(2)

                        ' With any repeated digit there are only three distinct orderings, not
                        ' six.
                        If (part1 = part2) Or (part1 = part3) Or (part2 = part3) Then
                            find_special1 = True
                        End If
                        Dim listspecial1 As New ArrayList
                        If find_special1 Then
                            Dim idx2 As String = ""

                            ' idx2 is rebuilt as the unique digit followed by the pair, so the
                            ' three orderings below are distinct. For example, 112 gives idx2
                            ' "211" and the list 211, 121, 112. For 111 all three entries equal
                            ' idnum, so nothing is added.
                            If part1 = part2 Then
                                idx2 = part3 + part1 + part1
                            ElseIf part1 = part3 Then

                                idx2 = part2 + part1 + part1
                            ElseIf part2 = part3 Then

                                idx2 = part1 + part2 + part2
                            End If

                            listspecial1.Add(idx2(0) + idx2(1) + idx2(2))
                            listspecial1.Add(idx2(1) + idx2(0) + idx2(2))
                            listspecial1.Add(idx2(2) + idx2(1) + idx2(0))

                        Else
                            ' All three digits differ, so all six permutations are listed. For 123
                            ' these are 123, 132, 213, 231, 312 and 321.
                            listspecial1.Add(part1 + part2 + part3)
                            listspecial1.Add(part1 + part3 + part2)

                            listspecial1.Add(part2 + part1 + part3)
                            listspecial1.Add(part2 + part3 + part1)

                            listspecial1.Add(part3 + part1 + part2)
                            listspecial1.Add(part3 + part2 + part1)
                        End If

                        ' The number itself already received column 7 above, so it is skipped here
                        ' and only the other orderings receive column 8.
                        For lcount = 0 To listspecial1.Count - 1
                            If listspecial1(lcount) = idnum Then
                                Continue For
                            End If
                            Panel2.Controls(CInt(listspecial1(lcount))).Name = CDec(Panel2.Controls(CInt(listspecial1(lcount))).Name) + pricec2
                        Next
                    End If

                ElseIf (.Tables(tablenamedata).Rows(iddtcount).Item(5).ToString = "Thai Stock") Then
                    ' num3list gathers the distinct three-digit strings this row covers. Each
                    ' membership test below is a linear scan, and every match receives the column
                    ' 7 amount at the end.
                    Dim num3list As New ArrayList
                    Dim fstr = 0
                    ' If reading the length fails, fstr stays 0, no branch matches, and the row
                    ' adds nothing.
                    Try
                        fstr = .Tables(tablenamedata).Rows(iddtcount).Item(6).ToString.Length
                    Catch ex As Exception

                    End Try

                    ' One digit covers every number from 000 to 999 that contains it anywhere. For
                    ' "5" that is 1000 − 9³ = 271 numbers.
                    If fstr = 1 Then 'first number
                        Dim fstr1 As String = .Tables(tablenamedata).Rows(iddtcount).Item(6)
                        For i99 = 0 To 999
                            ' Format pads to three digits, so 5 becomes "005" and leading-zero
                            ' numbers are included.
                            If Not Format(i99, "000").ToString.IndexOf(fstr1) = -1 Then
                                Dim f999 As Boolean = False
                                For num3count = 0 To num3list.Count - 1
                                    If num3list(num3count) = Format(i99, "000").ToString Then
                                        f999 = True
                                        Exit For
                                    End If
                                Next
                                If Not f999 Then
                                    num3list.Add(Format(i99, "000").ToString)
                                End If

                            End If
                        Next

                    ElseIf fstr = 2 Then '2 number top last
                        ' Two digits cover every placement of the pair with one free digit: in
                        ' front, in the middle and at the end.
                        Dim fstr2 As String = .Tables(tablenamedata).Rows(iddtcount).Item(6)
                        If fstr2(0) = fstr2(1) Then
                            ' For a doubled pair such as "55", the three loops give x55, 5x5 and
                            ' 55x. 555 is produced by all three but kept once, which leaves 28
                            ' numbers.
                            For tmrksec = 0 To 9
                                num3list.Add(tmrksec & fstr2)
                            Next

                            ' fstr2(0) & tmrksec & fstr2(1) puts the free digit between the pair's
                            ' two digits.
                            For tmrksec = 0 To 9
                                Dim f2999 As Boolean = False
                                For num3count = 0 To num3list.Count - 1
                                    If num3list(num3count) = fstr2(0) & tmrksec & fstr2(1) Then
                                        f2999 = True
                                    End If
                                Next
                                If Not f2999 Then num3list.Add(fstr2(0) & tmrksec & fstr2(1))
                            Next


                            ' The free digit goes last, and the duplicate check drops anything an
                            ' earlier loop already added.
                            For tmrksec = 0 To 9
                                Dim f2999 As Boolean = False
                                For num3count = 0 To num3list.Count - 1
                                    If num3list(num3count) = fstr2 & tmrksec Then
                                        f2999 = True
                                    End If
                                Next
                                If Not f2999 Then num3list.Add(fstr2 & tmrksec)
                            Next
                        Else
                            ' For a distinct pair such as "12", this block covers x12, 1x2 and
                            ' 12x. The reversed pair is handled after the swap below.
                            For tmrksec = 0 To 9
                                num3list.Add(tmrksec & fstr2)
                            Next

                            For tmrksec = 0 To 9
                                Dim f2999 As Boolean = False
                                For num3count = 0 To num3list.Count - 1
                                    If num3list(num3count) = fstr2(0) & tmrksec & fstr2(1) Then
                                        f2999 = True
                                    End If
                                Next
                                If Not f2999 Then num3list.Add(fstr2(0) & tmrksec & fstr2(1))
                            Next

                            For tmrksec = 0 To 9
                                Dim f2999 As Boolean = False
                                For num3count = 0 To num3list.Count - 1
                                    If num3list(num3count) = fstr2 & tmrksec Then
                                        f2999 = True
                                    End If
                                Next
                                If Not f2999 Then num3list.Add(fstr2 & tmrksec)
                            Next
                            ' The pair is reversed in place, so the next three loops repeat the
                            ' placements for "21" (x21, 2x1, 21x), with duplicates skipped.
                            fstr2 = fstr2(1) & fstr2(0)
                            For tmrksec = 0 To 9
                                Dim f2999 As Boolean = False
                                For num3count = 0 To num3list.Count - 1
                                    If num3list(num3count) = tmrksec & fstr2 Then
                                        f2999 = True
                                    End If
                                Next
                                If Not f2999 Then num3list.Add(tmrksec & fstr2)
                            Next


                            For tmrksec = 0 To 9
                                Dim f2999 As Boolean = False
                                For num3count = 0 To num3list.Count - 1
                                    If num3list(num3count) = fstr2(0) & tmrksec & fstr2(1) Then
                                        f2999 = True
                                    End If
                                Next
                                If Not f2999 Then num3list.Add(fstr2(0) & tmrksec & fstr2(1))
                            Next

                            For tmrksec = 0 To 9
                                Dim f2999 As Boolean = False
                                For num3count = 0 To num3list.Count - 1
                                    If num3list(num3count) = fstr2 & tmrksec Then
                                        f2999 = True
                                    End If
                                Next
                                If Not f2999 Then num3list.Add(fstr2 & tmrksec)
                            Next
                        End If

                    ElseIf fstr = 3 Then 'top num 3 number dan num down
                        ' Three digits cover every ordering of themselves. For "112" the six
                        ' orderings collapse to 112, 121 and 211.
                        Dim fstr3 As String = .Tables(tablenamedata).Rows(iddtcount).Item(6)

                        Dim num3rk = 1
                        ' The six cases are the six permutations of positions 0, 1 and 2, and case
                        ' 1 keeps the original order.
                        For num3rk = 1 To 6
                            Dim fstr4 As String = ""
                            If num3rk = 1 Then 'orginal
                                fstr4 = fstr3
                            ElseIf num3rk = 2 Then 'สลับ 1 2
                                fstr4 = fstr3(0) & fstr3(2) & fstr3(1)
                            ElseIf num3rk = 3 Then 'สลับ 2 1
                                fstr4 = fstr3(1) & fstr3(0) & fstr3(2)
                            ElseIf num3rk = 4 Then 'สลับ 2 3
                                fstr4 = fstr3(1) & fstr3(2) & fstr3(0)
                            ElseIf num3rk = 5 Then 'สลับ 3 1
                                fstr4 = fstr3(2) & fstr3(0) & fstr3(1)
                            ElseIf num3rk = 6 Then 'สลับ 3 2
                                fstr4 = fstr3(2) & fstr3(1) & fstr3(0)
                            End If
                            Dim fstr999 As Boolean = False
                            For num3count = 0 To num3list.Count - 1
                                If num3list(num3count) = fstr4 Then
                                    fstr999 = True
                                End If
                            Next
                            If Not fstr999 Then num3list.Add(fstr4)
                        Next

                    ElseIf fstr >= 4 Then ' top num 3 china
                        ' Four or more digits cover every ordered choice of three different
                        ' positions. For "1234" that is 4×3×2 = 24 numbers. For "1123" repeated
                        ' digits produce equal strings, which are kept once.
                        Dim fstr4 As String = .Tables(tablenamedata).Rows(iddtcount).Item(6)
                        For n1count = 0 To fstr4.Length - 1
                            Dim n112 As String = ""
                            For n2count = 0 To fstr4.Length - 1
                                ' Positions are held as digit characters in the string n112. The
                                ' test below asks whether n2count is already one of the chosen
                                ' positions, so the same position is never used twice.
                                n112 = n1count
                                Dim n112seccess As Boolean = False
                                For n112count = 0 To n112.Length - 1
                                    If (n112(n112count) = n2count.ToString) Then
                                        n112seccess = True
                                    End If
                                Next

                                If n112seccess Then
                                    Continue For
                                Else
                                    For n999 = 0 To fstr4.Length - 1

                                        ' n112 now holds the first two positions, and n999 is kept
                                        ' only if it differs from both.
                                        n112 = n1count & n2count
                                        Dim n112999 As Boolean = False
                                        For n112count = 0 To n112.Length - 1
                                            If (n112(n112count) = n999.ToString) Then
                                                n112999 = True
                                            End If
                                        Next

                                        If Not n112999 Then
                                            n112 = n112 & n999
                                            ' Each position character is turned back into an index
                                            ' into fstr4. Positions 0, 2, 1 of "1234" give "132".
                                            n112 = fstr4(n112(0).ToString) & fstr4(n112(1).ToString) & fstr4(n112(2).ToString)
                                            Dim n99999 As Boolean = False
                                            For num3count = 0 To num3list.Count - 1
                                                If num3list(num3count) = n112 Then
                                                    n99999 = True
                                                End If
                                            Next
                                            If Not n99999 Then
                                                num3list.Add(n112)
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                        Next

                    End If
                    ' Each covered number gets the row's column 7 amount. The Thai Stock path
                    ' never uses column 8.
                    For num3count = 0 To num3list.Count - 1
                        Panel2.Controls(CInt(num3list(num3count))).Name = CDec(Panel2.Controls(CInt(num3list(num3count))).Name) + pricec
                    Next
                End If
            Next

        End With
    End Sub
End Class
