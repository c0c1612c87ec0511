' Builds the per-number totals for the three-digit "บน 3 ตัว" view by reading every row of the
' data_local table named "tb" & ChkMeSet.chk and adding its ked or per amounts into column 1 of
' L3up. The row's cst value picks how the entered lnumber is expanded. "ระบบ 3" credits the exact
' number and, for "เลขเบิ้ล" rows, its other digit orders. "ระบบ 1.3" expands the entry into a set
' of three-digit numbers that each get ked. L3up items are addressed by the number's integer
' value, so the list must already hold an item at every index reached, with column 1 holding
' decimal text. Sort(L3up) runs once, after all rows are added.
Imports System.Data.OleDb

Imports DevComponents.DotNetBar.Controls

Imports DevComponents.DotNetBar

Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports DevComponents.DotNetBar.Charts
Imports DevComponents.Editors
Imports DevComponents.AdvTree

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub Load3UP()
        PanelEx1.Text = "บน 3 ตัว"
        With data_local
            ' Mc is the last row index, so an empty table skips the loop and goes straight to
            ' sorting.
            Dim Mc As Integer = .Tables("tb" & ChkMeSet.chk).Rows.Count - 1
            For i As Integer = 0 To Mc

                Dim sKey As String = .Tables("tb" & ChkMeSet.chk).Rows(i)("lnumber")
                Dim VSt As String = ""
                Dim sked, _per As Decimal
                sked = 0 : _per = 0

                ' Blank or DBNull cells give empty text here, so the amount stays 0 instead of
                ' failing CDec.
                If .Tables("tb" & ChkMeSet.chk).Rows(i)("ked").ToString <> "" Then
                    sked = CDec(.Tables("tb" & ChkMeSet.chk).Rows(i)("ked"))
                End If
                If .Tables("tb" & ChkMeSet.chk).Rows(i)("per").ToString <> "" Then
                    _per = CDec(.Tables("tb" & ChkMeSet.chk).Rows(i)("per"))
                End If
                ' Rows whose cst is neither system value match this empty branch and add nothing.
                If .Tables("tb" & ChkMeSet.chk).Rows(i)("cst").ToString <> "ระบบ 3" And .Tables("tb" & ChkMeSet.chk).Rows(i)("cst").ToString <> "ระบบ 1.3" Then
                ElseIf .Tables("tb" & ChkMeSet.chk).Rows(i)("cst").ToString = "ระบบ 3" Then
                    ' Only entries of exactly three characters are credited, so index CInt(sKey)
                    ' stays within 0 to 999 as long as the text is numeric.
                    If .Tables("tb" & ChkMeSet.chk).Rows(i)("lnumber").ToString.Length <> 3 Then Continue For
                    If IsNumeric(.Tables("tb" & ChkMeSet.chk).Rows(i)("lnumber")) Then
                        ' The running total is read back from the item text, converted with CDec,
                        ' and written back, so column 1 must always hold a number.
                        L3up.Items(CInt(sKey)).SubItems(1).Text = CDec(L3up.Items(CInt(sKey)).SubItems(1).Text) + sked
                    End If
                    ' For "เลขเบิ้ล" rows with a nonzero per, every other ordering of the same
                    ' digits gets per, while the exact number keeps only ked.
                    If .Tables("tb" & ChkMeSet.chk).Rows(i)("be").ToString = "เลขเบิ้ล" And _per <> 0 Then
                        Dim numset As String
                        Dim k As Decimal = 0
                        Dim brid As Boolean = False
                        Dim a, b, c As String
                        a = sKey(0)
                        b = sKey(1)
                        c = sKey(2)
                        ' brid is set when any two digits repeat, which leaves only three distinct
                        ' orderings instead of six.
                        If a = b Or a = c Or b = c Then brid = True
                        Dim List_S3top As New ArrayList
                        If brid = True Then
                            numset = ""
                            ' numset is rearranged into the form single digit, then the repeated
                            ' digit twice. For example, "121" matches a = c and gives b & a & a =
                            ' "211". "111" gives "111".
                            If a = b Then
                                numset = (c & a & a)
                            ElseIf a = c Then
                                numset = (b & a & a)
                            ElseIf b = c Then
                                numset = (a & b & b)
                            End If
                            ' These three swaps of "211" produce "211", "121" and "112", which are
                            ' all orderings of a number with one repeated digit.
                            List_S3top.Add(numset(0) & numset(1) & numset(2))
                            List_S3top.Add(numset(1) & numset(0) & numset(2))
                            List_S3top.Add(numset(2) & numset(1) & numset(0))
                        Else
                            List_S3top.Add(a & b & c)
                            List_S3top.Add(a & c & b)
                            List_S3top.Add(b & a & c)
                            List_S3top.Add(b & c & a)
                            List_S3top.Add(c & a & b)
                            List_S3top.Add(c & b & a)
                        End If
                        For s3 As Integer = 0 To List_S3top.Count - 1
                            ' The entered number is skipped. "121" therefore credits per to "211"
                            ' and "112" only, and "111" credits nothing because all three entries
                            ' equal sKey.
                            If List_S3top(s3) = sKey Then Continue For
                            L3up.Items(CInt(List_S3top(s3))).SubItems(1).Text = CDec(L3up.Items(CInt(List_S3top(s3))).SubItems(1).Text) + _per
                        Next
                    End If
                ElseIf .Tables("tb" & ChkMeSet.chk).Rows(i)("cst").ToString = "ระบบ 1.3" Then
                    Dim lts As New ArrayList
                    Dim numLen As Integer = 0
                    ' A value whose length cannot be read leaves numLen at 0. No branch below
                    ' handles 0, so lts stays empty and the row adds nothing.
                    Try
                        numLen = .Tables("tb" & ChkMeSet.chk).Rows(i)("lnumber").ToString.Length
                    Catch ex As Exception
                    End Try
                    If numLen = 1 Then
                        Dim values As String
                        values = .Tables("tb" & ChkMeSet.chk).Rows(i)("lnumber")
                        Dim ck As Boolean
                        ' A single digit selects every n from 0 to 999 whose unpadded text
                        ' contains that digit. For example, "7" matches 7, 17, 70 and 707.
                        For n = 0 To 999
                            If Format(n, "").ToString.IndexOf(values) <> -1 Then
                                ck = False
                                For c As Integer = 0 To lts.Count - 1
                                    If lts(c) = Format(n, "").ToString Then ck = True : Exit For
                                Next
                                If ck = False Then lts.Add(Format(n, "").ToString)
                            End If
                        Next
                    ElseIf numLen = 2 Then
                        Dim values As String
                        values = .Tables("tb" & ChkMeSet.chk).Rows(i)("lnumber")
                        Dim ck As Boolean
                        ' A doubled pair such as "55" gives "n55", "5n5" and "55n". The ck scans
                        ' drop repeats, so "555" is listed once.
                        If values(0) = values(1) Then
                            For n = 0 To 9
                                lts.Add(n & values)
                            Next
                            For n = 0 To 9
                                ck = False
                                For c As Integer = 0 To lts.Count - 1
                                    If lts(c) = values(0) & n & values(1) Then ck = True
                                Next
                                If ck = False Then lts.Add(values(0) & n & values(1))
                            Next
                            For n = 0 To 9
                                ck = False
                                For c As Integer = 0 To lts.Count - 1
                                    If lts(c) = values & n Then ck = True
                                Next
                                If ck = False Then lts.Add(values & n)
                            Next
                        Else
                            ' A mixed pair such as "12" places a new digit before, between and
                            ' after the pair. The same is then done for the reversed pair "21", so
                            ' both orders are covered.
                            For n = 0 To 9
                                lts.Add(n & values)
                            Next
                            For n = 0 To 9
                                ck = False
                                For c As Integer = 0 To lts.Count - 1
                                    ' values(0) & n & values(1) joins Char, Integer and Char as
                                    ' text, so "12" with n = 3 gives "132". The scan stops "112"
                                    ' from being added twice, once from "n12" and once from "1n2".
                                    If lts(c) = values(0) & n & values(1) Then ck = True
                                Next
                                If ck = False Then lts.Add(values(0) & n & values(1))
                            Next
                            For n = 0 To 9
                                ck = False
                                For c As Integer = 0 To lts.Count - 1
                                    If lts(c) = values & n Then ck = True
                                Next
                                If ck = False Then lts.Add(values & n)
                            Next
                            values = values(1) & values(0)
                            For n = 0 To 9
                                ck = False
                                For c As Integer = 0 To lts.Count - 1
                                    If lts(c) = n & values Then ck = True
                                Next
                                If ck = False Then lts.Add(n & values)
                            Next
                            For n = 0 To 9
                                ck = False
                                For c As Integer = 0 To lts.Count - 1
                                    If lts(c) = values(0) & n & values(1) Then ck = True
                                Next
                                If ck = False Then lts.Add(values(0) & n & values(1))
                            Next
                            For n = 0 To 9
                                ck = False
                                For c As Integer = 0 To lts.Count - 1
                                    If lts(c) = values & n Then ck = True
                                Next
                                If ck = False Then lts.Add(values & n)
                            Next
                        End If
                    ElseIf numLen = 3 Then
                        Dim values As String
                        Dim num As String
                        values = .Tables("tb" & ChkMeSet.chk).Rows(i)("lnumber")
                        Dim ck As Boolean
                        ' The six cases list every ordering of the three positions. Deduplication
                        ' leaves six entries for "123", three for "112" and one for "111".
                        For n = 1 To 6
                            num = ""
                            Select Case n
                                Case 1
                                    num = values
                                Case 2
                                    num = values(0) & values(2) & values(1)
                                Case 3
                                    num = values(1) & values(0) & values(2)
                                Case 4
                                    num = values(1) & values(2) & values(0)
                                Case 5
                                    num = values(2) & values(0) & values(1)
                                Case 6
                                    num = values(2) & values(1) & values(0)
                            End Select
                            ck = False
                            For c As Integer = 0 To lts.Count - 1
                                If lts(c) = num Then ck = True
                            Next
                            If ck = False Then lts.Add(num)
                        Next
                    ElseIf numLen >= 4 Then
                        Dim values As String
                        Dim num As String
                        values = .Tables("tb" & ChkMeSet.chk).Rows(i)("lnumber")

                        ' For four or more digits, n, c2 and c4 run over position indices, and the
                        ' character checks below reject any position already used. Each ordered
                        ' pick of three distinct positions becomes one number. For example, "1234"
                        ' yields 24 numbers such as "123", "132" and "421".
                        For n = 0 To values.Length - 1
                            num = ""
                            For c2 = 0 To values.Length - 1
                                num = n
                                Dim ck As Boolean = False
                                For c3 = 0 To num.Length - 1
                                    ' num holds the used positions as text. Comparing each
                                    ' character with c2.ToString detects reuse, which relies on
                                    ' each index being a single digit.
                                    If num(c3) = c2.ToString Then
                                        ck = True
                                    End If
                                Next
                                If ck = True Then
                                    Continue For
                                End If
                                For c4 = 0 To values.Length - 1
                                    Dim ck7 As Boolean = False
                                    num = n & c2
                                    For c3 = 0 To num.Length - 1
                                        If num(c3) = c4.ToString Then
                                            ck7 = True
                                        End If
                                    Next
                                    If ck7 = True Then
                                        Continue For
                                    End If

                                    num &= c4
                                    ' Each position character is turned back into an index to pick
                                    ' digits from values. With values "1234" and positions "203",
                                    ' the result is "3" & "1" & "4" = "314".
                                    num = values(num(0).ToString) & values(num(1).ToString) & values(num(2).ToString)

                                    ck = False
                                    For c As Integer = 0 To lts.Count - 1
                                        If lts(c) = num Then ck = True
                                    Next
                                    If ck = False Then lts.Add(num)
                                Next

                            Next
                        Next
                    End If
                    ' Each distinct generated number gets ked once, at the item whose index is its
                    ' integer value. Leading zeros do not change the index, so "055" lands on item
                    ' 55.
                    For p = 0 To lts.Count - 1
                        L3up.Items(CInt(lts(p))).SubItems(1).Text = CDec(L3up.Items(CInt(lts(p))).SubItems(1).Text) + sked
                    Next
                End If
            Next
            ' Sorting happens only after every row has been added, so no total is read from a
            ' reordered list during accumulation.
            Sort(L3up)
        End With
    End Sub

End Class
