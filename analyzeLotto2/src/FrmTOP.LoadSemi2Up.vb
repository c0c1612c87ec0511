' Totals the first and second bet amounts of each two-digit record in the local "lotto" table into
' the L2up list view, one row per number from 00 to 99. LOAD_SEMI_2UP reads each row's number,
' type_1 and the amount_1 and amount_2 fields. It expands wildcard patterns written with x or X
' into the numbers they cover and adds amount_1 to each of them. Plain numbers get amount_1 on
' themselves, and for some types amount_2 goes to the number with its digits swapped. The running
' totals live as text in column 1 of L2up, so the list must already hold 100 rows with numeric
' text before the call, and Sort runs once on the finished list.
Imports analyze_Lotto2.LottoModule
Imports MySql.Data.MySqlClient
Imports PrintableListView
Imports System.Data.OleDb
Imports System.Management

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Adds every matching row's amounts to column 1 of L2up, using the number as the row index:
    ''' CInt("07") is 7, so "07" lands on item 7. Totals build on whatever text is already there, so
    ''' calling it twice without resetting column 1 adds every amount twice.
    ''' </summary>
    Sub LOAD_SEMI_2UP()
        PanelEx1.Text = "นับเลขดี  2 ตัว บน"

        ' data_local must already hold a "lotto" table with number, type_1, amount_1 and amount_2
        ' columns.
        With data_local
            For k As Integer = 0 To .Tables("lotto").Rows.Count - 1
                Dim gg As String = .Tables("lotto").Rows(k).Item("number").ToString
                ' k_again holds the digit-swapped number that receives amount_2. It is reset for
                ' every row, so a swap from one row never carries over to the next.
                Dim k_again = ""
                ' A blank amount field leaves its value at 0, so that row adds nothing to any
                ' cell.
                Dim aa As Decimal = 0
                Dim bb As Decimal = 0

                If .Tables("lotto").Rows(k).Item("amount_1").ToString <> "" Then
                    aa = .Tables("lotto").Rows(k).Item("amount_1")
                End If
                If .Tables("lotto").Rows(k).Item("amount_2").ToString <> "" Then
                    bb = .Tables("lotto").Rows(k).Item("amount_2")
                End If
                'รูดเดี่ยว
                If .Tables("lotto").Rows(k).Item("number").ToString.Length <> 2 Then
                Else
                    ' Rows whose type_1 does not start with the two-digit-top label jump to xxx.
                    ' k_again is still empty there, so the step after the label adds nothing
                    ' either.
                    If Not .Tables("lotto").Rows(k).Item("type_1").ToString.StartsWith("สองตัวบน") Then
                        GoTo xxx
                    End If


                    ' The exact label with no suffix adds only amount_1 to the number itself. It
                    ' never sets k_again, so amount_2 is ignored for these rows.
                    If .Tables("lotto").Rows(k).Item("type_1").ToString() = "สองตัวบน" Then
                        If IsNumeric(gg) Then
                            L2up.Items(CInt(gg)).SubItems(1).Text = CDec(L2up.Items(CInt(gg)).SubItems(1).Text) + CDec(aa)
                        End If
                    Else

                        ' A suffixed type with a non-blank amount_2 and no x or X in the number
                        ' sets up the reverse entry used after the label.
                        If .Tables("lotto").Rows(k).Item("amount_2").ToString <> "" And .Tables("lotto").Rows(k).Item("number").ToString.IndexOf("x") = -1 And .Tables("lotto").Rows(k).Item("number").ToString.IndexOf("X") = -1 Then

                            ' Swaps the two digits, so "12" becomes "21". For "11" the swap is
                            ' "11" again, and that cell receives both amounts.
                            k_again = .Tables("lotto").Rows(k).Item("number").ToString.Chars(1) & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0)

                        End If

                        'x2
                        If .Tables("lotto").Rows(k).Item("number").ToString = "สองตัวบน-โต๊ด" Then
                            ' Each of these ten fixed numbers gets amount_1 added to its cell.
                            Dim a As New ArrayList
                            a.Add("01")
                            a.Add("10")
                            a.Add("02")
                            a.Add("20")
                            a.Add("03")
                            a.Add("30")
                            a.Add("04")
                            a.Add("40")
                            a.Add("05")
                            a.Add("50")

                            For i As Integer = 0 To a.Count - 1
                                L2up.Items(CInt(a(i))).SubItems(1).Text = CDec(L2up.Items(CInt(a(i))).SubItems(1).Text) + CDec(aa)
                            Next
                        Else
                            '1x
                            'x1
                            If .Tables("lotto").Rows(k).Item("number").ToString.IndexOf("x") = 0 Then
                                Dim t As New ArrayList
                                t.Add("0" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("1" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("2" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("3" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("4" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("5" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("6" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("7" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("8" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                t.Add("9" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(1))
                                For x As Integer = 0 To t.Count - 1
                                    L2up.Items(CInt(t(x))).SubItems(1).Text = CDec(L2up.Items(CInt(t(x))).SubItems(1).Text) + CDec(aa)
                                Next
                            Else
                                'x1
                                If .Tables("lotto").Rows(k).Item("number").ToString.IndexOf("x") = 1 Then
                                    Dim a As New ArrayList
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "0")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "1")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "2")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "3")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "4")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "5")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "6")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "7")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "8")
                                    a.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "9")

                                    For x As Integer = 0 To a.Count - 1
                                        L2up.Items(CInt(a(x))).SubItems(1).Text = CDec(L2up.Items(CInt(a(x))).SubItems(1).Text) + CDec(aa)
                                    Next
                                Else
                                    ' Uppercase X covers both digit positions for the first
                                    ' character. It is checked only after the lowercase cases, so
                                    ' a number containing both letters is handled as lowercase.
                                    If .Tables("lotto").Rows(k).Item("number").ToString.IndexOf("X") <> -1 Then 'ถ้าเลยมี x  
                                        'แถม  
                                        Dim b As New ArrayList
                                        ' The first ten entries are all numbers starting with the
                                        ' first digit. For "5X" these are 50 through 59.
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "0")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "1")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "2")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "3")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "4")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "5")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "6")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "7")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "8")
                                        b.Add(.Tables("lotto").Rows(k).Item("number").ToString.Chars(0) & "9")
                                        ' Each of these checks adds the number ending in the
                                        ' digit. The one where both digits are the same is skipped
                                        ' because it is already in the first ten. For "5X" this
                                        ' gives 05 to 45 and 65 to 95, so 19 cells in all, each
                                        ' counted once.
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "0" Then
                                            b.Add("0" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "1" Then
                                            b.Add("1" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "2" Then
                                            b.Add("2" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "3" Then
                                            b.Add("3" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "4" Then
                                            b.Add("4" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "5" Then
                                            b.Add("5" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "6" Then
                                            b.Add("6" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "7" Then
                                            b.Add("7" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "8" Then
                                            b.Add("8" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If
                                        If .Tables("lotto").Rows(k).Item("number").ToString.Chars(0) <> "9" Then
                                            b.Add("9" & .Tables("lotto").Rows(k).Item("number").ToString.Chars(0))
                                        End If

                                        ' Every number collected for the uppercase pattern gets
                                        ' amount_1 once.
                                        For xx As Integer = 0 To b.Count - 1
                                            L2up.Items(CInt(b(xx))).SubItems(1).Text = CDec(L2up.Items(CInt(b(xx))).SubItems(1).Text) + CDec(aa)
                                        Next
                                    Else
                                        ' A plain two-digit number with no wildcard gets amount_1
                                        ' on its own cell. Non-numeric text fails IsNumeric and is
                                        ' skipped.
                                        If IsNumeric(gg) Then
                                            L2up.Items(CInt(gg)).SubItems(1).Text = CDec(L2up.Items(CInt(gg)).SubItems(1).Text) + CDec(aa)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' This is where rows with a type_1 outside the two-digit-top group end up. All
                    ' the amount_1 branches above are skipped for them.
                    xxx:
                End If
                '---------------------------------------------------------------------------
                If k_again <> "" Then
                    ' amount_2 goes to the swapped number only after that row's amount_1 has been
                    ' added. So "12" with amounts 10 and 5 adds 10 to cell 12 and 5 to cell 21.
                    If IsNumeric(k_again) Then
                        L2up.Items(CInt(k_again)).SubItems(1).Text = CDec(L2up.Items(CInt(k_again)).SubItems(1).Text) + CDec(bb)
                    End If
                End If
            Next
        End With

        ' Sort runs once, only after every row has been totalled, so the totals in L2up are
        ' complete when it sees them.
        Sort(L2up)

    End Sub

End Class
