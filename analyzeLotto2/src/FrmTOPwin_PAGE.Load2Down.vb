' Totals two-digit amounts from the LottoData table of data_local into the L2down list, then calls
' Sort on that list. Load2Down reads each row's posU2 pattern and its No1 and No2 amounts, skips
' rows that fail the PriceType and NoType checks, and turns the pattern into one or more integer
' item positions in L2down. At each position it adds the amount to the decimal in the second
' column. Both data_local and L2down must be filled first, each number's item must sit at its own
' position, and every second-column text must parse as a decimal.
Partial Public Class FrmTOPwin_PAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub Load2Down()
        ' The panel caption is set before any row is read, so it changes even when the table holds
        ' no rows.
        PanelEx1.Text = "คู่"
        With data_local
            For I As Integer = 0 To .Tables("LottoData").Rows.Count - 1
                ' t2 is read only by the fallback branch near the end, where it must be numeric to
                ' be used as an item position.
                Dim t2 As String = .Tables("LottoData").Rows(I).Item("posU2")
                ' t3 stays empty unless the reversed-pair rule below fills it, and an empty t3
                ' means no second update for this row.
                Dim t3 As String = ""
                Dim t1 As Decimal = 0
                Dim t4 As Decimal = 0
                ' A null or empty No1 or No2 turns into an empty string here, so that amount stays
                ' 0 and adds nothing.
                If .Tables("LottoData").Rows(I).Item("No1").ToString <> "" Then t1 = .Tables("LottoData").Rows(I).Item("No1")
                If .Tables("LottoData").Rows(I).Item("No2").ToString <> "" Then t4 = .Tables("LottoData").Rows(I).Item("No2")
                ' Only rows whose posU2 is exactly two characters long are counted; all other rows
                ' skip every update.
                If .Tables("LottoData").Rows(I).Item("posU2").ToString.Length = 2 Then
                    ' A row must have one of two PriceType values to be counted.
                    If .Tables("LottoData").Rows(I).Item("PriceType").ToString <> FixString.B2GRThบคส And .Tables("LottoData").Rows(I).Item("PriceType").ToString <> FixString.WinTypeほ Then Continue For
                    ' For the WinTypeほ price type, only rows with the B2上ทบคส NoType are kept.
                    If .Tables("LottoData").Rows(I).Item("PriceType").ToString = FixString.WinTypeほ And .Tables("LottoData").Rows(I).Item("NoType").ToString <> FixString.B2上ทบคส Then Continue For
                    ' For these rows the No2 amount is moved into t1 and t4 becomes 0. The main
                    ' number therefore gets No2, and the reversed number, if t3 is set, gets
                    ' nothing.
                    If .Tables("LottoData").Rows(I).Item("PriceType").ToString = FixString.WinTypeほ And .Tables("LottoData").Rows(I).Item("NoType").ToString = FixString.B2上ทบคส Then
                        t1 = t4
                        t4 = 0
                    End If
                    ' A reversed twin is used only when No2 has a value and the pattern contains
                    ' neither ＊ nor ค. For example, posU2 "12" gives t3 "21", so item 12 gets t1
                    ' and item 21 gets t4.
                    If .Tables("LottoData").Rows(I).Item("No2").ToString <> "" And .Tables("LottoData").Rows(I).Item("posU2").ToString.IndexOf("＊") = -1 And .Tables("LottoData").Rows(I).Item("posU2").ToString.IndexOf("ค") = -1 Then
                        t3 = .Tables("LottoData").Rows(I).Item("posU2").ToString(1) & .Tables("LottoData").Rows(I).Item("posU2").ToString(0)
                    End If
                    ' A pattern equal to this constant expands to ten positions. Each one joins a
                    ' FixString.No constant with the pattern's second character.
                    If .Tables("LottoData").Rows(I).Item("posU2").ToString = FixString.B2上ULRบคล Then
                        Dim myarr As New ArrayList
                        myarr.Add(FixString.No00 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No11 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No22 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No33 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No44 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No55 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No66 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No77 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No88 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No99 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        For J As Integer = 0 To myarr.Count - 1
                            ' Each built string is converted with CInt to choose an item. That
                            ' item's second-column text is parsed as a decimal, t1 is added, and
                            ' the result is written back as text. A string that is not an integer,
                            ' or is outside the item count, throws.
                            L2down.Items(CInt(myarr.Item(J))).SubItems(1).Text = CDec(L2down.Items(CInt(myarr.Item(J))).SubItems(1).Text) + t1
                        Next
                    ' When ＊ is first, the second character is fixed and the ten constants vary
                    ' the leading part.
                    ElseIf .Tables("LottoData").Rows(I).Item("posU2").ToString.IndexOf("＊") = 0 Then
                        Dim myarr As New ArrayList
                        myarr.Add(FixString.No00 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No11 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No22 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No33 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No44 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No55 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No66 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No77 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No88 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        myarr.Add(FixString.No99 + .Tables("LottoData").Rows(I).Item("posU2").ToString(1))
                        For J As Integer = 0 To myarr.Count - 1
                            L2down.Items(CInt(myarr.Item(J))).SubItems(1).Text = CDec(L2down.Items(CInt(myarr.Item(J))).SubItems(1).Text) + t1
                        Next
                    ' When ＊ is second, the first character is fixed and the ten constants are
                    ' appended after it.
                    ElseIf .Tables("LottoData").Rows(I).Item("posU2").ToString.IndexOf("＊") = 1 Then
                        Dim myarr As New ArrayList
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No00)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No11)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No22)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No33)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No44)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No55)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No66)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No77)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No88)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No99)
                        For J As Integer = 0 To myarr.Count - 1
                            L2down.Items(CInt(myarr.Item(J))).SubItems(1).Text = CDec(L2down.Items(CInt(myarr.Item(J))).SubItems(1).Text) + t1
                        Next
                    ' When the pattern contains ค, the first character is used on both sides. It
                    ' leads ten entries here, and below it trails up to ten more.
                    ElseIf .Tables("LottoData").Rows(I).Item("posU2").ToString.IndexOf("ค") <> -1 Then
                        Dim myarr As New ArrayList
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No00)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No11)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No22)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No33)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No44)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No55)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No66)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No77)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No88)
                        myarr.Add(.Tables("LottoData").Rows(I).Item("posU2").ToString(0) + FixString.No99)

                        ' A trailing entry is left out whenever the first character equals that
                        ' constant, so the list ends with 19 or 20 entries.
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No00 Then
                            myarr.Add(FixString.No00 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No11 Then
                            myarr.Add(FixString.No11 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No22 Then
                            myarr.Add(FixString.No22 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No33 Then
                            myarr.Add(FixString.No33 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No44 Then
                            myarr.Add(FixString.No44 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No55 Then
                            myarr.Add(FixString.No55 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No66 Then
                            myarr.Add(FixString.No66 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No77 Then
                            myarr.Add(FixString.No77 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No88 Then
                            myarr.Add(FixString.No88 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        If .Tables("LottoData").Rows(I).Item("posU2").ToString(0) <> FixString.No99 Then
                            myarr.Add(FixString.No99 + .Tables("LottoData").Rows(I).Item("posU2").ToString(0))
                        End If
                        ' Each entry of the combined list is added to once. Any string that
                        ' appears twice in the list gets t1 twice.
                        For J As Integer = 0 To myarr.Count - 1
                            L2down.Items(CInt(myarr.Item(J))).SubItems(1).Text = CDec(L2down.Items(CInt(myarr.Item(J))).SubItems(1).Text) + t1
                        Next
                    Else
                        ' This is the plain two-character case. A numeric pattern such as "47"
                        ' updates item 47 directly, and a non-numeric one is skipped without
                        ' error.
                        If IsNumeric(t2) = True Then
                            L2down.Items(CInt(t2)).SubItems(1).Text = CDec(L2down.Items(CInt(t2)).SubItems(1).Text) + t1
                        End If
                    End If
                    ' The reversed number from the earlier rule gets t4. After the WinTypeほ swap,
                    ' t4 is 0, so the value stays the same.
                    If t3 <> "" Then
                        If IsNumeric(t3) Then
                            L2down.Items(CInt(t3)).SubItems(1).Text = CDec(L2down.Items(CInt(t3)).SubItems(1).Text) + t4
                        End If
                    End If
                End If
            Next
            ' Sort runs only once, after every row has been added. Every positional lookup above
            ' therefore happens before it.
            Sort(L2down)
        End With
    End Sub
End Class
