' Handles grid selection changes on the lotto entry form and expands a typed number into its set
' of three-digit combinations. When the selection is about to leave a row, DG_BeforeSelChange
' passes the old range to CHKROW unless ISbuSy is set. After the move, DG_AfterSelChange may
' restart TimerGoTORows, then looks upward for the current section header to set MODE, sets
' NEW_KEY and calls SUM. SUM_group builds a de-duplicated list of three-character strings from N1
' and, for one customer code, adds the list size times P1 to the L3up_c total.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports System.EventArgs
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Windows Form Designer generated code "
	
#End Region 

    ''' <summary>
    ''' Collects distinct three-character strings from N1 in NUM; an empty N1 returns with nothing
    ''' changed, and an empty P1 or P2 counts as 0. Only the size of NUM is used, multiplied by P1
    ''' at the end.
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
        Dim NUM As New ArrayList
        Dim N As String
        If N1.Length = 2 Then 'หา 2 จำนวน
            N = N1
            ' Repeated pair such as 11: each digit 0-9 is put before, between and after the pair,
            ' skipping strings already in NUM. For 11 this gives 10 + 9 + 9 = 28, because 111
            ' turns up in all three passes.
            If N(0) = N(1) Then
                For i As Integer = 0 To 9
                    NUM.Add(i & N)
                Next
                For i As Integer = 0 To 9
                    Dim bNewNum As Boolean = False
                    For k As Integer = 0 To NUM.Count - 1
                        If NUM(k) = N(0) & i & N(1) Then
                            bNewNum = True
                        End If
                    Next
                    If Not bNewNum Then
                        NUM.Add(N(0) & i & N(1))
                    End If
                Next
                For i As Integer = 0 To 9
                    Dim bNewNum As Boolean = False
                    For k As Integer = 0 To NUM.Count - 1
                        If NUM(k) = N & i Then
                            bNewNum = True
                        End If
                    Next
                    If Not bNewNum Then
                        NUM.Add(N & i)
                    End If
                Next
            Else
                ' Distinct pair such as 12: the same three insertions are done for 12 and then for
                ' the reversed pair 21. Each new string is checked against everything already
                ' collected, so overlaps between the two orderings are counted once.
                For i As Integer = 0 To 9
                    NUM.Add(i & N)
                Next
                For i As Integer = 0 To 9
                    Dim bNewNum As Boolean = False
                    For k As Integer = 0 To NUM.Count - 1
                        If NUM(k) = N(0) & i & N(1) Then
                            bNewNum = True
                        End If
                    Next
                    If Not bNewNum Then
                        NUM.Add(N(0) & i & N(1))
                    End If
                Next
                For i As Integer = 0 To 9
                    Dim bNewNum As Boolean = False
                    For k As Integer = 0 To NUM.Count - 1
                        If NUM(k) = N & i Then
                            bNewNum = True
                        End If
                    Next
                    If Not bNewNum Then
                        NUM.Add(N & i)
                    End If
                Next
                ' The pair is swapped so the next three passes cover the reversed order.
                N = N(1) & N(0)
                For i As Integer = 0 To 9
                    Dim bNewNum As Boolean = False
                    For k As Integer = 0 To NUM.Count - 1
                        If NUM(k) = i & N Then
                            bNewNum = True
                        End If
                    Next
                    If Not bNewNum Then
                        NUM.Add(i & N)
                    End If
                Next
                For i As Integer = 0 To 9
                    Dim bNewNum As Boolean = False
                    For k As Integer = 0 To NUM.Count - 1
                        If NUM(k) = N(0) & i & N(1) Then
                            bNewNum = True
                        End If
                    Next
                    If Not bNewNum Then
                        NUM.Add(N(0) & i & N(1))
                    End If
                Next
                For i As Integer = 0 To 9
                    Dim bNewNum As Boolean = False
                    For k As Integer = 0 To NUM.Count - 1
                        If NUM(k) = N & i Then
                            bNewNum = True
                        End If
                    Next
                    If Not bNewNum Then
                        NUM.Add(N & i)
                    End If
                Next
            End If
        ElseIf N1.Length = 3 Then
            N = N1
            ' Three characters: all six orderings are built and each distinct string is kept once,
            ' so 123 gives 6 entries and 112 gives 3.
            For i As Integer = 1 To 6
                Dim s As String = ""
                If i = 1 Then
                    s = N
                ElseIf i = 2 Then
                    s = N(0) & N(2) & N(1)
                ElseIf i = 3 Then
                    s = N(1) & N(0) & N(2)
                ElseIf i = 4 Then
                    s = N(1) & N(2) & N(0)
                ElseIf i = 5 Then
                    s = N(2) & N(0) & N(1)
                ElseIf i = 6 Then
                    s = N(2) & N(1) & N(0)
                End If
                Dim bNew As Boolean = False
                For k As Integer = 0 To NUM.Count - 1
                    If NUM(k) = s Then bNew = True
                Next
                If Not bNew Then NUM.Add(s)
            Next
        ElseIf N1.Length >= 4 Then
            ' Four or more characters: n2, n3 and w are positions in NN, and the duplicate checks
            ' compare them as digit text so that no position is used twice in one string. For 1234
            ' this gives 4 x 3 x 2 = 24 distinct strings; repeated characters in NN lower the
            ' count after de-duplication.
            Dim NN As String = N1
            For n2 As Integer = 0 To NN.Length - 1
                N = ""
                For n3 As Integer = 0 To NN.Length - 1
                    N = n2
                    'ตัดซ้ำ
                    Dim bnew As Boolean = False
                    For E As Integer = 0 To N.Length - 1
                        If N(E) = n3.ToString Then bnew = True
                    Next
                    If bnew Then Continue For
                    '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    For w As Integer = 0 To NN.Length - 1
                        N = n2 & n3
                        'ตัดซ้ำ
                        Dim bnew2 As Boolean = False
                        For R As Integer = 0 To N.Length - 1
                            If N(R) = w.ToString Then bnew2 = True
                        Next
                        If bnew2 Then Continue For
                        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        N = N & w
                        ' Each character of the position string is converted back to an index into
                        ' NN; positions 0, 2, 1 with NN = 1234 give 132.
                        N = NN(N(0).ToString) & NN(N(1).ToString) & NN(N(2).ToString)

                        Dim bNewNum As Boolean = False
                        For k As Integer = 0 To NUM.Count - 1
                            If NUM(k) = N Then bNewNum = True
                        Next
                        If Not bNewNum Then NUM.Add(N)
                    Next
                Next
            Next
        End If
        ' The running total is updated only when cust matches รหัสบุคคล: with N1 = 123 and P1 =
        ' 10, six strings add 60 to L3up_c.
        If cust = รหัสบุคคล Then
            L3up_c.Text = CDec(L3up_c.Text) + NUM.Count * CDec(P1) 'เอาเบอร์ Free มารวม
        End If
    End Sub
    Private Sub DG_AfterSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.AfterSelChange
        ' Any exception from these cell lookups is swallowed, so the mode update below still runs.
        Try
            ' Setting Enabled to False and then True restarts the TimerGoTORows interval. This
            ' happens when the row above has an empty column 1 while the simple-entry panel is
            ' hidden, or when the new row's column 1 is empty and the selection is not in column
            ' 1.
            If DG(e.NewRange.r1 - 1, 1) = "" And Panel_กรอกอย่างง่าย.Visible = False Then
                TimerGoTORows.Enabled = False
                TimerGoTORows.Enabled = True
            ElseIf DG(e.NewRange.r1, 1) = "" And e.NewRange.c1 <> 1 Then
                TimerGoTORows.Enabled = False
                TimerGoTORows.Enabled = True
            End If
        Catch : End Try
        ' MODE is refreshed from the section header above the new row before it is shown in Label1
        ' and SUM recalculates.
        Call ตรวจสอบสถานะปัจจุบัน(e.NewRange)
        Label1.Text = MODE
        NEW_KEY = True
        SUM()
    End Sub
    Private Sub DG_BeforeSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.BeforeSelChange
        ' While ISbuSy is set, the row being left is not passed to CHKROW.
        If ISbuSy = True Then Exit Sub
        Call CHKROW(e.OldRange)
    End Sub
    ''' <summary>
    ''' Walks up column 1 from the selected row until it meets UP, DOWN, TOD or GROUP, then stores
    ''' that value in MODE. If a cell lookup throws first, the assignment is skipped and MODE keeps
    ''' its previous value.
    ''' </summary>
    Sub ตรวจสอบสถานะปัจจุบัน(ByVal CC As C1.Win.C1FlexGrid.CellRange)
        Try
            Dim S As String = ""
            Dim i As Integer = CC.r1
            Do While S = ""
                Dim ss As String = DG(i, 1)
                If ss = UP Or ss = DOWN Or ss = TOD Or ss = GROUP Then
                    S = ss

                End If
                i -= 1
            Loop
            MODE = S
        Catch : End Try
    End Sub
End Class
