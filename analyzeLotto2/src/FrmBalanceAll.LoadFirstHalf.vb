' For each four-digit number from 0000 to 4999, the code works out a net amount and writes it to
' two grids. The range is split over two methods, one for 0000–2499 and one for 2500–4999. Each
' number's pass adds up prices for the matching rows of a_numAll and a_numCUT, then combines those
' sums with ยอดขายTotal and SEND_DIS_PRICE. DG shows the results as a matrix of 100 columns, and
' DG2 shows them as one row per number. Each half keeps its own current-number field and win/lose
' counters, and its grid writes happen under a lock on DG.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.Collections
Imports System.Windows.Forms
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop

Partial Public Class FrmBalanceAll
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Method"



    ''' <summary>
    ''' Fills cells 0000–2499 of DG and rows 1–2500 of DG2, and updates WIN_NUM/LOSE_NUM with their
    ''' min and max fields.
    ''' </summary>
    Public Sub Load0to2499()
        For n2 As Integer = 0 To 2499
            ' Pads to four digits, so 7 becomes "0007". The field is set before the row checks for
            ' this number run.
            WIN_NUM_T1 = Format(n2, "0000")
            Dim ถ As Decimal = 0
            Dim ออกทะเบียน As Decimal = 0
            For i_num As Integer = 0 To a_numAll.Tables(0).Rows.Count - 1
                Dim _Amount As Decimal = a_numAll.Tables(0).Rows(i_num).Item("Amount")
                ' A row's Amount is scaled by the multiplier from its PayPercent text before it is
                ' priced.
                Dim pm As Decimal = GET_จำนวนชุดลาว(a_numAll.Tables(0).Rows(i_num).Item("PayPercent").ToString)
                _Amount = _Amount * pm

                ' An empty string means the row does not count for this number. Otherwise the
                ' result is a key looked up in WIN_ALL2.
                Dim num As String = check_num(a_numAll.Tables(0).Rows(i_num).Item("Num"), i_num)
                If (num <> "") Then
                    Dim AMOUNT_PRICE As Decimal = 0
                    For n As Integer = 0 To WIN_ALL2.Count - 1
                        If (WIN_ALL2(n) = num) Then
                            ' Only the first match counts. Its price is read from the first seven
                            ' characters of the parallel WIN_ALL entry, so that entry must have at
                            ' least seven characters and start with a number.
                            AMOUNT_PRICE = CDec(WIN_ALL(n).ToString.Substring(0, 7))
                            Exit For
                        End If
                    Next
                    ถ = ถ + (AMOUNT_PRICE * _Amount)
                End If
            Next

            'หักเก็บ
            For i_num As Integer = 0 To a_numCUT.Tables(0).Rows.Count - 1

                ' Rows of a_numCUT are priced the same way against KEEP_ALL2/KEEP_ALL, then
                ' weighted by PricePayKeep instead of Amount. Their total is added back to the net
                ' amount.
                Dim num As String = check_numK(a_numCUT.Tables(0).Rows(i_num).Item("Num"), i_num)
                If (num <> "") Then
                    Dim AMOUNT_PRICE As Decimal = 0
                    For n As Integer = 0 To KEEP_ALL2.Count - 1
                        If (KEEP_ALL2(n) = num) Then
                            AMOUNT_PRICE = CDec(KEEP_ALL(n).ToString.Substring(0, 7))
                            Exit For
                        End If
                    Next
                    ออกทะเบียน += (AMOUNT_PRICE * a_numCUT.Tables(0).Rows(i_num).Item("PricePayKeep"))
                End If

            Next

            ' For example, a total of 10,000 minus payouts of 12,000, minus 500, plus 300 gives
            ' −2,200.
            Dim กำไร As Object = (ยอดขายTotal - ถ) - SEND_DIS_PRICE + ออกทะเบียน
            Dim NR1, NR2 As Integer

            ' Splits the number into a grid position: 1234 gives row 12 and column 34.
            NR1 = Math.Floor(CInt(WIN_NUM_T1) / 100)
            NR2 = CInt(WIN_NUM_T1) - (NR1 * 100)

            ' Both halves write to DG and DG2 and update counters inside this lock, so concurrent
            ' calls do not interleave their grid updates.
            SyncLock DG
            If (กำไร < 0) Then
                DG.SetCellStyle(NR1, NR2, "RedColumn")
                DG(NR1, NR2) = WIN_NUM_T1 + " : " + Format(กำไร, "#,##0")

                ' DG2 rows are offset by one, so number 0000 goes in row 1.
                DG2.Item(CInt(WIN_NUM_T1) + 1, 1) = WIN_NUM_T1
                DG2.Item(CInt(WIN_NUM_T1) + 1, 2) = กำไร
                DG2.SetCellStyle(CInt(WIN_NUM_T1) + 1, 2, "RedColumn")


                LOSE_NUM += 1
                ' With negative values, LOSE_Max holds the most negative result and LOSE_Min holds
                ' the one closest to zero.
                LOSE_Max = Math.Min(LOSE_Max, กำไร)
                LOSE_Min = Math.Max(LOSE_Min, กำไร)

            Else
                ' This test holds only for positive values. A result of exactly 0 falls to the
                ' "SellColumn" style in DG, while DG2 still uses "SellColumn_On".
                If (กำไร > (กำไร / 2)) Then
                    DG.SetCellStyle(NR1, NR2, "SellColumn_On")
                    DG(NR1, NR2) = WIN_NUM_T1 + " : " + Format(กำไร, "#,##0")
                Else
                    DG.SetCellStyle(NR1, NR2, "SellColumn")
                    DG(NR1, NR2) = WIN_NUM_T1 + " : " + Format(กำไร, "#,##0")
                End If

                DG2.Item(CInt(WIN_NUM_T1) + 1, 1) = WIN_NUM_T1
                DG2.Item(CInt(WIN_NUM_T1) + 1, 2) = กำไร
                DG2.SetCellStyle(CInt(WIN_NUM_T1) + 1, 2, "SellColumn_On")

                WIN_NUM += 1
                WIN_Max = Math.Max(WIN_Max, กำไร)
                WIN_Min = Math.Min(WIN_Min, กำไร)

            End If
            End SyncLock
        Next
    End Sub

    ''' <summary>
    ''' Mirrors Load0to2499 for 2500–4999. It uses WIN_NUM_T2, check_num2, check_numK2 and the
    ''' counters ending in 2, so the two halves do not share those fields.
    ''' </summary>
    Public Sub Load2500to4999()
        For n2 As Integer = 2500 To 4999

            ' 2500 becomes "2500", which gives DG row 25 and column 0 below.
            WIN_NUM_T2 = Format(n2, "0000")
            Dim ถ As Decimal = 0
            Dim ออกทะเบียน As Decimal = 0
            For i_num As Integer = 0 To a_numAll.Tables(0).Rows.Count - 1
                Dim _Amount As Decimal = a_numAll.Tables(0).Rows(i_num).Item("Amount")
                Dim pm As Decimal = GET_จำนวนชุดลาว(a_numAll.Tables(0).Rows(i_num).Item("PayPercent").ToString)
                _Amount = _Amount * pm

                Dim num As String = check_num2(a_numAll.Tables(0).Rows(i_num).Item("Num"), i_num)
                If (num <> "") Then
                    Dim AMOUNT_PRICE As Decimal = 0
                    For n As Integer = 0 To WIN_ALL2.Count - 1
                        If (WIN_ALL2(n) = num) Then
                            AMOUNT_PRICE = CDec(WIN_ALL(n).ToString.Substring(0, 7))
                            Exit For
                        End If
                    Next
                    ถ = ถ + (AMOUNT_PRICE * _Amount)
                End If
            Next

            'หักเก็บ
            For i_num As Integer = 0 To a_numCUT.Tables(0).Rows.Count - 1

                Dim num As String = check_numK2(a_numCUT.Tables(0).Rows(i_num).Item("Num"), i_num)
                If (num <> "") Then
                    Dim AMOUNT_PRICE As Decimal = 0
                    For n As Integer = 0 To KEEP_ALL2.Count - 1
                        If (KEEP_ALL2(n) = num) Then
                            AMOUNT_PRICE = CDec(KEEP_ALL(n).ToString.Substring(0, 7))
                            Exit For
                        End If
                    Next
                    ออกทะเบียน += (AMOUNT_PRICE * a_numCUT.Tables(0).Rows(i_num).Item("PricePayKeep"))
                End If

            Next


            Dim กำไร As Object = (ยอดขายTotal - ถ) - SEND_DIS_PRICE + ออกทะเบียน
            Dim NR1, NR2 As Integer

            NR1 = Math.Floor(CInt(WIN_NUM_T2) / 100)
            NR2 = CInt(WIN_NUM_T2) - (NR1 * 100)

            SyncLock DG
            If (กำไร < 0) Then
                DG.SetCellStyle(NR1, NR2, "RedColumn")
                DG(NR1, NR2) = WIN_NUM_T2 + " : " + Format(กำไร, "#,##0")

                ' These counters apply to this half only. They follow the same min/max convention
                ' as LOSE_Max and LOSE_Min.
                LOSE_NUM2 += 1
                LOSE_Max2 = Math.Min(LOSE_Max2, กำไร)
                LOSE_Min2 = Math.Max(LOSE_Min2, กำไร)

                DG2.Item(CInt(WIN_NUM_T2) + 1, 1) = WIN_NUM_T2
                DG2.Item(CInt(WIN_NUM_T2) + 1, 2) = กำไร
                DG2.SetCellStyle(CInt(WIN_NUM_T2) + 1, 2, "RedColumn")

            Else
                If (กำไร > (กำไร / 2)) Then
                    DG.SetCellStyle(NR1, NR2, "SellColumn_On")
                    DG(NR1, NR2) = WIN_NUM_T2 + " : " + Format(กำไร, "#,##0")
                Else
                    DG.SetCellStyle(NR1, NR2, "SellColumn")
                    DG(NR1, NR2) = WIN_NUM_T2 + " : " + Format(กำไร, "#,##0")
                End If

                WIN_NUM2 += 1
                WIN_Max2 = Math.Max(WIN_Max2, กำไร)
                WIN_Min2 = Math.Min(WIN_Min2, กำไร)


                DG2.Item(CInt(WIN_NUM_T2) + 1, 1) = WIN_NUM_T2
                DG2.Item(CInt(WIN_NUM_T2) + 1, 2) = กำไร
                DG2.SetCellStyle(CInt(WIN_NUM_T2) + 1, 2, "SellColumn_On")

            End If
            End SyncLock
        Next
    End Sub


#End Region

End Class
