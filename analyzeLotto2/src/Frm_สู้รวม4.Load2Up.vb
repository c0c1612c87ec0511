' Adds each two-character TYPE 5 bet from the LOTTO_PAY table in data_local into the second column
' of the L2up list view and shows the two-digit-top totals panel. LOAD2UP walks the table rows in
' order. Each price2 amount goes to the list item whose index equals the number the bet names, and
' a price3 amount goes to the digit-swapped number. Entries with a "u" or "*" in them spread the
' price2 amount over a set of numbers. The fields data_local, L2up and PanelEx1 are shared with
' other parts of this form, and Sort is called on L2up only once every row has been added.
Partial Class Frm_สู้รวม4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Only adds to the second column of L2up and never resets it, so totals build on whatever
    ''' values the column holds when this runs. Every item it touches must hold text that CDec can
    ''' read as a number.
    ''' </summary>
    Public Sub LOAD2UP()
        PanelEx1.Text = "2 ตัวบน"
        With data_local
            Dim du As Integer
            ' n is the last row index. An empty table gives -1, so the loop is skipped and the
            ' list is only sorted.
            Dim n As Integer = .Tables("LOTTO_PAY").Rows.Count - 1
            For du = 0 To n
                Dim s As String = .Tables("LOTTO_PAY").Rows(du)("NUM")
                Dim s2 As String = ""
                ' Both amounts start at 0, so an empty cell adds nothing to a total.
                Dim priceFire As Decimal = 0
                Dim price As Decimal = 0
                ' The ToString <> "" test also passes over DBNull cells, since DBNull converts to
                ' an empty string. The price2 column feeds priceFire and the price3 column feeds
                ' price.
                If .Tables("LOTTO_PAY").Rows(du)("price2").ToString <> "" Then priceFire = .Tables("LOTTO_PAY").Rows(du)("price2")
                If .Tables("LOTTO_PAY").Rows(du)("price3").ToString <> "" Then price = .Tables("LOTTO_PAY").Rows(du)("price3")

                ' Only two-character entries of TYPE 5 are counted. That covers plain numbers such
                ' as "07" and pattern entries such as "u5" or "3*". Every other row is skipped.
                If .Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Length = 2 Then
                    If .Tables("LOTTO_PAY").Rows(du)("TYPE").ToString = "5" Then
                        ' When TYPEPAY is "25", only priceFire is added, to the number itself. No
                        ' swapped number is worked out, even when price3 is filled.
                        If .Tables("LOTTO_PAY").Rows(du)("TYPEPAY").ToString = "25" Then
                            ' The item index is the number read as an integer, so "07" updates
                            ' item 7. Entries that are not numeric are skipped without an error.
                            If IsNumeric(s) Then L2up.Items(CInt(s)).SubItems(1).Text = CDec(L2up.Items(CInt(s)).SubItems(1).Text) + priceFire
                        Else
                            ' The swapped number is only built when price3 has a value and the
                            ' entry holds neither "u" nor "*". For example, "12" gives s2 = "21".
                            ' Pattern entries leave s2 empty, so they never get a price3 amount.
                            If (.Tables("LOTTO_PAY").Rows(du)("price3").ToString <> "" And .Tables("LOTTO_PAY").Rows(du)("NUM").ToString.IndexOf("u") = -1 And .Tables("LOTTO_PAY").Rows(du)("NUM").ToString.IndexOf("*") = -1) Then s2 = .Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1) & .Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0)

                            If .Tables("LOTTO_PAY").Rows(du)("NUM").ToString = "H" Then
                                Dim L2U1 As New System.Collections.ArrayList
                                With L2U1
                                    .Add("0" & ".")
                                    .Add("1" & ".")
                                    .Add("2" & ".")
                                    .Add("3" & ".")
                                    .Add("4" & ".")
                                    .Add("5" & ".")
                                    .Add("6" & ".")
                                    .Add("7" & ".")
                                    .Add("8" & ".")
                                    .Add("9" & ".")
                                End With

                                For k = 0 To L2U1.Count - 1
                                    L2up.Items(CInt(L2U1(k))).SubItems(1).Text = CDec(L2up.Items(CInt(L2U1(k))).SubItems(1).Text) + priceFire
                                Next
                            ' A leading "u" keeps the second character and puts each digit 0 to 9
                            ' in front of it. So "u5" gives "05", "15" … "95", and CInt("05") is
                            ' item 5. Each of the ten items gets the full priceFire.
                            ElseIf .Tables("LOTTO_PAY").Rows(du)("NUM").ToString.IndexOf("u") = 0 Then

                                Dim L2U2 As New System.Collections.ArrayList
                                With L2U2
                                    .Add("0" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("1" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("2" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("3" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("4" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("5" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("6" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("7" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("8" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                    .Add("9" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(1))
                                End With

                                For m = 0 To L2U2.Count - 1
                                    L2up.Items(CInt(L2U2(m))).SubItems(1).Text = CDec(L2up.Items(CInt(L2U2(m))).SubItems(1).Text) + priceFire
                                Next
                            ElseIf .Tables("LOTTO_PAY").Rows(du)("NUM").ToString.IndexOf("u") = 1 Then
                                Dim L2U3 As New System.Collections.ArrayList
                                With L2U3
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "u.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "1.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "2.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "3.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "4.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "5.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "6.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "7.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "8.")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "9.")
                                End With
                                For m = 0 To L2U3.Count - 1
                                    L2up.Items(CInt(L2U3(m))).SubItems(1).Text = CDec(L2up.Items(CInt(L2U3(m))).SubItems(1).Text) + priceFire
                                Next

                            ' A "*" entry builds its list from the first character. The first
                            ' group places that character in front, and the guarded group below
                            ' places it behind.
                            ElseIf .Tables("LOTTO_PAY").Rows(du)("NUM").ToString.IndexOf("*") <> -1 Then
                                Dim L2U4 As New System.Collections.ArrayList
                                With L2U4
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "u")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "1")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "2")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "3")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "4")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "5")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "6")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "7")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "8")
                                    .Add(data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) & "9")
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "" Then .Add("u" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    ' Each guarded add is skipped when its leading digit equals
                                    ' the entry's first character. For "3*", this means "33" is
                                    ' not added again after the first group has already added it.
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "1" Then .Add("1" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "2" Then .Add("2" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "3" Then .Add("3" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "4" Then .Add("4" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "5" Then .Add("5" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "6" Then .Add("6" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "7" Then .Add("7" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "8" Then .Add("8" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                    If data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0) <> "9" Then .Add("9" & data_local.Tables("LOTTO_PAY").Rows(du)("NUM").ToString.Chars(0))
                                End With

                                ' priceFire is added once for each list entry, so every number in
                                ' the list gets the whole amount, not a share of it.
                                For m1 = 0 To L2U4.Count - 1
                                    L2up.Items(CInt(L2U4(m1))).SubItems(1).Text = CDec(L2up.Items(CInt(L2U4(m1))).SubItems(1).Text) + priceFire
                                Next
                            Else
                                ' A plain two-digit number with no pattern character gets
                                ' priceFire on its own item.
                                If IsNumeric(s) Then L2up.Items(CInt(s)).SubItems(1).Text = CDec(L2up.Items(CInt(s)).SubItems(1).Text) + priceFire
                            End If

                            ' The swapped number gets price (price3), while the original got
                            ' priceFire. For example, "12" with price2 10 and price3 5 adds 10 to
                            ' item 12 and 5 to item 21.
                            If s2 <> "" Then
                                If IsNumeric(s2) Then L2up.Items(CInt(s2)).SubItems(1).Text = CDec(L2up.Items(CInt(s2)).SubItems(1).Text) + price
                            End If
                        End If
                    End If
                End If

            Next

            ' Sort runs once, after every row has been added, so the item positions stay equal to
            ' their numbers for the whole loop.
            Sort(Me.L2up)
        End With
    End Sub

End Class
