' Prices and navigates a betting-entry grid, where each header row's first column marks its kind
' (UP, DOWN, TOD or GROUP) and the rows under it belong to that kind. SUM_group expands a group
' entry into the distinct three-digit numbers it covers and adds count times price to a running
' total, a per-customer total and a per-sheet total. Leaving a cell triggers CHKROW on the old row
' unless ISbuSy is set. Entering a cell may restart TimerGoTORows, then resolves MODE from the
' nearest header above and calls SUM().
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Threading

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form
#Region "ประกาศตัวแปร"
#End Region
#Region "0.0 ฟังก์ชั่นหลัก"
    ''' <summary>
    ''' Only Arr.Count and P1 reach the totals. A one-character N1 leaves Arr empty, so nothing is
    ''' added. An empty P1 becomes 0.
    ''' </summary>
    Sub SUM_group(ByVal N1 As String, ByVal P1 As String, ByVal P2 As String, ByVal op As String, ByVal cust As String, ByVal page As String)
        If N1 = "" Then Exit Sub
        If P1 = "" Then P1 = 0
        If P2 = "" Then P2 = 0
        Dim Arr As New ArrayList
        If N1.Length = 2 Then
            Dim n As String = N1
            ' Doubled pair: "55" gives x55 (10), then 5x5 and 55x, each skipping 555, for 28
            ' numbers.
            If n(0) = n(1) Then

                'XX  - XX
                For I = 0 To 9
                    ' The linear scans before each later Add keep every string in Arr once, so
                    ' Arr.Count is the number of distinct combinations.
                    Arr.Add(I & n)
                Next

                'X-X
                For I = 0 To 9
                    Dim be As Boolean = False
                    For J = 0 To Arr.Count - 1
                        If Arr(J) = n(0) & I & n(1) Then
                            be = True
                        End If
                    Next
                    If Not be Then Arr.Add(n(0) & I & n(1))
                Next

                For I = 0 To 9

                    Dim be As Boolean = False
                    For J = 0 To Arr.Count - 1
                        If Arr(J) = n & I Then
                            be = True
                        End If
                    Next
                    If Not be Then Arr.Add(n & I)

                Next
            Else

                For I = 0 To 9
                    Arr.Add(I & n)
                Next

                'X-X
                For I = 0 To 9
                    Dim be As Boolean = False
                    For J = 0 To Arr.Count - 1
                        If Arr(J) = n(0) & I & n(1) Then
                            be = True
                        End If
                    Next
                    If Not be Then Arr.Add(n(0) & I & n(1))
                Next


                For I = 0 To 9
                    Dim be As Boolean = False
                    For J = 0 To Arr.Count - 1
                        If Arr(J) = n & I Then
                            be = True
                        End If
                    Next
                    If Not be Then Arr.Add(n & I)
                Next

                ' Runs the same three patterns on the reversed pair, so "12" also covers x21, 2x1
                ' and 21x, with repeats such as 121 and 212 skipped.
                n = n(1) & n(0)
                For I = 0 To 9
                    Dim be As Boolean = False
                    For J = 0 To Arr.Count - 1
                        If Arr(J) = I & n Then
                            be = True
                        End If
                    Next
                    If Not be Then Arr.Add(I & n)
                Next


                For I = 0 To 9
                    Dim be As Boolean = False
                    For J = 0 To Arr.Count - 1
                        If Arr(J) = n(0) & I & n(1) Then
                            be = True
                        End If
                    Next
                    If Not be Then Arr.Add(n(0) & I & n(1))
                Next

                For I = 0 To 9
                    Dim be As Boolean = False
                    For J = 0 To Arr.Count - 1
                        If Arr(J) = n & I Then
                            be = True
                        End If
                    Next
                    If Not be Then Arr.Add(n & I)
                Next
            End If
        ElseIf N1.Length = 3 Then
            Dim n As String = N1
            ' Adds the six orderings of the three digits, deduplicated: "123" gives 6, "112" gives
            ' 3, "111" gives 1.
            For I = 1 To 6
                Dim tar As String = ""
                If I = 1 Then tar = n
                If I = 2 Then tar = n(0) & n(2) & n(1)
                If I = 3 Then tar = n(1) & n(0) & n(2)
                If I = 4 Then tar = n(1) & n(2) & n(0)
                If I = 5 Then tar = n(2) & n(0) & n(1)
                If I = 6 Then tar = n(2) & n(1) & n(0)
                Dim be As Boolean = False
                For J = 0 To Arr.Count - 1
                    If Arr(J) = tar Then
                        be = True
                    End If
                Next
                If Not be Then Arr.Add(tar)
            Next
        ElseIf N1.Length >= 4 Then
            Dim n As String = N1
            ' I, J and X pick distinct positions of N1, and the digit string tar built from them
            ' indexes n. "1234" yields 24 numbers and "1123" yields 12 once repeats are dropped.
            For I = 0 To n.Length - 1
                Dim tar As String = ""
                For J = 0 To n.Length - 1
                    tar = I
                    Dim be As Boolean = False
                    For K = 0 To tar.Length - 1
                        If tar(K) = J.ToString Then be = True
                    Next
                    If be Then Continue For

                    For X = 0 To n.Length - 1
                        tar = I & J
                        Dim be1 As Boolean = False
                        For K = 0 To tar.Length - 1
                            If tar(K) = X.ToString Then be1 = True
                        Next
                        If be1 Then Continue For

                        tar &= X
                        tar = n(tar(0).ToString) & n(tar(1).ToString) & n(tar(2).ToString)
                        Dim beu As Boolean = False
                        For K = 0 To Arr.Count - 1
                            If Arr(K) = tar Then
                                beu = True
                            End If
                        Next
                        If Not beu Then Arr.Add(tar)
                    Next
                Next
            Next
        End If

        ' All three labels must hold numeric text for CDec. The per-sheet total is only updated
        ' when the customer also matches, because the check is nested.
        Me.L3up.Text = CDec(Me.L3up.Text) + Arr.Count * CDec(P1)
        If cust = รหัสบุคคล Then
            Me.L3up_c.Text = CDec(Me.L3up_c.Text) + Arr.Count * CDec(P1)
            If page = แผ่นที่ Then
                Me.L3up_p.Text = CDec(Me.L3up_p.Text) + Arr.Count * CDec(P1)
            End If
        End If
    End Sub
#End Region

#Region "มือเคาะแผ่น"

    ''' <summary>
    ''' The lookup of row r1 - 1 may fail. Any error in these checks is ignored, so the mode update
    ''' below still runs.
    ''' </summary>
    Private Sub DG_AfterSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.AfterSelChange
        Try
            If DG(e.NewRange.r1 - 1, 1) = "" And Not Panel_กรอกอย่างง่าย.Visible Then
                ' Turning the timer off and on restarts its interval instead of letting an earlier
                ' countdown fire.
                TimerGoTORows.Enabled = False
                TimerGoTORows.Enabled = True
            Else
                If DG(e.NewRange.r1, 1) = "" And e.NewRange.c1 <> 1 Then
                    TimerGoTORows.Enabled = False
                    TimerGoTORows.Enabled = True
                End If
            End If
        Catch ex As Exception

        End Try

        'เช็กว่าช่องนี้คือกลุ่มไหน
        ตรวจสอบสถานะปัจจุบัน(e.NewRange)
        Label1.Text = MODE
        ' NEW_KEY is raised and SUM() recomputes after MODE is known for the new cell.
        NEW_KEY = True
        SUM()
    End Sub

    Private Sub DG_BeforeSelChange(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles DG.BeforeSelChange

        ' Skipped while ISbuSy is set, so row checks run only for selection changes made outside
        ' that busy state.
        If ISbuSy = False Then
            CHKROW(e.OldRange) 'ถ้ารับแทงแล้วย้อนไปตรวจสอบ
        End If
    End Sub

    ''' <summary>
    ''' Scans upward from the selected row until column 1 holds a section marker. MODE then takes
    ''' that marker.
    ''' </summary>
    Sub ตรวจสอบสถานะปัจจุบัน(ByVal CC As C1.Win.C1FlexGrid.CellRange)
        debugSMS("ตรวจสอบสถานะของบรรดาทั้งหลาย " & CC.r1)
        Try
            Dim SET_TEMP As String = ""
            Dim I As Integer = CC.r1
            ' Whilecount is reset so chkWhileLoop counts only this scan. If the guard stops it
            ' first, SET_TEMP stays empty.
            Whilecount = 0
            Do While SET_TEMP = ""
                Dim cs As String = DG(I, 1)
                If cs = UP Or cs = DOWN Or cs = TOD Or cs = GROUP Then
                    SET_TEMP = cs
                End If
                I -= 1
                If Not chkWhileLoop(WhilecountTotal * 50, " - ตรวจสอบสถานะของบรรดาทั้งหลาย") Then Exit Do
            Loop
            MODE = SET_TEMP
        Catch ex As Exception

        End Try
        ' If the scan throws before reaching the assignment, MODE keeps its earlier value. An
        ' empty MODE, from either a stopped scan or an earlier empty value, falls back to UP.
        If MODE = "" Then MODE = UP
    End Sub


#End Region
End Class
