' Adds bet amounts to the form's running-total labels, and only when cust equals รหัสบุคคล.
' SUM_UP, SUM_DOWN and SUM_tod each take a number string N1, a first amount P1, a second amount P2
' and a mode op. They pick the target label by N1's length and marks. Each one reads the label's
' text as a number, adds to it and writes the sum back, so every label must already hold numeric
' text. The three methods share those labels, and each call adds to what earlier calls left there.
Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The marks of a two-digit number that stands for several (** the ten doubles, * before or
    ' after a digit its ten numbers, / the nineteen that hold a digit) and the modes of a second
    ' amount: the lower number, or the number reversed.
    Private Const vbRK_184 As String = "**"
    Private Const vbRK_492 As String = "*"
    Private Const vbRK_447 As String = "/"
    Private Const vbRK_170 As String = "ล่าง"
    Private Const vbRK_420 As String = "กลับ"



#Region " SUM_UP "

    Public Sub SUM_UP(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)


        ' An empty number adds nothing. Empty amounts become 0 so that the CDec and CDbl
        ' conversions below still get numeric text.
        If N1 = "" Then Exit Sub
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0

        If N1.Length = 1 Then

            '-----------------LrunUp_c
            If cust = รหัสบุคคล Then LrunUp_c.Text = CDec(LrunUp_c.Text) + CDec(P1)

        ElseIf N1.Length = 2 Then

            ' "**" must be tested before the single-star cases, because IndexOf("*") on "**" also
            ' returns 0.
            If N1 = vbRK_184 Then
                If cust = รหัสบุคคล Then L2up_c.Text = CDbl(CDec(L2up_c.Text)) + CDbl(P1) * 10
            ElseIf N1.IndexOf(vbRK_492) = 0 Then
                If cust = รหัสบุคคล Then L2up_c.Text = CDbl(CDec(L2up_c.Text)) + CDbl(P1) * 10
            ElseIf N1.IndexOf(vbRK_492) = 1 Then
                If cust = รหัสบุคคล Then L2up_c.Text = CDbl(CDec(L2up_c.Text)) + CDbl(P1) * 10
            ElseIf N1.IndexOf(vbRK_447) <> -1 Then
                If cust = รหัสบุคคล Then L2up_c.Text = CDbl(CDec(L2up_c.Text)) + CDbl(P1) * 19
            Else
                If cust = รหัสบุคคล Then L2up_c.Text = CDbl(CDec(L2up_c.Text)) + CDbl(P1)
            End If


            ' The lower mode puts P2 into the lower two-digit total. The reverse mode adds P2 to
            ' the upper total. For example, "12" with P1 = 50, P2 = 30 and op reversed adds 80 to
            ' L2up_c.
            If op = vbRK_170 Then
                If cust = รหัสบุคคล Then L2down_c.Text = CDbl(CDec(L2down_c.Text)) + CDbl(P2)
            ElseIf op = vbRK_420 Then
                If cust = รหัสบุคคล Then L2up_c.Text = CDbl(CDec(L2up_c.Text)) + CDbl(P2)
            End If



        ElseIf N1.Length = 3 Then
            '-----------------L3up_c
            If cust = รหัสบุคคล Then L3up_c.Text = CDbl(CDec(L3up_c.Text)) + CDbl(P1)

            ' A reversed three-digit bet charges P2 once for each other ordering of its digits.
            ' "112" has 121 and 211, so it is charged twice. "123" has six orderings, so it is
            ' charged five times.
            If op = vbRK_420 Then


                Dim flag3tod2 As Boolean = False
                Dim temp_Num1 As String = N1.Chars(0)
                Dim temp_Num2 As String = N1.Chars(1)
                Dim temp_Num3 As String = N1.Chars(2)

                If (temp_Num1 = temp_Num2) Or (temp_Num1 = temp_Num3) Or (temp_Num2 = temp_Num3) Then
                    flag3tod2 = True
                End If
                ' With all three digits equal, every ordering is the number itself, so nothing is
                ' added.
                If (temp_Num1 = temp_Num2) And (temp_Num2 = temp_Num3) Then

                ElseIf flag3tod2 = True Then

                    If cust = รหัสบุคคล Then L3up_c.Text = CDec(L3up_c.Text) + CDec(P2) * 2
                Else
                    If cust = รหัสบุคคล Then L3up_c.Text = CDec(L3up_c.Text) + CDec(P2) * 5
                End If


            ElseIf op = vbRK_170 Then


                ' In lower mode, a three-digit P2 goes to the tod total, not the upper one.
                If cust = รหัสบุคคล Then L3tod_c.Text = CDec(L3tod_c.Text) + CDec(P2)
            End If


        End If


    End Sub

#End Region

#Region " SUM_DOWN "

    Public Sub SUM_DOWN(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)

        If N1 = "" Then Exit Sub
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0

        If N1.Length = 1 Then
            If cust = รหัสบุคคล Then LrunDown_c.Text = CDec(LrunDown_c.Text) + CDec(P1)
        ElseIf N1.Length = 2 Then

            ' The same multipliers as SUM_UP apply: ten for "**" or a single star, and nineteen
            ' for a slash.
            If N1 = vbRK_184 Then
                If cust = รหัสบุคคล Then L2down_c.Text = CDbl(CDec(L2down_c.Text)) + CDbl(P1) * 10
            ElseIf N1.IndexOf(vbRK_492) = 0 Then
                If cust = รหัสบุคคล Then L2down_c.Text = CDbl(CDec(L2down_c.Text)) + CDbl(P1) * 10
            ElseIf N1.IndexOf(vbRK_492) = 1 Then
                If cust = รหัสบุคคล Then L2down_c.Text = CDbl(CDec(L2down_c.Text)) + CDbl(P1) * 10
            ElseIf N1.IndexOf(vbRK_447) <> -1 Then
                If cust = รหัสบุคคล Then L2down_c.Text = CDbl(CDec(L2down_c.Text)) + CDbl(P1) * 19
            Else
                If cust = รหัสบุคคล Then L2down_c.Text = CDbl(CDec(L2down_c.Text)) + CDbl(P1)
            End If


            ' Only the reverse mode adds P2 here. In this method, the lower mode adds nothing
            ' extra.
            If op = vbRK_420 Then
                If cust = รหัสบุคคล Then L2down_c.Text = CDbl(CDec(L2down_c.Text)) + CDbl(P2)
            End If


        ElseIf N1.Length = 3 Then
            ' For three digits, only P1 is counted. P2 is not added.
            If cust = รหัสบุคคล Then L3down_c.Text = CDbl(CDec(L3down_c.Text)) + CDbl(P1)


        End If
    End Sub

#End Region

#Region " SUM_tod "


    Public Sub SUM_tod(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)

        If N1 = "" Then Exit Sub
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0

        If N1.Length = 2 Then
            If cust = รหัสบุคคล Then L2tod_c.Text = CDec(L2tod_c.Text) + CDec(P1)
        ElseIf N1.Length = 3 Then
            '-----------------L3tod_c
            If cust = รหัสบุคคล Then L3tod_c.Text = CDec(L3tod_c.Text) + CDec(P1)
        ElseIf N1.Length >= 4 Then
            ' For four or more digits, arr collects every distinct three-digit number formed from
            ' digits at three different positions of N1.
            Dim arr As ArrayList = New ArrayList()


            For cntarr1 As Integer = 0 To N1.Length - 1

                Dim tmp As String = ""

                For cntarr2 As Integer = 0 To N1.Length - 1


                    ' Positions are appended to tmp as text and later read back one character
                    ' each. A candidate position is skipped if it already appears in tmp.
                    tmp = cntarr1

                    Dim flag3tod As Boolean = False

                    For Count6 As Integer = 0 To tmp.Length - 1
                        If tmp(Count6) = cntarr2.ToString Then
                            flag3tod = True
                        End If
                    Next


                    If flag3tod = True Then
                        Continue For
                    End If


                    For cntarr3 As Integer = 0 To N1.Length - 1


                        tmp = cntarr1 & cntarr2

                        Dim flag3tod2 As Boolean = False

                        For Count6 As Integer = 0 To tmp.Length - 1
                            If tmp(Count6) = cntarr3.ToString Then
                                flag3tod2 = True
                            End If
                        Next


                        If flag3tod2 = True Then
                            Continue For
                        End If

                        tmp = tmp & cntarr3

                        ' The three positions are turned into the digits of N1 found at them.
                        tmp = N1.Chars(tmp(0).ToString) & N1.Chars(tmp(1).ToString) & N1.Chars(tmp(2).ToString)

                        Dim flagRepeat As Boolean = False

                        ' This linear search drops repeats, so repeated digits in N1 do not count
                        ' one number twice.
                        For Count2 As Integer = 0 To arr.Count - 1

                            If arr(Count2) = tmp Then flagRepeat = True
                        Next
                        If flagRepeat = False Then arr.Add(tmp)

                    Next


                Next

            Next

            ' P1 is split across the distinct numbers and rounded up. For example, "1234" with P1
            ' = 100 gives 24 numbers and adds 5. "1123" gives 12 numbers and adds 9.
            If cust = รหัสบุคคล Then L3tod_c.Text = CDec(L3tod_c.Text) + Math.Ceiling(CDec(P1) / CDec(arr.Count))

        End If

    End Sub

#End Region

End Class
