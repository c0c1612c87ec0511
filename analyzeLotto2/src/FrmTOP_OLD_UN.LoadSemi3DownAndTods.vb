' Builds running totals in three list controls (L3down, L2tod, L3tod) from the rows of table "tb1"
' in data_local, then calls Sort on the list that was filled. Each method sets the PanelEx1
' caption and reads num3d, d1, t1, type and layer from every row. Rows are filtered by digit
' count, type and layer. An amount is added to the item whose index is the integer value of a
' number or of a key built from it. The total is kept as text in SubItems(1), which is parsed with
' CDec and written back, so every target item must already hold a number.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOP_OLD_UN
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Only ST rows add d1, and only to their own number. L33 rows spread t1 over the other
    ''' orderings of their digits, and L3 rows add t1 to their own number.
    ''' </summary>
    Public Sub LOAD_SEMI_3Down()
        PanelEx1.Text = "3 ตัวโต๊ด"
        Dim dt As DataSet = data_local
        For i = 0 To dt.Tables("tb1").Rows.Count - 1
            Dim n As String = dt.Tables("tb1").Rows(i)("num3d")
            Dim sr As String = ""
            Dim d1 As Decimal = 0
            Dim t1 As Decimal = 0
            ' A blank d1 or t1 cell leaves the amount at zero.
            If dt.Tables("tb1").Rows(i)("d1").ToString <> "" Then d1 = dt.Tables("tb1").Rows(i)("d1")
            If dt.Tables("tb1").Rows(i)("t1").ToString <> "" Then t1 = dt.Tables("tb1").Rows(i)("t1")
            ' Only numbers of exactly three characters are counted; every other row adds nothing.
            If dt.Tables("tb1").Rows(i)("num3d").ToString.Length <> 3 Then
            Else
                ' A row that is not ST goes on only if its layer is L3.
                If dt.Tables("tb1").Rows(i)("type").ToString <> "ST" Then
                    If dt.Tables("tb1").Rows(i)("layer").ToString <> "L3" Then Continue For
                End If
                ' A row reaching here with a layer other than L3 must be ST, so d1 is added at the
                ' number's value, e.g. "045" goes to item 45.
                If IsNumeric(dt.Tables("tb1").Rows(i)("num3d")) And dt.Tables("tb1").Rows(i)("layer").ToString <> "L3" Then
                    L3down.Items(CInt(n)).SubItems(1).Text = CDec(L3down.Items(CInt(n)).SubItems(1).Text) + d1
                End If
                If dt.Tables("tb1").Rows(i)("layer").ToString = "L33" And t1 <> 0 Then
                    Dim amt_line As Decimal = 0
                    Dim isLine2 As Boolean = False
                    Dim n1 As String = n(0)
                    Dim n2 As String = n(1)
                    Dim n3 As String = n(2)
                    ' A repeated digit means only three distinct orderings exist instead of six.
                    If n1 = n2 Or n1 = n3 Or n2 = n3 Then
                        isLine2 = True
                    End If
                    Dim lc As New ArrayList()
                    If isLine2 = True Then
                        Dim s As String = ""
                        ' s is the single digit followed by the pair, e.g. "112" becomes "211",
                        ' and the swaps below give "211", "121" and "112". For "111" all three
                        ' equal n, so nothing is added.
                        If n1 = n2 Then
                            s = n3 & n1 & n1
                        ElseIf n1 = n3 Then
                            s = n2 & n1 & n1
                        ElseIf n2 = n3 Then
                            s = n1 & n2 & n2
                        End If
                        lc.Add(s(0) & s(1) & s(2))
                        lc.Add(s(1) & s(0) & s(2))
                        lc.Add(s(2) & s(1) & s(0))
                    Else
                        ' With distinct digits all six permutations are listed, e.g. "123" gives
                        ' 123, 132, 213, 231, 312 and 321.
                        lc.Add(n1 & n2 & n3)
                        lc.Add(n1 & n3 & n2)
                        lc.Add(n2 & n1 & n3)
                        lc.Add(n2 & n3 & n1)
                        lc.Add(n3 & n1 & n2)
                        lc.Add(n3 & n2 & n1)
                    End If
                    For j = 0 To lc.Count - 1
                        ' The number itself is skipped, so t1 goes only to the other five or two
                        ' orderings.
                        If lc(j) = n Then
                        Else
                            L3down.Items(CInt(lc(j))).SubItems(1).Text = CDec(L3down.Items(CInt(lc(j))).SubItems(1).Text) + t1
                        End If
                    Next
                End If
                ' For L3 rows t1 goes to the number itself, and their d1 is not used in this
                ' method.
                If dt.Tables("tb1").Rows(i)("layer").ToString = "L3" And t1 <> 0 Then
                    L3down.Items(CInt(n)).SubItems(1).Text = CDec(L3down.Items(CInt(n)).SubItems(1).Text) + t1
                End If
            End If
        Next
        Sort(L3down)
    End Sub

    ''' <summary>
    ''' Adds d1 of two-digit TD rows to L2tod at the index given by SortString of the number.
    ''' </summary>
    Public Sub LOAD_SEMI_2Tod()
        PanelEx1.Text = "2 ตัวโต๊ด"
        Dim dt As DataSet = data_local
        For i = 0 To dt.Tables("tb1").Rows.Count - 1
            Dim n As String = dt.Tables("tb1").Rows(i)("num3d")
            Dim sr As String = ""
            Dim d1 As Decimal = 0
            Dim t1 As Decimal = 0
            If dt.Tables("tb1").Rows(i)("d1").ToString <> "" Then d1 = dt.Tables("tb1").Rows(i)("d1")
            If dt.Tables("tb1").Rows(i)("t1").ToString <> "" Then t1 = dt.Tables("tb1").Rows(i)("t1")
            If dt.Tables("tb1").Rows(i)("num3d").ToString.Length <> 2 Then
            Else
                If dt.Tables("tb1").Rows(i)("type").ToString <> "TD" Then Continue For
                If IsNumeric(n) = True Then
                    n = SortString(n)
                    L2tod.Items(CInt(n)).SubItems(1).Text = CDec(L2tod.Items(CInt(n)).SubItems(1).Text) + d1
                End If
            End If
        Next
        Sort(L2tod)
    End Sub

    ''' <summary>
    ''' Three-digit BK rows in layer L32 add t1, and three-digit TD rows add d1, both at the
    ''' SortString key. TD numbers longer than three digits split d1 over the three-digit
    ''' combinations of their digits.
    ''' </summary>
    Public Sub LOAD_SEMI_3Tod()
        PanelEx1.Text = "3 ตัวโต๊ด"
        Dim dt As DataSet = data_local
        For i = 0 To dt.Tables("tb1").Rows.Count - 1
            Dim n As String = dt.Tables("tb1").Rows(i)("num3d")
            Dim sr As String = ""
            Dim d1 As Decimal = 0
            Dim t1 As Decimal = 0
            If dt.Tables("tb1").Rows(i)("d1").ToString <> "" Then d1 = dt.Tables("tb1").Rows(i)("d1")
            If dt.Tables("tb1").Rows(i)("t1").ToString <> "" Then t1 = dt.Tables("tb1").Rows(i)("t1")
            If dt.Tables("tb1").Rows(i)("num3d").ToString.Length < 3 Then
            Else
                If dt.Tables("tb1").Rows(i)("type").ToString <> "TD" And dt.Tables("tb1").Rows(i)("type").ToString <> "BK" Then Continue For
                If dt.Tables("tb1").Rows(i)("num3d").ToString.Length = 3 Then
                    ' BK rows in any other layer add nothing.
                    If dt.Tables("tb1").Rows(i)("type").ToString = "BK" And dt.Tables("tb1").Rows(i)("layer").ToString = "L32" Then
                        If IsNumeric(n) = True Then
                            n = SortString(n)
                            L3tod.Items(CInt(n)).SubItems(1).Text = CDec(L3tod.Items(CInt(n)).SubItems(1).Text) + t1
                        End If
                    Else
                        If dt.Tables("tb1").Rows(i)("type").ToString = "TD" Then
                            If IsNumeric(n) = True Then
                                n = SortString(n)
                                L3tod.Items(CInt(n)).SubItems(1).Text = CDec(L3tod.Items(CInt(n)).SubItems(1).Text) + d1
                            End If
                        End If
                    End If
                Else
                    ' Collects each distinct set of three digits taken from three different
                    ' positions of the number.
                    If IsNumeric(n) = True And dt.Tables("tb1").Rows(i)("type").ToString = "TD" Then
                        Dim nCount As New ArrayList
                        ' j, k and l are positions, and k and l are skipped when they already
                        ' appear in n1, so all three positions differ.
                        For j = 0 To n.Length - 1
                            Dim n1 As String = ""
                            For k = 0 To n.Length - 1
                                n1 = j
                                Dim k1_1 As Boolean = False
                                For k1 = 0 To n1.Length - 1
                                    If n1(k1) = k.ToString Then k1_1 = True
                                Next
                                If k1_1 = True Then Continue For
                                For l = 0 To n.Length - 1
                                    n1 = j & k
                                    Dim k2 As Boolean = False
                                    For l1 = 0 To n1.Length - 1
                                        If n1(l1) = l.ToString Then k2 = True
                                    Next
                                    If k2 = True Then Continue For
                                    n1 &= l
                                    ' n1 now holds the digits found at those three positions; VB
                                    ' converts each position character to a string index.
                                    n1 = n(n1(0).ToString) & n(n1(1).ToString) & n(n1(2).ToString)
                                    Dim sr_n1(2) As String
                                    sr_n1(0) = n1(0)
                                    sr_n1(1) = n1(1)
                                    sr_n1(2) = n1(2)
                                    ' Sorting the three digits ascending gives one key per
                                    ' combination, whatever the order they were picked in.
                                    Array.Sort(sr_n1)
                                    n1 = ""
                                    For Each s_n1 As String In sr_n1
                                        n1 += s_n1
                                    Next
                                    ' A key is added only once, so repeated digits do not count
                                    ' twice, e.g. "1123" yields 112, 113 and 123.
                                    Dim ch As Boolean = False
                                    For c As Integer = 0 To nCount.Count - 1
                                        If nCount(c) = n1 Then ch = True
                                    Next
                                    If ch = False Then nCount.Add(n1)
                                Next
                            Next
                        Next
                        For m = 0 To nCount.Count - 1
                            Dim str As String = nCount(m)
                            ' Each key gets d1 divided by the key count, rounded to a whole number
                            ' by CInt. "1234" with d1 = 100 gives 25 each to 123, 124, 134 and
                            ' 234, while "1123" gives 33 each and the remainder of 1 is not added.
                            L3tod.Items(CInt(str)).SubItems(1).Text = CDec(L3tod.Items(CInt(str)).SubItems(1).Text) + CDec(CInt(d1 / nCount.Count))
                        Next
                    End If
                End If
            End If
        Next
        Sort(L3tod)
    End Sub
End Class
