' Adds amounts from the rows of data_local's "result" table into running totals in the L2down
' list. Item n in L2down holds the total for the two-digit number n in its second column, and that
' column's text must already parse as a Decimal. Each row is filtered by the shape of its number
' and by Number_type, then spread over one or more keys: "000" and the X0/X1 forms fan out over a
' set of keys, a plain number hits its own key, and its reversed key can receive the separate
' rate_2A amount. Once the loop ends, the list is passed to Sort.
Imports analyze_Lotto2.LottoModule
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.IO.Directory
Partial Public Class FrmTOP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Amounts are added to the values already shown in L2down, not written over them, so a second
    ''' call without clearing the list counts every row twice.
    ''' </summary>
    Public Sub Load2Down()
        PanelEx1.Text = "ค่าเฉลี่ยที่ผ่านมา"

        Dim noRowGrid_TOP As Integer

        ' An empty "result" table adds nothing, but the list is still passed to Sort.
        For noRowGrid_TOP = 0 To data_local.Tables("result").Rows.Count - 1

            Dim col_no As String
            ' col_no is used only in the final branch, which handles a plain two-digit number.
            col_no = data_local.Tables("result").Rows(noRowGrid_TOP)("number")

            Dim num_2D As String = ""

            Dim round_price As Decimal = 0
            Dim rate_2A As Decimal = 0

            ' An empty cell, including DBNull whose ToString is empty, leaves the amount at 0, so
            ' a missing price adds nothing instead of failing the conversion.
            If data_local.Tables("result").Rows(noRowGrid_TOP)("round_price").ToString <> "" Then round_price = data_local.Tables("result").Rows(noRowGrid_TOP)("round_price")
            If data_local.Tables("result").Rows(noRowGrid_TOP)("rate_2A").ToString <> "" Then rate_2A = data_local.Tables("result").Rows(noRowGrid_TOP)("rate_2A")

            ' Only numbers exactly two characters long, "000" and the wildcard forms are totalled;
            ' other rows are skipped.
            If data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString.Length <> 2 And _
               data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString <> "000" And _
               data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString.IndexOf("X0") = -1 And _
               data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString.IndexOf("X1") = -1 Then
            Else
                ' Among the kept rows, only types 3top_d and 3top_u go on, and every other type is
                ' skipped before anything is added.
                If data_local.Tables("result").Rows(noRowGrid_TOP)("Number_type").ToString <> "3top_d" And _
    data_local.Tables("result").Rows(noRowGrid_TOP)("Number_type").ToString <> "3top_u" Then Continue For

                ' A 3top_u row counts only when its 2A column is exactly "999".
                If data_local.Tables("result").Rows(noRowGrid_TOP)("Number_type").ToString = "3top_u" And data_local.Tables("result").Rows(noRowGrid_TOP)("2A").ToString <> "999" Then Continue For

                ' For such a row, the rate_2A amount becomes the amount spread over the main keys,
                ' and rate_2A is zeroed so the reversed key gets nothing. For example, rate_2A 50
                ' with round_price 20 adds 50 to the main keys and 0 to the reverse.
                If data_local.Tables("result").Rows(noRowGrid_TOP)("Number_type").ToString = "3top_u" And data_local.Tables("result").Rows(noRowGrid_TOP)("2A").ToString = "999" Then
                    round_price = rate_2A
                    rate_2A = 0
                End If

                ' num_2D is the first two characters swapped, so "37" gives "73". The test reads
                ' the rate_2A cell, not the variable, so num_2D is set even when the 999 case has
                ' zeroed the amount. "000" also yields "00", so a 000 row sends rate_2A to item 0.
                If data_local.Tables("result").Rows(noRowGrid_TOP)("rate_2A").ToString <> "" And _
           data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString.IndexOf("X0") = -1 And _
           data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString.IndexOf("X1") = -1 Then num_2D = CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)) + _
               CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0))

                ' "000" adds round_price to the ten multiples of five from 00 to 45. For example,
                ' round_price 10 raises items 0, 5, 10 and so on up to 45 by 10 each.
                If data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString = "000" Then
                    Dim arr_num As New ArrayList
                    arr_num.Add("00") : arr_num.Add("05") : arr_num.Add("10") : arr_num.Add("15") : arr_num.Add("20")
                    arr_num.Add("25") : arr_num.Add("30") : arr_num.Add("35") : arr_num.Add("40") : arr_num.Add("45")

                    For i = 0 To arr_num.Count - 1
                        ' CInt turns each key string into the list index, so "05" addresses item
                        ' 5, and every key must be numeric and below the item count.
                        L2down.Items(CInt(arr_num(i))).SubItems(1).Text = CDec(L2down.Items(CInt(arr_num(i))).SubItems(1).Text) + round_price
                    Next
                ElseIf data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString.IndexOf("X0") = 0 Then
                    ' The keys are each digit 1 to 9 and 0 followed by character 1 of the number.
                    ' A match at position 0 makes character 1 the "0" of "X0", so the keys come
                    ' out as 10, 20, ..., 90, 00.
                    Dim arr_num As New ArrayList

                    arr_num.Add("1" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("2" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("3" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("4" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("5" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("6" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("7" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("8" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("9" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))
                    arr_num.Add("0" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(1)))

                    For i = 0 To arr_num.Count - 1
                        L2down.Items(CInt(arr_num(i))).SubItems(1).Text = CDec(L2down.Items(CInt(arr_num(i))).SubItems(1).Text) + round_price
                    Next
                ElseIf data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString.IndexOf("X0") = 1 Then
                    ' With X0 at position 1, the leading digit is kept and paired with every
                    ' second digit, so "4X0" gives 41 to 49 and 40.
                    Dim arr_num As New ArrayList

                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "1")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "2")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "3")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "4")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "5")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "6")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "7")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "8")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "9")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "0")

                    For i = 0 To arr_num.Count - 1
                        L2down.Items(CInt(arr_num(i))).SubItems(1).Text = CDec(L2down.Items(CInt(arr_num(i))).SubItems(1).Text) + round_price
                    Next

                ElseIf data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString.IndexOf("X1") <> -1 Then
                    ' The first ten keys start with character 0 of the number, as in the X0 case
                    ' at position 1.
                    Dim arr_num As New ArrayList
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "1")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "2")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "3")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "4")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "5")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "6")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "7")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "8")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "9")
                    arr_num.Add(CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) + "0")

                    ' The second set puts character 0 last and skips the key whose two digits are
                    ' both that character, because the first set already holds it. So "4X1"
                    ' reaches 41 to 49, 40, and 14, 24, 34, 54 to 94, 04: that is 19 keys, with 44
                    ' counted once.
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "1" Then arr_num.Add("1" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "2" Then arr_num.Add("2" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "3" Then arr_num.Add("3" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "4" Then arr_num.Add("4" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "5" Then arr_num.Add("5" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "6" Then arr_num.Add("6" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "7" Then arr_num.Add("7" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "8" Then arr_num.Add("8" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "9" Then arr_num.Add("9" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))
                    If CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)) <> "0" Then arr_num.Add("0" + CStr(data_local.Tables("result").Rows(noRowGrid_TOP)("number").ToString()(0)))

                    For i = 0 To arr_num.Count - 1
                        L2down.Items(CInt(arr_num(i))).SubItems(1).Text = CDec(L2down.Items(CInt(arr_num(i))).SubItems(1).Text) + round_price
                    Next
                Else
                    ' A plain two-digit row adds round_price to its own key, and a non-numeric
                    ' number is passed over without error.
                    If IsNumeric(col_no) Then L2down.Items(CInt(col_no)).SubItems(1).Text = CDec(L2down.Items(CInt(col_no)).SubItems(1).Text) + round_price
                End If

                If num_2D <> "" Then
                    ' The reversed key receives rate_2A, not round_price. For example, "37" with
                    ' round_price 20 and rate_2A 15 adds 20 to item 37 and 15 to item 73, while a
                    ' double such as "55" gets both amounts on the same item.
                    If IsNumeric(num_2D) Then L2down.Items(CInt(num_2D)).SubItems(1).Text = CDec(L2down.Items(CInt(num_2D)).SubItems(1).Text) + rate_2A
                End If
            End If
        Next


        ' Sort receives the list only after every qualifying row has been added.
        Sort(L2down)
    End Sub

End Class
