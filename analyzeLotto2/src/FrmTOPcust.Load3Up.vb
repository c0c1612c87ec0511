' Adds discount amounts from the member_discount table into the L3up list view, which the code
' indexes by the three-digit number itself and whose second column holds a running decimal total.
' Load3UP walks every row once. Only rows whose class_no is 3up or 3tod change any totals. A 3up
' row credits the exact number with punch1 and, for the coverage type, credits the number's other
' digit arrangements with punch2. A 3tod row expands discount_dest into a deduplicated set of
' numbers and credits each one with punch1, and Sort(L3up) runs only after all rows are applied.
Imports System.Data.SqlClient
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports analyze_Lotto2.LottoModule
Imports Microsoft.Office.Interop
Partial Public Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Each row's effect is additive, so calling this again without resetting the second column of
    ''' L3up adds the same amounts a second time.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = "รวมยอดบน"
        With data_local
            For i = 0 To .Tables("member_discount").Rows.Count - 1
                ' discount_dest is the target number as text, and it is read by character below
                ' (cust(0) to cust(2)). That reading holds only after the length check.
                Dim cust As String = .Tables("member_discount").Rows(i).Item("discount_dest")
                Dim bh01 As String = ""
                Dim bp1 As Decimal = 0
                Dim bp2 As Decimal = 0
                ' Blank punch values, whether empty or DBNull (whose ToString is empty), stay 0,
                ' so a row without punch2 never triggers the coverage spread.
                If .Tables("member_discount").Rows(i).Item("punch1").ToString <> "" Then
                    bp1 = .Tables("member_discount").Rows(i).Item("punch1")
                End If
                If .Tables("member_discount").Rows(i).Item("punch2").ToString <> "" Then
                    bp2 = .Tables("member_discount").Rows(i).Item("punch2")
                End If

                ' Rows with any other class_no fall through untouched, because the empty Then
                ' branch is how the code skips them.
                If .Tables("member_discount").Rows(i).Item("class_no").ToString <> "3up" And .Tables("member_discount").Rows(i).Item("class_no").ToString <> "3tod" Then
                Else
                    If .Tables("member_discount").Rows(i).Item("class_no").ToString = "3up" Then
                        ' For 3up, only targets of exactly three characters are handled, and
                        ' others are skipped entirely, including the punch2 spread.
                        If .Tables("member_discount").Rows(i).Item("discount_dest").ToString.Length <> 3 Then
                        Else
                            If IsNumeric(.Tables("member_discount").Rows(i).Item("discount_dest")) Then

                                ' The item index equals the number, e.g. "047" gives CInt 47. The
                                ' cell text is parsed with CDec, increased by punch1 and written
                                ' back as text, so the cell must already hold decimal text.
                                L3up.Items(CInt(cust)).SubItems(1).Text = CDec(L3up.Items(CInt(cust)).SubItems(1).Text) + bp1
                            End If
                            ' The coverage spread applies only when type_punch matches this label
                            ' and punch2 is nonzero. It credits the other arrangements of the same
                            ' digits with punch2.
                            If .Tables("member_discount").Rows(i).Item("type_punch").ToString = "จ.ครอบคลุม" And bp2 <> 0 Then
                                Dim punch1 As Decimal = 0
                                Dim bh As Boolean = False
                                Dim ahead As String = cust(0)
                                Dim Center As String = cust(1)
                                Dim back As String = cust(2)

                                ' bh marks a target with a repeated digit, which has at most three
                                ' distinct arrangements instead of six.
                                If ahead = Center Or ahead = back Or Center = back Then
                                    bh = True
                                End If

                                Dim Duplicate As New ArrayList()
                                ' The odd digit is moved to the front, e.g. "121" (ahead = back)
                                ' gives "211", and the three entries become "211", "121" and
                                ' "112". For "111" all three entries equal cust, so nothing is
                                ' credited.
                                If bh = True Then
                                    Dim nStringDaud As String = ""
                                    If ahead = Center Then
                                        nStringDaud = back + ahead + ahead
                                    ElseIf back = ahead Then
                                        nStringDaud = Center + ahead + ahead
                                    ElseIf Center = back Then
                                        nStringDaud = ahead + Center + Center
                                    End If
                                    Duplicate.Add(nStringDaud(0) & nStringDaud(1) & nStringDaud(2))
                                    Duplicate.Add(nStringDaud(1) & nStringDaud(0) & nStringDaud(2))
                                    Duplicate.Add(nStringDaud(2) & nStringDaud(1) & nStringDaud(0))
                                Else
                                    ' When all digits differ, all six permutations are listed,
                                    ' e.g. "123" gives 123, 132, 213, 231, 312 and 321.
                                    Duplicate.Add(ahead + Center + back)
                                    Duplicate.Add(ahead + back + Center)
                                    Duplicate.Add(Center + ahead + back)
                                    Duplicate.Add(Center + back + ahead)
                                    Duplicate.Add(back + ahead + Center)
                                    Duplicate.Add(back + Center + ahead)
                                End If

                                ' The arrangement equal to cust is skipped because it already
                                ' received punch1 above. Every other arrangement gets punch2 once.
                                For j = 0 To Duplicate.Count - 1
                                    If Duplicate(j) = cust Then
                                    Else
                                        L3up.Items(CInt(Duplicate(j))).SubItems(1).Text = CDec(L3up.Items(CInt(Duplicate(j))).SubItems(1).Text) + bp2
                                    End If
                                Next

                            End If
                        End If


                    ' Each 3tod row builds its own list of numbers. Duplicates are filtered as
                    ' entries are added, so each number gets punch1 at most once per row.
                    ElseIf .Tables("member_discount").Rows(i).Item("class_no").ToString = "3tod" Then
                        Dim ArrayList As New ArrayList()
                        Dim t As Integer = 0
                        ' If reading the length throws, t stays 0 and no branch below matches, so
                        ' the row adds nothing.
                        Try
                            t = .Tables("member_discount").Rows(i).Item("discount_dest").ToString.Length
                        Catch ex As Exception

                        End Try

                        ' With one digit, the list holds every number from 000 to 999 whose
                        ' three-digit form contains it, e.g. "5" gives 1000 - 729 = 271 numbers.
                        If t = 1 Then
                            Dim ns As String = .Tables("member_discount").Rows(i).Item("discount_dest")
                            For j = 0 To 999
                                If Format(j, "000").ToString.IndexOf(ns) <> -1 Then
                                    Dim bh As Boolean = False
                                    For k = 0 To ArrayList.Count - 1

                                        If ArrayList(k) = Format(j, "000").ToString Then
                                            bh = True
                                            Exit For
                                        End If
                                    Next

                                    If bh = False Then
                                        ArrayList.Add(Format(j, "000").ToString)
                                    End If

                                End If

                            Next
                        ElseIf t = 2 Then
                            Dim ns As String = .Tables("member_discount").Rows(i).Item("discount_dest")
                            ' With two equal digits, e.g. "55", the pair is placed at the back,
                            ' split around a middle digit, and at the front. 555 recurs in each
                            ' pass, so the total is 10 + 9 + 9 = 28 numbers.
                            If ns(0) = ns(1) Then
                                For j = 0 To 9
                                    ArrayList.Add(j & ns)
                                Next

                                For a = 0 To 9
                                    Dim bh As Boolean = False
                                    For b = 0 To ArrayList.Count - 1
                                        If ArrayList(b) = ns(0) & a & ns(1) Then
                                            bh = True
                                        End If
                                    Next
                                    If bh = False Then
                                        ArrayList.Add(ns(0) & a & ns(1))
                                    End If
                                Next

                                For a = 0 To 9
                                    Dim bh As Boolean = False
                                    For b = 0 To ArrayList.Count - 1
                                        If ArrayList(b) = ns & a Then
                                            bh = True
                                        End If
                                    Next
                                    If bh = False Then
                                        ArrayList.Add(ns & a)
                                    End If
                                Next

                            Else
                                ' With two different digits, e.g. "12", the code builds the same
                                ' three placements (x12, 1x2, 12x). It then reverses the pair to
                                ' "21" and places it the same way (x21, 2x1, 21x). The first ten
                                ' are added unchecked because they are all distinct.
                                For j = 0 To 9
                                    ArrayList.Add(j & ns)
                                Next

                                For a = 0 To 9
                                    Dim bh As Boolean = False
                                    For b = 0 To ArrayList.Count - 1
                                        If ArrayList(b) = ns(0) & a & ns(1) Then
                                            bh = True
                                        End If
                                    Next
                                    If bh = False Then
                                        ArrayList.Add(ns(0) & a & ns(1))
                                    End If
                                Next

                                For a = 0 To 9
                                    Dim bh As Boolean = False
                                    For b = 0 To ArrayList.Count - 1
                                        If ArrayList(b) = ns & a Then
                                            bh = True
                                        End If
                                    Next
                                    If bh = False Then
                                        ArrayList.Add(ns & a)
                                    End If
                                Next

                                ' Reversing ns lets the same three loops below cover the swapped
                                ' pair.
                                ns = ns(1) & ns(0)

                                For a = 0 To 9
                                    Dim bh As Boolean = False
                                    For b = 0 To ArrayList.Count - 1
                                        If ArrayList(b) = a & ns Then
                                            bh = True
                                        End If
                                    Next
                                    If bh = False Then
                                        ArrayList.Add(a & ns)
                                    End If
                                Next

                                For a = 0 To 9
                                    Dim bh As Boolean = False
                                    For b = 0 To ArrayList.Count - 1
                                        If ArrayList(b) = ns(0) & a & ns(1) Then
                                            bh = True
                                        End If
                                    Next
                                    If bh = False Then
                                        ArrayList.Add(ns(0) & a & ns(1))
                                    End If
                                Next

                                For a = 0 To 9
                                    Dim bh As Boolean = False
                                    For b = 0 To ArrayList.Count - 1
                                        If ArrayList(b) = ns & a Then
                                            bh = True
                                        End If
                                    Next
                                    If bh = False Then
                                        ArrayList.Add(ns & a)
                                    End If
                                Next
                            End If
                        ElseIf t = 3 Then
                            Dim ns As String = .Tables("member_discount").Rows(i).Item("discount_dest")
                            ' With three characters, the six arrangements are built by index and
                            ' deduplicated, so "123" gives 6 numbers, "112" gives 3 and "111"
                            ' gives 1.
                            For a = 1 To 6
                                Dim ns1 As String = ""
                                If a = 1 Then
                                    ns1 = ns
                                ElseIf a = 2 Then
                                    ns1 = ns(0) & ns(2) & ns(1)
                                ElseIf a = 3 Then
                                    ns1 = ns(1) & ns(0) & ns(2)
                                ElseIf a = 4 Then
                                    ns1 = ns(1) & ns(2) & ns(0)
                                ElseIf a = 5 Then
                                    ns1 = ns(2) & ns(0) & ns(1)
                                ElseIf a = 6 Then
                                    ns1 = ns(2) & ns(1) & ns(0)
                                End If

                                Dim bh As Boolean = False
                                For b = 0 To ArrayList.Count - 1
                                    If ArrayList(b) = ns1 Then
                                        bh = True
                                    End If
                                Next
                                If bh = False Then
                                    ArrayList.Add(ns1)
                                End If
                            Next

                        ElseIf t >= 4 Then
                            Dim ns As String = .Tables("member_discount").Rows(i).Item("discount_dest")

                            ' With four or more characters, the code takes every ordered choice of
                            ' three different positions j, k, l and maps them to their characters.
                            ' For example, "1234" gives 4 * 3 * 2 = 24 numbers, while repeated
                            ' characters, as in "1123", collapse through the duplicate check.
                            For j = 0 To ns.Length - 1
                                For k = 0 To ns.Length - 1
                                    Dim dm As String = ""
                                    ' dm holds the chosen positions as digit text. k is skipped
                                    ' when it already appears among those digits, that is, when k
                                    ' equals j.
                                    dm = j
                                    Dim bh04 As Boolean = False
                                    For a = 0 To dm.Length - 1
                                        If dm.Chars(a) = k.ToString Then
                                            bh04 = True
                                        End If
                                    Next
                                    If bh04 = True Then
                                    Else
                                        For l = 0 To ns.Length - 1
                                            ' The same test is applied to l against both j and k,
                                            ' so the three positions are all different.
                                            dm = j & k
                                            Dim bh1 As Boolean = False
                                            For a = 0 To dm.Length - 1
                                                If dm.Chars(a) = l.ToString Then
                                                    bh1 = True
                                                End If
                                            Next
                                            If bh1 = True Then
                                            Else
                                                dm = dm & l
                                                ' Appending l gives a position string such as "021",
                                                ' and each digit is turned back into an index into
                                                ' ns. So "021" with ns "1234" yields "132".
                                                dm = ns(CInt(dm.Chars(0).ToString)) & ns(CInt(dm.Chars(1).ToString)) & ns(CInt(dm.Chars(2).ToString))
                                                Dim bh As Boolean = False
                                                For i1 = 0 To ArrayList.Count - 1
                                                    If ArrayList(i1) = dm Then
                                                        bh = True
                                                    End If
                                                Next
                                                If bh = False Then
                                                    ArrayList.Add(dm)
                                                End If
                                            End If

                                        Next
                                    End If

                                Next
                            Next
                        End If

                        ' Every collected number, whichever length branch built it, is credited
                        ' with punch1, and punch2 plays no part for 3tod rows.
                        For j = 0 To ArrayList.Count - 1
                            L3up.Items(CInt(ArrayList(j))).SubItems(1).Text = CDec(L3up.Items(CInt(ArrayList(j))).SubItems(1).Text) + bp1
                        Next
                    End If
                End If
            Next

            ' Sort runs once, after every row has been added, so it sees the final totals.
            Sort(L3up)

        End With

    End Sub

End Class
