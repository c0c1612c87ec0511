Partial Module LottoModule

#Region "ตรวจสอบราคาค่าแทง"
    ''' <summary>
    ''' Returns the customer's remaining credit: the limit minus the priced total of every pending
    ''' line in bill_temp. It returns 99999999 when the customer is missing or the limit is above
    ''' 5,000,000. It returns 0 when a priced line has an empty bill_temp_id.
    ''' </summary>
    Public Function CheckPriceAmountThai_Cust(ByVal c_id As String) As Decimal
        ' Backslashes and single quotes in c_id are doubled before it is placed inside the SQL
        ' string literal.
        Dim ds_cust As DataSet = connect("SELECT * FROM customers WHERE c_id = '" & Replace(Replace(c_id, "\", "\\"), "'", "''") & "'")
        ' No customer row is reported as 99999999, the same value as a limit above 5,000,000, so
        ' callers cannot tell the two apart.
        If ds_cust.Tables(0).Rows.Count = 0 Then Return 99999999
        ' The limit comes from the first customers row only, so any further rows with the same
        ' c_id are ignored. The stored text goes through Cdec0_Limit and then CDec. This line sits
        ' outside both Try blocks, so a failed conversion here reaches the caller instead of being
        ' swallowed.
        Dim customers_limits_total As Decimal = CDec(Cdec0_Limit(CStr(ds_cust.Tables(0).Rows(0)("customers_limits_total"))))
        ' Only a limit strictly above 5,000,000 takes this early return, so a limit of exactly
        ' 5,000,000 is still priced against bill_temp. The early return also skips the bill_temp
        ' query and leaves DataInReportEach holding whatever it held before.
        If customers_limits_total > 5000000 Then
            Return 99999999
        End If

        ' ds receives the customer's pending lines. Its rows are copied into DataInReportEach, and
        ' all pricing below reads that copy, not ds.
        Dim ds As DataSet

        'สร้างตาราง SQL ในรายงาน
        data_local.DataInReportEach.Rows.Clear()
        ' The same doubling of backslashes and single quotes as in the customers query is applied,
        ' so both queries match the same c_id text. There is no ORDER BY, so rows arrive in the
        ' database's order. That order matters below, because the category in TotalprizeChk is
        ' carried from row to row.
        ds = connect("SELECT * FROM bill_temp WHERE c_id = '" & Replace(Replace(c_id, "\", "\\"), "'", "''") & "'")
        ' With no pending lines nothing is added, every total stays 0 and the function returns the
        ' full limit.
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ' The helper takes values by position, while the loop below reads the rows by column
            ' name. The argument order must therefore follow the typed table's column order.
            data_local.DataInReportEach.AddDataInReportEachRow(ds.Tables(0).Rows(i)("bill_temp_id"), ds.Tables(0).Rows(i)("bill_date"), ds.Tables(0).Rows(i)("buy_date"), ds.Tables(0).Rows(i)("buy_time"), _
                                                        ds.Tables(0).Rows(i)("bill_member"), ds.Tables(0).Rows(i)("bill_amount"), ds.Tables(0).Rows(i)("bill_type2"), ds.Tables(0).Rows(i)("bill_price"), _
                                                        ds.Tables(0).Rows(i)("bill_status"), ds.Tables(0).Rows(i)("limits_id").ToString())
        Next

        ' total_free_2topconsec and topTNext_free are filled only inside the blocks that compare
        ' against the last_ values. Neither is among the terms in the final Return.
        Dim total_free_2topconsec As Decimal = 0
        Dim bill_send As String = ""
        Dim topTNext_free As Decimal = 0

        ' These accumulators are the terms subtracted from the limit in the final Return. Each
        ' starts as an Integer 0 held in Object, and every update wraps the old value in CDec. A
        ' new total must be declared here and also added to that Return, or it will not change the
        ' result.
        Dim TpriceAll_2_Col2 As Object = 0
        Dim TpriceAll_1_Col2 As Object = 0
        Dim TpriceAll_2 As Object = 0
        Dim TpriceAll_1 As Object = 0
        ' price_2_up takes two-digit three-up lines. price_3_up takes three-up lines of three or
        ' more digits, and also the Classic second amount of three-digit two-consecutive lines.
        Dim price_2_up As Object = 0
        Dim price_3_up As Object = 0
        ' Single-character bet numbers are booked here at the first amount, once each.
        ' TtopAndTCol2_free takes them for the two-consecutive category and totalNext_free for the
        ' two-up category.
        Dim TtopAndTCol2_free As Object = 0
        Dim totalNext_free As Object = 0

        Dim Thai3Up As String = "3ตัวบน"
        Dim Thai3Down As String = "3ตัวบน"

        Dim last_buy_date As String = ""
        Dim last_bill_temp_id As String = ""
        Dim last_bill_date As String = ""
        Dim last_buy_time As String = ""

        ' Per-row working values, overwritten at the start of whichever category branch runs.
        ' bill_member_Top gets the bet number from bill_temp_id, TpriceTopAndTCol2 the first
        ' amount from bill_date, TpriceTodCol2 the second amount from buy_time, and
        ' TpriceToptAndTod the pricing type from buy_date. Object lets each hold either the row's
        ' text or the 0 put in for an empty amount.
        Dim bill_member_Top As Object = ""
        Dim TpriceTopAndTCol2 As Object = ""
        Dim TpriceTodCol2 As Object = ""
        Dim bill_member_Down As Object = ""
        Dim TallNextCol2_free As Object = ""
        Dim TpriceToptAndTod As Object = ""

        ' TotalprizeChk changes only when a row names a category. Every row before the first
        ' recognised one is therefore skipped, not just the very first row.
        Dim TotalprizeChk As Object = ""

        ' Category codes compared against TotalprizeChk. The rows' bill_member values map onto
        ' them in the Else branch below.
        Dim Tprize2Consec As String = "3"
        ' The codes are compared as text, so a bill_temp_id such as "03" or " 3" does not match
        ' "3".
        Dim Tprize2 As String = "2"
        Dim Tprize3Up As String = "4"
        Dim Tprize3Go As String = "5"


        ' The outer Try only sees errors raised outside the per-row Try. Its empty Catch falls
        ' through to the Return with whatever totals were gathered before the error.
        Try
            ' Rows are handled strictly in table order, because a row whose bill_member names no
            ' category is priced with the category left by an earlier row.
            For ia As Integer = 0 To data_local.DataInReportEach.Rows.Count - 1
                ' An empty Catch per row: a non-numeric amount or any other error drops the rest
                ' of that row. Anything the row already added stays in the totals, and the loop
                ' moves on.
                Try
                    ' A row whose bill_temp_id is exactly one of the four codes and whose
                    ' bill_member names no category is only classified here. All pricing sits in
                    ' the Else branch, so that row adds nothing to the total.
                    If (data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString() = Tprize2Consec Or data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString() = Tprize2 Or data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString() = Tprize3Up Or data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString() = Tprize3Go) And Not (data_local.DataInReportEach.Rows(ia)("bill_member").ToString() = "L2Tdown" Or data_local.DataInReportEach.Rows(ia)("bill_member").ToString() = "L2Tup" Or data_local.DataInReportEach.Rows(ia)("bill_member").ToString() = "L3up" Or data_local.DataInReportEach.Rows(ia)("bill_member").ToString() = "L3down") Then
                        ' For example, a row with bill_temp_id "4" and a bill_member outside the
                        ' four codes sets the category to three-up. Later rows that name no
                        ' category of their own are then priced as three-up.
                        TotalprizeChk = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString()
                    Else
                        ' TotalprizeChk is declared outside the loop, so a bill_member matching
                        ' none of these four codes keeps the previous row's category. The row is
                        ' then priced as that category. On the first row it stays "" and nothing
                        ' is priced.
                        If (data_local.DataInReportEach.Rows(ia)("bill_member").ToString() = "L2Tdown") Then
                            ' The bill_member codes map as follows: L2Tdown to "3", L2Tup to "2",
                            ' L3up to "4" and L3down to "5". Each is an exact string comparison.
                            TotalprizeChk = Tprize2Consec
                        ElseIf (data_local.DataInReportEach.Rows(ia)("bill_member").ToString() = "L2Tup") Then
                            TotalprizeChk = Tprize2
                        ElseIf (data_local.DataInReportEach.Rows(ia)("bill_member").ToString() = "L3up") Then
                            TotalprizeChk = Tprize3Up
                        ElseIf (data_local.DataInReportEach.Rows(ia)("bill_member").ToString() = "L3down") Then
                            TotalprizeChk = Tprize3Go
                        End If

                        ' Only rows whose c_id equals the argument are priced.
                        If (c_id = data_local.DataInReportEach.Rows(ia)("c_id").ToString()) Then
                            ' Each of the four branches first loads the same row fields and
                            ' applies the same empty checks. They differ only in which
                            ' accumulators receive the amounts and in how the bet number's length
                            ' and digits scale them.
                            If (TotalprizeChk = Tprize2Consec) Then

                                ' The pricing rule below is chosen by the bet number's character
                                ' count, not its numeric value, so leading zeros count: "05" is
                                ' two characters.
                                bill_member_Top = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString()
                                TpriceTopAndTCol2 = data_local.DataInReportEach.Rows(ia)("bill_date").ToString()
                                TpriceTodCol2 = data_local.DataInReportEach.Rows(ia)("buy_time").ToString()
                                bill_member_Down = data_local.DataInReportEach.Rows(ia)("c_id").ToString()
                                TallNextCol2_free = data_local.DataInReportEach.Rows(ia)("value2").ToString()
                                ' TpriceToptAndTod is compared with "Classic", "Free" and
                                ' "Big_Small". Any other text means the second amount is ignored
                                ' wherever the type is tested.
                                TpriceToptAndTod = data_local.DataInReportEach.Rows(ia)("buy_date").ToString()
                                ' Exit Function leaves the Decimal result at its default of 0, so
                                ' one empty bill number discards every total gathered so far
                                ' rather than skipping the row.
                                If (bill_member_Top = "") Then
                                    Exit Function
                                End If
                                ' The amounts are Object, so numeric strings are converted by late
                                ' binding when the arithmetic runs. An empty amount is replaced by
                                ' 0 so that conversion does not throw.
                                If (TpriceTopAndTCol2 = "") Then
                                    TpriceTopAndTCol2 = 0
                                End If
                                If (TpriceTodCol2 = "") Then
                                    TpriceTodCol2 = 0
                                End If
                                ' A one-digit number in the two-consecutive category goes to its
                                ' own total with the first amount alone.
                                If (bill_member_Top.Length = 1) Then
                                    ' Length counts every character, so a marker makes "5-" or
                                    ' "1*" two characters long. Such a number takes the two-digit
                                    ' rule below, not this one.
                                    TtopAndTCol2_free = CDec(TtopAndTCol2_free) + CDec(TpriceTopAndTCol2)
                                ElseIf (bill_member_Top.Length = 2) Then
                                    ' The checks run in this order, so a number holding both "-"
                                    ' and "*" is charged x10, not x19. Example: "5-" with 20 adds
                                    ' 200, "1*" with 10 adds 190, and a plain "12" with 10 adds
                                    ' 10.
                                    If (bill_member_Top = "L2up") Then
                                        TpriceAll_2_Col2 = CDec(TpriceAll_2_Col2) + (TpriceTopAndTCol2 * 10)
                                    ElseIf (bill_member_Top.IndexOf("-") = 0) Then
                                        ' A "-" at the start or in second place gives the same x10
                                        ' charge. IndexOf reports the first "-", so a string such
                                        ' as "--" also matches here.
                                        TpriceAll_2_Col2 = CDec(TpriceAll_2_Col2) + (TpriceTopAndTCol2 * 10)
                                    ElseIf (bill_member_Top.IndexOf("-") = 1) Then
                                        TpriceAll_2_Col2 = CDec(TpriceAll_2_Col2) + (TpriceTopAndTCol2 * 10)
                                    ElseIf (bill_member_Top.IndexOf("*") <> -1) Then
                                        ' Any "*" without a leading or second-place "-" is charged
                                        ' 19 times the first amount.
                                        TpriceAll_2_Col2 = CDec(TpriceAll_2_Col2) + (TpriceTopAndTCol2 * 19)
                                    Else
                                        TpriceAll_2_Col2 = CDec(TpriceAll_2_Col2) + TpriceTopAndTCol2
                                    End If

                                    ' Only "Classic" and "Free" use the second amount here, and
                                    ' they feed different totals. Any other type ignores buy_time
                                    ' for two-digit numbers.
                                    If (TpriceToptAndTod = "Classic") Then
                                        ' For example, "12" of type Classic with amounts 10 and 5
                                        ' adds 10 to TpriceAll_2_Col2 and 5 to TpriceAll_2.
                                        TpriceAll_2 = CDec(TpriceAll_2) + TpriceTodCol2
                                    ElseIf (TpriceToptAndTod = "Free") Then
                                        TpriceAll_2_Col2 = CDec(TpriceAll_2_Col2) + TpriceTodCol2
                                    End If
                                ElseIf (bill_member_Top.Length = 3) Then
                                    ' The first amount of a three-digit number is always added
                                    ' once, before the second amount is priced by type.
                                    TpriceAll_1_Col2 = CDec(TpriceAll_1_Col2) + TpriceTopAndTCol2
                                    ' In the two-consecutive category, the type decides where a
                                    ' three-digit number's second amount goes. Free adds it to
                                    ' TpriceAll_1_Col2 with a multiplier, Classic adds it to
                                    ' price_3_up once, and Big_Small adds it to TpriceAll_1 once.
                                    If (TpriceToptAndTod = "Free") Then
                                        Dim has_pair As Boolean = False
                                        ' This branch only runs for exactly three characters, so
                                        ' Chars(0) to Chars(2) are always in range here.
                                        Dim digit_1 As String = bill_member_Top.Chars(0)
                                        Dim digit_2 As String = bill_member_Top.Chars(1)
                                        Dim digit_3 As String = bill_member_Top.Chars(2)
                                        ' has_pair is also True when all three digits are equal.
                                        ' The If below tests for the triple first, so only a
                                        ' single pair reaches the x2 charge.
                                        If (digit_1 = digit_2 Or digit_1 = digit_3 Or digit_2 = digit_3) Then
                                            has_pair = True
                                        End If
                                        ' The empty branch is deliberate: three equal digits add
                                        ' nothing for the second amount. A pair is charged twice
                                        ' and three distinct digits five times, matching 3-1 and
                                        ' 6-1 other orderings. Example: "123" with 10 adds 50,
                                        ' "112" adds 20, "111" adds 0.
                                        If (digit_1 = digit_2 And digit_2 = digit_3) Then
                                        ElseIf (has_pair) Then
                                            ' For example, "112" as Free with amounts 10 and 30
                                            ' adds 10 and then 2 x 30 = 60, so 70 lands in
                                            ' TpriceAll_1_Col2.
                                            TpriceAll_1_Col2 = CDec(TpriceAll_1_Col2) + CDec(TpriceTodCol2) * 2
                                        Else
                                            TpriceAll_1_Col2 = CDec(TpriceAll_1_Col2) + CDec(TpriceTodCol2) * 5
                                        End If
                                    ElseIf (TpriceToptAndTod = "Classic") Then
                                        ' For example, "123" as Classic with amounts 10 and 20
                                        ' adds 10 to TpriceAll_1_Col2 and 20 to price_3_up, with
                                        ' no permutation multiplier.
                                        price_3_up = CDec(price_3_up) + CDec(TpriceTodCol2)
                                    ElseIf (TpriceToptAndTod = "Big_Small") Then
                                        TpriceAll_1 = CDec(TpriceAll_1) + CDec(TpriceTodCol2)
                                    End If
                                End If

                                If (last_bill_temp_id = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString() And last_buy_date = data_local.DataInReportEach.Rows(ia)("buy_date").ToString()) Then
                                    If (data_local.DataInReportEach.Rows(ia)("bill_date").ToString() <> "") Then
                                        total_free_2topconsec = total_free_2topconsec + CDec(data_local.DataInReportEach.Rows(ia)("bill_date").ToString())
                                    End If
                                    If (data_local.DataInReportEach.Rows(ia)("buy_time").ToString() <> "") Then
                                        topTNext_free = topTNext_free + CDec(data_local.DataInReportEach.Rows(ia)("buy_time").ToString())
                                    End If
                                End If
                            ElseIf (TotalprizeChk = Tprize2) Then

                                ' The two-up category reads the same fields. It books one-digit
                                ' numbers to totalNext_free, two-digit numbers to TpriceAll_2 and
                                ' three-digit numbers to TpriceAll_1.
                                bill_member_Top = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString()
                                TpriceTopAndTCol2 = data_local.DataInReportEach.Rows(ia)("bill_date").ToString()
                                TpriceTodCol2 = data_local.DataInReportEach.Rows(ia)("buy_time").ToString()
                                bill_member_Down = data_local.DataInReportEach.Rows(ia)("c_id").ToString()
                                TallNextCol2_free = data_local.DataInReportEach.Rows(ia)("value2").ToString()
                                TpriceToptAndTod = data_local.DataInReportEach.Rows(ia)("buy_date").ToString()
                                If (bill_member_Top = "") Then
                                    Exit Function
                                End If
                                If (TpriceTopAndTCol2 = "") Then
                                    TpriceTopAndTCol2 = 0
                                End If
                                If (TpriceTodCol2 = "") Then
                                    TpriceTodCol2 = 0
                                End If
                                ' A one-digit number here goes to totalNext_free, separate from
                                ' the two-consecutive category's one-digit total.
                                If (bill_member_Top.Length = 1) Then
                                    totalNext_free = CDec(totalNext_free) + CDec(TpriceTopAndTCol2)
                                ElseIf (bill_member_Top.Length = 2) Then
                                    If (bill_member_Top = "L2up") Then
                                        TpriceAll_2 = CDec(TpriceAll_2) + (TpriceTopAndTCol2 * 10)
                                    ElseIf (bill_member_Top.IndexOf("-") = 0) Then
                                        TpriceAll_2 = CDec(TpriceAll_2) + (TpriceTopAndTCol2 * 10)
                                    ElseIf (bill_member_Top.IndexOf("-") = 1) Then
                                        TpriceAll_2 = CDec(TpriceAll_2) + (TpriceTopAndTCol2 * 10)
                                    ElseIf (bill_member_Top.IndexOf("*") <> -1) Then
                                        ' As in the two-consecutive branch, "*" without "-" costs
                                        ' 19 times the first amount, so "3*" with 10 adds 190,
                                        ' here to TpriceAll_2.
                                        TpriceAll_2 = CDec(TpriceAll_2) + (TpriceTopAndTCol2 * 19)
                                    Else
                                        TpriceAll_2 = CDec(TpriceAll_2) + TpriceTopAndTCol2
                                    End If

                                    ' Unlike the two-consecutive branch, "Free" and "Classic" both
                                    ' add the second amount to TpriceAll_2 here.
                                    If (TpriceToptAndTod = "Free" Or TpriceToptAndTod = "Classic") Then
                                        TpriceAll_2 = CDec(TpriceAll_2) + TpriceTodCol2
                                    End If
                                ElseIf (bill_member_Top.Length = 3) Then
                                    ' For example, "456" as Free with amounts 10 and 20 adds 10
                                    ' and then 5 x 20 = 100, so 110 lands in TpriceAll_1. As
                                    ' Classic it would add only the 10.
                                    TpriceAll_1 = CDec(TpriceAll_1) + TpriceTopAndTCol2
                                    ' In this category the second amount of a three-digit number
                                    ' is used only for "Free". "Classic" and "Big_Small" add
                                    ' nothing.
                                    If (TpriceToptAndTod = "Free") Then
                                        Dim has_pair As Boolean = False
                                        Dim digit_1 As String = bill_member_Top.Chars(0)
                                        Dim digit_2 As String = bill_member_Top.Chars(1)
                                        Dim digit_3 As String = bill_member_Top.Chars(2)
                                        If (digit_1 = digit_2 Or digit_1 = digit_3 Or digit_2 = digit_3) Then
                                            has_pair = True
                                        End If
                                        If (digit_1 = digit_2 And digit_2 = digit_3) Then
                                        ElseIf (has_pair) Then
                                            TpriceAll_1 = CDec(TpriceAll_1) + CDec(TpriceTodCol2) * 2
                                        Else
                                            TpriceAll_1 = CDec(TpriceAll_1) + CDec(TpriceTodCol2) * 5
                                        End If
                                    End If
                                End If

                                If (last_bill_temp_id = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString() And last_buy_date = data_local.DataInReportEach.Rows(ia)("buy_date").ToString()) Then
                                    If (data_local.DataInReportEach.Rows(ia)("bill_date").ToString() <> "") Then
                                        total_free_2topconsec = total_free_2topconsec + CDec(data_local.DataInReportEach.Rows(ia)("bill_date").ToString())
                                    End If
                                    If (data_local.DataInReportEach.Rows(ia)("buy_time").ToString() <> "") Then
                                        topTNext_free = topTNext_free + CDec(data_local.DataInReportEach.Rows(ia)("buy_time").ToString())
                                    End If
                                End If

                            ElseIf (TotalprizeChk = Tprize3Up) Then
                                ' The three-up category loads the same fields, but only the first
                                ' amount enters a total. buy_time and the type have no effect in
                                ' this branch.
                                bill_member_Top = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString()
                                TpriceTopAndTCol2 = data_local.DataInReportEach.Rows(ia)("bill_date").ToString()
                                TpriceTodCol2 = data_local.DataInReportEach.Rows(ia)("buy_time").ToString()
                                bill_member_Down = data_local.DataInReportEach.Rows(ia)("c_id").ToString()
                                TallNextCol2_free = data_local.DataInReportEach.Rows(ia)("value2").ToString()
                                TpriceToptAndTod = data_local.DataInReportEach.Rows(ia)("buy_date").ToString()
                                If (bill_member_Top = "") Then
                                    Exit Function
                                End If
                                If (TpriceTopAndTCol2 = "") Then
                                    TpriceTopAndTCol2 = 0
                                End If
                                If (TpriceTodCol2 = "") Then
                                    TpriceTodCol2 = 0
                                End If
                                ' A one-digit number in this category adds nothing.
                                If (bill_member_Top.Length = 2) Then
                                    ' No "-" or "*" multiplier applies in this category, so "5-"
                                    ' with 20 adds just 20 to price_2_up.
                                    price_2_up = CDec(price_2_up) + CDec(TpriceTopAndTCol2)
                                ElseIf (bill_member_Top.Length = 3) Then
                                    ' The three-digit first amount is added once, with no
                                    ' permutation multiplier in this category.
                                    price_3_up = CDec(price_3_up) + TpriceTopAndTCol2
                                ElseIf (bill_member_Top.Length >= 4) Then
                                    ' For four or more digits, this collects every choice of three
                                    ' different positions, sorts the three digits and keeps each
                                    ' sorted set once. Example: "1234" gives 123, 124, 134, 234, a
                                    ' count of 4. "1123" gives 112, 113, 123, a count of 3.
                                    Dim bill_member_1prize As New ArrayList
                                    ' bill_index holds the chosen positions as digit text. A
                                    ' candidate position is rejected when its number already
                                    ' appears there, which keeps i1, i2 and i3 different.
                                    Dim bill_digits As String = bill_member_Top
                                    For i1 As Integer = 0 To bill_digits.Length - 1
                                        Dim bill_index As String = ""
                                        For i2 As Integer = 0 To bill_digits.Length - 1
                                            ' bill_index is reset to just the first position for
                                            ' every i2, so the test below checks i2 against i1
                                            ' only.
                                            bill_index = CStr(i1)
                                            Dim Tfind As Boolean = False
                                            ' The loop walks bill_index one character at a time
                                            ' and compares each character with i2.ToString().
                                            For ij As Integer = 0 To bill_index.Length - 1
                                                If (CStr(bill_index.Chars(ij)) = i2.ToString()) Then
                                                    Tfind = True
                                                End If
                                            Next
                                            If (Tfind) Then
                                            Else
                                                For i3 As Integer = 0 To bill_digits.Length - 1
                                                    ' bill_index is rebuilt from i1 and i2 for every i3,
                                                    ' so a position tried in the previous i3 pass does
                                                    ' not stay in it.
                                                    bill_index = CStr(i1) & CStr(i2)
                                                    Dim Tflag As Boolean = False
                                                    For iTc As Integer = 0 To bill_index.Length - 1
                                                        If (CStr(bill_index.Chars(iTc)) = i3.ToString()) Then
                                                            Tflag = True
                                                        End If
                                                    Next
                                                    If (Tflag) Then
                                                    Else
                                                        bill_index = bill_index & CStr(i3)
                                                        ' The three position numbers become the digits found
                                                        ' at those positions. For example, positions "013"
                                                        ' of "1234" give "124".
                                                        bill_index = CStr(bill_digits.Chars(CInt(bill_index.Chars(0).ToString()))) & CStr(bill_digits.Chars(CInt(bill_index.Chars(1).ToString()))) & CStr(bill_digits.Chars(CInt(bill_index.Chars(2).ToString())))
                                                        Dim strArr As String()
                                                        Dim arr(2) As String
                                                        arr(0) = bill_index.Chars(0)
                                                        arr(1) = bill_index.Chars(1)
                                                        arr(2) = bill_index.Chars(2)
                                                        strArr = arr
                                                        ' Sorting the three one-character strings gives
                                                        ' every ordering of the same digits a single key, so
                                                        ' "213" and "321" both become "123".
                                                        Array.Sort(strArr)
                                                        bill_index = ""
                                                        For Each s As String In strArr
                                                            bill_index = bill_index & s
                                                        Next
                                                        Dim Tadd As Boolean = False
                                                        ' A linear scan: Tadd records that this sorted set
                                                        ' is already in the list.
                                                        For iTc As Integer = 0 To bill_member_1prize.Count - 1
                                                            If (bill_member_1prize(iTc) = bill_index) Then
                                                                Tadd = True
                                                            End If
                                                        Next
                                                        If (Not Tadd) Then
                                                            ' The list therefore counts digit combinations, not
                                                            ' positions. Its size is the divisor used when the
                                                            ' first amount is spread below.
                                                            bill_member_1prize.Add(bill_index)
                                                        End If
                                                    End If
                                                Next
                                            End If
                                        Next
                                    Next
                                    ' The amount is rounded to a whole multiple of the set count.
                                    ' CInt rounds halves to even. Example: 100 over 4 sets adds
                                    ' 100, but 10 over 4 sets gives CInt(2.5) = 2 and adds 8. The
                                    ' count is at least 1 for four or more digits, so the division
                                    ' never sees zero.
                                    price_3_up = CDec(price_3_up) + CInt(CDec(TpriceTopAndTCol2) / bill_member_1prize.Count) * bill_member_1prize.Count
                                End If

                                If (last_bill_temp_id = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString() And last_buy_date = data_local.DataInReportEach.Rows(ia)("buy_date").ToString()) Then
                                    If (data_local.DataInReportEach.Rows(ia)("bill_date").ToString() <> "") Then
                                        total_free_2topconsec = total_free_2topconsec + CDec(data_local.DataInReportEach.Rows(ia)("bill_date").ToString())
                                    End If
                                    If (data_local.DataInReportEach.Rows(ia)("buy_time").ToString() <> "") Then
                                        topTNext_free = topTNext_free + CDec(data_local.DataInReportEach.Rows(ia)("buy_time").ToString())
                                    End If
                                End If

                            ElseIf (TotalprizeChk = Tprize3Go) Then
                                ' In this category the second amount and the type are read but do
                                ' not enter any total. Only the first amount and the size of
                                ' ListDataDestroy do.
                                bill_member_Top = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString()
                                TpriceTopAndTCol2 = data_local.DataInReportEach.Rows(ia)("bill_date").ToString()
                                TpriceTodCol2 = data_local.DataInReportEach.Rows(ia)("buy_time").ToString()
                                bill_member_Down = data_local.DataInReportEach.Rows(ia)("c_id").ToString()
                                TallNextCol2_free = data_local.DataInReportEach.Rows(ia)("value2").ToString()
                                TpriceToptAndTod = data_local.DataInReportEach.Rows(ia)("buy_date").ToString()
                                If (bill_member_Top = "") Then
                                    Exit Function
                                End If
                                If (TpriceTopAndTCol2 = "") Then
                                    TpriceTopAndTCol2 = 0
                                End If
                                If (TpriceTodCol2 = "") Then
                                    TpriceTodCol2 = 0
                                End If

                                ' ListDataDestroy holds every distinct three-digit number the bill
                                ' covers. The line is charged once per entry, at the first amount.
                                Dim ListDataDestroy As New ArrayList
                                If (bill_member_Top.Length = 1) Then
                                    Dim bill_one As String = bill_member_Top
                                    ' Every number from 000 to 999 whose padded form contains the
                                    ' digit, which is 1000 - 729 = 271 entries.
                                    For i As Integer = 0 To 999
                                        ' Format pads each number to three digits, so leading
                                        ' zeros are searched too. The digit "0" matches 7, because
                                        ' 7 is formatted as "007".
                                        If (Format(i, "000").ToString().IndexOf(bill_one) <> -1) Then
                                            Dim Tfind As Boolean = False
                                            ' Each i gives a different padded string, so for one
                                            ' digit the list ends up holding every match in
                                            ' ascending order.
                                            For ij As Integer = 0 To ListDataDestroy.Count - 1
                                                If (ListDataDestroy(ij) = Format(i, "000").ToString()) Then
                                                    Tfind = True
                                                    Exit For
                                                End If
                                            Next
                                            If (Not Tfind) Then
                                                ListDataDestroy.Add(Format(i, "000").ToString())
                                            End If
                                        End If
                                    Next
                                ElseIf (bill_member_Top.Length = 2) Then
                                    Dim bill_two As String = bill_member_Top
                                    ' A doubled digit such as "55" is placed with one extra digit
                                    ' in front, in the middle and at the end. "555" is kept once,
                                    ' giving 10 + 9 + 9 = 28 entries.
                                    If (bill_two.Chars(0) = bill_two.Chars(1)) Then
                                        ' i & bill_two joins the integer as text in front, giving
                                        ' "055" to "955" for "55".
                                        For i As Integer = 0 To 9
                                            ListDataDestroy.Add(i & bill_two)
                                        Next
                                        For i As Integer = 0 To 9
                                            Dim Tflag As Boolean = False
                                            For iTc As Integer = 0 To ListDataDestroy.Count - 1
                                                ' The middle placement repeats a front entry only at
                                                ' "555", which this check skips.
                                                If (ListDataDestroy(iTc) = bill_two.Chars(0) & i & bill_two.Chars(1)) Then
                                                    Tflag = True
                                                End If
                                            Next
                                            If (Not Tflag) Then
                                                ListDataDestroy.Add(bill_two.Chars(0) & i & bill_two.Chars(1))
                                            End If
                                        Next
                                        For i As Integer = 0 To 9
                                            Dim Tflag As Boolean = False
                                            For iTc As Integer = 0 To ListDataDestroy.Count - 1
                                                ' The end placement tries "550" to "559". "555" is
                                                ' skipped again, so 9 new entries are added.
                                                If (ListDataDestroy(iTc) = bill_two & i) Then
                                                    Tflag = True
                                                End If
                                            Next
                                            If (Not Tflag) Then
                                                ListDataDestroy.Add(bill_two & i)
                                            End If
                                        Next
                                    Else
                                        ' The first ten entries are all distinct, so they are
                                        ' added without the duplicate check. Every later insertion
                                        ' is checked because the placements overlap, e.g. "112"
                                        ' comes from both i12 and 1i2.
                                        For i As Integer = 0 To 9
                                            ' For "12" this adds "012" to "912".
                                            ListDataDestroy.Add(i & bill_two)
                                        Next

                                        For i As Integer = 0 To 9
                                            Dim Tflag As Boolean = False
                                            For iTc As Integer = 0 To ListDataDestroy.Count - 1
                                                If (ListDataDestroy(iTc) = bill_two.Chars(0) & i & bill_two.Chars(1)) Then
                                                    Tflag = True
                                                End If
                                            Next
                                            If (Not Tflag) Then
                                                ' For "12" the middle placement yields "102" to
                                                ' "192". "112" is already present, so 9 are added.
                                                ListDataDestroy.Add(bill_two.Chars(0) & i & bill_two.Chars(1))
                                            End If
                                        Next
                                        For i As Integer = 0 To 9
                                            Dim Tflag As Boolean = False
                                            For iTc As Integer = 0 To ListDataDestroy.Count - 1
                                                If (ListDataDestroy(iTc) = bill_two & i) Then
                                                    Tflag = True
                                                End If
                                            Next
                                            If (Not Tflag) Then
                                                ' The end placement "120" to "129" meets "122" from
                                                ' the middle placement, so 9 more are added, 28 in
                                                ' all before the digits are reversed.
                                                ListDataDestroy.Add(bill_two & i)
                                            End If
                                        Next
                                        ' The same three placements are repeated with the digits
                                        ' reversed. Example: "12" covers i12, 1i2, 12i, i21, 2i1,
                                        ' 21i, which after removing duplicates is 54 entries.
                                        bill_two = bill_two.Chars(1) & bill_two.Chars(0)

                                        For i As Integer = 0 To 9
                                            Dim Tflag As Boolean = False
                                            For iTc As Integer = 0 To ListDataDestroy.Count - 1
                                                If (ListDataDestroy(iTc) = i & bill_two) Then
                                                    Tflag = True
                                                End If
                                            Next
                                            If (Not Tflag) Then
                                                ' With the digits reversed, the same scan guards
                                                ' against overlap with the forward placements, such
                                                ' as "121", which was already added as "12" followed
                                                ' by 1.
                                                ListDataDestroy.Add(i & bill_two)
                                            End If
                                        Next
                                        For i As Integer = 0 To 9
                                            Dim Tflag As Boolean = False
                                            For iTc As Integer = 0 To ListDataDestroy.Count - 1
                                                If (ListDataDestroy(iTc) = bill_two.Chars(0) & i & bill_two.Chars(1)) Then
                                                    Tflag = True
                                                End If
                                            Next
                                            If (Not Tflag) Then
                                                ListDataDestroy.Add(bill_two.Chars(0) & i & bill_two.Chars(1))
                                            End If
                                        Next
                                        For i As Integer = 0 To 9
                                            Dim Tflag As Boolean = False
                                            For iTc As Integer = 0 To ListDataDestroy.Count - 1
                                                If (ListDataDestroy(iTc) = bill_two & i) Then
                                                    Tflag = True
                                                End If
                                            Next
                                            If (Not Tflag) Then
                                                ' The last reversed placement, "210" to "219",
                                                ' repeats "211" and "212", so it adds only 8 and the
                                                ' total reaches 54.
                                                ListDataDestroy.Add(bill_two & i)
                                            End If
                                        Next
                                    End If
                                ElseIf (bill_member_Top.Length = 3) Then
                                    Dim bill_three As String = bill_member_Top
                                    ' All six orderings are built and duplicates dropped, so
                                    ' distinct digits give 6 entries, a pair gives 3 and a triple
                                    ' gives 1.
                                    For ip As Integer = 1 To 6
                                        ' bill_perm is rebuilt from scratch on each of the six
                                        ' passes, one fixed ordering per ip value.
                                        Dim bill_perm As String = ""
                                        If (ip = 1) Then
                                            bill_perm = bill_three
                                        ElseIf (ip = 2) Then
                                            bill_perm = bill_three.Chars(0) & bill_three.Chars(2) & bill_three.Chars(1)
                                        ElseIf (ip = 3) Then
                                            bill_perm = bill_three.Chars(1) & bill_three.Chars(0) & bill_three.Chars(2)
                                        ElseIf (ip = 4) Then
                                            bill_perm = bill_three.Chars(1) & bill_three.Chars(2) & bill_three.Chars(0)
                                        ElseIf (ip = 5) Then
                                            bill_perm = bill_three.Chars(2) & bill_three.Chars(0) & bill_three.Chars(1)
                                        ElseIf (ip = 6) Then
                                            bill_perm = bill_three.Chars(2) & bill_three.Chars(1) & bill_three.Chars(0)
                                        End If
                                        Dim Tfind As Boolean = False
                                        ' The scan runs through the whole list without stopping at
                                        ' a match. Tfind only records that this ordering was
                                        ' already seen.
                                        For ij As Integer = 0 To ListDataDestroy.Count - 1
                                            If (ListDataDestroy(ij) = bill_perm) Then
                                                Tfind = True
                                            End If
                                        Next
                                        If (Not Tfind) Then
                                            ' For example, "112" yields "112", "121" and "211" and
                                            ' skips the repeats, so a first amount of 10 charges
                                            ' 30.
                                            ListDataDestroy.Add(bill_perm)
                                        End If
                                    Next
                                ElseIf (bill_member_Top.Length >= 4) Then
                                    ' Unlike the three-up branch, these triples are ordered and
                                    ' not sorted, so "1234" gives 4 x 3 x 2 = 24 entries.
                                    Dim bill_digits As String = bill_member_Top
                                    ' Positions are chosen as in the three-up branch, with
                                    ' bill_index holding the chosen positions as digit text.
                                    For i1 As Integer = 0 To bill_digits.Length - 1
                                        Dim bill_index As String = ""
                                        For i2 As Integer = 0 To bill_digits.Length - 1
                                            bill_index = CStr(i1)
                                            Dim Tfind As Boolean = False
                                            For ij As Integer = 0 To bill_index.Length - 1
                                                If (CStr(bill_index.Chars(ij)) = i2.ToString()) Then
                                                    Tfind = True
                                                End If
                                            Next
                                            If (Tfind) Then
                                            Else
                                                For i3 As Integer = 0 To bill_digits.Length - 1
                                                    bill_index = CStr(i1) & CStr(i2)
                                                    Dim Tflag As Boolean = False
                                                    For iTc As Integer = 0 To bill_index.Length - 1
                                                        If (CStr(bill_index.Chars(iTc)) = i3.ToString()) Then
                                                            Tflag = True
                                                        End If
                                                    Next
                                                    If (Tflag) Then
                                                    Else
                                                        bill_index = bill_index & CStr(i3)
                                                        ' The digits keep the chosen order and are not
                                                        ' sorted, so "123" and "321" are separate entries.
                                                        bill_index = CStr(bill_digits.Chars(CInt(bill_index.Chars(0).ToString()))) & CStr(bill_digits.Chars(CInt(bill_index.Chars(1).ToString()))) & CStr(bill_digits.Chars(CInt(bill_index.Chars(2).ToString())))
                                                        Dim Tadd As Boolean = False
                                                        For iTc As Integer = 0 To ListDataDestroy.Count - 1
                                                            If (ListDataDestroy(iTc) = bill_index) Then
                                                                Tadd = True
                                                            End If
                                                        Next
                                                        ' Repeated digits still produce duplicate strings,
                                                        ' which this check drops. "1123" yields 12 entries,
                                                        ' not 24.
                                                        If (Not Tadd) Then
                                                            ListDataDestroy.Add(bill_index)
                                                        End If
                                                    End If
                                                Next
                                            End If
                                        Next
                                    Next
                                End If

                                ' Example: "123" with a first amount of 10 adds 6 x 10 = 60.
                                TpriceAll_1_Col2 = CDec(TpriceAll_1_Col2) + ListDataDestroy.Count * CDec(TpriceTopAndTCol2)
                                If (last_bill_temp_id = data_local.DataInReportEach.Rows(ia)("bill_temp_id").ToString() And last_buy_date = data_local.DataInReportEach.Rows(ia)("buy_date").ToString()) Then
                                    If (data_local.DataInReportEach.Rows(ia)("bill_date").ToString() <> "") Then
                                        total_free_2topconsec = total_free_2topconsec + CDec(data_local.DataInReportEach.Rows(ia)("bill_date").ToString())
                                    End If
                                    If (data_local.DataInReportEach.Rows(ia)("buy_time").ToString() <> "") Then
                                        topTNext_free = topTNext_free + CDec(data_local.DataInReportEach.Rows(ia)("buy_time").ToString())
                                    End If
                                End If

                            End If
                        End If
                    End If
                Catch : End Try
            Next

        Catch : End Try

        ' The result can go negative when the pending lines cost more than the limit. Example: a
        ' limit of 1000 with lines worth 1200 returns -200.
        Return customers_limits_total - (TpriceAll_2_Col2 + TpriceAll_1_Col2 + TpriceAll_2 + TpriceAll_1 + price_2_up + price_3_up + TtopAndTCol2_free + totalNext_free)

    End Function

#End Region

End Module
