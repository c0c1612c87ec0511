' Sums bet amounts from the rows of data_local.DataInDB_SEMI_NEWW into running totals held in form
' fields, split by bet kind (LrunUp, LrunDown, and L2 and L3 for up, down and tod) and by three
' tiers. The tiers are every row, rows whose CN equals รหัสบุคคล, and, of those, rows whose CP
' also equals แผ่นที่. ProcessThread zeroes all twenty-four totals, then reads the rows in order.
' A row whose CB holds UP, DOWN, TOD or GROUP only switches the shared L_MODE, and a CQ marker can
' switch it too, so each data row is summed under the mode last set. Within a mode, the length of
' the number in CB and the code in CC decide which totals grow and by what multiple of CD or CE.
' Each call takes a new ThredNo, and a pass stops once a later call has taken a newer one.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports analyze_Lotto2.FrmLottoSPTodFree
Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Reads the fields LAST_NUM, LAST_MODE, L_MODE, รหัสบุคคล and แผ่นที่ as they stand when it
    ''' runs. Its results live only in the total fields, and it also writes L_MODE as mode rows go
    ''' by.
    ''' </summary>
    Private Sub ProcessThread()
        Dim MyThred As String
        ' ThredNo is shared by every call; this call keeps its own number in MyThred so the loop
        ' can tell when a newer call has started. MyThred is a String, so the later comparison
        ' with ThredNo goes through VB's implicit conversion.
        ThredNo = ThredNo + 1
        MyThred = ThredNo
        Dim Last_num As String
        Dim count As Decimal = 0
        Dim count_money As Decimal = 0

        Dim mode As String = ""

        ' The totals are fields, not locals, so they must be zeroed before the loop; otherwise
        ' this pass would add on top of whatever an earlier pass left.
        L2upT = 0
        L3upT = 0
        L2downT = 0
        L3downT = 0
        L2todT = 0
        L3todT = 0
        LrunUpT = 0
        LrunDownT = 0

        ' The _cT totals take only rows whose CN (userid) equals รหัสบุคคล.
        L2up_cT = 0
        L3up_cT = 0
        L2down_cT = 0
        L3down_cT = 0
        L2tod_cT = 0
        L3tod_cT = 0
        LrunUp_cT = 0
        LrunDown_cT = 0

        ' The _pT totals are a subset of the _cT ones: every _pT add is nested inside the
        ' รหัสบุคคล test, so a row must also have CP (username) equal to แผ่นที่. With amounts
        ' that are not negative, each kind keeps _pT ≤ _cT ≤ T.
        L2up_pT = 0
        L3up_pT = 0
        L2down_pT = 0
        L3down_pT = 0
        L2tod_pT = 0
        L3tod_pT = 0
        LrunUp_pT = 0
        LrunDown_pT = 0
        ' These hold column text as Object, so sums such as LrunUpT + pay_bath use late-bound
        ' conversion from text to number. Text that does not convert throws, and the inner Catch
        ' then drops the rest of that row while keeping any total already added for it.
        Dim NUM As Object = ""
        Dim pay_bath As Object = ""
        Dim pay_back As Object = ""
        Dim userid As Object = ""
        Dim username As Object = ""
        Dim mach_mode As Object = ""

        Last_num = LAST_NUM
        Dim ss As Boolean
        Dim pay1 As String
        Dim pay2 As String
        Dim pay3 As String
        ' The outer Catch swallows anything thrown outside the per-row Try and ends the pass with
        ' the totals as far as they got.
        Try


            ' Rows are read in table order, and the order matters: L_MODE carries from row to row
            ' and is not reset here, so rows before the first mode row are read under whatever
            ' mode the field already held.
            For i = 0 To data_local.DataInDB_SEMI_NEWW.Rows.Count - 1
                ' A later call has bumped ThredNo, so this pass stops and leaves the totals to
                ' that call.
                If MyThred <> ThredNo Then

                    Exit For
                End If
                ' One bad row must not end the whole pass: the empty Catch below swallows the
                ' exception, and the For moves on to the next row.
                Try

                    ' A row whose CB equals one of the four mode constants acts as a header. It
                    ' sets L_MODE for the rows that follow and adds nothing itself.
                    If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString = UP Or data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString = DOWN Or data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString = TOD Or data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString = GROUP Then
                        L_MODE = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString
                        Continue For

                    Else
                        ' Otherwise a CQ marker can switch the mode for this row and the rows
                        ' after it. The four marker strings ending in =0, =1, =2 and =3 map to UP,
                        ' DOWN, TOD and GROUP in that order; a CQ that matches none leaves L_MODE
                        ' unchanged.
                        If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CQ").ToString = "กลุ่=0" Then
                            L_MODE = UP
                        ElseIf data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CQ").ToString = "กลุ่=1" Then
                            L_MODE = DOWN
                        ElseIf data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CQ").ToString = "กลุ่=2" Then
                            L_MODE = TOD
                        ElseIf data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CQ").ToString = "กลุ่=3" Then
                            L_MODE = GROUP
                        End If

                    End If
                    ' In up mode, CD (pay_bath) is the main stake and CE (pay_back) a second
                    ' amount whose target total depends on CC.
                    If L_MODE = UP Then

                        NUM = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString
                        pay_bath = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString
                        pay_back = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString
                        userid = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CN").ToString
                        username = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CP").ToString


                        ' CC (mach_mode) decides where the CE amount goes for two- and three-digit
                        ' numbers.
                        mach_mode = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CC").ToString
                        ' An empty CB skips only this row; the pass goes on. The same holds in
                        ' every section.
                        If NUM = "" Then
                            Continue For
                        End If
                        ' An empty amount counts as zero, so a row with only one of CD or CE
                        ' filled still adds the other.
                        If pay_bath = "" Then pay_bath = 0
                        If pay_back = "" Then pay_back = 0

                        ' A one-character number adds only its CD stake, to LrunUp; CE and CC are
                        ' ignored for it.
                        If NUM.Length = 1 Then
                            LrunUpT = LrunUpT + pay_bath
                            ' Each add happens up to three times: to the all-rows total, to _cT
                            ' when the row's CN matches, and to _pT when CP matches as well.
                            If userid = รหัสบุคคล Then
                                LrunUp_cT = LrunUp_cT + pay_bath
                                If username = แผ่นที่ Then
                                    LrunUp_pT = LrunUp_pT + pay_bath
                                End If
                            End If

                        Else


                            ' Two-character numbers add CD to L2up, scaled by the branch below,
                            ' and then route CE by CC.
                            If NUM.Length = 2 Then
                                ' The literal 'ตอ' counts ten times the stake: CD 5 adds 50 to
                                ' each matching L2up total.
                                If NUM = "ตอ" Then
                                    L2upT = L2upT + (pay_bath * 10)
                                    If userid = รหัสบุคคล Then
                                        L2up_cT = L2up_cT + (pay_bath * 10)
                                        If username = แผ่นที่ Then
                                            L2up_pT = L2up_pT + (pay_bath * 10)
                                        End If
                                    End If

                                ElseIf NUM.IndexOf("MARK_A") = 0 Then
                                    L2upT = L2upT + (pay_bath * 10)
                                    If userid = รหัสบุคคล Then
                                        L2up_cT = L2up_cT + (pay_bath * 10)
                                        If username = แผ่นที่ Then
                                            L2up_pT = L2up_pT + (pay_bath * 10)
                                        End If
                                    End If
                                ElseIf NUM.IndexOf("MARK_A") = 1 Then
                                    L2upT = L2upT + (pay_bath * 10)
                                    If userid = รหัสบุคคล Then
                                        L2up_cT = L2up_cT + (pay_bath * 10)
                                        If username = แผ่นที่ Then
                                            L2up_pT = L2up_pT + (pay_bath * 10)
                                        End If
                                    End If
                                ElseIf NUM.IndexOf("MARK_B") <> -1 Then
                                    L2upT = L2upT + (pay_bath * 19)
                                    If userid = รหัสบุคคล Then
                                        L2up_cT = L2up_cT + (pay_bath * 19)
                                        If username = แผ่นที่ Then
                                            L2up_pT = L2up_pT + (pay_bath * 19)
                                        End If
                                    End If
                                Else
                                    ' A plain two-digit number counts its stake once.
                                    L2upT = L2upT + pay_bath
                                    If userid = รหัสบุคคล Then
                                        L2up_cT = L2up_cT + pay_bath
                                        If username = แผ่นที่ Then
                                            L2up_pT = L2up_pT + pay_bath
                                        End If
                                    End If
                                End If
                                ' CE follows CC. With 'ตำ' it is added to the L2down totals, with
                                ' 'กล=1' to the L2up totals, and with any other CC it is not
                                ' counted. For example, CD 10, CE 20 and CC 'ตำ' add 10 to L2up
                                ' and 20 to L2down.
                                If mach_mode = "ตำ" Then
                                    L2downT = L2downT + pay_back
                                    If userid = รหัสบุคคล Then
                                        L2down_cT = L2down_cT + pay_back
                                        If username = แผ่นที่ Then
                                            L2down_pT = L2down_pT + pay_back
                                        End If
                                    End If
                                ElseIf mach_mode = "กล=1" Then
                                    L2upT = L2upT + pay_back
                                    If userid = รหัสบุคคล Then
                                        L2up_cT = L2up_cT + pay_back
                                        If username = แผ่นที่ Then
                                            L2up_pT = L2up_pT + pay_back
                                        End If
                                    End If
                                End If
                            Else


                                ' Three-digit numbers add CD to L3up once; CE is then spread
                                ' according to CC.
                                If NUM.Length = 3 Then
                                    L3upT = L3upT + pay_bath
                                    If userid = รหัสบุคคล Then
                                        L3up_cT = L3up_cT + pay_bath
                                        If username = แผ่นที่ Then
                                            L3up_pT = L3up_pT + pay_bath
                                        End If
                                    End If
                                    ' With 'กล=1', CE is charged once for each other ordering of
                                    ' the three digits. A number with all distinct digits has 6
                                    ' orderings, one with a repeated pair has 3, and one made of a
                                    ' single digit has only itself.
                                    If mach_mode = "กล=1" Then

                                        ss = False

                                        ' The three digits are taken as one-character strings for
                                        ' the equality tests below.
                                        pay1 = NUM.Chars(0)
                                        pay2 = NUM.Chars(1)
                                        pay3 = NUM.Chars(2)

                                        ' ss becomes true when any two of the three digits match.
                                        If pay1 = pay2 Or pay1 = pay3 Or pay2 = pay3 Then
                                            ss = True
                                        End If

                                        ' This test comes before ss, so a number such as 777 adds
                                        ' nothing from CE even though ss is also true.
                                        If pay1 = pay2 And pay2 = pay3 Then
                                            'ไม่เอาเลข 3 ตัว ตัวเดียว
                                        ElseIf ss = True Then
                                            ' One repeated pair, e.g. 112: its orderings are 112,
                                            ' 121 and 211, of which 2 differ from the number
                                            ' itself, so CE 10 adds 20.
                                            L3upT = L3upT + (pay_back * 2)
                                            If userid = รหัสบุคคล Then
                                                L3up_cT = L3up_cT + (pay_back * 2)
                                                If username = แผ่นที่ Then
                                                    L3up_pT = L3up_pT + (pay_back * 2)
                                                End If
                                            End If
                                        Else
                                            ' All digits distinct, e.g. 123: 6 orderings, 5 of
                                            ' them others, so CE 10 adds 50.
                                            L3upT = L3upT + (pay_back * 5)
                                            If userid = รหัสบุคคล Then
                                                L3up_cT = L3up_cT + (pay_back * 5)
                                                If username = แผ่นที่ Then
                                                    L3up_pT = L3up_pT + (pay_back * 5)
                                                End If
                                            End If
                                        End If
                                    Else

                                        ' Without 'กล=1', CE goes to L3tod on 'ตำ' or to L3down on
                                        ' 'กล=2'; any other CC drops it.
                                        If mach_mode = "ตำ" Then
                                            L3todT = L3todT + pay_back
                                            If userid = รหัสบุคคล Then
                                                L3tod_cT = L3tod_cT + pay_back
                                                If username = แผ่นที่ Then
                                                    L3tod_pT = L3tod_pT + pay_back
                                                End If
                                            End If
                                        ElseIf mach_mode = "กล=2" Then
                                            L3downT = L3downT + pay_back
                                            If userid = รหัสบุคคล Then
                                                L3down_cT = L3down_cT + pay_back
                                                If username = แผ่นที่ Then
                                                    L3down_pT = L3down_pT + pay_back
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' count and count_money sum CD and CE over rows whose CB and CC equal
                        ' LAST_NUM and LAST_MODE. They are locals and stay within this call. This
                        ' block runs after the mode totals, so a row that threw earlier is left
                        ' out of both.
                        If LAST_NUM = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString And LAST_MODE = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CC").ToString Then
                            ' '= "" = False' reads as not empty. CDec then needs the text to be a
                            ' number; if it is not, the row's exception ends its processing here.
                            If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString = "" = False Then
                                count = count + CDec(data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString)
                            End If
                            If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString = "" = False Then
                                count_money = count_money + CDec(data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString)
                            End If
                        End If

                    ElseIf L_MODE = DOWN Then

                        ' Down mode follows the same layout as up mode but sends stakes to
                        ' LrunDown, L2down and L3down.
                        NUM = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString
                        pay_bath = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString
                        pay_back = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString
                        userid = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CN").ToString
                        username = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CP").ToString


                        mach_mode = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CC").ToString
                        If NUM = "" Then
                            Continue For
                        End If
                        If pay_bath = "" Then pay_bath = 0
                        If pay_back = "" Then pay_back = 0

                        ' Single characters go to LrunDown.
                        If NUM.Length = 1 Then
                            LrunDownT = LrunDownT + pay_bath
                            If userid = รหัสบุคคล Then
                                LrunDown_cT = LrunDown_cT + pay_bath
                                If username = แผ่นที่ Then
                                    LrunDown_pT = LrunDown_pT + pay_bath
                                End If
                            End If

                        Else


                            ' Two-digit stakes are weighted as in up mode, into L2down.
                            If NUM.Length = 2 Then
                                If NUM = "ตอ" Then
                                    L2downT = L2downT + (pay_bath * 10)
                                    If userid = รหัสบุคคล Then
                                        L2down_cT = L2down_cT + (pay_bath * 10)
                                        If username = แผ่นที่ Then
                                            L2down_pT = L2down_pT + (pay_bath * 10)
                                        End If
                                    End If

                                ElseIf NUM.IndexOf("MARK_A") = 0 Then
                                    L2downT = L2downT + (pay_bath * 10)
                                    If userid = รหัสบุคคล Then
                                        L2down_cT = L2down_cT + (pay_bath * 10)
                                        If username = แผ่นที่ Then
                                            L2down_pT = L2down_pT + (pay_bath * 10)
                                        End If
                                    End If
                                ElseIf NUM.IndexOf("MARK_A") = 1 Then
                                    L2downT = L2downT + (pay_bath * 10)
                                    If userid = รหัสบุคคล Then
                                        L2down_cT = L2down_cT + (pay_bath * 10)
                                        If username = แผ่นที่ Then
                                            L2down_pT = L2down_pT + (pay_bath * 10)
                                        End If
                                    End If
                                ElseIf NUM.IndexOf("MARK_B") <> -1 Then
                                    L2downT = L2downT + (pay_bath * 19)
                                    If userid = รหัสบุคคล Then
                                        L2down_cT = L2down_cT + (pay_bath * 19)
                                        If username = แผ่นที่ Then
                                            L2down_pT = L2down_pT + (pay_bath * 19)
                                        End If
                                    End If
                                Else
                                    L2downT = L2downT + pay_bath
                                    If userid = รหัสบุคคล Then
                                        L2down_cT = L2down_cT + pay_bath
                                        If username = แผ่นที่ Then
                                            L2down_pT = L2down_pT + pay_bath
                                        End If
                                    End If
                                End If
                                ' Unlike up mode, both 'กล=1' and 'ตำ' send CE to L2down. With CD
                                ' 10 and CE 20, either code adds 30 in all to L2down.
                                If mach_mode = "กล=1" Or mach_mode = "ตำ" Then
                                    L2downT = L2downT + pay_back
                                    If userid = รหัสบุคคล Then
                                        L2down_cT = L2down_cT + pay_back
                                        If username = แผ่นที่ Then
                                            L2down_pT = L2down_pT + pay_back
                                        End If
                                    End If
                                End If

                            ElseIf NUM.Length = 3 Then
                                ' Three-digit down stakes go to L3down. There is no 'ตำ' or 'กล=2'
                                ' routing here, so CE counts only with 'กล=1'.
                                L3downT = L3downT + pay_bath
                                If userid = รหัสบุคคล Then
                                    L3down_cT = L3down_cT + pay_bath
                                    If username = แผ่นที่ Then
                                        L3down_pT = L3down_pT + pay_bath
                                    End If
                                End If

                                ' Same ordering rule as in up mode: CE times 2 for one repeated
                                ' pair, times 5 for all distinct digits, and nothing for three
                                ' equal digits.
                                If mach_mode = "กล=1" Then


                                    ss = False

                                    pay1 = NUM.Chars(0)
                                    pay2 = NUM.Chars(1)
                                    pay3 = NUM.Chars(2)

                                    If pay1 = pay2 Or pay1 = pay3 Or pay2 = pay3 Then
                                        ss = True
                                    End If

                                    If pay1 = pay2 And pay2 = pay3 Then
                                        'ไม่เอาเลข 3 ตัว ตัวเดียว
                                    ElseIf ss = True Then
                                        L3downT = L3downT + (pay_back * 2)
                                        If userid = รหัสบุคคล Then
                                            L3down_cT = L3down_cT + (pay_back * 2)
                                            If username = แผ่นที่ Then
                                                L3down_pT = L3down_pT + (pay_back * 2)
                                            End If
                                        End If
                                    Else
                                        L3downT = L3downT + (pay_back * 5)
                                        If userid = รหัสบุคคล Then
                                            L3down_cT = L3down_cT + (pay_back * 5)
                                            If username = แผ่นที่ Then
                                                L3down_pT = L3down_pT + (pay_back * 5)
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                        ' Same LAST_NUM and LAST_MODE tally as in up mode.
                        If LAST_NUM = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString And LAST_MODE = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CC").ToString Then
                            If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString = "" = False Then
                                count = count + CDec(data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString)
                            End If
                            If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString = "" = False Then
                                count_money = count_money + CDec(data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString)
                            End If
                        End If

                    ElseIf L_MODE = TOD Then  ''''TOD''''''

                        ' In tod mode only CD is summed; CE and CC leave the tod totals alone, and
                        ' a one-character number adds nothing.
                        NUM = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString
                        pay_bath = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString
                        pay_back = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString
                        userid = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CN").ToString
                        username = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CP").ToString


                        mach_mode = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CC").ToString
                        If NUM = "" Then
                            Continue For
                        End If
                        If pay_bath = "" Then pay_bath = 0
                        If pay_back = "" Then pay_back = 0

                        ' Two digits go to L2tod and three to L3tod, each counting the stake once.
                        If NUM.Length = 2 Then
                            L2todT = L2todT + pay_bath
                            If userid = รหัสบุคคล Then
                                L2tod_cT = L2tod_cT + pay_bath
                                If username = แผ่นที่ Then
                                    L2tod_pT = L2tod_pT + pay_bath
                                End If
                            End If
                        Else

                            If NUM.Length = 3 Then
                                L3todT = L3todT + pay_bath
                                If userid = รหัสบุคคล Then
                                    L3tod_cT = L3tod_cT + pay_bath
                                    If username = แผ่นที่ Then
                                        L3tod_pT = L3tod_pT + pay_bath
                                    End If
                                End If
                            Else
                                ' With four or more digits, the code collects every distinct
                                ' unordered set of three digits drawn from different positions,
                                ' then charges the stake across those sets.
                                If NUM.Length >= 4 Then
                                    '---- 3 ตัว โต๊ด 
                                    Dim list3_num As New ArrayList
                                    Dim Num_vi As String = NUM
                                    Dim data3 As String
                                    ' i3, i32 and j walk every ordered choice of three different
                                    ' positions in NUM, with positions compared as digit text.
                                    For i3 As Integer = 0 To Num_vi.Length - 1
                                        data3 = ""
                                        For i32 As Integer = 0 To Num_vi.Length - 1
                                            ' data3 briefly holds the first position as text, so
                                            ' the check below can reject an i32 that repeats it.
                                            data3 = i3
                                            Dim r As Boolean = False
                                            For j = 0 To data3.Length - 1
                                                If data3(j) = i32.ToString Then r = True
                                            Next
                                            ' When i32 equals i3, jump to the next i32.
                                            If r = True Then GoTo nn2
                                            For j = 0 To Num_vi.Length - 1
                                                ' The two chosen positions are rebuilt on each pass;
                                                ' j is rejected by the jump to nn3 when it equals
                                                ' either of them.
                                                data3 = i3 & i32
                                                Dim r2 As Boolean = False
                                                For jf = 0 To data3.Length - 1
                                                    If data3(jf) = j.ToString Then r2 = True
                                                Next
                                                If r2 = True Then GoTo nn3
                                                data3 = data3 & j
                                                ' Each position is replaced by the digit it points
                                                ' at; for example, positions 0, 2 and 3 of 1234 give
                                                ' 134.
                                                data3 = Num_vi(CInt(data3(0).ToString)) & Num_vi(CInt(data3(1).ToString)) & Num_vi(CInt(data3(2).ToString))
                                                Dim num_arr As String() = {data3(0), data3(1), data3(2)}
                                                ' Sorting the three digits makes every ordering of
                                                ' one set the same string, so 431 and 134 both
                                                ' become 134.
                                                Array.Sort(num_arr)
                                                data3 = ""
                                                For Each value_ As String In num_arr
                                                    data3 &= value_
                                                Next
                                                ' The sorted triple is added only if it is not
                                                ' already listed. For 1234 the list ends as 123,
                                                ' 124, 134 and 234. For 1123 two position sets both
                                                ' give 123, so the list ends as 112, 113 and 123.
                                                Dim a333 As Boolean = False
                                                For i5 = 0 To list3_num.Count - 1
                                                    If list3_num.Item(i5) = data3 Then a333 = True
                                                Next

                                                If a333 = False Then
                                                    list3_num.Add(data3)
                                                End If
nn3:
                                            Next

nn2:
                                        Next
                                    Next
                                    ' The stake is split evenly over the sets, rounded to a whole
                                    ' amount per set by CInt (which rounds halves to even), then
                                    ' multiplied back. For 1234, with 4 sets, CD 10 gives 2.5,
                                    ' which rounds to 2 and adds 8; CD 30 gives 7.5, which rounds
                                    ' to 8 and adds 32.
                                    L3todT = L3todT + (CInt(CDec(pay_bath) / list3_num.Count) * list3_num.Count)

                                    If userid = รหัสบุคคล Then
                                        L3tod_cT = L3tod_cT + (CInt(CDec(pay_bath) / list3_num.Count) * list3_num.Count)

                                        If username = แผ่นที่ Then
                                            L3tod_pT = L3tod_pT + (CInt(CDec(pay_bath) / list3_num.Count) * list3_num.Count)

                                        End If
                                    End If

                                End If
                            End If

                        End If

                        ' Same LAST_NUM and LAST_MODE tally as in the other modes.
                        If LAST_NUM = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString And LAST_MODE = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CC").ToString Then
                            If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString = "" = False Then
                                count = count + CDec(data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString)
                            End If
                            If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString = "" = False Then
                                count_money = count_money + CDec(data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString)
                            End If
                        End If


                    ElseIf L_MODE = GROUP Then

                        ' Group mode expands CB into a list of three-digit numbers in data3 and
                        ' charges CD once per number to the L3up totals; CE plays no part in the
                        ' totals.
                        NUM = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString
                        pay_bath = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString
                        pay_back = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString
                        userid = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CN").ToString
                        username = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CP").ToString


                        mach_mode = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CC").ToString
                        If NUM = "" Then
                            Continue For
                        End If

                        If pay_bath = "" Then pay_bath = 0
                        If pay_back = "" Then pay_back = 0
                        ' data3 is new for each row, so the duplicate checks below only compare
                        ' within this row's expansion.
                        Dim data3 As New ArrayList
                        ' One digit: every number from 000 to 999 whose three-digit form contains
                        ' it. That is 1000 − 729 = 271 numbers, so CD 2 adds 542 to L3up.
                        If NUM.Length = 1 Then

                            Dim Num_vi As String = NUM
                            For ii_ = 0 To 999
                                If Format(ii_, "000").ToString.IndexOf(Num_vi) <> -1 Then

                                    Dim r As Boolean = False
                                    For i3 As Integer = 0 To data3.Count - 1
                                        If data3(i3) = Format(ii_, "000").ToString Then
                                            r = True
                                            Exit For
                                        End If
                                    Next
                                    If r = False Then ' ถ้าเลขไม่ซำ ( TRUE = ซ้ำ )
                                        data3.Add(Format(ii_, "000").ToString)
                                    End If
                                End If

                            Next

                        ElseIf NUM.Length = 2 Then

                            Dim Num_vi As String = NUM
                            ' The same digit twice, e.g. 55, gives x55, 5x5 and 55x for x from 0
                            ' to 9, with 555 kept once: 28 numbers, each holding that digit at
                            ' least twice.
                            If ( _
                   Num_vi.Chars(0) = Num_vi.Chars(1)) Then
                                For i3 As Integer = 0 To 9
                                    data3.Add(i3 & Num_vi)
                                Next
                                For i32 As Integer = 0 To 9
                                    Dim r As Boolean = False
                                    For i3 As Integer = 0 To data3.Count - 1
                                        If data3(i3) = Num_vi.Chars(0) & i32 & Num_vi.Chars(1) Then r = True
                                    Next
                                    If r = False Then
                                        data3.Add(Num_vi.Chars(0) & i32 & Num_vi.Chars(1))
                                    End If
                                Next
                                For i33 As Integer = 0 To 9
                                    Dim r As Boolean = False
                                    For i3 As Integer = 0 To data3.Count - 1
                                        If data3(i3) = Num_vi & i33 Then r = True
                                    Next
                                    If r = False Then
                                        data3.Add(Num_vi & i33)
                                    End If
                                Next
                            Else

                                ' Two different digits, e.g. 12: the pair is placed around a free
                                ' digit in both orders (x12, 1x2, 12x, then x21, 2x1, 21x), and
                                ' repeats such as 112, 121 and 212 are dropped. The result is
                                ' every number holding both digits, 54 in all, so CD 1 adds 54.
                                For i3 As Integer = 0 To 9
                                    data3.Add(i3 & Num_vi)
                                Next
                                For i32 As Integer = 0 To 9
                                    Dim r As Boolean = False
                                    For i3 As Integer = 0 To data3.Count - 1

                                        If data3(i3) = Num_vi.Chars(0) & i32 & Num_vi.Chars(1) Then r = True
                                    Next
                                    If r = False Then
                                        data3.Add(Num_vi.Chars(0) & i32 & Num_vi.Chars(1))
                                    End If
                                Next
                                For i33 As Integer = 0 To 9
                                    Dim r As Boolean = False
                                    For i3 As Integer = 0 To data3.Count - 1
                                        If data3(i3) = Num_vi & i33 Then r = True
                                    Next
                                    If r = False Then
                                        data3.Add(Num_vi & i33)
                                    End If
                                Next
                                ' Reversing the pair lets the next three loops cover the other
                                ' order.
                                Num_vi = Num_vi.Chars(1) & Num_vi.Chars(0)
                                For i32 As Integer = 0 To 9
                                    Dim r As Boolean = False
                                    For i3 As Integer = 0 To data3.Count - 1
                                        If data3(i3) = i32 & Num_vi Then r = True
                                    Next
                                    If r = False Then
                                        data3.Add(i32 & Num_vi)

                                    End If
                                Next
                                For i33 As Integer = 0 To 9
                                    Dim r As Boolean = False
                                    For i3 As Integer = 0 To data3.Count - 1
                                        If data3(i3) = Num_vi.Chars(0) & i33 & Num_vi.Chars(1) Then r = True
                                    Next
                                    If r = False Then
                                        data3.Add(Num_vi.Chars(0) & i33 & Num_vi.Chars(1))

                                    End If
                                Next
                                For i33 As Integer = 0 To 9
                                    Dim r As Boolean = False
                                    For i3 As Integer = 0 To data3.Count - 1
                                        If data3(i3) = Num_vi & i33 Then r = True
                                    Next
                                    If r = False Then
                                        data3.Add(Num_vi & i33)

                                    End If
                                Next
                            End If
                        ElseIf NUM.Length = 3 Then ' เลขชุด 3 ตัว

                            ' Three digits: the six orderings of CB, each listed once. 123 gives 6
                            ' numbers, 112 gives 3 (112, 121, 211) and 777 gives 1.
                            Dim Num_vi As String = NUM
                            For i6 As Integer = 1 To 6 ' ปล่อยชุดเกินแบบ 389 983 etc
                                Dim NEW_NUM As String = ""
                                Select Case i6
                                    Case 1
                                        NEW_NUM = Num_vi
                                    Case 2
                                        NEW_NUM = Num_vi.Chars(0) & Num_vi.Chars(2) & Num_vi.Chars(1)
                                    Case 3
                                        NEW_NUM = Num_vi.Chars(1) & Num_vi.Chars(0) & Num_vi.Chars(2)
                                    Case 4
                                        NEW_NUM = Num_vi.Chars(1) & Num_vi.Chars(2) & Num_vi.Chars(0)
                                    Case 5
                                        NEW_NUM = Num_vi.Chars(2) & Num_vi.Chars(0) & Num_vi.Chars(1)
                                    Case 6
                                        NEW_NUM = Num_vi.Chars(2) & Num_vi.Chars(1) & Num_vi.Chars(0)
                                End Select

                                ' r marks an ordering that is already in data3.
                                Dim r As Boolean = False

                                For i3 As Integer = 0 To data3.Count - 1

                                    If data3(i3) = NEW_NUM Then r = True

                                Next
                                If r = False Then
                                    data3.Add(NEW_NUM)
                                End If
                            Next

                        ElseIf NUM.Length >= 4 Then ' ถ้าจำนวนชุดมากกว่าหรือเท่ากับ 4 ตัวขึ้นไป

                            ' Four or more digits use the same position walk as tod mode, but the
                            ' picked digits are not sorted, so every distinct ordering counts.
                            ' 1234 gives 4 × 3 × 2 = 24 numbers.
                            Dim Num_vi As String = NUM
                            For i3 As Integer = 0 To Num_vi.Length - 1
                                Dim data_tod As String = ""
                                For i32 As Integer = 0 To Num_vi.Length - 1
                                    data_tod = i3
                                    Dim r As Boolean = False
                                    For i33 As Integer = 0 To data_tod.Length - 1
                                        If data_tod(i33) = i32.ToString Then r = True
                                    Next
                                    If r = True Then GoTo L555
                                    For i34 As Integer = 0 To Num_vi.Length - 1
                                        data_tod = i3 & i32
                                        Dim r2 As Boolean = False
                                        For i35 As Integer = 0 To data_tod.Length - 1
                                            If data_tod(i35) = i34.ToString Then r2 = True
                                        Next
                                        If r2 = True Then GoTo L357
                                        data_tod = data_tod & i34
                                        ' The three positions are mapped to their digits. A
                                        ' repeated digit in CB can give the same string from two
                                        ' position sets, and the check below keeps only one copy.
                                        data_tod = Num_vi(CInt(data_tod(0).ToString)) & Num_vi(CInt(data_tod(1).ToString)) & Num_vi(CInt(data_tod(2).ToString))
                                        Dim a333 As Boolean = False
                                        For i36 As Integer = 0 To data3.Count - 1
                                            If data3.Item(i36) = data_tod Then a333 = True
                                        Next

                                        If a333 = False Then
                                            data3.Add(data_tod)
                                        End If
L357:
                                    Next
L555:
                                Next
                            Next
                        End If
                        ' CD is charged once per listed number. An empty CB never reaches this
                        ' point, and every other length lists at least one number.
                        L3upT = L3upT + (data3.Count * pay_bath)

                        If userid = รหัสบุคคล Then
                            L3up_cT = L3up_cT + (data3.Count * pay_bath)

                            If username = แผ่นที่ Then
                                L3up_pT = L3up_pT + (data3.Count * pay_bath)
                            End If
                        End If


                        ' Same LAST_NUM and LAST_MODE tally as in the other modes.
                        If LAST_NUM = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CB").ToString And LAST_MODE = data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CC").ToString Then
                            If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString = "" = False Then
                                count = count + CDec(data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CD").ToString)
                            End If
                            If data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString = "" = False Then
                                count_money = count_money + CDec(data_local.DataInDB_SEMI_NEWW.Rows(i).Item("CE").ToString)
                            End If
                        End If
                    End If
                Catch ex As Exception

                End Try

            Next i


        Catch ex As Exception

        End Try
    End Sub

End Class
