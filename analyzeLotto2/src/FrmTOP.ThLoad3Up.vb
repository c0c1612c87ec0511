' Adds money totals into arr3Up from the tbank rows of the form's local DataSet, keyed by
' three-character number strings, and sets ok3Up when the pass is done. Each row's pat text and
' its t_888 type decide which keys are credited and with which amount. Lowercase "3up" rows credit
' the exact number with f_1044 and, when marked "ROO", its other digit orders with f_1068.
' Uppercase "3UP" rows expand pat, according to its length, into a set of keys that each receive
' f_1044. arr3Up is never cleared here, only added to.
Imports MySql.Data
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports clunit
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form
    ''' <summary>
    ''' Walks every tbank row once: the amounts are read first, then t_888 picks the branch. A row
    ''' with any other t_888 value, including mixed case such as "3Up", adds nothing.
    ''' </summary>
    Public Sub thLoad3UP()
        Dim r As DataSet = data_local
        Dim i As Integer = Nothing
        For i = 0 To r.Tables(DbProvider.LottoTables.tbank).Rows.Count - 1
            Dim s3 As String = r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("pat")
            Dim f_1044 As String = ""
            ' A Decimal set to Nothing is 0, so an empty f_1044 or f_1068 cell leaves that amount
            ' at 0. A non-empty cell is converted with CType and is not caught here.
            Dim f_1044_v As Decimal = Nothing
            Dim f_1068_v As Decimal = Nothing
            If Not r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("f_1044").ToString = "" Then f_1044_v = CType(r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("f_1044"), Decimal)
            If Not r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("f_1068").ToString = "" Then f_1068_v = CType(r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("f_1068"), Decimal)
            ' The empty Then part makes this a filter. Only the exact strings "3up" and "3UP"
            ' reach the Else, and the comparison is case-sensitive, so the two spellings take
            ' different branches.
            If Not r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("t_888").ToString = "3up" And Not r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("t_888").ToString = "3UP" Then
            Else
                If r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("t_888").ToString = "3up" Then


                    ' This branch needs exactly three characters because s3(0), s3(1) and s3(2)
                    ' are indexed below. Any other length skips the whole row through Continue
                    ' For.
                    If Not r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("pat").ToString.Length = 3 Then Continue For
                    ' Straight amount: the pattern itself gets f_1044 only when it is numeric,
                    ' e.g. "123" += f_1044_v. The roll below does not repeat this check.
                    If IsNumeric(r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("pat")) Then
                        arr3Up(s3) = CType(arr3Up(s3), Decimal) + f_1044_v '---- line Absolute line ----------
                    End If


                    ' Roll: only rows marked "ROO" with a non-zero f_1068 spread f_1068 over the
                    ' other digit orders of s3.
                    If r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("f_1070").ToString = "ROO" And Not (f_1068_v = 0) Then
                        Dim a As Decimal = Nothing
                        Dim ck As Boolean = Nothing
                        Dim a1 As String = s3(0)
                        Dim a2 As String = s3(1)
                        Dim a3 As String = s3(2)
                        ' ck marks a pattern with a repeated digit, which has at most three
                        ' distinct orders instead of six.
                        If a1 = a2 Or a1 = a3 Or a2 = a3 Then
                            ck = True
                        End If
                        Dim arr As New ArrayList
                        If ck = True Then
                            Dim scc As String = ""
                            ' scc puts the single digit first and the repeated digit twice after
                            ' it, so the three strings below put the odd digit in front, in the
                            ' middle and at the back. Example "122": a2 = a3, scc = "122", arr =
                            ' 122, 212, 221. For "777" all three are "777".
                            If a1 = a2 Then
                                scc = a3 & a1 & a1
                            ElseIf a1 = a3 Then
                                scc = a2 & a1 & a1
                            ElseIf a2 = a3 Then
                                scc = a1 & a2 & a2
                            End If


                            arr.Add(scc(0) & scc(1) & scc(2))
                            arr.Add(scc(1) & scc(0) & scc(2))
                            arr.Add(scc(2) & scc(1) & scc(0))

                        Else
                            ' With all digits distinct these are the six permutations, e.g. "123"
                            ' gives 123, 132, 213, 231, 312, 321.
                            arr.Add(a1 & a2 & a3)
                            arr.Add(a1 & a3 & a2)
                            arr.Add(a2 & a1 & a3)
                            arr.Add(a2 & a3 & a1)
                            arr.Add(a3 & a1 & a2)
                            arr.Add(a3 & a2 & a1)
                        End If

                        ' The order equal to s3 is skipped because it already took the straight
                        ' amount. So "122" credits only 212 and 221 with f_1068, and "777" credits
                        ' nothing.
                        For j As Integer = 0 To arr.Count - 1
                            If arr(j) = s3 Then
                            Else
                                '----Rolling----------
                                arr3Up(arr(j)) = CType(arr3Up(arr(j)), Decimal) + f_1068_v
                            End If
                        Next
                    End If
                ElseIf r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("t_888").ToString = "3UP" Then
                    ' arr collects the keys this row covers. Each key is added to arr once, so
                    ' each gets f_1044 once in the final loop.
                    Dim arr As New ArrayList
                    Dim cn As Integer = 0
                    Try
                        ' cn stays 0 if reading the length fails. An empty pat also gives 0, which
                        ' matches no case below, so the row contributes nothing.
                        cn = r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("pat").ToString.Length
                    Catch ex As Exception

                    End Try

                    ' One character: every number 000 to 999 whose zero-padded text contains it
                    ' anywhere. "5" covers 005, 050, 500, 555 and so on, 271 numbers in all; a
                    ' non-digit character matches none.
                    If cn = 1 Then
                        Dim ch_num As String = r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("pat")
                        For index As Integer = 0 To 999
                            If CType(Format(index, "000").ToString, String).IndexOf(ch_num) = -1 Then
                            Else
                                Dim checkSet As Boolean = False
                                For a As Integer = 0 To arr.Count - 1
                                    If arr(a) = CType(Format(index, "000").ToString, String) Then
                                        checkSet = True
                                        Exit For
                                    End If
                                Next
                                If checkSet = False Then
                                    arr.Add(CType(Format(index, "000").ToString, String))
                                End If
                            End If
                        Next
                    ElseIf cn = 2 Then
                        Dim ch_num As String = r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("pat")

                        ' Doubled pair such as "55": the pair is placed after, around and before a
                        ' free digit, giving x55, 5x5 and 55x for x from 0 to 9. The duplicate
                        ' checks drop the repeats of 555, leaving 28 keys.
                        If ch_num(0) = ch_num(1) Then
                            ' arr is still empty here and these ten strings differ, so this first
                            ' loop adds without checking.
                            For kea As Integer = 0 To 9
                                arr.Add(kea & ch_num)
                            Next

                            For annk As Integer = 0 To 9
                                Dim chSet As Boolean = False
                                For k As Integer = 0 To arr.Count - 1
                                    If arr(k) = ch_num(0) & annk & ch_num(1) Then
                                        chSet = True
                                    End If
                                Next
                                If chSet = False Then
                                    arr.Add(ch_num(0) & annk & ch_num(1))
                                End If
                            Next

                            For index5x As Integer = 0 To 9
                                Dim ch = False
                                For c As Integer = 0 To arr.Count - 1
                                    If arr(c) = ch_num & index5x Then
                                        ch = True
                                    End If
                                Next
                                If ch = False Then
                                    arr.Add(ch_num & index5x)
                                End If
                            Next
                        Else
                            ' Two different characters, e.g. "12": the same three placements (x12,
                            ' 1x2, 12x) are made for the pair and then for its reverse. Shared
                            ' strings such as 122, which comes from both 1x2 and 12x, are kept
                            ' once, giving 54 keys.
                            For ass As Integer = 0 To 9
                                arr.Add(ass & ch_num)
                            Next
                            For keaX As Integer = 0 To 9
                                Dim chSet As Boolean = False
                                For a As Integer = 0 To arr.Count - 1
                                    If arr(a) = ch_num(0) & keaX & ch_num(1) Then
                                        chSet = True
                                    End If
                                Next
                                If chSet = False Then
                                    arr.Add(ch_num(0) & keaX & ch_num(1))
                                End If
                            Next

                            For keaK As Integer = 0 To 9
                                Dim ch = False
                                For c As Integer = 0 To arr.Count - 1
                                    If arr(c) = ch_num & keaK Then
                                        ch = True
                                    End If
                                Next
                                If ch = False Then
                                    arr.Add(ch_num & keaK)
                                End If
                            Next
                            ' Swapping ch_num here makes the next three loops repeat the
                            ' placements for the reversed pair, so ch_num(0) and ch_num(1) now
                            ' read the other way round.
                            ch_num = ch_num(1) & ch_num(0)
                            For asXX As Integer = 0 To 9
                                Dim ch = False
                                For c As Integer = 0 To arr.Count - 1
                                    If arr(c) = asXX & ch_num Then
                                        ch = True
                                    End If
                                Next
                                If ch = False Then
                                    arr.Add(asXX & ch_num)
                                End If
                            Next

                            For j As Integer = 0 To 9
                                Dim ch = False
                                For jcb As Integer = 0 To arr.Count - 1
                                    If arr(jcb) = ch_num(0) & j & ch_num(1) Then
                                        ch = True
                                    End If
                                Next
                                If ch = False Then
                                    arr.Add(ch_num(0) & j & ch_num(1))
                                End If
                            Next

                            For j As Integer = 0 To 9
                                Dim ch = False
                                For jcb As Integer = 0 To arr.Count - 1
                                    If arr(jcb) = ch_num & j Then
                                        ch = True
                                    End If
                                Next
                                If ch = False Then
                                    arr.Add(ch_num & j)
                                End If
                            Next

                        End If

                    ElseIf cn = 3 Then
                        ' Three characters: every distinct order of the pattern, so "123" gives
                        ' six keys, "112" three and "777" one. Unlike the "3up" roll, the pattern
                        ' itself is included, and every key gets f_1044.
                        Dim ch_num As String = r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("pat")
                        For ius As Integer = 1 To 6
                            Dim num As String = ""
                            If ius = 1 Then
                                num = ch_num
                            ElseIf ius = 2 Then
                                num = ch_num(0) & ch_num(2) & ch_num(1)
                            ElseIf ius = 3 Then
                                num = ch_num(1) & ch_num(0) & ch_num(2)
                            ElseIf ius = 4 Then
                                num = ch_num(1) & ch_num(2) & ch_num(0)
                            ElseIf ius = 5 Then
                                num = ch_num(2) & ch_num(0) & ch_num(1)
                            ElseIf ius = 6 Then
                                num = ch_num(2) & ch_num(1) & ch_num(0)
                            End If

                            Dim checkSet As Boolean = False
                            For k As Integer = 0 To arr.Count - 1
                                If arr(k) = num Then
                                    checkSet = True
                                End If
                            Next
                            If checkSet = False Then
                                arr.Add(num)
                            End If
                        Next
                    ElseIf cn >= 4 Then
                        '--------------3 number------------------
                        Dim ch_num As String = r.Tables(DbProvider.LottoTables.tbank).Rows.Item(i)("pat")
                        ' Four or more characters: every ordered choice of three different
                        ' positions (kN, ax, x), mapped to the pattern's characters. "1234" gives
                        ' 24 keys such as 123, 132 and 412; repeated characters, as in "1123", are
                        ' collapsed by the duplicate check.
                        For kN As Integer = 0 To ch_num.Length - 1
                            Dim ch_num_tmp As String = ""
                            For ax As Integer = 0 To ch_num.Length - 1
                                ' ch_num_tmp holds the positions chosen so far as digit text, "2"
                                ' and then "23". A candidate position is rejected when its digit
                                ' already appears there, which keeps the three positions distinct.
                                ch_num_tmp = kN
                                Dim ghX As Boolean = False
                                For a As Integer = 0 To ch_num_tmp.Length - 1

                                    If CStr(ch_num_tmp(a)) = CStr(ax) Then
                                        ghX = True
                                    End If
                                Next
                                If ghX = True Then
                                Else
                                    For x As Integer = 0 To ch_num.Length - 1
                                        ch_num_tmp = kN & ax
                                        Dim ghC As Boolean = False
                                        For a As Integer = 0 To ch_num_tmp.Length - 1
                                            If CStr(ch_num_tmp(a)) = CStr(x) Then
                                                ghC = True
                                            End If
                                        Next

                                        If ghC = True Then
                                        Else
                                            ch_num_tmp = ch_num_tmp & x
                                            ' The three position digits are turned back into
                                            ' indexes and replaced by the pattern's characters at
                                            ' those places, e.g. positions "021" on "5678" give
                                            ' "576".
                                            ch_num_tmp = ch_num(CType(ch_num_tmp(0).ToString, Integer)) & ch_num(CType(ch_num_tmp(1).ToString, Integer)) & ch_num(CType(ch_num_tmp(2).ToString, Integer))

                                            Dim checkSet As Boolean = False
                                            For k As Integer = 0 To arr.Count - 1
                                                If arr(k) = ch_num_tmp Then
                                                    checkSet = True
                                                End If
                                            Next
                                            If checkSet = False Then
                                                arr.Add(ch_num_tmp)
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                        Next
                    End If
                    ' Every collected key, the pattern itself included, receives the full f_1044
                    ' amount; f_1068 is not used for "3UP" rows.
                    For jW As Integer = 0 To arr.Count - 1
                        arr3Up(arr(jW)) = CType(arr3Up(arr(jW)), Decimal) + f_1044_v
                    Next
                End If
            End If


        Next
        ' ok3Up is set only after the loop finishes. An exception raised on any row leaves it
        ' unchanged.
        ok3Up = True
    End Sub
End Class
