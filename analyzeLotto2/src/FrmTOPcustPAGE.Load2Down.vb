' Builds per-number totals for two-digit entries from the listdata_Download table in
' LottoModule.data_local and adds them into the L2down list. Load2Down keeps only the rows whose
' head and cmd values match the accepted cases. It expands wildcard numbers into the two-digit
' numbers they cover, adds pay1 to each of those numbers and adds pay2 to the reversed number. The
' number's value is used directly as the item index, so item 7 has to be the entry for 07 before
' the call. Sort runs on L2down once every row has been added in.
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Partial Public Class FrmTOPcustPAGE
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Nothing here clears L2down, and every amount is added to what its second column already
    ''' holds, so calling this twice counts each row twice.
    ''' </summary>
    Sub Load2Down()
        PanelEx1.Text = "  หมายเลข 2 ตัว บน "
        With LottoModule.data_local
            For i = 0 To .Tables("listdata_Download").Rows.Count - 1
                Dim r As String = .Tables("listdata_Download").Rows(i)("number")
                Dim rRR As String = ""
                Dim p1 As Decimal = 0
                Dim p2 As Decimal = 0
                ' Comparing a ToString result with Nothing is a string comparison in VB, so
                ' Nothing counts as an empty string. An empty or DBNull cell therefore leaves the
                ' amount at zero instead of failing the conversion.
                If .Tables("listdata_Download").Rows(i)("pay1").ToString <> Nothing Then p1 = .Tables("listdata_Download").Rows(i)("pay1")
                If .Tables("listdata_Download").Rows(i)("pay2").ToString <> Nothing Then p2 = .Tables("listdata_Download").Rows(i)("pay2")
                ' The empty branches act as filters. A row is skipped unless its number is exactly
                ' two characters long, its head is "เหมาII" or "เหมา", and, when the head is
                ' "เหมา", its cmd is "เหมาชุด".
                If .Tables("listdata_Download").Rows(i)("number").ToString.Length <> 2 Then
                ElseIf .Tables("listdata_Download").Rows(i)("head").ToString <> "เหมาII" And .Tables("listdata_Download").Rows(i)("head").ToString <> "เหมา" Then
                ElseIf .Tables("listdata_Download").Rows(i)("head").ToString = "เหมา" And .Tables("listdata_Download").Rows(i)("cmd").ToString <> "เหมาชุด" Then
                Else
                    ' For a "เหมา" row with cmd "เหมาชุด", the pay2 amount goes to the number
                    ' itself and nothing goes to the reversed number. For example, pay1 10 and
                    ' pay2 30 give p1 30 and p2 0.
                    If .Tables("listdata_Download").Rows(i)("head").ToString = "เหมา" And .Tables("listdata_Download").Rows(i)("cmd").ToString = "เหมาชุด" Then
                        p1 = p2
                        p2 = 0
                    End If
                    ' A reversed number is built only when pay2 holds a value and the number has
                    ' no X or x. The check reads the raw pay2 cell, so in the "เหมาชุด" case the
                    ' reversal is still made but receives 0.
                    If .Tables("listdata_Download").Rows(i)("pay2").ToString <> "" And _
                            .Tables("listdata_Download").Rows(i)("number").ToString.IndexOf("X") = -1 And _
                            .Tables("listdata_Download").Rows(i)("number").ToString.IndexOf("x") = -1 Then
                        ' Swaps the two characters, so "12" becomes "21". A double such as "11"
                        ' maps to itself, and that item then receives both p1 and p2.
                        rRR = .Tables("listdata_Download").Rows(i)("number").ToString(1) & .Tables("listdata_Download").Rows(i)("number").ToString(0)
                    End If
                    If .Tables("listdata_Download").Rows(i)("number").ToString = "########" Then
                        Dim ArrNum As New ArrayList
                        ArrNum.Add(".9.")
                        ArrNum.Add("..9")
                        ArrNum.Add("9..")
                        ArrNum.Add("x.9")
                        ArrNum.Add("x..")
                        ArrNum.Add(".x.")
                        ArrNum.Add("..x")
                        ArrNum.Add("xx.")
                        ArrNum.Add(".xx")
                        ArrNum.Add(".xx")
                        For n = 0 To ArrNum.Count - 1
                            L2down.Items(CInt(ArrNum(n))).SubItems(1).Text += p1
                        Next
                    ' An uppercase X in front fixes the second digit and runs the first from 0 to
                    ' 9. For example, "X5" adds p1 to 05, 15, and so on up to 95.
                    ElseIf .Tables("listdata_Download").Rows(i)("number").ToString.IndexOf("X") = 0 Then
                        Dim ArrNum As New ArrayList
                        ArrNum.Add("0" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("1" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("2" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("3" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("4" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("5" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("6" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("7" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("8" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ArrNum.Add("9" & .Tables("listdata_Download").Rows(i)("number").ToString(1))
                        ' CInt turns each two-character string into the item index, so "05"
                        ' addresses item 5. Because VB treats + between a string and a number as
                        ' numeric addition, += accumulates the column's amount instead of
                        ' appending text.
                        For n = 0 To ArrNum.Count - 1
                            L2down.Items(CInt(ArrNum(n))).SubItems(1).Text += p1
                        Next
                    ' An uppercase X in second place fixes the first digit and runs the second
                    ' from 0 to 9. For example, "5X" covers 50 through 59.
                    ElseIf .Tables("listdata_Download").Rows(i)("number").ToString.IndexOf("X") = 1 Then
                        Dim ArrNum As New ArrayList
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "0")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "1")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "2")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "3")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "4")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "5")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "6")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "7")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "8")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "9")
                        For n = 0 To ArrNum.Count - 1
                            L2down.Items(CInt(ArrNum(n))).SubItems(1).Text += p1
                        Next
                    ' A lowercase x takes the first character and covers every number that holds
                    ' that digit in either place. The first ten entries have it as the leading
                    ' digit.
                    ElseIf .Tables("listdata_Download").Rows(i)("number").ToString.IndexOf("x") <> -1 Then
                        Dim ArrNum As New ArrayList
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "0")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "1")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "2")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "3")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "4")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "5")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "6")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "7")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "8")
                        ArrNum.Add(.Tables("listdata_Download").Rows(i)("number").ToString(0) & "9")

                        ' This second pass puts the digit in second place and skips the double,
                        ' which the first pass already added. For "5x" the list ends with 19
                        ' entries, and 55 appears only once.
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "0" Then ArrNum.Add("0" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "1" Then ArrNum.Add("1" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "2" Then ArrNum.Add("2" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "3" Then ArrNum.Add("3" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "4" Then ArrNum.Add("4" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "5" Then ArrNum.Add("5" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "6" Then ArrNum.Add("6" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "7" Then ArrNum.Add("7" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "8" Then ArrNum.Add("8" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        If .Tables("listdata_Download").Rows(i)("number").ToString(0) <> "9" Then ArrNum.Add("9" & .Tables("listdata_Download").Rows(i)("number").ToString(0))
                        For n = 0 To ArrNum.Count - 1
                            L2down.Items(CInt(ArrNum(n))).SubItems(1).Text += p1
                        Next
                    ElseIf IsNumeric(r) = True Then
                        ' A plain numeric pair goes straight to its own item. A row that matches
                        ' no branch adds nothing for p1, although its reversed number can still
                        ' receive p2 below.
                        L2down.Items(CInt(r)).SubItems(1).Text += p1
                    End If
                    ' rRR stays empty for wildcard rows and for rows with an empty pay2. The
                    ' IsNumeric guard keeps a non-digit pair away from CInt.
                    If rRR <> "" Then
                        If IsNumeric(rRR) = True Then
                            L2down.Items(CInt(rRR)).SubItems(1).Text += p2
                        End If
                    End If
                End If
            Next
            ' Runs once, after the loop has finished adding every row, so it sees the final
            ' totals.
            Sort(L2down)
        End With
    End Sub


End Class
