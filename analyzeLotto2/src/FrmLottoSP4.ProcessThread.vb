' Adds up bet amounts from the rows of data_local.DataInDB into shared running totals, one per bet
' category: two- and three-digit up and down, two- to five-digit tod, and single-digit up and down
' run. Each category is kept at three levels: every counted row, rows whose user_sale equals
' รหัสบุคคล, and, among those, rows whose page_tag equals แผ่นที่. Section header rows set L_MODE,
' and L_MODE decides how each following row is counted. Group and permutation entries are expanded
' into the numbers they cover, so the stake is multiplied by the size of that set. After a full
' pass the code polls sumnow every 100 ms, and once sumnow is set it clears every total and scans
' again from the first row.
Imports DevComponents.DotNetBar
Imports System.Data.SqlClient
Imports System.Threading
Imports analyze_Lotto2.CheckWin
Imports analyze_Lotto2.LottoModule

Partial Public Class FrmLottoSP4
    Inherits Office2007Form

    ''' <summary>
    ''' Takes no arguments and returns nothing; all of its output goes into the shared total fields.
    ''' Those fields grow row by row, so any reader during a pass sees partial sums. The method only
    ''' returns when a counted row has an empty type_mode; otherwise it keeps scanning and waiting
    ''' without end.
    ''' </summary>
    Private Sub ProcessThread()
        ' SUM2 and SUM2_1 collect the raw type_money and type_money_down of rows that match
        ' LAST_NUM and LAST_MODE. They are cleared on every restart.
        Dim NUM4 As String = LAST_NUM
        Dim SUM2 As Decimal = 0
        Dim CalcTYPE As String = ""
        Dim SUM2_1 As Decimal = 0

        ' Declared as Object so each can hold either the row's text or the integer 0 used for
        ' blanks. Expressions such as check_money * 10 then convert the text at run time, so a
        ' non-numeric stake throws and the inner Catch skips the rest of that row.
        Dim check_Lotto As Object = ""
        Dim check_money As Object = ""
        Dim check_moneyHalf As Object = ""
        Dim check_User As Object = ""
        Dim check_Page As Object = ""
        Dim check_ModeSilp As Object = ""
        Dim chk_dubblenum As Boolean
' Restart point. Every total and working value is zeroed here before the first row is read, and
' sumnow is cleared so the request that caused the restart is handled only once.
runs:
        sumnow = False
        NUM4 = LAST_NUM
        SUM2 = 0
        CalcTYPE = ""
        SUM2_1 = 0
        check_Lotto = ""
        check_money = ""
        check_moneyHalf = ""
        check_User = ""
        check_Page = ""
        check_ModeSilp = ""

        ' The T fields count every row, the _cT fields only rows of the matching user, and the _pT
        ' fields only those rows that are also on the matching page. Because the checks are
        ' nested, a _pT total never exceeds its _cT total, and a _cT total never exceeds its T
        ' total, as long as stakes are non-negative.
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
        ' Outer guard: an exception raised outside the per-row handler ends the pass early and
        ' falls through to the polling wait, keeping whatever was added so far.
        Try
            ' The upper bound is evaluated once when the loop starts, so rows added during a pass
            ' are only seen after the next restart.
            For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                ' A restart request is checked before each row, so a long pass is abandoned at the
                ' next row rather than finished first.
                If sumnow = True Then
                    NUM4 = LAST_NUM
                    SUM2 = 0
                    CalcTYPE = ""
                    SUM2_1 = 0
                    check_Lotto = ""
                    check_money = ""
                    check_moneyHalf = ""
                    check_User = ""
                    check_Page = ""
                    check_ModeSilp = ""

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

                    ' Leaves both the For loop and the Try block and restarts at row 0. The reset
                    ' at runs repeats this zeroing, so both sets of zeroing must be kept in step
                    ' when a new total is added.
                    GoTo runs
                End If
                ' Per-row guard. A failure skips only the remaining steps of the current row, and
                ' amounts already added for that row stay in the totals. For example, a two-digit
                ' row can add its full stake to L2upT and then fail while converting its half
                ' stake.
                Try
                    ' A row whose type_mode equals UP, DOWN, TOD or GROUP is a section header. It
                    ' only switches L_MODE and adds nothing to any total.
                    If (data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString = UP Or
                    data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString = DOWN Or
                    data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString = TOD Or
                    data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString = GROUP) Then
                        L_MODE = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString
                        Continue For
                    ElseIf data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.mode).ToString = "╩▒Â╣━¢╕ßþ" Then
                        L_MODE = UP
                    ElseIf data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.mode).ToString = "╩▒Â╣Áí" Then
                        L_MODE = DOWN
                    ElseIf data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.mode).ToString = "π▀Á★¢╣╗Net" Then
                        L_MODE = TOD
                    ElseIf data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.mode).ToString = "─│╝╣└íþ" Then
                        L_MODE = GROUP
                    End If

                    ' Up section: the full stake goes to the up totals for one, two and three
                    ' digits, and PayMode decides where the half stake goes.
                    If L_MODE = UP Then ' ╩▒Â╣━¢╕ßþ
                        check_Lotto = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString
                        check_money = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString
                        check_moneyHalf = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString
                        check_User = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.user_sale).ToString
                        check_Page = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.page_tag).ToString
                        check_ModeSilp = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.PayMode).ToString
                        ' An empty bet number ends the whole method, not just this row. The totals
                        ' stay at their partial values, and sumnow is no longer polled after that.
                        If check_Lotto = "" Then
                            Exit Sub
                        End If
                        ' A blank stake or half stake becomes 0, so the row can still pass through
                        ' the arithmetic while adding nothing.
                        If check_money = "" Then
                            check_money = 0
                        End If
                        If check_moneyHalf = "" Then
                            check_moneyHalf = 0
                        End If
                        ' Branches on the length of the bet number: 1 feeds the run totals, 2 the
                        ' two-digit totals and 3 the three-digit totals. Other lengths add nothing
                        ' here but still reach the LAST_NUM check below.
                        If check_Lotto.Length = 1 Then
                            LrunUpT = CDec(LrunUpT) + CDec(check_money)
                            If check_User = รหัสบุคคล Then
                                LrunUp_cT = CDec(LrunUp_cT) + CDec(check_money)
                                If check_Page = แผ่นที่ Then
                                    LrunUp_pT = CDec(LrunUp_pT) + CDec(check_money)
                                End If
                            End If
                        ElseIf check_Lotto.Length = 2 Then
                            ' Two-digit bets. A plain entry adds its stake once, and the patterns
                            ' below multiply it by 10 or 19. For example, a stake of "20"
                            ' multiplied by 10 adds 200.
                            If check_Lotto = "เลขบน" Then
                                L2upT = CDec(L2upT) + check_money * 10
                                If check_User = รหัสบุคคล Then
                                    L2up_cT = CDec(L2up_cT) + check_money * 10
                                    If check_Page = แผ่นที่ Then
                                        L2up_pT = CDec(L2up_pT) + check_money * 10
                                    End If
                                End If
                            Else
                                If check_Lotto.IndexOf("") = 0 Then
                                    L2upT = CDec(L2upT) + check_money * 10
                                    If check_User = รหัสบุคคล Then
                                        L2up_cT = CDec(L2up_cT) + check_money * 10
                                        If check_Page = แผ่นที่ Then
                                            L2up_pT = CDec(L2up_pT) + check_money * 10
                                        End If
                                    End If
                                ElseIf check_Lotto.IndexOf("") = 1 Then
                                    L2upT = CDec(L2upT) + check_money * 10
                                    If check_User = รหัสบุคคล Then
                                        L2up_cT = CDec(L2up_cT) + check_money * 10
                                        If check_Page = แผ่นที่ Then
                                            L2up_pT = CDec(L2up_pT) + check_money * 10
                                        End If
                                    End If
                                Else
                                    ' An entry containing "-" counts the stake 19 times, so a
                                    ' stake of 5 adds 95.
                                    If check_Lotto.IndexOf("-") <> -1 Then
                                        L2upT = CDec(L2upT) + check_money * 19
                                        If check_User = รหัสบุคคล Then
                                            L2up_cT = CDec(L2up_cT) + check_money * 19
                                            If check_Page = แผ่นที่ Then
                                                L2up_pT = CDec(L2up_pT) + check_money * 19
                                            End If
                                        End If
                                    Else

                                        ' Any other two-digit entry adds its stake once.
                                        L2upT = CDec(L2upT) + check_money
                                        If check_User = รหัสบุคคล Then
                                            L2up_cT = CDec(L2up_cT) + check_money
                                            If check_Page = แผ่นที่ Then
                                                L2up_pT = CDec(L2up_pT) + check_money
                                            End If
                                        End If
                                    End If

                                End If
                            End If
                            ' For two-digit bets the half stake is routed by PayMode: one fixed
                            ' text sends it to the two-digit down totals and another to the
                            ' two-digit up totals. A single row can therefore feed both the up and
                            ' the down totals, and any other PayMode adds no half stake.
                            If check_ModeSilp = "▀┴í▀íÁ" Then
                                L2downT = CDec(L2downT) + check_moneyHalf
                                If check_User = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + check_moneyHalf
                                    If check_Page = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + check_moneyHalf
                                    End If
                                End If
                            ElseIf check_ModeSilp = "πÁí⌐║╩º╣" Then
                                L2upT = CDec(L2upT) + check_moneyHalf
                                If check_User = รหัสบุคคล Then
                                    L2up_cT = CDec(L2up_cT) + check_moneyHalf
                                    If check_Page = แผ่นที่ Then
                                        L2up_pT = CDec(L2up_pT) + check_moneyHalf
                                    End If
                                End If
                            End If
                        ElseIf check_Lotto.Length = 3 Then
                            ' Three-digit bets always add the full stake to the three-digit up
                            ' totals. PayMode then decides whether, and where, the half stake is
                            ' added.
                            L3upT = CDec(L3upT) + check_money
                            If check_User = รหัสบุคคล Then
                                L3up_cT = CDec(L3up_cT) + check_money
                                If check_Page = แผ่นที่ Then
                                    L3up_pT = CDec(L3up_pT) + check_money
                                End If
                            End If
                            ' For this PayMode the half stake is multiplied by the number of other
                            ' orderings of the three digits: 5 when all differ, 2 when exactly two
                            ' match, and 0 when all three match. Examples with a half stake of 10:
                            ' "123" adds 50, "112" adds 20 and "111" adds nothing.
                            If check_ModeSilp = "πÁí⌐║╩º╣" Then
                                Dim Must6 As Boolean = False
                                ' Indexing the Object resolves at run time to the string's
                                ' character, which is then stored as a one-character String.
                                Dim num1 As String = check_Lotto(0)
                                Dim num2 As String = check_Lotto(1)
                                Dim num3 As String = check_Lotto(2)
                                If num1 = num2 Or num1 = num3 Or num2 = num3 Then
                                    Must6 = True
                                End If
                                ' When all three digits are the same there is no other ordering,
                                ' so the jump skips both multipliers.
                                If num1 = num2 And num2 = num3 Then
                                    GoTo chk
                                End If


                                If Must6 = True Then
                                    L3upT = CDec(L3upT) + (CDec(check_moneyHalf) * 2)
                                    If check_User = รหัสบุคคล Then
                                        L3up_cT = CDec(L3up_cT) + (CDec(check_moneyHalf) * 2)
                                        If check_Page = แผ่นที่ Then
                                            L3up_pT = CDec(L3up_pT) + (CDec(check_moneyHalf) * 2)
                                        End If
                                    End If
                                Else
                                    L3upT = CDec(L3upT) + (CDec(check_moneyHalf) * 5)
                                    If check_User = รหัสบุคคล Then
                                        L3up_cT = CDec(L3up_cT) + (CDec(check_moneyHalf) * 5)
                                        If check_Page = แผ่นที่ Then
                                            L3up_pT = CDec(L3up_pT) + (CDec(check_moneyHalf) * 5)
                                        End If
                                    End If
                                End If
chk:

                            Else
                                ' Under the other two PayMode texts the half stake goes once to
                                ' the three-digit tod totals or to the three-digit down totals.
                                ' Any other PayMode adds no half stake.
                                If check_ModeSilp = "▀┴í▀íÁ" Then
                                    L3todT = CDec(L3todT) + CDec(check_moneyHalf)
                                    If check_User = รหัสบุคคล Then
                                        L3tod_cT = CDec(L3tod_cT) + CDec(check_moneyHalf)
                                        If check_Page = แผ่นที่ Then
                                            L3tod_pT = CDec(L3tod_pT) + CDec(check_moneyHalf)
                                        End If
                                    End If
                                ElseIf check_ModeSilp = "πÁí╩ñºπÁ" Then
                                    L3downT = CDec(L3downT) + CDec(check_moneyHalf)
                                    If check_User = รหัสบุคคล Then
                                        L3down_cT = CDec(L3down_cT) + CDec(check_moneyHalf)
                                        If check_Page = แผ่นที่ Then
                                            L3down_pT = CDec(L3down_pT) + CDec(check_moneyHalf)
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' After the section-specific totals, a row whose number equals LAST_NUM
                        ' and whose PayMode equals LAST_MODE adds its raw stakes to SUM2 and
                        ' SUM2_1. No multipliers are applied, and a blank column is skipped
                        ' instead of being converted.
                        If LAST_NUM = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString And LAST_MODE = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.PayMode).ToString Then
                            If Not data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString = "" Then
                                SUM2 += CDec(data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString)
                            End If
                            If Not data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString = "" Then
                                SUM2_1 += CDec(data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString)
                            End If
                        End If

                    ElseIf L_MODE = DOWN Then '╩▒Â╣Áí
                        ' Down section. It reads the same columns as the up section and feeds the
                        ' down totals, with the differences noted below.
                        check_Lotto = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString
                        check_money = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString
                        check_moneyHalf = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString
                        check_User = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.user_sale).ToString
                        check_Page = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.page_tag).ToString
                        check_ModeSilp = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.PayMode).ToString

                        If check_Lotto = "" Then
                            Exit Sub
                        End If
                        If check_money = "" Then
                            check_money = 0
                        End If
                        If check_moneyHalf = "" Then
                            check_moneyHalf = 0
                        End If
                        ' A single digit goes to the down run totals.
                        If check_Lotto.Length = 1 Then
                            LrunDownT = CDec(LrunDownT) + CDec(check_money)
                            If check_User = รหัสบุคคล Then
                                LrunDown_cT = CDec(LrunDown_cT) + CDec(check_money)
                                If check_Page = แผ่นที่ Then
                                    LrunDown_pT = CDec(LrunDown_pT) + CDec(check_money)
                                End If
                            End If
                        ElseIf check_Lotto.Length = 2 Then
                            ' Two-digit down bets use the same multipliers as the up section (×10,
                            ' ×19 or once), added to the two-digit down totals.
                            If check_Lotto = "เลขบน" Then
                                L2downT = CDec(L2downT) + check_money * 10
                                If check_User = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + check_money * 10
                                    If check_Page = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + check_money * 10
                                    End If
                                End If
                            Else
                                If check_Lotto.IndexOf("") = 0 Then
                                    L2downT = CDec(L2downT) + check_money * 10
                                    If check_User = รหัสบุคคล Then
                                        L2down_cT = CDec(L2down_cT) + check_money * 10
                                        If check_Page = แผ่นที่ Then
                                            L2down_pT = CDec(L2down_pT) + check_money * 10
                                        End If
                                    End If
                                ElseIf check_Lotto.IndexOf("") = 1 Then
                                    L2downT = CDec(L2downT) + check_money * 10
                                    If check_User = รหัสบุคคล Then
                                        L2down_cT = CDec(L2down_cT) + check_money * 10
                                        If check_Page = แผ่นที่ Then
                                            L2down_pT = CDec(L2down_pT) + check_money * 10
                                        End If
                                    End If
                                Else
                                    If check_Lotto.IndexOf("-") <> -1 Then
                                        L2downT = CDec(L2downT) + check_money * 19
                                        If check_User = รหัสบุคคล Then
                                            L2down_cT = CDec(L2down_cT) + check_money * 19
                                            If check_Page = แผ่นที่ Then
                                                L2down_pT = CDec(L2down_pT) + check_money * 19
                                            End If
                                        End If
                                    Else

                                        L2downT = CDec(L2downT) + check_money
                                        If check_User = รหัสบุคคล Then
                                            L2down_cT = CDec(L2down_cT) + check_money
                                            If check_Page = แผ่นที่ Then
                                                L2down_pT = CDec(L2down_pT) + check_money
                                            End If
                                        End If
                                    End If

                                End If
                            End If

                            ' Here either of the two PayMode texts sends the half stake to the
                            ' two-digit down totals. In the up section those same texts split it
                            ' between the down and up totals.
                            If check_ModeSilp = "πÁí⌐║╩º╣" Or check_ModeSilp = "▀┴í▀íÁ" Then
                                L2downT = CDec(L2downT) + check_moneyHalf
                                If check_User = รหัสบุคคล Then
                                    L2down_cT = CDec(L2down_cT) + check_moneyHalf
                                    If check_Page = แผ่นที่ Then
                                        L2down_pT = CDec(L2down_pT) + check_moneyHalf
                                    End If
                                End If
                            End If
                        ElseIf check_Lotto.Length = 3 Then

                            ' The full stake of a three-digit bet goes to the three-digit down
                            ' totals. Unlike the up section, no PayMode sends its half stake to
                            ' the tod totals.
                            L3downT = CDec(L3downT) + check_money
                            If check_User = รหัสบุคคล Then
                                L3down_cT = CDec(L3down_cT) + check_money
                                If check_Page = แผ่นที่ Then
                                    L3down_pT = CDec(L3down_pT) + check_money
                                End If
                            End If
                            ' Same ordering multiplier as the up section, applied to the down
                            ' totals: 5, 2 or 0 times the half stake.
                            If check_ModeSilp = "πÁí⌐║╩º╣" Then
                                Dim Must6 As Boolean = False
                                Dim num1 As String = check_Lotto(0)
                                Dim num2 As String = check_Lotto(1)
                                Dim num3 As String = check_Lotto(2)
                                If num1 = num2 Or num1 = num3 Or num2 = num3 Then
                                    Must6 = True
                                End If
                                ' Three equal digits have no other ordering, so both multipliers
                                ' are skipped.
                                If num1 = num2 And num2 = num3 Then
                                    GoTo chk2
                                End If

                                If Must6 = True Then
                                    L3downT = CDec(L3downT) + (CDec(check_moneyHalf) * 2)
                                    If check_User = รหัสบุคคล Then
                                        L3down_cT = CDec(L3down_cT) + (CDec(check_moneyHalf) * 2)
                                        If check_Page = แผ่นที่ Then
                                            L3down_pT = CDec(L3down_pT) + (CDec(check_moneyHalf) * 2)
                                        End If
                                    End If
                                Else
                                    L3downT = CDec(L3downT) + (CDec(check_moneyHalf) * 5)
                                    If check_User = รหัสบุคคล Then
                                        L3down_cT = CDec(L3down_cT) + (CDec(check_moneyHalf) * 5)
                                        If check_Page = แผ่นที่ Then
                                            L3down_pT = CDec(L3down_pT) + (CDec(check_moneyHalf) * 5)
                                        End If
                                    End If
                                End If
chk2:

                            End If
                        End If

                        ' Same LAST_NUM and LAST_MODE accumulation as the other sections.
                        If LAST_NUM = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString And LAST_MODE = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.PayMode).ToString Then
                            If Not data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString = "" Then
                                SUM2 += CDec(data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString)
                            End If
                            If Not data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString = "" Then
                                SUM2_1 += CDec(data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString)
                            End If
                        End If

                    ElseIf L_MODE = TOD Then 'π▀Á★¢╣╗Net
                        ' Tod section: only the full stake is counted. The half stake is read but
                        ' reaches only SUM2_1 through the check at the end of this branch.
                        check_Lotto = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString
                        check_money = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString
                        check_moneyHalf = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString
                        check_User = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.user_sale).ToString
                        check_Page = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.page_tag).ToString
                        check_ModeSilp = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.PayMode).ToString

                        If check_Lotto = "" Then
                            Exit Sub
                        End If
                        If check_money = "" Then
                            check_money = 0
                        End If
                        If check_moneyHalf = "" Then
                            check_moneyHalf = 0
                        End If
                        ' Two-digit and three-digit entries add the stake once to the matching tod
                        ' totals. A single-digit entry adds nothing in this section.
                        If check_Lotto.Length = 2 Then
                            L2todT = CDec(L2todT) + CDec(check_money)
                            If check_User = รหัสบุคคล Then
                                L2tod_cT = CDec(L2tod_cT) + CDec(check_money)
                                If check_Page = แผ่นที่ Then
                                    L2tod_pT = CDec(L2tod_pT) + CDec(check_money)
                                End If
                            End If


                        ElseIf check_Lotto.Length = 3 Then
                            L3todT = CDec(L3todT) + check_money
                            If check_User = รหัสบุคคล Then
                                L3tod_cT = CDec(L3tod_cT) + CDec(check_money)
                                If check_Page = แผ่นที่ Then
                                    L3tod_pT = CDec(L3tod_pT) + CDec(check_money)
                                End If
                            End If


                        ElseIf check_Lotto.Length >= 4 Then
                            ' When ใช้ระบบ45โต๊ด is True, four- and five-digit entries get their
                            ' own tod totals and longer entries add nothing. Otherwise the entry
                            ' is split into three-digit combinations and counted as three-digit
                            ' tod.
                            If ใช้ระบบ45โต๊ด = True Then
                                If check_Lotto.Length = 4 Then
                                    L4todT = CDec(L4todT) + check_money
                                    If check_User = รหัสบุคคล Then
                                        L4tod_cT = CDec(L4tod_cT) + CDec(check_money)
                                        If check_Page = แผ่นที่ Then
                                            L4tod_pT = CDec(L4tod_pT) + CDec(check_money)
                                        End If
                                    End If

                                ElseIf check_Lotto.Length = 5 Then
                                    L5todT = CDec(L5todT) + check_money
                                    If check_User = รหัสบุคคล Then
                                        L5tod_cT = CDec(L5tod_cT) + CDec(check_money)
                                        If check_Page = แผ่นที่ Then
                                            L5tod_pT = CDec(L5tod_pT) + CDec(check_money)
                                        End If
                                    End If

                                End If
                            Else
                                ' Collects in CalcTOD every distinct set of three digits taken
                                ' from three different positions of the entry. Each set is stored
                                ' with its digits sorted, so different orderings of the same
                                ' digits count once.
                                Dim CalcTOD As New ArrayList
                                Dim STR_CalcTOD As String = check_Lotto
                                For cal As Integer = 0 To STR_CalcTOD.Length - 1
                                    Dim chk_repeat As String = ""
                                    For cal_ck As Integer = 0 To STR_CalcTOD.Length - 1
                                        ' chk_repeat holds the chosen positions as the decimal
                                        ' text of their indexes. A candidate position is rejected
                                        ' if its character already appears there, which keeps the
                                        ' three positions distinct. This one-character-per-index
                                        ' form holds for entries of up to ten characters.
                                        chk_repeat = cal
                                        chk_dubblenum = False
                                        For index As Integer = 0 To chk_repeat.Length - 1
                                            If chk_repeat(index) = cal_ck.ToString Then
                                                chk_dubblenum = True
                                            End If
                                        Next
                                        If chk_dubblenum = False Then
                                            For cal_3 As Integer = 0 To STR_CalcTOD.Length - 1
                                                chk_repeat = cal & cal_ck
                                                Dim dubble_3 As Boolean = False
                                                For index As Integer = 0 To chk_repeat.Length - 1
                                                    If chk_repeat(index) = cal_3.ToString Then
                                                        dubble_3 = True
                                                    End If
                                                Next
                                                If dubble_3 = False Then
                                                    chk_repeat &= cal_3
                                                    ' Each stored index character is converted back to a
                                                    ' number and used to pick the entry's digit at that
                                                    ' position.
                                                    chk_repeat = STR_CalcTOD(chk_repeat(0).ToString) & STR_CalcTOD(chk_repeat(1).ToString) & STR_CalcTOD(chk_repeat(2).ToString)
                                                    Dim values() As String = {chk_repeat(0), chk_repeat(1), chk_repeat(2)}
                                                    ' Sorting makes "213" and "123" the same key, and
                                                    ' the linear search below keeps each key in CalcTOD
                                                    ' only once.
                                                    Array.Sort(values)
                                                    chk_repeat = ""
                                                    For Each str As String In values
                                                        chk_repeat += str
                                                    Next
                                                    Dim CalSet As Boolean = False
                                                    For y As Integer = 0 To CalcTOD.Count - 1
                                                        If CalcTOD(y) = chk_repeat Then
                                                            CalSet = True
                                                        End If
                                                    Next
                                                    If CalSet = False Then
                                                        CalcTOD.Add(chk_repeat)
                                                    End If
                                                End If
                                            Next
                                        End If
                                    Next
                                Next

                                ' The stake is split evenly across the combinations, rounded to a
                                ' whole unit by CInt, then multiplied back. For "1234" (4
                                ' combinations) a stake of 100 gives 25 × 4 = 100, while a stake
                                ' of 10 gives CInt(2.5) = 2, so 8. For "1123" (112, 113, 123) a
                                ' stake of 100 gives 33 × 3 = 99.
                                L3todT = CDec(L3todT) + (CInt(CDec(check_money) / CalcTOD.Count) * CalcTOD.Count)

                                If check_User = รหัสบุคคล Then
                                    L3tod_cT = CDec(L3tod_cT) + (CInt(CDec(check_money) / CalcTOD.Count) * CalcTOD.Count)
                                    If check_Page = แผ่นที่ Then
                                        L3tod_pT = CDec(L3tod_pT) + (CInt(CDec(check_money) / CalcTOD.Count) * CalcTOD.Count)
                                    End If
                                End If
                            End If
                        End If

                        ' Same LAST_NUM and LAST_MODE accumulation as the other sections.
                        If LAST_NUM = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString And LAST_MODE = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.PayMode).ToString Then
                            If Not data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString = "" Then
                                SUM2 += CDec(data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString)
                            End If
                            If Not data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString = "" Then
                                SUM2_1 += CDec(data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString)
                            End If
                        End If

                    ElseIf L_MODE = GROUP Then '─│╝╣└íþ
                        ' Group section: the entry is expanded into the three-digit numbers it
                        ' covers, and ARR.Count times the stake is added to the three-digit up
                        ' totals. The half stake is not used for the totals here.
                        check_Lotto = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString
                        check_money = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString
                        check_moneyHalf = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString
                        check_User = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.user_sale).ToString
                        check_Page = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.page_tag).ToString
                        check_ModeSilp = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.PayMode).ToString

                        If check_Lotto = "" Then
                            Exit Sub
                        End If
                        If check_money = "" Then
                            check_money = 0
                        End If
                        If check_moneyHalf = "" Then
                            check_moneyHalf = 0
                        End If


                        ' ARR holds each generated three-digit string once. Every add is preceded
                        ' by a linear search, so the count reflects distinct numbers only.
                        Dim ARR As New ArrayList

                        ' A single digit covers every number from 000 to 999 that contains it
                        ' anywhere, padded to three characters. That is 1000 − 729 = 271 numbers,
                        ' so a stake of 10 adds 2710.
                        If check_Lotto.Length = 1 Then
                            Dim Calc As String = check_Lotto

                            For y As Integer = 0 To 999
                                If Format(y, "000").ToString.IndexOf(Calc) <> -1 Then

                                    Dim dubblenum As Boolean = False
                                    For index As Integer = 0 To ARR.Count - 1
                                        If ARR(index) = Format(y, "000").ToString Then
                                            dubblenum = True
                                            Exit For
                                        End If
                                    Next

                                    If dubblenum = False Then
                                        ARR.Add(Format(y, "000").ToString)
                                    End If
                                End If
                            Next

                        ElseIf check_Lotto.Length = 2 Then
                            Dim Calc As String = check_Lotto
                            ' Two equal digits, for example "55": ?55 gives 10 numbers, 5?5 adds 9
                            ' (555 is already present), and 55? adds another 9, for 28 in total.
                            If Calc(0) = Calc(1) Then
                                For z As Integer = 0 To 9
                                    ARR.Add(z & Calc)
                                Next
                                For x As Integer = 0 To 9
                                    Dim dubblenum As Boolean = False
                                    For index As Integer = 0 To ARR.Count - 1
                                        If ARR(index) = Calc(0) & x & Calc(1) Then
                                            dubblenum = True
                                        End If
                                    Next

                                    If dubblenum = False Then
                                        ARR.Add(Calc(0) & x & Calc(1))
                                    End If
                                Next
                                For x2 As Integer = 0 To 9
                                    Dim dubblenum As Boolean = False
                                    For index As Integer = 0 To ARR.Count - 1
                                        If ARR(index) = Calc & x2 Then
                                            dubblenum = True
                                        End If
                                    Next

                                    If dubblenum = False Then
                                        ARR.Add(Calc & x2)
                                    End If
                                Next
                            Else
                                ' Two different digits: the same three patterns are built for the
                                ' pair and then for the pair reversed. For "12" this yields every
                                ' three-digit string containing both a 1 and a 2, which is 54
                                ' numbers.
                                For z As Integer = 0 To 9
                                    ARR.Add(z & Calc)
                                Next
                                For x As Integer = 0 To 9
                                    Dim dubblenum As Boolean = False
                                    For index As Integer = 0 To ARR.Count - 1
                                        If ARR(index) = Calc(0) & x & Calc(1) Then
                                            dubblenum = True
                                        End If
                                    Next

                                    If dubblenum = False Then
                                        ARR.Add(Calc(0) & x & Calc(1))
                                    End If
                                Next
                                For x2 As Integer = 0 To 9
                                    Dim dubblenum As Boolean = False
                                    For index As Integer = 0 To ARR.Count - 1
                                        If ARR(index) = Calc & x2 Then
                                            dubblenum = True
                                        End If
                                    Next

                                    If dubblenum = False Then
                                        ARR.Add(Calc & x2)
                                    End If
                                Next
                                ' The pair is reversed here, and the three loops below repeat the
                                ' patterns with the digits swapped. Overlaps with the first pass
                                ' are dropped by the duplicate search.
                                Calc = Calc(1) & Calc(0)
                                For x As Integer = 0 To 9
                                    Dim dubblenum As Boolean = False
                                    For index As Integer = 0 To ARR.Count - 1
                                        If ARR(index) = x & Calc Then
                                            dubblenum = True
                                        End If
                                    Next

                                    If dubblenum = False Then
                                        ARR.Add(x & Calc)
                                    End If
                                Next
                                For x As Integer = 0 To 9
                                    Dim dubblenum As Boolean = False
                                    For index As Integer = 0 To ARR.Count - 1
                                        If ARR(index) = Calc(0) & x & Calc(1) Then
                                            dubblenum = True
                                        End If
                                    Next

                                    If dubblenum = False Then
                                        ARR.Add(Calc(0) & x & Calc(1))
                                    End If
                                Next
                                For x As Integer = 0 To 9
                                    Dim dubblenum As Boolean = False
                                    For index As Integer = 0 To ARR.Count - 1
                                        If ARR(index) = Calc & x Then
                                            dubblenum = True
                                        End If
                                    Next

                                    If dubblenum = False Then
                                        ARR.Add(Calc & x)
                                    End If
                                Next
                            End If

                        ElseIf check_Lotto.Length = 3 Then
                            ' Three digits: the six orderings by position are generated and
                            ' duplicates dropped. "123" gives 6 numbers, "112" gives 3 and "111"
                            ' gives 1.
                            Dim Calc As String = check_Lotto

                            For x As Integer = 1 To 6
                                Dim data_1 As String = ""
                                If x = 1 Then
                                    data_1 = Calc
                                ElseIf x = 2 Then
                                    data_1 = Calc(0) & Calc(2) & Calc(1)
                                ElseIf x = 3 Then
                                    data_1 = Calc(1) & Calc(0) & Calc(2)
                                ElseIf x = 4 Then
                                    data_1 = Calc(1) & Calc(2) & Calc(0)
                                ElseIf x = 5 Then
                                    data_1 = Calc(2) & Calc(0) & Calc(1)
                                ElseIf x = 6 Then
                                    data_1 = Calc(2) & Calc(1) & Calc(0)
                                End If

                                Dim DubbleNUM As Boolean = False
                                For index As Integer = 0 To ARR.Count - 1
                                    If ARR(index) = data_1 Then
                                        DubbleNUM = True
                                    End If
                                Next
                                If DubbleNUM = False Then
                                    ARR.Add(data_1)
                                End If


                            Next

                        ElseIf check_Lotto.Length >= 4 Then
                            ' Four or more digits: every ordered choice of three different
                            ' positions, kept in that order without sorting. "1234" yields 4 × 3 ×
                            ' 2 = 24 numbers, and "1123" yields 12 because equal digits produce
                            ' repeats.
                            Dim Calc As String = check_Lotto

                            For x As Integer = 0 To Calc.Length - 1
                                Dim data_2 As String = ""
                                For y As Integer = 0 To Calc.Length - 1
                                    ' Positions are tracked as the decimal text of their indexes,
                                    ' the same technique as in the tod expansion above.
                                    data_2 = x
                                    Dim data_3 As Boolean = False

                                    For index As Integer = 0 To data_2.Length - 1
                                        If data_2(index) = y.ToString Then
                                            data_3 = True
                                        End If
                                    Next

                                    If data_3 = False Then
                                        For z As Integer = 0 To Calc.Length - 1
                                            data_2 = x & y
                                            Dim data_4 As Boolean = False

                                            For index As Integer = 0 To data_2.Length - 1
                                                If data_2(index) = z.ToString Then
                                                    data_4 = True
                                                End If
                                            Next

                                            If data_4 = False Then
                                                data_2 &= z

                                                ' The three index characters are converted back to
                                                ' positions and replaced by the entry's digits at
                                                ' those positions.
                                                data_2 = Calc(data_2(0).ToString) & Calc(data_2(1).ToString) & Calc(data_2(2).ToString)

                                                Dim dataConfirmDub = False

                                                For xx = 0 To ARR.Count - 1
                                                    If ARR(xx) = data_2 Then
                                                        dataConfirmDub = True
                                                    End If
                                                Next


                                                If dataConfirmDub = False Then
                                                    ARR.Add(data_2)
                                                End If
                                            End If
                                        Next
                                    End If


                                Next



                            Next

                        End If


                        ' The stake counts once for each covered number. For example, "55" with a
                        ' stake of 10 adds 28 × 10 = 280 at each level whose user and page match.
                        L3upT = CDec(L3upT) + (ARR.Count * CDec(check_money))
                        If check_User = รหัสบุคคล Then
                            L3up_cT = CDec(L3up_cT) + (ARR.Count * CDec(check_money))
                            If check_Page = แผ่นที่ Then
                                L3up_pT = CDec(L3up_pT) + (ARR.Count * CDec(check_money))
                            End If
                        End If

                        ' Same LAST_NUM and LAST_MODE accumulation as the other sections.
                        If LAST_NUM = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_mode).ToString And LAST_MODE = data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.PayMode).ToString Then
                            If Not data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString = "" Then
                                SUM2 += CDec(data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money).ToString)
                            End If
                            If Not data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString = "" Then
                                SUM2_1 += CDec(data_local.DataInDB.Rows(i).Item(enum_lotto_dataBecause.type_money_down).ToString)
                            End If
                        End If
                    End If

                Catch : End Try

            Next
        Catch : End Try

' Reached after a full pass, or after an exception ended the pass early. The totals stay at their
' final values while the code waits here, so readers see complete sums until the next reset.
chkCancel2:
        Thread.Sleep(100)
        ' On a request, the flag is cleared and every total is zeroed. GoTo runs then zeroes them
        ' again and rescans from the first row.
        If sumnow = True Then
            sumnow = False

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

            NUM4 = LAST_NUM
            SUM2 = 0
            CalcTYPE = ""
            SUM2_1 = 0
            check_Lotto = ""
            check_money = ""
            check_moneyHalf = ""
            check_User = ""
            check_Page = ""
            check_ModeSilp = ""

            GoTo runs
        Else
            ' With no request pending, the check repeats every 100 ms without end, so this wait
            ' never leaves the method on its own.
            GoTo chkCancel2
        End If
    End Sub

End Class
