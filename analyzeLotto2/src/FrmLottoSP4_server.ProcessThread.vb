Imports System.Data.SqlClient
Imports analyze_Lotto2.LottoModule
Imports CrystalDecisions.CrystalReports.Engine
Imports PrintableListView.PrintableListView
Imports System.Drawing.Printing
Imports analyze_Lotto2.Core_lotto_detail
Imports analyze_Lotto2.CoreLotto
Imports Microsoft.Win32
Imports System.Management

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Background loop that sums the stakes of every row in data_local.DataInDB into three levels
    ''' of totals. The ...T totals cover the whole table, the ..._cT totals cover rows whose ref
    ''' equals รหัสบุคคล, and the ..._pT totals cover those rows whose reference also equals
    ''' แผ่นที่. After a pass it waits for sumnow and recounts.
    ''' </summary>
    Private Sub ProcessThread()
        Dim lastNumLocal As String = LAST_NUM
        ' Lastbet and LastBetOver sum the buy_num and buy_price of rows whose buy_type equals
        ' LAST_NUM and whose gallery equals LAST_MODE. They are locals, unlike the totals below,
        ' so their sums last only for the current pass.
        Dim Lastbet As Decimal = 0
        Dim LastBuyType As String = ""
        Dim LastBetOver As Decimal = 0
        ' These six are Object, so each can hold either the column text or the numbers assigned to
        ' it later: 0 for an empty stake, or a Decimal from CDec. Comparisons, Length and
        ' arithmetic on them are resolved by late binding at run time. In each mode branch, num
        ' holds buy_type, limit3top holds buy_num (the first stake), betOverLimit holds buy_price
        ' (the second stake), permission holds ref, display holds reference and type holds
        ' gallery.
        Dim num As Object = ""
        Dim limit3top As Object = ""
        Dim betOverLimit As Object = ""
        Dim permission As Object = ""
        Dim display As Object = ""
        Dim type As Object = ""
' Restart point for every recount. All three levels of totals go back to zero before the rows are
' read again, so a pass never adds onto an earlier one.
ProcessTheadX:
        ' Clearing the flag before any row is read means a request made before this line is
        ' answered by the pass starting now, not by a second pass after it.
        sumnow = False
        lastNumLocal = LAST_NUM
        Lastbet = 0
        LastBuyType = ""
        LastBetOver = 0
        num = ""
        limit3top = ""
        betOverLimit = ""
        permission = ""
        display = ""
        type = ""
        ' The totals are declared outside this method. Each one is zeroed here and then grown in
        ' place row by row, so anything that reads them while a pass is running sees a partial sum
        ' of the rows read so far.
        L2upT = 0
        L3upT = 0
        L2downT = 0
        L3downT = 0
        L2todT = 0
        L3todT = 0
        L4todT = 0
        L5todT = 0
        LrunUpT = 0
        LrunDownT = 0

        ' Per-customer totals. A row adds here only when its ref text equals รหัสบุคคล exactly, as
        ' a string comparison.
        L2up_cT = 0
        L3up_cT = 0
        L2down_cT = 0
        L3down_cT = 0
        L2tod_cT = 0
        L3tod_cT = 0
        L4tod_cT = 0
        L5tod_cT = 0
        LrunUp_cT = 0
        LrunDown_cT = 0

        ' Per-sheet totals. They are zeroed together with the other two levels, so all three
        ' always describe the same pass.
        L2up_pT = 0
        L3up_pT = 0
        L2down_pT = 0
        L3down_pT = 0
        L2tod_pT = 0
        L3tod_pT = 0
        L4tod_pT = 0
        L5tod_pT = 0
        LrunUp_pT = 0
        LrunDown_pT = 0
        ' An error outside the per-row Try only ends the current pass; the wait loop still runs
        ' afterward.
        Try
            ' The upper bound is read once, when the loop starts, so rows added to DataInDB during
            ' a pass are not read until the next pass. If rows are removed, Rows(idx) throws for
            ' the missing indexes and the per-row Try skips them.
            For idx As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                ' A recount request seen mid-pass throws away the partial sums and restarts at the
                ' label. The same reset is repeated at the label itself.
                If sumnow = True Then
                    lastNumLocal = LAST_NUM
                    Lastbet = 0
                    LastBuyType = ""
                    LastBetOver = 0
                    num = ""
                    limit3top = ""
                    betOverLimit = ""
                    permission = ""
                    display = ""
                    type = ""
                    L2upT = 0
                    L3upT = 0
                    L2downT = 0
                    L3downT = 0
                    L2todT = 0
                    L3todT = 0
                    L4todT = 0
                    L5todT = 0
                    LrunUpT = 0
                    LrunDownT = 0

                    L2up_cT = 0
                    L3up_cT = 0
                    L2down_cT = 0
                    L3down_cT = 0
                    L2tod_cT = 0
                    L3tod_cT = 0
                    L4tod_cT = 0
                    L5tod_cT = 0
                    LrunUp_cT = 0
                    LrunDown_cT = 0

                    L2up_pT = 0
                    L3up_pT = 0
                    L2down_pT = 0
                    L3down_pT = 0
                    L2tod_pT = 0
                    L3tod_pT = 0
                    L4tod_pT = 0
                    L5tod_pT = 0
                    LrunUp_pT = 0
                    LrunDown_pT = 0
                    ' The jump leaves both the row loop and the outer Try. The label clears sumnow
                    ' again and recounts from row 0.
                    GoTo ProcessTheadX
                End If
                ' Each row has its own Try. A row whose stake CDec cannot convert is skipped and
                ' the pass goes on; nothing from that row is added to the totals.
                Try
                    ' Rows whose buy_type equals a mode marker are headers. They switch L_MODE for
                    ' the rows after them and are not summed themselves. Other rows may set the
                    ' mode through buy_desc. If neither matches, the mode of the previous row
                    ' carries over, so the order of rows changes the result.
                    If data_local.DataInDB.Rows(idx)("buy_type").ToString = UP Or data_local.DataInDB.Rows(idx)("buy_type").ToString = DOWN Or data_local.DataInDB.Rows(idx)("buy_type").ToString = TOD Or data_local.DataInDB.Rows(idx)("buy_type").ToString = GROUP Then
                        ' L_MODE is declared outside this method and is not reset at the label.
                        ' Rows that come before the first header of a pass are therefore read in
                        ' whatever mode the previous pass, or other code, left behind.
                        L_MODE = data_local.DataInDB.Rows(idx)("buy_type").ToString
                        ' Header rows leave here, before the LAST_NUM tally at the end of each
                        ' branch, so they add to no sum at all.
                        Continue For
                    Else
                        ' The buy_desc texts are compared exactly, so extra spaces or any other
                        ' text leave L_MODE unchanged. A row that sets the mode through buy_desc
                        ' is still summed in this same pass, unlike a header row.
                        If data_local.DataInDB.Rows(idx)("buy_desc").ToString = "บน" Then
                            L_MODE = UP
                        ElseIf data_local.DataInDB.Rows(idx)("buy_desc").ToString = "ล่าง" Then
                            L_MODE = DOWN
                        ElseIf data_local.DataInDB.Rows(idx)("buy_desc").ToString = "โต๊ด" Then
                            L_MODE = TOD
                        ElseIf data_local.DataInDB.Rows(idx)("buy_desc").ToString = "กลุ่ม" Then
                            L_MODE = GROUP
                        End If
                    End If
                    ' Top branch. Only one of the four mode branches runs for a row, so a row met
                    ' while L_MODE holds a value other than the four markers books nothing.
                    If L_MODE = UP Then
                        ' num is the bet number text. Its character count, not its numeric value,
                        ' picks the case: one character is a run bet, two a two-digit bet and
                        ' three a three-digit bet. A top row with four or more characters books no
                        ' stake, but it still reaches the LAST_NUM tally.
                        num = data_local.DataInDB.Rows(idx)("buy_type").ToString
                        limit3top = data_local.DataInDB.Rows(idx)("buy_num").ToString
                        betOverLimit = data_local.DataInDB.Rows(idx)("buy_price").ToString
                        permission = data_local.DataInDB.Rows(idx)("ref").ToString
                        display = data_local.DataInDB.Rows(idx)("reference").ToString
                        type = data_local.DataInDB.Rows(idx)("gallery").ToString

                        ' An empty number skips only this row; the pass goes on.
                        If num = "" Then
                            Continue For
                        End If
                        ' Empty stakes count as 0 so the additions below do not fail on an empty
                        ' string.
                        If limit3top = "" Then limit3top = 0
                        If betOverLimit = "" Then betOverLimit = 0
                        ' The conversion happens before any addition. A buy_price that is not a
                        ' number throws here, so the whole row is skipped, first stake included.
                        ' From here on betOverLimit is a Decimal, while limit3top stays as text or
                        ' the integer 0 and is converted where it is used.
                        betOverLimit = CDec(betOverLimit)
                        ' A one-digit number is a run bet. Its first stake goes to the run-top
                        ' totals and its second stake is not booked.
                        If num.Length = 1 Then
                            ' Example: num "7" with buy_num 30 adds 30 to LrunUpT. Nothing else is
                            ' booked for the row, whatever buy_price holds.
                            LrunUpT = CDec(LrunUpT) + CDec(limit3top)
                            ' The per-sheet test sits inside the per-customer test, so per-sheet
                            ' totals only count rows that match both ref and reference.
                            If permission = รหัสบุคคล Then
                                LrunUp_cT = CDec(LrunUp_cT) + CDec(limit3top)
                                If display = แผ่นที่ Then
                                    LrunUp_pT = CDec(LrunUp_pT) + CDec(limit3top)
                                End If
                            End If

                        ElseIf num.Length = 2 Then
                            If num = "ตองทั้ง" Then
                                L2upT = CDec(L2upT) + limit3top * 10
                                If permission = รหัสบุคคล Then
                                    L2up_cT = CDec(L2up_cT) + limit3top * 10
                                    If display = แผ่นที่ Then
                                        L2up_pT = CDec(L2up_pT) + limit3top * 10
                                    End If
                                End If
                            ElseIf num.IndexOf("*") = 0 Then
                                ' A star in the first or second place, as in "*5" or "5*", books
                                ' ten times the first stake, so buy_num 20 adds 200 at each
                                ' matching level. The star tests come before the dash test, so a
                                ' number holding both, such as "*-", is booked at ten times.
                                L2upT = CDec(L2upT) + limit3top * 10
                                If permission = รหัสบุคคล Then
                                    L2up_cT = CDec(L2up_cT) + limit3top * 10
                                    If display = แผ่นที่ Then
                                        L2up_pT = CDec(L2up_pT) + limit3top * 10
                                    End If
                                End If
                            ElseIf num.IndexOf("*") = 1 Then
                                L2upT = CDec(L2upT) + limit3top * 10
                                If permission = รหัสบุคคล Then
                                    L2up_cT = CDec(L2up_cT) + limit3top * 10
                                    If display = แผ่นที่ Then
                                        L2up_pT = CDec(L2up_pT) + limit3top * 10
                                    End If
                                End If
                            ElseIf num.IndexOf("-") <> -1 Then
                                ' A dash anywhere in the number books nineteen times the first
                                ' stake: "5-" with buy_num 10 adds 190.
                                L2upT = CDec(L2upT) + limit3top * 19
                                If permission = รหัสบุคคล Then
                                    L2up_cT = CDec(L2up_cT) + limit3top * 19
                                    If display = แผ่นที่ Then
                                        L2up_pT = CDec(L2up_pT) + limit3top * 19
                                    End If
                                End If
                            Else
                                ' The plain case books the first stake once: "25" with buy_num 40
                                ' adds 40. Here, and in the multiplied cases above, limit3top may
                                ' still be text. Late binding converts it during the addition or
                                ' multiplication, so a stake that is not a number throws before
                                ' the total changes.
                                L2upT = CDec(L2upT) + limit3top
                                If permission = รหัสบุคคล Then
                                    L2up_cT = CDec(L2up_cT) + limit3top
                                    If display = แผ่นที่ Then
                                        L2up_pT = CDec(L2up_pT) + limit3top
                                    End If
                                End If
                            End If
                            ' The second stake of a two-digit top row is routed by gallery: "ปกติ"
                            ' goes to the two-bottom totals and "ประกอบ" to the two-top totals.
                            ' Any other value books nothing.
                            If type = "ปกติ" Then
                                ' Example: "25" with gallery "ปกติ", buy_num 10 and buy_price 5
                                ' adds 10 to L2upT and 5 to L2downT. With gallery "ประกอบ", both
                                ' stakes land in L2upT, 15 in all.
                                L2downT = CDec(L2downT) + betOverLimit
                                If permission = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + betOverLimit
                                    If display = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + betOverLimit
                                    End If
                                End If
                            ElseIf type = "ประกอบ" Then

                                L2upT = CDec(L2upT) + betOverLimit
                                If permission = รหัสบุคคล Then
                                    L2up_cT = CDec(L2up_cT) + betOverLimit
                                    If display = แผ่นที่ Then
                                        L2up_pT = CDec(L2up_pT) + betOverLimit
                                    End If
                                End If
                            End If
                        ElseIf num.Length = 3 Then

                            ' The first stake of a three-digit top row always goes to three-top;
                            ' the gallery test below routes only the second stake.
                            L3upT = CDec(L3upT) + limit3top
                            If permission = รหัสบุคคล Then
                                L3up_cT = CDec(L3up_cT) + limit3top
                                If display = แผ่นที่ Then
                                    L3up_pT = CDec(L3up_pT) + limit3top
                                End If
                            End If
                            If type = "ประกอบ" Then
                                Dim bln As Boolean = False
                                ' num has exactly three characters in this branch, so indexing its
                                ' first three characters cannot run past the end. Each character
                                ' becomes a one-letter string for the equality tests.
                                Dim ch1 As String = num(0).ToString
                                Dim ch2 As String = num(1).ToString
                                Dim ch3 As String = num(2).ToString


                                ' For a combined three-digit row the second stake is multiplied by
                                ' 5 when all digits differ and by 2 when one digit repeats. That
                                ' is one less than the 6 or 3 distinct orderings. With a second
                                ' stake of 10, "123" adds 50, "112" adds 20 and "111" adds
                                ' nothing.
                                If ch1 = ch2 Or ch1 = ch3 Or ch2 = ch3 Then bln = True
                                If (ch1 = ch2) And (ch2 = ch3) Then
                                    ' Jumps past both additions, so a triple books no second
                                    ' stake; its first stake was already booked above.
                                    GoTo pass3
                                End If
                                ' Only numbers with exactly one repeated digit reach this test,
                                ' because the all-same case has already jumped away. bln is also
                                ' true for a triple, which is why the jump has to come first.
                                If bln Then
                                    L3upT = CDec(L3upT) + (CDec(betOverLimit) * 2)
                                    If permission = รหัสบุคคล Then
                                        L3up_cT = CDec(L3up_cT) + (CDec(betOverLimit) * 2)
                                        If display = แผ่นที่ Then
                                            L3up_pT = CDec(L3up_pT) + (CDec(betOverLimit) * 2)
                                        End If
                                    End If
                                Else
                                    ' All three digits differ: buy_price 4 on "123" adds 20 at
                                    ' each matching level.
                                    L3upT = CDec(L3upT) + (CDec(betOverLimit) * 5)
                                    If permission = รหัสบุคคล Then
                                        L3up_cT = CDec(L3up_cT) + (CDec(betOverLimit) * 5)
                                        If display = แผ่นที่ Then
                                            L3up_pT = CDec(L3up_pT) + (CDec(betOverLimit) * 5)
                                        End If
                                    End If
                                End If
' Target of the triple jump. It ends the "ประกอบ" branch, so control leaves the gallery If and the
' "ปกติ" and "ล่าง" branches never run for that row.
pass3:
                            ElseIf type = "ปกติ" Then
                                ' With gallery "ปกติ", the second stake of a three-digit top row
                                ' is booked once as three-digit tod, with no multiplier. For
                                ' example, "123" with buy_num 10 and buy_price 5 adds 10 to L3upT
                                ' and 5 to L3todT.
                                L3todT = CDec(L3todT) + CDec(betOverLimit)
                                If permission = รหัสบุคคล Then
                                    L3tod_cT = CDec(L3tod_cT) + CDec(betOverLimit)
                                    If display = แผ่นที่ Then
                                        L3tod_pT = CDec(L3tod_pT) + CDec(betOverLimit)
                                    End If
                                End If
                            ElseIf type = "ล่าง" Then
                                ' With gallery "ล่าง", the second stake goes to the three-bottom
                                ' totals. Any other gallery value books only the first stake.
                                L3downT = CDec(L3downT) + CDec(betOverLimit)
                                If permission = รหัสบุคคล Then
                                    L3down_cT = CDec(L3down_cT) + CDec(betOverLimit)
                                    If display = แผ่นที่ Then
                                        L3down_pT = CDec(L3down_pT) + CDec(betOverLimit)
                                    End If
                                End If

                            End If
                        End If

                        ' This tally runs for every top row that gets this far, whatever its
                        ' length. It reads the raw column text again rather than the cleaned
                        ' values, so an empty buy_num or buy_price is skipped here instead of
                        ' being counted as 0.
                        If LAST_NUM = data_local.DataInDB.Rows(idx)("buy_type").ToString And LAST_MODE = data_local.DataInDB.Rows(idx)("gallery").ToString Then
                            If data_local.DataInDB.Rows(idx)("buy_num").ToString <> "" Then
                                Lastbet = Lastbet + CDec(data_local.DataInDB.Rows(idx)("buy_num").ToString)
                            End If
                            If data_local.DataInDB.Rows(idx)("buy_price").ToString <> "" Then
                                LastBetOver = LastBetOver + CDec(data_local.DataInDB.Rows(idx)("buy_price").ToString)
                            End If
                        End If
                    ElseIf L_MODE = DOWN Then
                        ' Bottom branch. It follows the same steps as the top branch, with three
                        ' differences: one-digit rows go to run-bottom, the second stake of a
                        ' two-digit row goes to two-bottom for both gallery values, and a
                        ' three-digit row books its second stake only for "ประกอบ".
                        num = data_local.DataInDB.Rows(idx)("buy_type").ToString
                        limit3top = data_local.DataInDB.Rows(idx)("buy_num").ToString
                        betOverLimit = data_local.DataInDB.Rows(idx)("buy_price").ToString
                        permission = data_local.DataInDB.Rows(idx)("ref").ToString
                        display = data_local.DataInDB.Rows(idx)("reference").ToString
                        type = data_local.DataInDB.Rows(idx)("gallery").ToString
                        If num = "" Then
                            Continue For
                        End If
                        If limit3top = "" Then limit3top = 0
                        If betOverLimit = "" Then betOverLimit = 0
                        ' As in the top branch, a buy_price that is not a number throws here,
                        ' before any addition, so the row is skipped whole.
                        betOverLimit = CDec(betOverLimit)
                        If num.Length = 1 Then
                            ' Example: "4" with buy_num 25 adds 25 to LrunDownT and nothing else.
                            LrunDownT = CDec(LrunDownT) + CDec(limit3top)
                            If permission = รหัสบุคคล Then
                                LrunDown_cT = CDec(LrunDown_cT) + CDec(limit3top)
                                If display = แผ่นที่ Then
                                    LrunDown_pT = CDec(LrunDown_pT) + CDec(limit3top)
                                End If
                            End If
                        ElseIf num.Length = 2 Then
                            If num = "ตองทั้ง" Then
                                L2downT = CDec(L2downT) + limit3top * 10
                                If permission = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + limit3top * 10
                                    If display = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + limit3top * 10
                                    End If
                                End If
                            ElseIf num.IndexOf("*") = 0 Then
                                ' The star and dash rules match the top side. buy_num 20 on "*5"
                                ' adds 200 to L2downT, and on "5-" it adds 380.
                                L2downT = CDec(L2downT) + limit3top * 10
                                If permission = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + limit3top * 10
                                    If display = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + limit3top * 10
                                    End If
                                End If
                            ElseIf num.IndexOf("*") = 1 Then
                                L2downT = CDec(L2downT) + limit3top * 10
                                If permission = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + limit3top * 10
                                    If display = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + limit3top * 10
                                    End If
                                End If
                            ElseIf num.IndexOf("-") <> -1 Then
                                L2downT = CDec(L2downT) + limit3top * 19
                                If permission = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + limit3top * 19
                                    If display = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + limit3top * 19
                                    End If
                                End If
                            Else
                                L2downT = CDec(L2downT) + limit3top
                                If permission = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + limit3top
                                    If display = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + limit3top
                                    End If
                                End If
                            End If
                            ' On the bottom side both gallery values send the second stake to
                            ' two-bottom.
                            If type = "ประกอบ" Or type = "ปกติ" Then
                                ' Example: "25" with buy_num 10 and buy_price 5 adds 15 to L2downT
                                ' whether gallery is "ปกติ" or "ประกอบ". Any other gallery adds
                                ' only the 10.
                                L2downT = CDec(L2downT) + betOverLimit
                                If permission = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + betOverLimit
                                    If display = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + betOverLimit
                                    End If
                                End If
                            End If
                        ElseIf num.Length = 3 Then

                            ' The first stake of a three-digit bottom row always lands in
                            ' three-bottom, before the gallery test is made.
                            L3downT = CDec(L3downT) + limit3top
                            If permission = รหัสบุคคล Then
                                L3down_cT = CDec(L3down_cT) + limit3top
                                If display = แผ่นที่ Then
                                    L3down_pT = CDec(L3down_pT) + limit3top
                                End If
                            End If
                            If type = "ประกอบ" Then
                                Dim bln As Boolean = False
                                Dim ch1 As String = num(0).ToString
                                Dim ch2 As String = num(1).ToString
                                Dim ch3 As String = num(2).ToString


                                If ch1 = ch2 Or ch1 = ch3 Or ch2 = ch3 Then bln = True
                                ' Same rule as on the top side. Here the second stake of a
                                ' three-digit row is booked only for "ประกอบ" rows; other gallery
                                ' values add nothing.
                                If (ch1 = ch2) And (ch2 = ch3) Then
                                    GoTo pass2
                                End If
                                If bln Then
                                    ' One repeated digit: buy_price 3 on "112" adds 6.
                                    L3downT = CDec(L3downT) + (CDec(betOverLimit) * 2)
                                    If permission = รหัสบุคคล Then
                                        L3down_cT = CDec(L3down_cT) + (CDec(betOverLimit) * 2)
                                        If display = แผ่นที่ Then
                                            L3down_pT = CDec(L3down_pT) + (CDec(betOverLimit) * 2)
                                        End If
                                    End If
                                Else
                                    ' All digits differ: buy_price 3 on "123" adds 15.
                                    L3downT = CDec(L3downT) + (CDec(betOverLimit) * 5)
                                    If permission = รหัสบุคคล Then
                                        L3down_cT = CDec(L3down_cT) + (CDec(betOverLimit) * 5)
                                        If display = แผ่นที่ Then
                                            L3down_pT = CDec(L3down_pT) + (CDec(betOverLimit) * 5)
                                        End If
                                    End If
                                End If
                            End If
' pass2 sits after the gallery If. The triple jump therefore skips only the second-stake booking,
' and the row then falls through to the LAST_NUM tally like any other bottom row.
pass2:
                        End If
                        If LAST_NUM = data_local.DataInDB.Rows(idx)("buy_type").ToString And LAST_MODE = data_local.DataInDB.Rows(idx)("gallery").ToString Then
                            If data_local.DataInDB.Rows(idx)("buy_num").ToString <> "" Then
                                Lastbet = Lastbet + CDec(data_local.DataInDB.Rows(idx)("buy_num").ToString)
                            End If
                            If data_local.DataInDB.Rows(idx)("buy_price").ToString <> "" Then
                                LastBetOver = LastBetOver + CDec(data_local.DataInDB.Rows(idx)("buy_price").ToString)
                            End If
                        End If
                    ElseIf L_MODE = TOD Then
                        ' Tod branch. Unlike the top and bottom branches, buy_price is never
                        ' converted here, so a buy_price that is not a number does not stop the
                        ' row's first stake from being booked.
                        num = data_local.DataInDB.Rows(idx)("buy_type").ToString
                        limit3top = data_local.DataInDB.Rows(idx)("buy_num").ToString
                        betOverLimit = data_local.DataInDB.Rows(idx)("buy_price").ToString
                        permission = data_local.DataInDB.Rows(idx)("ref").ToString
                        display = data_local.DataInDB.Rows(idx)("reference").ToString
                        type = data_local.DataInDB.Rows(idx)("gallery").ToString
                        If num = "" Then
                            Continue For
                        End If

                        If limit3top = "" Then limit3top = 0
                        If betOverLimit = "" Then betOverLimit = 0
                        ' Tod rows book only the first stake. A one-digit tod row books nothing.
                        If num.Length = 2 Then
                            ' Example: "25" with buy_num 10 adds 10 to L2todT. The order of the
                            ' digits plays no part here or in the three-digit case.
                            L2todT = CDec(L2todT) + CDec(limit3top)
                            If permission = รหัสบุคคล Then
                                L2tod_cT = CDec(L2tod_cT) + CDec(limit3top)
                                If display = แผ่นที่ Then
                                    L2tod_pT = CDec(L2tod_pT) + CDec(limit3top)
                                End If
                            End If
                        ElseIf num.Length = 3 Then
                            ' A three-digit tod row books its first stake once into L3todT: "321"
                            ' with buy_num 10 adds 10.
                            L3todT = CDec(L3todT) + limit3top
                            If permission = รหัสบุคคล Then
                                L3tod_cT = CDec(L3tod_cT) + CDec(limit3top)
                                If display = แผ่นที่ Then
                                    L3tod_pT = CDec(L3tod_pT) + CDec(limit3top)
                                End If
                            End If
                        ElseIf num.Length >= 4 Then
                            'start 45 tod
                            If ใช้ระบบ45โต๊ด = True Then


                                ' With the 4/5-digit setting on, four and five characters each get
                                ' their own totals and are booked once. Six or more characters
                                ' fall through both tests and book nothing. Example: "12345" with
                                ' buy_num 10 adds 10 to L5todT.
                                If num.Length = 4 Then
                                    L4todT = CDec(L4todT) + limit3top
                                    If permission = รหัสบุคคล Then
                                        L4tod_cT = CDec(L4tod_cT) + CDec(limit3top)
                                        If display = แผ่นที่ Then
                                            L4tod_pT = CDec(L4tod_pT) + CDec(limit3top)
                                        End If
                                    End If
                                ElseIf num.Length = 5 Then
                                    L5todT = CDec(L5todT) + limit3top
                                    If permission = รหัสบุคคล Then
                                        L5tod_cT = CDec(L5tod_cT) + CDec(limit3top)
                                        If display = แผ่นที่ Then
                                            L5tod_pT = CDec(L5tod_pT) + CDec(limit3top)
                                        End If
                                    End If
                                End If
                            Else
                                'start 6 tod
                                Dim arr As New ArrayList
                                ' Without the 4/5-digit setting, a long tod number is booked as
                                ' three-digit tod. Every choice of three different positions is
                                ' taken, its digits are sorted, and repeats are dropped, so "1123"
                                ' yields 112, 113 and 123, a count of 3.
                                Dim numText As String = num
                                ' i, j and l each walk every position, and j and l skip any
                                ' position already chosen. For n characters this gives n(n-1)(n-2)
                                ' ordered picks, 24 for "1234". The sort and duplicate check below
                                ' fold those picks into 4 sets.
                                For i As Integer = 0 To numText.Length - 1
                                    Dim g As String = ""
                                    For j As Integer = 0 To numText.Length - 1
                                        ' g is rebuilt from i at each step because the innermost
                                        ' loop overwrites it with bet digits.
                                        g = CStr(i)
                                        Dim bln As Boolean = False
                                        ' Positions are checked as single digit characters against
                                        ' the text of the indexes already chosen. This only holds
                                        ' while num has at most ten characters.
                                        For k As Integer = 0 To g.Length - 1
                                            If g(k) = j.ToString Then bln = True
                                        Next
                                        If bln Then Continue For
                                        For l As Integer = 0 To numText.Length - 1
                                            ' g is rebuilt for each l for the same reason: the
                                            ' previous l left it holding bet digits rather than
                                            ' positions.
                                            g = CStr(i) & CStr(j)
                                            Dim b5 As Boolean = False
                                            For k As Integer = 0 To g.Length - 1
                                                If g(k) = l.ToString Then b5 = True
                                            Next
                                            If b5 Then Continue For
                                            g = g & CStr(l)

                                            ' g holds position digits at this point. Each one is
                                            ' turned back into an index of numText, so the set is
                                            ' built from the bet's own digits, not from the
                                            ' positions.
                                            g = numText(g(0).ToString) & numText(g(1).ToString) & numText(g(2).ToString)
                                            ' The three characters are split into one-letter
                                            ' strings so Array.Sort can order them. "321", "213"
                                            ' and "132" all become "123".
                                            Dim c() As String = {g(0), g(1), g(2)}
                                            Array.Sort(c)
                                            g = ""
                                            For Each v As String In c
                                                g = g & v
                                            Next
                                            Dim bln2 As Boolean = False
                                            ' A linear search through the sets found so far. Only
                                            ' a set not yet in arr is added, so arr.Count ends as
                                            ' the number of distinct sets.
                                            For k As Integer = 0 To arr.Count - 1
                                                If arr(k) = g Then bln2 = True
                                            Next
                                            If bln2 = False Then arr.Add(g)
                                        Next
                                    Next
                                Next
                                ' Spreads the first stake evenly over the distinct three-digit
                                ' sets and books only what divides out. Convert.ToInt32 rounds a
                                ' half to the even neighbour. For "1234" the sets are 123, 124,
                                ' 134 and 234, so a stake of 10 gives 10 / 4 = 2.5, which rounds
                                ' to 2, and 8 is booked. A stake of 100 books all 100.
                                L3todT = CDec(L3todT) + (System.Convert.ToInt32(CDec(limit3top) / arr.Count) * arr.Count)  'ยอดในระบบ
                                ' The per-customer and per-sheet levels use the same rounded
                                ' amount, so all three levels drop the same remainder. For "1123",
                                ' a stake of 10 over 3 sets gives 3.33, which rounds to 3, and 9
                                ' is booked. num has at least four characters here, so arr holds
                                ' at least one set and the divisor is never zero.
                                If permission = รหัสบุคคล Then
                                    L3tod_cT = CDec(L3tod_cT) + (System.Convert.ToInt32(CDec(limit3top) / arr.Count) * arr.Count) 'คนนี้
                                    If display = แผ่นที่ Then
                                        L3tod_pT = CDec(L3tod_pT) + (System.Convert.ToInt32(CDec(limit3top) / arr.Count) * arr.Count) 'เฉพาะแผ่น
                                    End If
                                End If
                            End If
                            'end 4,5tod
                        End If

                        ' The same LAST_NUM and LAST_MODE tally as in the top and bottom branches.
                        ' Header rows and rows with an empty number never reach it.
                        If LAST_NUM = data_local.DataInDB.Rows(idx)("buy_type").ToString And LAST_MODE = data_local.DataInDB.Rows(idx)("gallery").ToString Then
                            If data_local.DataInDB.Rows(idx)("buy_num").ToString <> "" Then
                                Lastbet = Lastbet + CDec(data_local.DataInDB.Rows(idx)("buy_num").ToString)
                            End If
                            If data_local.DataInDB.Rows(idx)("buy_price").ToString <> "" Then
                                LastBetOver = LastBetOver + CDec(data_local.DataInDB.Rows(idx)("buy_price").ToString)
                            End If
                        End If

                    ElseIf L_MODE = GROUP Then

                        ' Group branch. The bet number is expanded into the list of three-digit
                        ' numbers it covers, and the first stake is charged once for each of them.
                        num = data_local.DataInDB.Rows(idx)("buy_type").ToString
                        limit3top = data_local.DataInDB.Rows(idx)("buy_num").ToString
                        betOverLimit = data_local.DataInDB.Rows(idx)("buy_price").ToString
                        permission = data_local.DataInDB.Rows(idx)("ref").ToString
                        display = data_local.DataInDB.Rows(idx)("reference").ToString
                        type = data_local.DataInDB.Rows(idx)("gallery").ToString
                        If num = "" Then
                            Continue For
                        End If

                        If limit3top = "" Then limit3top = 0
                        If betOverLimit = "" Then betOverLimit = 0
                        ' A new list is made for each row, so each row's count starts at zero and
                        ' entries from earlier rows never mix in.
                        Dim arr As New ArrayList
                        If num.Length = 1 Then
                            Dim numText As String = num
                            ' A one-digit group bet covers every string from 000 to 999 that
                            ' contains that digit; Format pads 7 to "007" so leading zeros count.
                            ' That is 271 numbers (1000 minus the 729 without the digit), so a
                            ' stake of 5 books 1355 on three-top.
                            For j As Integer = 0 To 999
                                ' IndexOf looks for the digit anywhere in the padded string, so
                                ' "0" also matches 000 and every number below 100 through its
                                ' leading zeros.
                                If Format(j, "000").ToString.IndexOf(numText) <> -1 Then
                                    Dim Bln4 As Boolean = False
                                    For k As Integer = 0 To arr.Count - 1
                                        If arr(k) = (Format(j, "000").ToString) Then Bln4 = True : Exit For
                                    Next
                                    If Bln4 = False Then arr.Add(Format(j, "000").ToString)
                                End If
                            Next
                        ElseIf num.Length = 2 Then
                            Dim numText As String = num
                            ' With a doubled digit such as "55", the three placements (x55, 5x5,
                            ' 55x) overlap only at 555. That leaves 28 numbers: every three-digit
                            ' string with at least two 5s.
                            If numText(0) = numText(1) Then
                                For j As Integer = 0 To 9
                                    ' The first placement fills an empty list, so it needs no
                                    ' duplicate check: "55" gives 055 to 955.
                                    arr.Add(j & numText)
                                Next
                                For j As Integer = 0 To 9
                                    Dim Bln4 As Boolean = False
                                    For k As Integer = 0 To arr.Count - 1
                                        ' These are the 5x5 placements. Only 555, already added,
                                        ' is refused here.
                                        If arr(k) = (numText(0) & j & numText(1)) Then Bln4 = True
                                    Next
                                    If Bln4 = False Then arr.Add(numText(0) & j & numText(1))
                                Next
                                For j As Integer = 0 To 9
                                    Dim Bln4 As Boolean = False
                                    For k As Integer = 0 To arr.Count - 1
                                        ' These are the 55x placements. 555 is refused again,
                                        ' which leaves 9 new numbers.
                                        If arr(k) = (numText & j) Then Bln4 = True
                                    Next
                                    If Bln4 = False Then arr.Add(numText & j)
                                Next
                            Else
                                ' Two different digits such as "12" are placed in all three
                                ' position pairs, in both orders. After repeats are dropped this
                                ' leaves 54 numbers: every three-digit string containing both a 1
                                ' and a 2.
                                For j As Integer = 0 To 9
                                    ' These are the x12 placements: ten new numbers from 012 to
                                    ' 912.
                                    arr.Add(j & numText)
                                Next
                                For j As Integer = 0 To 9
                                    Dim Bln4 As Boolean = False
                                    For k As Integer = 0 To arr.Count - 1
                                        If arr(k) = (numText(0) & j & numText(1)) Then Bln4 = True
                                    Next
                                    If Bln4 = False Then arr.Add(numText(0) & j & numText(1))
                                Next
                                For j As Integer = 0 To 9
                                    Dim Bln4 As Boolean = False
                                    For k As Integer = 0 To arr.Count - 1
                                        If arr(k) = (numText & j) Then Bln4 = True
                                    Next
                                    If Bln4 = False Then arr.Add(numText & j)
                                Next
                                ' The digits are swapped so the next three loops add the reversed
                                ' placements. The duplicate checks keep strings already added by
                                ' the forward loops from counting twice.
                                numText = numText(1) & numText(0)
                                For j As Integer = 0 To 9
                                    Dim Bln4 As Boolean = False
                                    For k As Integer = 0 To arr.Count - 1
                                        ' With the reversed "21", this loop refuses 121, which the
                                        ' forward 12x loop already added.
                                        If arr(k) = (j & numText) Then Bln4 = True
                                    Next
                                    If Bln4 = False Then arr.Add(j & numText)
                                Next
                                For j As Integer = 0 To 9
                                    Dim Bln4 As Boolean = False
                                    For k As Integer = 0 To arr.Count - 1
                                        If arr(k) = (numText(0) & j & numText(1)) Then Bln4 = True
                                    Next
                                    If Bln4 = False Then arr.Add((numText(0) & j & numText(1)))
                                Next
                                For j As Integer = 0 To 9
                                    Dim Bln4 As Boolean = False
                                    For k As Integer = 0 To arr.Count - 1
                                        If arr(k) = (numText & j) Then Bln4 = True
                                    Next
                                    If Bln4 = False Then arr.Add(numText & j)
                                Next
                            End If
                        ElseIf num.Length = 3 Then
                            Dim numText As String = num
                            ' The six fixed orderings cover every arrangement of three positions,
                            ' and duplicates are dropped. So "123" yields 6, "112" yields 3 and
                            ' "111" yields 1.
                            For j As Integer = 1 To 6
                                Dim perm As String = ""
                                If j = 1 Then
                                    perm = numText
                                ElseIf j = 2 Then
                                    perm = numText(0) & numText(2) & numText(1)
                                ElseIf j = 3 Then
                                    perm = numText(1) & numText(0) & numText(2)
                                ElseIf j = 4 Then
                                    perm = numText(1) & numText(2) & numText(0)
                                ElseIf j = 5 Then
                                    perm = numText(2) & numText(0) & numText(1)
                                ElseIf j = 6 Then
                                    perm = numText(2) & numText(1) & numText(0)
                                End If
                                Dim Bln4 As Boolean = False
                                For k As Integer = 0 To arr.Count - 1
                                    ' Equal permutations from repeated digits are refused here.
                                    ' For "112", the orders that only swap the two 1s collapse,
                                    ' which is how it ends at 3.
                                    If arr(k) = perm Then Bln4 = True
                                Next
                                If Bln4 = False Then arr.Add(perm)
                            Next

                        ElseIf num.Length >= 4 Then
                            '4,5 start
                            Dim numText As String = num
                            ' For four or more digits, every ordered choice of three different
                            ' positions is kept without sorting. So "1234" yields 4 × 3 × 2 = 24
                            ' numbers, and repeated digits lower the count through the duplicate
                            ' check.
                            For j As Integer = 0 To numText.Length - 1
                                Dim Str As String = ""
                                For k As Integer = 0 To numText.Length - 1
                                    ' Str is reset from j each time because the inner loop
                                    ' replaces it with bet digits, as g is in the tod branch.
                                    Str = CStr(j)
                                    Dim b4 As Boolean = False
                                    For m As Integer = 0 To Str.Length - 1
                                        If Str(m) = k.ToString Then b4 = True
                                    Next
                                    If b4 Then Continue For
                                    For L As Integer = 0 To numText.Length - 1
                                        Str = CStr(j) & CStr(k)
                                        Dim b5 As Boolean = False
                                        For m As Integer = 0 To Str.Length - 1
                                            If Str(m) = L.ToString Then b5 = True
                                        Next
                                        If b5 Then Continue For
                                        Str = Str & CStr(L)

                                        ' Str holds three position digits here. It is replaced by
                                        ' the bet digits at those positions, in the chosen order
                                        ' and without sorting.
                                        Str = numText(Str(0).ToString) & numText(Str(1).ToString) & numText(Str(2).ToString)

                                        Dim Bln6 As Boolean = False
                                        For m As Integer = 0 To arr.Count - 1
                                            If arr(m) = Str Then Bln6 = True
                                        Next
                                        ' Example: "1123" gives 12 distinct ordered numbers: 6
                                        ' orders of 1, 2, 3 plus 3 each of 1, 1, 2 and 1, 1, 3.
                                        ' With buy_num 5 that books 60.
                                        If Bln6 = False Then arr.Add(Str)
                                    Next
                                Next
                            Next
                            '4,5 end
                        End If
                        ' Every group bet is booked on three-top, as the count of generated
                        ' numbers times the first stake. The second stake of a group row is never
                        ' booked.
                        L3upT = CDec(L3upT) + (arr.Count * CDec(limit3top)) 'ยอดในระบบ
                        ' The per-customer and per-sheet levels get the same product as the system
                        ' total, under the same ref and reference tests as the other branches.
                        If permission = รหัสบุคคล Then
                            L3up_cT = CDec(L3up_cT) + (arr.Count * CDec(limit3top)) 'คนนี้
                            If display = แผ่นที่ Then
                                L3up_pT = CDec(L3up_pT) + (arr.Count * CDec(limit3top)) 'เฉพาะแผ่น
                            End If
                        End If

                        If LAST_NUM = data_local.DataInDB.Rows(idx)("buy_type").ToString And LAST_MODE = data_local.DataInDB.Rows(idx)("gallery").ToString Then
                            If data_local.DataInDB.Rows(idx)("buy_num").ToString <> "" Then
                                Lastbet = Lastbet + CDec(data_local.DataInDB.Rows(idx)("buy_num").ToString)
                            End If
                            If data_local.DataInDB.Rows(idx)("buy_price").ToString <> "" Then
                                LastBetOver = LastBetOver + CDec(data_local.DataInDB.Rows(idx)("buy_price").ToString)
                            End If
                        End If
                    End If
                Catch
                End Try
            Next
        Catch

        End Try
        ' After a pass the thread stays in this loop. No statement leaves it except the jump back
        ' to the label, so the totals keep their last values until the next request.
        While True
            ' Polls every 100 ms. The flag is cleared here and again at the label, so a request
            ' that arrives while the rows are being read is caught by the check at the top of the
            ' row loop.
            System.Threading.Thread.Sleep(100)
            If sumnow = True Then

                sumnow = False
                ' Every path back to the label runs the label's own reset. This reset, like the
                ' one in the row loop, only zeroes the totals a little sooner. A new total needs
                ' at least the label's reset to keep one pass from adding onto another.
                L2upT = 0
                L3upT = 0
                L2downT = 0
                L3downT = 0
                L2todT = 0
                L3todT = 0
                L4todT = 0
                L5todT = 0
                LrunUpT = 0
                LrunDownT = 0

                L2up_cT = 0
                L3up_cT = 0
                L2down_cT = 0
                L3down_cT = 0
                L2tod_cT = 0
                L3tod_cT = 0
                L4tod_cT = 0
                L5tod_cT = 0
                LrunUp_cT = 0
                LrunDown_cT = 0

                L2up_pT = 0
                L3up_pT = 0
                L2down_pT = 0
                L3down_pT = 0
                L2tod_pT = 0
                L3tod_pT = 0
                L4tod_pT = 0
                L5tod_pT = 0
                LrunUp_pT = 0
                LrunDown_pT = 0
                lastNumLocal = LAST_NUM
                Lastbet = 0
                LastBuyType = ""
                LastBetOver = 0
                num = ""
                limit3top = ""
                betOverLimit = ""
                permission = ""
                display = ""
                type = ""
                ' Returns to the label, which clears sumnow again and recounts every row from the
                ' first.
                GoTo ProcessTheadX

            End If
        End While
    End Sub


End Class
