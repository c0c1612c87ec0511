' Adds one bet's amounts to running-total labels: SUM_UP feeds the up-side labels and SUM_DOWN the
' down-side ones, choosing a label by the digit count of N1. Each amount is first added to the
' plain label, then to its _c label when cust equals รหัสบุคคล, and then to its _p label only when
' page also equals แผ่นที่. The totals live only as label Text, so each add parses the current
' text as Decimal and writes the sum back.
Option Explicit On
Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Compared with the cust argument; a bet reaches the _c labels only when they match.
    ''' </summary>
    ''' <summary>
    ''' Compared with page only for bets whose cust already matched, so a _p label never gains an
    ''' amount that its _c label did not.
    ''' </summary>

    Public Sub SUM_UP(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        ' An empty N1 adds nothing, and so does an N1 of four or more characters, because no
        ' length branch below matches it.
        If N1 = "" Then Exit Sub

        ' Empty amounts become 0 so the arithmetic below can run; any other non-numeric text in P1
        ' or P2 makes the conversions throw.
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0
        If N1.Length = 1 Then 'ยอดรวมวิ่ง
            ' The label Text must already parse as a number, because CDec of an empty or
            ' non-numeric label throws before anything is added.
            LrunUp.Text = CDec(LrunUp.Text) + CDec(P1)


            If cust = รหัสบุคคล Then
                LrunUp_c.Text = CDec(LrunUp_c.Text) + CDec(P1)
                If page = แผ่นที่ Then LrunUp_p.Text = CDec(LrunUp_p.Text) + CDec(P1)
            End If

        ElseIf N1.Length = 2 Then 'ยอดรวม2บน
            ' The cases are tested in order and the first match wins, so "66" and "88" scale P1 by
            ' 10 and "77" by 19; for example N1 "66" with P1 "20" adds 200 to L2up, while a plain
            ' pair such as "12" adds just 20.
            If N1 = "66" Then

                L2up.Text = CDec(L2up.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then L2up_p.Text = CDec(L2up_p.Text) + (CDbl(P1) * 10)
                End If

            ElseIf N1.IndexOf("88") = 0 Then
                L2up.Text = CDec(L2up.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then L2up_p.Text = CDec(L2up_p.Text) + (CDbl(P1) * 10)
                End If

            ElseIf N1.IndexOf("88") = 1 Then
                L2up.Text = CDec(L2up.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then L2up_p.Text = CDec(L2up_p.Text) + (P1 * 10)
                End If

            ElseIf N1.IndexOf("77") >= 0 Then
                L2up.Text = CDec(L2up.Text) + (P1 * 19)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1 * 19)
                    If page = แผ่นที่ Then L2up_p.Text = CDec(L2up_p.Text) + (CDbl(P1) * 19)
                End If

            Else 'ทั่ว
                L2up.Text = CDec(L2up.Text) + (P1)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + (P1)
                    If page = แผ่นที่ Then L2up_p.Text = CDec(L2up_p.Text) + (CDbl(P1))
                End If

            End If

            ' Under op "บน" a two-digit bet in SUM_UP also sends P2 to the L2down labels, so one
            ' entry can move both the up and the down totals.
            If op = "บน" Then
                L2down.Text = CDec(L2down.Text) + CDbl(P2)
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + CDbl(P2)
                    If page = แผ่นที่ Then L2down_p.Text = CDec(L2down_p.Text) + CDbl(P2)
                End If

            ElseIf op = "เต็ง" Then
                ' Under op "เต็ง" P2 is added to the same up labels that P1 fed, without any
                ' multiplier.
                L2up.Text = CDec(L2up.Text) + CDbl(P2)
                If cust = รหัสบุคคล Then
                    L2up_c.Text = CDec(L2up_c.Text) + CDbl(P2)
                    If page = แผ่นที่ Then L2up_p.Text = CDec(L2up_p.Text) + CDbl(P2)
                End If

            End If
        ElseIf N1.Length = 3 Then 'ยอดรวม3บน

            ' P1 is added unscaled for the number exactly as written; P2 is handled separately
            ' below according to op.
            L3up.Text = CDec(L3up.Text) + (P1)
            If cust = รหัสบุคคล Then
                L3up_c.Text = CDec(L3up_c.Text) + (P1)
                If page = แผ่นที่ Then L3up_p.Text = CDec(L3up_p.Text) + (CDbl(P1))
            End If

            ' P2 is scaled by how many other digit orders the number has: "123" with P2 10 adds
            ' 50, "112" adds 20, and "777" adds nothing, since all three digits are equal.
            If op = "เต็ง" Then
                Dim hasRepeat As Boolean = False
                Dim aa1 As String = CStr(N1(0))
                Dim bb1 As String = CStr(N1(1))
                Dim cc1 As String = CStr(N1(2))

                If aa1 = bb1 Or aa1 = cc1 Or bb1 = cc1 Then
                    hasRepeat = True
                End If

                If aa1 = bb1 And bb1 = cc1 Then 'กรณี 777
                ElseIf hasRepeat = True Then 'เลขเบ
                    L3up.Text = CDec(L3up.Text) + (CDec(P2) * 2)
                    If cust = รหัสบุคคล Then
                        L3up_c.Text = CDec(L3up_c.Text) + (CDec(P2) * 2)
                        If page = แผ่นที่ Then L3up_p.Text = CDec(L3up_p.Text) + (CDec(P2) * 2)
                    End If
                Else
                    L3up.Text = CDec(L3up.Text) + (CDec(P2) * 5)
                    If cust = รหัสบุคคล Then
                        L3up_c.Text = CDec(L3up_c.Text) + (CDec(P2) * 5)
                        If page = แผ่นที่ Then L3up_p.Text = CDec(L3up_p.Text) + (CDec(P2) * 5)
                    End If
                End If
            ElseIf op = "บน" Then
                ' For three digits under op "บน", P2 goes to the L3tod labels instead of L3up.
                L3tod.Text = CDec(L3tod.Text) + CDec(P2)
                If cust = รหัสบุคคล Then
                    L3tod_c.Text = CDec(L3tod_c.Text) + CDec(P2)
                    If page = แผ่นที่ Then L3tod_p.Text = CDec(L3tod_p.Text) + CDec(P2)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors SUM_UP for the down-side labels, with the same empty checks, digit-count branches
    ''' and cust/page nesting; the differences are in how op is handled.
    ''' </summary>
    Public Sub SUM_DOWN(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        If N1 = "" Then Exit Sub
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0
        ' One digit: P1 goes to the LrunDown labels, and P2 is not used.
        If N1.Length = 1 Then 'ยอดรวมวิ่ง
            LrunDown.Text = CDec(LrunDown.Text) + CDec(P1)
            If cust = รหัสบุคคล Then
                LrunDown_c.Text = CDec(LrunDown_c.Text) + CDec(P1)
                If page = แผ่นที่ Then LrunDown_p.Text = CDec(LrunDown_p.Text) + CDec(P1)
            End If

        ElseIf N1.Length = 2 Then 'ยอดรวม2ล่าง
            ' These are the same pair multipliers as in SUM_UP: for example "77" with P1 "5" adds
            ' 95 to L2down.
            If N1 = "66" Then

                L2down.Text = CDec(L2down.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then L2down_p.Text = CDec(L2down_p.Text) + (CDbl(P1) * 10)
                End If

            ElseIf N1.IndexOf("88") = 0 Then
                L2down.Text = CDec(L2down.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then L2down_p.Text = CDec(L2down_p.Text) + (CDbl(P1) * 10)
                End If

            ElseIf N1.IndexOf("88") = 1 Then
                L2down.Text = CDec(L2down.Text) + (P1 * 10)
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + (P1 * 10)
                    If page = แผ่นที่ Then L2down_p.Text = CDec(L2down_p.Text) + (CDbl(P1) * 10)
                End If

            ElseIf N1.IndexOf("77") >= 0 Then
                L2down.Text = CDec(L2down.Text) + (P1 * 19)
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + (P1 * 19)
                    If page = แผ่นที่ Then L2down_p.Text = CDec(L2down_p.Text) + (CDbl(P1) * 19)
                End If

            Else 'ทั่ว
                L2down.Text = CDec(L2down.Text) + (P1)
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + (P1)
                    If page = แผ่นที่ Then L2down_p.Text = CDec(L2down_p.Text) + (CDbl(P1))
                End If

            End If

            ' Only op "เต็ง" adds P2 here, and it adds to L2down; unlike SUM_UP, op "บน" adds no
            ' P2 for pairs.
            If op = "เต็ง" Then
                L2down.Text = CDec(L2down.Text) + CDbl(P2)
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + CDbl(P2)
                    If page = แผ่นที่ Then L2down_p.Text = CDec(L2down_p.Text) + CDbl(P2)
                End If

            End If
        ElseIf N1.Length = 3 Then 'ยอดรวม3ล่าง

            ' Only P1 is added for three digits; P2 and op are ignored in this branch.
            L3down.Text = CDec(L3down.Text) + (P1)
            If cust = รหัสบุคคล Then
                L3down_c.Text = CDec(L3down_c.Text) + (P1)
                If page = แผ่นที่ Then L3down_p.Text = CDec(L3down_p.Text) + (CDbl(P1))
            End If


        End If
    End Sub

End Class
