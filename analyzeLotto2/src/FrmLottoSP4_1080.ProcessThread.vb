' Tallies the bet amounts held in LottoModule.data_local.DataInDB into the form's shared running
' totals, with one group per kind of bet: single-digit runs up and down, and two- and three-digit
' up, down and tod. Each group is kept at three levels: every row (names ending T), rows whose
' USERID equals รหัสบุคคล (_cT), and rows among those whose BOOK_DOC also equals แผ่นที่ (_pT).
' Rows are read in table order, and a row whose MODE_ID is UP, DOWN, TOD or GROUP only switches
' L_MODE, so the rows after it are counted under that mode until the next switch. Within a mode,
' the length of MODE_ID and the value of UP_DOWN_MODE decide which total gets the UPDOWN_2 and
' VALUE_DAMTID amounts and with what multiplier. Each call bumps the shared ThredNo counter, so
' starting a new call makes any earlier call that is still looping stop at its next row.
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Private Sub ProcessThread()
        ' Each call takes the next number from the shared counter and keeps it in ThreadNo, so a
        ' later call changes ThredNo and the per-row check in the loop tells the earlier call to
        ' stop.
        ThredNo = ThredNo + 1
        Dim ThreadNo As String = ThredNo 'ลำดับการทำงานของ Thread นี้
        Dim LastNum As String = LAST_NUM

        ' These two collect the raw UPDOWN_2 and VALUE_DAMTID sums for rows matching LAST_NUM and
        ' LAST_MODE; they are local, so they start at 0 on every call.
        Dim mINPUT2NUMTOTAL As Decimal = 0
        Dim mINPUT_CHAR As String = ""

        Dim mTOTAL2NUM As Decimal = 0

        ' All shared totals are cleared before any row is read, so each run recomputes them from
        ' the whole table instead of adding to the previous run's figures. L_MODE is not cleared,
        ' so rows before the first mode marker are counted under whatever mode was left set
        ' earlier.
        L2upT = 0
        L3upT = 0
        L2downT = 0
        L3downT = 0

        L2todT = 0
        L3todT = 0

        LrunUpT = 0
        LrunDownT = 0


        L2up_cT = 0
        L3up_cT = 0
        L2down_cT = 0
        L3down_cT = 0


        L2tod_cT = 0
        L3tod_cT = 0

        LrunUp_cT = 0
        LrunDown_cT = 0

        L2up_pT = 0
        L3up_pT = 0
        L2down_pT = 0
        L3down_pT = 0


        L2tod_pT = 0
        L3tod_pT = 0

        LrunUp_pT = 0
        LrunDown_pT = 0

        ' These are declared as Object so they can hold either the text read from a row or the
        ' Integer 0 put in for a blank amount; the arithmetic, comparisons and Length calls on
        ' them below are late-bound.
        Dim pNUM As Object = ""
        Dim pMODE As Object = ""
        Dim pDATA As Object = ""

        Dim pUP_OR_DOWN As Object = ""
        Dim sBORDER As Object = ""

        Dim pUPDOWN As Object = ""

        ' Row order matters because a mode-marker row only affects the rows that come after it.
        For ii As Integer = 0 To LottoModule.data_local.DataInDB.Rows.Count - 1

            ' The check runs once per row, so an older call exits before it touches the next row
            ' once a newer call has started.
            If ThreadNo <> ThredNo Then
                Exit Sub
            End If



            ' Any exception raised while handling one row is caught and ignored, such as CDec on
            ' an amount that is not numeric, and the loop goes on with the next row.
            Try
                ' A row whose MODE_ID is itself one of the four mode constants is a marker: it
                ' sets L_MODE and carries no amounts, so it is skipped.
                If LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString() = UP Or _
                LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString() = DOWN Or _
                LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString() = TOD Or _
                LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString() = GROUP Then
                    L_MODE = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString()
                    Continue For
                Else
                    ' For other rows, LOTTO_MODE can set the mode for this row and the rows after
                    ' it; a LOTTO_MODE outside these four values leaves L_MODE as it was.
                    If LottoModule.data_local.DataInDB.Rows(ii)("LOTTO_MODE").ToString() = "TOP3" Then
                        L_MODE = UP
                    ElseIf LottoModule.data_local.DataInDB.Rows(ii)("LOTTO_MODE").ToString() = "BOT3" Then
                        L_MODE = DOWN
                    ElseIf LottoModule.data_local.DataInDB.Rows(ii)("LOTTO_MODE").ToString() = "TOD3" Then
                        L_MODE = TOD
                    ElseIf LottoModule.data_local.DataInDB.Rows(ii)("LOTTO_MODE").ToString() = "GROUP_THREAD" Then
                        L_MODE = GROUP
                    End If
                End If

                If L_MODE = UP Then
                    ' Column roles are the same in every mode. MODE_ID is the bet number and
                    ' UPDOWN_2 and VALUE_DAMTID are the two amounts. USERID and BOOK_DOC are
                    ' tested against รหัสบุคคล and แผ่นที่ for the _cT and _pT totals, and
                    ' UP_DOWN_MODE chooses where VALUE_DAMTID goes.
                    pNUM = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString()
                    pMODE = LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString()
                    pDATA = LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString()
                    pUP_OR_DOWN = LottoModule.data_local.DataInDB.Rows(ii)("USERID").ToString()
                    pUPDOWN = LottoModule.data_local.DataInDB.Rows(ii)("BOOK_DOC").ToString()
                    sBORDER = LottoModule.data_local.DataInDB.Rows(ii)("UP_DOWN_MODE").ToString()
                    ' An empty number skips only this row; the run goes on.
                    If pNUM = "" Then Continue For

                    ' A blank amount becomes 0, so the additions below leave the totals unchanged
                    ' for it instead of failing the conversion.
                    If pMODE = "" Then
                        pMODE = 0
                    End If

                    If pDATA = "" Then
                        pDATA = 0
                    End If

                    ' The number's digit count picks the group: one digit goes to the run-up
                    ' totals, two to the two-digit totals and three to the three-digit totals.
                    ' Longer numbers add nothing to the totals in UP mode.
                    If pNUM.Length = 1 Then
                        ' Only UPDOWN_2 counts for a single digit; VALUE_DAMTID is not added
                        ' anywhere for it.
                        LrunUpT = CDec(LrunUpT) + CDec(pMODE)
                        If pUP_OR_DOWN = รหัสบุคคล Then
                            LrunUp_cT = CDec(LrunUp_cT) + CDec(pMODE)
                            If pUPDOWN = แผ่นที่ Then
                                LrunUp_pT = CDec(LrunUp_pT) + CDec(pMODE)
                            End If
                        End If
                    ElseIf pNUM.Length = 2 Then

                        '2 ตัว
                        If pNUM = "0JPNz8WIjMjWyc3Mw4aB" Then 'กรณี 2 ตัวบน
                            ' The branches of this chain are tried in order and only the first
                            ' that holds applies. They differ only in the multiplier on UPDOWN_2:
                            ' 10 for the first three branches, 19 for the fourth, and 1 otherwise.
                            ' An UPDOWN_2 of 5 adds 50 here.
                            L2upT = CDec(L2upT) + (pMODE * 10)

                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2up_cT = CDec(L2up_cT) + (pMODE * 10)
                                If pUPDOWN = แผ่นที่ Then
                                    L2up_pT = CDec(L2up_pT) + (pMODE * 10)
                                End If
                            End If

                        ElseIf pNUM.Substring("fk1aaElEY1wq") = 0 Then
                            L2upT = CDec(L2upT) + (pMODE * 10)

                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2up_cT = CDec(L2up_cT) + (pMODE * 10)
                                If pUPDOWN = แผ่นที่ Then
                                    L2up_pT = CDec(L2up_pT) + (pMODE * 10)
                                End If
                            End If
                        ElseIf pNUM.Substring("fk1aaElEY1wq") = 1 Then
                            L2upT = CDec(L2upT) + (pMODE * 10)

                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2up_cT = CDec(L2up_cT) + (pMODE * 10)
                                If pUPDOWN = แผ่นที่ Then
                                    L2up_pT = CDec(L2up_pT) + (pMODE * 10)
                                End If
                            End If
                        ElseIf pNUM.Substring("") <> -1 Then
                            ' At nineteen times, an UPDOWN_2 of 5 adds 95 at each level the row
                            ' qualifies for.
                            L2upT = CDec(L2upT) + (pMODE * 19)

                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2up_cT = CDec(L2up_cT) + (pMODE * 19)
                                If pUPDOWN = แผ่นที่ Then
                                    L2up_pT = CDec(L2up_pT) + (pMODE * 19)

                                End If
                            End If
                        Else
                            ' No multiplier applies here: the amount is added as read, with the
                            ' late-bound addition converting the text.
                            L2upT = CDec(L2upT) + pMODE

                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2up_cT = CDec(L2up_cT) + pMODE

                                If pUPDOWN = แผ่นที่ Then
                                    L2up_pT = CDec(L2up_pT) + pMODE

                                End If
                            End If

                        End If

                        ' VALUE_DAMTID is handled separately from the UPDOWN_2 chain above. One
                        ' UP_DOWN_MODE value sends it to the two-digit down totals, another sends
                        ' it to the two-digit up totals, and any other value drops it. A single UP
                        ' row can therefore add to both up and down totals.
                        If sBORDER = "0JPNz8WIjMjRoQ==" Then  'กรณี 2 ตัวล่าง
                            L2downT = CDec(L2downT) + pDATA

                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2down_cT = CDec(L2down_cT) + pDATA
                                If pUPDOWN = แผ่นที่ Then
                                    L2down_pT = CDec(L2down_pT) + pDATA

                                End If
                            End If
                        ElseIf sBORDER = "0JPNz8WIjMjbsQ==" Then
                            L2upT = CDec(L2upT) + pDATA
                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2up_cT = CDec(L2up_cT) + pDATA
                                If pUPDOWN = แผ่นที่ Then
                                    L2up_pT = CDec(L2up_pT) + pDATA

                                End If
                            End If

                        End If
                    ElseIf pNUM.Length = 3 Then
                        'กรณี 3 ตัว
                        L3upT = CDec(L3upT) + pMODE

                        ' UPDOWN_2 for a three-digit number was just added once, unmultiplied, to
                        ' L3upT; the same amount goes to the person and sheet levels here.
                        If pUP_OR_DOWN = รหัสบุคคล Then
                            L3up_cT = CDec(L3up_cT) + pMODE
                            If pUPDOWN = แผ่นที่ Then
                                L3up_pT = CDec(L3up_pT) + pMODE
                            End If
                        End If

                        ' For this UP_DOWN_MODE, the multiplier on VALUE_DAMTID depends on how
                        ' many digits repeat: three distinct digits multiply by 5, exactly two
                        ' equal digits by 2, and three equal digits add nothing. With VALUE_DAMTID
                        ' 10, "123" adds 50, "121" adds 20 and "777" adds 0.
                        If sBORDER = "0JPNz8WIjMjbsQ==" Then

                            Dim SW1_BOOL As Boolean = False
                            Dim T1 As String = CStr(pNUM).Substring(0, 1)
                            Dim T2 As String = CStr(pNUM).Substring(1, 1)
                            Dim T3 As String = CStr(pNUM).Substring(2, 1)
                            ' SW1_BOOL is set whenever any two digits match, which also holds when
                            ' all three are equal; that case is caught first by the empty If
                            ' branch below.
                            If T1 = T2 Or T1 = T3 Or T2 = T3 Then
                                SW1_BOOL = True
                            End If

                            'เลข 3 หลักเดียวกัน ไม่คูณ
                            If T1 = T2 And T2 = T3 Then
                            Else
                                If SW1_BOOL = True Then '2. ถ้ามี 2 ตัว = True 2 ชั้น
                                    L3upT = CDec(L3upT) + (CDec(pDATA) * 2)
                                    If pUP_OR_DOWN = รหัสบุคคล Then
                                        L3up_cT = CDec(L3up_cT) + (CDec(pDATA) * 2)
                                        If pUPDOWN = แผ่นที่ Then
                                            L3up_pT = CDec(L3up_pT) + (CDec(pDATA) * 2)
                                        End If
                                    End If
                                Else
                                    L3upT = CDec(L3upT) + (CDec(pDATA) * 5)

                                    If pUP_OR_DOWN = รหัสบุคคล Then
                                        L3up_cT = CDec(L3up_cT) + (CDec(pDATA) * 5)
                                        If pUPDOWN = แผ่นที่ Then
                                            L3up_pT = CDec(L3up_pT) + (CDec(pDATA) * 5)
                                        End If
                                    End If
                                End If
                            End If

                        ElseIf sBORDER = "0JPNz8WIjMjRoQ==" Then
                            ' With this UP_DOWN_MODE, the three-digit VALUE_DAMTID goes
                            ' unmultiplied to the tod totals, even though the row is in UP mode.
                            L3todT = CDec(L3todT) + CDec(pDATA)

                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L3tod_cT = CDec(L3tod_cT) + CDec(pDATA)
                                If pUPDOWN = แผ่นที่ Then
                                    L3tod_pT = CDec(L3tod_pT) + CDec(pDATA)
                                End If
                            End If


                        ElseIf sBORDER = "0JPNz8WIjMjRoA==" Then 'กรณี 3 ตัวล่าง เต็ม
                            ' A third UP_DOWN_MODE value sends the amount to the three-digit down
                            ' totals; any other value adds nothing from VALUE_DAMTID.
                            L3downT = CDec(L3downT) + CDec(pDATA)

                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L3down_cT = CDec(L3down_cT) + CDec(pDATA)
                                If pUPDOWN = แผ่นที่ Then
                                    L3down_pT = CDec(L3down_pT) + CDec(pDATA)
                                End If
                            End If
                        End If
                    End If

                    ' When a row's number and UP_DOWN_MODE both equal LAST_NUM and LAST_MODE, its
                    ' raw amounts are also summed into the local totals, with no multiplier and
                    ' regardless of the number's length. Blank amounts are skipped rather than
                    ' converted.
                    If LAST_NUM = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString() And LAST_MODE = LottoModule.data_local.DataInDB.Rows(ii)("UP_DOWN_MODE").ToString() Then

                        If LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString() <> "" Then
                            mTOTAL2NUM += CDec(LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString())
                        End If


                        If LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString() <> "" Then
                            mINPUT2NUMTOTAL += CDec(LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString())
                        End If
                    End If

                ElseIf L_MODE = DOWN Then
                    ' DOWN mode reads the same columns and follows the UP layout, but every two-
                    ' and three-digit amount lands in the down totals.
                    pNUM = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString()
                    pMODE = LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString()
                    pDATA = LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString()
                    pUP_OR_DOWN = LottoModule.data_local.DataInDB.Rows(ii)("USERID").ToString()
                    pUPDOWN = LottoModule.data_local.DataInDB.Rows(ii)("BOOK_DOC").ToString()
                    sBORDER = LottoModule.data_local.DataInDB.Rows(ii)("UP_DOWN_MODE").ToString()
                    If pNUM = "" Then Continue For

                    If pMODE = "" Then
                        pMODE = 0
                    End If

                    If pDATA = "" Then
                        pDATA = 0
                    End If

                    ' A single digit adds its UPDOWN_2 to the run-down totals only.
                    If pNUM.Length = 1 Then
                        LrunDownT = CDec(LrunDownT) + CDec(pMODE)
                        If pUP_OR_DOWN = รหัสบุคคล Then
                            LrunDown_cT = CDec(LrunDown_cT) + CDec(pMODE)
                            If pUPDOWN = แผ่นที่ Then
                                LrunDown_pT = CDec(LrunDown_pT) + CDec(pMODE)
                            End If
                        End If
                    ElseIf pNUM.Length = 2 Then
                        ' This is the same first-match multiplier chain as in UP mode (10, 10, 10,
                        ' 19, then 1), here feeding the two-digit down totals.
                        If pNUM = "0JPNz8WIjMjWyc3Mw4aB" Then 'กรณี 2 ตัวตรง
                            L2downT = CDec(L2downT) + (pMODE * 10)
                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2down_cT = CDec(L2down_cT) + (pMODE * 10)
                                If pUPDOWN = แผ่นที่ Then
                                    L2down_pT = CDec(L2down_pT) + (pMODE * 10)
                                End If
                            End If
                        ElseIf pNUM.Substring("fk1aaElEY1wq") = 0 Then
                            L2downT = CDec(L2downT) + (pMODE * 10)
                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2down_cT = CDec(L2down_cT) + (pMODE * 10)
                                If pUPDOWN = แผ่นที่ Then
                                    L2down_pT = CDec(L2down_pT) + (pMODE * 10)
                                End If
                            End If
                        ElseIf pNUM.Substring("fk1aaElEY1wq") = 1 Then
                            L2downT = CDec(L2downT) + (pMODE * 10)
                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2down_cT = CDec(L2down_cT) + (pMODE * 10)
                                If pUPDOWN = แผ่นที่ Then
                                    L2down_pT = CDec(L2down_pT) + (pMODE * 10)
                                End If
                            End If
                        ElseIf pNUM.Substring("") <> -1 Then
                            L2downT = CDec(L2downT) + (pMODE * 19)
                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2down_cT = CDec(L2down_cT) + (pMODE * 19)
                                If pUPDOWN = แผ่นที่ Then
                                    L2down_pT = CDec(L2down_pT) + (pMODE * 19)
                                End If
                            End If
                        Else
                            L2downT = CDec(L2downT) + pMODE
                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2down_cT = CDec(L2down_cT) + pMODE
                                If pUPDOWN = แผ่นที่ Then
                                    L2down_pT = CDec(L2down_pT) + pMODE

                                End If
                            End If

                        End If


                        ' Unlike UP mode, both of these UP_DOWN_MODE values send VALUE_DAMTID to
                        ' the two-digit down totals; any other value drops it.
                        If sBORDER = "0JPNz8WIjMjbsQ==" Or sBORDER = "0JPNz8WIjMjRoQ==" Then
                            L2downT = CDec(L2downT) + pDATA
                            If pUP_OR_DOWN = รหัสบุคคล Then
                                L2down_cT = CDec(L2down_cT) + pDATA
                                If pUPDOWN = แผ่นที่ Then
                                    L2down_pT = CDec(L2down_pT) + pDATA

                                End If
                            End If
                        End If

                    ElseIf pNUM.Length = 3 Then

                        'กรณี 3 ตัว
                        L3downT = CDec(L3downT) + pMODE

                        ' UPDOWN_2 for a three-digit number was just added once to L3downT; the
                        ' same amount goes to the person and sheet levels here.
                        If pUP_OR_DOWN = รหัสบุคคล Then
                            L3down_cT = CDec(L3down_cT) + pMODE
                            If pUPDOWN = แผ่นที่ Then
                                L3down_pT = CDec(L3down_pT) + pMODE

                            End If
                        End If

                        ' This uses the same digit-pattern multiplier as UP mode: 5 for three
                        ' distinct digits, 2 when two match, and nothing for three alike, here
                        ' into the down totals. With any other UP_DOWN_MODE, the three-digit
                        ' VALUE_DAMTID is not counted in DOWN mode.
                        If sBORDER = "0JPNz8WIjMjbsQ==" Then

                            Dim SW1_BOOL As Boolean = False
                            Dim T1 As String = CStr(pNUM).Substring(0, 1)
                            Dim T2 As String = CStr(pNUM).Substring(1, 1)
                            Dim T3 As String = CStr(pNUM).Substring(2, 1)
                            If T1 = T2 Or T1 = T3 Or T2 = T3 Then
                                SW1_BOOL = True
                            End If

                            'เลข 3 หลักเดียวกัน ไม่คูณ
                            If T1 = T2 And T2 = T3 Then
                            Else
                                If SW1_BOOL = True Then
                                    L3downT = CDec(L3downT) + (CDec(pDATA) * 2)

                                    If pUP_OR_DOWN = รหัสบุคคล Then
                                        L3down_cT = CDec(L3down_cT) + (CDec(pDATA) * 2)
                                        If pUPDOWN = แผ่นที่ Then
                                            L3down_pT = CDec(L3down_pT) + (CDec(pDATA) * 2)

                                        End If
                                    End If
                                Else
                                    L3downT = CDec(L3downT) + (CDec(pDATA) * 5)
                                    If pUP_OR_DOWN = รหัสบุคคล Then
                                        L3down_cT = CDec(L3down_cT) + (CDec(pDATA) * 5)
                                        If pUPDOWN = แผ่นที่ Then
                                            L3down_pT = CDec(L3down_pT) + (CDec(pDATA) * 5)

                                        End If
                                    End If
                                End If
                            End If


                        End If
                    End If

                    ' This is the same LAST_NUM and LAST_MODE summing as in UP mode.
                    If LAST_NUM = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString() And LAST_MODE = LottoModule.data_local.DataInDB.Rows(ii)("UP_DOWN_MODE").ToString() Then


                        If LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString() <> "" Then
                            mTOTAL2NUM += CDec(LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString())
                        End If


                        If LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString() <> "" Then
                            mINPUT2NUMTOTAL += CDec(LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString())
                        End If
                    End If



                ElseIf L_MODE = TOD Then
                    ' TOD mode fills its totals from UPDOWN_2 only; VALUE_DAMTID and UP_DOWN_MODE
                    ' matter here only for the LAST_NUM sums at the end of the block.
                    pNUM = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString()
                    pMODE = LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString()
                    pDATA = LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString()
                    pUP_OR_DOWN = LottoModule.data_local.DataInDB.Rows(ii)("USERID").ToString()
                    pUPDOWN = LottoModule.data_local.DataInDB.Rows(ii)("BOOK_DOC").ToString()
                    sBORDER = LottoModule.data_local.DataInDB.Rows(ii)("UP_DOWN_MODE").ToString()

                    If pNUM = "" Then Continue For

                    If pMODE = "" Then
                        pMODE = 0
                    End If

                    If pDATA = "" Then
                        pDATA = 0
                    End If

                    ' A two-digit number adds UPDOWN_2 as is to the two-digit tod totals, and a
                    ' three-digit number adds it to the three-digit tod totals. A single digit
                    ' adds nothing in TOD mode.
                    If pNUM.Length = 2 Then
                        L2todT = CDec(L2todT) + CDec(pMODE)
                        If pUP_OR_DOWN = รหัสบุคคล Then
                            L2tod_cT = CDec(L2tod_cT) + CDec(pMODE)
                            If pUPDOWN = แผ่นที่ Then
                                L2tod_pT = CDec(L2tod_pT) + CDec(pMODE)
                            End If
                        End If
                    ElseIf pNUM.Length = 3 Then
                        L3todT = CDec(L3todT) + pMODE
                        If pUP_OR_DOWN = รหัสบุคคล Then
                            L3tod_cT = CDec(L3tod_cT) + CDec(pMODE)
                            If pUPDOWN = แผ่นที่ Then
                                L3tod_pT = CDec(L3tod_pT) + CDec(pMODE)
                            End If
                        End If
                    ElseIf pNUM.Length >= 4 Then

                        'เอาตัวสลับทั้งหมด
                        Dim PAIR_COL As New System.Collections.ArrayList
                        ' For four or more digits, every way of picking three different positions
                        ' is tried. The three digits found there are sorted, so the same digits in
                        ' any order count once. "1234" leaves 123, 124, 134 and 234, giving a
                        ' PAIR_COL.Count of 4; "1123" leaves 112, 113 and 123, giving 3.
                        Dim KEY As String = pNUM
                        For i1 As Integer = 0 To KEY.Length - 1
                            Dim T3 As String = ""
                            For i2 As Integer = 0 To KEY.Length - 1

                                ' The position indices chosen so far are kept as a string of
                                ' digits. A new index is skipped when its digit already appears in
                                ' that string, which keeps the three positions distinct.
                                T3 = i1
                                Dim bb As Boolean = False
                                For i3 As Integer = 0 To T3.Length - 1
                                    If T3(i3) = i2.ToString() Then
                                        bb = True
                                    End If
                                Next


                                If bb = True Then Continue For

                                For i4 As Integer = 0 To KEY.Length - 1
                                    Dim bb1 As Boolean = False
                                    T3 = i1 & i2
                                    For i5 As Integer = 0 To T3.Length - 1
                                        If T3(i5) = i4.ToString() Then
                                            bb1 = True
                                        End If
                                    Next
                                    If bb1 = True Then Continue For
                                    ' At this point the string holds three distinct position
                                    ' digits, for example "021" for positions 0, 2 and 1. The next
                                    ' line turns each one back into an index into KEY to read the
                                    ' actual digits.
                                    T3 = T3 & i4
                                    T3 = KEY(CInt(T3(0).ToString())) & KEY(CInt(T3(1).ToString())) & KEY(CInt(T3(2).ToString()))
                                    Dim NUM_TMP8 As String() = {T3(0), T3(1), T3(2)}
                                    Array.Sort(NUM_TMP8)
                                    T3 = NUM_TMP8(0) & NUM_TMP8(1) & NUM_TMP8(2)

                                    Dim BBA As Boolean = False
                                    ' A linear search keeps PAIR_COL free of duplicate
                                    ' combinations.
                                    For Each ab As String In PAIR_COL
                                        If ab = T3 Then
                                            BBA = True
                                        End If
                                    Next
                                    If BBA = False Then
                                        PAIR_COL.Add(T3)
                                    End If
                                Next
                            Next
                        Next

                        ' UPDOWN_2 is split evenly across the combinations, and Convert.ToInt32
                        ' rounds each share to a whole number (nearest, ties to even) before it is
                        ' multiplied back. The amount added is therefore a multiple of the count.
                        ' With 4 combinations, 10 gives 2.5, which rounds to 2 and adds 8; 11
                        ' gives 2.75, which rounds to 3 and adds 12.
                        L3todT = CDec(L3todT) + (Convert.ToInt32(CDec(pMODE) / PAIR_COL.Count) * PAIR_COL.Count)
                        If pUP_OR_DOWN = รหัสบุคคล Then
                            L3tod_cT = CDec(L3tod_cT) + (Convert.ToInt32(CDec(pMODE) / PAIR_COL.Count) * PAIR_COL.Count)
                            If pUPDOWN = แผ่นที่ Then
                                L3tod_pT = CDec(L3tod_pT) + (Convert.ToInt32(CDec(pMODE) / PAIR_COL.Count) * PAIR_COL.Count)
                            End If
                        End If


                    End If


                    ' This is the same LAST_NUM and LAST_MODE summing as in the other modes.
                    If LAST_NUM = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString() And LAST_MODE = LottoModule.data_local.DataInDB.Rows(ii)("UP_DOWN_MODE").ToString() Then


                        If LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString() <> "" Then
                            mTOTAL2NUM += CDec(LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString())
                        End If


                        If LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString() <> "" Then
                            mINPUT2NUMTOTAL += CDec(LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString())
                        End If
                    End If

                ElseIf L_MODE = GROUP Then
                    ' GROUP mode expands the number into the set of numbers it covers and charges
                    ' UPDOWN_2 once per covered number to the three-digit up totals.
                    pNUM = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString()
                    pMODE = LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString()
                    pDATA = LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString()
                    pUP_OR_DOWN = LottoModule.data_local.DataInDB.Rows(ii)("USERID").ToString()
                    pUPDOWN = LottoModule.data_local.DataInDB.Rows(ii)("BOOK_DOC").ToString()
                    sBORDER = LottoModule.data_local.DataInDB.Rows(ii)("UP_DOWN_MODE").ToString()

                    If pNUM = "" Then Continue For

                    If pMODE = "" Then
                        pMODE = 0
                    End If

                    If pDATA = "" Then
                        pDATA = 0
                    End If


                    ' DEMO_COL holds each covered number once; its final count is the multiplier
                    ' applied to UPDOWN_2 at the end of this block.
                    Dim DEMO_COL As New System.Collections.ArrayList
                    '1 ตัว 000-999
                    If pNUM.Length = 1 Then
                        ' A single digit covers every value from 0 to 999 whose plain decimal
                        ' text, without leading zeros, contains that digit. For the digit 5 that
                        ' is 271 values, so an UPDOWN_2 of 2 adds 542.
                        Dim KEY As String = pNUM
                        For i As Integer = 0 To 999
                            If Format((i), "0").ToString().IndexOf(KEY) <> -1 Then

                                Dim isFound1 As Boolean = False
                                For not_init As Integer = 0 To DEMO_COL.Count - 1
                                    If DEMO_COL(not_init) = Format((i), "0").ToString() Then
                                        isFound1 = True
                                        Exit For
                                    End If
                                Next
                                If isFound1 = False Then
                                    DEMO_COL.Add(Format((i), "0").ToString())
                                End If

                            End If
                        Next

                        '2 ตัว
                    ElseIf pNUM.Length = 2 Then

                        Dim KEY As String = pNUM

                        ' A doubled digit such as "11" is covered by adding one extra digit in
                        ' front, in the middle and at the end. The front gives 011 to 911, which
                        ' is 10 numbers; the middle (1x1) and end (11x) add 9 more each, because
                        ' 111 is already there. That makes 28 in all.
                        If KEY(0) = KEY(1) Then
                            'สลับ KEY_1
                            For i As Integer = 0 To 9
                                DEMO_COL.Add(i & KEY)
                            Next
                            'สลับ 0_
                            For i As Integer = 0 To 9
                                Dim isFound1 As Boolean = False
                                For not_init As Integer = 0 To DEMO_COL.Count - 1
                                    If DEMO_COL(not_init) = KEY(0) & i & KEY(1) Then
                                        isFound1 = True
                                    End If
                                Next

                                If isFound1 = False Then
                                    DEMO_COL.Add(KEY(0) & i & KEY(1))
                                End If
                            Next
                            'สลับ _0
                            For i As Integer = 0 To 9
                                Dim isFound1 As Boolean = False
                                For not_init As Integer = 0 To DEMO_COL.Count - 1
                                    If DEMO_COL(not_init) = (KEY & i) Then
                                        isFound1 = True
                                    End If
                                Next

                                If isFound1 = False Then
                                    DEMO_COL.Add(KEY & i)
                                End If

                            Next

                        Else
                            ' Two different digits are covered in both orders, each with an extra
                            ' digit in front, in the middle and at the end. Overlaps such as 112
                            ' or 121 are dropped by the duplicate checks. For "12" this gives 10 +
                            ' 9 + 9 from "12" and 9 + 9 + 8 from "21", which is 54 in all.
                            For i As Integer = 0 To 9
                                DEMO_COL.Add(i & KEY)
                            Next

                            For i As Integer = 0 To 9
                                Dim isFound1 As Boolean = False
                                For not_init As Integer = 0 To DEMO_COL.Count - 1
                                    If DEMO_COL(not_init) = KEY(0) & i & KEY(1) Then
                                        isFound1 = True
                                    End If
                                Next
                                If isFound1 = False Then
                                    DEMO_COL.Add(KEY(0) & i & KEY(1))
                                End If
                            Next

                            For i As Integer = 0 To 9
                                Dim isFound1 As Boolean = False
                                For not_init As Integer = 0 To DEMO_COL.Count - 1
                                    If DEMO_COL(not_init) = (KEY & i) Then
                                        isFound1 = True
                                    End If
                                Next
                                If isFound1 = False Then
                                    DEMO_COL.Add(KEY & i)
                                End If
                            Next

                            ' Swapping the two digits before the last three passes covers the
                            ' reversed pair, so "12" becomes "21".
                            KEY = KEY(1) & KEY(0)

                            For i As Integer = 0 To 9
                                Dim isFound1 As Boolean = False
                                For not_init As Integer = 0 To DEMO_COL.Count - 1
                                    If DEMO_COL(not_init) = (i & KEY) Then
                                        isFound1 = True
                                    End If
                                Next

                                If isFound1 = False Then
                                    DEMO_COL.Add(i & KEY)
                                End If
                            Next

                            For i As Integer = 0 To 9
                                Dim isFound1 As Boolean = False
                                For not_init As Integer = 0 To DEMO_COL.Count - 1
                                    If DEMO_COL(not_init) = KEY(0) & i & KEY(1) Then
                                        isFound1 = True
                                    End If
                                Next
                                If isFound1 = False Then
                                    DEMO_COL.Add(KEY(0) & i & KEY(1))
                                End If
                            Next

                            For i As Integer = 0 To 9
                                Dim isFound1 As Boolean = False
                                For not_init As Integer = 0 To DEMO_COL.Count - 1
                                    If DEMO_COL(not_init) = (KEY & i) Then
                                        isFound1 = True
                                    End If
                                Next
                                If isFound1 = False Then
                                    DEMO_COL.Add(KEY & i)
                                End If
                            Next

                        End If
                    ElseIf pNUM.Length = 3 Then
                        'simple 3 ตัว
                        Dim mDEMO_STR As String = pNUM
                        ' A three-digit number covers its six orderings, with repeats dropped:
                        ' "123" gives 6, "112" gives 3 and "111" gives 1.
                        For iSS As Integer = 1 To 6
                            Dim sNUM As String = ""
                            If iSS = 1 Then
                                sNUM = mDEMO_STR
                            ElseIf iSS = 2 Then
                                sNUM = mDEMO_STR(0) & mDEMO_STR(2) & mDEMO_STR(1)
                            ElseIf iSS = 3 Then
                                sNUM = mDEMO_STR(1) & mDEMO_STR(0) & mDEMO_STR(2)
                            ElseIf iSS = 4 Then
                                sNUM = mDEMO_STR(1) & mDEMO_STR(2) & mDEMO_STR(0)
                            ElseIf iSS = 5 Then
                                sNUM = mDEMO_STR(2) & mDEMO_STR(0) & mDEMO_STR(1)
                            ElseIf iSS = 6 Then
                                sNUM = mDEMO_STR(2) & mDEMO_STR(1) & mDEMO_STR(0)

                            End If
                            Dim blabla As Boolean = False
                            For not_init As Integer = 0 To DEMO_COL.Count - 1
                                If DEMO_COL(not_init) = sNUM Then
                                    blabla = True
                                End If
                            Next
                            If blabla = False Then
                                DEMO_COL.Add(sNUM)
                            End If
                        Next

                    ElseIf pNUM.Length >= 4 Then
                        ' Four or more digits cover every ordered pick of three digits from
                        ' different positions, with duplicates dropped. Unlike TOD mode the digits
                        ' are not sorted, so "1234" gives 4 × 3 × 2 = 24.
                        Dim KEY As String = pNUM
                        For iSS1 As Integer = 0 To KEY.Length - 1
                            Dim RoutePOS As String = ""
                            For iSS2 As Integer = 0 To KEY.Length - 1
                                RoutePOS = iSS1
                                Dim blabla As Boolean = False
                                For iSS3 As Integer = 0 To RoutePOS.Length - 1
                                    If RoutePOS(iSS3) = iSS2.ToString() Then
                                        blabla = True
                                    End If
                                Next

                                If blabla = True Then Continue For

                                For iSS4 As Integer = 0 To KEY.Length - 1
                                    RoutePOS = iSS1 & iSS2
                                    Dim blabla1 As Boolean = False
                                    For iSS5 As Integer = 0 To RoutePOS.Length - 1
                                        If RoutePOS(iSS5) = iSS4.ToString() Then
                                            blabla1 = True
                                        End If
                                    Next
                                    If blabla1 = True Then Continue For
                                    RoutePOS = RoutePOS & iSS4
                                    ' The three position digits are turned back into indices into
                                    ' KEY, so RoutePOS now holds the actual three digits in the
                                    ' chosen order.
                                    RoutePOS = KEY(CInt(RoutePOS(0).ToString())) & KEY(CInt(RoutePOS(1).ToString())) & KEY(CInt(RoutePOS(2).ToString()))

                                    Dim blabla2 As Boolean = False
                                    For not_init As Integer = 0 To DEMO_COL.Count - 1
                                        If DEMO_COL(not_init) = RoutePOS Then
                                            blabla2 = True
                                        End If
                                    Next
                                    If blabla2 = False Then
                                        DEMO_COL.Add(RoutePOS)
                                    End If
                                Next

                            Next

                        Next


                    End If


                    ' GROUP rows always feed the three-digit up totals, whatever UP_DOWN_MODE
                    ' holds, and VALUE_DAMTID is not used for them. A single digit 5 with UPDOWN_2
                    ' of 2 adds 271 × 2 = 542.
                    L3upT = CDec(L3upT) + (DEMO_COL.Count * CDec(pMODE))

                    If pUP_OR_DOWN = รหัสบุคคล Then
                        L3up_cT = CDec(L3up_cT) + (DEMO_COL.Count * CDec(pMODE))
                        If pUPDOWN = แผ่นที่ Then
                            L3up_pT = CDec(L3up_pT) + (DEMO_COL.Count * CDec(pMODE))
                        End If
                    End If


                    ' This is the same LAST_NUM and LAST_MODE summing as in the other modes.
                    If LAST_NUM = LottoModule.data_local.DataInDB.Rows(ii)("MODE_ID").ToString() And LAST_MODE = LottoModule.data_local.DataInDB.Rows(ii)("UP_DOWN_MODE").ToString() Then

                        If LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString() <> "" Then
                            mTOTAL2NUM += CDec(LottoModule.data_local.DataInDB.Rows(ii)("UPDOWN_2").ToString())
                        End If


                        If LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString() <> "" Then
                            mINPUT2NUMTOTAL += CDec(LottoModule.data_local.DataInDB.Rows(ii)("VALUE_DAMTID").ToString())
                        End If
                    End If

                End If
            Catch ex As System.Exception

            End Try

        Next ii
    End Sub

End Class
