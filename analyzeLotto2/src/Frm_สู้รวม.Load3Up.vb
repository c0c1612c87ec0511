' Totals the amounts recorded in the Lottoset table of data_local for each three-digit number from
' 000 to 999 and shows the totals in the L3up list, then sorts that list. Each row's tag decides
' how its number spreads out. 6JT rows credit their own three digits with price1 and, when type1
' is 6TL, credit the other orderings of those digits with price2. AKT rows expand one, two, three
' or more digits into a set of three-digit numbers that each get price1. Every credit is added to
' the text of an item's second column, and items are reached by position, so item n must stand for
' number n.
Partial Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Windows Form Designer generated code "
#End Region

#Region "Function"
    ''' <summary>
    ''' Reads every row and adds to the running totals already held in L3up. Sort runs only after
    ''' the last row, so nothing it does to item order can disturb the lookups by position during
    ''' the loop.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = "ROW3UP"
        Dim dt As DataSet = data_local
        ' Each row only adds to existing totals, so the order of rows does not change the final
        ' sums.
        For index As Integer = 0 To dt.Tables("Lottoset").Rows.Count - 1
            Dim values As String = dt.Tables("Lottoset").Rows(index)("number")
            Dim numbers As String = ""
            ' An empty price cell leaves its value at 0, so a blank price adds nothing. A
            ' non-empty cell is converted to Decimal implicitly, which throws if the text is not
            ' numeric.
            Dim fprice1 As Decimal = 0
            Dim fprice2 As Decimal = 0
            If dt.Tables("Lottoset").Rows(index)("price1").ToString <> "" Then
                fprice1 = dt.Tables("Lottoset").Rows(index)("price1")
            End If
            If dt.Tables("Lottoset").Rows(index)("price2").ToString <> "" Then
                fprice2 = dt.Tables("Lottoset").Rows(index)("price2")
            End If
            ' Only 6JT and AKT rows do any work; the empty Then branch lets rows with any other
            ' tag fall through untouched.
            If dt.Tables("Lottoset").Rows(index)("tag").ToString <> "6JT" And dt.Tables("Lottoset").Rows(index)("tag").ToString <> "AKT" Then
            Else
                If dt.Tables("Lottoset").Rows(index)("tag").ToString = "6JT" Then
                    ' A 6JT number must be exactly three characters long. Shorter or longer
                    ' numbers are skipped entirely, including any 6TL credit.
                    If dt.Tables("Lottoset").Rows(index)("number").ToString.Length <> 3 Then Continue For
                    If IsNumeric(dt.Tables("Lottoset").Rows(index)("number")) Then
                        ' The number itself is the index into L3up, so "042" adds price1 to item
                        ' 42. Column 1 holds the running total as text, and it must parse as a
                        ' decimal for CDec.
                        L3up.Items.Item(CInt(values)).SubItems(1).Text = CDec(L3up.Items.Item(CInt(values)).SubItems(1).Text) + fprice1
                    End If
                    ' A 6TL row with a non-zero price2 also credits the other orderings of the
                    ' same three digits.
                    If dt.Tables("Lottoset").Rows(index)("type1").ToString = "6TL" And fprice2 <> 0 And IsNumeric(dt.Tables("Lottoset").Rows(index)("number")) Then
                        Dim total6tl As Decimal = 0
                        Dim six2_2 As Boolean = False
                        Dim v1 As String = values.Chars(0)
                        Dim v2 As String = values.Chars(1)
                        Dim v3 As String = values.Chars(2)
                        ' six2_2 marks a number with a repeated digit, which has only three
                        ' distinct orderings instead of six.
                        If v1 = v2 Or v1 = v3 Or v2 = v3 Then
                            six2_2 = True
                        End If
                        Dim arr6tl As New ArrayList
                        If six2_2 = True Then
                            Dim temp6tl As String = ""
                            ' Rearranges the digits so the single digit comes first and the pair
                            ' follows. For example, "121" and "112" both become "211", whose three
                            ' listed orderings are 211, 121 and 112. For "555" all three entries
                            ' are 555.
                            If v1 = v2 Then
                                temp6tl = v3 & v1 & v1
                            ElseIf v1 = v3 Then
                                temp6tl = v2 & v1 & v1
                            ElseIf v2 = v3 Then
                                temp6tl = v1 & v2 & v2
                            End If
                            arr6tl.Add(temp6tl.Chars(0) & temp6tl.Chars(1) & temp6tl.Chars(2))
                            arr6tl.Add(temp6tl.Chars(1) & temp6tl.Chars(0) & temp6tl.Chars(2))
                            arr6tl.Add(temp6tl.Chars(2) & temp6tl.Chars(1) & temp6tl.Chars(0))
                        Else
                            ' With three distinct digits all six orderings are listed; for
                            ' example, 123 gives 123, 132, 213, 231, 312 and 321.
                            arr6tl.Add(v1 & v2 & v3)
                            arr6tl.Add(v1 & v3 & v2)
                            arr6tl.Add(v2 & v1 & v3)
                            arr6tl.Add(v2 & v3 & v1)
                            arr6tl.Add(v3 & v1 & v2)
                            arr6tl.Add(v3 & v2 & v1)
                        End If
                        ' The original number already got price1 above, so it is skipped here and
                        ' only the other orderings get price2. For example, "112" with price2 10
                        ' adds 10 to items 211 and 121, while "555" adds nothing here.
                        For x As Integer = 0 To arr6tl.Count - 1
                            If arr6tl(x) = values Then
                                ' not do any thing
                            Else
                                L3up.Items.Item(CInt(arr6tl(x))).SubItems(1).Text = CDec(L3up.Items.Item(CInt(arr6tl(x))).SubItems(1).Text) + fprice2
                            End If
                        Next
                    End If
                ElseIf dt.Tables("Lottoset").Rows(index)("tag").ToString = "AKT" Then

                    ' arr collects the distinct three-digit strings for this AKT row. After the
                    ' expansion, each string is credited with price1 once.
                    Dim arr As New ArrayList
                    Dim lenakt As Integer = 0
                    ' If reading the length fails, lenakt stays 0. A length of 0 matches no
                    ' branch, so the row adds nothing.
                    Try
                        lenakt = dt.Tables("Lottoset").Rows(index)("number").ToString.Length
                    Catch ex As Exception
                    End Try
                    If lenakt = 1 Then
                        Dim numbertwooff As String = dt.Tables("Lottoset").Rows(index)("number")
                        ' A single digit expands to every number from 000 to 999 that contains it
                        ' anywhere; for example, "5" gives 1000 minus 729, which is 271 numbers.
                        For c As Integer = 0 To 999
                            If Format(c, "000").ToString.IndexOf(numbertwooff) <> -1 Then
                                Dim intifalse As Boolean = False
                                For j As Integer = 0 To arr.Count - 1
                                    If arr(j) = Format(c, "000").ToString Then
                                        intifalse = True
                                        Exit For
                                    End If
                                Next
                                If intifalse = False Then
                                    arr.Add(Format(c, "000").ToString)
                                End If
                            End If
                        Next
                    ElseIf lenakt = 2 Then
                        Dim numbertwooff As String = dt.Tables("Lottoset").Rows(index)("number")
                        ' A doubled pair such as "11" is placed three ways, as d11, 1d1 and 11d
                        ' for d from 0 to 9, skipping strings already listed. For "11", 111 is
                        ' added only once, which leaves 28 numbers. No reversed pass is needed
                        ' because reversing the pair changes nothing.
                        If numbertwooff.Chars(0) = numbertwooff.Chars(1) Then
                            For t As Integer = 0 To 9
                                arr.Add(t & numbertwooff)
                            Next
                            For numbers1 As Integer = 0 To 9
                                Dim intifalse As Boolean = False
                                For j As Integer = 0 To arr.Count - 1
                                    If arr(j) = numbertwooff.Chars(0) & numbers1 & numbertwooff.Chars(1) Then
                                        intifalse = True
                                    End If
                                Next
                                If intifalse = False Then
                                    arr.Add(numbertwooff.Chars(0) & numbers1 & numbertwooff.Chars(1))
                                End If
                            Next
                            For numbers2 As Integer = 0 To 9
                                Dim intifalse As Boolean = False
                                For j As Integer = 0 To arr.Count - 1
                                    If arr(j) = numbertwooff & numbers2 Then
                                        intifalse = True
                                    End If
                                Next
                                If intifalse = False Then
                                    arr.Add(numbertwooff & numbers2)
                                End If
                            Next
                        Else
                            ' For distinct digits such as "12", the pair is placed as d12, 1d2 and
                            ' 12d, each skipping strings already present. For example, 122 comes
                            ' from 1d2 and is not added again by 12d.
                            For t As Integer = 0 To 9
                                arr.Add(t & numbertwooff)
                            Next
                            For numbers1 As Integer = 0 To 9
                                Dim intifalse As Boolean = False
                                For j As Integer = 0 To arr.Count - 1
                                    If arr(j) = numbertwooff.Chars(0) & numbers1 & numbertwooff.Chars(1) Then
                                        intifalse = True
                                    End If
                                Next
                                If intifalse = False Then
                                    arr.Add(numbertwooff.Chars(0) & numbers1 & numbertwooff.Chars(1))
                                End If
                            Next
                            For numbers2 As Integer = 0 To 9
                                Dim intifalse As Boolean = False
                                For j As Integer = 0 To arr.Count - 1
                                    If arr(j) = numbertwooff & numbers2 Then
                                        intifalse = True
                                    End If
                                Next
                                If intifalse = False Then
                                    arr.Add(numbertwooff & numbers2)
                                End If
                            Next
                            'กลับ
                            numbertwooff = numbertwooff.Chars(1) & numbertwooff.Chars(0)
                            ' The pair has now been reversed, so the same three placements repeat
                            ' for it: d21, 2d1 and 21d, still skipping anything already collected.
                            For numbers2 As Integer = 0 To 9
                                Dim intifalse As Boolean = False
                                For j As Integer = 0 To arr.Count - 1
                                    If arr(j) = numbers2 & numbertwooff Then
                                        intifalse = True
                                    End If
                                Next
                                If intifalse = False Then
                                    arr.Add(numbers2 & numbertwooff)
                                End If
                            Next
                            For numbers1 As Integer = 0 To 9
                                Dim intifalse As Boolean = False
                                For j As Integer = 0 To arr.Count - 1
                                    If arr(j) = numbertwooff.Chars(0) & numbers1 & numbertwooff.Chars(1) Then
                                        intifalse = True
                                    End If
                                Next
                                If intifalse = False Then
                                    arr.Add(numbertwooff.Chars(0) & numbers1 & numbertwooff.Chars(1))
                                End If
                            Next
                            For numbers2 As Integer = 0 To 9
                                Dim intifalse As Boolean = False
                                For j As Integer = 0 To arr.Count - 1
                                    If arr(j) = numbertwooff & numbers2 Then
                                        intifalse = True
                                    End If
                                Next
                                If intifalse = False Then
                                    arr.Add(numbertwooff & numbers2)
                                End If
                            Next
                        End If
                    ElseIf lenakt = 3 Then
                        ' Three digits expand to their distinct orderings: six for 123, three for
                        ' 112 and one for 555.
                        Dim numbertwooff As String = dt.Tables("Lottoset").Rows(index)("number")
                        'เปลี่ยนการกระทง
                        For id As Integer = 1 To 6
                            Dim changenumber As String = ""
                            If id = 1 Then
                                changenumber = numbertwooff
                            ElseIf id = 2 Then
                                changenumber = numbertwooff.Chars(0) & numbertwooff.Chars(2) & numbertwooff.Chars(1)
                            ElseIf id = 3 Then
                                changenumber = numbertwooff.Chars(1) & numbertwooff.Chars(0) & numbertwooff.Chars(2)
                            ElseIf id = 4 Then
                                changenumber = numbertwooff.Chars(1) & numbertwooff.Chars(2) & numbertwooff.Chars(0)
                            ElseIf id = 5 Then
                                changenumber = numbertwooff.Chars(2) & numbertwooff.Chars(0) & numbertwooff.Chars(1)
                            ElseIf id = 6 Then
                                changenumber = numbertwooff.Chars(2) & numbertwooff.Chars(1) & numbertwooff.Chars(0)
                            End If
                            ' Orderings repeated by a doubled digit are added only once, so each
                            ' number is credited a single time.
                            Dim ij As Boolean = False
                            For j As Integer = 0 To arr.Count - 1
                                If arr(j) = changenumber Then
                                    ij = True
                                End If
                            Next
                            If ij = False Then
                                arr.Add(changenumber)
                            End If
                        Next
                    ElseIf lenakt >= 4 Then
                        ' Four or more digits expand to every three-digit string built from three
                        ' different positions, taken in the order i, j, k. For example, "1234"
                        ' gives 4 × 3 × 2 = 24 strings, and repeated digits such as those in
                        ' "1123" leave fewer after deduplication.
                        Dim numbertwooff As String = dt.Tables("Lottoset").Rows(index)("number")
                        For i As Integer = 0 To numbertwooff.Length - 1
                            Dim changenumber As String = ""
                            For j As Integer = 0 To numbertwooff.Length - 1
                                ' The positions already chosen are held as the text of their
                                ' indices, and j or k is skipped when its index text already
                                ' appears there. This keeps the three positions different from
                                ' each other.
                                changenumber = i
                                Dim ab As Boolean = False
                                For k As Integer = 0 To changenumber.Length - 1
                                    If changenumber(k) = j.ToString Then
                                        ab = True
                                    End If
                                Next
                                If ab = True Then Continue For
                                For k As Integer = 0 To numbertwooff.Length - 1
                                    changenumber = i & j
                                    Dim ac As Boolean = False
                                    For m As Integer = 0 To changenumber.Length - 1
                                        If changenumber(m) = k.ToString Then
                                            ac = True
                                        End If
                                    Next
                                    If ac = True Then Continue For
                                    changenumber = changenumber & k
                                    ' Each index character is converted back to a position, and
                                    ' the digits at those positions form the candidate; for
                                    ' example, positions 2, 0 and 3 of "1234" give "314".
                                    changenumber = numbertwooff(changenumber(0).ToString) & numbertwooff(changenumber(1).ToString) & numbertwooff(changenumber(2).ToString)
                                    Dim ijp As Boolean = False
                                    For qp As Integer = 0 To arr.Count - 1
                                        If arr(qp) = changenumber Then
                                            ijp = True
                                        End If
                                    Next

                                    If ijp = False Then
                                        arr.Add(changenumber)
                                    End If
                                Next
                            Next
                        Next
                    End If
                    ' Every collected number, including the row's own digits, gets the row's
                    ' price1. price2 plays no part for AKT rows.
                    For d As Integer = 0 To arr.Count - 1
                        L3up.Items.Item(CInt(arr(d))).SubItems(1).Text = CDec(L3up.Items.Item(CInt(arr(d))).SubItems(1).Text) + fprice1
                    Next
                End If
            End If
        Next
        ' Sorting happens once, after all rows have been added, so the position lookups above
        ' always see the list in its original order.
        Call Sort(L3up)
    End Sub
#End Region
End Class
