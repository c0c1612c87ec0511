' Adds up, for each three-digit number, the amounts staked on it across every row of the first
' table of data_local. The running totals are written into the second column of the L3up list
' view, which is then passed to Sort. A "3N-TOP" row adds its "top" amount to the number itself.
' When such a row is played as "ตัว-เต็ง", its "low" amount also goes to the number's other digit
' orderings. A "3N-TOD" row adds its "top" amount to every number in a set expanded from its text.
' L3up is addressed by item index, so the item at index n must stand for number n and must hold
' decimal-parsable text in sub-item 1.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports DevComponents.DotNetBar
Partial Public Class FrmTOP_OLD
    Inherits Office2007Form

    ''' <summary>
    ''' Walks each row once and adds to the existing sub-item texts in place, so calling it again
    ''' without resetting L3up adds the same amounts a second time.
    ''' </summary>
    Sub Load3UP()
        Me.PanelEx1.Text = "สถิติเลขท้าย 3 ตัว เรียงตามดอกเบี้ย"
        With data_local
            For t As Integer = 0 To .Tables(0).Rows.Count - 1
                ' The number's text is read by character position below, and its CInt value picks
                ' the L3up item, so "007" lands on item 7.
                Dim chk3ตัว As String = .Tables(0).Rows(t).Item("num")
                Dim NumCount As String = ""

                Dim top_ As Decimal = 0
                Dim low_ As Decimal = 0

                ' A blank top or low cell counts as zero; any other content is converted to
                ' Decimal implicitly and must be numeric.
                If Not .Tables(0).Rows(t).Item("top").ToString = "" Then top_ = .Tables(0).Rows(t).Item("top")
                If Not .Tables(0).Rows(t).Item("low").ToString = "" Then low_ = .Tables(0).Rows(t).Item("low")

                ' Rows of any other bet type fall into this empty branch and leave the totals
                ' untouched.
                If Not .Tables(0).Rows(t).Item("bet_type").ToString = "3N-TOP" And Not .Tables(0).Rows(t).Item("bet_type").ToString = "3N-TOD" Then
                ElseIf .Tables(0).Rows(t).Item("bet_type").ToString = "3N-TOP" Then

                    ' Only exactly three-character numbers count for this bet type; any other
                    ' length skips the whole row, including its low amount.
                    If .Tables(0).Rows(t).Item("num").ToString.Length <> 3 Then Continue For
                    If IsNumeric(.Tables(0).Rows(t).Item("num")) Then
                        L3up.Items(CInt(chk3ตัว)).SubItems(1).Text = CDec(L3up.Items(CInt(chk3ตัว)).SubItems(1).Text) + top_
                    End If
                    ' The low amount is spread to other orderings only for this play_type and only
                    ' when it is nonzero.
                    If .Tables(0).Rows(t).Item("play_type").ToString = "ตัว-เต็ง" And Not low_ = 0 Then
                        Dim retcode3 As Decimal = 0
                        Dim BreakLoop3 As Boolean = False
                        Dim num_1, num_2, num_3 As String
                        num_1 = chk3ตัว(0)
                        num_2 = chk3ตัว(1)
                        num_3 = chk3ตัว(2)
                        ' A repeated digit means fewer than six distinct orderings, so that case
                        ' builds only three.
                        If num_1 = num_2 Or num_1 = num_3 Or num_2 = num_3 Then BreakLoop3 = True
                        Dim number_3 As New ArrayList

                        If BreakLoop3 = True Then
                            Dim strNum1 As String = ""

                            ' strNum1 is normalised to the odd digit followed by the pair, e.g.
                            ' "121" becomes "211", whose three entries below give "211", "121" and
                            ' "112"; for "111" all three entries are "111".
                            If num_1 = num_2 Then
                                strNum1 = num_3 & num_1 & num_1
                            ElseIf num_1 = num_3 Then
                                strNum1 = num_2 & num_1 & num_1
                            ElseIf num_2 = num_3 Then
                                strNum1 = num_1 & num_2 & num_2
                            End If
                            number_3.Add(strNum1(0) & strNum1(1) & strNum1(2))
                            number_3.Add(strNum1(1) & strNum1(0) & strNum1(2))
                            number_3.Add(strNum1(2) & strNum1(1) & strNum1(0))
                        Else
                            ' The six permutations of three distinct digits, e.g. "123" gives 123,
                            ' 132, 213, 231, 312 and 321.
                            number_3.Add(num_1 & num_2 & num_3)
                            number_3.Add(num_1 & num_3 & num_2)
                            number_3.Add(num_2 & num_1 & num_3)
                            number_3.Add(num_2 & num_3 & num_1)
                            number_3.Add(num_3 & num_1 & num_2)
                            number_3.Add(num_3 & num_2 & num_1)
                        End If
                        For nc As Integer = 0 To number_3.Count - 1
                            ' The number's own ordering is skipped because it already got the top
                            ' amount, so "111" gets no low amount at all, and "123" with low 10
                            ' adds 10 to each of its five other orderings.
                            If number_3(nc) = chk3ตัว Then
                            Else
                                L3up.Items(CInt(number_3(nc))).SubItems(1).Text = CDec(L3up.Items(CInt(number_3(nc))).SubItems(1).Text) + low_
                            End If
                        Next
                    End If

                Else
                    If .Tables(0).Rows(t).Item("bet_type").ToString = "3N-TOD" Then
                        ' htodtigger collects the distinct three-digit strings this row covers;
                        ' each candidate is checked against the list before adding, so no number
                        ' gets the top amount twice from one row.
                        Dim htodtigger As ArrayList = New ArrayList
                        Dim NumCount2 As Integer = 0
                        ' If reading the number fails, NumCount2 stays 0, no branch below matches,
                        ' and the row adds nothing.
                        Try
                            NumCount2 = .Tables(0).Rows(t).Item("num").ToString.Length
                        Catch ex As Exception
                        End Try
                        ' A single digit covers every number from 000 to 999 that contains it
                        ' anywhere; for "5" that is 1000 − 9×9×9 = 271 numbers.
                        If NumCount2 = 1 Then
                            Dim ss As String = .Tables(0).Rows(t).Item("num")
                            For IE As Integer = 0 To 999
                                If Format(IE, "000").ToString.IndexOf(ss) <> -1 Then
                                    Dim founds As Boolean = False
                                    For SS2 As Integer = 0 To htodtigger.Count - 1
                                        If htodtigger(SS2) = Format(IE, "000").ToString Then
                                            founds = True
                                            Exit For
                                        End If
                                    Next
                                    If Not founds Then htodtigger.Add(Format(IE, "000").ToString)
                                End If
                            Next
                        ElseIf NumCount2 = 2 Then
                            Dim MyNumLotto2 As String = .Tables(0).Rows(t).Item("num")
                            ' A doubled pair such as "77" gets a third digit placed in front, in
                            ' the middle and at the back, with repeats like "777" kept once,
                            ' giving 10 + 9 + 9 = 28 numbers, those with at least two 7s.
                            If MyNumLotto2(0) = MyNumLotto2(1) Then
                                For x As Integer = 0 To 9
                                    htodtigger.Add(x & MyNumLotto2)
                                Next
                                For x As Integer = 0 To 9
                                    Dim foundVal As Boolean = False
                                    For ii As Integer = 0 To htodtigger.Count - 1
                                        If htodtigger(ii) = MyNumLotto2(0) & x & MyNumLotto2(1) Then
                                            foundVal = True
                                        End If
                                    Next
                                    If Not foundVal Then htodtigger.Add(MyNumLotto2(0) & x & MyNumLotto2(1))
                                Next
                                For x As Integer = 0 To 9
                                    Dim foundVal2 As Boolean = False
                                    For i As Integer = 0 To htodtigger.Count - 1
                                        If htodtigger(i) = MyNumLotto2 & x Then
                                            foundVal2 = True
                                        End If
                                    Next
                                    If Not foundVal2 Then htodtigger.Add(MyNumLotto2 & x)
                                Next
                            Else
                                ' A pair of different digits is placed around a third digit in the
                                ' same three ways for both orders, "12" and then "21", which for
                                ' "12" yields the 54 numbers containing both a 1 and a 2.
                                For x As Integer = 0 To 9
                                    htodtigger.Add(x & MyNumLotto2)
                                Next
                                For x As Integer = 0 To 9
                                    Dim foundVal As Boolean = False
                                    For i As Integer = 0 To htodtigger.Count - 1
                                        If htodtigger(i) = MyNumLotto2(0) & x & MyNumLotto2(1) Then
                                            foundVal = True
                                        End If
                                    Next
                                    If Not foundVal Then htodtigger.Add(MyNumLotto2(0) & x & MyNumLotto2(1))
                                Next
                                For x As Integer = 0 To 9
                                    Dim foundVal2 As Boolean = False
                                    For i As Integer = 0 To htodtigger.Count - 1
                                        If htodtigger(i) = MyNumLotto2 & x Then
                                            foundVal2 = True
                                        End If
                                    Next
                                    If Not foundVal2 Then htodtigger.Add(MyNumLotto2 & x)
                                Next
                                ' Reversing the pair lets the next three loops repeat the
                                ' placements for the other order.
                                MyNumLotto2 = MyNumLotto2(1) & MyNumLotto2(0)
                                For x As Integer = 0 To 9
                                    Dim foundVal2 As Boolean = False
                                    For i As Integer = 0 To htodtigger.Count - 1
                                        If htodtigger(i) = x & MyNumLotto2 Then
                                            foundVal2 = True
                                        End If
                                    Next
                                    If Not foundVal2 Then htodtigger.Add(x & MyNumLotto2)
                                Next
                                For x As Integer = 0 To 9
                                    Dim foundVal2 As Boolean = False
                                    For i As Integer = 0 To htodtigger.Count - 1
                                        If htodtigger(i) = MyNumLotto2(0) & x & MyNumLotto2(1) Then
                                            foundVal2 = True
                                        End If
                                    Next
                                    If Not foundVal2 Then htodtigger.Add(MyNumLotto2(0) & x & MyNumLotto2(1))
                                Next
                                For x As Integer = 0 To 9
                                    Dim foundVal2 As Boolean = False
                                    For i As Integer = 0 To htodtigger.Count - 1
                                        If htodtigger(i) = MyNumLotto2 & x Then
                                            foundVal2 = True
                                        End If
                                    Next
                                    If Not foundVal2 Then htodtigger.Add(MyNumLotto2 & x)
                                Next
                            End If
                        ElseIf NumCount2 = 3 Then
                            ' A three-digit number covers its distinct orderings: six for "123",
                            ' three for "112", one for "111".
                            Dim myNum As String = .Tables(0).Rows(t).Item("num")
                            For x As Integer = 1 To 6
                                Dim sNum As String = ""
                                If x = 1 Then
                                    sNum = myNum
                                ElseIf x = 2 Then
                                    sNum = (myNum(0) & myNum(2) & myNum(1))
                                ElseIf x = 3 Then
                                    sNum = (myNum(1) & myNum(0) & myNum(2))
                                ElseIf x = 4 Then
                                    sNum = (myNum(1) & myNum(2) & myNum(0))
                                ElseIf x = 5 Then
                                    sNum = (myNum(2) & myNum(0) & myNum(1))
                                ElseIf x = 6 Then
                                    sNum = (myNum(2) & myNum(1) & myNum(0))
                                End If
                                Dim foundVal As Boolean = False
                                For i As Integer = 0 To htodtigger.Count - 1
                                    If htodtigger(i) = sNum Then
                                        foundVal = True
                                    End If
                                Next
                                If Not foundVal Then
                                    htodtigger.Add(sNum)
                                End If
                            Next
                        ElseIf NumCount2 >= 4 Then
                            ' Longer strings cover every ordered pick of three different
                            ' positions, e.g. "1234" gives 4×3×2 = 24 numbers, and fewer when
                            ' digits repeat.
                            Dim textSTR As String = .Tables(0).Rows(t).Item("num")
                            For s As Integer = 0 To textSTR.Length - 1
                                Dim NumStr As String = ""
                                For S2 As Integer = 0 To textSTR.Length - 1
                                    ' Positions s, S2 and v are joined as text in NumStr, and a
                                    ' position whose text already appears there is skipped, so no
                                    ' position is picked twice.
                                    NumStr = s
                                    Dim Found As Boolean = False
                                    For v As Integer = 0 To NumStr.Length - 1
                                        If NumStr(v) = S2.ToString Then
                                            Found = True
                                        End If
                                    Next
                                    If Found = True Then
                                        Continue For
                                    End If
                                    For v As Integer = 0 To textSTR.Length - 1
                                        NumStr = s & S2
                                        Dim Found2 As Boolean = False
                                        For v2 As Integer = 0 To NumStr.Length - 1
                                            If NumStr(v2) = v.ToString Then
                                                Found2 = True
                                            End If
                                        Next
                                        If Found2 = True Then
                                            Continue For
                                        End If
                                        NumStr = NumStr & v
                                        ' The first three characters of NumStr are read back as
                                        ' indexes, and each is replaced by the digit at that
                                        ' position of textSTR.
                                        NumStr = (textSTR(CInt(NumStr(0).ToString)) & textSTR(CInt(NumStr(1).ToString)) & textSTR(CInt(NumStr(2).ToString)))
                                        Dim foundVal As Boolean = False
                                        For i As Integer = 0 To htodtigger.Count - 1
                                            If htodtigger(i) = NumStr Then
                                                foundVal = True
                                            End If
                                        Next
                                        If Not foundVal Then htodtigger.Add(NumStr)
                                    Next
                                Next
                            Next
                        End If
                        ' Each collected number receives the row's top amount once; the low amount
                        ' plays no part for this bet type.
                        For i As Integer = 0 To htodtigger.Count - 1
                            L3up.Items(CInt(htodtigger(i))).SubItems(1).Text = CDec(L3up.Items(CInt(htodtigger(i))).SubItems(1).Text) + top_
                        Next
                    End If
                End If
            Next
            ' Sort runs once, after every row has been added in.
            Sort(Me.L3up)
        End With
    End Sub
End Class
