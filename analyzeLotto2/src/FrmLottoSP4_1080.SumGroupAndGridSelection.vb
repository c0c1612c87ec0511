' Counts how many distinct three-digit numbers a typed entry expands to and adds that count times
' the stake to running totals, and keeps grid-selection state in step. SUM_group turns the entry
' into a list of unique strings and multiplies the list size by P1 into L3up, L3up_c and L3up_p.
' The grid handlers run in two steps: BeforeSelChange checks the row being left and restarts
' TimerLoadCOm unless ISbuSy is set, and AfterSelChange works out MODE for the new row and calls
' SUM. MODE is shared state: it is written by ตรวจสอบสถานะปัจจุบัน and shown in Label1.
Imports System.Data.OleDb

Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports Microsoft.Win32
Imports System.Threading

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form


    ''' <summary>
    ''' Builds DT, a list of unique three-character strings, in one of three ways chosen by the
    ''' length of N1, then uses DT.Count as the number of combinations charged at P1 each.
    ''' </summary>
    Sub SUM_group(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        If N1 = "" Then Exit Sub
        ' Empty stakes become 0 so the CDec calls below add nothing instead of failing on an empty
        ' string.
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0

        Dim DT As New ArrayList
        ' A two-digit entry expands to every three-digit string that holds the pair, with the
        ' third digit in front, in the middle or at the end.
        If N1.Length = 2 Then
            Dim Ns = N1
            ' For a doubled pair such as "55", the three placements give 10 + 9 + 9 = 28 strings,
            ' because "555" is produced by each placement but kept only once.
            If Ns(0) = Ns(1) Then
                For i = 0 To 9
                    DT.Add(i & Ns)
                Next

                For i = 0 To 9
                    Dim Chk = False
                    ' Each candidate is checked against DT by a full linear scan, so repeats
                    ' across placements are never counted twice.
                    For x As Integer = 0 To DT.Count - 1
                        If DT.Item(x) = Ns(0) & i & Ns(1) Then
                            Chk = True
                        End If
                    Next
                    If Chk = False Then
                        DT.Add(Ns(0) & i & Ns(1))
                    End If
                Next

                For i = 0 To 9
                    Dim Chk = False
                    For x As Integer = 0 To DT.Count - 1
                        If DT.Item(x) = Ns & i Then
                            Chk = True
                        End If
                    Next
                    If Chk = False Then
                        DT.Add(Ns & i)
                    End If
                Next



            Else
                ' For two different digits the three placements are done for the pair as typed and
                ' again for its reverse (for "12", also "21"), with repeats such as "112" or "121"
                ' dropped.
                For i = 0 To 9
                    DT.Add(i & Ns)
                Next

                For i = 0 To 9
                    Dim Chk = False
                    For x As Integer = 0 To DT.Count - 1
                        If DT.Item(x) = Ns(0) & i & Ns(1) Then
                            Chk = True
                        End If
                    Next
                    If Chk = False Then
                        DT.Add(Ns(0) & i & Ns(1))
                    End If
                Next

                For i = 0 To 9
                    Dim Chk = False
                    For x As Integer = 0 To DT.Count - 1
                        If DT.Item(x) = Ns & i Then
                            Chk = True
                        End If
                    Next
                    If Chk = False Then
                        DT.Add(Ns & i)
                    End If
                Next
                Ns = Ns(1) & Ns(0)
                For i = 0 To 9
                    Dim Chk = False
                    For x As Integer = 0 To DT.Count - 1
                        If DT.Item(x) = i & Ns Then
                            Chk = True
                        End If
                    Next
                    If Chk = False Then
                        DT.Add(i & Ns)
                    End If
                Next

                For i = 0 To 9
                    Dim Chk = False
                    For x As Integer = 0 To DT.Count - 1
                        If DT.Item(x) = Ns(0) & i & Ns(1) Then
                            Chk = True
                        End If
                    Next
                    If Chk = False Then
                        DT.Add(Ns(0) & i & Ns(1))
                    End If
                Next

                For i = 0 To 9
                    Dim Chk = False
                    For x As Integer = 0 To DT.Count - 1
                        If DT.Item(x) = Ns & i Then
                            Chk = True
                        End If
                    Next
                    If Chk = False Then
                        DT.Add(Ns & i)
                    End If
                Next
            End If
        ElseIf N1.Length = 3 Then
            Dim Ns = N1
            ' A three-digit entry adds its six orderings, so "123" gives 6 strings, "112" gives 3
            ' and "111" gives 1.
            For m = 1 To 6

                Dim Ch = ""
                If m = 1 Then
                    Ch = Ns
                ElseIf m = 2 Then
                    Ch = Ns(0) & Ns(2) & Ns(1)
                ElseIf m = 3 Then
                    Ch = Ns(1) & Ns(0) & Ns(2)
                ElseIf m = 4 Then
                    Ch = Ns(1) & Ns(2) & Ns(0)
                ElseIf m = 5 Then
                    Ch = Ns(2) & Ns(0) & Ns(1)
                ElseIf m = 6 Then
                    Ch = Ns(2) & Ns(1) & Ns(0)
                End If

                Dim Chk = False
                For x As Integer = 0 To DT.Count - 1
                    If DT.Item(x) = Ch Then
                        Chk = True
                    End If
                Next

                If Chk = False Then
                    DT.Add(Ch)
                End If
            Next
        ElseIf N1.Length >= 4 Then
            Dim Ns = N1
            ' For four or more digits x, i and i2 walk the positions of Ns, and each choice of
            ' three different positions yields one string, so "1234" gives 4 × 3 × 2 = 24.
            For x As Integer = 0 To Ns.Length - 1

                Dim NN = ""
                For i = 0 To Ns.Length - 1
                    ' NN holds the chosen positions as digit characters, and testing whether i or
                    ' i2 already appears in NN is how a position is kept from being used twice.
                    NN = x

                    Dim Rt = False
                    For n11 = 0 To NN.Length - 1
                        If NN(n11) = i.ToString Then
                            Rt = True
                        End If
                    Next
                    If Rt = True Then

                    Else
                        For i2 = 0 To Ns.Length - 1
                            NN = x & i

                            Dim Rt2 = False
                            For n12 = 0 To NN.Length - 1
                                If NN(n12) = i2.ToString Then
                                    Rt2 = True
                                End If
                            Next
                            If Rt2 = True Then

                            Else
                                NN = NN & i2


                                ' Each character of NN is read back as a position in Ns, so NN
                                ' "021" on "1234" gives "132".
                                Dim TXX = Ns(NN(0).ToString) & Ns(NN(1).ToString) & Ns(NN(2).ToString)

                                Dim Chk = False
                                For m = 0 To DT.Count - 1
                                    If DT.Item(m) = TXX Then
                                        Chk = True
                                    End If
                                Next

                                If Chk = False Then
                                    DT.Add(TXX)
                                End If
                            End If
                        Next
                    End If
                Next
            Next
        End If

        ' The running total grows by count times P1: for "55" with P1 "10", 28 × 10 = 280 is
        ' added.
        L3up.Text = CDec(L3up.Text) + (DT.Count * CDec(P1))
        ' The per-person total changes only for the matching รหัสบุคคล, and the per-sheet total
        ' only when both the person and แผ่นที่ match.
        If cust = รหัสบุคคล Then
            L3up_c.Text = CDec(L3up_c.Text) + (DT.Count * CDec(P1))
            If page = แผ่นที่ Then
                L3up_p.Text = CDec(L3up_p.Text) + (DT.Count * CDec(P1))
            End If
        End If


    End Sub

    Private Sub DG_AfterSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.AfterSelChange
        ตรวจสอบสถานะปัจจุบัน(e.NewRange)
        Label1.Text = MODE
        NEW_KEY = True
        SUM()

    End Sub
    Private Sub DG_BeforeSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.BeforeSelChange
        If ISbuSy = False Then
            ' Turning the timer off and back on starts its interval again, so it fires only after
            ' selection changes stop for a full interval.
            TimerLoadCOm.Enabled = False
            TimerLoadCOm.Enabled = True
            ' CHKROW gets the range being left, before the grid moves to the new one.
            CHKROW(e.OldRange)
        End If
    End Sub
    ''' <summary>
    ''' Finds the section a cell belongs to by searching upward in column 1 for the nearest marker
    ''' row equal to UP, DOWN, TOD or GROUP.
    ''' </summary>
    Sub ตรวจสอบสถานะปัจจุบัน(ByVal CC As C1.Win.C1FlexGrid.CellRange)
        Try
            Dim grp_name = ""
            Dim i = CC.r1
            ' The search starts at the selected row itself, so selecting a marker row gives its
            ' own value.
            Do While grp_name = ""
                Dim ch As String = DG.Item(i, 1)
                If ch = UP Or ch = DOWN Or ch = TOD Or ch = GROUP Then
                    grp_name = ch
                End If
                i = i - 1
            Loop
            ' If no marker lies above, the row index runs below the grid, the exception is
            ' swallowed and MODE keeps its earlier value.
            MODE = grp_name
        Catch ex As Exception

        End Try

    End Sub

End Class
