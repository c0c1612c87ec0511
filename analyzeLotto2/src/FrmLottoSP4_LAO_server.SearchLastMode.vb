' Finds where the next mode header belongs in the grid DG and writes it there. It scans for the
' last header row and the first blank row, then moves the mode one step along the cycle GROUP, UP,
' DOWN, TOD. The new mode is stored in TMP_MODE and written across cells 1–9 of one row. That row
' is merged and locked, and the cursor moves below it.
Imports C1.Win.C1FlexGrid
Imports MySql.Data.MySqlClient

Partial Public Class FrmLottoSP4_LAO_server
    Inherits DevComponents.DotNetBar.Office2007Form


    Public Sub searchLastMode()
        ' Starting from GROUP means a grid with no header row yields UP after the rotation.
        Dim TMP_OLD_MODE As Object = GROUP
        Dim agg As Integer = 1
        Dim blankFound As Boolean = False
        For r As Integer = 1 To DG.Rows.Count - 1
            ' A row whose first two cells match and whose third is filled counts as a header; the
            ' last one found before a blank row wins.
            If DG(r, 1) = DG(r, 2) And DG(r, 3) <> "" Then
                TMP_OLD_MODE = DG(r, 1)
                agg = r
            End If
            ' The first row with cells 1–6 empty is the insertion point, and the scan stops there,
            ' so later rows are never read.
            If DG(r, 1) = "" And DG(r, 2) = "" And DG(r, 3) = "" And DG(r, 4) = "" And DG(r, 5) = "" And DG(r, 6) = "" Then
                agg = r
                blankFound = True
                Exit For
            End If
        Next
        ' With no blank row left, a new row is appended to serve as the entry point.
        If Not blankFound Then
            DG.Rows.Add()
            agg = DG.Rows.Count - 1
        End If
        ' Any value outside the four modes passes through unchanged.
        If TMP_OLD_MODE = GROUP Then
            TMP_OLD_MODE = UP
        ElseIf TMP_OLD_MODE = UP Then
            TMP_OLD_MODE = DOWN
        ElseIf TMP_OLD_MODE = DOWN Then
            TMP_OLD_MODE = TOD
        ElseIf TMP_OLD_MODE = TOD Then
            TMP_OLD_MODE = GROUP
        End If
        TMP_MODE = TMP_OLD_MODE
        ' A header directly above the blank row has no entries under it, so it is overwritten with
        ' the new mode rather than stacked.
        If DG(agg - 1, 1) = UP Or DG(agg - 1, 1) = DOWN Or DG(agg - 1, 1) = TOD Or DG(agg - 1, 1) = GROUP Then
            DG(agg - 1, 1) = TMP_OLD_MODE
            DG(agg - 1, 2) = TMP_OLD_MODE
            DG(agg - 1, 3) = TMP_OLD_MODE
            DG(agg - 1, 4) = TMP_OLD_MODE
            DG(agg - 1, 5) = TMP_OLD_MODE
            DG(agg - 1, 6) = TMP_OLD_MODE
            DG(agg - 1, 7) = TMP_OLD_MODE
            DG(agg - 1, 8) = TMP_OLD_MODE
            DG(agg - 1, 9) = TMP_OLD_MODE
            DG.Rows(agg - 1).AllowMerging = True
            DG.Rows(agg - 1).AllowEditing = False
            DG.Select(agg, 1)
        ElseIf DG(agg, 1) = UP Or DG(agg, 1) = DOWN Or DG(agg, 1) = TOD Or DG(agg, 1) = GROUP Then
            DG(agg, 1) = TMP_OLD_MODE
            DG(agg, 2) = TMP_OLD_MODE
            DG(agg, 3) = TMP_OLD_MODE
            DG(agg, 4) = TMP_OLD_MODE
            DG(agg, 5) = TMP_OLD_MODE
            DG(agg, 6) = TMP_OLD_MODE
            DG(agg, 7) = TMP_OLD_MODE
            DG(agg, 8) = TMP_OLD_MODE
            DG(agg, 9) = TMP_OLD_MODE
            DG.Rows(agg).AllowMerging = True
            DG.Rows(agg).AllowEditing = False
            DG.Select(agg + 1, 1)
        ElseIf DG(agg - 1, 1) = "สรุป" Then
            DG(1, 1) = TMP_OLD_MODE
            DG(1, 2) = TMP_OLD_MODE
            DG(1, 3) = TMP_OLD_MODE
            DG(1, 4) = TMP_OLD_MODE
            DG(1, 5) = TMP_OLD_MODE
            DG(1, 6) = TMP_OLD_MODE
            DG(1, 7) = TMP_OLD_MODE
            DG(1, 8) = TMP_OLD_MODE
            DG(1, 9) = TMP_OLD_MODE
            DG.Rows(1).AllowMerging = True
            DG.Rows(1).AllowEditing = False
            DG.Select(2, 1)
        Else
            ' For example, with UP last at row 3 and row 7 blank after entries, row 7 becomes DOWN
            ' and row 8 is selected.
            DG(agg, 1) = TMP_OLD_MODE
            DG(agg, 2) = TMP_OLD_MODE
            DG(agg, 3) = TMP_OLD_MODE
            DG(agg, 4) = TMP_OLD_MODE
            DG(agg, 5) = TMP_OLD_MODE
            DG(agg, 6) = TMP_OLD_MODE
            DG(agg, 7) = TMP_OLD_MODE
            DG(agg, 8) = TMP_OLD_MODE
            DG(agg, 9) = TMP_OLD_MODE
            DG.Rows(agg).AllowMerging = True
            DG.Rows(agg).AllowEditing = False
            ' Any exception from the selection is discarded, so the header is still written when
            ' agg is the grid's last row.
            Try
                DG.Select(agg + 1, 1)
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
