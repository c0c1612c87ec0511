' Adds up the amount bet on each three-digit number by walking the rows of "table1" in data_local
' and raising the running total in the second column of the L3up list. Each row's "ประเภท" value
' decides how its "แทง" value is expanded. "เลขตรง" rows credit the number itself with "แม่3ตัว"
' and, when "กระจาย" is "ใช่", credit its other digit orderings with "แม่2ตัว". "เลขหาม" rows turn
' an entry of one or more characters into a set of three-digit strings, each credited with
' "แม่3ตัว". Rows of any other type change nothing.
Imports System.Data.SqlClient
Partial Public Class FrmTOPกระจาย
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub Load3UP()
        PanelEx3.Text = "    วิเคราะห์หนาม 3 ตัวบน"

        ' The DataSet is only read here; every result is written into L3up.
        Dim dt As DataSet = data_local

        For i As Integer = 0 To dt.Tables("table1").Rows.Count - 1

            Dim numYEAR As String = dt.Tables("table1").Rows(i).Item("แทง")

            Dim pay As String = ""

            ' kh1 and kh2 stay 0 when the cell's text is empty, which also covers a DBNull cell
            ' because its ToString is empty; otherwise the cell value is converted implicitly to
            ' Decimal.
            Dim kh1 As Decimal = 0
            Dim kh2 As Decimal = 0

            If dt.Tables("table1").Rows(i).Item("แม่3ตัว").ToString <> "" Then kh1 = dt.Tables("table1").Rows(i).Item("แม่3ตัว")
            If dt.Tables("table1").Rows(i).Item("แม่2ตัว").ToString <> "" Then kh2 = dt.Tables("table1").Rows(i).Item("แม่2ตัว")


            ' The empty Then branch skips every row whose type is neither of the two handled
            ' below.
            If dt.Tables("table1").Rows(i).Item("ประเภท").ToString <> "เลขตรง" And dt.Tables("table1").Rows(i).Item("ประเภท").ToString <> "เลขหาม" Then

            Else

                If dt.Tables("table1").Rows(i).Item("ประเภท").ToString = "เลขตรง" Then


                    ' A straight number must be exactly three characters long, so "42" is skipped
                    ' here and gets no spread either.
                    If dt.Tables("table1").Rows(i).Item("แทง").ToString.Length <> 3 Then Continue For

                    If IsNumeric(dt.Tables("table1").Rows(i).Item("แทง")) Then

                        ' The integer value of the number picks the list item, so "042" updates
                        ' item 42. The sub-item text is parsed, increased by kh1 and written back,
                        ' so totals build up over the rows.
                        L3up.Items(CInt(numYEAR)).SubItems(1).Text = CDec(L3up.Items(CInt(numYEAR)).SubItems(1).Text) + kh1

                    End If


                    ' The spread credits the other orderings of the three characters with the
                    ' two-digit amount, and it is skipped when that amount is zero.
                    If dt.Tables("table1").Rows(i).Item("กระจาย").ToString = "ใช่" And kh2 <> 0 Then

                        Dim num3 As Decimal = 0
                        Dim chk3 As Boolean = False
                        Dim number1 As String = numYEAR(0)
                        Dim number2 As String = numYEAR(1)
                        Dim number3 As String = numYEAR(2)
                        ' chk3 is set when at least two characters match, which includes the case
                        ' where all three are the same.
                        If number1 = number2 Or number1 = number3 Or number2 = number3 Then
                            chk3 = True
                        End If

                        Dim Arr As New ArrayList

                        ' With a repeated digit, num puts the lone digit first and the pair after
                        ' it, so the three strings built below are the three distinct orderings.
                        ' For example, "112" gives num "211" and the list "211", "121", "112",
                        ' while "777" gives three copies of "777".
                        If chk3 = True Then
                            Dim num As String = ""
                            If number1 = number2 Then
                                num = number3 & number1 & number1
                            ElseIf number1 = number3 Then
                                num = number2 & number1 & number1
                            ElseIf number2 = number3 Then
                                num = number1 & number2 & number2
                            End If
                            Arr.Add(num(0) & num(1) & num(2))
                            Arr.Add(num(1) & num(0) & num(2))
                            Arr.Add(num(2) & num(1) & num(0))

                        Else
                            ' With three different characters, all six orderings are listed, so
                            ' "123" yields 123, 132, 213, 231, 312 and 321.
                            Arr.Add(number1 & number2 & number3)
                            Arr.Add(number1 & number3 & number2)
                            Arr.Add(number2 & number1 & number3)
                            Arr.Add(number2 & number3 & number1)
                            Arr.Add(number3 & number1 & number2)
                            Arr.Add(number3 & number2 & number1)
                        End If

                        For st1 As Integer = 0 To Arr.Count - 1
                            ' The bet number itself is skipped because it has already received
                            ' kh1. So "123" with kh2 of 5 adds 5 to the five other orderings, and
                            ' "777" adds nothing. Non-numeric strings are dropped before CInt is
                            ' called.
                            If Arr(st1) = numYEAR OrElse Not IsNumeric(Arr(st1)) Then Continue For

                            L3up.Items(CInt(Arr(st1))).SubItems(1).Text = CDec(L3up.Items(CInt(Arr(st1))).SubItems(1).Text) + kh2


                        Next
                    End If
                Else

                    If dt.Tables("table1").Rows(i).Item("ประเภท").ToString = "เลขหาม" Then
                        ' arrHAM is rebuilt for each row and gathers distinct three-digit strings;
                        ' each string is credited once with kh1 at the end, however many patterns
                        ' produced it.
                        Dim arrHAM As New ArrayList

                        ' len1 stays 0 if reading the length throws. A length of 0, as from an
                        ' empty cell, matches no branch below, so the row credits nothing.
                        Dim len1 As Integer = 0
                        Try
                            len1 = dt.Tables("table1").Rows(i).Item("แทง").ToString.Length
                        Catch ex As Exception

                        End Try

                        If len1 = 1 Then

                            Dim h1 As String = dt.Tables("table1").Rows(i).Item("แทง")

                            ' Every number from 000 to 999 whose zero-padded form contains the
                            ' digit is collected; for "5" that is 1000 − 729 = 271 numbers. The
                            ' inner scan only guards against adding a repeat.
                            For st1 As Integer = 0 To 999

                                If Format(st1, "000").ToString.IndexOf(h1) <> -1 Then
                                    Dim chk As Boolean = False
                                    For q As Integer = 0 To arrHAM.Count - 1
                                        If arrHAM(q) = Format(st1, "000").ToString Then chk = True : Exit For

                                    Next
                                    If chk = False Then arrHAM.Add(Format(st1, "000").ToString)
                                End If

                            Next


                        ElseIf len1 = 2 Then

                            Dim h2 As String = dt.Tables("table1").Rows(i).Item("แทง")
                            ' A doubled pair such as "33" adds x33, 3x3 and 33x for each digit x
                            ' and skips repeats. This leaves every string with at least two 3s: 10
                            ' + 9 + 9 = 28.
                            If h2(0) = h2(1) Then

                                ' arrHAM is still empty at this point, so this first pass adds
                                ' without checking for repeats.
                                For st1 As Integer = 0 To 9
                                    arrHAM.Add(st1 & h2)
                                Next

                                For st1 As Integer = 0 To 9

                                    Dim chk As Boolean = False
                                    For t As Integer = 0 To arrHAM.Count - 1

                                        If arrHAM(t) = h2(0) & st1 & h2(1) Then chk = True

                                    Next
                                    If chk = False Then arrHAM.Add(h2(0) & st1 & h2(1))

                                Next

                                For st1 As Integer = 0 To 9
                                    Dim chk As Boolean = False
                                    For t As Integer = 0 To arrHAM.Count - 1

                                        If arrHAM(t) = h2 & st1 Then chk = True

                                    Next
                                    If chk = False Then arrHAM.Add(h2 & st1)
                                Next


                            Else

                                ' For two different digits, the same three patterns are built for
                                ' "12" and then, after the swap below, for "21". Once repeats are
                                ' dropped, the result is every three-digit string containing both
                                ' digits, which is 54 strings for "12".
                                For st1 As Integer = 0 To 9
                                    arrHAM.Add(st1 & h2)
                                Next

                                For st1 As Integer = 0 To 9

                                    Dim chk As Boolean = False
                                    For t As Integer = 0 To arrHAM.Count - 1

                                        If arrHAM(t) = h2(0) & st1 & h2(1) Then chk = True

                                    Next
                                    If chk = False Then arrHAM.Add(h2(0) & st1 & h2(1))

                                Next

                                For st1 As Integer = 0 To 9
                                    Dim chk As Boolean = False
                                    For t As Integer = 0 To arrHAM.Count - 1

                                        If arrHAM(t) = h2 & st1 Then chk = True

                                    Next
                                    If chk = False Then arrHAM.Add(h2 & st1)
                                Next


                                ' Reversing the pair lets the next three passes add x21, 2x1 and
                                ' 21x; for example, "121" and "212" are already present and are
                                ' skipped.
                                h2 = h2(1) & h2(0)

                                For st1 As Integer = 0 To 9
                                    Dim chk As Boolean = False
                                    For t As Integer = 0 To arrHAM.Count - 1

                                        If arrHAM(t) = st1 & h2 Then chk = True

                                    Next
                                    If chk = False Then arrHAM.Add(st1 & h2)

                                Next

                                For st1 As Integer = 0 To 9
                                    Dim chk As Boolean = False
                                    For t As Integer = 0 To arrHAM.Count - 1

                                        If arrHAM(t) = h2(0) & st1 & h2(1) Then chk = True

                                    Next
                                    If chk = False Then arrHAM.Add(h2(0) & st1 & h2(1))

                                Next

                                For st1 As Integer = 0 To 9
                                    Dim chk As Boolean = False
                                    For t As Integer = 0 To arrHAM.Count - 1

                                        If arrHAM(t) = h2 & st1 Then chk = True

                                    Next
                                    If chk = False Then arrHAM.Add(h2 & st1)

                                Next

                            End If

                        ElseIf len1 = 3 Then

                            Dim h3 As String = dt.Tables("table1").Rows(i).Item("แทง")

                            ' The six orderings of the three characters are added without repeats,
                            ' so "123" gives 6 strings, "112" gives 3 and "777" gives 1.
                            For de1 As Integer = 1 To 6

                                Dim num As String = ""
                                If de1 = 1 Then
                                    num = h3
                                ElseIf de1 = 2 Then
                                    num = h3(0) & h3(2) & h3(1)
                                ElseIf de1 = 3 Then
                                    num = h3(1) & h3(0) & h3(2)
                                ElseIf de1 = 4 Then
                                    num = h3(1) & h3(2) & h3(0)
                                ElseIf de1 = 5 Then
                                    num = h3(2) & h3(0) & h3(1)
                                ElseIf de1 = 6 Then
                                    num = h3(2) & h3(1) & h3(0)
                                End If

                                Dim chk1 As Boolean = False

                                For m1 As Integer = 0 To arrHAM.Count - 1
                                    If arrHAM(m1) = num Then chk1 = True
                                Next
                                If chk1 = False Then arrHAM.Add(num)

                            Next

                        ElseIf len1 >= 4 Then

                            Dim n1 As String = dt.Tables("table1").Rows(i).Item("แทง")

                            ' For four or more characters, every ordered choice of three different
                            ' positions (st1, st2, st4) is taken. s13 first holds the
                            ' already-chosen positions as digit text, which the checks use to
                            ' reject a position picked twice.
                            For st1 As Integer = 0 To n1.Length - 1

                                Dim s13 As String = ""
                                For st2 As Integer = 0 To n1.Length - 1

                                    s13 = st1
                                    Dim CHK1 As Boolean = False
                                    For st3 As Integer = 0 To s13.Length - 1
                                        If s13(st3) = st2.ToString Then CHK1 = True
                                    Next
                                    If CHK1 = True Then Continue For


                                    For st4 As Integer = 0 To n1.Length - 1

                                        s13 = st1 & st2
                                        Dim CHK11 As Boolean = False
                                        For st3 As Integer = 0 To s13.Length - 1
                                            If s13(st3) = st4.ToString Then CHK11 = True
                                        Next
                                        If CHK11 = True Then Continue For

                                        s13 &= st4
                                        ' The position digits in s13 are turned back into indexes
                                        ' into n1, so for "1234" the positions 0, 2, 3 give "134".
                                        ' "1234" yields 4 × 3 × 2 = 24 distinct strings, while
                                        ' repeated characters in n1 leave fewer once repeats are
                                        ' removed.
                                        s13 = n1(s13(0).ToString) & n1(s13(1).ToString) & n1(s13(2).ToString)

                                        Dim chk2 As Boolean = False

                                        For m1 As Integer = 0 To arrHAM.Count - 1
                                            If arrHAM(m1) = s13 Then chk2 = True
                                        Next
                                        If chk2 = False Then arrHAM.Add(s13)

                                    Next

                                Next

                            Next

                        End If

                        ' Each collected string is credited with kh1 rather than kh2, at its
                        ' integer index, using the same parse, add and write-back as straight
                        ' numbers.
                        For g As Integer = 0 To arrHAM.Count - 1

                            L3up.Items(CInt(arrHAM(g))).SubItems(1).Text = CDec(L3up.Items(CInt(arrHAM(g))).SubItems(1).Text) + kh1

                        Next

                    End If

                End If
            End If
        Next

    End Sub


End Class
