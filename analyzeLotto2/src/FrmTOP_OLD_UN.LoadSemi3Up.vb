' Adds up amounts from the rows of the "Lotto_data" table in data_local into the L3up list view,
' which has one item per three-digit number. Each row's "ltype" decides how its amount is spread.
' A "4 ตัว" row adds its total to the number in "print4right" and, when "notall" matches, adds its
' price to that number's other digit orders. A "4 ตัว ถ่วงล่าง" row expands "print4right" into a
' set of numbers, and each of them receives the total. Candidate numbers are collected in
' ArrayLists and deduplicated by a linear scan, and the list is sorted once after every row has
' been applied.
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.DotNetBar.Rendering
Imports DevComponents.DotNetBar.Metro
Imports ListView
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' L3up items are looked up by position using CInt of a three-digit string, so item n must
    ''' stand for number n. Column 1 must hold numeric text, because amounts accumulate onto
    ''' whatever text is already there; running this twice without resetting the list counts every
    ''' row twice.
    ''' </summary>
    Sub LOAD_SEMI_3UP()
        PanelEx1.Text = "4 ตัว"
        With data_local

            Dim i2 As String
            For y As Integer = 0 To .Tables("Lotto_data").Rows.Count - 1

                i2 = .Tables("Lotto_data").Rows(y).Item("print4right").ToString
                Dim m As String = ""
                ' These are reset for each row, so a blank total or price counts as zero and never
                ' carries over from the previous row.
                Dim total As Decimal = 0.0
                Dim price As Decimal = 0.0
                ' A DBNull field gives an empty string from ToString, so this test keeps null
                ' cells from being converted to Decimal.
                If .Tables("Lotto_data").Rows(y).Item("total").ToString <> "" Then
                    total = .Tables("Lotto_data").Rows(y).Item("total")
                End If
                If .Tables("Lotto_data").Rows(y).Item("price").ToString <> "" Then
                    price = .Tables("Lotto_data").Rows(y).Item("price")
                End If

                ' Rows of any other type fall through this empty branch and add nothing.
                If .Tables("Lotto_data").Rows(y).Item("ltype").ToString <> "4 ตัว" And .Tables("Lotto_data").Rows(y).Item("ltype").ToString <> "4 ตัว ถ่วงล่าง" Then

                ElseIf .Tables("Lotto_data").Rows(y).Item("ltype").ToString = "4 ตัว" Then

                    ' Only exactly three characters are accepted for this type; anything else
                    ' jumps to nextr and skips the whole row, including the price spread.
                    If .Tables("Lotto_data").Rows(y).Item("print4right").ToString.Length <> 3 Then GoTo nextr

                    If IsNumeric(.Tables("Lotto_data").Rows(y).Item("print4right")) Then
                        ' Using + between the item's text and a Decimal makes Visual Basic read
                        ' the text as a number and add it, so the column keeps a running sum; for
                        ' example, text "50" plus a total of 20 becomes "70".
                        L3up.Items(CInt(i2)).SubItems(1).Text = L3up.Items(CInt(i2)).SubItems(1).Text + total
                    End If

                    ' The price is spread only when "notall" matches and the price is non-zero;
                    ' the row's own number already received the total above and is left out of
                    ' this spread.
                    If .Tables("Lotto_data").Rows(y).Item("notall").ToString = "สลับ 4 ตัว" And price <> 0 Then
                        Dim pre_a As Decimal = 0
                        Dim same As Boolean = False
                        Dim a1 As String = i2.Substring(0, 1)
                        Dim a2 As String = i2.Substring(1, 1)
                        Dim a3 As String = i2.Substring(2, 1)
                        ' same is set whenever any two digits match, including the case where all
                        ' three match.
                        If a1 = a2 Or a1 = a3 Or a2 = a3 Then
                            same = True
                        End If
                        Dim p As New ArrayList
                        If same Then
                            Dim no4 As String = ""
                            ' no4 moves the repeated digit into the last two places. For "112", a1
                            ' = a2, so no4 = "211", and the three adds below give "211", "121" and
                            ' "112", the only distinct orders of those digits.
                            If a1 = a2 Then
                                no4 = a3 & a1 & a1
                            ElseIf a1 = a3 Then
                                no4 = a2 & a1 & a1
                            ElseIf a2 = a3 Then
                                no4 = a1 & a2 & a2
                            End If
                            p.Add(no4.Substring(0, 1) & no4.Substring(1, 1) & no4.Substring(2, 1))
                            p.Add(no4.Substring(1, 1) & no4.Substring(0, 1) & no4.Substring(2, 1))
                            p.Add(no4.Substring(2, 1) & no4.Substring(1, 1) & no4.Substring(0, 1))
                        Else
                            p.Add(a1 & a2 & a3)
                            p.Add(a1 & a3 & a2)
                            p.Add(a2 & a1 & a3)
                            p.Add(a2 & a3 & a1)
                            p.Add(a3 & a1 & a2)
                            p.Add(a3 & a2 & a1)
                        End If

                        ' Every order except the row's own number receives the price, so "123"
                        ' credits five other numbers; for "111" every entry equals i2 and nothing
                        ' is added.
                        For i = 0 To p.Count - 1
                            If p(i) = i2 Then GoTo nextii3
                            L3up.Items(CInt(p(i))).SubItems(1).Text = L3up.Items(CInt(p(i))).SubItems(1).Text + price
nextii3:
                        Next

                    End If
                ElseIf .Tables("Lotto_data").Rows(y).Item("ltype").ToString = "4 ตัว ถ่วงล่าง" Then
                    ' ls2 holds the distinct three-digit strings this row covers; each of them
                    ' receives the full total in the loop after the Select.
                    Dim ls2 As New ArrayList
                    Dim strlen As Integer = 0
                    ' If the read fails, strlen stays 0, no Case matches and ls2 stays empty, so
                    ' the row adds nothing; an empty "print4right" ends the same way.
                    Try
                        strlen = .Tables("Lotto_data").Rows(y).Item("print4right").ToString.Length
                    Catch ex As Exception

                    End Try
                    Select Case strlen
                        Case 1 'ถ่วงหน้าค่าเดียว
                            ' IndexOf on the zero-padded form selects every number from 000 to 999
                            ' that contains this character; for "7" that gives 271 numbers (1000
                            ' minus the 729 with no 7). Each i is visited only once, so the
                            ' duplicate scan never finds a match here.
                            Dim myvarins As String = .Tables("Lotto_data").Rows(y).Item("print4right")
                            For i = 0 To 999
                                If Format(i, "000").ToString.IndexOf(myvarins) <> -1 Then
                                    Dim duplicate As Boolean = False
                                    For j2 = 0 To ls2.Count - 1
                                        If ls2(j2) = Format(i, "000").ToString Then duplicate = True : Exit For
                                    Next
                                    If Not duplicate Then ls2.Add(Format(i, "000").ToString)
                                End If
                            Next
                        Case 2 'ถ่วงล่าง

                            ' The pair is placed in three patterns: a digit 0 to 9 before it, a
                            ' digit between its two characters, and a digit after it.
                            Dim myval As String = .Tables("Lotto_data").Rows(y).Item("print4right")

                            ' For a doubled pair such as "55", the first loop gives 055 to 955;
                            ' the middle and trailing loops each skip 555, which is already
                            ' present, for 28 numbers in all.
                            If myval.Substring(0, 1) = myval.Substring(1, 1) Then 'ถ้าข้างหน้าเท่ากัน
                                For i = 0 To 9
                                    ls2.Add(i & myval)
                                Next

                                For u = 0 To 9 'ถ่วง 3 หน้าแต่ 2 ตัวหลังเหมือน อยู่สถานะเดียว 
                                    Dim duplicate As Boolean = False
                                    For j2 = 0 To ls2.Count - 1
                                        If ls2(j2) = myval.Substring(0, 1) & u & myval.Substring(1, 1) Then duplicate = True : Exit For
                                    Next
                                    If Not duplicate Then ls2.Add(myval.Substring(0, 1) & u & myval.Substring(1, 1))
                                Next

                                For i = 0 To 9
                                    Dim duplicate As Boolean = False
                                    For j2 = 0 To ls2.Count - 1
                                        If ls2(j2) = myval & i Then duplicate = True : Exit For
                                    Next
                                    If Not duplicate Then ls2.Add(myval & i)
                                Next

                            Else 'ถ้าข้างหน้าไม่เท่ากัน
                                ' Two different characters, such as "12", get the same three
                                ' patterns, and then the patterns are repeated for the swapped
                                ' pair "21".
                                For i = 0 To 9
                                    ls2.Add(i & myval)
                                Next

                                For u = 0 To 9 'ถ่วง 3 หน้าแต่ 2 ตัวหลังเหมือน อยู่สถานะเดียว 
                                    Dim duplicate As Boolean = False
                                    For j2 = 0 To ls2.Count - 1
                                        If ls2(j2) = myval.Substring(0, 1) & u & myval.Substring(1, 1) Then duplicate = True : Exit For
                                    Next
                                    If Not duplicate Then ls2.Add(myval.Substring(0, 1) & u & myval.Substring(1, 1))
                                Next

                                For i = 0 To 9
                                    Dim duplicate As Boolean = False
                                    For j2 = 0 To ls2.Count - 1
                                        If ls2(j2) = myval & i Then duplicate = True : Exit For
                                    Next
                                    If Not duplicate Then ls2.Add(myval & i)
                                Next

                                ' Swapping myval lets the next three loops cover the reversed
                                ' pair, while the earlier entries stay in ls2; the duplicate scans
                                ' drop shared numbers such as 121, which was already added as 12
                                ' followed by 1.
                                myval = myval.Substring(1, 1) & myval.Substring(0, 1)

                                For II = 0 To 9
                                    Dim duplicate As Boolean = False
                                    For j2 = 0 To ls2.Count - 1
                                        If ls2(j2) = II & myval Then duplicate = True : Exit For
                                    Next
                                    If Not duplicate Then ls2.Add(II & myval)
                                Next

                                For u = 0 To 9 'ถ่วง 3 หน้าแต่ 2 ตัวหลังเหมือน อยู่สถานะเดียว 
                                    Dim duplicate As Boolean = False
                                    For j2 = 0 To ls2.Count - 1
                                        If ls2(j2) = myval.Substring(0, 1) & u & myval.Substring(1, 1) Then duplicate = True : Exit For
                                    Next
                                    If Not duplicate Then ls2.Add(myval.Substring(0, 1) & u & myval.Substring(1, 1))
                                Next

                                For i = 0 To 9
                                    Dim duplicate As Boolean = False
                                    For j2 = 0 To ls2.Count - 1
                                        If ls2(j2) = myval & i Then duplicate = True : Exit For
                                    Next
                                    If Not duplicate Then ls2.Add(myval & i)
                                Next

                            End If

                        Case 3 'ถ่วงวิ่ง
                            Dim myval As String = .Tables("Lotto_data").Rows(y).Item("print4right")
                            ' The six branches write out every order of the three characters;
                            ' repeated characters give equal strings, so "112" leaves only 112,
                            ' 121 and 211 in ls2.
                            For II = 1 To 6
                                Dim spvars As String = ""
                                If II = 1 Then 'ค่าเดิม
                                    spvars = myval
                                ElseIf II = 2 Then
                                    spvars = myval.Substring(0, 1) & myval.Substring(2, 1) & myval.Substring(1, 1)
                                ElseIf II = 3 Then
                                    spvars = myval.Substring(1, 1) & myval.Substring(0, 1) & myval.Substring(2, 1)
                                ElseIf II = 4 Then
                                    spvars = myval.Substring(1, 1) & myval.Substring(2, 1) & myval.Substring(0, 1)
                                ElseIf II = 5 Then
                                    spvars = myval.Substring(2, 1) & myval.Substring(0, 1) & myval.Substring(1, 1)
                                ElseIf II = 6 Then
                                    spvars = myval.Substring(2, 1) & myval.Substring(1, 1) & myval.Substring(0, 1)
                                End If

                                Dim duplicate As Boolean = False
                                For j2 = 0 To ls2.Count - 1
                                    If ls2(j2) = spvars Then duplicate = True : Exit For
                                Next
                                If Not duplicate Then ls2.Add(spvars)
                            Next
                        Case Is >= 4

                            ' With four or more characters, every ordered choice of three
                            ' different positions forms a number from the characters at those
                            ' positions; "1234" gives 4 × 3 × 2 = 24 distinct numbers.
                            Dim myval As String = .Tables("Lotto_data").Rows(y).Item("print4right")
                            For ii = 0 To myval.Length - 1
                                Dim s As String = ""
                                For i = 0 To myval.Length - 1
                                    s = ii
                                    Dim dup As Boolean = False
                                    For z = 0 To s.Length - 1
                                        If s.Substring(z, 1) = i.ToString Then dup = True
                                    Next

                                    If dup Then

                                    Else
                                        For u = 0 To myval.Length - 1
                                            ' s holds positions ii and i as text; u is kept only
                                            ' when it differs from both, so no position is used
                                            ' twice.
                                            s = ii & i
                                            Dim dup2 As Boolean = False
                                            For z = 0 To s.Length - 1
                                                If s.Substring(z, 1) = u.ToString Then dup2 = True
                                            Next

                                            If dup2 Then

                                            Else
                                                s &= u
                                                ' The three position digits in s are turned back
                                                ' into indexes into myval, so "021" becomes the
                                                ' characters at positions 0, 2 and 1. Repeated
                                                ' characters in myval can make different position
                                                ' triples give the same string, and the scan below
                                                ' drops those.
                                                s = myval.Substring(s.Substring(0, 1).ToString, 1) & myval.Substring(s.Substring(1, 1).ToString, 1) & myval.Substring(s.Substring(2, 1).ToString, 1)

                                                Dim duplicate As Boolean = False
                                                For j2 = 0 To ls2.Count - 1
                                                    If ls2(j2) = s Then duplicate = True : Exit For
                                                Next

                                                If Not duplicate Then ls2.Add(s)

                                            End If
                                        Next

                                    End If

                                Next

                            Next

                    End Select

                    ' Each collected number receives the row's full total, not a share of it, so a
                    ' row covering 28 numbers adds its total 28 times in all.
                    For t = 0 To ls2.Count - 1
                        L3up.Items(CInt(ls2(t))).SubItems(1).Text = L3up.Items(CInt(ls2(t))).SubItems(1).Text + total
                    Next
                End If
nextr:
            Next

            ' This call sits after the row loop, so the sort runs once on the finished totals.
            Sort(L3up)

        End With
    End Sub

End Class
