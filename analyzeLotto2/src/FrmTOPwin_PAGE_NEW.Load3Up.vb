' Adds up the three-digit "top" bet totals shown in the L3up list from the rows of the Top table
' in the shared LottoModule.data_local dataset. Each row adds money to the list item whose index
' equals a three-digit number. The row's BetT value decides which numbers get it. A จต row gives
' AMT to its own number and AMT_R to the other orderings of its digits. A จร row expands NUM into
' a set of three-digit numbers, each of which gets AMT, and rows with any other BetT add nothing.
Imports System.Collections
Imports DevComponents
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPwin_PAGE_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Relies on L3up already holding an item at each index from 0 to 999 whose second column text
    ''' parses as a decimal, since each number is used directly as an item index and its text is
    ''' added to.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = "3 ตัว"
        With LottoModule.data_local
            For i As Integer = 0 To .Tables("Top").Rows.Count - 1
                Dim numA_reversed As String = .Tables("Top").Rows(i)("NUM")

                Dim NUM As String = ""
                ' Assigning Nothing to a Decimal gives 0, so a blank AMT or AMT_R leaves the
                ' amount at zero, and the later amt_R <> Nothing test means amt_R is nonzero.
                Dim amt_P As Decimal = Nothing
                Dim amt_R As Decimal = Nothing
                If .Tables("Top").Rows(i)("AMT").ToString <> "" Then amt_P = CDec(.Tables("Top").Rows(i)("AMT"))
                If .Tables("Top").Rows(i)("AMT_R").ToString <> "" Then amt_R = CDec(.Tables("Top").Rows(i)("AMT_R"))
                ' Rows whose BetT is neither จต nor จร fall into this empty branch and change no
                ' totals.
                If .Tables("Top").Rows(i)("BetT").ToString <> "จต" And .Tables("Top").Rows(i)("BetT").ToString <> "จร" Then

                ElseIf .Tables("Top").Rows(i)("BetT").ToString = "จต" Then

                    ' A จต row needs exactly three characters; any other length skips the row
                    ' before any list item is touched.
                    If .Tables("Top").Rows(i)("NUM").ToString.Length() <> 3 Then Continue For
                    If IsNumeric(.Tables("Top").Rows(i)("NUM")) Then
                        ' CInt of the three-character NUM is the item index, so "042" adds AMT to
                        ' item 42's running total text.
                        L3up.Items(CInt(numA_reversed)).SubItems(1).Text = CDec(L3up.Items(CInt(numA_reversed)).SubItems(1).Text) + amt_P
                    End If

                    ' AMT_R goes only to the other orderings of the digits, and only when AMT_R is
                    ' nonzero.
                    If IsNumeric(.Tables("Top").Rows(i)("NUM")) And amt_R <> Nothing Then

                        Dim amt_rev As Decimal = Nothing
                        Dim IsFound As Boolean = False
                        Dim str1 As String = numA_reversed(0)
                        Dim str2 As String = numA_reversed(1)
                        Dim str3 As String = numA_reversed(2)
                        ' A repeated digit means there are fewer than six distinct orderings.
                        If str1 = str2 Or str1 = str3 Or str2 = str3 Then
                            IsFound = True
                        End If

                        Dim conv_reversed_L3up As New ArrayList

                        If IsFound Then
                            Dim combn As String = ""

                            ' combn puts the lone digit first and the repeated pair after it, so
                            ' the three strings added below are exactly the distinct orderings:
                            ' for "112" combn is "211" and the list gets "211", "121" and "112";
                            ' for "111" all three are "111".
                            If str1 = str2 Then
                                combn = str3 & str1 & str1
                            ElseIf str1 = str3 Then
                                combn = str2 & str1 & str1
                            ElseIf str2 = str3 Then
                                combn = str1 & str2 & str2
                            End If
                            conv_reversed_L3up.Add(combn(0) & combn(1) & combn(2))
                            conv_reversed_L3up.Add(combn(1) & combn(0) & combn(2))
                            conv_reversed_L3up.Add(combn(2) & combn(1) & combn(0))

                        Else
                            ' All digits differ, so all six orderings are listed, the original
                            ' among them.
                            conv_reversed_L3up.Add(str1 & str2 & str3)
                            conv_reversed_L3up.Add(str1 & str3 & str2)
                            conv_reversed_L3up.Add(str2 & str1 & str3)
                            conv_reversed_L3up.Add(str2 & str3 & str1)
                            conv_reversed_L3up.Add(str3 & str1 & str2)
                            conv_reversed_L3up.Add(str3 & str2 & str1)
                        End If

                        ' Skipping the entry equal to NUM keeps AMT_R off the number that already
                        ' got AMT: for "123" the other five each get AMT_R, for "112" only "211"
                        ' and "121" do, and for "111" nothing is added.
                        For j As Integer = 0 To conv_reversed_L3up.Count - 1
                            If conv_reversed_L3up.Item(j) = numA_reversed Then
                                Continue For
                            Else
                                L3up.Items(CInt(conv_reversed_L3up.Item(j))).SubItems(1).Text = CDec(L3up.Items(CInt(conv_reversed_L3up.Item(j))).SubItems(1).Text) + amt_R
                            End If
                        Next

                    End If


                ElseIf .Tables("Top").Rows(i)("BetT").ToString = "จร" Then

                    ' numL collects the distinct three-digit numbers this row covers. AMT is added
                    ' to each one once after the length branches, and AMT_R is never used for จร
                    ' rows.
                    Dim numL As New ArrayList
                    Dim slen As Integer = 0
                    Try
                        ' slen stays 0 if reading the length fails, and 0 matches no branch below,
                        ' so numL stays empty and the row adds nothing.
                        slen = .Tables("Top").Rows(i)("NUM").ToString.Length()
                    Catch ex As Exception

                    End Try

                    ' A single character covers every number from 000 to 999 whose zero-padded
                    ' text contains it, which is 271 numbers for "5". Each k gives a different
                    ' string, so the duplicate check never finds a match here.
                    If slen = 1 Then
                        Dim numAtemp As String = .Tables("Top").Rows(i)("NUM")
                        For k As Integer = 0 To 999
                            If Format(CInt(k), "000").ToString.IndexOf(numAtemp) <> -1 Then
                                Dim chk As Boolean = False
                                For j As Integer = 0 To numL.Count - 1
                                    If numL.Item(j) = Format(CInt(k), "000").ToString Then
                                        chk = True
                                        Exit For
                                    End If
                                Next
                                If Not chk Then numL.Add(Format(CInt(k), "000").ToString)
                            End If
                        Next

                    ElseIf slen = 2 Then
                        Dim numAtemp As String = .Tables("Top").Rows(i)("NUM")

                        ' For a doubled pair such as "33", the pair is placed in each spot with a
                        ' free digit: x33, 3x3, then 33x. The duplicate checks drop the repeated
                        ' 333, leaving 28 numbers.
                        If numAtemp.Chars(0) = numAtemp.Chars(1) Then
                            For k As Integer = 0 To 9
                                numL.Add(k & numAtemp)
                            Next
                            For x As Integer = 0 To 9
                                Dim chk As Boolean = False
                                For j As Integer = 0 To numL.Count - 1
                                    If numL.Item(j) = numAtemp(0) & x & numAtemp(1) Then
                                        chk = True
                                    End If
                                Next
                                If Not chk Then numL.Add(numAtemp(0) & x & numAtemp(1))
                            Next

                            For x As Integer = 0 To 9
                                Dim chk As Boolean = False
                                For j As Integer = 0 To numL.Count - 1
                                    If numL.Item(j) = numAtemp & x Then
                                        chk = True
                                    End If
                                Next
                                If Not chk Then numL.Add(numAtemp & x)
                            Next

                        Else

                            ' For two different characters such as "12", the same three patterns
                            ' are built for "12" and then for the swapped "21", giving x12, 1x2,
                            ' 12x, x21, 2x1 and 21x with repeats dropped. The first loop needs no
                            ' check because numL is still empty.
                            For k As Integer = 0 To 9
                                numL.Add(k & numAtemp)
                            Next
                            For x As Integer = 0 To 9
                                Dim chk As Boolean = False
                                For j As Integer = 0 To numL.Count - 1
                                    If numL.Item(j) = numAtemp(0) & x & numAtemp(1) Then
                                        chk = True
                                    End If
                                Next
                                If Not chk Then numL.Add(numAtemp(0) & x & numAtemp(1))
                            Next

                            For x As Integer = 0 To 9
                                Dim chk As Boolean = False
                                For j As Integer = 0 To numL.Count - 1
                                    If numL.Item(j) = numAtemp & x Then
                                        chk = True
                                    End If
                                Next
                                If Not chk Then numL.Add(numAtemp & x)
                            Next

                            ' Swapping the two characters makes the next three loops repeat the
                            ' patterns for the reversed pair.
                            numAtemp = numAtemp.Chars(1) & numAtemp.Chars(0)
                            For k As Integer = 0 To 9
                                Dim chk As Boolean = False
                                For j As Integer = 0 To numL.Count - 1
                                    If numL.Item(j) = k & numAtemp Then
                                        chk = True
                                    End If
                                Next
                                If Not chk Then numL.Add(k & numAtemp)
                            Next

                            For k As Integer = 0 To 9
                                Dim chk As Boolean = False
                                For j As Integer = 0 To numL.Count - 1
                                    If numL.Item(j) = numAtemp(0) & k & numAtemp(1) Then
                                        chk = True
                                    End If
                                Next
                                If Not chk Then numL.Add(numAtemp(0) & k & numAtemp(1))
                            Next

                            For k As Integer = 0 To 9
                                Dim chk As Boolean = False
                                For j As Integer = 0 To numL.Count - 1
                                    If numL.Item(j) = numAtemp & k Then
                                        chk = True
                                    End If
                                Next
                                If Not chk Then numL.Add(numAtemp & k)
                            Next

                        End If

                    ElseIf slen = 3 Then

                        Dim numAtemp As String = .Tables("Top").Rows(i)("NUM")
                        ' The six orderings of the three characters are added with duplicates
                        ' dropped, so "123" yields six numbers, "112" yields three and "111"
                        ' yields one.
                        For j As Integer = 1 To 6
                            Dim numAX As String = ""
                            If j = 1 Then
                                numAX = numAtemp
                            ElseIf j = 2 Then
                                numAX = numAtemp.Chars(0) & numAtemp.Chars(2) & numAtemp.Chars(1)
                            ElseIf j = 3 Then
                                numAX = numAtemp.Chars(1) & numAtemp.Chars(0) & numAtemp.Chars(2)
                            ElseIf j = 4 Then
                                numAX = numAtemp.Chars(1) & numAtemp.Chars(2) & numAtemp.Chars(0)
                            ElseIf j = 5 Then
                                numAX = numAtemp.Chars(2) & numAtemp.Chars(0) & numAtemp.Chars(1)
                            ElseIf j = 6 Then
                                numAX = numAtemp.Chars(2) & numAtemp.Chars(1) & numAtemp.Chars(0)
                            End If

                            Dim chk As Boolean = False
                            For x As Integer = 0 To numL.Count - 1
                                If numL.Item(x) = numAX Then
                                    chk = True
                                End If
                            Next
                            If Not chk Then numL.Add(numAX)

                        Next


                    ElseIf slen >= 4 Then
                        Dim numAtemp As String = .Tables("Top").Rows(i)("NUM")


                        ' For four or more characters, s1, s2 and s4 run over positions in NUM,
                        ' and every ordered choice of three different positions builds a number
                        ' from the characters found there. For "1234" that gives 24 numbers, such
                        ' as "123", "132" and "421", with repeated results dropped when NUM has
                        ' repeated characters.
                        For s1 As Integer = 0 To (numAtemp.Length - 1)

                            Dim fNum As String = ""
                            For s2 As Integer = 0 To (numAtemp.Length - 1)
                                ' fNum holds the chosen positions as digit text so the scan can
                                ' tell whether s2 is already taken; s4 is checked the same way
                                ' against s1 and s2.
                                fNum = s1
                                Dim is_s2_found As Boolean = False
                                For s3 As Integer = 0 To (fNum.Length - 1)
                                    If fNum.Chars(s3) = s2.ToString Then
                                        is_s2_found = True
                                    End If
                                Next
                                If is_s2_found Then Continue For
                                For s4 As Integer = 0 To (numAtemp.Length - 1)
                                    fNum = s1 & s2
                                    Dim is_s4_found As Boolean = False
                                    For s5 As Integer = 0 To (fNum.Length - 1)
                                        If fNum.Chars(s5) = s4.ToString Then
                                            is_s4_found = True
                                        End If
                                    Next
                                    If is_s4_found Then Continue For
                                    fNum &= s4
                                    ' The position digits in fNum are read back as indices into
                                    ' NUM, and fNum is then overwritten with the three characters
                                    ' found at those positions.
                                    Dim t1 As String = numAtemp.Chars(CInt(fNum.Chars(0).ToString))
                                    Dim t2 As String = numAtemp.Chars(CInt(fNum.Chars(1).ToString))

                                    fNum = t1 & t2 & numAtemp.Chars(CInt(fNum.Chars(2).ToString))
                                    Dim chk As Boolean = False
                                    For j As Integer = 0 To numL.Count - 1
                                        If numL.Item(j) = fNum Then
                                            chk = True
                                        End If
                                    Next
                                    If Not chk Then numL.Add(fNum)

                                Next
                            Next

                        Next


                    End If

                    ' Each collected number gets AMT once, using the number as the L3up item index
                    ' in the same way as the จต branch.
                    For j As Integer = 0 To numL.Count - 1
                        L3up.Items(CInt(numL.Item(j))).SubItems(1).Text = CDec(L3up.Items(CInt(numL.Item(j))).SubItems(1).Text) + amt_P
                    Next


                End If


            Next

            'sort all items name
            Sort(L3up)
        End With
    End Sub

End Class
