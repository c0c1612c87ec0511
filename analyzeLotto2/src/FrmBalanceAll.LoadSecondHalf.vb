' Computes a net balance for every four-digit number from 5000 to 9999, as if that number were the
' result, and writes it into two grids. Each balance is the sales total, minus payouts on the
' a_numAll bets, minus SEND_DIS_PRICE, plus returns on the a_numCUT bets. DG holds the balances as
' a 100-column matrix addressed by the number's hundreds and its last two digits, and DG2 lists
' them one number per row. The range is split across two methods, and each method keeps its own
' current-number field and counters. Grid writes happen under a lock on DG, so the two halves
' never interleave their updates to the shared grids.
Imports C1.Win.C1FlexGrid
Partial Public Class FrmBalanceAll
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The grid styles that FrmBalance_Load adds: a loss, a large win and a small win.
    Private Const STYLE4 As String = "RED2"
    Private Const STYLE3 As String = "Green2"
    Private Const STYLE5 As String = C06_CS_NAME



    ''' <summary>
    ''' Handles the 5000–7499 half and puts its results in the "3" fields (WIN_NUM_T3, WIN_NUM3,
    ''' LOSE_NUM3 and their max/min), so they stay apart from the other half's "4" fields.
    ''' </summary>
    Public Sub Load5000to7499()
        For I = 5000 To 7499
            WIN_NUM_T3 = Format(I, "0000")
            Dim ยอดเสีย As Decimal = 0
            Dim รอบคูณ As Decimal = 0
            Dim จำนวนชุด As Decimal = 0
            ' Payout side: each a_numAll row's price is multiplied by the set count taken from its
            ' Lotto column. When check_num3 returns a key for the current number, the payout rate
            ' is the first seven characters of the WIN_ALL entry whose WIN_ALL2 key matches. A key
            ' with no match leaves the rate at 0, and an entry shorter than seven characters makes
            ' Substring throw.
            For J1 = 0 To a_numAll.Tables(0).Rows.Count - 1
                รอบคูณ = a_numAll.Tables(0).Rows(J1)("ราคา")
                จำนวนชุด = GET_จำนวนชุดลาว(a_numAll.Tables(0).Rows(J1)("Lotto").ToString)
                รอบคูณ = รอบคูณ * จำนวนชุด
                Dim ตัวที As String = check_num3(a_numAll.Tables(0).Rows(J1)("num"), J1)
                If ตัวที <> "" Then
                    Dim ถูกอัตรา As Decimal = 0
                    For J2 = 0 To WIN_ALL2.Count - 1
                        If WIN_ALL2(J2) = ตัวที Then
                            ถูกอัตรา = WIN_ALL(J2).ToString.Substring(0, 7)
                            Exit For
                        End If
                    Next
                    ยอดเสีย += ถูกอัตรา * รอบคูณ
                End If
            Next
            Dim ยอดเก็บ As Decimal = 0
            ' Return side works the same way over a_numCUT, using check_numK3 and
            ' KEEP_ALL2/KEEP_ALL, but multiplies by the row's price alone, without a set count.
            For J1 = 0 To a_numCUT.Tables(0).Rows.Count - 1
                Dim ตัวที As String = check_numK3(a_numCUT.Tables(0).Rows(J1)("Lotto"), J1)
                If ตัวที <> "" Then
                    Dim ถูกอัตรา As Decimal = 0
                    For J2 = 0 To KEEP_ALL2.Count - 1
                        If KEEP_ALL2(J2) = ตัวที Then
                            ถูกอัตรา = KEEP_ALL(J2).ToString.Substring(0, 7)
                            Exit For
                        End If
                    Next
                    ยอดเก็บ += ถูกอัตรา * a_numCUT.Tables(0).Rows(J1)("ราคา")
                End If
            Next
            Dim ยอดส่วนลด
            ยอดส่วนลด = ยอดขายTotal - ยอดเสีย - SEND_DIS_PRICE + ยอดเก็บ
            ' Example: 5123 gives R = 51 and C = 23, so each run of a hundred numbers fills one
            ' grid row.
            Dim R As Integer = Math.Floor(CInt(WIN_NUM_T3) / 100)
            Dim C As Integer = CInt(WIN_NUM_T3) - (R * 100)
            SyncLock DG
            If ยอดส่วนลด < 0 Then

                DG.SetCellStyle(R, C, STYLE4)
                DG(R, C) = WIN_NUM_T3 & "/" & Format(ยอดส่วนลด, "##,##0")
                LOSE_NUM3 += 1
                ' Loss balances are negative, so Math.Min keeps the deepest loss in LOSE_Max3 and
                ' Math.Max keeps the shallowest loss in LOSE_Min3.
                LOSE_Max3 = Math.Min(LOSE_Max3, ยอดส่วนลด)
                LOSE_Min3 = Math.Max(LOSE_Min3, ยอดส่วนลด)

                ' The DG2 row is the number plus one, so 5123 is written to row 5124: column 1
                ' gets the number and column 2 the balance.
                DG2.Item(CInt(WIN_NUM_T3) + 1, 1) = WIN_NUM_T3
                DG2.Item(CInt(WIN_NUM_T3) + 1, 2) = ยอดส่วนลด
                DG2.SetCellStyle(CInt(WIN_NUM_T3) + 1, 2, STYLE4)
            Else

                ' A value is greater than its own half only when it is positive. So a positive
                ' balance gets STYLE3 in DG, and a balance of exactly zero gets STYLE5. DG2 uses
                ' STYLE3 in both cases.
                If ยอดส่วนลด > ยอดส่วนลด / 2 Then
                    DG.SetCellStyle(R, C, STYLE3)
                    DG(R, C) = WIN_NUM_T3 & "/" & Format(ยอดส่วนลด, "##,##0")
                Else
                    DG.SetCellStyle(R, C, STYLE5)
                    DG(R, C) = WIN_NUM_T3 & "/" & Format(ยอดส่วนลด, "##,##0")
                End If

                WIN_NUM3 += 1
                ' WIN_Max3 tracks the largest non-negative balance and WIN_Min3 the smallest, zero
                ' included.
                WIN_Max3 = Math.Max(WIN_Max3, ยอดส่วนลด)
                WIN_Min3 = Math.Min(WIN_Min3, ยอดส่วนลด)
                DG2.Item(CInt(WIN_NUM_T3) + 1, 1) = WIN_NUM_T3
                DG2.Item(CInt(WIN_NUM_T3) + 1, 2) = ยอดส่วนลด
                DG2.SetCellStyle(CInt(WIN_NUM_T3) + 1, 2, STYLE3)
            End If
            End SyncLock
        Next
    End Sub
    ''' <summary>
    ''' Mirrors Load5000to7499 for 7500–9999, using check_num4/check_numK4, WIN_NUM_T4 and the "4"
    ''' counters. So 7500 lands at DG row 75, column 0, and at DG2 row 7501.
    ''' </summary>
    Public Sub Load7500to9999()
        For I = 7500 To 9999
            WIN_NUM_T4 = Format(I, "0000")
            Dim ยอดเสีย As Decimal = 0
            Dim รอบคูณ As Decimal = 0
            Dim จำนวนชุด As Decimal = 0
            For J1 = 0 To a_numAll.Tables(0).Rows.Count - 1
                รอบคูณ = a_numAll.Tables(0).Rows(J1)("ราคา")
                จำนวนชุด = GET_จำนวนชุดลาว(a_numAll.Tables(0).Rows(J1)("Lotto").ToString)
                รอบคูณ = รอบคูณ * จำนวนชุด

                Dim ตัวที As String = check_num4(a_numAll.Tables(0).Rows(J1)("num"), J1)
                If ตัวที <> "" Then
                    Dim ถูกอัตรา As Decimal = 0
                    For J2 = 0 To WIN_ALL2.Count - 1
                        If WIN_ALL2(J2) = ตัวที Then
                            ถูกอัตรา = WIN_ALL(J2).ToString.Substring(0, 7)
                            Exit For
                        End If
                    Next
                    ยอดเสีย += ถูกอัตรา * รอบคูณ
                End If
            Next
            Dim ยอดเก็บ As Decimal = 0
            For J1 = 0 To a_numCUT.Tables(0).Rows.Count - 1
                Dim ตัวที As String = check_numK4(a_numCUT.Tables(0).Rows(J1)("Lotto"), J1)
                If ตัวที <> "" Then
                    Dim ถูกอัตรา As Decimal = 0
                    For J2 = 0 To KEEP_ALL2.Count - 1
                        If KEEP_ALL2(J2) = ตัวที Then
                            ถูกอัตรา = KEEP_ALL(J2).ToString.Substring(0, 7)
                            Exit For
                        End If
                    Next
                    ยอดเก็บ += ถูกอัตรา * a_numCUT.Tables(0).Rows(J1)("ราคา")
                End If
            Next
            Dim ยอดส่วนลด
            ยอดส่วนลด = ยอดขายTotal - ยอดเสีย - SEND_DIS_PRICE + ยอดเก็บ
            Dim R As Integer = Math.Floor(CInt(WIN_NUM_T4) / 100)
            Dim C As Integer = CInt(WIN_NUM_T4) - (R * 100)
            SyncLock DG
            If ยอดส่วนลด < 0 Then

                DG.SetCellStyle(R, C, STYLE4)
                DG(R, C) = WIN_NUM_T4 & "/" & Format(ยอดส่วนลด, "##,##0")
                LOSE_NUM4 += 1
                LOSE_Max4 = Math.Min(LOSE_Max4, ยอดส่วนลด)
                LOSE_Min4 = Math.Max(LOSE_Min4, ยอดส่วนลด)

                DG2.Item(CInt(WIN_NUM_T4) + 1, 1) = WIN_NUM_T4
                DG2.Item(CInt(WIN_NUM_T4) + 1, 2) = ยอดส่วนลด
                DG2.SetCellStyle(CInt(WIN_NUM_T4) + 1, 2, STYLE4)
            Else

                If ยอดส่วนลด > ยอดส่วนลด / 2 Then
                    DG.SetCellStyle(R, C, STYLE3)
                    DG(R, C) = WIN_NUM_T4 & "/" & Format(ยอดส่วนลด, "##,##0")
                Else
                    DG.SetCellStyle(R, C, STYLE5)
                    DG(R, C) = WIN_NUM_T4 & "/" & Format(ยอดส่วนลด, "##,##0")
                End If

                WIN_NUM4 += 1
                WIN_Max4 = Math.Max(WIN_Max4, ยอดส่วนลด)
                WIN_Min4 = Math.Min(WIN_Min4, ยอดส่วนลด)
                DG2.Item(CInt(WIN_NUM_T4) + 1, 1) = WIN_NUM_T4
                DG2.Item(CInt(WIN_NUM_T4) + 1, 2) = ยอดส่วนลด
                DG2.SetCellStyle(CInt(WIN_NUM_T4) + 1, 2, STYLE3)
            End If
            End SyncLock
        Next
    End Sub

    Private Sub FrmBalanceAll_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Stops Timer2 so its ticks no longer run once the form begins closing.
        Me.Timer2.Enabled = False
    End Sub
End Class
