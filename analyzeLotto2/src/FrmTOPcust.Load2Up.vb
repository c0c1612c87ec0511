' Adds up the two-digit "L2UP" bets from the Lotto_result_TH table of LottoModule.data_local into
' the L2up list. The method reads each row's Number, top2 and TOP3 values and expands pattern
' entries into the two-digit numbers they cover. It then adds the amounts to sub-item 1 of the
' matching items, which are found by position. Because item index must equal the number, items 0
' to 99 have to be in numeric order while the loop runs, and Sort is called only after every row
' has been added.
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.SuperGrid

Partial Public Class FrmTOPcust
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Totals are kept as text: each addition parses the current SubItems(1).Text with CDec and
    ''' writes the sum back, so every sub-item must already hold a decimal string such as "0". A row
    ''' whose Number isn't numeric after expansion is skipped silently.
    ''' </summary>
    Sub LOAD2UP()

        PanelEx1.Text = "Listing ....."
        With LottoModule.data_local
            ' Each row is handled on its own, and rows of other bet types add nothing. A number
            ' hit by several rows gets their sum; for example, two plain "38" rows with top2 10
            ' and 15 leave item 38 at its old value plus 25.
            For i As Integer = 0 To .Tables("Lotto_result_TH").Rows.Count - 1
                Dim num As String = CStr(.Tables("Lotto_result_TH").Rows(i)("Number"))
                Dim num2 As String = ""
                ' An empty or DBNull top2 or TOP3 gives an empty ToString, so the amount stays 0
                ' instead of failing the implicit Decimal conversion.
                Dim Top2 As Decimal = 0
                Dim Top3 As Decimal = 0
                If .Tables("Lotto_result_TH").Rows(i)("top2").ToString <> "" Then
                    Top2 = .Tables("Lotto_result_TH").Rows(i)("top2")

                End If
                If .Tables("Lotto_result_TH").Rows(i)("TOP3").ToString <> "" Then
                    Top3 = .Tables("Lotto_result_TH").Rows(i)("TOP3")

                End If

                ' Any Number that isn't exactly two characters long is ignored entirely. This
                ' keeps the ToString(0) and ToString(1) indexing below in range, and the
                ' two-letter "L2" still passes.
                If .Tables("Lotto_result_TH").Rows(i)("Number").ToString.Length <> 2 Then

                ElseIf .Tables("Lotto_result_TH").Rows(i)("BET_TYPE").ToString = "L2UP" Then
                    ' Rows matching this column value bypass all pattern expansion and the
                    ' reversed TOP3 credit: only a numeric Number gets its top2 added, directly.
                    If .Tables("Lotto_result_TH").Rows(i)("UNKNOWN_COLUMN").ToString = "UNKNOWN_VALUE" Then
                        If IsNumeric(num) Then
                            L2up.Items(CInt(num)).SubItems(1).Text = CDec(L2up.Items(CInt(num)).SubItems(1).Text) + Top2
                        End If
                    Else
                        ' The reversed number is formed only when TOP3 is non-empty and Number has
                        ' neither "*" nor "-". For "L2" it becomes "2L", which fails IsNumeric
                        ' further down and adds nothing.
                        If (.Tables("Lotto_result_TH").Rows(i)("TOP3").ToString <> "") And (.Tables("Lotto_result_TH").Rows(i)("Number").ToString.IndexOf("*") = -1) And (.Tables("Lotto_result_TH").Rows(i)("Number").ToString.IndexOf("-") = -1) Then
                            ' Swaps the two characters, so "38" gives "83" and the TOP3 amount is
                            ' credited to 83. For a double such as "33" the swap gives "33" again,
                            ' so item 33 receives both top2 and TOP3.
                            num2 = .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1) & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0)
                        End If

                        ' "L2" stands for every double number: top2 is added once to each of the
                        ' ten items 00, 11 and so on through 99.
                        If .Tables("Lotto_result_TH").Rows(i)("Number").ToString = "L2" Then
                            Dim L2s As New ArrayList
                            L2s.Add("00")
                            L2s.Add("11")
                            L2s.Add("22")
                            L2s.Add("33")
                            L2s.Add("44")
                            L2s.Add("55")
                            L2s.Add("66")
                            L2s.Add("77")
                            L2s.Add("88")
                            L2s.Add("99")
                            For l2u As Integer = 0 To L2s.Count - 1
                                L2up.Items(CInt(L2s(l2u))).SubItems(1).Text = CDec(L2up.Items(CInt(L2s(l2u))).SubItems(1).Text) + Top2
                            Next

                        ' A leading "*" fixes the second digit. For example, "*7" adds top2 to 07,
                        ' 17 and so on through 97, ten items in all.
                        ElseIf .Tables("Lotto_result_TH").Rows(i)("Number").ToString.IndexOf("*") = 0 Then
                            Dim L2s As New ArrayList
                            L2s.Add("0" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("1" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("2" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("3" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("4" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("5" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("6" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("7" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("8" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            L2s.Add("9" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(1))
                            For l2u As Integer = 0 To L2s.Count - 1
                                L2up.Items(CInt(L2s(l2u))).SubItems(1).Text = CDec(L2up.Items(CInt(L2s(l2u))).SubItems(1).Text) + Top2
                            Next

                        ' A "*" in second place fixes the first digit. For example, "4*" adds top2
                        ' to 40 through 49.
                        ElseIf .Tables("Lotto_result_TH").Rows(i)("Number").ToString.IndexOf("*") = 1 Then
                            Dim L2s As New ArrayList
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "0")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "1")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "2")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "3")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "4")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "5")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "6")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "7")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "8")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "9")
                            For l2u As Integer = 0 To L2s.Count - 1
                                L2up.Items(CInt(L2s(l2u))).SubItems(1).Text = CDec(L2up.Items(CInt(L2s(l2u))).SubItems(1).Text) + Top2
                            Next

                        ' A "-" means the first character may sit in either position. The first
                        ' ten entries cover that digit as the tens digit, then the checks below
                        ' add it as the units digit, skipping the double already listed. For "5-"
                        ' that is 50–59 plus 05, 15, 25, 35, 45, 65, 75, 85 and 95: nineteen
                        ' items, with 55 counted once.
                        ElseIf .Tables("Lotto_result_TH").Rows(i)("Number").ToString.IndexOf("-") <> -1 Then
                            Dim L2s As New ArrayList
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "0")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "1")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "2")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "3")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "4")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "5")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "6")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "7")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "8")
                            L2s.Add(.Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) & "9")

                            ' Each check leaves out the double, for example 55 when the digit is
                            ' 5, so no number gets top2 twice from one row.
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "0" Then
                                L2s.Add("0" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "1" Then
                                L2s.Add("1" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "2" Then
                                L2s.Add("2" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "3" Then
                                L2s.Add("3" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "4" Then
                                L2s.Add("4" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "5" Then
                                L2s.Add("5" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "6" Then
                                L2s.Add("6" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "7" Then
                                L2s.Add("7" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "8" Then
                                L2s.Add("8" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If
                            If .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0) <> "9" Then
                                L2s.Add("9" & .Tables("Lotto_result_TH").Rows(i)("Number").ToString(0))

                            End If


                            For l2u As Integer = 0 To L2s.Count - 1
                                L2up.Items(CInt(L2s(l2u))).SubItems(1).Text = CDec(L2up.Items(CInt(L2s(l2u))).SubItems(1).Text) + Top2
                            Next

                        Else
                            ' A plain two-digit number is credited top2 at its own index.
                            ' Non-numeric text that matched none of the patterns above adds
                            ' nothing.
                            If IsNumeric(num) Then
                                L2up.Items(CInt(num)).SubItems(1).Text = CDec(L2up.Items(CInt(num)).SubItems(1).Text) + Top2
                            End If
                        End If
                    End If

                    ' Runs after whichever branch handled the row. It adds TOP3, not top2, to the
                    ' reversed number, and only when that reversal was formed above.
                    If num2 <> "" Then
                        If IsNumeric(num2) Then
                            L2up.Items(CInt(num2)).SubItems(1).Text = CDec(L2up.Items(CInt(num2)).SubItems(1).Text) + Top3
                        End If

                    End If

                End If

            Next

            ' Sort is called only after all rows have been added, because every addition above
            ' finds its item by position.
            Sort(L2up)

        End With

    End Sub

End Class
