' Builds per-number money totals for three-digit lottery numbers by walking every row of the
' numberTickets table in data_local and adding amounts into the SubItems(1) text of the L3up list.
' Each row's id picks the target L3up row or rows: the list is indexed directly by the number, so
' it must already hold one row per value 000 to 999 with decimal text in column 1. Rows of the
' first recognized type_lotto add TOP to the number itself and TOD to its other digit orderings.
' Rows of the second type expand an id of any length into a set of three-digit numbers, and each
' of those receives TOP. Amounts accumulate onto existing text, so calling this twice without
' resetting L3up doubles every total.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Net.Sockets

Partial Public Class FrmTOPSendServerView
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads only data_local and writes only L3up and the panel caption; rows are handled
    ''' independently, and several rows that hit the same number simply add together.
    ''' </summary>
    Sub Load3UP()

        PanelEx1.Text = "ชุดเลขเดิม 3 หลัก"
        With data_local
            ' rowNum is the last row index; an empty table gives -1, so the loop body never runs.
            Dim rowNum = .Tables("numberTickets").Rows.Count - 1
            For row = 0 To rowNum


                ' index is used both as the source of the digits and, through CInt, as the L3up
                ' row number, so an id of 012 updates row 12.
                Dim index As String = .Tables("numberTickets").Rows(row)("id")

                Dim number = ""
                Dim price1 As Decimal = 0
                Dim price2 As Decimal = 0
                ' An empty or DBNull cell turns into an empty string through ToString, so a
                ' missing TOP or TOD amount stays 0 instead of failing the conversion.
                If .Tables("numberTickets").Rows(row)("TOP").ToString <> "" Then
                    price1 = .Tables("numberTickets").Rows(row)("TOP")
                End If
                If .Tables("numberTickets").Rows(row)("TOD").ToString <> "" Then
                    price2 = .Tables("numberTickets").Rows(row)("TOD")
                End If
                ' Rows whose type_lotto matches neither recognized value fall through this empty
                ' branch and add nothing.
                If .Tables("numberTickets").Rows(row)("type_lotto").ToString <> "3 หลักบน" And .Tables("numberTickets").Rows(row)("type_lotto").ToString <> "3 หลักล่าง" Then

                ElseIf .Tables("numberTickets").Rows(row)("type_lotto").ToString = "3 หลักบน" Then
                    '=====================  เลขเดิม 3 ตัวตรงๆ ===============================
                    If .Tables("numberTickets").Rows(row)("id").ToString.Length <> 3 Then
                        ' Under this type, only ids of exactly three characters are counted; an id
                        ' such as 12 or 1234 adds nothing.
                        Continue For
                    End If
                    If IsNumeric(.Tables("numberTickets").Rows(row)("id")) Then
                        ' The straight amount goes to the row with exactly this number.
                        L3up.Items(CInt(index)).SubItems(1).Text = CDec(L3up.Items(CInt(index)).SubItems(1).Text) + price1
                    End If

                    '=====================  เลขเดิม โต๊ด ===============================
                    If IsNumeric(.Tables("numberTickets").Rows(row)("id")) And price2 <> 0 Then
                        ' Reached only when the id is numeric and TOD is non-zero, so a zero TOD
                        ' skips the permutation work entirely.
                        Dim three As Decimal = 0
                        Dim oneCT3 = False
                        Dim oneNumber1, oneNumber2, oneNumber3 As String

                        oneNumber1 = index(0)
                        oneNumber2 = index(1)
                        oneNumber3 = index(2)

                        ' Any repeated digit means the number has fewer than six distinct
                        ' orderings, so a smaller list is built below.
                        If oneNumber1 = oneNumber2 Or oneNumber1 = oneNumber3 Or oneNumber2 = oneNumber3 Then
                            oneCT3 = True
                        End If

                        Dim arr_check As New ArrayList
                        If oneCT3 Then
                            'เลขชน
                            Dim oneCT4 As String
                            oneCT4 = ""
                            ' oneCT4 puts the unpaired digit first, followed by the pair: 112 and
                            ' 121 both become 211, and 122 stays 122; for 111 the first test
                            ' matches and gives 111.
                            If oneNumber1 = oneNumber2 Then
                                'ชน 2 ตัวหน้า
                                oneCT4 = oneNumber3 + oneNumber1 + oneNumber1
                            ElseIf oneNumber1 = oneNumber3 Then
                                'ชน 2 ตัวท่าย
                                oneCT4 = oneNumber2 + oneNumber1 + oneNumber1
                            ElseIf oneNumber2 = oneNumber3 Then
                                'ชน 2 ตัวหลัง
                                oneCT4 = oneNumber1 + oneNumber2 + oneNumber2
                            End If
                            ' Taking digits 0-1-2, 1-0-2 and 2-1-0 of oneCT4 yields the three
                            ' arrangements; 211 gives 211, 121 and 112, while 111 gives 111 three
                            ' times.
                            arr_check.Add((oneCT4(0)) + (oneCT4(1)) + (oneCT4(2)))
                            arr_check.Add((oneCT4(1)) + (oneCT4(0)) + (oneCT4(2)))
                            arr_check.Add((oneCT4(2)) + (oneCT4(1)) + (oneCT4(0)))
                        Else
                            ' With three distinct digits, all six permutations are listed,
                            ' including the original number.
                            arr_check.Add(oneNumber1 + oneNumber2 + oneNumber3)
                            arr_check.Add(oneNumber1 + oneNumber3 + oneNumber2)
                            arr_check.Add(oneNumber2 + oneNumber1 + oneNumber3)
                            arr_check.Add(oneNumber2 + oneNumber3 + oneNumber1)
                            arr_check.Add(oneNumber3 + oneNumber1 + oneNumber2)
                            arr_check.Add(oneNumber3 + oneNumber2 + oneNumber1)
                        End If

                        For check = 0 To arr_check.Count - 1
                            ' The entry equal to index is skipped, so the ticket's own number gets
                            ' only TOP; 123 spreads TOD to its five other orderings, 112 to 211
                            ' and 121, and 111 to none.
                            If arr_check(check) = index Then
                            Else
                                L3up.Items(CInt(arr_check(check))).SubItems(1).Text = CDec(L3up.Items(CInt(arr_check(check))).SubItems(1).Text) + price2
                            End If
                        Next
                    End If
                    '=====================  เลขเดิม โต๊ด ================================
                ElseIf .Tables("numberTickets").Rows(row)("type_lotto").ToString = "3 หลักล่าง" Then
                    '=====================  เลขเดิม โต๊ด ===============================
                    Dim arr_alls As New ArrayList
                    ' The id's length chooses the expansion below; if reading it throws, the
                    ' length stays 0, arr_alls stays empty and the row adds nothing.
                    Dim check_length_integer As Integer = 0
                    Try
                        check_length_integer = .Tables("numberTickets").Rows(row)("id").ToString.Length
                    Catch ex As Exception

                    End Try

                    If check_length_integer = 1 Then
                        Dim xx_number As String = .Tables("numberTickets").Rows(row)("id")
                        ' A one-digit id selects every 000 to 999 that contains that digit; for 7
                        ' that is 1000 minus the 729 numbers without a 7, giving 271 numbers.
                        For i = 0 To 999
                            If Format(i, "000").ToString.IndexOf(xx_number) <> -1 Then
                                Dim xx_ValSum As Boolean = False
                                ' This linear scan keeps arr_alls free of repeats; the same
                                ' pattern guards every later Add except the first pass of each
                                ' two-digit case.
                                For k = 0 To arr_alls.Count - 1
                                    If arr_alls(k) = Format(i, "000").ToString Then
                                        xx_ValSum = True
                                        Exit For
                                    End If
                                Next
                                If xx_ValSum = False Then
                                    arr_alls.Add(Format(i, "000").ToString)
                                End If
                            End If
                        Next
                    ElseIf check_length_integer = 2 Then
                        Dim xx_number As String = .Tables("numberTickets").Rows(row)("id")
                        ' Two equal digits, for example 55, produce X55, 5X5 and 55X for X from 0
                        ' to 9; 555 occurs in all three but is stored once, leaving 28 numbers.
                        If xx_number(0) = xx_number(1) Then
                            For i = 0 To 9
                                ' The first pass needs no duplicate check because the ten prefixed
                                ' strings all differ.
                                arr_alls.Add(i & xx_number)
                            Next

                            For i = 0 To 9
                                Dim xx_ValSum As Boolean = False
                                For k = 0 To arr_alls.Count - 1
                                    If arr_alls(k) = xx_number(0) & i & xx_number(1) Then
                                        xx_ValSum = True
                                    End If
                                Next
                                If xx_ValSum = False Then
                                    arr_alls.Add(xx_number(0) & i & xx_number(1))
                                End If
                            Next

                            For i = 0 To 9
                                Dim xx_ValSum As Boolean = False
                                For k = 0 To arr_alls.Count - 1
                                    If arr_alls(k) = xx_number & i Then
                                        xx_ValSum = True
                                    End If
                                Next
                                If xx_ValSum = False Then
                                    arr_alls.Add(xx_number & i)
                                End If
                            Next
                        Else
                            ' Distinct digits, for example 12, first get a digit prepended,
                            ' inserted in the middle and appended, giving patterns X12, 1X2 and
                            ' 12X.
                            For i = 0 To 9
                                arr_alls.Add(i & xx_number)
                            Next

                            For i = 0 To 9
                                Dim xx_ValSum As Boolean = False
                                For k = 0 To arr_alls.Count - 1
                                    If arr_alls(k) = xx_number(0) & i & xx_number(1) Then
                                        xx_ValSum = True
                                    End If
                                Next
                                If xx_ValSum = False Then
                                    arr_alls.Add(xx_number(0) & i & xx_number(1))
                                End If
                            Next

                            For i = 0 To 9
                                Dim xx_ValSum As Boolean = False
                                For k = 0 To arr_alls.Count - 1
                                    If arr_alls(k) = xx_number & i Then
                                        xx_ValSum = True
                                    End If
                                Next
                                If xx_ValSum = False Then
                                    arr_alls.Add(xx_number & i)
                                End If
                            Next

                            ' The pair is reversed to 21 and the same three patterns are added
                            ' again; the duplicate scans drop numbers already produced from 12,
                            ' such as 121.
                            xx_number = xx_number(1) & xx_number(0)
                            For i = 0 To 9
                                Dim xx_ValSum As Boolean = False
                                For k = 0 To arr_alls.Count - 1
                                    If arr_alls(k) = i & xx_number Then
                                        xx_ValSum = True
                                    End If
                                Next
                                If xx_ValSum = False Then
                                    arr_alls.Add(i & xx_number)
                                End If
                            Next

                            For i = 0 To 9
                                Dim xx_ValSum As Boolean = False
                                For k = 0 To arr_alls.Count - 1
                                    If arr_alls(k) = xx_number(0) & i & xx_number(1) Then
                                        xx_ValSum = True
                                    End If
                                Next
                                If xx_ValSum = False Then
                                    arr_alls.Add(xx_number(0) & i & xx_number(1))
                                End If
                            Next

                            For i = 0 To 9
                                Dim xx_ValSum As Boolean = False
                                For k = 0 To arr_alls.Count - 1
                                    If arr_alls(k) = xx_number & i Then
                                        xx_ValSum = True
                                    End If
                                Next
                                If xx_ValSum = False Then
                                    arr_alls.Add(xx_number & i)
                                End If
                            Next

                        End If
                    ElseIf check_length_integer = 3 Then
                        Dim xx_number As String = .Tables("numberTickets").Rows(row)("id")
                        ' A three-digit id contributes its six orderings; repeated digits collapse
                        ' through the duplicate check, so 112 yields three numbers and 111 yields
                        ' one.
                        For i = 1 To 6
                            Dim xx_number1 As String = ""
                            If i = 1 Then
                                xx_number1 = xx_number
                            ElseIf i = 2 Then
                                xx_number1 = xx_number(0) & xx_number(2) & xx_number(1)
                            ElseIf i = 3 Then
                                xx_number1 = xx_number(1) & xx_number(0) & xx_number(2)
                            ElseIf i = 4 Then
                                xx_number1 = xx_number(1) & xx_number(2) & xx_number(0)
                            ElseIf i = 5 Then
                                xx_number1 = xx_number(2) & xx_number(0) & xx_number(1)
                            ElseIf i = 6 Then
                                xx_number1 = xx_number(2) & xx_number(1) & xx_number(0)
                            End If

                            Dim xx_ValSum As Boolean = False
                            For k = 0 To arr_alls.Count - 1
                                If arr_alls(k) = xx_number1 Then
                                    xx_ValSum = True
                                End If
                            Next
                            If xx_ValSum = False Then
                                arr_alls.Add(xx_number1)
                            End If
                        Next
                    ElseIf check_length_integer >= 4 Then
                        Dim xx_number As String = .Tables("numberTickets").Rows(row)("id")
                        ' For ids of four or more characters, three nested loops pick ordered
                        ' triples of positions i, j1 and k. A position is rejected when its digit
                        ' already appears in the string of positions chosen so far, so the three
                        ' positions always differ.
                        For i = 0 To xx_number.Length - 1
                            Dim xx_number1 = ""
                            For j1 = 0 To xx_number.Length - 1
                                xx_number1 = i
                                Dim xx_oneValid As Boolean = False
                                For j = 0 To xx_number1.Length - 1
                                    If xx_number1(j) = j1.ToString Then
                                        xx_oneValid = True
                                    End If
                                Next
                                If xx_oneValid Then
                                Else
                                    For k = 0 To xx_number.Length - 1
                                        xx_number1 = i & j1
                                        Dim xx_oneValid1 As Boolean = False
                                        For j = 0 To xx_number1.Length - 1
                                            If xx_number1(j) = k.ToString Then
                                                xx_oneValid1 = True
                                            End If
                                        Next
                                        If xx_oneValid1 Then
                                        Else
                                            ' The three position digits are joined first and then
                                            ' replaced by the id's characters at those positions,
                                            ' so positions 0, 2, 1 of 1234 give 132.
                                            xx_number1 = xx_number1 & k
                                            xx_number1 = xx_number(xx_number1(0).ToString) & xx_number(xx_number1(1).ToString) & xx_number(xx_number1(2).ToString)
                                            Dim xx_ValSum2 As Boolean = False

                                            For j = 0 To arr_alls.Count - 1
                                                If arr_alls(j) = xx_number1 Then
                                                    xx_ValSum2 = True
                                                End If
                                            Next
                                            ' 1234 yields 4 × 3 × 2 = 24 distinct numbers;
                                            ' repeated digits in the id give equal strings, and
                                            ' this check drops those.
                                            If xx_ValSum2 = False Then
                                                arr_alls.Add(xx_number1)
                                            End If
                                        End If
                                    Next
                                End If
                            Next
                        Next
                    End If
                    ' Every collected number receives TOP (price1) on its L3up row, while TOD is
                    ' not read in this branch; ids here must be all digits, since CInt runs
                    ' without an IsNumeric check.
                    For p = 0 To arr_alls.Count - 1
                        L3up.Items(CInt(arr_alls(p))).SubItems(1).Text = CDec(L3up.Items(CInt(arr_alls(p))).SubItems(1).Text) + price1
                    Next
                    '=====================  เลขเดิม โต๊ด ================================
                End If
            Next
        End With
    End Sub
End Class
