' Builds running totals for every three-digit number in the shared arr3Up array, which is indexed
' by the number's integer value, so "033" lands at index 33. When CUT_MODE is the string "False",
' it only replays the index/amount pairs stored in arr3UPkeep. Otherwise it walks the lotto table
' in data_local and spreads each row's per3up and per3tod amounts over the numbers that row
' covers. Rows marked 3up add to the exact number and, with 3tod, to its other digit orders; rows
' marked 3upx expand a one-, two-, three- or longer digit string into a deduplicated list of
' covered numbers. Both paths finish by setting ok3Up to True.
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class FrmTOPSendServer
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Adds onto whatever arr3Up already holds rather than clearing it first, so running it twice
    ''' over the same data doubles every total.
    ''' </summary>
    Sub thLoad3UP()
        Dim arrIndex, keep As String
        Dim i As Integer
        Dim num, numb, top As String
        Dim up, down As Decimal
        Dim cha1, cha2, cha3 As String
        Dim arr3, arrCheck3 As ArrayList
        Dim check3 As Boolean
        Dim price3 As Decimal
        Dim upX As String
        Dim rowDead As Integer
        Dim arrDead As ArrayList
        If CUT_MODE = "False" Then
            ' Each arr3UPkeep entry is a pair: element 0 is the target index as text and element 1
            ' is the amount, converted by Cdec2 with False as its second argument.
            For i = 0 To arr3UPkeep.Count - 1
                arrIndex = arr3UPkeep(i)(0)
                keep = arr3UPkeep(i)(1)
                arr3Up(CInt(arrIndex)) = CDec(arr3Up(CInt(arrIndex))) + Cdec2(keep, False)
            Next
            ' The early exit still sets ok3Up, so the flag ends up True after either path.
            ok3Up = True
            Exit Sub
        End If

        For cnt As Integer = 0 To data_local.Tables("lotto").Rows.Count - 1
            num = data_local.Tables("lotto").Rows(cnt)("num")
            top = ""
            ' Reset for every row so that an empty per3up or per3tod cell counts as 0 instead of
            ' carrying over the previous row's value.
            up = 0
            down = 0
            If data_local.Tables("lotto").Rows(cnt)("per3up").ToString <> "" Then
                up = data_local.Tables("lotto").Rows(cnt)("per3up")
            End If
            If data_local.Tables("lotto").Rows(cnt)("per3tod").ToString <> "" Then
                down = data_local.Tables("lotto").Rows(cnt)("per3tod")
            End If
            ' Rows whose win3 is anything other than 3up or 3upx fall into the empty branch and
            ' add nothing.
            If data_local.Tables("lotto").Rows(cnt)("win3").ToString <> "3up" And data_local.Tables("lotto").Rows(cnt)("win3").ToString <> "3upx" Then
            Else
                If data_local.Tables("lotto").Rows(cnt)("win3").ToString = "3up" Then
                    ' A 3up number must be exactly three characters long; any other length skips
                    ' the whole row, including its 3tod spread.
                    If data_local.Tables("lotto").Rows(cnt)("num").ToString.Length <> 3 Then Continue For
                    If IsNumeric(data_local.Tables("lotto").Rows(cnt)("num")) = True Then
                        ' CInt drops leading zeros, so "033" adds to arr3Up(33).
                        arr3Up(CInt(num)) = CDec(arr3Up(CInt(num))) + up
                    End If
                    ' The tod spread runs only when win3tod is 3tod and per3tod is non-zero. It
                    ' adds down to each other ordering of the digits, never to num itself, which
                    ' has already received up.
                    If data_local.Tables("lotto").Rows(cnt)("win3tod").ToString = "3tod" And down <> 0 Then
                        Dim newDown As Decimal = 0
                        Dim ok As Boolean = False
                        cha1 = num(0)
                        cha2 = num(1)
                        cha3 = num(2)
                        ' A repeated digit means there are fewer than six distinct orders, so ok
                        ' selects the three-order branch.
                        If cha1 = cha2 Or cha1 = cha3 Or cha2 = cha3 Then
                            ok = True
                        End If
                        arr3 = New ArrayList
                        If ok = True Then
                            Dim numIn6 As String = ""
                            ' numIn6 is rewritten in the form x-y-y, with the single digit first
                            ' and the repeated pair after it.
                            If cha1 = cha2 Then
                                numIn6 = cha3 & cha1 & cha1 'แปลงเลข 330 ไป 033
                            ElseIf cha1 = cha3 Then
                                numIn6 = cha2 & cha1 & cha1 'แปลงเลข 303 ไป 033
                            ElseIf cha2 = cha3 Then
                                numIn6 = cha1 & cha2 & cha2
                            End If
                            ' From x-y-y, the three strings xyy, yxy and yyx are the only distinct
                            ' orders; for 033 they are 033, 303 and 330. When all three digits are
                            ' equal, as in 111, all three entries equal num and nothing is added
                            ' below.
                            arr3.Add(numIn6(0) & numIn6(1) & numIn6(2))
                            arr3.Add(numIn6(1) & numIn6(0) & numIn6(2))
                            arr3.Add(numIn6(2) & numIn6(1) & numIn6(0))
                        Else
                            ' Distinct digits give all six orders; for example, 123 yields 123,
                            ' 132, 213, 231, 312 and 321.
                            arr3.Add(cha1 & cha2 & cha3)
                            arr3.Add(cha1 & cha3 & cha2)
                            arr3.Add(cha2 & cha1 & cha3)
                            arr3.Add(cha2 & cha3 & cha1)
                            arr3.Add(cha3 & cha1 & cha2)
                            arr3.Add(cha3 & cha2 & cha1)
                        End If

                        For i1 As Integer = 0 To arr3.Count - 1
                            ' The entry equal to num is skipped so the straight number gets up
                            ' only, not up plus down; for example, 123 with per3tod 10 adds 10 to
                            ' each of the five other orders.
                            If arr3(i1) = num Then
                            Else
                                arr3Up(CInt(arr3(i1))) = CDec(arr3Up(CInt(arr3(i1)))) + down
                            End If
                        Next
                    End If
                Else
                    If data_local.Tables("lotto").Rows(cnt)("win3").ToString = "3upx" Then
                        arrDead = New ArrayList
                        rowDead = 0
                        Try
                            ' rowDead is the length of num and chooses the expansion. A failure
                            ' leaves it at 0, which matches no branch, so the row adds nothing.
                            rowDead = data_local.Tables("lotto").Rows(cnt)("num").ToString().Length()
                        Catch ex As Exception
                        End Try
                        If rowDead = 1 Then
                            Dim numIn1 As String = data_local.Tables("lotto").Rows(cnt)("num")
                            Dim ok As Boolean
                            ' A single digit covers every number from 000 to 999 whose three-digit
                            ' text contains it. Format pads s, so 5 becomes 005 and leading zeros
                            ' count; digit 5 covers 271 numbers, which is 1000 minus the 729 that
                            ' have no 5.
                            For s As Integer = 0 To 999
                                If Format(s, "000").ToString.IndexOf(numIn1) <> -1 Then
                                    ok = False
                                    ' The inner scan keeps arrDead free of duplicates before the
                                    ' number is added.
                                    For cntDead As Integer = 0 To arrDead.Count - 1
                                        If arrDead(cntDead) = Format(s, "000").ToString Then
                                            ok = True
                                            Exit For
                                        End If
                                    Next
                                    If ok = False Then arrDead.Add(Format(s, "000").ToString)
                                End If
                            Next
                        ElseIf rowDead = 2 Then
                            Dim numIn1 As String = data_local.Tables("lotto").Rows(cnt)("num")
                            ' Two digits cover every number that holds them, in order, in any two
                            ' of the three places: t plus pair, first digit plus t plus second
                            ' digit, and pair plus t. For example, 55 gives 055 to 955, 505 to 595
                            ' and 550 to 559, with shared entries such as 555 kept once.
                            If numIn1(0) = numIn1(1) Then
                                For t As Integer = 0 To 9
                                    ' arrDead is still empty at this point, so these ten entries
                                    ' are added without a duplicate check.
                                    arrDead.Add(t & numIn1)
                                Next
                                For t As Integer = 0 To 9
                                    Dim ok As Boolean = False
                                    For tt As Integer = 0 To arrDead.Count - 1
                                        If arrDead(tt) = (numIn1(0) & t & numIn1(1)) Then
                                            ok = True
                                        End If
                                    Next
                                    If ok = False Then arrDead.Add(numIn1(0) & t & numIn1(1))
                                Next
                                For t As Integer = 0 To 9
                                    Dim ok As Boolean = False
                                    For tt As Integer = 0 To arrDead.Count - 1
                                        If arrDead(tt) = (numIn1 & t) Then
                                            ok = True
                                        End If
                                    Next
                                    If ok = False Then arrDead.Add(numIn1 & t)
                                Next
                            Else
                                ' For two different digits, the same three patterns run for the
                                ' pair as given and then again for the reversed pair, so 12 covers
                                ' forms such as 312, 172 and 125 and, reversed, 321, 271 and 215.
                                For t As Integer = 0 To 9
                                    arrDead.Add(t & numIn1)
                                Next
                                For t As Integer = 0 To 9
                                    Dim ok As Boolean = False
                                    For tt As Integer = 0 To arrDead.Count - 1
                                        If arrDead(tt) = (numIn1(0) & t & numIn1(1)) Then
                                            ok = True
                                        End If
                                    Next
                                    If ok = False Then arrDead.Add(numIn1(0) & t & numIn1(1))
                                Next
                                For t As Integer = 0 To 9
                                    Dim ok As Boolean = False
                                    For tt As Integer = 0 To arrDead.Count - 1
                                        If arrDead(tt) = (numIn1 & t) Then
                                            ok = True
                                        End If
                                    Next
                                    If ok = False Then arrDead.Add(numIn1 & t)
                                Next
                                ' Swapping the two digits lets the next three loops cover the
                                ' reversed order with the same patterns.
                                numIn1 = numIn1(1) & numIn1(0)
                                For t As Integer = 0 To 9
                                    Dim ok As Boolean = False
                                    For tt As Integer = 0 To arrDead.Count - 1
                                        If arrDead(tt) = (t & numIn1) Then
                                            ok = True
                                        End If
                                    Next
                                    If ok = False Then arrDead.Add(t & numIn1)
                                Next
                                For t As Integer = 0 To 9
                                    Dim ok As Boolean = False
                                    For tt As Integer = 0 To arrDead.Count - 1
                                        If arrDead(tt) = numIn1(0) & t & numIn1(1) Then
                                            ok = True
                                        End If
                                    Next
                                    If ok = False Then arrDead.Add(numIn1(0) & t & numIn1(1))
                                Next
                                For t As Integer = 0 To 9
                                    Dim ok As Boolean = False
                                    For tt As Integer = 0 To arrDead.Count - 1
                                        If arrDead(tt) = numIn1 & t Then
                                            ok = True
                                        End If
                                    Next
                                    If ok = False Then arrDead.Add(numIn1 & t)
                                Next
                            End If
                        ElseIf rowDead = 3 Then
                            Dim numIn1 As String = data_local.Tables("lotto").Rows(cnt)("num")
                            ' Three digits cover their six orders, and the duplicate check
                            ' collapses repeats, so 112 yields only 112, 121 and 211.
                            For t As Integer = 1 To 6
                                Dim upOrDOWN As String = ""
                                If t = 1 Then
                                    upOrDOWN = numIn1
                                ElseIf t = 2 Then
                                    upOrDOWN = numIn1(0) & numIn1(2) & numIn1(1)
                                ElseIf t = 3 Then
                                    upOrDOWN = numIn1(1) & numIn1(0) & numIn1(2)
                                ElseIf t = 4 Then
                                    upOrDOWN = numIn1(1) & numIn1(2) & numIn1(0)
                                ElseIf t = 5 Then
                                    upOrDOWN = numIn1(2) & numIn1(0) & numIn1(1)
                                ElseIf t = 6 Then
                                    upOrDOWN = numIn1(2) & numIn1(1) & numIn1(0)
                                End If
                                Dim ok As Boolean = False
                                For tt As Integer = 0 To arrDead.Count - 1
                                    If arrDead(tt) = upOrDOWN Then
                                        ok = True
                                    End If
                                Next
                                If ok = False Then arrDead.Add(upOrDOWN)
                            Next
                        ElseIf rowDead >= 4 Then
                            Dim numIn1 As String = data_local.Tables("lotto").Rows(cnt)("num")
                            ' Four or more digits cover every string built from three different
                            ' positions of num, in every order. per1, per2 and per3 are position
                            ' indexes, and a candidate index is rejected if it already appears in
                            ' the index string numIn2.
                            For per1 As Integer = 0 To numIn1.Length - 1
                                Dim numIn2 As String = ""
                                For per2 As Integer = 0 To numIn1.Length - 1
                                    ' numIn2 holds the chosen position indexes as text, starting
                                    ' with per1 alone, so that per2 can be checked against it.
                                    numIn2 = per1
                                    Dim checkSaveR As Boolean = False
                                    For check As Integer = 0 To numIn2.Length - 1
                                        If CStr(numIn2(check)) = per2.ToString Then
                                            checkSaveR = True
                                        End If
                                    Next
                                    If checkSaveR = True Then
                                    Else
                                        For per3 As Integer = 0 To numIn1.Length - 1
                                            numIn2 = per1 & per2
                                            Dim checkSaveR2 As Boolean = False
                                            For check As Integer = 0 To numIn2.Length - 1
                                                If CStr(numIn2(check)) = per3.ToString Then
                                                    checkSaveR2 = True
                                                End If
                                            Next
                                            If checkSaveR2 = True Then
                                            Else
                                                numIn2 &= per3
                                                ' The index text is turned back into the digits at
                                                ' those positions, with each index read as a single
                                                ' character; for example, in 1234 the indexes 0, 2
                                                ' and 3 give 134, and all 24 picks from 1234 are
                                                ' distinct.
                                                numIn2 = numIn1(CInt(numIn2(0).ToString)) & numIn1(CInt(numIn2(1).ToString)) & numIn1(CInt(numIn2(2).ToString))
                                                Dim okok As Boolean = False
                                                For tt As Integer = 0 To arrDead.Count - 1
                                                    If arrDead(tt) = numIn2 Then
                                                        okok = True
                                                    End If
                                                Next
                                                ' Repeated digits in num produce equal strings from
                                                ' different positions, and these are kept only once.
                                                If okok = False Then arrDead.Add(numIn2)
                                            End If
                                        Next
                                    End If
                                Next
                            Next
                        End If
                        ' Every covered number receives the row's per3up amount; per3tod plays no
                        ' part in 3upx rows.
                        For cout As Integer = 0 To arrDead.Count - 1
                            arr3Up(CInt(arrDead(cout))) = CDec(arr3Up(CInt(arrDead(cout)))) + up
                        Next
                    End If
                End If
            End If
        Next
        ' Set only after every row of the lotto table has been processed.
        ok3Up = True
    End Sub

End Class
