' Totals amounts per three-digit number in the L3up list view from the rows of one table in
' data_local, where each list item's index equals the number it holds. A row's field keyed 311168
' picks one of two handlings: either the exact three-digit number is credited, optionally with its
' other digit orders credited a second amount, or the row's digit string is expanded into every
' matching three-digit number and each is credited once. Each credit reads the decimal text in
' subitem 1, adds the amount and writes it back, so the items must already exist at every index
' reached, up to 999, with numeric text. Sort is called once on L3up after every row has been
' applied.
Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub Load3UP()
        PanelEx1.Text = StringDecoder.Decode(374766)

        Dim D As System.Data.DataSet = data_local
        Dim DataSource As String = ""

        ' Rows are handled one at a time, and a row whose field keyed 311168 matches neither
        ' decoded value leaves the list unchanged.
        For i = 0 To D.Tables(StringDecoder.Decode(2554)).Rows.Count - 1

            Dim NumberCheck As String = D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4792))
            Dim result As String = ""
            ' P and PN start at zero and stay zero when their field's text is empty, so an empty
            ' amount adds nothing.
            Dim P As New Decimal
            Dim PN As New Decimal

            If D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4800)).ToString <> "" Then P = D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4800))
            If D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4828)).ToString <> "" Then PN = D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4828))

            If D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(311168)).ToString <> StringDecoder.Decode(158676) And D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(311168)).ToString <> StringDecoder.Decode(158738) Then

            ElseIf D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(311168)).ToString = StringDecoder.Decode(158676) Then
                ' In this handling only values of exactly three characters are credited; any other
                ' length is ignored.
                If D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4792)).ToString.Length = 3 Then

                    If IsNumeric(D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4792))) Then
                        ' The number's value is the item index: "007" becomes CInt 7 and item 7,
                        ' and P is added to the current total in subitem 1.
                        L3up.Items(CInt(NumberCheck)).SubItems(1).Text = CDec(L3up.Items(CInt(NumberCheck)).SubItems(1).Text) + P
                    End If

                    ' Other digit orders get PN only when the field keyed 345980 matches and PN is
                    ' not zero.
                    If D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(345980)).ToString = StringDecoder.Decode(346514) And PN <> 0 Then
                        Dim Number As New Decimal
                        Dim Shoot As Boolean = False

                        Dim num1 As String = NumberCheck(0)
                        Dim num2 As String = NumberCheck(1)
                        Dim num3 As String = NumberCheck(2)

                        ' Shoot marks a repeated digit, where only three distinct orders exist
                        ' instead of six.
                        If num1 = num2 Or num1 = num3 Or num2 = num3 Then Shoot = True

                        Dim data As New ArrayList
                        If Shoot = True Then

                            Dim strNumber As String = ""

                            ' strNumber puts the odd digit first and the pair after it. For "112"
                            ' num1=num2 gives "211", and the lines below give "211", "121" and
                            ' "112"; "121" and "211" give the same set. For "111" all three tests
                            ' hold and every entry is "111".
                            If num1 = num2 Then strNumber = num3 & num1 & num1
                            If num1 = num3 Then strNumber = num2 & num1 & num1
                            If num2 = num3 Then strNumber = num1 & num2 & num2

                            data.Add(strNumber(0) & strNumber(1) & strNumber(2))
                            data.Add(strNumber(1) & strNumber(0) & strNumber(2))
                            data.Add(strNumber(2) & strNumber(1) & strNumber(0))

                        Else

                            ' With distinct digits all six orders are listed, e.g. "123" gives
                            ' 123, 132, 213, 231, 312 and 321.
                            data.Add(num1 & num2 & num3)
                            data.Add(num1 & num3 & num2)
                            data.Add(num2 & num1 & num3)
                            data.Add(num2 & num3 & num1)
                            data.Add(num3 & num1 & num2)
                            data.Add(num3 & num2 & num1)

                        End If

                        For j = 0 To data.Count - 1
                            ' The row's own number is skipped because it already received P, so
                            ' "123" credits PN to five numbers, "112" to two and "111" to none.
                            If data(j) = NumberCheck Then

                            Else

                                L3up.Items(CInt(data(j))).SubItems(1).Text = CDec(L3up.Items(CInt(data(j))).SubItems(1).Text) + PN
                            End If

                        Next

                    End If

                End If
            ElseIf D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(311168)).ToString = StringDecoder.Decode(158738) Then


                ' Data gathers the distinct three-digit strings for this row, and each of them
                ' receives P once in the closing loop.
                Dim Data As New ArrayList

                Dim PD As Integer = 0
                Try
                    ' If reading the field throws, PD stays 0, no branch below matches, and Data
                    ' stays empty.
                    PD = D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4792)).ToString.Length
                Catch ex As Exception

                End Try

                If PD = 1 Then
                    Dim FIND As String = D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4792))

                    ' Each j from 0 to 999 whose text in the decoded format contains the single
                    ' digit is added, and the inner loop keeps each text only once.
                    For j = 0 To 999
                        If Format(j, StringDecoder.Decode(141286)).ToString.IndexOf(FIND) <> -1 Then
                            Dim CHK As Boolean = False
                            For k = 0 To Data.Count - 1
                                If Data(k) = Format(j, StringDecoder.Decode(141286)).ToString Then CHK = True : Exit For
                            Next
                            If CHK = False Then Data.Add(Format(j, StringDecoder.Decode(141286)).ToString)
                        End If

                    Next

                ElseIf PD = 2 Then
                    Dim Number As String = D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4792))

                    ' A repeated pair such as "55" gives 055 to 955 (ten entries). Then 5x5 and
                    ' 55x add nine each, since 555 is already present, for 28 entries in all.
                    If Number(0) = Number(1) Then



                        ' This first loop needs no duplicate check because Data is still empty and
                        ' its ten values differ.
                        For j = 0 To 9
                            Data.Add(j & Number)
                        Next

                        For j = 0 To 9
                            Dim CHK As Boolean = False
                            For k = 0 To Data.Count - 1
                                If Data(k) = Number(0) & j & Number(1) Then CHK = True
                            Next

                            If CHK = False Then Data.Add(Number(0) & j & Number(1))
                        Next

                        For j = 0 To 9
                            Dim CHK As Boolean = False
                            For k = 0 To Data.Count - 1
                                If Data(k) = Number & j Then CHK = True
                            Next
                            If CHK = False Then Data.Add(Number & j)
                        Next

                    Else

                        ' A distinct pair such as "12" is placed as x12, 1x2 and 12x, and then the
                        ' same is done for the reversed "21". A value reached twice, like 112 from
                        ' both x12 and 1x2, is stored once.
                        For j = 0 To 9
                            Data.Add(j & Number)
                        Next

                        For j = 0 To 9
                            Dim CHK As Boolean = False
                            For k = 0 To Data.Count - 1
                                If Data(k) = Number(0) & j & Number(1) Then CHK = True
                            Next
                            If CHK = False Then Data.Add(Number(0) & j & Number(1))
                        Next

                        For j = 0 To 9
                            Dim CHK As Boolean = False
                            For k = 0 To Data.Count - 1
                                If Data(k) = Number & j Then CHK = True
                            Next
                            If CHK = False Then Data.Add(Number & j)
                        Next

                        ' Swapping the two digits lets the three loops below cover the reversed
                        ' order.
                        Number = Number(1) & Number(0)

                        For j = 0 To 9
                            Dim CHK As Boolean = False
                            For k = 0 To Data.Count - 1
                                If Data(k) = j & Number Then CHK = True
                            Next
                            If CHK = False Then Data.Add(j & Number)
                        Next

                        For j = 0 To 9
                            Dim CHK As Boolean = False
                            For k = 0 To Data.Count - 1
                                If Data(k) = Number(0) & j & Number(1) Then CHK = True
                            Next
                            If CHK = False Then Data.Add(Number(0) & j & Number(1))
                        Next

                        For j = 0 To 9
                            Dim CHK As Boolean = False
                            For k = 0 To Data.Count - 1
                                If Data(k) = Number & j Then CHK = True
                            Next
                            If CHK = False Then Data.Add(Number & j)
                        Next

                    End If
                ElseIf PD = 3 Then
                    Dim Number As String = D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4792))

                    ' All six orders of the three characters are tried, so a repeated digit such
                    ' as "112" leaves only three distinct entries.
                    For j = 1 To 6
                        Dim num As String = ""
                        If j = 1 Then
                            num = Number
                        ElseIf j = 2 Then
                            num = Number(0) & Number(2) & Number(1)
                        ElseIf j = 3 Then
                            num = Number(1) & Number(0) & Number(2)
                        ElseIf j = 4 Then
                            num = Number(1) & Number(2) & Number(0)
                        ElseIf j = 5 Then
                            num = Number(2) & Number(0) & Number(1)
                        ElseIf j = 6 Then
                            num = Number(2) & Number(1) & Number(0)
                        End If

                        Dim CHK As Boolean = False
                        For k = 0 To Data.Count - 1
                            If Data(k) = num Then CHK = True
                        Next
                        If CHK = False Then Data.Add(num)
                    Next
                ElseIf PD >= 4 Then
                    ' Each ordered triple of distinct positions j, k, l gives the characters at
                    ' those positions. "1234" yields 24 strings, while "1123" yields fewer after
                    ' duplicates are dropped.
                    Dim STR As String = D.Tables(StringDecoder.Decode(2554)).Rows(i)(StringDecoder.Decode(4792))

                    For j = 0 To STR.Length - 1
                        Dim CheckTrim1 As String = ""
                        For k = 0 To STR.Length - 1
                            ' Used positions are kept as the decimal text of j, then j & k, and a
                            ' candidate position is skipped when its digit already occurs in that
                            ' text.
                            CheckTrim1 = j

                            Dim FoundIndex As Boolean = False
                            For l = 0 To CheckTrim1.Length - 1
                                If CheckTrim1(l) = k.ToString Then FoundIndex = True
                            Next

                            If FoundIndex = True Then

                            Else
                                For l = 0 To STR.Length - 1
                                    CheckTrim1 = j & k
                                    Dim FoundIndex2 As Boolean = False
                                    For m = 0 To CheckTrim1.Length - 1
                                        If CheckTrim1(m) = l.ToString Then
                                            FoundIndex2 = True
                                        End If
                                    Next

                                    If FoundIndex2 = True Then

                                    Else

                                        CheckTrim1 = CheckTrim1 & l

                                        ' Each character of the three-position text is turned back
                                        ' into an index into STR through implicit String to
                                        ' Integer conversion, e.g. STR "4567" with positions "021"
                                        ' gives "465".
                                        CheckTrim1 = STR(CheckTrim1(0).ToString) & STR(CheckTrim1(1).ToString) & STR(CheckTrim1(2).ToString)

                                        Dim CHK As Boolean = False
                                        For m = 0 To Data.Count - 1
                                            If Data(m) = CheckTrim1 Then CHK = True
                                        Next
                                        If CHK = False Then Data.Add(CheckTrim1)

                                    End If

                                Next
                            End If

                        Next
                    Next
                End If

                ' Every collected number gets P added once, using its value as the item index.
                For j = 0 To Data.Count - 1
                    L3up.Items(CInt(Data(j))).SubItems(1).Text = CDec(L3up.Items(CInt(Data(j))).SubItems(1).Text) + P
                Next
            End If
        Next

        ' Sort runs once, after the totals from all rows are in place.
        Sort(L3up)

    End Sub

End Class
