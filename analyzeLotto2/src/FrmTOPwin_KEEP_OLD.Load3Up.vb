' Adds up the stakes placed on three-digit numbers from bet rows and writes each running total
' into the L3up list view. In L3up, the item at index N stands for the number N. Load3UP reads
' every row of table 1 of data_local and takes the stake amounts from it. It then expands the
' row's answer into the three-digit numbers that the bet covers: for "3num", a straight number
' plus, optionally, its reorderings; for "3top", every number built from the given digits. L3up
' must already hold numeric text in its second column for every index it can reach, because totals
' are added with CDec. The list is sorted only once, after all rows are done.
Imports System.Data.SqlClient
Imports DevComponents.DotNetBar.Controls
Imports DevComponents.DotNetBar
Imports MySql.Data.MySqlClient
Imports PrintableListView
Imports System.Math
Partial Public Class FrmTOPwin_KEEP_OLD
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Fills the totals and then sorts. Each call adds onto whatever values the second column
    ''' already holds.
    ''' </summary>
    Sub Load3UP()
        PanelEx1.Text = "เลขท้าย 3 ตัว"
        ' Only table 1 is read. It must have the columns answer, Bet3_num, Bet2_num, bet_type and
        ' od.
        Dim dt = data_local
        Dim dy, ii As Integer
        Dim n3 As String
        Dim s3, s2 As Decimal

        ' dy is never assigned, so it keeps its default of 0 and the loop starts at the first row.
        For ii = dy To dt.Tables(1).Rows.Count - 1
            Dim s As String = dt.Tables(1).Rows(ii)("answer")
            n3 = "" : s3 = 0 : s2 = 0
            ' A blank stake column leaves the amount at 0, so that row adds nothing for that
            ' stake.
            If dt.Tables(1).Rows(ii)("Bet3_num").ToString() <> "" Then s3 = dt.Tables(1).Rows(ii)("Bet3_num")
            If dt.Tables(1).Rows(ii)("Bet2_num").ToString() <> "" Then s2 = dt.Tables(1).Rows(ii)("Bet2_num")

            ' Rows of any other bet type fall into this empty branch and are skipped.
            If dt.Tables(1).Rows(ii)("bet_type").ToString() <> "3num" And dt.Tables(1).Rows(ii)("bet_type").ToString() <> "3top" Then
            ElseIf dt.Tables(1).Rows(ii)("bet_type").ToString() = "3num" Then
                If dt.Tables(1).Rows(ii)("answer").ToString.Length = 3 Then
                    ' The answer string is used directly as the item index, so "047" adds the
                    ' straight stake s3 to item 47.
                    If IsNumeric(dt.Tables(1).Rows(ii)("answer")) Then L3up.Items(CInt(s)).SubItems(1).Text = CDec(Me.L3up.Items(CInt(s)).SubItems(1).Text) + s3
                    ' With this od value and a nonzero second stake, s2 is also added to every
                    ' other ordering of the three digits.
                    If dt.Tables(1).Rows(ii)("od").ToString() = "โต๊ดรวมราคา" And s2 <> 0 Then
                        Dim sn As Decimal = 0
                        Dim roop As Boolean = False
                        Dim t1 As String = s(0), t2 As String = s(1), t3 As String = s(2)

                        ' If any two digits repeat, only three distinct orderings exist, not six.
                        If t1 = t2 Or t1 = t3 Or t2 = t3 Then roop = True

                        Dim obj As New ArrayList


                        ' s5 puts the single digit first and the repeated pair after it. For "112"
                        ' this gives "211", and the three additions are "211", "121" and "112".
                        ' For "111" all three equal the answer, so nothing extra is added.
                        If roop Then
                            Dim s5 As String = ""
                            If t1 = t2 Then
                                s5 = t3 & t1 & t1
                            ElseIf t1 = t3 Then
                                s5 = t2 & t1 & t1
                            ElseIf t2 = t3 Then
                                s5 = t1 & t2 & t2
                            End If
                            obj.Add(s5(0) & s5(1) & s5(2))
                            obj.Add(s5(1) & s5(0) & s5(2))
                            obj.Add(s5(2) & s5(1) & s5(0))
                        Else

                            ' With three distinct digits, all six permutations are listed. Each
                            ' one is unique, so no duplicate check is needed.
                            obj.Add(t1 & t2 & t3)

                            obj.Add(t1 & t3 & t2)

                            obj.Add(t2 & t1 & t3)

                            obj.Add(t2 & t3 & t1)

                            obj.Add(t3 & t1 & t2)

                            obj.Add(t3 & t2 & t1)
                        End If

                        ' The answer itself is skipped here because it already received s3 above.
                        For i = 0 To obj.Count - 1
                            If obj(i) = s Then
                            Else
                                L3up.Items(CInt(obj(i))).SubItems(1).Text = CDec(L3up.Items(CInt(obj(i))).SubItems(1).Text) + s2
                            End If
                        Next
                    End If
                End If

            ElseIf dt.Tables(1).Rows(ii)("bet_type").ToString() = "3top" Then
                Dim n2d As New ArrayList
                Dim sn As Integer = 0
                Try
                    ' Reading the length inside Try leaves sn at 0 on failure. No branch matches
                    ' 0, so n2d stays empty and nothing is added.
                    sn = dt.Tables(1).Rows(ii)("answer").ToString.Length
                Catch ex As Exception

                End Try

                ' A single digit covers every number from 000 to 999 that contains that digit
                ' anywhere. For "5" that is 1000 − 729 = 271 numbers.
                If sn = 1 Then '------------------เดี่ยว
                    Dim nn1 As String = dt.Tables(1).Rows(ii)("answer")
                    For i = 0 To 999
                        If (Format(i, "000").ToString.IndexOf(nn1) <> -1) Then
                            Dim rr As Boolean = False
                            For z = 0 To n2d.Count - 1
                                If n2d(z) = Format(i, "000").ToString Then rr = True : Exit For
                            Next
                            If rr = False Then n2d.Add(Format(i, "000").ToString)
                        End If
                    Next
                ElseIf sn = 2 Then
                    Dim nn2 As String = dt.Tables(1).Rows(ii)("answer")
                    ' A doubled digit such as "33" goes in three positions: x33, 3x3 and 33x.
                    ' After removing duplicates of 333, that gives 10 + 9 + 9 = 28 numbers.
                    If nn2(0) = nn2(1) Then
                        For i = 0 To 9
                            n2d.Add(i & nn2)
                        Next
                        For i = 0 To 9
                            Dim rr As Boolean = False
                            For z = 0 To n2d.Count - 1
                                If n2d(z) = nn2(0) & i & nn2(1) Then rr = True
                            Next
                            If rr = False Then n2d.Add(nn2(0) & i & nn2(1))
                        Next
                        For i = 0 To 9
                            Dim rr As Boolean = False
                            For z = 0 To n2d.Count - 1
                                If n2d(z) = nn2 & i Then rr = True
                            Next
                            If rr = False Then n2d.Add(nn2 & i)
                        Next


                    Else
                        ' Two different digits are placed in the same three patterns, first in the
                        ' given order and then reversed at 135. This covers both "12" and "21".
                        For i = 0 To 9
                            n2d.Add(i & nn2)
                        Next
                        For i = 0 To 9
                            Dim rr As Boolean = False
                            For z = 0 To n2d.Count - 1
                                If n2d(z) = nn2(0) & i & nn2(1) Then rr = True
                            Next
                            If rr = False Then n2d.Add(nn2(0) & i & nn2(1))
                        Next
                        For i = 0 To 9
                            Dim rr As Boolean = False
                            For z = 0 To n2d.Count - 1
                                If n2d(z) = nn2 & i Then rr = True
                            Next
                            If rr = False Then n2d.Add(nn2 & i)
                        Next
                        ' From here nn2 holds the reversed pair. Each new candidate is checked
                        ' against the whole list so far, so numbers shared between the two orders
                        ' are added once.
                        nn2 = nn2(1) & nn2(0)
                        For i = 0 To 9
                            Dim rr As Boolean = False
                            For z = 0 To n2d.Count - 1
                                If n2d(z) = i & nn2 Then rr = True
                            Next
                            If rr = False Then n2d.Add(i & nn2)
                        Next
                        For i = 0 To 9
                            Dim rr As Boolean = False
                            For z = 0 To n2d.Count - 1
                                If n2d(z) = nn2(0) & i & nn2(1) Then rr = True
                            Next
                            If rr = False Then n2d.Add(nn2(0) & i & nn2(1))
                        Next
                        For i = 0 To 9
                            Dim rr As Boolean = False
                            For z = 0 To n2d.Count - 1
                                If n2d(z) = nn2 & i Then rr = True
                            Next
                            If rr = False Then n2d.Add(nn2 & i)
                        Next
                    End If
                ElseIf sn = 3 Then
                    ' Three digits give their six orderings. Repeats are dropped, so "112" yields
                    ' three numbers.
                    Dim nn3 As String = dt.Tables(1).Rows(ii)("answer")
                    For i = 1 To 6
                        Dim nn0 As String = ""
                        If i = 1 Then : nn0 = nn3
                        ElseIf i = 2 Then : nn0 = nn3(0) & nn3(2) & nn3(1)
                        ElseIf i = 3 Then : nn0 = nn3(1) & nn3(0) & nn3(2)
                        ElseIf i = 4 Then : nn0 = nn3(1) & nn3(2) & nn3(0)
                        ElseIf i = 5 Then : nn0 = nn3(2) & nn3(0) & nn3(1)
                        ElseIf i = 6 Then : nn0 = nn3(2) & nn3(1) & nn3(0)
                        End If
                        Dim rr As Boolean = False
                        For z = 0 To n2d.Count - 1
                            If n2d(z) = nn0 Then rr = True
                        Next
                        If rr = False Then n2d.Add(nn0)
                    Next
                ElseIf sn >= 4 Then
                    ' Four or more digits give every ordered pick of three different positions.
                    ' Four distinct digits such as "1234" yield 4 × 3 × 2 = 24 numbers.
                    Dim nn4 As String = dt.Tables(1).Rows(ii)("answer")
                    For i = 0 To nn4.Length - 1
                        Dim n0 As String = ""
                        For j = 0 To nn4.Length - 1
                            ' n0 holds the chosen position indices as text, so the inner loops can
                            ' test whether j, and later l, is already among them.
                            n0 = i
                            Dim rr As Boolean = False
                            For z1 = 0 To n0.Length - 1
                                If n0(z1) = j.ToString Then rr = True
                            Next
                            If rr Then
                            Else
                                For l = 0 To nn4.Length - 1
                                    n0 = i & j
                                    Dim rr1 As Boolean = False
                                    For z3 = 0 To n0.Length - 1
                                        If n0(z3) = l.ToString Then rr1 = True
                                    Next
                                    If rr1 Then
                                    Else
                                        n0 &= l
                                        ' Each character of n0 is turned back into a position, and
                                        ' the digit at that position in the answer is taken.
                                        Dim n01 As String = nn4(CInt(n0(0).ToString))
                                        Dim n02 As String = nn4(CInt(n0(1).ToString))
                                        Dim n03 As String = nn4(CInt(n0(2).ToString))
                                        n0 = n01 & n02 & n03
                                        Dim ns As Boolean = False
                                        For z = 0 To n2d.Count - 1
                                            If n2d(z) = n0 Then ns = True
                                        Next
                                        If ns = False Then n2d.Add(n0)
                                    End If

                                Next
                            End If
                        Next
                    Next
                End If
                ' Every covered number receives the three-digit stake s3 once, whichever branch
                ' built the set.
                For i = 0 To n2d.Count - 1
                    L3up.Items(CInt(n2d(i))).SubItems(1).Text = CDec(L3up.Items(CInt(n2d(i))).SubItems(1).Text) + s3
                Next
            End If
        Next
        ' Sort runs only after every row has been added in.
        Sort(L3up)
    End Sub
     
End Class
