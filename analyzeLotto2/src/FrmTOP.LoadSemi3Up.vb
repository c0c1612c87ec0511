' Adds money amounts from the rows of data_local.Tables(1) into L3up, a list in which item n
' stands for the three-digit number n, and then sorts that list. A 2up row with a three-character
' number adds moneyup to that number. For DisplayLotto rounds it also adds moneyunder to the other
' digit orderings of that number. A 2down row expands its number into a set of three-digit strings
' and adds moneyup to each one. Running totals are kept as the text of subitem 1 of each L3up
' item, read with CDec and written back, and every number is found by using its value as the item
' index.
Imports DevComponents.DotNetBar

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

#Region " Code Arae "

    ''' <summary>
    ''' รายละเอียด
    ''' </summary>
    ''' <remarks>เพิ่ม Function ใหม่ * LOAD_SEMI_3UP *  สำหรับวิเคราะห์ หาสามตัวบนกลับ </remarks>

    Public Sub LOAD_SEMI_3UP()
        ' MyStr is the row's number as text. CInt turns it into the L3up item index, and its
        ' characters give the digits N1 to N3.
        Dim i As Integer, MyStr As String
        Dim numB As String = ""
        Dim N1 As String, N2 As String, N3 As String
        ' Both amounts are Decimal, so the values read with CDec are added to the running totals
        ' without rounding.
        Dim Numb_top As Decimal = 0, Numb_tod As Decimal = 0

        ' Sets the panel caption. Nothing later in this method reads it back.
        With PanelEx1
            .Text = "ช่วยทำ 90% ถูก"
        End With

        With data_local
            'วิ่ง loop เช็็ค เลขที่ออกมาในแต่ละงวด
            For i = 0 To .Tables(1).Rows.Count - 1

                ' The number is kept as a string, so leading zeros such as in 012 count toward its
                ' length and digit positions in the checks below.
                MyStr = .Tables(1).Rows(i).Item("number")
                numB = ""

                ' Both amounts are reset for each row, so an empty money cell counts as zero
                ' instead of keeping the previous row's amount.
                Numb_top = 0 : Numb_tod = 0
                '-- เงิน บน ล่าง
                If Not .Tables(1).Rows(i).Item("moneyup").ToString = "" Then Numb_top = CDec(.Tables(1).Rows(i).Item("moneyup"))
                If Not .Tables(1).Rows(i).Item("moneyunder").ToString = "" Then Numb_tod = CDec(.Tables(1).Rows(i).Item("moneyunder"))

                ' A row whose types is neither 2up nor 2down falls into the empty first part of
                ' this If and adds nothing.
                If Not .Tables(1).Rows(i).Item("types").ToString = "2up" And Not .Tables(1).Rows(i).Item("types").ToString = "2down" Then

                Else

                    '######################  เช็ค -- หาสามตัวบน จาก สองตัวบน ################################################## 
                    If .Tables(1).Rows(i).Item("types").ToString = "2up" Then

                        ' A 2up number must be exactly three characters long. Any other length
                        ' skips to the next row, and neither money column is used.
                        If Not .Tables(1).Rows(i).Item("number").ToString.Length = 3 Then : Continue For : End If

                        ' The number itself gets moneyup added to its total. Non-numeric text
                        ' skips only this step.
                        If IsNumeric(.Tables(1).Rows(i).Item("number")) Then
                            ' เอาเลข บน 
                            L3up.Items(CInt(MyStr)).SubItems(1).Text = CDec(L3up.Items(CInt(MyStr)).SubItems(1).Text) + Numb_top
                        End If


                        '-- เอาเลข ล่าง ไปเฉลี่ยร่วมทั้งหมดที่มี เลขนี้อยู่
                        '-- สำหรับ สามตัวบน 
                        If .Tables(1).Rows(i).Item("round").ToString = "DisplayLotto" And Numb_tod <> 0 Then
                            ' moneyunder is spread over the other orderings of the same three
                            ' digits. This happens only for DisplayLotto rows whose amount is
                            ' non-zero.
                            Dim top As Decimal = 0
                            Dim sw As Boolean = False

                            ' MyStr always has three characters here because of the length check
                            ' above.
                            N1 = MyStr(0)
                            N2 = MyStr(1)
                            N3 = MyStr(2)

                            ' sw is True when at least two digits match, which means fewer than
                            ' six distinct orderings exist.
                            If N1 = N2 Or N1 = N3 Or N2 = N3 Then
                                sw = True
                            End If

                            Dim AL As New ArrayList

                            If sw Then
                                Dim MyNUM As String = ""
                                ' With a pair of equal digits, MyNUM is rebuilt as the single
                                ' digit followed by the pair, so that the three swaps below give
                                ' the three distinct orderings.
                                If N1 = N2 Then

                                    MyNUM = N3 & N1 & N1
                                Else
                                    If N1 = N3 Then

                                        MyNUM = N2 & N1 & N1
                                    Else


                                        If N2 = N3 Then

                                            MyNUM = N1 & N2 & N2
                                        End If

                                    End If
                                End If
                                ' Example: for 112, N1 = N2, so MyNUM = 211 and AL gets 211, 121
                                ' and 112. For 111, all three entries are 111.
                                AL.Add(MyNUM(0) & MyNUM(1) & MyNUM(2))
                                AL.Add(MyNUM(1) & MyNUM(0) & MyNUM(2))
                                AL.Add(MyNUM(2) & MyNUM(1) & MyNUM(0))
                            Else
                                ' Three different digits give all six orderings. For example, 123
                                ' gives 123, 132, 213, 231, 312 and 321.
                                AL.Add(N1 & N2 & N3)
                                AL.Add(N1 & N3 & N2)

                                AL.Add(N2 & N1 & N3)
                                AL.Add(N2 & N3 & N1)

                                AL.Add(N3 & N1 & N2)
                                AL.Add(N3 & N2 & N1)

                            End If


                            ' The original order is skipped, so moneyunder goes only to the other
                            ' orderings. That is 5 numbers for three different digits, 2 for a
                            ' pair such as 112, and none for 111, because every entry there equals
                            ' MyStr.
                            For j As Integer = 0 To AL.Count - 1
                                If AL(j) = MyStr Then

                                Else
                                    ' Each ordering is used as an item index in the same way as
                                    ' MyStr. The current text of subitem 1 must therefore be
                                    ' numeric for CDec to read it.
                                    L3up.Items(CInt(AL(j))).SubItems(1).Text = CDec(L3up.Items(CInt(AL(j))).SubItems(1).Text) + Numb_tod
                                End If
                            Next


                        End If

                    Else


                        '############################### กรณี สองตัว  = สามตัวบน ####################
                        If .Tables(1).Rows(i).Item("types").ToString = "2down" Then

                            ' For 2down rows, AL collects each three-digit string the number can
                            ' appear in, without repeats. Every string in AL gets moneyup added
                            ' after the branches.
                            Dim AL As New ArrayList
                            Dim L_len As Integer = 0

                            ' If reading the length throws, L_len stays 0. A length of 0 matches
                            ' none of the branches below, so AL stays empty and nothing is added
                            ' for the row.
                            Try
                                L_len = .Tables(1).Rows(i).Item("number").ToString.Length
                            Catch ex As Exception

                            End Try

                            ' A single digit matches each number from 000 to 999 that contains it
                            ' in any position. For 5 that is 1000 - 729 = 271 strings, since 9 × 9
                            ' × 9 numbers lack the digit.
                            If L_len = 1 Then

                                Dim tmp As String = .Tables(1).Rows(i).Item("number")

                                For j As Integer = 0 To 999
                                    '-- แก้ไขบั๊ค 19/07/2555
                                    If Format(j, "000").ToString.IndexOf(tmp) = -1 Then Continue For
                                    '--
                                    Dim IsDup As Boolean = False

                                    For k As Integer = 0 To AL.Count - 1
                                        If AL(k) = Format(j, "000").ToString Then
                                            '-- Ignore This Item
                                            IsDup = True
                                            Exit For
                                        End If
                                    Next
                                    If Not IsDup Then
                                        AL.Add(Format(j, "000").ToString)
                                    End If

                                Next


                            ElseIf L_len = 2 Then

                                Dim tmp As String = .Tables(1).Rows(i).Item("number")

                                ' Two equal digits, as in 33, give three patterns: d33, 3d3 and
                                ' 33d, for d from 0 to 9. The string 333 comes up in all three,
                                ' and the checks keep it once, so AL ends with 28 strings.
                                If tmp(0) = tmp(1) Then  '-- Xx
                                    '-------1
                                    For j As Integer = 0 To 9
                                        ' The first group needs no repeat check, because AL starts
                                        ' empty and the ten strings differ from one another.
                                        AL.Add(j & tmp)
                                    Next

                                    '-------2
                                    For j As Integer = 0 To 9
                                        Dim IsDup As Boolean = False

                                        ' These checks do not leave the loop early. The outcome is
                                        ' the same, because IsDup only ever changes from False to
                                        ' True.
                                        For k As Integer = 0 To AL.Count - 1
                                            If AL(k) = tmp(0) & j & tmp(1) Then
                                                '-- Ignore This Item
                                                IsDup = True
                                            End If
                                        Next
                                        If Not IsDup Then
                                            AL.Add(tmp(0) & j & tmp(1))
                                        End If

                                    Next

                                    '-------3
                                    For j As Integer = 0 To 9
                                        Dim IsDup As Boolean = False

                                        For k As Integer = 0 To AL.Count - 1
                                            If AL(k) = tmp & j Then
                                                '-- Ignore This Item
                                                IsDup = True
                                            End If
                                        Next
                                        If Not IsDup Then
                                            AL.Add(tmp & j)
                                        End If

                                    Next

                                Else

                                    '-------1
                                    For j As Integer = 0 To 9
                                        ' Two different digits, as in 12, use the same three
                                        ' patterns for 12 and again for the swapped 21, which
                                        ' makes six groups of ten. Six strings appear in two
                                        ' groups each (112, 122, 121, 212, 221 and 211), so AL
                                        ' ends with 60 - 6 = 54 strings.
                                        AL.Add(j & tmp)
                                    Next


                                    '-------2
                                    For j As Integer = 0 To 9
                                        Dim IsDup As Boolean = False

                                        For k As Integer = 0 To AL.Count - 1
                                            If AL(k) = tmp(0) & j & tmp(1) Then
                                                '-- Ignore This Item
                                                IsDup = True
                                            End If
                                        Next
                                        If Not IsDup Then
                                            AL.Add(tmp(0) & j & tmp(1))
                                        End If

                                    Next

                                    '-------3
                                    For j As Integer = 0 To 9
                                        Dim IsDup As Boolean = False

                                        For k As Integer = 0 To AL.Count - 1
                                            If AL(k) = tmp & j Then
                                                '-- Ignore This Item
                                                IsDup = True
                                            End If
                                        Next
                                        If Not IsDup Then
                                            AL.Add(tmp & j)
                                        End If

                                    Next


                                    '-- swap
                                    tmp = tmp(1) & tmp(0)
                                    '-------1
                                    For j As Integer = 0 To 9
                                        ' From here tmp is reversed, so 12 becomes 21, and these
                                        ' loops add d21, 2d1 and 21d. Unlike the first group, d21
                                        ' needs the repeat check, because 121 is already in AL
                                        ' from 12d.
                                        Dim IsDup As Boolean = False

                                        For k As Integer = 0 To AL.Count - 1
                                            If AL(k) = j & tmp Then
                                                '-- Ignore This Item
                                                IsDup = True
                                            End If
                                        Next
                                        If Not IsDup Then
                                            AL.Add(j & tmp)
                                        End If

                                    Next

                                    '-------2
                                    For j As Integer = 0 To 9
                                        Dim IsDup As Boolean = False

                                        For k As Integer = 0 To AL.Count - 1
                                            If AL(k) = tmp(0) & j & tmp(1) Then
                                                '-- Ignore This Item
                                                IsDup = True
                                            End If
                                        Next
                                        If Not IsDup Then
                                            AL.Add(tmp(0) & j & tmp(1))
                                        End If

                                    Next

                                    '-------3
                                    For j As Integer = 0 To 9
                                        Dim IsDup As Boolean = False

                                        For k As Integer = 0 To AL.Count - 1
                                            If AL(k) = tmp & j Then
                                                '-- Ignore This Item
                                                IsDup = True
                                            End If
                                        Next
                                        If Not IsDup Then
                                            AL.Add(tmp & j)
                                        End If

                                    Next

                                End If


                            ElseIf L_len = 3 Then

                                ' Three digits give their six orderings, built case by case in the
                                ' loop below. Repeats are dropped, so 112 yields 3 strings and 111
                                ' yields 1.
                                Dim tmp As String = .Tables(1).Rows(i).Item("number")

                                'permutation
                                Dim WordMain As String
                                For k As Integer = 1 To 6
                                    WordMain = ""
                                    If k = 1 Then
                                        WordMain = tmp
                                    ElseIf k = 2 Then
                                        WordMain = tmp(0) & tmp(2) & tmp(1)
                                    ElseIf k = 3 Then
                                        WordMain = tmp(1) & tmp(0) & tmp(2)
                                    ElseIf k = 4 Then
                                        WordMain = tmp(1) & tmp(2) & tmp(0)
                                    ElseIf k = 5 Then
                                        WordMain = tmp(2) & tmp(0) & tmp(1)
                                    ElseIf k = 6 Then
                                        WordMain = tmp(2) & tmp(1) & tmp(0)
                                    End If



                                    ' IsDup is reset for each ordering, so a match found for one
                                    ' ordering does not block the next.
                                    Dim IsDup As Boolean
                                    IsDup = False

                                    For l As Integer = 0 To AL.Count - 1
                                        If AL(l) = WordMain Then
                                            '-- Ignore This Item
                                            IsDup = True
                                        End If
                                    Next
                                    If Not IsDup Then
                                        AL.Add(WordMain)
                                    End If

                                Next


                            ElseIf L_len >= 4 Then

                                ' Longer numbers give every ordered choice of three different
                                ' positions, and the characters at those positions form each
                                ' string. For example, 1234 gives 4 × 3 × 2 = 24 strings.
                                Dim tmp As String = .Tables(1).Rows(i).Item("number")

                                For j As Integer = 0 To tmp.Length - 1
                                    Dim WordMain As String = ""

                                    For k As Integer = 0 To tmp.Length - 1
                                        ' j, k and l are positions in tmp. They are kept distinct
                                        ' by writing the chosen positions as text and checking
                                        ' that the next position's digit does not already appear
                                        ' there.
                                        WordMain = j
                                        Dim IsStr As Boolean = False


                                        For l As Integer = 0 To WordMain.Length - 1
                                            If WordMain(l) = k.ToString Then
                                                IsStr = True
                                            End If
                                        Next

                                        If Not IsStr Then


                                            For l As Integer = 0 To tmp.Length - 1

                                                ' WordMain is rebuilt from j and k on each pass of
                                                ' l, because the previous pass may have replaced it
                                                ' with characters from tmp.
                                                WordMain = j & k

                                                Dim IsStr2 As Boolean = False
                                                For m As Integer = 0 To WordMain.Length - 1
                                                    If WordMain(m) = l.ToString Then
                                                        IsStr2 = True
                                                    End If
                                                Next

                                                If Not IsStr2 Then

                                                    WordMain = WordMain & l

                                                    ' WordMain now holds three position digits, such as
                                                    ' 021. Each one is turned back into a position to
                                                    ' pick a character of tmp, so 1234 with 021 gives
                                                    ' 132.
                                                    WordMain = tmp(WordMain(0).ToString) & tmp(WordMain(1).ToString) & tmp(WordMain(2).ToString)

                                                    Dim IsDup As Boolean
                                                    IsDup = False

                                                    For m As Integer = 0 To AL.Count - 1
                                                        If AL(m) = WordMain Then
                                                            '-- Ignore This Item
                                                            IsDup = True
                                                        End If
                                                    Next
                                                    ' Repeated digits in tmp can give the same string
                                                    ' from different positions. For example, 1123 gives
                                                    ' 123 from positions 0, 2, 3 and from 1, 2, 3, so
                                                    ' only the first copy is kept.
                                                    If Not IsDup Then
                                                        AL.Add(WordMain)
                                                    End If
                                                End If
                                            Next

                                        End If



                                    Next


                                Next


                            End If

                            ' Every string collected for a 2down row gets Numb_top, the moneyup
                            ' amount, added to its running total in L3up. These totals are all
                            ' added before the list is sorted at the end.
                            For j As Integer = 0 To AL.Count - 1
                                L3up.Items(CInt(AL(j))).SubItems(1).Text = CDec(L3up.Items(CInt(AL(j))).SubItems(1).Text) + Numb_top
                            Next

                        End If

                    End If

                End If

            Next

            '#####################################################################################################################



            ' # เรียงลำดับ  สุดท้าย
            Sort(L3up)

        End With


    End Sub

#End Region

End Class
