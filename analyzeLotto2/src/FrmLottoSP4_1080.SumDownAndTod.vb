' Both methods add a bet's stake into running totals kept as the Text of form controls, and the
' length of the number N1 picks which totals change. Each update reads the control's current text
' with CDec, adds to it and writes the sum back, so every total control must already hold numeric
' text before either method is called. Each amount goes to three levels: the overall control, the
' _c control when cust equals รหัสบุคคล, and the _p control only when page also equals แผ่นที่.
' SUM_DOWN handles down entries and multiplies the stake for some two-digit forms, while SUM_tod
' handles tod entries and splits long numbers across their three-digit orderings.
Imports StringProtection

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Stakes for one-digit numbers go to the run-down totals, two-digit numbers to the 2-down
    ''' totals and three-digit numbers to the 3-down totals; a number longer than three characters
    ''' adds nothing.
    ''' </summary>
    Public Sub SUM_DOWN(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)

        ' An empty number records nothing, and empty stakes become "0" so the numeric conversions
        ' below get a number to parse.
        If N1 = "" Then
            Exit Sub
        End If
        If P1 = "" Then
            P1 = 0
        End If
        If P2 = "" Then
            P2 = 0
        End If

        If N1.Length = 1 Then
            LrunDown.Text = CDec(LrunDown.Text) + CDec(P1)
            ' The page total is nested inside the customer check, so a matching page under a
            ' different customer is not counted.
            If cust = รหัสบุคคล Then
                LrunDown_c.Text = CDec(LrunDown_c.Text) + CDec(P1)
                If page = แผ่นที่ Then
                    LrunDown_p.Text = CDec(LrunDown_p.Text) + CDec(P1)
                End If
            End If
        ElseIf N1.Length = 2 Then
            ' Some two-digit forms are charged a multiple of P1, so a stake of "5" adds 50 here.
            ' The checks run in order and the first match wins.
            If N1 = StringDecoder.GetString(345998) Then
                L2down.Text = CDec(L2down.Text) + P1 * 10
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + P1 * 10
                    If page = แผ่นที่ Then
                        L2down_p.Text = CDec(L2down_p.Text) + P1 * 10
                    End If
                End If

            ElseIf N1.IndexOf(StringDecoder.GetString(118380)) = 0 Then
                L2down.Text = CDec(L2down.Text) + P1 * 10
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + P1 * 10
                    If page = แผ่นที่ Then
                        L2down_p.Text = CDec(L2down_p.Text) + P1 * 10
                    End If
                End If
            ElseIf N1.IndexOf(StringDecoder.GetString(118380)) = 1 Then
                ' The marker in the second position also charges ten times the stake.
                L2down.Text = CDec(L2down.Text) + P1 * 10
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + P1 * 10
                    If page = แผ่นที่ Then
                        L2down_p.Text = CDec(L2down_p.Text) + P1 * 10
                    End If
                End If

            ElseIf N1.IndexOf(StringDecoder.GetString(115112)) <> -1 Then
                ' When the other marker appears anywhere in N1, the stake is charged 19 times, so
                ' "5" adds 95.
                L2down.Text = CDec(L2down.Text) + P1 * 19
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + P1 * 19
                    If page = แผ่นที่ Then
                        L2down_p.Text = CDec(L2down_p.Text) + P1 * 19
                    End If
                End If

            Else
                ' A plain two-digit number adds the stake once.
                L2down.Text = CDec(L2down.Text) + P1
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + P1
                    If page = แผ่นที่ Then
                        L2down_p.Text = CDec(L2down_p.Text) + P1
                    End If
                End If

            End If
            ' When op matches, the second stake P2 is added to the same 2-down totals on top of
            ' whatever P1 contributed.
            If op = StringDecoder.GetString(346514) Then
                L2down.Text = CDec(L2down.Text) + P2
                If cust = รหัสบุคคล Then
                    L2down_c.Text = CDec(L2down_c.Text) + P2
                    If page = แผ่นที่ Then
                        L2down_p.Text = CDec(L2down_p.Text) + P2
                    End If
                End If

            End If
        ElseIf N1.Length = 3 Then
            ' Three-digit down entries add P1 without a multiplier.
            L3down.Text = CDec(L3down.Text) + P1
            If cust = รหัสบุคคล Then
                L3down_c.Text = CDec(L3down_c.Text) + P1
                If page = แผ่นที่ Then
                    L3down_p.Text = CDec(L3down_p.Text) + P1
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Adds one tod entry. Two and three digits add the stake as given. Four or more digits are
    ''' expanded into their distinct three-digit orderings, and a rounded-up share of the stake goes
    ''' to the overall, customer and page totals.
    ''' </summary>
    Public Sub SUM_tod(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)

        If N1 = "" Then
            Exit Sub
        End If
        If P1 = "" Then
            P1 = 0
        End If
        If P2 = "" Then
            P2 = 0
        End If

        ' One-digit entries match no branch and change no total.
        If N1.Length = 2 Then
            L2tod.Text = CDec(L2tod.Text) + CDec(P1)
            If cust = รหัสบุคคล Then
                L2tod_c.Text = CDec(L2tod_c.Text) + CDec(P1)
                If page = แผ่นที่ Then
                    L2tod_p.Text = CDec(L2tod_p.Text) + CDec(P1)
                End If
            End If
        ElseIf N1.Length = 3 Then
            L3tod.Text = CDec(L3tod.Text) + P1
            If cust = รหัสบุคคล Then
                L3tod_c.Text = CDec(L3tod_c.Text) + CDec(P1)
                If page = แผ่นที่ Then
                    L3tod_p.Text = CDec(L3tod_p.Text) + CDec(P1)
                End If
            End If
        ElseIf N1.Length >= 4 Then

            ' Holds each distinct three-digit string built so far. Duplicates arise when N1
            ' contains repeated digits.
            Dim arrNumber As New ArrayList
            Dim _strNumAll As String = N1
            ' z, r and f each walk every position of N1. A later position is skipped when its
            ' index, as a digit character, already appears among the chosen indices, so only
            ' triples of different positions survive.
            For z As Integer = 0 To _strNumAll.Length - 1
                Dim _strNum As String = ""
                For r As Integer = 0 To _strNumAll.Length - 1
                    _strNum = z
                    Dim _ckset0 As Boolean = False
                    For i0 As Integer = 0 To _strNum.Length - 1
                        If _strNum(i0) = r.ToString Then
                            _ckset0 = True
                        End If
                    Next
                    If _ckset0 = True Then Continue For
                    For f As Integer = 0 To _strNumAll.Length - 1
                        _strNum = z & r
                        Dim _ckset As Boolean = False
                        For i0 As Integer = 0 To _strNum.Length - 1
                            If _strNum(i0) = f.ToString Then
                                _ckset = True
                            End If
                        Next

                        If _ckset = True Then Continue For
                        _strNum &= f

                        ' The three index digits are turned back into positions that pick N1's
                        ' characters, so positions 2, 0, 3 of "1234" give "314".
                        _strNum = _strNumAll(_strNum(0).ToString) & _strNumAll(_strNum(1).ToString) & _strNumAll(_strNum(2).ToString)
                        ' A linear scan of the list makes repeated digits count once, so "1123"
                        ' yields 12 distinct strings rather than 24.
                        Dim rep As Boolean = False
                        For k As Integer = 0 To arrNumber.Count - 1
                            If arrNumber(k) = _strNum Then
                                rep = True
                            End If
                        Next
                        If rep = True Then
                            Continue For
                        End If
                        arrNumber.Add(_strNum)
                    Next
                Next
            Next

            ' The stake is divided by the count of distinct strings and rounded up at each level.
            ' A P1 of 100 over the 24 strings of "1234" gives 4.17, which rounds up to 5.
            L3tod.Text = CDec(L3tod.Text) + Math.Ceiling(CDec(P1) / arrNumber.Count)
            If cust = รหัสบุคคล Then
                L3tod_c.Text = CDec(L3tod_c.Text) + Math.Ceiling(CDec(P1) / arrNumber.Count)
                If page = แผ่นที่ Then
                    L3tod_p.Text = CDec(L3tod_p.Text) + Math.Ceiling(CDec(P1) / arrNumber.Count)
                End If
            End If


        End If
    End Sub
End Class
