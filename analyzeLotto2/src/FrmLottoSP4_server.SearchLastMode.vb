' Finds the last mode heading row and the first blank row in the grid DG, then moves the mode one
' step along the cycle GROUP, UP, DOWN, TOD and back to GROUP. The new mode goes into TMP_MODE and
' is written across columns 1 to 9 of one row, which is made merged and read-only. The cell below
' that heading is then selected.
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub searchLastMode()
        ' Starting at GROUP means a grid with no heading row gets UP first.
        Dim MODE
        Dim MODEROW As Integer
        MODE = GROUP
        MODEROW = 1

        Dim i As Integer

        ' Row 0 is never scanned. The loop bound is evaluated once, so a row added inside the loop
        ' is not visited.
        For i = 1 To DG.Rows.Count - 1
            ' A heading row holds the same mode label in every column, so equal first two cells
            ' holding a mode with a non-empty third cell mark one.
            If DG(i, 1) = DG(i, 2) And DG(i, 3) <> "" And (DG(i, 1) = UP Or DG(i, 1) = DOWN Or DG(i, 1) = TOD Or DG(i, 1) = GROUP) Then
                MODE = DG(i, 1)
                MODEROW = i

            End If

            ' The first fully blank row ends the scan and becomes the target row. With no blank
            ' row, a new row is added at the end and used.
            If DG(i, 1) = "" And DG(i, 2) = "" And DG(i, 3) = "" And DG(i, 4) = "" And DG(i, 5) = "" And DG(i, 6) = "" Then
                MODEROW = i
                Exit For
            End If
            ' This runs after the blank-row test, so a row is only added when the last row is
            ' reached without finding a blank one.
            If i = DG.Rows.Count - 1 Then DG.Rows.Add() : MODEROW = DG.Rows.Count - 1
        Next
        ' For example, if the last heading was DOWN, the mode becomes TOD, and TOD wraps back to
        ' GROUP.
        If MODE = GROUP Then
            MODE = UP
        ElseIf MODE = UP Then
            MODE = DOWN

        ElseIf MODE = DOWN Then
            MODE = TOD
        ElseIf MODE = TOD Then
            MODE = GROUP
        End If

        TMP_MODE = MODE

        ' If the row just above the target already holds a mode label, that heading is relabelled
        ' instead of a new heading being added.
        If DG(MODEROW - 1, 1) = UP Or DG(MODEROW - 1, 1) = DOWN Or DG(MODEROW - 1, 1) = TOD Or DG(MODEROW - 1, 1) = GROUP Then
            DG(MODEROW - 1, 1) = MODE
            DG(MODEROW - 1, 2) = MODE
            DG(MODEROW - 1, 3) = MODE
            DG(MODEROW - 1, 4) = MODE
            DG(MODEROW - 1, 5) = MODE
            DG(MODEROW - 1, 6) = MODE
            DG(MODEROW - 1, 7) = MODE
            DG(MODEROW - 1, 8) = MODE
            DG(MODEROW - 1, 9) = MODE
            DG.Rows(MODEROW - 1).AllowMerging = True
            DG.Rows(MODEROW - 1).AllowEditing = False
            DG.Select(MODEROW, 1)
        ElseIf DG(MODEROW, 1) = UP Or DG(MODEROW, 1) = DOWN Or DG(MODEROW, 1) = TOD Or DG(MODEROW, 1) = GROUP Then
            DG(MODEROW, 1) = MODE
            DG(MODEROW, 2) = MODE
            DG(MODEROW, 3) = MODE
            DG(MODEROW, 4) = MODE
            DG(MODEROW, 5) = MODE
            DG(MODEROW, 6) = MODE
            DG(MODEROW, 7) = MODE
            DG(MODEROW, 8) = MODE
            DG(MODEROW, 9) = MODE
            DG.Rows(MODEROW).AllowMerging = True
            DG.Rows(MODEROW).AllowEditing = False
            DG.Select(MODEROW + 1, 1)
        ElseIf DG(MODEROW - 1, 1) = "True" Then
            DG(1, 1) = MODE
            DG(1, 2) = MODE
            DG(1, 3) = MODE
            DG(1, 4) = MODE
            DG(1, 5) = MODE
            DG(1, 6) = MODE
            DG(1, 7) = MODE
            DG(1, 8) = MODE
            DG(1, 9) = MODE
            DG.Rows(1).AllowMerging = True
            DG.Rows(1).AllowEditing = False
            DG.Select(2, 1)
        Else
            DG(MODEROW, 1) = MODE
            DG(MODEROW, 2) = MODE
            DG(MODEROW, 3) = MODE
            DG(MODEROW, 4) = MODE
            DG(MODEROW, 5) = MODE
            DG(MODEROW, 6) = MODE
            DG(MODEROW, 7) = MODE
            DG(MODEROW, 8) = MODE
            DG(MODEROW, 9) = MODE
            DG.Rows(MODEROW).AllowMerging = True
            DG.Rows(MODEROW).AllowEditing = False
            ' The row below may not exist, and a failure to select it is ignored so the heading is
            ' still kept.
            Try
                DG.Select(MODEROW + 1, 1)
            Catch ex As Exception
            End Try
        End If


    End Sub

End Class
