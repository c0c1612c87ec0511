' Tallies stake amounts from the D_LOCAL table of data_local into three list views, L3down, L2tod
' and L3tod, where the item at each index holds the total for the number that converts to that
' index. Each routine walks every row, filters it by the length of NUMBER_COL and the text in
' TYPE_COL and FROM_COL, and reads MONEY_TOP and MONEY_TAD as zero when blank. It then adds the
' chosen amount to SubItems(1) of the matching item and calls Sort on that list once all rows are
' done. Totals accumulate onto whatever the lists already hold, so running a routine twice adds
' twice.
Imports MySql.Data.MySqlClient
Partial Public Class FrmTOPwin_PAGE2
    Inherits DevComponents.DotNetBar.Office2007Form
    ' Column names; the routines' locals of the same letters would take them, so they are read through Me.
    Private ReadOnly MONEY_TAD As String = NameOf(MONEY_TAD)
    Private ReadOnly MONEY_TOP As String = NameOf(MONEY_TOP)

    ''' <summary>
    ''' NameOf makes each value its own identifier, so D_LOCAL is the text "D_LOCAL"; renaming one
    ''' of these fields also changes the table or column it reads.
    ''' </summary>
    Private ReadOnly D_LOCAL As String = NameOf(D_LOCAL)
    Private ReadOnly FROM_COL As String = NameOf(FROM_COL)
    Private ReadOnly KEY_2TOD As String = NameOf(KEY_2TOD)
    Private ReadOnly KEY_3DOWN As String = NameOf(KEY_3DOWN)
    Private ReadOnly NUMBER_COL As String = NameOf(NUMBER_COL)
    Private ReadOnly TYPE_COL As String = NameOf(TYPE_COL)

    ''' <summary>
    ''' Adds three-character rows to L3down. The straight MONEY_TOP goes to the number itself.
    ''' MONEY_TAD goes to the number's other orderings, or to the number itself for a "3บน เต็ง"
    ''' row.
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = KEY_3DOWN
        With data_local
            Dim row As Integer = Nothing
            ' Rows are read by index; an empty table leaves every total unchanged but the list is
            ' still sorted.
            For row = 0 To .Tables(D_LOCAL).Rows.Count - 1
                Dim lotto_top As String = .Tables(D_LOCAL).Rows(row).Item(NUMBER_COL)
                Dim name As String = ""
                Dim money_top As Decimal = Nothing
                Dim money_tad As Decimal = Nothing

                ' A blank cell leaves the Decimal at its default of zero; a non-blank value is
                ' converted implicitly, so it must read as a number.
                If .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TOP).ToString <> "" Then
                    money_top = .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TOP)
                End If
                If .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TAD).ToString <> "" Then
                    money_tad = .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TAD)
                End If
                ' Only numbers of exactly three characters pass; the empty Then branch acts as a
                ' skip, so "57" or "0057" add nothing.
                If .Tables(D_LOCAL).Rows(row).Item(NUMBER_COL).ToString.Length <> 3 Then
                Else
                    ' A row passes when TYPE_COL is "3 ตัวบน" or FROM_COL is "3บน เต็ง"; it is
                    ' skipped only when both differ.
                    If .Tables(D_LOCAL).Rows(row).Item(TYPE_COL).ToString <> "3 ตัวบน" AndAlso .Tables(D_LOCAL).Rows(row).Item(FROM_COL).ToString <> "3บน เต็ง" Then

                    Else
                        If IsNumeric(.Tables(D_LOCAL).Rows(row).Item(NUMBER_COL)) And .Tables(D_LOCAL).Rows(row).Item(FROM_COL).ToString <> "3บน เต็ง" Then
                            ' The item index is the numeric value, so "057" lands on item 57;
                            ' L3down needs items 0 to 999, and column 1 must already hold numeric
                            ' text for CDec.
                            L3down.Items(CInt(lotto_top)).SubItems(1).Text = CDec(L3down.Items(CInt(lotto_top)).SubItems(1).Text) + money_top
                        End If
                        '=======================================================================================================
                        '=====================================3บน สลับลำดับ================
                        '=======================================================================================================
                        If IsNumeric(lotto_top) And .Tables(D_LOCAL).Rows(row).Item(FROM_COL).ToString = "3บน สลับลำดับ" And money_tad <> Nothing Then
                            ' This block runs only for "3บน สลับลำดับ" rows with non-zero
                            ' MONEY_TAD, since comparing a Decimal with Nothing compares it with
                            ' zero.
                            Dim i As Integer = Nothing
                            Dim Sort_List As New ArrayList()
                            Dim char1 As String = ""
                            Dim char2 As String = ""
                            Dim char3 As String = ""
                            Dim have_same As Boolean = False

                            char1 = lotto_top.Chars(0)
                            char2 = lotto_top.Chars(1)
                            char3 = lotto_top.Chars(2)
                            If char1 = char2 Or char1 = char3 Or char2 = char3 Then
                                have_same = True
                            End If
                            ' With a repeated digit, first_sum puts the single digit first and the
                            ' pair after it, so three arrangements cover every distinct order:
                            ' "121" gives first_sum "211" and the list 211, 121, 112. When all
                            ' three digits match, every arrangement equals the number and nothing
                            ' is added.
                            If have_same = True Then
                                Dim first_sum As String = ""
                                If char1 = char2 Then
                                    first_sum = char3 & char1 & char1
                                ElseIf char1 = char3 Then
                                    first_sum = char2 & char1 & char1
                                ElseIf char2 = char3 Then
                                    first_sum = char1 & char2 & char2
                                End If
                                Sort_List.Add(first_sum.Chars(0) & first_sum.Chars(1) & first_sum.Chars(2))
                                Sort_List.Add(first_sum.Chars(1) & first_sum.Chars(0) & first_sum.Chars(2))
                                Sort_List.Add(first_sum.Chars(2) & first_sum.Chars(1) & first_sum.Chars(0))
                            Else
                                ' Distinct digits give all six orders; "123" yields 123, 132, 213,
                                ' 231, 312 and 321.
                                Sort_List.Add(char1 & char2 & char3)
                                Sort_List.Add(char1 & char3 & char2)
                                Sort_List.Add(char2 & char1 & char3)
                                Sort_List.Add(char2 & char3 & char1)
                                Sort_List.Add(char3 & char1 & char2)
                                Sort_List.Add(char3 & char2 & char1)
                            End If
                            For i = 0 To Sort_List.Count - 1
                                ' The number itself is skipped, so only the other orderings get
                                ' MONEY_TAD; for "123" with 10, items 132, 213, 231, 312 and 321
                                ' each gain 10.
                                If Sort_List(i) <> lotto_top Then
                                    L3down.Items(CInt(Sort_List(i))).SubItems(1).Text = CDec(L3down.Items(CInt(Sort_List(i))).SubItems(1).Text) + money_tad
                                End If
                            Next
                        End If
                        '=======================================================================================================

                        If IsNumeric(lotto_top) And .Tables(D_LOCAL).Rows(row).Item(FROM_COL).ToString = "3บน เต็ง" And money_tad <> Nothing Then
                            ' A "3บน เต็ง" row puts MONEY_TAD on the number itself, and never
                            ' MONEY_TOP, because the straight addition above excludes this
                            ' FROM_COL value.
                            L3down.Items(CInt(lotto_top)).SubItems(1).Text = CDec(L3down.Items(CInt(lotto_top)).SubItems(1).Text) + money_tad
                        End If
                    End If
                End If
            Next
        End With
        ' Sorting happens only after every row has been added.
        Sort(L3down)
    End Sub

    ''' <summary>
    ''' Totals MONEY_TOP of two-character "ตู้ 3" rows into L2tod. The index comes from the
    ''' SortString result of the number, so numbers that SortString maps to the same text share one
    ''' item.
    ''' </summary>
    Sub Load2Tod()
        PanelEx1.Text = KEY_2TOD
        With data_local
            Dim row As Integer = Nothing
            For row = 0 To .Tables(D_LOCAL).Rows.Count - 1
                Dim lotto_top As String = .Tables(D_LOCAL).Rows(row).Item(NUMBER_COL)
                Dim name As String = ""
                Dim money_top As Decimal = Nothing
                Dim money_tad As Decimal = Nothing

                If .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TOP).ToString <> "" Then
                    money_top = .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TOP)
                End If
                If .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TAD).ToString <> "" Then
                    money_tad = .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TAD)
                End If

                ' Only numbers of exactly two characters pass; any other length is skipped by the
                ' empty branch.
                If .Tables(D_LOCAL).Rows(row).Item(NUMBER_COL).ToString.Length <> 2 Then
                Else
                    If .Tables(D_LOCAL).Rows(row).Item(TYPE_COL).ToString <> "ตู้ 3" Then

                    Else
                        If IsNumeric(lotto_top) Then
                            lotto_top = SortString(lotto_top)
                            ' CInt of the SortString result picks the item, so L2tod must already
                            ' have an item at every index that result can produce.
                            L2tod.Items(CInt(lotto_top)).SubItems(1).Text = CDec(L2tod.Items(CInt(lotto_top)).SubItems(1).Text) + money_top
                        End If
                    End If
                End If

            Next
        End With
        Sort(L2tod)
    End Sub

    ''' <summary>
    ''' Totals "ตู้ 3" and "3 ตัวลอย" rows into L3tod. Three-character numbers go to the item for
    ''' their SortString result. Longer "ตู้ 3" numbers split MONEY_TOP among their distinct
    ''' three-digit combinations.
    ''' </summary>
    Sub Load3Tod()
        PanelEx1.Text = KEY_2TOD
        With data_local
            Dim row As Integer = Nothing
            For row = 0 To .Tables(D_LOCAL).Rows.Count - 1
                Dim lotto_top As String = .Tables(D_LOCAL).Rows(row).Item(NUMBER_COL)
                Dim name As String = ""
                Dim money_top As Decimal = Nothing
                Dim money_tad As Decimal = Nothing

                If .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TOP).ToString <> "" Then
                    money_top = .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TOP)
                End If
                If .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TAD).ToString <> "" Then
                    money_tad = .Tables(D_LOCAL).Rows(row).Item(Me.MONEY_TAD)
                End If
                ' Numbers shorter than three characters are skipped; unlike the other routines,
                ' longer numbers go on to the combination branch.
                If .Tables(D_LOCAL).Rows(row).Item(NUMBER_COL).ToString.Length < 3 Then

                Else
                    If .Tables(D_LOCAL).Rows(row).Item(TYPE_COL).ToString <> "ตู้ 3" And .Tables(D_LOCAL).Rows(row).Item(TYPE_COL).ToString <> "3 ตัวลอย" Then
                    Else
                        If .Tables(D_LOCAL).Rows(row).Item(NUMBER_COL).ToString.Length = 3 Then
                            ' A three-character "3 ตัวลอย" row adds MONEY_TAD only when FROM_COL
                            ' is "ตัวเลข"; with any other FROM_COL it adds nothing. A "ตู้ 3" row
                            ' adds MONEY_TOP.
                            If .Tables(D_LOCAL).Rows(row).Item(TYPE_COL).ToString = "3 ตัวลอย" And .Tables(D_LOCAL).Rows(row).Item(FROM_COL).ToString = "ตัวเลข" Then
                                If IsNumeric(lotto_top) Then
                                    lotto_top = SortString(lotto_top)
                                    L3tod.Items(CInt(lotto_top)).SubItems(1).Text = CDec(L3tod.Items(CInt(lotto_top)).SubItems(1).Text) + money_tad
                                End If
                            Else
                                If .Tables(D_LOCAL).Rows(row).Item(TYPE_COL).ToString = "ตู้ 3" Then
                                    If IsNumeric(lotto_top) Then
                                        lotto_top = SortString(lotto_top)
                                        L3tod.Items(CInt(lotto_top)).SubItems(1).Text = CDec(L3tod.Items(CInt(lotto_top)).SubItems(1).Text) + money_top
                                    End If
                                End If
                            End If
                        Else
                            If IsNumeric(lotto_top) Then
                                '====================================สลับประตู==================
                                Dim lottolist As New ArrayList
                                Dim intnum As String = lotto_top
                                ' a, b and c run over digit positions. check holds the positions
                                ' already chosen as concatenated text, and a candidate found in it
                                ' is skipped, so each triple uses three different positions.
                                For a = 0 To intnum.Length - 1
                                    Dim check As String = ""
                                    For b = 0 To intnum.Length - 1
                                        check = a & ""
                                        Dim have_used As Boolean = False
                                        For i = 0 To check.Length - 1
                                            If check(i) = b.ToString Then
                                                have_used = True
                                            End If
                                        Next
                                        If have_used Then
                                        Else
                                            For c = 0 To intnum.Length - 1
                                                check = a & b
                                                Dim have_used2 As Boolean = False
                                                For j = 0 To check.Length - 1
                                                    If check(j) = c.ToString Then
                                                        have_used2 = True
                                                    End If
                                                Next
                                                If have_used2 Then
                                                Else
                                                    check &= c
                                                    ' The chosen positions are read back one character
                                                    ' each and replaced by the digits at those
                                                    ' positions; positions 0, 2 and 3 of "1234" give
                                                    ' "134".
                                                    check = intnum.Chars(CInt(check(0).ToString)) & intnum.Chars(CInt(check(1).ToString)) & intnum.Chars(CInt(check(2).ToString))
                                                    Dim chk As String() = {check(0), check(1), check(2)}
                                                    ' Sorting the three digits turns every ordering of
                                                    ' the same digits into one key, so "341" and "143"
                                                    ' both become "134".
                                                    Array.Sort(chk)
                                                    check = ""
                                                    For Each item As String In chk
                                                        check = check & item
                                                    Next
                                                    ' Keys already in lottolist are not added again.
                                                    ' "1234" ends with 123, 124, 134 and 234, and "1123"
                                                    ' ends with 112, 113 and 123.
                                                    Dim have_If_in_list As Boolean = False
                                                    For x As Integer = 0 To lottolist.Count - 1
                                                        If lottolist(x) = check Then
                                                            have_If_in_list = True
                                                        End If
                                                    Next
                                                    If have_If_in_list = False Then
                                                        lottolist.Add(check)
                                                    End If
                                                End If
                                            Next
                                        End If
                                    Next
                                Next
                                For n = 0 To lottolist.Count - 1
                                    Dim words As String = lottolist(n)
                                    ' MONEY_TOP is divided evenly over the keys and rounded by
                                    ' CInt: 100 over four keys adds 25 to each, while 100 over
                                    ' three adds 33, so the parts may not sum to the stake.
                                    L3tod.Items(CInt(words)).SubItems(1).Text = CDec(L3tod.Items(CInt(words)).SubItems(1).Text) + CInt(money_top / lottolist.Count)
                                Next
                            End If

                        End If
                    End If
                End If

            Next

        End With
        ' Sorting happens only after every row has been added.
        Sort(L3tod)
    End Sub
End Class
