' Accumulates stake amounts into running totals shown on the form's labels, with SUM_DOWN handling
' down totals and SUM_tod handling tod totals. Each call takes a bet number N1 and its amounts as
' text, picks a total by the length of N1, adds the amount and writes the sum back to the label as
' text. Every total comes as three labels: the overall one, a _c one updated only when cust equals
' รหัสบุคคล, and a _p one updated only when page also equals แผ่นที่. The labels themselves are
' the shared state, so they must already hold numeric text before any call.
Imports System.Data.OleDb

Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Math
Imports System.ServiceProcess
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form





    ''' <summary>
    ''' Adds P1 to the down total that matches the length of N1: one digit goes to LrunDown, two
    ''' digits to L2down and three digits to L3down. An empty N1 returns without touching any label.
    ''' </summary>
    Sub SUM_DOWN(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        If N1 = "" Then

        Else

            ' Empty amounts become 0 so the CDec and CDbl conversions below have a number to read;
            ' any other non-numeric text still makes those conversions throw.
            If P1 = "" Then
                P1 = 0

            End If
            If P2 = "" Then
                P2 = 0

            End If

            If N1.Length = 1 Then
                LrunDown.Text = CDec(LrunDown.Text) + CDec(P1)

                ' The _p total sits inside the cust check, so a matching page alone never updates
                ' it.
                If cust = รหัสบุคคล Then
                    LrunDown_c.Text = CDec(LrunDown_c.Text) + CDec(P1)
                    If page = แผ่นที่ Then
                        LrunDown_p.Text = CDec(LrunDown_p.Text) + CDec(P1)
                    End If
                End If

            ElseIf N1.Length = 2 Then
                ' Two-digit numbers are weighted. Matching L2.Text, or containing L2s.Text at
                ' position 0 or 1, adds P1 times 10, so P1 = 50 adds 500. Only when none of those
                ' hold does containing LBk.Text anywhere add P1 times 19, and otherwise P1 is
                ' added once. The branches are exclusive, so the first match wins.
                If N1 = Me.L2.Text Then
                    L2down.Text = Convert.ToDouble(CDec(L2down.Text)) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = Convert.ToDouble(CDec(L2down_c.Text)) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2down_p.Text = Convert.ToDouble(CDec(L2down_p.Text)) + CDbl(P1) * 10
                        End If
                    End If
                ElseIf N1.IndexOf(L2s.Text) = 0 Then
                    L2down.Text = Convert.ToDouble(CDec(L2down.Text)) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = Convert.ToDouble(CDec(L2down_c.Text)) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2down_p.Text = Convert.ToDouble(CDec(L2down_p.Text)) + CDbl(P1) * 10
                        End If
                    End If
                ElseIf N1.IndexOf(L2s.Text) = 1 Then
                    L2down.Text = Convert.ToDouble(CDec(L2down.Text)) + CDbl(P1) * 10
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = Convert.ToDouble(CDec(L2down_c.Text)) + CDbl(P1) * 10
                        If page = แผ่นที่ Then
                            L2down_p.Text = Convert.ToDouble(CDec(L2down_p.Text)) + CDbl(P1) * 10
                        End If
                    End If

                ElseIf N1.IndexOf(LBk.Text) <> -1 Then
                    L2down.Text = Convert.ToDouble(CDec(L2down.Text)) + CDbl(P1) * 19
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = Convert.ToDouble(CDec(L2down_c.Text)) + CDbl(P1) * 19
                        If page = แผ่นที่ Then
                            L2down_p.Text = Convert.ToDouble(CDec(L2down_p.Text)) + CDbl(P1) * 19
                        End If
                    End If
                Else
                    L2down.Text = Convert.ToDouble(CDec(L2down.Text)) + CDbl(P1)
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = Convert.ToDouble(CDec(L2down_c.Text)) + CDbl(P1)
                        If page = แผ่นที่ Then
                            L2down_p.Text = Convert.ToDouble(CDec(L2down_p.Text)) + CDbl(P1)
                        End If
                    End If

                End If
                ' When op is "บน", the second amount P2 is also added to the same two-digit
                ' totals, after the weighted P1. Any other op leaves P2 unused.
                If op = "บน" Then
                    L2down.Text = Convert.ToDouble(CDec(L2down.Text)) + CDbl(P2)
                    If cust = รหัสบุคคล Then
                        L2down_c.Text = Convert.ToDouble(CDec(L2down_c.Text)) + CDbl(P2)
                        If page = แผ่นที่ Then
                            L2down_p.Text = Convert.ToDouble(CDec(L2down_p.Text)) + CDbl(P2)
                        End If
                    End If
                End If
            Else
                ' Numbers of four or more digits fall through here and add nothing to any down
                ' total.
                If N1.Length = 3 Then
                    L3down.Text = Convert.ToDouble(CDec(L3down.Text)) + CDbl(P1)
                    If cust = รหัสบุคคล Then
                        L3down_c.Text = Convert.ToDouble(CDec(L3down_c.Text)) + CDbl(P1)
                        If page = แผ่นที่ Then
                            L3down_p.Text = Convert.ToDouble(CDec(L3down_p.Text)) + CDbl(P1)
                        End If
                    End If
                End If

            End If

        End If
    End Sub

    ''' <summary>
    ''' Adds P1 to the tod totals. Two digits go to L2tod and three digits to L3tod in full, while
    ''' four or more digits spread P1 over the distinct three-character arrangements built from N1
    ''' before adding. An empty N1 does nothing, and a one-character N1 matches no branch.
    ''' </summary>
    Sub SUM_tod(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        If N1 = "" Then

        Else

            If P1 = "" Then
                P1 = 0

            End If
            If P2 = "" Then
                P2 = 0

            End If


            If N1.Length = 2 Then
                L2tod.Text = CDec(L2tod.Text) + CDec(P1)
                If cust = รหัสบุคคล Then
                    L2tod_c.Text = CDec(L2tod_c.Text) + CDec(P1)
                    If page = แผ่นที่ Then
                        L2tod_p.Text = CDec(L2tod_p.Text) + CDec(P1)
                    End If
                End If
            ElseIf N1.Length = 3 Then
                L3tod.Text = Convert.ToDouble(CDec(L3tod.Text)) + CDbl(P1)
                If cust = รหัสบุคคล Then
                    L3tod_c.Text = CDec(L3tod_c.Text) + CDec(P1)
                    If page = แผ่นที่ Then
                        L3tod_p.Text = CDec(L3tod_p.Text) + CDec(P1)
                    End If
                End If
            ElseIf N1.Length >= 4 Then
                ' AL collects each distinct string formed from three different positions of N,
                ' taken in order; only its count is used afterwards.
                Dim AL As New ArrayList
                Dim N As String = N1
                For i As Integer = 0 To N.Length - 1
                    Dim _tmp As String = ""

                    For x As Integer = 0 To N.Length - 1
                        ' _tmp holds the positions already chosen as digit text, so scanning its
                        ' characters tells whether x is one of them; this skips x = i.
                        _tmp = i
                        Dim chk_i As Boolean = False
                        For c_i As Integer = 0 To _tmp.Length - 1
                            If _tmp(c_i) = x.ToString Then chk_i = True
                        Next

                        If chk_i = True Then

                        Else

                            For g As Integer = 0 To N.Length - 1
                                ' Here the used positions are i and x, so g must differ from both.
                                ' For N = "1234", i = 0, x = 1 and g = 2 yield "123".
                                _tmp = i & x
                                Dim chk As Boolean = False
                                For c_i As Integer = 0 To _tmp.Length - 1
                                    If _tmp(c_i) = g.ToString Then chk = True
                                Next

                                If chk = True Then

                                Else

                                    _tmp &= g
                                    ' The three position digits are turned back into characters of
                                    ' N, relying on implicit conversion of each digit string to an
                                    ' index.
                                    _tmp = N(_tmp(0).ToString) & N(_tmp(1).ToString) & N(_tmp(2).ToString)

                                    Dim ck_key As Boolean = False

                                    '**************************ตรวจสอบข้อมูลซ้ำ*********************************'
                                    For g2 As Integer = 0 To AL.Count - 1
                                        ' Each new string is compared against every stored one, so
                                        ' repeated digits such as those in "1123" give equal
                                        ' strings that are kept only once.
                                        If AL(g2) = _tmp Then ck_key = True
                                    Next
                                    If ck_key = False Then
                                        AL.Add(_tmp)
                                    End If
                                    '******************'ตรวจสอบข้อมูลซ้ำ*****************************************'
                                End If
                            Next
                        End If



                    Next
                Next
                ' Only one rounded-up share goes to the overall L3tod, customer and sheet
                ' totals. For example, "1234" gives 24 strings, so P1 = 100 adds
                ' Ceiling(100/24) = 5. "1123" gives 12 strings, so it adds 9. AL always has at
                ' least one entry, so the division never sees zero.
                L3tod.Text = CDec(L3tod.Text) + (Math.Ceiling(CDec(P1) / AL.Count))
                If cust = รหัสบุคคล Then
                    L3tod_c.Text = CDec(L3tod_c.Text) + (Math.Ceiling(CDec(P1) / AL.Count))
                    If page = แผ่นที่ Then
                        L3tod_p.Text = CDec(L3tod_p.Text) + (Math.Ceiling(CDec(P1) / AL.Count))
                    End If
                End If



            End If
        End If


    End Sub

End Class
