' Adds up per-number totals for three-digit top bets and writes them into the `L3up` list, where
' the item at each index stands for the three-digit number with that value. Each row of the
' `t_server` table in `LottoModule.data_local` has an amount in column 3 and a second amount in
' column 4. Column 5 sets how the row is spread: a `3up` row adds column 3 to its own number and
' can also spread column 4 over its digit arrangements. A `3up_b` row expands `q_num` into a set
' of numbers and adds column 3 to each. Totals are added onto the existing cell text, so each cell
' must already hold a number.
Partial Public Class FrmTOPSendServerAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Sub-item 1 of every touched item is read, increased and written back, and nothing here sets
    ''' it to zero first, so a second call without resetting the list adds every amount again.
    ''' </summary>
    Public Sub Load3UP()
        PanelEx1.Text = "ตาราง 3 ตัวบน"

        Dim myData As DataSet = LottoModule.data_local

        Dim i As Integer
        Dim xField As String

        '###### 3up round 
        For i = 0 To myData.Tables("t_server").Rows.Count - 1
            ' Used as a list index through `CInt`, so an entry like "045" targets item 45.
            xField = CType(myData.Tables("t_server").Rows(i).Item("q_num"), String)

            Dim mok As String = ""
            Dim rod As Decimal = 0
            Dim tod As Decimal = 0

            ' A blank cell in column 3 or column 4 counts as zero instead of failing the `Decimal`
            ' conversion.
            If myData.Tables("t_server").Rows(i).Item(3).ToString <> "" Then
                rod = CType(myData.Tables("t_server").Rows(i).Item(3), Decimal)
            End If

            If myData.Tables("t_server").Rows(i).Item(4).ToString <> "" Then
                tod = CType(myData.Tables("t_server").Rows(i).Item(4), Decimal)
            End If

            ' Rows whose column 5 is neither `3up` nor `3up_b` fall into the empty branch and add
            ' nothing.
            If myData.Tables("t_server").Rows(i).Item(5).ToString <> "3up" And myData.Tables("t_server").Rows(i).Item(5).ToString <> "3up_b" Then

            Else
                If myData.Tables("t_server").Rows(i).Item(5).ToString = "3up" Then

                    ' Only exactly three characters count as a straight number, so "45" or "0045"
                    ' add nothing here.
                    If myData.Tables("t_server").Rows(i).Item("q_num").ToString.Length = 3 Then
                        If IsNumeric(myData.Tables("t_server").Rows(i).Item("q_num")) Then
                            ' The cell text is parsed as `Decimal`, the column 3 amount is added,
                            ' and the sum is written back as text. For example, "10" plus 5
                            ' becomes "15".
                            L3up.Items(CInt(xField)).SubItems(1).Text = CDec(L3up.Items(CInt(xField)).SubItems(1).Text) + rod
                        End If

                        ' Column 4 is spread only when column 14 reads `r3` and the amount is not
                        ' zero; otherwise only the straight total above changes.
                        If myData.Tables("t_server").Rows(i).Item(14).ToString = "r3" And tod <> 0 Then
                            ' แยก 3 บน ออกเป็น ตัว
                            Dim xA, xB, xC As String
                            Dim xTod As Decimal
                            xTod = 0

                            xA = CStr(xField(0))
                            xB = CStr(xField(1))
                            xC = CStr(xField(2))

                            ' --------------------------------------
                            Dim arrT As New ArrayList
                            Dim beDobb As Boolean = False

                            ' Any repeated digit cuts the distinct arrangements from six down to
                            ' three.
                            If xA = xB Or xA = xC Or xB = xC Then
                                beDobb = True
                            End If
                            Dim xNumberTod As String = ""
                            If beDobb = True Then

                                ' The number is rebuilt with the odd digit first and the pair
                                ' after it, so the three fixed swaps below give every arrangement.
                                ' For example, "112" becomes "211", and the list becomes "211",
                                ' "121", "112".
                                If xA = xB Then
                                    xNumberTod = xC & xA & xA
                                ElseIf xA = xC Then
                                    xNumberTod = xB & xA & xA
                                ElseIf xB = xC Then
                                    xNumberTod = xA & xB & xB
                                End If

                                arrT.Add(xNumberTod.Chars(0) & xNumberTod.Chars(1) & xNumberTod.Chars(2))
                                arrT.Add(xNumberTod.Chars(1) & xNumberTod.Chars(0) & xNumberTod.Chars(2))
                                arrT.Add(xNumberTod.Chars(2) & xNumberTod.Chars(1) & xNumberTod.Chars(0))
                            Else
                                ' All six digit orders. For example, "123" gives 123, 132, 213,
                                ' 231, 312 and 321.
                                arrT.Add(xA & xB & xC)
                                arrT.Add(xA & xC & xB)
                                arrT.Add(xB & xA & xC)
                                arrT.Add(xB & xC & xA)
                                arrT.Add(xC & xA & xB)
                                arrT.Add(xC & xB & xA)
                            End If


                            For j As Integer = 0 To arrT.Count - 1
                                ' The entered number already received the column 3 amount, so the
                                ' column 4 amount goes only to the other arrangements. For
                                ' example, "123" with 10 adds 10 to each of 132, 213, 231, 312 and
                                ' 321. For "111", all three entries equal the entered number, so
                                ' nothing is added.
                                If arrT(j) = xField Then
                                Else
                                    L3up.Items(CInt(arrT(j))).SubItems(1).Text = CDec(L3up.Items(CInt(arrT(j))).SubItems(1).Text) + tod
                                End If
                            Next
                        End If

                    End If


                ElseIf myData.Tables("t_server").Rows(i).Item(5).ToString = "3up_b" Then
                    ' Holds each number this row covers, with no duplicates, so every number gets
                    ' the column 3 amount once.
                    Dim arrT As New ArrayList

                    Dim iLength As Integer = 0
                    ' If reading the length fails, `iLength` stays 0, no branch below matches and
                    ' the row adds nothing.
                    Try
                        iLength = myData.Tables("t_server").Rows(i).Item("q_num").ToString.Length
                    Catch ex As Exception

                    End Try

                    ' A single digit covers every number from 000 to 999 that contains it. For
                    ' example, "5" covers 1000 − 9³ = 271 numbers.
                    If iLength = 1 Then
                        Dim iA As String = CStr(myData.Tables("t_server").Rows(i).Item("q_num"))

                        Dim j As Integer = 0
                        Do Until j > 999
                            ' `Format` pads to three digits, so 5 is tested as "005" and the digit
                            ' 0 matches it.
                            If CStr(Format(j, "000")).ToString.IndexOf(iA) <> -1 Then
                                Dim beHave As Boolean = False
                                For k As Integer = 0 To arrT.Count - 1
                                    If arrT(k) = CStr(Format(j, "000")).ToString Then
                                        beHave = True
                                        Exit For
                                    End If
                                Next

                                If beHave = False Then
                                    arrT.Add(CStr(Format(j, "000")).ToString)
                                End If
                            End If

                            j = j + 1
                        Loop

                    ElseIf iLength = 2 Then
                        Dim iA As String = CStr(myData.Tables("t_server").Rows(i).Item("q_num"))

                        ' For a doubled pair such as "33", the entries are 033–933, then 3j3 and
                        ' 33j. The number 333 is already present in the later passes, so the list
                        ' holds 10 + 9 + 9 = 28 numbers.
                        If iA.Chars(0) = iA.Chars(1) Then
                            For k As Integer = 0 To 9
                                ' The pair is placed at the end after every leading digit.
                                arrT.Add(CStr(k) & iA)
                            Next

                            For j As Integer = 0 To 9
                                Dim beA As Boolean = False
                                For k As Integer = 0 To arrT.Count - 1
                                    If arrT(k) = iA.Chars(0) & CStr(j) & iA.Chars(1) Then
                                        beA = True
                                    End If
                                Next
                                If beA = False Then
                                    ' The pair is split by every middle digit, unless that number
                                    ' is already listed.
                                    arrT.Add(iA.Chars(0) & CStr(j) & iA.Chars(1))
                                End If
                            Next

                            For j As Integer = 0 To 9
                                Dim beA As Boolean = False
                                For k As Integer = 0 To arrT.Count - 1
                                    If arrT(k) = iA & CStr(j) Then
                                        beA = True
                                    End If
                                Next
                                If beA = False Then
                                    ' The pair is placed at the front before every trailing digit.
                                    arrT.Add(iA & CStr(j))
                                End If
                            Next

                        Else
                            ' For two different digits, such as "12", the same three patterns run
                            ' for "12" (x12, 1x2, 12x) and then for "21". Overlaps such as 112 or
                            ' 122 are kept only once.
                            For k As Integer = 0 To 9
                                arrT.Add(CStr(k) & iA)
                            Next

                            For j As Integer = 0 To 9
                                Dim beA As Boolean = False
                                For k As Integer = 0 To arrT.Count - 1
                                    If arrT(k) = iA.Chars(0) & CStr(j) & iA.Chars(1) Then
                                        beA = True
                                    End If
                                Next
                                If beA = False Then
                                    arrT.Add(iA.Chars(0) & CStr(j) & iA.Chars(1))
                                End If
                            Next

                            For j As Integer = 0 To 9
                                Dim beA As Boolean = False
                                For k As Integer = 0 To arrT.Count - 1
                                    If arrT(k) = iA & CStr(j) Then
                                        beA = True
                                    End If
                                Next
                                If beA = False Then
                                    arrT.Add(iA & CStr(j))
                                End If
                            Next
                            ' The pair is reversed so the three patterns below also cover the
                            ' other digit order.
                            iA = iA.Chars(1) & iA.Chars(0)

                            For j As Integer = 0 To 9
                                Dim beA As Boolean = False
                                For k As Integer = 0 To arrT.Count - 1
                                    If arrT(k) = CStr(j) & iA Then
                                        beA = True
                                    End If
                                Next
                                If beA = False Then
                                    arrT.Add(CStr(j) & iA)
                                End If
                            Next

                            For k As Integer = 0 To 9
                                Dim beA As Boolean = False
                                For j As Integer = 0 To arrT.Count - 1
                                    If arrT(j) = iA.Chars(0) & CStr(k) & iA.Chars(1) Then
                                        beA = True
                                    End If
                                Next
                                If beA = False Then
                                    arrT.Add(iA.Chars(0) & CStr(k) & iA.Chars(1))
                                End If
                            Next

                            For j As Integer = 0 To 9
                                Dim beA As Boolean = False
                                For k As Integer = 0 To arrT.Count - 1
                                    If arrT(k) = iA & CStr(j) Then
                                        beA = True
                                    End If
                                Next
                                If beA = False Then
                                    arrT.Add(iA & CStr(j))
                                End If
                            Next

                        End If

                    ElseIf iLength = 3 Then
                        ' Three digits cover every arrangement. The duplicate check means "112"
                        ' gives only 112, 121 and 211, and "111" gives just 111.
                        Dim iA As String = CStr(myData.Tables("t_server").Rows(i).Item("q_num"))
                        Dim ii As Integer = 1

                        ' `ii` from 1 to 6 picks one of the six position orders of the three
                        ' characters.
                        Do Until ii > 6
                            Dim fieldNumber As String = ""
                            If ii = 1 Then
                                fieldNumber = iA
                            ElseIf ii = 2 Then
                                fieldNumber = iA.Chars(0) & iA.Chars(2) & iA.Chars(1)
                            ElseIf ii = 3 Then
                                fieldNumber = iA.Chars(1) & iA.Chars(0) & iA.Chars(2)
                            ElseIf ii = 4 Then
                                fieldNumber = iA.Chars(1) & iA.Chars(2) & iA.Chars(0)
                            ElseIf ii = 5 Then
                                fieldNumber = iA.Chars(2) & iA.Chars(0) & iA.Chars(1)
                            ElseIf ii = 6 Then
                                fieldNumber = iA.Chars(2) & iA.Chars(1) & iA.Chars(0)
                            End If
                            ' ---------------
                            Dim beD As Boolean = False
                            For j As Integer = 0 To arrT.Count - 1
                                If arrT(j) = fieldNumber Then
                                    beD = True
                                End If
                            Next
                            If beD = False Then
                                arrT.Add(fieldNumber)
                            End If

                            ii = ii + 1
                        Loop

                    ElseIf iLength >= 4 Then
                        ' Four or more characters are treated as a pool. Every ordered pick of
                        ' three different positions becomes a number, so "1234" gives 4 × 3 × 2 =
                        ' 24 numbers.
                        Dim iA As String = CStr(myData.Tables("t_server").Rows(i).Item("q_num"))

                        For j As Integer = 0 To iA.Length - 1
                            Dim k As String = ""
                            For x As Integer = 0 To iA.Length - 1
                                ' `k` holds the positions chosen so far as digit text. The test
                                ' checks that position `x` is not already one of them.
                                k = CStr(j)
                                Dim beC As Boolean = False
                                For h As Integer = 0 To k.Length - 1
                                    If k.Chars(h) = x.ToString Then
                                        beC = True
                                    End If
                                Next
                                If beC = True Then
                                Else
                                    For y As Integer = 0 To iA.Length - 1
                                        ' Position `y` is tested against both earlier positions so
                                        ' that all three are different.
                                        k = CStr(j) & CStr(x)

                                        Dim beE As Boolean = False
                                        For h As Integer = 0 To k.Length - 1
                                            If k.Chars(h) = y.ToString Then
                                                beE = True
                                            End If
                                        Next
                                        If beE = True Then
                                        Else
                                            k = k & CStr(y)

                                            ' Each position digit is used as an index into `iA`,
                                            ' which turns chosen positions into the characters
                                            ' found there. For example, positions "201" of "1234"
                                            ' give "312".
                                            k = iA(k.Chars(0).ToString) & iA(k.Chars(1).ToString) & iA(k.Chars(2).ToString)

                                            Dim beF As Boolean = False
                                            For h As Integer = 0 To arrT.Count - 1
                                                If arrT(h) = k Then
                                                    beF = True
                                                End If
                                            Next

                                            ' Repeated characters in `q_num` can give the same
                                            ' number from different positions, so it is added only
                                            ' once.
                                            If beF = False Then
                                                arrT.Add(k)
                                            End If
                                        End If
                                    Next
                                End If
                            Next

                        Next

                    End If

                    ' Every collected number gets the full column 3 amount. An empty list, from a
                    ' zero-length entry, adds nothing.
                    For j As Integer = 0 To arrT.Count - 1
                        L3up.Items(CInt(arrT(j))).SubItems(1).Text = CDec(L3up.Items(CInt(arrT(j))).SubItems(1).Text) + rod
                    Next

                End If

            End If

        Next
    End Sub

End Class
