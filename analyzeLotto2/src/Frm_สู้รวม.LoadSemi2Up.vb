' Adds the amounts in the rows of data_local's g_Result table into the second column of the L2up
' list, then calls Sort on that list. Each semi2over row spreads its "a" amount over the two-digit
' numbers its pattern covers: a plain number, "E" for the ten doubles, "*" for any digit in that
' position, or "x" for any number that holds the given digit. A plain two-digit row whose type is
' not "N" also adds its "b" amount to the reversed number. Items are found by position, so L2up
' must already hold 100 items in order, with number n at index n.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Math
Imports System.Data.SqlClient
Imports PrintableListView
Imports System.Drawing.Printing
Imports System.IO.Path
Imports DevComponents.DotNetBar.Metro
Partial Public Class Frm_สู้รวม
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The table of results that LOAD_SEMI_2UP tallies.
    Private Const g_Result As String = "g_Result"

    Public Sub LOAD_SEMI_2UP()

        ' Nothing here resets the totals, so a second call without refilling L2up adds every
        ' amount again on top of the first.
        PanelEx1.Text = "คู่รวม"

        With data_local
            ' Rows are read in table order, and rows whose gtype is not semi2over fall through
            ' without changing anything.
            For i As Integer = 0 To .Tables(g_Result).Rows.Count - 1
                Dim Target As String = .Tables(g_Result).Rows(i).Item("number")
                Dim Etc As String = ""
                ' Both amounts stay zero when their cell is empty or null, because a DBNull
                ' value's ToString gives an empty string.
                Dim PriceA As Decimal = Decimal.Zero
                Dim PriceB As Decimal = Decimal.Zero
                If .Tables(g_Result).Rows(i).Item("a").ToString <> "" Then
                    PriceA = .Tables(g_Result).Rows(i).Item("a")
                End If
                If .Tables(g_Result).Rows(i).Item("b").ToString <> "" Then
                    PriceB = .Tables(g_Result).Rows(i).Item("b")
                End If
                ' Only two-character numbers and "E" are tallied. Every other row is skipped,
                ' including its second amount.
                If .Tables(g_Result).Rows(i).Item("number").ToString.Length <> 2 And .Tables(g_Result).Rows(i).Item("number").ToString <> "E" Then

                ElseIf .Tables(g_Result).Rows(i).Item("gtype").ToString = "semi2over" Then
                    ' Type "N" rows count only a plain numeric number, so patterns such as "E",
                    ' "*5" or "5x" fail IsNumeric and add nothing here.
                    If .Tables(g_Result).Rows(i).Item("type").ToString = "N" Then
                        If IsNumeric(Target) Then
                            ' The numeric value is used as the item index, so "07" goes to index
                            ' 7; the subitem text is parsed with CDec, so it must already hold a
                            ' number, and the new sum is written back as text.
                            L2up.Items(CInt(Target)).SubItems(1).Text = CDec(L2up.Items(CInt(Target)).SubItems(1).Text) + PriceA
                        End If
                    Else
                        ' Etc is set only for a plain two-character number with a "b" amount, and
                        ' it holds the digits swapped: "12" gives "21", so its "b" amount is added
                        ' to 21 further down.
                        If .Tables(g_Result).Rows(i).Item("b").ToString <> "" And .Tables(g_Result).Rows(i).Item("number").ToString.Length = 2 And .Tables(g_Result).Rows(i).Item("number").ToString.IndexOf("*") = -1 And .Tables(g_Result).Rows(i).Item("number").ToString.IndexOf("x") = -1 Then
                            Etc = .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1) & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0)
                        End If

                        ' "E" adds the "a" amount to each of the ten doubles 00, 11, up to 99,
                        ' which sit at indexes 0, 11, up to 99.
                        If .Tables(g_Result).Rows(i).Item("number").ToString = "E" Then
                            Dim arr As New ArrayList
                            arr.Add("00")
                            arr.Add("11")
                            arr.Add("22")
                            arr.Add("33")
                            arr.Add("44")
                            arr.Add("55")
                            arr.Add("66")
                            arr.Add("77")
                            arr.Add("88")
                            arr.Add("99")
                            For j As Integer = 0 To arr.Count - 1
                                L2up.Items(CInt(arr(j))).SubItems(1).Text = CDec(L2up.Items(CInt(arr(j))).SubItems(1).Text) + PriceA
                            Next
                        ' A leading "*" keeps the second digit and varies the first: "*7" adds the
                        ' amount to 07, 17, up to 97.
                        ElseIf .Tables(g_Result).Rows(i).Item("number").ToString.IndexOf("*") = 0 Then
                            Dim arr As New ArrayList
                            arr.Add("0" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("1" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("2" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("3" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("4" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("5" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("6" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("7" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("8" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            arr.Add("9" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(1))
                            For j As Integer = 0 To arr.Count - 1
                                L2up.Items(CInt(arr(j))).SubItems(1).Text = CDec(L2up.Items(CInt(arr(j))).SubItems(1).Text) + PriceA
                            Next

                        ' A "*" in second place keeps the first digit and varies the second: "3*"
                        ' adds the amount to 30 through 39.
                        ElseIf .Tables(g_Result).Rows(i).Item("number").ToString.IndexOf("*") = 1 Then
                            Dim arr As New ArrayList
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "0")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "1")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "2")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "3")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "4")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "5")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "6")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "7")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "8")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "9")
                            For j As Integer = 0 To arr.Count - 1
                                L2up.Items(CInt(arr(j))).SubItems(1).Text = CDec(L2up.Items(CInt(arr(j))).SubItems(1).Text) + PriceA
                            Next

                        ' An "x" row adds the amount to every number holding its first digit in
                        ' either place: "5x" gives 50 through 59 and then 05, 15, 25, 35, 45, 65,
                        ' 75, 85 and 95, which is 19 numbers in all.
                        ElseIf .Tables(g_Result).Rows(i).Item("number").ToString.IndexOf("x") <> -1 Then
                            Dim arr As New ArrayList
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "0")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "1")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "2")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "3")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "4")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "5")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "6")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "7")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "8")
                            arr.Add(.Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) & "9")
                            ' Each reversed number is added only when its digits differ, so the
                            ' double (55 for "5x") is not added a second time.
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "0" Then
                                arr.Add("0" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "1" Then
                                arr.Add("1" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "2" Then
                                arr.Add("2" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "3" Then
                                arr.Add("3" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "4" Then
                                arr.Add("4" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "5" Then
                                arr.Add("5" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "6" Then
                                arr.Add("6" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "7" Then
                                arr.Add("7" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "8" Then
                                arr.Add("8" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            If .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0) <> "9" Then
                                arr.Add("9" & .Tables(g_Result).Rows(i).Item("number").ToString.Chars(0))
                            End If
                            For j As Integer = 0 To arr.Count - 1
                                L2up.Items(CInt(arr(j))).SubItems(1).Text = CDec(L2up.Items(CInt(arr(j))).SubItems(1).Text) + PriceA
                            Next
                        Else
                            ' A plain number gets the "a" amount once, while other text of two
                            ' characters that is not numeric is passed over.
                            If IsNumeric(Target) Then
                                L2up.Items(CInt(Target)).SubItems(1).Text = CDec(L2up.Items(CInt(Target)).SubItems(1).Text) + PriceA
                            End If

                        End If
                    End If

                    ' Etc is filled only by the swap above, so "E", "*" and "x" rows never add
                    ' their "b" amount. For "11" the swap gives "11" again, so that item gets both
                    ' the "a" and the "b" amount.
                    If Etc <> "" Then
                        If IsNumeric(Etc) Then
                            L2up.Items(CInt(Etc)).SubItems(1).Text = CDec(L2up.Items(CInt(Etc)).SubItems(1).Text) + PriceB
                        End If
                    End If
                End If

            Next i
            ' Sort is called once, after every row is added. Because the loop finds items by
            ' index, it must stay after the loop if it reorders the items.
            Sort(L2up)
        End With
    End Sub
End Class
