' Totals the amounts from each row of the shared DATA_LOCAL table into list views whose item index
' is the bet number's own value, then hands each list to Sort. Each method reads NUM, the
' NumRewardP amount (reward) and the NumRewardL amount (to_pay_reward), filters rows by NUM length
' and by the Type and TypeNum markers, and adds to column 1 of the matching item, parsing its text
' and writing the new total back. The 3Down pass spreads a '/' amount over every digit
' arrangement, the 3Tod pass splits a longer number's amount across its distinct three-digit
' combinations, and the 2Tod pass totals two-digit '/' rows.
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports System.Globalization.CultureInfo

Partial Public Class FrmTOP
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub LOAD_SEMI_3Down()
        'ตรงข้าม


        PanelEx1.Text = "ตรงข้าม"
        ' Each pass reads the module-level DataSet directly, so its DATA_LOCAL table has to be
        ' filled before any of these methods runs.
        Dim data_local As DataSet = LottoModule.data_local
        For ii = 0 To data_local.Tables("DATA_LOCAL").Rows.Count - 1
            Dim data As String = CStr(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NUM"))
            Dim s As String = ""
            Dim reward As Decimal = 0
            Dim to_pay_reward As Decimal = 0
            ' Blank amounts stay 0, so a row with no NumRewardP or NumRewardL adds nothing instead
            ' of failing in CDec.
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardP").ToString <> "" Then reward = CDec(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardP"))
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardL").ToString <> "" Then to_pay_reward = CDec(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardL"))
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NUM").ToString.Length = 3 = False Then Continue For

            ' A row is kept when Type is '*' or TypeNum is '/'; any other row is skipped.
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("Type").ToString = "*" = False AndAlso data_local.Tables("DATA_LOCAL").Rows(ii).Item("TypeNum").ToString = "/" = False Then Continue For

            ' Entries whose TypeNum is not '/' add the NumRewardP amount to the exact number only;
            ' the item index is the number's value, so '045' lands on item 45.
            If IsNumeric(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NUM")) And data_local.Tables("DATA_LOCAL").Rows(ii).Item("TypeNum").ToString <> "/" Then
                L3down.Items(CInt(data)).SubItems(1).Text = (CDec(L3down.Items(CInt(data)).SubItems(1).Text) + reward)
            End If

            ' '/' entries with a nonzero NumRewardL amount are spread over every distinct
            ' arrangement of the three digits.
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("TypeNum").ToString = "/" And to_pay_reward <> 0 = True Then
                Dim lot As Decimal = 0
                Dim aa As Boolean = False
                Dim d1 As String = data(0)
                Dim d2 As String = data(1)
                Dim d3 As String = data(2)
                ' With a repeated digit there are only three distinct arrangements, so the number
                ' is rebuilt as the single digit followed by the pair and then rearranged.
                If d1 = d2 Or d1 = d3 Or d2 = d3 = True Then aa = True
                Dim data_tod As New ArrayList
                If aa = True Then

                    Dim data_tod_ As String = ""
                    If d1 = d2 Then
                        data_tod_ = d3 & d1 & d1
                    ElseIf d1 = d3 Then
                        data_tod_ = d2 & d1 & d1
                    ElseIf d2 = d3 Then
                        data_tod_ = d1 & d2 & d2
                    End If
                    ' For '121' the d1 = d3 branch gives '211', and these three adds give '211',
                    ' '121' and '112'; for '111' all three are '111'.
                    data_tod.Add(data_tod_(0) & data_tod_(1) & data_tod_(2))
                    data_tod.Add(data_tod_(1) & data_tod_(0) & data_tod_(2))
                    data_tod.Add(data_tod_(2) & data_tod_(1) & data_tod_(0))
                Else
                    ' Three different digits give all six orders, e.g. '123' yields 123, 132, 213,
                    ' 231, 312 and 321.
                    data_tod.Add(d1 & d2 & d3)
                    data_tod.Add(d1 & d3 & d2)
                    data_tod.Add(d2 & d1 & d3)
                    data_tod.Add(d2 & d3 & d1)
                    data_tod.Add(d3 & d1 & d2)
                    data_tod.Add(d3 & d2 & d1)
                End If

                For i = 0 To data_tod.Count - 1
                    ' The entered number itself is skipped here and credited once by the block
                    ' below, so it is not counted twice.
                    If data_tod.Item(i) = data Then Continue For

                    L3down.Items(CInt(data_tod.Item(i))).SubItems(1).Text = (CDec(L3down.Items(CInt(data_tod.Item(i))).SubItems(1).Text) + to_pay_reward)
                Next

            End If

            ' Credits the entered number itself; for '111' this is the only add, since every
            ' generated arrangement matched it above.
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("TypeNum").ToString = "/" And to_pay_reward <> 0 = True Then

                L3down.Items(CInt(data)).SubItems(1).Text = (CDec(L3down.Items(CInt(data)).SubItems(1).Text) + to_pay_reward)

            End If

        Next
        Sort(L3down)
    End Sub
    Public Sub LOAD_SEMI_2Tod()
        'สองตัวบน

        PanelEx1.Text = "สองตัวบน"
        Dim data_local As DataSet = LottoModule.data_local
        For ii = 0 To data_local.Tables("DATA_LOCAL").Rows.Count - 1
            Dim data As String = CStr(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NUM"))
            Dim s As String = ""
            Dim reward As Decimal = 0
            Dim to_pay_reward As Decimal = 0
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardP").ToString <> "" Then reward = CDec(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardP"))
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardL").ToString <> "" Then to_pay_reward = CDec(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardL"))

            ' Only two-character numbers with Type '/' count toward this list.
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NUM").ToString.Length = 2 = False Then Continue For

            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("Type").ToString = "/" = False Then Continue For
            If IsNumeric(data) Then
                ' The number goes through SortString before indexing, so the total is collected
                ' under the key SortString returns rather than under the number as entered.
                data = SortString(data)
                L2tod.Items(CInt(data)).SubItems(1).Text = (CDec(L2tod.Items(CInt(data)).SubItems(1).Text) + reward)
            End If

        Next
        Sort(L2tod)
    End Sub
    Public Sub LOAD_SEMI_3Tod()
        'สามตัวบน
        PanelEx1.Text = "สามตัวบน"
        Dim data_local As DataSet = LottoModule.data_local
        For ii = 0 To data_local.Tables("DATA_LOCAL").Rows.Count - 1
            Dim data As String = CStr(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NUM"))
            Dim s As String = ""
            Dim reward As Decimal = 0
            Dim to_pay_reward As Decimal = 0
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardP").ToString <> "" Then reward = CDec(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardP"))
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardL").ToString <> "" Then to_pay_reward = CDec(data_local.Tables("DATA_LOCAL").Rows(ii).Item("NumRewardL"))

            ' Numbers shorter than three characters are skipped; longer ones are handled by the
            ' combination branch below.
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NUM").ToString.Length < 3 = True Then Continue For

            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("Type").ToString = "/" = False And data_local.Tables("DATA_LOCAL").Rows(ii).Item("Type").ToString = "*" = False Then Continue For
            If data_local.Tables("DATA_LOCAL").Rows(ii).Item("NUM").ToString.Length = 3 = True Then
                ' A three-digit '*' row counts only when TypeNum is 'triple' and then adds the
                ' NumRewardL amount, while a '/' row adds NumRewardP; both index by the SortString
                ' result.
                If data_local.Tables("DATA_LOCAL").Rows(ii).Item("Type").ToString = "*" And data_local.Tables("DATA_LOCAL").Rows(ii).Item("TypeNum").ToString = "triple" Then
                    If IsNumeric(data) Then
                        data = SortString(data)
                        L3tod.Items(CInt(data)).SubItems(1).Text = (CDec(L3tod.Items(CInt(data)).SubItems(1).Text) + to_pay_reward)
                    End If
                ElseIf data_local.Tables("DATA_LOCAL").Rows(ii).Item("Type").ToString = "/" Then
                    If IsNumeric(data) Then
                        data = SortString(data)
                        L3tod.Items(CInt(data)).SubItems(1).Text = (CDec(L3tod.Items(CInt(data)).SubItems(1).Text) + reward)
                    End If
                End If
            Else

                ' Longer numbers are split into every distinct set of three digits drawn from
                ' different positions.
                If IsNumeric(data) Then
                    Dim all_arr As New ArrayList
                    Dim in_num As String = data
                    ' The three nested loops pick ordered position triples i, ss, sss; each check
                    ' rejects a position already held in s_, so the three positions always differ.
                    For i = 0 To in_num.Length - 1
                        Dim s_ As String = ""
                        For ss = 0 To in_num.Length - 1
                            s_ = CStr(i)
                            Dim bb As Boolean = False
                            For aa = 0 To s_.Length - 1
                                If s_(aa) = ss.ToString Then
                                    bb = True
                                End If
                            Next
                            If bb = True Then Continue For
                            For sss = 0 To in_num.Length - 1
                                s_ = CStr(i) & CStr(ss)

                                Dim data_tod_ As Boolean = False
                                For aa = 0 To s_.Length - 1
                                    If s_(aa) = sss.ToString Then
                                        data_tod_ = True
                                    End If
                                Next
                                If data_tod_ = True Then Continue For
                                s_ = s_ & CStr(sss)

                                ' Positions are turned into the digits they hold, e.g. positions
                                ' 0, 2, 3 of '1234' give '134'.
                                s_ = in_num(CInt(s_(0).ToString)) & in_num(CInt(s_(1).ToString)) & in_num(CInt(s_(2).ToString))

                                Dim s_char(2) As String
                                s_char(0) = s_(0)
                                s_char(1) = s_(1)
                                s_char(2) = s_(2)
                                ' Sorting the three digits makes every order of the same digits
                                ' one key, so the list holds each combination once: for '1234' it
                                ' ends as 123, 124, 134, 234, and for '1123' the two '123' picks
                                ' merge, leaving 112, 113, 123.
                                Array.Sort(s_char)
                                s_ = ""
                                For Each c As String In s_char
                                    s_ &= c
                                Next

                                ' Linear scan for duplicates; a key already in all_arr is not
                                ' added again.
                                Dim bn As Boolean = False
                                For k = 0 To all_arr.Count - 1
                                    If all_arr(k) = s_ Then bn = True
                                Next

                                If bn = False Then all_arr.Add(s_)
                            Next
                        Next
                    Next

                    For k = 0 To all_arr.Count - 1
                        Dim i_ As String = CStr(all_arr(k))
                        ' The NumRewardP amount is shared equally and rounded by CInt per
                        ' combination: 100 over 4 gives 25 each, while 100 over 3 gives 33 each,
                        ' so 99 is credited in total.
                        L3tod.Items(CInt(i_)).SubItems(1).Text = (CDec(L3tod.Items(CInt(i_)).SubItems(1).Text) + CInt(reward / all_arr.Count))
                    Next
                End If

            End If
        Next
        Sort(L3tod)
    End Sub

End Class
