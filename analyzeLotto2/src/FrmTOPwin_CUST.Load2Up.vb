Imports MySql.Data.MySqlClient
Imports C1.Win.C1FlexGrid

Partial Public Class FrmTOPwin_CUST
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Adds each two-digit bet's amount to the matching row of L2up, adds its reversed amount to
    ''' the reversed number's row, then sorts the list.
    ''' </summary>
    Sub LOAD2UP()
        ' Sets the caption of the progress panel that the form's Load shows while the loads run.
        ' LOAD2UP is the first load called after Run, so this is the first caption seen during
        ' that stretch.
        PanelEx1.Text = "ເລກທີ່ອອກຫລາຍສຸດ ເຮັດ 2 ໂຕບົນ"
        'ເພື່ອສະແດງຂໍ້ມູນຊ້ຳ
        Dim dt As DataSet = data_local
        Dim stt As String
        ' Each row of the first table is one bet and is handled on its own. Credits go onto column
        ' 1 of L2up, and nothing in this method clears that column first, so a second call adds
        ' every amount again.
        For i1 As Integer = 0 To dt.Tables(0).Rows.Count - 1
            stt = CStr(dt.Tables(0).Rows(i1)("num_lotto"))
            ' These three locals are set fresh for each row, so one bet's number or amounts never
            ' carry over to the next. num stays empty unless a reversed number is built below.
            Dim num As String = ""
            Dim ext_betun As Decimal = 0
            Dim ext_betun_tod As Decimal = 0
            ' An empty or null amount stays 0, so the row adds nothing.
            If dt.Tables(0).Rows(i1)("ext_betun").ToString <> "" Then
                ' The column value is converted to Decimal by the assignment, so text that is not
                ' numeric throws here instead of being skipped.
                ext_betun = dt.Tables(0).Rows(i1)("ext_betun")
            End If
            ' The reversed amount follows the same empty-means-zero rule. Here the test only
            ' decides whether to read a value; the separate test further down decides whether a
            ' reversed number is built at all.
            If dt.Tables(0).Rows(i1)("ext_betun_tod").ToString <> "" Then
                ext_betun_tod = dt.Tables(0).Rows(i1)("ext_betun_tod")
            End If

            'ດຶ່ງ ຜລ ມາຊ້ຳ ເອົາລັອກເອົາເລຂທ້າຍ ກໍດຶ່ງ
            If dt.Tables(0).Rows(i1)("num_lotto").ToString.Length <> 2 Then
                'ດຶ່ງເພາະ 2 ໂຕ ໜ້າ ຫັ້ນເອງ ຖ້າດຶ່ງ 2 ໂຕ ກຳວ່າງເຮັດຫັ້ນແລ້ວ
            Else
                ' The row must pass two tests to count: its num_lotto must be exactly two
                ' characters, and its win_type must be "F3" or "ບ". Every other row adds nothing.
                If dt.Tables(0).Rows(i1)("win_type").ToString <> "F3" And dt.Tables(0).Rows(i1)("win_type").ToString <> "ບ" Then Continue For
                ' A "ບ" row credits only its own number with ext_betun. It never builds a reversed
                ' number, so its ext_betun_tod is ignored.
                If dt.Tables(0).Rows(i1)("win_type").ToString = "ບ" Then
                    ' IsNumeric keeps a two-character entry that is not a number from reaching
                    ' CInt. Such a row is skipped silently.
                    If IsNumeric(stt) Then L2up.Items(CInt(stt)).SubItems(1).Text += ext_betun
                Else
                    ' The reversed number is built only for plain entries with a reversed amount,
                    ' e.g. "37" gives "73".
                    If dt.Tables(0).Rows(i1)("ext_betun_tod").ToString <> "" And dt.Tables(0).Rows(i1)("num_lotto").ToString.IndexOf("ງ") = -1 And dt.Tables(0).Rows(i1)("num_lotto").ToString.IndexOf("ກັນ") = -1 Then
                        ' Chars(1) followed by Chars(0) swaps the two characters.
                        num = dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1) & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0)
                    End If
                    ' An entry equal to the marker alone is spread over the single-digit items 0
                    ' to 9. Each of those items gets the full amount.
                    If dt.Tables(0).Rows(i1)("num_lotto").ToString = "ງ" Then
                        Dim r As New ArrayList
                        r.Add("0")
                        r.Add("1")
                        r.Add("2")
                        r.Add("3")
                        r.Add("4")
                        r.Add("5")
                        r.Add("6")
                        r.Add("7")
                        r.Add("8")
                        r.Add("9")
                        ' Every listed item gets the whole ext_betun rather than a share of it, so
                        ' an amount of 20 adds 200 across the ten items.
                        For i As Integer = 0 To r.Count - 1
                            ' The total is kept as text; with a numeric operand VB's + adds rather
                            ' than joins, so the cell must already hold a number, e.g. "100" + 50
                            ' gives "150".
                            L2up.Items(CInt(r(i))).SubItems(1).Text += ext_betun
                        Next
                    ElseIf dt.Tables(0).Rows(i1)("num_lotto").ToString.IndexOf("ງ") = 0 Then
                        ' With the marker first, the second character is kept as the last digit
                        ' and the first digit runs from 0 to 9. For example, a second character
                        ' "5" credits 05, 15 and so on up to 95.
                        Dim r As New ArrayList
                        r.Add("0" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("1" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("2" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("3" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("4" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("5" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("6" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("7" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("8" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        r.Add("9" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(1))
                        For i As Integer = 0 To r.Count - 1
                            L2up.Items(CInt(r(i))).SubItems(1).Text += ext_betun
                        Next
                    ElseIf dt.Tables(0).Rows(i1)("num_lotto").ToString.IndexOf("ງ") = 1 Then
                        ' With the marker second, the first character is kept as the tens digit.
                        ' For example, "4" credits 40 to 49.
                        Dim r As New ArrayList
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "0")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "1")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "2")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "3")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "4")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "5")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "6")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "7")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "8")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "9")
                        For i As Integer = 0 To r.Count - 1
                            L2up.Items(CInt(r(i))).SubItems(1).Text += ext_betun
                        Next
                    ElseIf dt.Tables(0).Rows(i1)("num_lotto").ToString.IndexOf("ກັນ") <> -1 Then
                        ' An entry containing this marker credits every number that has its first
                        ' character in either position. The first ten entries put it in front.
                        Dim r As New ArrayList
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "0")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "1")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "2")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "3")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "4")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "5")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "6")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "7")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "8")
                        r.Add(dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) & "9")
                        ' This second set puts the first character last and skips the one number
                        ' already added. For example, "3" gives 30 to 39 and then 03, 13, 23, 43
                        ' and so on up to 93. That is 19 items, with 33 counted once.
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "0" Then r.Add("0" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "1" Then r.Add("1" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "2" Then r.Add("2" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "3" Then r.Add("3" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "4" Then r.Add("4" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "5" Then r.Add("5" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "6" Then r.Add("6" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "7" Then r.Add("7" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "8" Then r.Add("8" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        If dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0) <> "9" Then r.Add("9" & dt.Tables(0).Rows(i1)("num_lotto").ToString.Chars(0))
                        ' Each of the collected numbers gets the full ext_betun, so one such bet
                        ' adds 19 times its amount.
                        For i As Integer = 0 To r.Count - 1
                            L2up.Items(CInt(r(i))).SubItems(1).Text += ext_betun
                        Next


                    Else
                        ' A row's position in L2up equals the number's value (CInt("07") is 7), so
                        ' the list must hold one row for each of 00 to 99, in number order.
                        If IsNumeric(stt) Then L2up.Items(CInt(stt)).SubItems(1).Text += ext_betun
                    End If
                End If
            End If

            ' num is only set in the "F3" branch, for a plain entry that has a reversed amount. So
            ' only those rows reach this credit.
            If num <> "" Then
                ' A double such as "33" reverses to itself, so its row gets both the straight and
                ' the reversed amount.
                If IsNumeric(num) Then L2up.Items(CInt(num)).SubItems(1).Text += ext_betun_tod
            End If
        Next

        ' Sorting must come last, because every credit above finds its row by list position; once
        ' sorted, a row's position no longer equals its number.
        Sort(L2up)
    End Sub

End Class
