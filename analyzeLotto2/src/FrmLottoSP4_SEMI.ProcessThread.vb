' Walks the rows of data_local.DataInDBsemi in table order and adds each row's amounts into
' running totals such as LrunUpT, L2upT, L3upT, L2downT, L3downT, L2todT and L3todT, choosing the
' totals from a mode held in L_MODE. A header row or a kind column sets L_MODE, and the mode
' carries over to the rows that follow, so the order of rows decides where each amount lands. Each
' amount goes into three tallies. The ...T total always gets it. The ..._cT total gets it only
' when the row's customer equals รหัสบุคคล. The ..._pT total gets it only when, in addition, the
' sheet equals แผ่นที่. Marked two-digit numbers, group numbers and tod numbers of four or more
' digits are expanded into the count of numbers they cover, and the amount is scaled by that
' count. The totals, L_MODE and the two filters are class members; this method only reads them or
' adds to them, and never clears any of them.
Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The columns of data_local.DataInDBsemi that SUM reads: the number, its amount, the mode of
    ' the second amount, the second amount, the kind, the customer and the sheet.
    Private Const c_type As Integer = 0
    Private Const c_amount As Integer = 1
    ''' <summary>
    ''' Column 2 holds the mode of the second amount. It is compared with MODE_TOP, MODE_BOTTOM and
    ''' MODE_BACK.
    ''' </summary>
    Private Const c_typeLotto As Integer = 2
    Private Const c_price As Integer = 3
    ''' <summary>
    ''' Column 4 is only compared with the four limited kinds below. No column 5 is read here.
    ''' </summary>
    Private Const c_number As Integer = 4
    Private Const c_idReq As Integer = 6
    Private Const c_page As Integer = 7
    ' The kinds a limited row is saved under (STRMODE), and the modes of a second amount.
    Private Const MODE_UP As String = "อั้นบน"
    Private Const MODE_DOWN As String = "อั้นล่าง"
    Private Const MODE_TOD As String = "อั้นโต๊ด"
    Private Const MODE_GROUP As String = "อั้นกลุ่ม"
    ''' <summary>
    ''' What these modes do depends on the branch. In a two-digit UP row, MODE_TOP adds to the L2up
    ''' totals and MODE_BOTTOM to the L2down totals. In a three-digit UP row, MODE_TOP is multiplied
    ''' by the count of other digit arrangements, MODE_BOTTOM goes to L3tod and MODE_BACK goes to
    ''' L3down.
    ''' </summary>
    Private Const MODE_TOP As String = "แม่+"
    Private Const MODE_BOTTOM As String = "M-"
    Private Const MODE_BACK As String = "M+"
    ' The marks of a two-digit number that stands for several: ** for the ten doubles, * before
    ' or after a digit for its ten numbers, and / for the nineteen that hold a digit.
    Private Const twoUpTodHead As String = "**"
    Private Const RUN_MARK As String = "*"
    Private Const DOOR_MARK As String = "/"

    ''' <summary>
    ''' Each row is handled on its own. The only link between rows is L_MODE, which a row may set
    ''' and later rows reuse. A row is summed only when L_MODE is UP, DOWN, TOD or GROUP at that
    ''' point.
    ''' </summary>
    Private Sub ProcessThread()
        Dim amount, price As Decimal
        amount = 0
        price = 0
        Dim num, amt, priceAmt As Object
        ' These are declared Object, so operations such as num.Length, amt * 10 and the
        ' comparisons with "" are resolved at run time from the string or the integer 0 each one
        ' holds.
        num = "" : amt = "" : priceAmt = ""
        Dim ssUser As Object = ""
        Dim ssPage As Object = ""
        Dim tranType As Object = ""
        ' Any exception ends the whole pass at the row that raised it, for example CDec on an
        ' amount that is not numeric. Totals keep what earlier rows added, and nothing reports the
        ' failure.
        Try
            For i As Integer = 0 To data_local.DataInDBsemi.Rows.Count - 1
                ' A header row only sets the mode. Its own amount columns are not added anywhere,
                ' and the next rows are summed under this mode.
                If data_local.DataInDBsemi.Rows(i)(c_type).ToString = UP Or data_local.DataInDBsemi.Rows(i)(c_type).ToString = DOWN Or data_local.DataInDBsemi.Rows(i)(c_type).ToString = TOD Or data_local.DataInDBsemi.Rows(i)(c_type).ToString = GROUP Then
                    L_MODE = data_local.DataInDBsemi.Rows(i)(c_type).ToString
                Else
                    ' When column 4 matches none of the four kinds, L_MODE keeps its value from an
                    ' earlier row, or from before this call, because nothing here resets it.
                    If data_local.DataInDBsemi.Rows(i)(c_number).ToString = MODE_UP Then
                        L_MODE = UP
                    ElseIf data_local.DataInDBsemi.Rows(i)(c_number).ToString = MODE_DOWN Then
                        L_MODE = DOWN
                    ElseIf data_local.DataInDBsemi.Rows(i)(c_number).ToString = MODE_TOD Then
                        L_MODE = TOD
                    ElseIf data_local.DataInDBsemi.Rows(i)(c_number).ToString = MODE_GROUP Then
                        L_MODE = GROUP
                    End If

                    ' If L_MODE is still none of the four modes, no branch matches and the row
                    ' adds nothing.
                    If L_MODE = UP Then
                        num = data_local.DataInDBsemi.Rows(i)(c_type).ToString
                        amt = data_local.DataInDBsemi.Rows(i)(c_amount).ToString
                        priceAmt = data_local.DataInDBsemi.Rows(i)(c_price).ToString
                        ssUser = data_local.DataInDBsemi.Rows(i)(c_idReq).ToString
                        ssPage = data_local.DataInDBsemi.Rows(i)(c_page).ToString
                        tranType = data_local.DataInDBsemi.Rows(i)(c_typeLotto).ToString

                        ' An empty number skips only this row; the pass goes on.
                        If num = "" Then Continue For
                        ' Empty amounts become the integer 0, so CDec and the multiplications
                        ' below do not fail on empty text.
                        If amt = "" Then amt = 0
                        If priceAmt = "" Then priceAmt = 0

                        ' A one-digit number adds its full amount. The customer and sheet tests
                        ' are nested, so a row counted in the _pT total has always been counted in
                        ' the _cT total as well.
                        If num.Length = 1 Then
                            LrunUpT += CDec(amt)
                            If ssUser = รหัสบุคคล Then
                                LrunUp_cT += CDec(amt)
                                If ssPage = แผ่นที่ Then LrunUp_pT += CDec(amt)
                            End If
                        ElseIf num.Length = 2 Then
                            ' "**" covers the ten doubles, so the amount is scaled by 10. An
                            ' amount of 5 adds 50.
                            If num = twoUpTodHead Then
                                L2upT += amt * 10
                                If ssUser = รหัสบุคคล Then
                                    L2up_cT += amt * 10
                                    If ssPage = แผ่นที่ Then L2up_pT += amt * 10
                                End If
                            ElseIf num.IndexOf(RUN_MARK) = 0 Then
                                L2upT += amt * 10
                                If ssUser = รหัสบุคคล Then
                                    L2up_cT += amt * 10
                                    If ssPage = แผ่นที่ Then L2up_pT += amt * 10
                                End If
                            ElseIf num.IndexOf(RUN_MARK) = 1 Then
                                L2upT += amt * 10
                                If ssUser = รหัสบุคคล Then
                                    L2up_cT += amt * 10
                                    If ssPage = แผ่นที่ Then L2up_pT += amt * 10
                                End If
                            ElseIf num.IndexOf(DOOR_MARK) <> -1 Then
                                L2upT += amt * 19
                                If ssUser = รหัสบุคคล Then
                                    L2up_cT += amt * 19
                                    If ssPage = แผ่นที่ Then L2up_pT += amt * 19
                                End If
                            Else '-1
                                L2upT += amt
                                If ssUser = รหัสบุคคล Then
                                    L2up_cT += amt
                                    If ssPage = แผ่นที่ Then L2up_pT += amt
                                End If
                            End If

                            ' The second amount is added as it stands, with no multiplier.
                            ' MODE_BOTTOM sends it to the L2down totals even though this is the UP
                            ' branch, and any other mode leaves it out.
                            If tranType = MODE_BOTTOM Then
                                L2downT += priceAmt
                                If ssUser = รหัสบุคคล Then
                                    L2down_cT += priceAmt
                                    If ssPage = แผ่นที่ Then L2down_pT += priceAmt
                                End If
                            ElseIf tranType = MODE_TOP Then
                                L2upT += priceAmt
                                If ssUser = รหัสบุคคล Then
                                    L2up_cT += priceAmt
                                    If ssPage = แผ่นที่ Then L2up_pT += priceAmt
                                End If
                            End If

                        ElseIf num.Length = 3 Then
                            L3upT += amt
                            If ssUser = รหัสบุคคล Then
                                L3up_cT += amt
                                If ssPage = แผ่นที่ Then L3up_pT += amt
                            End If

                            If tranType = MODE_TOP Then

                                Dim IsHave3top2tod As Boolean = False
                                Dim pN1, pN2, pN3 As String
                                ' The three digits are compared pairwise. IsHave3top2tod becomes
                                ' true as soon as any two of them are equal.
                                pN1 = num(0) : pN2 = num(1) : pN3 = num(2)
                                If pN1 = pN2 Or pN1 = pN3 Or pN2 = pN3 Then IsHave3top2tod = True

                                ' The multipliers equal the number of other arrangements of the
                                ' digits. Three equal digits give none, so nothing is added. A
                                ' pair gives 2 and three distinct digits give 5. With a second
                                ' amount of 10, "123" adds 50, "112" adds 20 and "111" adds 0.
                                If pN1 = pN2 And pN2 = pN3 Then
                                    '999 not have 2 digit
                                Else

                                    If IsHave3top2tod Then
                                        L3upT += CDec(priceAmt) * 2
                                        If ssUser = รหัสบุคคล Then
                                            L3up_cT += CDec(priceAmt) * 2
                                            If ssPage = แผ่นที่ Then L3up_pT += CDec(priceAmt) * 2
                                        End If
                                    Else
                                        L3upT += CDec(priceAmt) * 5
                                        If ssUser = รหัสบุคคล Then
                                            L3up_cT += CDec(priceAmt) * 5
                                            If ssPage = แผ่นที่ Then L3up_pT += CDec(priceAmt) * 5
                                        End If
                                    End If
                                End If

                            ElseIf tranType = MODE_BOTTOM Then
                                L3todT += CDec(priceAmt)
                                If ssUser = รหัสบุคคล Then
                                    L3tod_cT += CDec(priceAmt)
                                    If ssPage = แผ่นที่ Then L3tod_pT += CDec(priceAmt)
                                End If

                            ElseIf tranType = MODE_BACK Then
                                L3downT += CDec(priceAmt)
                                If ssUser = รหัสบุคคล Then
                                    L3down_cT += CDec(priceAmt)
                                    If ssPage = แผ่นที่ Then L3down_pT += CDec(priceAmt)
                                End If
                            End If

                        End If

                        If LAST_NUM = data_local.DataInDBsemi.Rows(i)(c_type).ToString And LAST_MODE = data_local.DataInDBsemi.Rows(i)(c_typeLotto).ToString Then
                            If Not data_local.DataInDBsemi.Rows(i)(c_amount).ToString = "" Then amount += CDec(data_local.DataInDBsemi.Rows(i)(c_amount).ToString)
                            If Not data_local.DataInDBsemi.Rows(i)(c_price).ToString = "" Then price += CDec(data_local.DataInDBsemi.Rows(i)(c_price).ToString)
                        End If

                    ElseIf L_MODE = DOWN Then
                        ' The DOWN branch mirrors UP but feeds the LrunDown, L2down and L3down
                        ' totals. It honours only MODE_TOP for the second amount.
                        num = data_local.DataInDBsemi.Rows(i)(c_type).ToString
                        amt = data_local.DataInDBsemi.Rows(i)(c_amount).ToString
                        priceAmt = data_local.DataInDBsemi.Rows(i)(c_price).ToString
                        ssUser = data_local.DataInDBsemi.Rows(i)(c_idReq).ToString
                        ssPage = data_local.DataInDBsemi.Rows(i)(c_page).ToString
                        tranType = data_local.DataInDBsemi.Rows(i)(c_typeLotto).ToString

                        If num = "" Then Continue For
                        If amt = "" Then amt = 0
                        If priceAmt = "" Then priceAmt = 0

                        ' A one-digit number adds its full amount to the LrunDown totals.
                        If num.Length = 1 Then
                            LrunDownT += CDec(amt)
                            If ssUser = รหัสบุคคล Then
                                LrunDown_cT += CDec(amt)
                                If ssPage = แผ่นที่ Then LrunDown_pT += CDec(amt)
                            End If
                        ElseIf num.Length = 2 Then

                            ' The marks and their multipliers of 10, 10, 10, 19 and 1 are the same
                            ' as in the UP branch, applied to the L2down totals.
                            If num = twoUpTodHead Then
                                L2downT += amt * 10
                                If ssUser = รหัสบุคคล Then
                                    L2down_cT += amt * 10
                                    If ssPage = แผ่นที่ Then L2down_pT += amt * 10
                                End If
                            ElseIf num.IndexOf(RUN_MARK) = 0 Then
                                L2downT += amt * 10
                                If ssUser = รหัสบุคคล Then
                                    L2down_cT += amt * 10
                                    If ssPage = แผ่นที่ Then L2down_pT += amt * 10
                                End If
                            ElseIf num.IndexOf(RUN_MARK) = 1 Then
                                L2downT += amt * 10
                                If ssUser = รหัสบุคคล Then
                                    L2down_cT += amt * 10
                                    If ssPage = แผ่นที่ Then L2down_pT += amt * 10
                                End If
                            ElseIf num.IndexOf(DOOR_MARK) <> -1 Then
                                L2downT += amt * 19
                                If ssUser = รหัสบุคคล Then
                                    L2down_cT += amt * 19
                                    If ssPage = แผ่นที่ Then L2down_pT += amt * 19
                                End If
                            Else '-1
                                L2downT += amt
                                If ssUser = รหัสบุคคล Then
                                    L2down_cT += amt
                                    If ssPage = แผ่นที่ Then L2down_pT += amt
                                End If
                            End If

                            ' MODE_TOP adds the second amount, unscaled, to L2down here.
                            ' MODE_BOTTOM is ignored for DOWN rows.
                            If tranType = MODE_TOP Then
                                L2downT += priceAmt
                                If ssUser = รหัสบุคคล Then
                                    L2down_cT += priceAmt
                                    If ssPage = แผ่นที่ Then L2down_pT += priceAmt
                                End If
                            End If

                        ElseIf num.Length = 3 Then
                            ' The first amount goes to L3down. Only MODE_TOP adds a second amount,
                            ' scaled by 2 or 5 as in the UP branch. MODE_BOTTOM and MODE_BACK add
                            ' nothing here.
                            L3downT += amt
                            If ssUser = รหัสบุคคล Then
                                L3down_cT += amt
                                If ssPage = แผ่นที่ Then L3down_pT += amt
                            End If

                            If tranType = MODE_TOP Then
                                Dim IsHave3top2tod As Boolean = False
                                Dim pN1, pN2, pN3 As String
                                pN1 = num(0) : pN2 = num(1) : pN3 = num(2)
                                If pN1 = pN2 Or pN1 = pN3 Or pN2 = pN3 Then IsHave3top2tod = True

                                If pN1 = pN2 And pN2 = pN3 Then
                                    '999 not have 2 digit
                                Else

                                    If IsHave3top2tod Then
                                        L3downT += CDec(priceAmt) * 2
                                        If ssUser = รหัสบุคคล Then
                                            L3down_cT += CDec(priceAmt) * 2
                                            If ssPage = แผ่นที่ Then L3down_pT += CDec(priceAmt) * 2
                                        End If
                                    Else
                                        L3downT += CDec(priceAmt) * 5
                                        If ssUser = รหัสบุคคล Then
                                            L3down_cT += CDec(priceAmt) * 5
                                            If ssPage = แผ่นที่ Then L3down_pT += CDec(priceAmt) * 5
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        If LAST_NUM = data_local.DataInDBsemi.Rows(i)(c_type).ToString And LAST_MODE = data_local.DataInDBsemi.Rows(i)(c_typeLotto).ToString Then
                            If Not data_local.DataInDBsemi.Rows(i)(c_amount).ToString = "" Then amount += CDec(data_local.DataInDBsemi.Rows(i)(c_amount).ToString)
                            If Not data_local.DataInDBsemi.Rows(i)(c_price).ToString = "" Then price += CDec(data_local.DataInDBsemi.Rows(i)(c_price).ToString)
                        End If

                    ElseIf L_MODE = TOD Then
                        ' In the TOD branch, numbers of one digit add nothing. Two- and
                        ' three-digit numbers add their first amount once. Longer numbers spread
                        ' the amount over their three-digit combinations. The second amount is
                        ' never used here.
                        num = data_local.DataInDBsemi.Rows(i)(c_type).ToString
                        amt = data_local.DataInDBsemi.Rows(i)(c_amount).ToString
                        priceAmt = data_local.DataInDBsemi.Rows(i)(c_price).ToString
                        ssUser = data_local.DataInDBsemi.Rows(i)(c_idReq).ToString
                        ssPage = data_local.DataInDBsemi.Rows(i)(c_page).ToString
                        tranType = data_local.DataInDBsemi.Rows(i)(c_typeLotto).ToString

                        If num = "" Then Continue For
                        If amt = "" Then amt = 0
                        If priceAmt = "" Then priceAmt = 0

                        ' A two-digit number adds its first amount to L2todT once.
                        If num.Length = 2 Then
                            L2todT += CDec(amt)
                            If ssUser = รหัสบุคคล Then
                                L2tod_cT += CDec(amt)
                                If ssPage = แผ่นที่ Then L2tod_pT += CDec(amt)
                            End If
                        ElseIf num.Length = 3 Then
                            L3todT += amt
                            If ssUser = รหัสบุคคล Then
                                L3tod_cT += CDec(amt)
                                If ssPage = แผ่นที่ Then L3tod_pT += CDec(amt)
                            End If
                        ElseIf num.Length >= 4 Then
                            Dim Lsa As New ArrayList
                            Dim str As String = num
                            ' The three nested loops pick positions Lc, Lc1 and Lc2. A position is
                            ' rejected when its text already appears in IPer, which keeps the
                            ' three positions different.
                            For Lc As Integer = 0 To str.Length - 1
                                Dim IPer As String = ""
                                For Lc1 As Integer = 0 To str.Length - 1
                                    IPer = Lc
                                    Dim IsHaveTod4up As Boolean = False
                                    For s As Integer = 0 To IPer.Length - 1
                                        If IPer(s) = Lc1.ToString Then IsHaveTod4up = True
                                    Next
                                    If IsHaveTod4up Then
                                    Else
                                        For Lc2 As Integer = 0 To str.Length - 1
                                            IPer = Lc & Lc1
                                            Dim IsHaveDigit As Boolean = False
                                            For s As Integer = 0 To IPer.Length - 1
                                                If IPer(s) = Lc2.ToString Then IsHaveDigit = True
                                            Next
                                            If IsHaveDigit Then
                                            Else
                                                IPer &= Lc2
                                                ' The chosen positions are turned back into the
                                                ' digits found at those places in num.
                                                IPer = str(CInt(IPer(0).ToString)) & str(CInt(IPer(1).ToString)) & str(CInt(IPer(2).ToString))
                                                Dim sss As String() = {IPer(0), IPer(1), IPer(2)}
                                                ' Sorting makes every arrangement of the same three
                                                ' digits a single entry, so Lsa holds unordered
                                                ' combinations. For example, "1123" yields only
                                                ' "112", "113" and "123".
                                                Array.Sort(sss)

                                                IPer = ""
                                                For Each sv As String In sss
                                                    IPer &= sv
                                                Next
                                                Dim IBlack As Boolean = False
                                                For v As Integer = 0 To Lsa.Count - 1
                                                    ' A combination already in Lsa is skipped, so
                                                    ' repeated digits do not inflate the count.
                                                    If Lsa(v) = IPer Then IBlack = True
                                                Next
                                                If Not IBlack Then Lsa.Add(IPer)
                                            End If
                                        Next
                                    End If
                                Next
                            Next
                            ' The amount is divided evenly over the combinations, and
                            ' Convert.ToInt32 rounds each share to the nearest integer, with ties
                            ' going to even. For "1234", which has 4 combinations, an amount of
                            ' 100 adds 100, but 10 gives 2.5, rounded to 2, so only 8 is added.
                            ' For "1123" with 100, the share is 33, so 99 is added.
                            L3todT += System.Convert.ToInt32(CDec(amt) / Lsa.Count) * Lsa.Count
                            If ssUser = รหัสบุคคล Then
                                L3tod_cT += System.Convert.ToInt32(CDec(amt) / Lsa.Count) * Lsa.Count
                                If ssPage = แผ่นที่ Then L3tod_pT += System.Convert.ToInt32(CDec(amt) / Lsa.Count) * Lsa.Count
                            End If
                        End If

                        If LAST_NUM = data_local.DataInDBsemi.Rows(i)(c_type).ToString And LAST_MODE = data_local.DataInDBsemi.Rows(i)(c_typeLotto).ToString Then
                            If Not data_local.DataInDBsemi.Rows(i)(c_amount).ToString = "" Then amount += CDec(data_local.DataInDBsemi.Rows(i)(c_amount).ToString)
                            If Not data_local.DataInDBsemi.Rows(i)(c_price).ToString = "" Then price += CDec(data_local.DataInDBsemi.Rows(i)(c_price).ToString)
                        End If

                    ElseIf L_MODE = GROUP Then

                        ' The GROUP branch expands the number into a list of distinct three-digit
                        ' strings. It then adds the first amount once per string to the L3up
                        ' totals. The second amount is not used.
                        num = data_local.DataInDBsemi.Rows(i)(c_type).ToString
                        amt = data_local.DataInDBsemi.Rows(i)(c_amount).ToString
                        priceAmt = data_local.DataInDBsemi.Rows(i)(c_price).ToString
                        ssUser = data_local.DataInDBsemi.Rows(i)(c_idReq).ToString
                        ssPage = data_local.DataInDBsemi.Rows(i)(c_page).ToString
                        tranType = data_local.DataInDBsemi.Rows(i)(c_typeLotto).ToString

                        If num = "" Then Continue For
                        If amt = "" Then amt = 0
                        If priceAmt = "" Then priceAmt = 0

                        ' Every non-empty number matches one of the length cases below, so group
                        ' is never empty when the totals are updated.
                        Dim group As New ArrayList
                        If num.Length = 1 Then
                            Dim str As String = num

                            ' A single digit covers every number from 000 to 999 that contains it,
                            ' which is 1000 − 9³ = 271 strings. Each ix is new, so the duplicate
                            ' check never matches here.
                            For ix = 0 To 999
                                If Format(ix, "000").ToString.IndexOf(str) <> -1 Then
                                    Dim IBlack As Boolean = False
                                    For Iy As Integer = 0 To group.Count - 1
                                        If group(Iy) = Format(ix, "000").ToString Then
                                            IBlack = True
                                            Exit For
                                        End If
                                    Next
                                    If Not IBlack Then group.Add(Format(ix, "000").ToString)
                                End If
                            Next
                        ElseIf num.Length = 2 Then
                            Dim str As String = num

                            ' A doubled digit such as "55" builds x55, 5x5 and 55x. The duplicate
                            ' checks keep 555 only once, giving 28 strings.
                            If str(0) = str(1) Then
                                For ix = 0 To 9
                                    group.Add(ix & str)
                                Next
                                For ix = 0 To 9
                                    Dim IBlack As Boolean = False
                                    For Iy As Integer = 0 To group.Count - 1
                                        If group(Iy) = str(0) & ix & str(1) Then
                                            IBlack = True
                                        End If
                                    Next
                                    If Not IBlack Then group.Add(str(0) & ix & str(1))
                                Next
                                For ix = 0 To 9
                                    Dim IBlack As Boolean = False
                                    For Iy As Integer = 0 To group.Count - 1
                                        If group(Iy) = str & ix Then
                                            IBlack = True
                                        End If
                                    Next
                                    If Not IBlack Then group.Add(str & ix)
                                Next
                            Else
                                ' Two different digits build the three patterns xAB, AxB and ABx,
                                ' then the same three for the reversed pair. Each candidate is
                                ' checked against the whole list so that overlaps are added only
                                ' once.
                                For ix = 0 To 9
                                    group.Add(ix & str)
                                Next
                                For ix = 0 To 9
                                    Dim IBlack As Boolean = False
                                    For Iy As Integer = 0 To group.Count - 1
                                        If group(Iy) = str(0) & ix & str(1) Then
                                            IBlack = True
                                        End If
                                    Next

                                    If Not IBlack Then group.Add(str(0) & ix & str(1))
                                Next
                                For ix = 0 To 9
                                    Dim IBlack As Boolean = False
                                    For Iy As Integer = 0 To group.Count - 1
                                        If group(Iy) = str & ix Then
                                            IBlack = True
                                        End If
                                    Next
                                    If Not IBlack Then group.Add(str & ix)
                                Next

                                ' The pair is reversed so that the next three loops cover the
                                ' digits in the other order.
                                str = str(1) & str(0)
                                For ix = 0 To 9
                                    Dim IBlack As Boolean = False
                                    For Iy As Integer = 0 To group.Count - 1
                                        If group(Iy) = ix & str Then
                                            IBlack = True
                                        End If
                                    Next
                                    If Not IBlack Then group.Add(ix & str)
                                Next
                                For ix = 0 To 9
                                    Dim IBlack As Boolean = False
                                    For Iy As Integer = 0 To group.Count - 1
                                        If group(Iy) = str(0) & ix & str(1) Then
                                            IBlack = True
                                        End If
                                    Next
                                    If Not IBlack Then group.Add(str(0) & ix & str(1))
                                Next
                                For ix = 0 To 9
                                    Dim IBlack As Boolean = False
                                    For Iy As Integer = 0 To group.Count - 1
                                        If group(Iy) = str & ix Then
                                            IBlack = True
                                        End If
                                    Next
                                    If Not IBlack Then group.Add(str & ix)
                                Next
                            End If
                        ElseIf num.Length = 3 Then
                            Dim str As String = num

                            ' The six cases are all orderings of the three digits. After removing
                            ' duplicates, group holds 6 strings for distinct digits, 3 when two
                            ' digits match and 1 for a triple. For example, "123" with amount 10
                            ' adds 60.
                            For i_Group As Integer = 1 To 6
                                Dim tmp As String = ""
                                If i_Group = 1 Then
                                    tmp = str
                                ElseIf i_Group = 2 Then
                                    tmp = str(0) & str(2) & str(1)
                                ElseIf i_Group = 3 Then
                                    tmp = str(1) & str(0) & str(2)
                                ElseIf i_Group = 4 Then
                                    tmp = str(1) & str(2) & str(0)
                                ElseIf i_Group = 5 Then
                                    tmp = str(2) & str(0) & str(1)
                                ElseIf i_Group = 6 Then
                                    tmp = str(2) & str(1) & str(0)
                                End If

                                Dim IBlack As Boolean = False
                                For ix As Integer = 0 To group.Count - 1
                                    If group(ix) = tmp Then
                                        IBlack = True
                                    End If
                                Next
                                If Not IBlack Then group.Add(tmp)
                            Next
                        ElseIf num.Length >= 4 Then

                            Dim str As String = num

                            ' The position loops work like those in the TOD branch: x, Lc1 and Lc2
                            ' must differ, and the test is whether a position's text already
                            ' appears in tmp.
                            For x As Integer = 0 To str.Length - 1
                                Dim tmp As String = ""
                                For Lc1 As Integer = 0 To str.Length - 1
                                    tmp = x
                                    Dim IBlack As Boolean = False
                                    For s As Integer = 0 To tmp.Length - 1
                                        If tmp(s) = Lc1.ToString Then IBlack = True
                                    Next
                                    If IBlack Then
                                    Else
                                        For Lc2 As Integer = 0 To str.Length - 1
                                            tmp = x & Lc1
                                            Dim IBlack1 As Boolean = False
                                            For s As Integer = 0 To tmp.Length - 1
                                                If tmp(s) = Lc2.ToString Then IBlack1 = True
                                            Next
                                            If IBlack1 Then
                                            Else
                                                tmp &= Lc2
                                                ' tmp is rebuilt from the digits at the three chosen
                                                ' positions, in the order they were picked.
                                                tmp = str(CInt(tmp(0).ToString)) & str(CInt(tmp(1).ToString)) & str(CInt(tmp(2).ToString))

                                                Dim IBlack2 As Boolean = False
                                                For Lnum As Integer = 0 To group.Count - 1
                                                    If group(Lnum) = tmp Then IBlack2 = True
                                                Next
                                                If Not IBlack2 Then group.Add(tmp)
                                            End If
                                        Next
                                    End If
                                Next
                            Next

                        End If

                        ' The first amount is counted once for each expanded string. For example,
                        ' "55" with amount 3 adds 84 to L3upT.
                        L3upT += group.Count * CDec(amt)
                        If ssUser = รหัสบุคคล Then
                            L3up_cT += group.Count * CDec(amt)
                            If ssPage = แผ่นที่ Then L3up_pT += group.Count * CDec(amt)
                        End If

                        If LAST_NUM = data_local.DataInDBsemi.Rows(i)(c_type).ToString And LAST_MODE = data_local.DataInDBsemi.Rows(i)(c_typeLotto).ToString Then
                            If Not data_local.DataInDBsemi.Rows(i)(c_amount).ToString = "" Then amount += CDec(data_local.DataInDBsemi.Rows(i)(c_amount).ToString)
                            If Not data_local.DataInDBsemi.Rows(i)(c_price).ToString = "" Then price += CDec(data_local.DataInDBsemi.Rows(i)(c_price).ToString)
                        End If

                    End If

                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
End Class
