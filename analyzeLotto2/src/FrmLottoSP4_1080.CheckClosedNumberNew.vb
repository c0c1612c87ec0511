' Checks whether an entered number, or any number expanded from a shorthand form of it, already
' appears in L1's rows for the chosen mode, and raises a visible and audible warning on the first
' hit. The input is first turned into a list of candidate strings. The expansion is picked by a
' leading marker string and by the input's length. The candidates are then compared in order
' against the second subitem of those L1 rows whose third subitem carries the mode's tag. A hit is
' shown in PanelSHowError, TimerError is restarted and a wrapped form of the hit is returned; an
' empty string means no hit.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports System.ServiceProcess
Imports System.Text.RegularExpressions
Imports tEmJcLITC8aeWAqhPA.GOZuFrNRq1XKEntOOO

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' The branches below form one ElseIf chain tested in order, so a purely numeric input always
    ''' takes the first branch whatever its length. mmode is ByVal, so forcing it to TOD further
    ''' down affects only this call.
    ''' </summary>
    Public Function checkเลขปิด_NEW(ByVal num As String, ByVal mmode As String) As String
        ' With no rows there is nothing to match, so the function returns empty before building
        ' any candidates.
        If L1.Items.Count = 0 Then Return ""
        ' Stays empty unless a candidate matches; the final return relies on that to signal no
        ' hit.
        Dim TonNumber As String = ""
        ' Holds the candidates in order. Their order decides which one is reported when several
        ' would match.
        Dim arr As New ArrayList
        If IsNumeric(num) Then
            arr.Add(num)
        ElseIf num.IndexOf(RKjsGMCY9(407742)) = 0 Then
            num = num.Replace(RKjsGMCY9(407742), "")
            If IsNumeric(num) Then
                Dim arr1 As New ArrayList
                ' Positions i, j and k1 are joined as decimal text and read back one character at
                ' a time, both in the distinctness checks and in the CInt lookups. Each position
                ' therefore works as a single digit only while num has at most ten characters.
                For i As Integer = 0 To num.Length - 1
                    Dim str As String = ""
                    For j As Integer = 0 To num.Length - 1
                        str = i
                        Dim pass As Boolean = False
                        For y As Integer = 0 To str.Length - 1
                            If str(y) = j.ToString Then pass = True
                        Next
                        ' The jump to f1 moves on to the next j when j repeats i; the jump to f2
                        ' below does the same for k1.
                        If pass = True Then GoTo f1

                        For k1 As Integer = 0 To num.Length - 1
                            str = i & j
                            Dim pass1 As Boolean = False
                            For y As Integer = 0 To str.Length - 1
                                If str(y) = k1.ToString Then pass1 = True
                            Next
                            If pass1 = True Then GoTo f2
                            str = str & k1
                            ' str now holds the digits found at the three chosen positions, not
                            ' the positions themselves.
                            str = num(CInt(str(0).ToString)) & num(CInt(str(1).ToString)) & num(CInt(str(2).ToString))

                            Dim st(2) As String
                            st(0) = str(0)
                            st(1) = str(1)
                            st(2) = str(2)
                            Dim Temp() As String = st
                            ' Sorting makes the picking order irrelevant, so every ordering of the
                            ' same three digits collapses into one entry.
                            Array.Sort(Of String)(Temp)
                            str = ""
                            For Each s In Temp
                                str = str + s
                            Next
                            ' A linear scan for duplicates; arr1 stays small enough for this to be
                            ' cheap.
                            Dim p As Boolean = False
                            For y As Integer = 0 To arr1.Count - 1
                                If arr1(y) = str Then p = True
                            Next
                            If p = False Then arr1.Add(str)
f2:
                        Next


f1:
                    Next
                Next

                For i As Integer = 0 To arr1.Count - 1
                    arr.Add(arr1(i))
                Next

            End If

        ElseIf num.IndexOf(RKjsGMCY9(407750)) = 0 Then
            Dim arr1 As New ArrayList
            Dim make As Integer = 0
            num = num.Replace(RKjsGMCY9(407750), "")
            make = num.ToString.Length
            Select Case make
                ' Every value from 0 to 999, formatted with RKjsGMCY9(141286), whose text contains
                ' the digit t. The duplicate check guards against repeated formatted text.
                Case 1
                    Dim t As String = num
                    For i As Integer = 0 To 999
                        If Format(i, RKjsGMCY9(141286)).ToString.IndexOf(t) = -1 Then
                        Else
                            Dim pass As Boolean = False
                            For j As Integer = 0 To arr1.Count - 1
                                If arr1(j) = Format(i, RKjsGMCY9(141286)).ToString Then pass = True : Exit For
                            Next
                            If pass = False Then arr1.Add(Format(i, RKjsGMCY9(141286)).ToString)
                        End If

                    Next

                Case 2

                    Dim t As String = num
                    ' A doubled digit is extended with one new digit in front, in the middle and
                    ' at the back. For "55" that gives 055 to 955 (10), then 505 to 595 without
                    ' 555 (9), then 550 to 559 without 555 (9), 28 in all. The first loop skips
                    ' the duplicate check because arr1 is empty and each i gives a different
                    ' string.
                    If t(0) = t(1) Then

                        'รูด

                        For i As Integer = 0 To 9
                            arr1.Add(i & t)
                        Next
                        For i As Integer = 0 To 9
                            Dim pass As Boolean = False
                            For j As Integer = 0 To arr1.Count - 1
                                If arr1(j) = CStr(t(0)) & CStr(i) & CStr(t(1)) Then pass = True
                            Next
                            If pass = False Then arr1.Add(CStr(t(0)) & CStr(i) & CStr(t(1)))
                        Next

                        For i As Integer = 0 To 9
                            Dim pass As Boolean = False
                            For j As Integer = 0 To arr1.Count - 1
                                If arr1(j) = t & CStr(i) Then pass = True
                            Next
                            If pass = False Then arr1.Add(t & CStr(i))
                        Next


                    Else

                        'เอา true เป็น หน้า
                        For i As Integer = 0 To 9
                            arr1.Add(i & t)
                        Next
                        For i As Integer = 0 To 9
                            Dim pass As Boolean = False
                            For j As Integer = 0 To arr1.Count - 1
                                If arr1(j) = CStr(t(0)) & CStr(i) & CStr(t(1)) Then pass = True
                            Next
                            If pass = False Then arr1.Add(CStr(t(0)) & CStr(i) & CStr(t(1)))
                        Next

                        For i As Integer = 0 To 9
                            Dim pass As Boolean = False
                            For j As Integer = 0 To arr1.Count - 1
                                If arr1(j) = t & CStr(i) Then pass = True
                            Next
                            If pass = False Then arr1.Add(t & CStr(i))
                        Next

                        ' Reversing t lets the second half cover the two digits in the other
                        ' order.
                        t = t(1) & t(0)
                        For i As Integer = 0 To 9
                            Dim pass As Boolean = False
                            For j As Integer = 0 To arr1.Count - 1
                                If arr1(j) = CStr(i) & t Then pass = True
                            Next
                            If pass = False Then arr1.Add(CStr(i) & t)
                        Next

                        For i As Integer = 0 To 9
                            Dim pass As Boolean = False
                            For j As Integer = 0 To arr1.Count - 1
                                If arr1(j) = CStr(t(0)) & CStr(i) & CStr(t(1)) Then pass = True
                            Next
                            If pass = False Then arr1.Add(CStr(t(0)) & CStr(i) & CStr(t(1)))
                        Next

                        For i As Integer = 0 To 9
                            Dim pass As Boolean = False
                            For j As Integer = 0 To arr1.Count - 1
                                If arr1(j) = t & CStr(i) Then pass = True
                            Next
                            If pass = False Then arr1.Add(t & CStr(i))
                        Next


                    End If


                Case 3
                    ' The six orderings are spelled out explicitly and deduplicated, so "123"
                    ' gives six entries, "112" gives 112, 121 and 211, and "555" gives one.
                    Dim t As String = num
                    For i As Integer = 1 To 6
                        Dim t1 As String = ""
                        If i = 1 Then
                            t1 = t
                        ElseIf i = 2 Then
                            t1 = t(0) & t(2) & t(1)

                        ElseIf i = 3 Then
                            t1 = t(1) & t(0) & t(2)
                        ElseIf i = 4 Then
                            t1 = t(1) & t(2) & t(0)
                        ElseIf i = 5 Then
                            t1 = t(2) & t(0) & t(1)

                        ElseIf i = 6 Then
                            t1 = t(2) & t(1) & t(0)

                        End If

                        Dim pass As Boolean = False
                        For j As Integer = 0 To arr1.Count - 1
                            If arr1(j) = t1 Then pass = True
                        Next
                        If pass = False Then arr1.Add(t1)
                    Next


                ' Four or more digits give ordered triples from three distinct positions, left
                ' unsorted, so "1234" yields 24 entries. The single-digit position encoding works
                ' as in the earlier marker branch.
                Case Is >= 4
                    Dim t As String = num
                    For k1 As Integer = 0 To t.Length - 1
                        Dim str As String = ""
                        For k As Integer = 0 To t.Length - 1
                            str = k1
                            Dim pass As Boolean = False
                            For y As Integer = 0 To str.Length - 1
                                If str(y) = k.ToString Then pass = True
                            Next
                            If pass = True Then GoTo f3

                            For k2 As Integer = 0 To t.Length - 1
                                str = k1 & k
                                Dim pass1 As Boolean = False
                                For y As Integer = 0 To str.Length - 1
                                    If str(y) = k2.ToString Then pass1 = True
                                Next
                                If pass1 = True Then GoTo f4
                                str = str & k2
                                str = t(CInt(str(0).ToString)) & t(CInt(str(1).ToString)) & t(CInt(str(2).ToString))


                                Dim pass2 As Boolean = False
                                For j As Integer = 0 To arr1.Count - 1
                                    If arr1(j) = str Then pass2 = True
                                Next
                                If pass2 = False Then arr1.Add(str)

f4:
                            Next
f3:
                        Next
                    Next

            End Select
            For i As Integer = 0 To arr1.Count - 1
                arr.Add(arr1(i))
            Next


        ElseIf num.Length = 2 Then
            ' Reached only by two-character input that is not numeric. An exact match on
            ' RKjsGMCY9(345998) adds ten fixed strings.
            Select Case num
                Case RKjsGMCY9(345998)
                    arr.Add(RKjsGMCY9(345448))
                    arr.Add(RKjsGMCY9(180154))
                    arr.Add(RKjsGMCY9(346006))
                    arr.Add(RKjsGMCY9(346014))
                    arr.Add(RKjsGMCY9(346022))
                    arr.Add(RKjsGMCY9(346030))
                    arr.Add(RKjsGMCY9(346038))
                    arr.Add(RKjsGMCY9(346046))
                    arr.Add(RKjsGMCY9(346054))
                    arr.Add(RKjsGMCY9(346062))
                Case Else
                    ' Where RKjsGMCY9(118380) sits decides which character is kept. At index 0,
                    ' each of the ten strings is followed by num(1); at index 1, num(0) is
                    ' followed by each of them.
                    If num.IndexOf(RKjsGMCY9(118380)) = 0 Then
                        arr.Add(RKjsGMCY9(118374) & num(1))
                        arr.Add(RKjsGMCY9(109746) & num(1))
                        arr.Add(RKjsGMCY9(118344) & num(1))
                        arr.Add(RKjsGMCY9(118350) & num(1))
                        arr.Add(RKjsGMCY9(118356) & num(1))
                        arr.Add(RKjsGMCY9(118314) & num(1))
                        arr.Add(RKjsGMCY9(118308) & num(1))
                        arr.Add(RKjsGMCY9(118320) & num(1))
                        arr.Add(RKjsGMCY9(118362) & num(1))
                        arr.Add(RKjsGMCY9(118368) & num(1))
                    ElseIf num.IndexOf(RKjsGMCY9(118380)) = 1 Then
                        arr.Add(num(0) & RKjsGMCY9(118374))
                        arr.Add(num(0) & RKjsGMCY9(109746))
                        arr.Add(num(0) & RKjsGMCY9(118344))
                        arr.Add(num(0) & RKjsGMCY9(118350))
                        arr.Add(num(0) & RKjsGMCY9(118356))
                        arr.Add(num(0) & RKjsGMCY9(118314))
                        arr.Add(num(0) & RKjsGMCY9(118308))
                        arr.Add(num(0) & RKjsGMCY9(118320))
                        arr.Add(num(0) & RKjsGMCY9(118362))
                        arr.Add(num(0) & RKjsGMCY9(118368))
                    ElseIf Not num.IndexOf(RKjsGMCY9(115112)) = -1 Then
                        arr.Add(RKjsGMCY9(118374) & num(1))
                        arr.Add(RKjsGMCY9(109746) & num(1))
                        arr.Add(RKjsGMCY9(118344) & num(1))
                        arr.Add(RKjsGMCY9(118350) & num(1))
                        arr.Add(RKjsGMCY9(118356) & num(1))
                        arr.Add(RKjsGMCY9(118314) & num(1))
                        arr.Add(RKjsGMCY9(118308) & num(1))
                        arr.Add(RKjsGMCY9(118320) & num(1))
                        arr.Add(RKjsGMCY9(118362) & num(1))
                        arr.Add(RKjsGMCY9(118368) & num(1))
                        If Not num(0) = RKjsGMCY9(118374) Then arr.Add(num(0) & RKjsGMCY9(118374))
                        If Not num(0) = RKjsGMCY9(109746) Then arr.Add(num(0) & RKjsGMCY9(109746))
                        If Not num(0) = RKjsGMCY9(118344) Then arr.Add(num(0) & RKjsGMCY9(118344))
                        If Not num(0) = RKjsGMCY9(118350) Then arr.Add(num(0) & RKjsGMCY9(118350))
                        If Not num(0) = RKjsGMCY9(118356) Then arr.Add(num(0) & RKjsGMCY9(118356))
                        If Not num(0) = RKjsGMCY9(118314) Then arr.Add(num(0) & RKjsGMCY9(118314))
                        If Not num(0) = RKjsGMCY9(118308) Then arr.Add(num(0) & RKjsGMCY9(118308))
                        If Not num(0) = RKjsGMCY9(118320) Then arr.Add(num(0) & RKjsGMCY9(118320))
                        If Not num(0) = RKjsGMCY9(118362) Then arr.Add(num(0) & RKjsGMCY9(118362))
                        If Not num(0) = RKjsGMCY9(118368) Then arr.Add(num(0) & RKjsGMCY9(118368))

                    End If
            End Select
        ElseIf num.Length = 4 And num.ToUpper.IndexOf(RKjsGMCY9(132102)) = 0 Then
            arr.Add(num(1) & num(2) & num(3))
            mmode = TOD
        ElseIf num.Length = 4 And num.IndexOf(RKjsGMCY9(346514)) = 0 Then
            Dim flag As Boolean = False
            Dim x As String = num(1)
            Dim y As String = num(2)
            Dim z As String = num(3)
            If x = y Or x = z Or y = z Then flag = True
            Dim arr1 As New ArrayList
            If flag = True Then
                Dim t As String = ""
                If x = y Then
                    t = z & x & x
                ElseIf x = z Then
                    t = y & x & x

                ElseIf y = z Then
                    t = x & y & y

                End If

                ' t has the unpaired digit first and the pair after it, so these three strings are
                ' its only distinct orderings.
                arr1.Add(t(0) & t(1) & t(2))
                arr1.Add(t(1) & t(0) & t(2))
                arr1.Add(t(2) & t(1) & t(0))

            Else

                arr1.Add(x & y & z)
                arr1.Add(x & z & y)
                arr1.Add(y & x & z)
                arr1.Add(y & z & x)
                arr1.Add(z & x & y)
                arr1.Add(z & y & x)


            End If

            For i As Integer = 0 To arr1.Count - 1
                If arr1(i) = x & y & z Then
                Else
                    arr.Add(arr1(i))
                End If

            Next
        End If
f:
        ' Exit For inside a row loop leaves only that loop; the check at the end of each pass
        ' stops the outer loop, so only the first matching candidate is reported.
        For i As Integer = 0 To arr.Count - 1
            If mmode = UP Then
                For k As Integer = 0 To L1.Items.Count - 1
                    ' Only rows whose third subitem equals the mode's tag are considered, and the
                    ' second subitem must equal the candidate exactly.
                    If L1.Items.Item(k).SubItems(2).Text = RKjsGMCY9(12306) Then
                        If arr(i) = L1.Items.Item(k).SubItems(1).Text Then
                            TonNumber = arr(i) & RKjsGMCY9(407882)
                            Exit For
                        End If
                    End If
                Next


            ElseIf mmode = DOWN Then
                For k As Integer = 0 To L1.Items.Count - 1
                    If L1.Items.Item(k).SubItems(2).Text = RKjsGMCY9(12314) Then
                        If arr(i) = L1.Items.Item(k).SubItems(1).Text Then
                            TonNumber = arr(i) & RKjsGMCY9(408028)
                            Exit For
                        End If

                    End If

                Next

            ElseIf mmode = TOD Then
                For k3 As Integer = 0 To L1.Items.Count - 1
                    If L1.Items.Item(k3).SubItems(2).Text = RKjsGMCY9(7286) Then
                        ' In TOD the candidate is first passed through LottoModule.SortString
                        ' before it is compared with the row text. The unsorted candidate is still
                        ' what gets reported.
                        If LottoModule.SortString(arr(i)) = L1.Items.Item(k3).SubItems(1).Text Then
                            TonNumber = arr(i) & RKjsGMCY9(408134)
                            Exit For
                        End If
                    End If
                Next

            ElseIf mmode = GROUP Then

            End If
            ' GROUP and any other mode never set TonNumber, so for them the loop runs through and
            ' the function returns "".
            If Not TonNumber = "" Then Exit For
        Next
        If Not TonNumber = "" Then
            ' If the panel is already showing, the trailing text RKjsGMCY9(408148) is removed and
            ' added back after the new hit. Hits then pile up with the trailer kept once at the
            ' end. Otherwise the text starts fresh and the panel is shown.
            If PanelSHowError.Visible = True Then
                PanelSHowError.Text = PanelSHowError.Text.Replace(RKjsGMCY9(408148), "")
                PanelSHowError.Text &= RKjsGMCY9(99250) & TonNumber & RKjsGMCY9(408148)
            Else
                PanelSHowError.Text = RKjsGMCY9(408188) & TonNumber & RKjsGMCY9(408148)
                PanelSHowError.Visible = True
            End If
            ' Plays the system's Hand sound so the warning is heard as well as seen.
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
            ' Turning the timer off and on again restarts its interval, so the panel's time on
            ' screen counts from this hit rather than an earlier one.
            TimerError.Enabled = False
            TimerError.Enabled = True

            ' The returned value is wrapped in different strings from those shown in the panel;
            ' callers can treat any non-empty result as a hit.
            TonNumber = RKjsGMCY9(408206) & TonNumber & RKjsGMCY9(408218)
        End If
        Return TonNumber
    End Function

End Class
