' Manages section headers in the DG grid, where a header row repeats one of the modes UP, DOWN,
' TOD or GROUP across columns 1–9. searchLastMode scans for the last header and the first blank
' row. It then advances to the next mode, stores it in TMP_MODE and writes it as a merged,
' read-only header. GOTO_LAST_ROW runs the same scan but sets MODE to the current header's mode
' and scrolls the grid to the end of the filled rows.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub searchLastMode()
        Dim I, SLT As Integer
        ' The starting mode makes the rotation below give UP when no header row is found.
        Dim SLH As Object = GROUP
        If SHOW_GROUP_NUMBER_LAOS = True Then SLH = TOD
        SLT = 1
        For I = 1 To DG.Rows.Count - 1
            ' A row whose first two cells hold the same UP, DOWN, TOD or GROUP and whose third is
            ' filled counts as a section header. SLH keeps the last header's mode and SLT keeps its row.
            If DG.Item(I, 1) = DG.Item(I, 2) And DG.Item(I, 3) <> "" And (DG.Item(I, 1) = UP Or DG.Item(I, 1) = DOWN Or DG.Item(I, 1) = TOD Or DG.Item(I, 1) = GROUP) Then SLH = DG.Item(I, 1) : SLT = I
            ' The first row with columns 1–6 blank ends the scan, so SLT becomes the row where a
            ' new header can go.
            If DG.Item(I, 1) = "" And DG.Item(I, 2) = "" And DG.Item(I, 3) = "" And DG.Item(I, 4) = "" And DG.Item(I, 5) = "" And DG.Item(I, 6) = "" Then SLT = I : Exit For
        Next
        ' Rotation example: a last header of DOWN becomes TOD. With group numbers shown, TOD goes
        ' back to UP and GROUP is skipped; otherwise TOD goes to GROUP, then to UP.
        If SHOW_GROUP_NUMBER_LAOS = True Then
            If SLH = TOD Then
                SLH = UP
            ElseIf SLH = UP Then
                SLH = DOWN
            ElseIf SLH = DOWN Then
                SLH = TOD
            ElseIf SLH = TOD Then
                SLH = UP
            End If
        Else
            If SLH = GROUP Then
                SLH = UP
            ElseIf SLH = UP Then
                SLH = DOWN
            ElseIf SLH = DOWN Then
                SLH = TOD
            ElseIf SLH = TOD Then
                SLH = GROUP
            End If
        End If
        TMP_MODE = SLH
        ' If the row above the blank row is already a header, that section has no data yet, so its
        ' mode is replaced instead of adding a second header.
        If DG.Item(SLT - 1, 1) = UP Or DG.Item(SLT - 1, 1) = DOWN Or DG.Item(SLT - 1, 1) = TOD Or DG.Item(SLT - 1, 1) = GROUP Then
            DG.Item(SLT - 1, 1) = SLH
            DG.Item(SLT - 1, 2) = SLH
            DG.Item(SLT - 1, 3) = SLH
            DG.Item(SLT - 1, 4) = SLH
            DG.Item(SLT - 1, 5) = SLH
            DG.Item(SLT - 1, 6) = SLH
            DG.Item(SLT - 1, 7) = SLH
            DG.Item(SLT - 1, 8) = SLH
            DG.Item(SLT - 1, 9) = SLH
            DG.Rows(SLT - 1).AllowMerging = True
            DG.Rows(SLT - 1).AllowEditing = False
            DG.Select(SLT, 1)
        ElseIf DG.Item(SLT, 1) = UP Or DG.Item(SLT, 1) = DOWN Or DG.Item(SLT, 1) = TOD Or DG.Item(SLT, 1) = GROUP Then
            DG.Item(SLT, 1) = SLH
            DG.Item(SLT, 2) = SLH
            DG.Item(SLT, 3) = SLH
            DG.Item(SLT, 4) = SLH
            DG.Item(SLT, 5) = SLH
            DG.Item(SLT, 6) = SLH
            DG.Item(SLT, 7) = SLH
            DG.Item(SLT, 8) = SLH
            DG.Item(SLT, 9) = SLH
            DG.Rows(SLT).AllowMerging = True
            DG.Rows(SLT).AllowEditing = False
            DG.Select(SLT + 1, 1)
        ElseIf DG.Item(SLT - 1, 1) = "" Then
            DG.Item(1, 1) = SLH
            DG.Item(1, 2) = SLH
            DG.Item(1, 3) = SLH
            DG.Item(1, 4) = SLH
            DG.Item(1, 5) = SLH
            DG.Item(1, 6) = SLH
            DG.Item(1, 7) = SLH
            DG.Item(1, 8) = SLH
            DG.Item(1, 9) = SLH
            DG.Rows(1).AllowMerging = True
            DG.Rows(1).AllowEditing = False
            DG.Select(2, 1)
        Else
            DG.Item(SLT, 1) = SLH
            DG.Item(SLT, 2) = SLH
            DG.Item(SLT, 3) = SLH
            DG.Item(SLT, 4) = SLH
            DG.Item(SLT, 5) = SLH
            DG.Item(SLT, 6) = SLH
            DG.Item(SLT, 7) = SLH
            DG.Item(SLT, 8) = SLH
            DG.Item(SLT, 9) = SLH
            DG.Rows(SLT).AllowMerging = True
            DG.Rows(SLT).AllowEditing = False
            Try
                DG.Select(SLT + 1, 1)
            Catch EX As Exception
            End Try
        End If
    End Sub

    Sub GOTO_LAST_ROW(ByVal tim As Boolean)
        If STOP_GO = True Then Exit Sub
        Dim I, SLT As Integer
        SLT = 1
        For I = 1 To DG.Rows.Count - 1
            If DG.Item(I, 1) = DG.Item(I, 2) And DG.Item(I, 3) <> "" And (DG.Item(I, 1) = UP Or DG.Item(I, 1) = DOWN Or DG.Item(I, 1) = TOD Or DG.Item(I, 1) = GROUP) Then MODE = DG.Item(I, 1) : SLT = I
            ' Unlike searchLastMode, SLT here is the last filled row, one above the blank row.
            If DG.Item(I, 1) = "" And DG.Item(I, 2) = "" And DG.Item(I, 3) = "" And DG.Item(I, 4) = "" And DG.Item(I, 5) = "" And DG.Item(I, 6) = "" Then SLT = I - 1 : Exit For
        Next
        DG.Focus()
        ' Select and TopRow can throw past the last row; TopRow is retried in its own Try so it
        ' still runs if Select fails.
        Try
            DG.Select(SLT + 1, 1)
            DG.TopRow = SLT + 1
        Catch EX As Exception
        End Try
        Try
            DG.TopRow = SLT + 1
        Catch EX As Exception
        End Try
        If tim = True Then
        End If
    End Sub

End Class
