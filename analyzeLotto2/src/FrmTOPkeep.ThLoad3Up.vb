' Builds running totals per three-digit number string in arr3Up from every row of the first table
' in data_local. The number is read from column 2, the type from column 8, and the amounts from
' columns 7 and 9. Rows of type "3ตัวบน" add column 7 to their own number. When column 1 is
' "บ-บน-ร", they also add column 9 to each other ordering of that number's digits. Rows of type
' "2ตัวบน" expand column 2 into a set of three-digit strings, chosen by its length, and add column
' 7 to each one. ok3Up is set True once every row has been processed.
Imports MySql.Data.MySqlClient
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports analyze_Lotto2.DataGridViewPrinter
Partial Public Class FrmTOPkeep
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' arr3Up is updated in place and is not cleared here, so these totals are added on top of
    ''' whatever arr3Up already holds.
    ''' </summary>
    Sub thLoad3UP()

        With data_local
            Dim i As Integer = 0
            For i = 0 To .Tables(0).Rows.Count - 1
                Dim fi1 As String = .Tables(0).Rows(i).Item(2)
                Dim amt As String = ""
                Dim amt1 As Decimal = 0
                Dim amt2 As Decimal = 0

                ' A cell whose text is empty leaves its amount at 0, so blank amounts add nothing
                ' instead of failing to convert.
                If .Tables(0).Rows(i).Item(7).ToString <> "" Then amt1 = .Tables(0).Rows(i).Item(7)
                If .Tables(0).Rows(i).Item(9).ToString <> "" Then amt2 = .Tables(0).Rows(i).Item(9)


                ' This branch is empty, so rows of any other type contribute nothing.
                If .Tables(0).Rows(i).Item(8).ToString <> "3ตัวบน" _
                    And .Tables(0).Rows(i).Item(8).ToString <> "2ตัวบน" Then

                ElseIf .Tables(0).Rows(i).Item(8).ToString = "3ตัวบน" Then
                    ' Only numbers of exactly three characters are counted. The IsNumeric check
                    ' guards only the amt1 addition; the reordering step below does not depend on
                    ' it.
                    If .Tables(0).Rows(i).Item(2).ToString.Length = 3 Then
                        If IsNumeric(.Tables(0).Rows(i).Item(2)) Then arr3Up(fi1) += amt1
                        If .Tables(0).Rows(i).Item(1).ToString = "บ-บน-ร" And amt2 <> 0 Then
                            Dim x As Decimal = 0
                            Dim ok01 As Boolean = False
                            Dim b01 As String = fi1(0)
                            Dim b02 As String = fi1(1)
                            Dim b03 As String = fi1(2)
                            ' When two digits repeat, there are three distinct orderings instead
                            ' of six.
                            If b01 = b02 Or b01 = b03 Or b02 = b03 Then ok01 = True

                            Dim arr As New ArrayList
                            If ok01 = True Then
                                Dim pk As String = ""
                                ' pk puts the lone digit first, followed by the repeated digit
                                ' twice. For example, "121" matches b01 = b03 and gives pk =
                                ' "211".
                                If b01 = b02 Then
                                    pk = b03 & b01 & b01
                                ElseIf b01 = b03 Then
                                    pk = b02 & b01 & b01
                                ElseIf b02 = b03 Then
                                    pk = b01 & b02 & b02
                                End If
                                ' These three entries place the lone digit first, second and last:
                                ' "211", "121", "112". For "111", pk is "111" and all three
                                ' entries equal fi1, so nothing receives amt2.
                                arr.Add(pk(0) & pk(1) & pk(2))
                                arr.Add(pk(1) & pk(0) & pk(2))
                                arr.Add(pk(2) & pk(1) & pk(0))
                            Else
                                ' With three distinct digits, all six orderings are listed.
                                arr.Add(b01 & b02 & b03)
                                arr.Add(b01 & b03 & b02)
                                arr.Add(b02 & b01 & b03)
                                arr.Add(b02 & b03 & b01)
                                arr.Add(b03 & b01 & b02)
                                arr.Add(b03 & b02 & b01)
                            End If

                            For j = 0 To arr.Count - 1
                                ' fi1 itself is skipped because it already received amt1. For
                                ' "123", the keys 132, 213, 231, 312 and 321 each get amt2.
                                If arr(j) = fi1 Then
                                Else
                                    arr3Up(arr(j)) += amt2
                                End If
                            Next

                        End If

                    End If
                ElseIf .Tables(0).Rows(i).Item(8).ToString = "2ตัวบน" Then
                    Dim arr2Up As New ArrayList
                    Dim stLen As Integer = 0
                    Try
                        ' If reading the length throws, stLen stays 0 and no branch below adds any
                        ' keys for this row.
                        stLen = .Tables(0).Rows(i).Item(2).ToString.Length
                    Catch ex As Exception
                    End Try

                    If stLen = 1 Then
                        Dim st As String = .Tables(0).Rows(i).Item(2)
                        ' Every number from 000 to 999 whose text contains the digit is included.
                        ' For "5" that is 271 keys, which is 1000 minus the 9×9×9 numbers with no
                        ' 5.
                        For a = 0 To 999

                            If Format(a, "000").ToString.IndexOf(st) <> -1 Then

                                Dim ok01 As Boolean = False
                                For j = 0 To arr2Up.Count - 1
                                    If arr2Up(j) = Format(a, "000").ToString Then
                                        ok01 = True : Exit For
                                    End If
                                Next
                                If ok01 = False Then arr2Up.Add(Format(a, "000").ToString)
                            End If
                        Next

                    ElseIf stLen = 2 Then
                        Dim sT As String = .Tables(0).Rows(i).Item(2)


                        ' Example for a doubled pair such as "11": the digit is placed in front
                        ' (011–911), then in the middle (1j1), then at the end (11j). Repeats such
                        ' as 111 are skipped, giving 28 keys in total.
                        If sT(0) = sT(1) Then
                            ' No duplicate check is needed in this first loop because the list
                            ' starts empty and the ten prefixes are all different.
                            For j = 0 To 9
                                arr2Up.Add(j & sT)
                            Next
                            For j = 0 To 9
                                Dim ok01 As Boolean = False
                                For c As Integer = 0 To arr2Up.Count - 1
                                    If arr2Up(c) = sT(0) & j & sT(1) Then
                                        ok01 = True
                                    End If
                                Next
                                If ok01 = False Then arr2Up.Add(sT(0) & j & sT(1))
                            Next
                            For j = 0 To 9
                                Dim ok01 As Boolean = False
                                For c As Integer = 0 To arr2Up.Count - 1
                                    If arr2Up(c) = sT & j Then
                                        ok01 = True
                                    End If
                                Next
                                If ok01 = False Then arr2Up.Add(sT & j)
                            Next

                        Else
                            ' For a distinct pair such as "12", the same three placements are made
                            ' first for "12" and then for the reversed "21", so both digit orders
                            ' are covered.
                            For j = 0 To 9
                                arr2Up.Add(j & sT)
                            Next

                            For j = 0 To 9
                                Dim ok01 As Boolean = False
                                For c As Integer = 0 To arr2Up.Count - 1
                                    ' The duplicate check matters here. For example, "1"&1&"2"
                                    ' gives "112", which the first loop already added as 1&"12".
                                    If arr2Up(c) = sT(0) & j & sT(1) Then
                                        ok01 = True
                                    End If
                                Next
                                If ok01 = False Then arr2Up.Add(sT(0) & j & sT(1))
                            Next

                            For j = 0 To 9
                                Dim ok01 As Boolean = False
                                For c As Integer = 0 To arr2Up.Count - 1
                                    If arr2Up(c) = sT & j Then
                                        ok01 = True
                                    End If
                                Next
                                If ok01 = False Then arr2Up.Add(sT & j)
                            Next

                            ' sT is reversed so the next three loops repeat the same placements
                            ' for the swapped order.
                            sT = sT(1) & sT(0)

                            For j = 0 To 9
                                Dim ok01 As Boolean = False
                                For c As Integer = 0 To arr2Up.Count - 1
                                    If arr2Up(c) = j & sT Then
                                        ok01 = True
                                    End If
                                Next
                                If ok01 = False Then arr2Up.Add(j & sT)

                            Next

                            For i1 = 0 To 9

                                Dim ok01 As Boolean = False

                                For c As Integer = 0 To arr2Up.Count - 1

                                    If arr2Up(c) = sT(0) & i1 & sT(1) Then
                                        ok01 = True


                                    End If
                                Next

                                If ok01 = False Then arr2Up.Add(sT(0) & i1 & sT(1))

                            Next

                            For j = 0 To 9
                                Dim ok01 As Boolean = False
                                For c As Integer = 0 To arr2Up.Count - 1

                                    If arr2Up(c) = sT & j Then
                                        ok01 = True
                                    End If
                                Next
                                If ok01 = False Then arr2Up.Add(sT & j)
                            Next


                        End If

                    ElseIf stLen = 3 Then
                        Dim sT As String = .Tables(0).Rows(i).Item(2)


                        ' The six cases produce the six orderings of the three characters, and the
                        ' check below drops repeats. For example, "112" yields only 112, 121 and
                        ' 211.
                        For j = 1 To 6
                            Dim s01 As String = ""
                            If j = 1 Then
                                s01 = sT
                            ElseIf j = 2 Then
                                s01 = sT(0) & sT(2) & sT(1)
                            ElseIf j = 3 Then
                                s01 = sT(1) & sT(0) & sT(2)
                            ElseIf j = 4 Then
                                s01 = sT(1) & sT(2) & sT(0)
                            ElseIf j = 5 Then
                                s01 = sT(2) & sT(0) & sT(1)
                            ElseIf j = 6 Then
                                s01 = sT(2) & sT(1) & sT(0)
                            End If

                            Dim ok01 As Boolean = False
                            For c As Integer = 0 To arr2Up.Count - 1

                                If arr2Up(c) = s01 Then
                                    ok01 = True
                                End If
                            Next

                            If ok01 = False Then arr2Up.Add(s01)

                        Next


                    ElseIf stLen >= 4 Then
                        Dim sT As String = .Tables(0).Rows(i).Item(2)


                        ' i1, j1 and j walk every ordered choice of three different positions in
                        ' sT. For example, "1234" yields 4×3×2 = 24 keys.
                        For i1 = 0 To sT.Length - 1
                            Dim st01 As String = ""
                            For j1 = 0 To sT.Length - 1

                                ' The position numbers are stored as text. j1 is skipped when its
                                ' digit appears in st01, meaning it is the same position as i1.
                                ' The same test below excludes j when it matches i1 or j1.
                                st01 = i1
                                Dim ok00 As Boolean = False
                                For c As Integer = 0 To st01.Length - 1
                                    If st01(c) = j1.ToString Then
                                        ok00 = True
                                    End If
                                Next
                                If ok00 = True Then
                                Else
                                    For j = 0 To sT.Length - 1
                                        st01 = i1 & j1
                                        Dim ok01 As Boolean = False
                                        For c As Integer = 0 To st01.Length - 1
                                            If st01(c) = j.ToString Then
                                                ok01 = True
                                            End If
                                        Next
                                        If ok01 = True Then
                                        Else

                                            st01 = st01 & j
                                            ' Each character of st01 is converted back to a
                                            ' position and used to index sT. With up to ten
                                            ' characters, every position is a single digit, so
                                            ' each key is sT at i1, j1 and j, in that order.
                                            st01 = sT(st01(0).ToString) & sT(st01(1).ToString) & sT(st01(2).ToString)

                                            Dim ok02 As Boolean = False
                                            For c As Integer = 0 To arr2Up.Count - 1

                                                If arr2Up(c) = st01 Then
                                                    ok02 = True
                                                End If
                                            Next
                                            ' Repeated characters in the input produce identical
                                            ' keys, so an input such as "1123" gives fewer than 24
                                            ' distinct keys.
                                            If ok02 = False Then arr2Up.Add(st01)

                                        End If
                                    Next
                                End If
                            Next


                        Next
                    End If

                    ' Each generated key receives the full amt1; the amount is not divided among
                    ' the keys.
                    For a1 = 0 To arr2Up.Count - 1
                        arr3Up(arr2Up(a1)) += amt1
                    Next


                End If

            Next
            ' This is set only after the loop has finished, so it marks that every row has been
            ' added into arr3Up.
            ok3Up = True
        End With

    End Sub

End Class
