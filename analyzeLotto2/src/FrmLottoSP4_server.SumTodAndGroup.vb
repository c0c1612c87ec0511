' Accumulates running bet totals shown in form labels. SUM_tod adds a stake to the 2-digit or
' 3-digit "tod" totals. SUM_group expands a number into every distinct 3-digit combination it
' covers and adds stake × combination count to the "3up" totals. Both update the same three
' levels: grand total, the current person's total when cust matches รหัสบุคคล, and the current
' sheet's total when page also matches แผ่นที่. ตรวจสอบสถานะปัจจุบัน sets MODE by scanning the
' grid upward for the nearest mode header row.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.AdvTree
Imports DevComponents.DotNetBar.Controls
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Picks the 2-digit or 3-digit tod labels by the length of N1; a number of any other length
    ''' adds nothing. The label texts are parsed with CDec, added to and written back, so each label
    ''' must already hold a number.
    ''' </summary>
    Sub SUM_tod(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        If N1 = "" Then
            Exit Sub
        End If
        ' An empty stake becomes "0", so CDec(P1) below adds nothing instead of failing.
        If P1 = "" Then
            P1 = 0
        End If
        If P2 = "" Then
            P2 = 0
        End If

        'ตรวจสอบสถานะคำนวณโต๊ด
        If N1.Length = 2 Then
            L2tod.Text = CDec(L2tod.Text) + CDec(P1)
            ' The sheet total is nested inside the person check, so it grows only when both the
            ' person and the sheet match.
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
        End If

    End Sub
    ''' <summary>
    ''' Builds ar, a list of distinct 3-digit strings covered by N1, then charges P1 once per entry.
    ''' Strings of length 1 leave ar empty, so nothing is added.
    ''' </summary>
    Sub SUM_group(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        If N1 = "" Then
            Exit Sub
        End If
        If P1 = "" Then
            P1 = 0
        End If
        If P2 = "" Then
            P2 = 0
        End If

        'ตรวจสอบสถานะคำนวณ

        Dim n2, n3 As String
        Dim t1, t2, num_1, i As Integer
        Dim check As Boolean

        ' Every add below first scans ar for an equal string, so ar.Count is the number of
        ' distinct combinations.
        Dim ar As New ArrayList


        ''''''''''''' 3 up
        If N1.Length = 2 Then
            n2 = N1
            'ตอง
            If n2.Chars(0) = n2.Chars(1) Then
                ' Doubled pair: for each digit x this adds xNN, NxN and NNx, skipping repeats. For
                ' "11" that gives 10 + 9 + 9 = 28 numbers, because 111 appears in all three
                ' patterns.
                For t1 = 0 To 9

                    ar.Add(t1 & n2)
                Next
                For t1 = 0 To 9
                    check = False
                    For i = 0 To ar.Count - 1
                        If ar(i) = n2.Chars(0) & t1 & n2.Chars(1) Then
                            check = True
                        End If
                    Next
                    If check = False Then
                        ar.Add(n2.Chars(0) & t1 & n2.Chars(1))
                    End If
                Next
                For t1 = 0 To 9
                    check = False
                    For i = 0 To ar.Count - 1
                        If ar(i) = n2 & t1 Then
                            check = True
                        End If
                    Next
                    If check = False Then
                        ar.Add(n2 & t1)
                    End If
                Next

            Else
                ' Different digits: this applies the same three patterns to the pair as typed,
                ' then again to the pair reversed. Strings already produced by the first pass are
                ' skipped.
                For t1 = 0 To 9

                    ar.Add(t1 & n2)
                Next
                For t1 = 0 To 9
                    check = False
                    For i = 0 To ar.Count - 1
                        If ar(i) = n2.Chars(0) & t1 & n2.Chars(1) Then
                            check = True
                        End If
                    Next
                    If check = False Then
                        ar.Add(n2.Chars(0) & t1 & n2.Chars(1))
                    End If
                Next
                For t1 = 0 To 9
                    check = False
                    For i = 0 To ar.Count - 1
                        If ar(i) = n2 & t1 Then
                            check = True
                        End If
                    Next
                    If check = False Then
                        ar.Add(n2 & t1)
                    End If
                Next
                'ตีกล้บ
                n2 = n2.Chars(1) & n2.Chars(0)
                ' From here n2 holds the reversed pair, for example "21" when N1 was "12".
                For t1 = 0 To 9
                    check = False
                    For i = 0 To ar.Count - 1
                        If ar(i) = t1 & n2 Then
                            check = True
                        End If
                    Next
                    If check = False Then
                        ar.Add(t1 & n2)
                    End If
                Next
                For t1 = 0 To 9
                    check = False
                    For i = 0 To ar.Count - 1
                        If ar(i) = n2.Chars(0) & t1 & n2.Chars(1) Then
                            check = True
                        End If
                    Next
                    If check = False Then
                        ar.Add(n2.Chars(0) & t1 & n2.Chars(1))
                    End If
                Next
                For t1 = 0 To 9
                    check = False
                    For i = 0 To ar.Count - 1
                        If ar(i) = n2 & t1 Then
                            check = True
                        End If
                    Next
                    If check = False Then
                        ar.Add(n2 & t1)
                    End If
                Next
            End If

        ElseIf N1.Length = 3 Then
            n2 = N1
            ' These are the six orderings of the three characters. Repeated digits shrink the
            ' result: "123" gives 6, "112" gives 3 (112, 121, 211) and "111" gives 1.
            For t1 = 1 To 6
                n3 = ""
                If t1 = 1 Then
                    n3 = n2
                ElseIf t1 = 2 Then
                    n3 = n2.Chars(0) & n2.Chars(2) & n2.Chars(1)
                ElseIf t1 = 3 Then
                    n3 = n2.Chars(1) & n2.Chars(0) & n2.Chars(2)
                ElseIf t1 = 4 Then
                    n3 = n2.Chars(1) & n2.Chars(2) & n2.Chars(0)
                ElseIf t1 = 5 Then
                    n3 = n2.Chars(2) & n2.Chars(0) & n2.Chars(1)
                ElseIf t1 = 6 Then
                    n3 = n2.Chars(2) & n2.Chars(1) & n2.Chars(0)
                End If


                check = False
                For i = 0 To ar.Count - 1
                    If ar(i) = n3 Then
                        check = True
                    End If
                Next
                If check = False Then
                    ar.Add(n3)
                End If
            Next


        ElseIf N1.Length >= 4 Then
            n2 = N1
            ' Walks every ordered triple of distinct positions (num_1, t1, t2) in N1. For "1234"
            ' that is 4 × 3 × 2 = 24 triples, all giving different strings. Repeated digits in N1
            ' make some triples yield the same string, and the dedupe drops those.
            For num_1 = 0 To n2.Length - 1
                n3 = ""
                For t1 = 0 To n2.Length - 1
                    ' Skips t1 when it is the same position as num_1, by comparing its digit
                    ' against the characters of num_1 as text.
                    n3 = CStr(num_1)
                    check = False
                    For i = 0 To n3.Length - 1
                        If n3.Chars(i) = t1.ToString Then
                            check = True
                        End If
                    Next
                    If check = True Then
                    Else
                        For t2 = 0 To n2.Length - 1
                            ' Rebuilds the position string num_1 & t1 so that t2 is skipped when
                            ' it repeats either earlier position.
                            n3 = num_1 & t1
                            check = False
                            For i = 0 To n3.Length - 1
                                If n3.Chars(i) = t2.ToString Then
                                    check = True
                                End If
                            Next
                            If check = True Then
                            Else
                                n3 &= t2
                                ' Turns the three position digits back into indexes and reads N1's
                                ' characters at those positions. For N1 = "1234" and positions
                                ' "201" this gives "312".
                                n3 = n2.Chars(CInt(n3.Chars(0).ToString)) & n2.Chars(CInt(n3.Chars(1).ToString)) & n2.Chars(CInt(n3.Chars(2).ToString))
                                'ตรวจสอบว่าซ้ำหรือไม่
                                check = False
                                For i = 0 To ar.Count - 1

                                    If ar(i) = n3 Then
                                        check = True
                                    End If
                                Next
                                If check = False Then
                                    ar.Add(n3)
                                End If
                            End If
                        Next
                    End If
                Next
            Next
        End If

        ' Charges the stake once per combination. For example, N1 = "11" with P1 = 5 adds 28 × 5 =
        ' 140 to each level that matches.
        L3up.Text = CDec(L3up.Text) + (ar.Count * CDec(P1))
        If cust = รหัสบุคคล Then
            L3up_c.Text = CDec(L3up_c.Text) + (ar.Count * CDec(P1))
            If page = แผ่นที่ Then
                L3up_p.Text = CDec(L3up_p.Text) + (ar.Count * CDec(P1))
            End If
        End If
    End Sub
    Private Sub DG_AfterSelChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.AfterSelChange

    End Sub

    Private Sub DG_BeforeSelChange(sender As Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.BeforeSelChange

    End Sub

    ''' <summary>
    ''' Finds which entry mode applies to the selected row. It reads column 1 of DG, starting at the
    ''' selection's first row and moving toward row 0, and stops at the first cell equal to UP,
    ''' DOWN, TOD or GROUP.
    ''' </summary>
    Public Sub ตรวจสอบสถานะปัจจุบัน(ByVal CC As C1.Win.C1FlexGrid.CellRange)
        'ตรวจสอบสถานะการคำนวณในแต่ละบรรทัด ไล่จากเริ่มเลือกขึ้นไปเรื่อยๆ
        Try
            Dim mode_t As String = ""
            Dim x As Integer
            Dim str_t As String
            x = CC.r1
            ' The loop ends only when a mode marker is found. Any exception from reading the grid
            ' jumps to the empty Catch, and MODE keeps its previous value because it is assigned
            ' only after the loop.
            Do While mode_t = ""

                str_t = DG(x, 1)
                If str_t = UP Or str_t = DOWN Or str_t = TOD Or str_t = GROUP Then
                    mode_t = str_t
                End If
                x = x - 1
            Loop
            MODE = mode_t
        Catch ex As Exception

        End Try

    End Sub

    Private Sub C1FlexGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DG.KeyDown

    End Sub

End Class
