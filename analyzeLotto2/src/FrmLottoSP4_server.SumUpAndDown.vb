' Keeps running betting totals on the form: each call of SUM_UP or SUM_DOWN takes one entry (a
' number string, two amounts, a mode, a customer code and a sheet) and adds its amounts to the
' upper-side or lower-side labels. Every total exists three times: a grand total, a customer total
' (_c) that changes only when cust equals รหัสบุคคล, and a sheet total (_p) that changes only when
' page also equals แผ่นที่. The length of the number picks the one-, two- or three-digit labels,
' and the marks and the mode pick a multiplier for each amount. The totals live only in the
' labels' Text. Each call parses that text with CDec and writes it back, so the labels must hold
' numeric text before the first call.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The marks of a two-digit number that stands for several (** the ten doubles, * before or
    ' after a digit its ten numbers, / the nineteen that hold a digit) and the modes of a second
    ' amount: the lower number, or the tod of three digits.
    Private Const STR_L2up As String = "**"
    Private Const STR_L2_side As String = "*"
    Private Const STR_L2up_tod As String = "/"
    ''' <summary>
    ''' These two are compared with op, not with N1, and their effect depends on the length of N1.
    ''' For two digits, ล่าง sends P2 to L2down and โต๊ด sends it to L2up. For three digits, ล่าง
    ''' sends P2 to L3tod and โต๊ด spreads it over L3up.
    ''' </summary>
    Private Const STR_L2down As String = "ล่าง"
    Private Const STR_L3up_tod As String = "โต๊ด"


    ''' <summary>
    ''' Adds one upper-side entry. P1 is the main amount, and op decides where P2 goes. An empty N1,
    ''' or one longer than three characters, changes nothing.
    ''' </summary>
    Sub SUM_UP(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        'ลงส่วนบน
        Dim digit1 As String, digit2 As String, digit3 As String
        Dim b_ok3 As Boolean

        If N1 = "" Then
            'do nothing
        Else
            ' Blank amounts become 0 so the conversions below do not fail; any other non-numeric
            ' text still throws InvalidCastException.
            If P1 = "" Then P1 = 0
            If P2 = "" Then P2 = 0
            If N1.Length = 1 Then
                '-------------------------------------------------ลงวิ่ง----------------------------------------------------
                LrunUp.Text = CDec(LrunUp.Text) + CDec(P1)
                ' The sheet test sits inside the customer test, so a matching page under a
                ' different customer adds nothing to any _p label.
                If cust = รหัสบุคคล Then
                    LrunUp_c.Text = CDec(LrunUp_c.Text) + CDec(P1)
                    If page = แผ่นที่ Then
                        LrunUp_p.Text = CDec(LrunUp_p.Text) + CDec(P1)
                    End If
                End If
            ElseIf N1.Length = 2 Then
                '---------------------------------------------ลงส่วนบน--------------------------------------------------------
                'L2up
                If (N1 = STR_L2up) Then 'L2up
                    ' The double mark stands for ten numbers, so P1 counts ten times: P1 of 5 adds
                    ' 50.
                    L2up.Text = CDec(L2up.Text) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1) * 10
                        End If
                    End If
                ElseIf N1.IndexOf(STR_L2_side) = 0 Then
                    ' A leading star, as in *3, also counts ten times. "**" would land here too
                    ' with the same multiplier, so the order of these branches does not change the
                    ' sum.
                    L2up.Text = CDec(L2up.Text) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1) * 10
                        End If
                    End If
                ElseIf N1.IndexOf(STR_L2_side) = 1 Then
                    ' A trailing star, as in 3*, reaches here only when the first character is not
                    ' a star.
                    L2up.Text = CDec(L2up.Text) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1) * 10
                        End If
                    End If
                ElseIf N1.IndexOf(STR_L2up_tod) <> -1 Then
                    ' A slash with no star counts 19 times: P1 of 10 adds 190.
                    L2up.Text = CDec(L2up.Text) + CDbl(P1) * 19
                    If cust = รหัสบุคคล Then
                        L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1) * 19
                        If page = แผ่นที่ Then
                            L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1) * 19
                        End If
                    End If
                Else
                    ' A plain two-digit number counts once. Adding a Decimal to a Double gives a
                    ' Double, which is then written back as text.
                    L2up.Text = CDec(L2up.Text) + CDbl(P1)
                    If cust = รหัสบุคคล Then
                        L2up_c.Text = CDec(L2up_c.Text) + CDbl(P1)
                        If page = แผ่นที่ Then
                            L2up_p.Text = CDec(L2up_p.Text) + CDbl(P1)
                        End If
                    End If
                End If
                'L2down
                If op = STR_L2down Then
                    ' With op ล่าง the second amount goes to the lower two-digit totals,
                    ' unmultiplied even when N1 carries a star or a slash.
                    L2down.Text = CDec(L2down.Text) + CDbl(P2)
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = CDec(L2down_c.Text) + CDbl(P2)
                        If page = แผ่นที่ Then
                            L2down_p.Text = CDec(L2down_p.Text) + CDbl(P2)
                        End If
                    End If
                ElseIf op = STR_L3up_tod Then
                    ' With op โต๊ด the second amount joins P1 in the upper two-digit totals.
                    L2up.Text = CDec(L2up.Text) + CDbl(P2)
                    If cust = รหัสบุคคล Then
                        L2up_c.Text = CDec(L2up_c.Text) + CDbl(P2)
                        If page = แผ่นที่ Then
                            L2up_p.Text = CDec(L2up_p.Text) + CDbl(P2)
                        End If
                    End If
                End If
            ElseIf N1.Length = 3 Then
                '---------------------------------------------ลงบน-------------------------------------------------------
                L3up.Text = CDec(L3up.Text) + CDbl(P1)
                If cust = รหัสบุคคล Then
                    L3up_c.Text = CDec(L3up_c.Text) + CDbl(P1)
                    If page = แผ่นที่ Then
                        L3up_p.Text = CDec(L3up_p.Text) + CDbl(P1)
                    End If
                End If
                ' In three-digit โต๊ด mode, P2 is multiplied by one less than the number of
                ' orderings of the digits and booked to L3up, not L3tod.
                If op = STR_L3up_tod Then '3โต๊ด
                    b_ok3 = False
                    digit1 = N1.Chars(0)
                    digit2 = N1.Chars(1)
                    digit3 = N1.Chars(2)
                    ' Any repeated pair sets the flag. Three equal digits set it too, but the next
                    ' test skips them.
                    If digit1 = digit2 Or digit1 = digit3 Or digit2 = digit3 Then 'โต๊ดเบิ้ล
                        b_ok3 = True
                    End If
                    ' Three equal digits have a single ordering, so 111 with P2 of 10 adds nothing
                    ' beyond P1.
                    If digit1 = digit2 And digit2 = digit3 Then
                        'do nothing
                    Else
                        If b_ok3 Then ' เบิ้ล
                            ' Two equal digits give three orderings, so P2 counts twice: 112 with
                            ' P2 of 10 adds 20.
                            L3up.Text = CDec(L3up.Text) + (CDec(P2) * 2)
                            If cust = รหัสบุคคล Then
                                L3up_c.Text = CDec(L3up_c.Text) + (CDec(P2) * 2)
                                If page = แผ่นที่ Then
                                    L3up_p.Text = CDec(L3up_p.Text) + (CDec(P2) * 2)
                                End If
                            End If
                        Else
                            ' Three different digits give six orderings, so P2 counts five times:
                            ' 123 with P2 of 10 adds 50.
                            L3up.Text = CDec(L3up.Text) + (CDec(P2) * 5)
                            If cust = รหัสบุคคล Then
                                L3up_c.Text = CDec(L3up_c.Text) + (CDec(P2) * 5)
                                If page = แผ่นที่ Then
                                    L3up_p.Text = CDec(L3up_p.Text) + (CDec(P2) * 5)
                                End If
                            End If
                        End If
                    End If
                ElseIf op = STR_L2down Then 'โต๊ด
                    ' With op ล่าง, a three-digit entry books P2 to the three-digit tod totals.
                    L3tod.Text = CDec(L3tod.Text) + CDec(P2)
                    If cust = รหัสบุคคล Then
                        L3tod_c.Text = CDec(L3tod_c.Text) + CDec(P2)
                        If page = แผ่นที่ Then
                            L3tod_p.Text = CDec(L3tod_p.Text) + CDec(P2)
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Lower-side counterpart of SUM_UP. It uses the same customer and sheet nesting, the same
    ''' blank-to-zero rule and the same two-digit multipliers, and books everything to the Down
    ''' labels.
    ''' </summary>
    Sub SUM_DOWN(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        'ลงส่วนล่าง
        If N1 = "" Then
            'do nothing
        Else
            If P1 = "" Then P1 = 0
            If P2 = "" Then P2 = 0
            If N1.Length = 1 Then
                '-------------------------------------------------ลงวิ่ง----------------------------------------------------

                LrunDown.Text = CDec(LrunDown.Text) + CDec(P1)
                If cust = รหัสบุคคล Then
                    LrunDown_c.Text = CDec(LrunDown_c.Text) + CDec(P1)
                    If page = แผ่นที่ Then
                        LrunDown_p.Text = CDec(LrunDown_p.Text) + CDec(P1)
                    End If
                End If

            ElseIf N1.Length = 2 Then
                '--------------------------------------------ลงส่วนล่าง------------------------------------------------------------------
                'L2down
                If (N1 = STR_L2up) Then 'L2down
                    ' Mirrors SUM_UP: P1 counts 10 times for ** or for a star on either side, and
                    ' 19 times for a slash.
                    L2down.Text = CDec(L2down.Text) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = CDec(L2down_c.Text) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2down_p.Text = CDec(L2down_p.Text) + CDbl(P1) * 10
                        End If
                    End If
                ElseIf N1.IndexOf(STR_L2_side) = 0 Then
                    L2down.Text = CDec(L2down.Text) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = CDec(L2down_c.Text) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2down_p.Text = CDec(L2down_p.Text) + CDbl(P1) * 10
                        End If
                    End If
                ElseIf N1.IndexOf(STR_L2_side) = 1 Then
                    L2down.Text = CDec(L2down.Text) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = CDec(L2down_c.Text) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2down_p.Text = CDec(L2down_p.Text) + CDbl(P1) * 10
                        End If
                    End If
                ElseIf N1.IndexOf(STR_L2up_tod) <> -1 Then
                    L2down.Text = CDec(L2down.Text) + CDbl(P1) * 19
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = CDec(L2down_c.Text) + CDbl(P1) * 19
                        If page = แผ่นที่ Then
                            L2down_p.Text = CDec(L2down_p.Text) + CDbl(P1) * 19
                        End If
                    End If
                Else
                    L2down.Text = CDec(L2down.Text) + CDbl(P1)
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = CDec(L2down_c.Text) + CDbl(P1)
                        If page = แผ่นที่ Then
                            L2down_p.Text = CDec(L2down_p.Text) + CDbl(P1)
                        End If
                    End If
                End If
                'L2down
                If op = STR_L3up_tod Then
                    ' Only op โต๊ด uses P2 here, and it also lands in L2down. A plain entry 12
                    ' with P1 of 5 and P2 of 3 adds 8, while op ล่าง adds only the 5.
                    L2down.Text = CDec(L2down.Text) + CDbl(P2)
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = CDec(L2down_c.Text) + CDbl(P2)
                        If page = แผ่นที่ Then
                            L2down_p.Text = CDec(L2down_p.Text) + CDbl(P2)
                        End If
                    End If
                End If

            ElseIf N1.Length = 3 Then
                '--------------------------------------------ลงล่าง------------------------------------------------------------------
                L3down.Text = CDec(L3down.Text) + CDbl(P1)
                ' Three-digit lower entries add only P1. P2 and op are ignored, so this side
                ' counts no tod.
                If cust = รหัสบุคคล Then
                    L3down_c.Text = CDec(L3down_c.Text) + CDbl(P1)
                    If page = แผ่นที่ Then
                        L3down_p.Text = CDec(L3down_p.Text) + CDbl(P1)
                    End If
                End If

            End If
        End If
    End Sub
End Class
