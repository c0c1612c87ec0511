' Totals income figures from the rows of one table in data_local into per-number list views.
' Three-digit numbers go into L3down and L3tod, two-digit numbers into L2tod, and single digits
' into LrunUp and LrunDown. Each loader walks every row and keeps only rows whose number has the
' right length and whose type columns hold the values it looks for. It then adds one of two income
' columns to column 1 of the list item whose index is the number's integer value. The loaders
' share data_local but write to separate lists, and each list must already hold an item with
' decimal text at every index a number can reach.
Imports System.Math
Imports analyze_Lotto2.LottoModule
Imports analyze_Lotto2.tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO

Partial Public Class FrmTOPSendServerViewAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Besides adding a row's income to its own three-digit number, this loader spreads the second
    ''' income over the other orderings of the same three digits.
    ''' </summary>
    Sub Load3Down()
        PanelEx1.Text = RKjsGMCY9(374824)
        With data_local
            Dim rowStart As Integer = 0
            For Index As Integer = rowStart To .Tables((RKjsGMCY9(2554))).Rows.Count - 1 Step 1
                Dim number3 As String = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792)))
                Dim number2 As String = ""
                Dim cIncomeDJ As Decimal = 0
                Dim cIncomeTJ As Decimal = 0
                ' An empty cell, including DBNull whose ToString is empty, leaves the income at
                ' zero; otherwise the cell value is converted implicitly to Decimal.
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800))).ToString <> "" Then cIncomeDJ = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800)))
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4828))).ToString <> "" Then cIncomeTJ = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4828)))
                ' The empty branches act as filters: rows whose number is not exactly three
                ' characters are dropped, then rows matching neither accepted type value are
                ' dropped, so the Else body runs only when at least one of them matches.
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792))).ToString.Length <> 3 Then
                ElseIf .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(311168))).ToString <> RKjsGMCY9(158684) AndAlso .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(345980))).ToString <> RKjsGMCY9(346508) Then
                Else
                    If IsNumeric(.Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792)))) And .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(345980))).ToString <> RKjsGMCY9(346508) Then
                        ' The running total lives in the list view itself: column 1 text is read
                        ' back with CDec, increased and written again, and a number such as 042
                        ' selects item 42.
                        L3down.Items(CInt(number3)).SubItems(1).Text = CDec(L3down.Items(CInt(number3)).SubItems(1).Text) + cIncomeDJ
                    End If
                    ' Only rows with this subtype value and a non-zero second income are spread
                    ' over the other orderings of their digits.
                    If IsNumeric(number3) And .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(345980))).ToString = RKjsGMCY9(346514) And cIncomeTJ <> 0 Then
                        Dim number3TT As Decimal = 0
                        Dim b3Tod As Boolean = False
                        Dim digit1 As String = number3(0)
                        Dim digit2 As String = number3(1)
                        Dim digit3 As String = number3(2)
                        If digit1 = digit2 Or digit1 = digit3 Or digit2 = digit3 Then b3Tod = True
                        '============Find 3Tods=========
                        Dim arr3TO As New ArrayList
                        ' A repeated digit gives only three distinct orderings; the odd digit is
                        ' put first and the pair after it, so for 121 (digit1 equals digit3)
                        ' todNumber is 211 and the list becomes 211, 121, 112. For 111 all three
                        ' entries are 111.
                        If b3Tod = True Then
                            Dim todNumber As String = ""
                            If digit1 = digit2 Then
                                todNumber = digit3 & digit1 & digit1
                            ElseIf digit1 = digit3 Then
                                todNumber = digit2 & digit1 & digit1
                            ElseIf digit2 = digit3 Then
                                todNumber = digit1 & digit2 & digit2
                            End If
                            arr3TO.Add(todNumber(0) & todNumber(1) & todNumber(2))
                            arr3TO.Add(todNumber(1) & todNumber(0) & todNumber(2))
                            arr3TO.Add(todNumber(2) & todNumber(1) & todNumber(0))
                        Else
                            ' Distinct digits give all six orderings; for 123 these are 123, 132,
                            ' 213, 231, 312 and 321.
                            arr3TO.Add(digit1 & digit2 & digit3)
                            arr3TO.Add(digit1 & digit3 & digit2)
                            arr3TO.Add(digit2 & digit1 & digit3)
                            arr3TO.Add(digit2 & digit3 & digit1)
                            arr3TO.Add(digit3 & digit1 & digit2)
                            arr3TO.Add(digit3 & digit2 & digit1)
                        End If

                        For im As Integer = 0 To arr3TO.Count - 1
                            ' The number itself is skipped, so 121 adds the income to 211 and 112
                            ' only, 123 adds it to the five other orderings, and 111 adds nothing.
                            If arr3TO(im) = number3 Then
                            Else
                                L3down.Items(CInt(arr3TO(im))).SubItems(1).Text = CDec(L3down.Items(CInt(arr3TO(im))).SubItems(1).Text) + cIncomeTJ
                            End If
                        Next
                    End If
                    ' Rows with the other subtype value add the second income to the number's own
                    ' item instead of its orderings.
                    If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(345980))).ToString = RKjsGMCY9(346508) And cIncomeTJ <> 0 And IsNumeric(number3) Then
                        L3down.Items(CInt(number3)).SubItems(1).Text = CDec(L3down.Items(CInt(number3)).SubItems(1).Text) + cIncomeTJ
                    End If
                End If
            Next
        End With
    End Sub

    Sub Load2Tod()
        PanelEx1.Text = RKjsGMCY9(374886)
        With data_local
            Dim rowStart As Integer = 0
            For Index As Integer = rowStart To .Tables((RKjsGMCY9(2554))).Rows.Count - 1 Step 1
                Dim number2 As String = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792)))
                Dim number3 As String = ""
                Dim cIncomeDJ As Decimal = 0
                Dim cIncomeTJ As Decimal = 0
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800))).ToString <> "" Then cIncomeDJ = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800)))
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4828))).ToString <> "" Then cIncomeTJ = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4828)))
                ' Only two-character numbers with the matching type value are counted, and only
                ' the first income is added.
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792))).ToString.Length <> 2 Then
                ElseIf .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(311168))).ToString <> RKjsGMCY9(158696) Then
                ElseIf IsNumeric(number2) Then
                    ' SortString's result, not the raw number, selects the L2tod item, so numbers
                    ' mapping to the same string share one total.
                    number2 = SortString(number2)
                    L2tod.Items(CInt(number2)).SubItems(1).Text = CDec(L2tod.Items(CInt(number2)).SubItems(1).Text) + cIncomeDJ
                End If
            Next
        End With
    End Sub

    Sub Load3Tod()
        PanelEx1.Text = RKjsGMCY9(374886)
        With data_local
            Dim rowStart As Integer = 0
            For Index As Integer = rowStart To .Tables((RKjsGMCY9(2554))).Rows.Count - 1 Step 1
                Dim number3 As String = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792)))
                Dim number2 As String = ""
                Dim cIncomeDJ As Decimal = 0
                Dim cIncomeTJ As Decimal = 0
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800))).ToString <> "" Then cIncomeDJ = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800)))
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4828))).ToString <> "" Then cIncomeTJ = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4828)))
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792))).ToString.Length <> 3 Then
                ' Rows whose type matches neither of the two accepted values are dropped here.
                ElseIf .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(311168))).ToString <> RKjsGMCY9(158696) And .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(311168))).ToString <> RKjsGMCY9(158676) Then
                ' This test comes before the next one, so a row with this type value but a
                ' different subtype value fails both tests and adds nothing. Matching rows add the
                ' second income.
                ElseIf .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(311168))).ToString = RKjsGMCY9(158676) And .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(345980))).ToString = RKjsGMCY9(345992) Then
                    If IsNumeric(number3) Then
                        number3 = SortString(number3)
                        L3tod.Items(CInt(number3)).SubItems(1).Text = CDec(L3tod.Items(CInt(number3)).SubItems(1).Text) + cIncomeTJ
                    End If
                ' Rows with the other accepted type value add the first income whatever their
                ' subtype.
                ElseIf .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(311168))).ToString = RKjsGMCY9(158696) Then
                    If IsNumeric(number3) Then
                        number3 = SortString(number3)
                        L3tod.Items(CInt(number3)).SubItems(1).Text = CDec(L3tod.Items(CInt(number3)).SubItems(1).Text) + cIncomeDJ
                    End If
                End If

            Next
        End With
    End Sub

    Sub LoadRunUp()
        PanelEx1.Text = RKjsGMCY9(374948)
        With data_local
            Dim rowStart As Integer = 0
            For Index As Integer = rowStart To .Tables((RKjsGMCY9(2554))).Rows.Count - 1 Step 1
                Dim number1 As String = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792)))
                Dim number2 As String = ""
                Dim cIncomeDJ As Decimal = 0
                Dim cIncomeTJ As Decimal = 0
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800))).ToString <> "" Then cIncomeDJ = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800)))
                ' Only single-character numbers are used, so at most items 0 to 9 of LrunUp are
                ' touched.
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792))).ToString.Length <> 1 Then
                ElseIf .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(311168))).ToString <> RKjsGMCY9(158676) Then
                ElseIf IsNumeric(number1) Then
                    LrunUp.Items(CInt(number1)).SubItems(1).Text = CDec(LrunUp.Items(CInt(number1)).SubItems(1).Text) + cIncomeDJ
                End If
            Next
        End With
    End Sub

    Sub LoadRunDown()
        PanelEx1.Text = RKjsGMCY9(375002)
        With data_local
            Dim rowStart As Integer = 0
            For Index As Integer = rowStart To .Tables((RKjsGMCY9(2554))).Rows.Count - 1 Step 1
                Dim number1 As String = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792)))
                Dim number2 As String = ""
                Dim cIncomeDJ As Decimal = 0
                Dim cIncomeTJ As Decimal = 0
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800))).ToString <> "" Then cIncomeDJ = .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4800)))
                If .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(4792))).ToString.Length <> 1 Then
                ' Works like LoadRunUp but filters on a different type value and fills LrunDown;
                ' again only the first income is added.
                ElseIf .Tables((RKjsGMCY9(2554))).Rows(Index).Item((RKjsGMCY9(311168))).ToString <> RKjsGMCY9(158684) Then
                ElseIf IsNumeric(number1) Then
                    LrunDown.Items(CInt(number1)).SubItems(1).Text = CDec(LrunDown.Items(CInt(number1)).SubItems(1).Text) + cIncomeDJ
                End If
            Next
        End With
    End Sub

End Class
