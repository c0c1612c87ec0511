' Keeps a run of mode marker rows (UP, DOWN, TOD, GROUP) in the grid DG, where each marker row
' holds the same mode text in columns 1 to 9. searchLastMode scans down to the first empty row and
' advances the last marker to the next mode. It writes that mode as a marker row, stores it in
' TMP_MODE and selects the row below. GOTO_LAST_ROW repeats the scan to set MODE and scroll to the
' first empty row.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports Microsoft.Office.Interop
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub searchLastMode()
        Dim last_mode
        Dim oldfix As Integer
        ' Default when no marker is found, chosen so that the rotation below gives UP either way.
        last_mode = GROUP
        If SHOW_GROUP_NUMBER = True Then
            last_mode = TOD
        End If

        oldfix = 1
        For i = 1 To DG.Rows.Count - 1
            ' A marker row holds UP, DOWN, TOD or GROUP in columns 1 and 2, with column 3 filled. The last one found
            ' before the first empty row sets the current marker.
            If DG.Item(i, 1) = DG.Item(i, 2) And DG.Item(i, 3) <> "" And (DG.Item(i, 1) = UP Or DG.Item(i, 1) = DOWN Or DG.Item(i, 1) = TOD Or DG.Item(i, 1) = GROUP) Then
                last_mode = DG.Item(i, 1)
                oldfix = i
            End If
            If DG.Item(i, 1) = "" And _
              DG.Item(i, 2) = "" And _
              DG.Item(i, 3) = "" And _
              DG.Item(i, 4) = "" And _
              DG.Item(i, 5) = "" And _
              DG.Item(i, 6) = "" Then
                ' oldfix now points at the first empty row, where the new marker goes unless the
                ' row above is already a marker.
                oldfix = i
                Exit For
            End If
        Next

        ' With group numbers shown, GROUP is left out of the rotation (TOD, UP, DOWN, TOD);
        ' otherwise it runs GROUP, UP, DOWN, TOD, GROUP.
        If SHOW_GROUP_NUMBER = True Then
            If last_mode = TOD Then
                last_mode = UP
            ElseIf last_mode = UP Then
                last_mode = DOWN
            ElseIf last_mode = DOWN Then
                last_mode = TOD
            ElseIf last_mode = TOD Then
                last_mode = UP
            End If

        Else

            If last_mode = GROUP Then
                last_mode = UP
            ElseIf last_mode = UP Then
                last_mode = DOWN
            ElseIf last_mode = DOWN Then
                last_mode = TOD
            ElseIf last_mode = TOD Then
                last_mode = GROUP
            End If


        End If
        TMP_MODE = last_mode
        ' If a marker sits just above the empty row, with no data under it, it is replaced in
        ' place rather than stacked, so repeated calls cycle that one row through the modes.
        If DG.Item(oldfix - 1, 1) = UP Or DG.Item(oldfix - 1, 1) = DOWN Or DG.Item(oldfix - 1, 1) = TOD Or DG.Item(oldfix - 1, 1) = GROUP Then

            DG.Item(oldfix - 1, 1) = last_mode
            DG.Item(oldfix - 1, 2) = last_mode
            DG.Item(oldfix - 1, 3) = last_mode
            DG.Item(oldfix - 1, 4) = last_mode
            DG.Item(oldfix - 1, 5) = last_mode
            DG.Item(oldfix - 1, 6) = last_mode
            DG.Item(oldfix - 1, 7) = last_mode
            DG.Item(oldfix - 1, 8) = last_mode
            DG.Item(oldfix - 1, 9) = last_mode

            ' Merging shows the nine equal cells as one band, and locking keeps the marker out of
            ' data entry.
            DG.Rows(oldfix - 1).AllowMerging = True
            DG.Rows(oldfix - 1).AllowEditing = False
            DG.Select(oldfix, 1)

        ElseIf DG.Item(oldfix, 1) = UP Or DG.Item(oldfix, 1) = DOWN Or DG.Item(oldfix, 1) = TOD Or DG.Item(oldfix, 1) = GROUP Then
            ' This branch is reached when the scan found no empty row and stopped on the last
            ' marker row; that row is overwritten.
            DG.Item(oldfix, 1) = last_mode
            DG.Item(oldfix, 2) = last_mode
            DG.Item(oldfix, 3) = last_mode
            DG.Item(oldfix, 4) = last_mode
            DG.Item(oldfix, 5) = last_mode
            DG.Item(oldfix, 6) = last_mode
            DG.Item(oldfix, 7) = last_mode
            DG.Item(oldfix, 8) = last_mode
            DG.Item(oldfix, 9) = last_mode

            DG.Rows(oldfix).AllowMerging = True
            DG.Rows(oldfix).AllowEditing = False
            DG.Select(oldfix + 1, 1)
        Else
            ' A row above labelled UP_SERIE sends the new marker to row 1, whatever row 1 holds.
            If DG.Item(oldfix - 1, 1) = "UP_SERIE" Then
                DG.Item(1, 1) = last_mode
                DG.Item(1, 2) = last_mode
                DG.Item(1, 3) = last_mode
                DG.Item(1, 4) = last_mode
                DG.Item(1, 5) = last_mode
                DG.Item(1, 6) = last_mode
                DG.Item(1, 7) = last_mode
                DG.Item(1, 8) = last_mode
                DG.Item(1, 9) = last_mode

                DG.Rows(1).AllowMerging = True
                DG.Rows(1).AllowEditing = False
                DG.Select(2, 1)
            Else
                ' Usual case: UP marker in row 1, data in rows 2 to 4, row 5 empty, group numbers
                ' hidden. UP becomes DOWN, row 5 gets DOWN in columns 1 to 9, and row 6 is
                ' selected.
                DG.Item(oldfix, 1) = last_mode
                DG.Item(oldfix, 2) = last_mode
                DG.Item(oldfix, 3) = last_mode
                DG.Item(oldfix, 4) = last_mode
                DG.Item(oldfix, 5) = last_mode
                DG.Item(oldfix, 6) = last_mode
                DG.Item(oldfix, 7) = last_mode
                DG.Item(oldfix, 8) = last_mode
                DG.Item(oldfix, 9) = last_mode

                DG.Rows(oldfix).AllowMerging = True
                DG.Rows(oldfix).AllowEditing = False
                ' Selecting past the last grid row throws; the error is swallowed so the marker
                ' stays written.
                Try
                    DG.Select(oldfix + 1, 1)
                Catch ex As Exception

                End Try

            End If
        End If

        CHK_ROW_BEFORE()
    End Sub

    ''' <summary>
    ''' Uses the same scan as searchLastMode but only records the current mode in MODE and moves the
    ''' view, writing no rows.
    ''' </summary>
    Public Sub GOTO_LAST_ROW(ByVal tim As Boolean)

        If STOP_GO = True Then
            Exit Sub
        End If

        Dim oldfix As Integer
        oldfix = 1
        For i = 1 To DG.Rows.Count - 1

            If DG.Item(i, 1) = DG.Item(i, 2) And DG.Item(i, 3) <> "" And (DG.Item(i, 1) = UP Or DG.Item(i, 1) = DOWN Or DG.Item(i, 1) = TOD Or DG.Item(i, 1) = GROUP) Then
                MODE = DG.Item(i, 1)
                oldfix = i
            End If
            If DG.Item(i, 1) = "" And _
              DG.Item(i, 2) = "" And _
              DG.Item(i, 3) = "" And _
              DG.Item(i, 4) = "" And _
              DG.Item(i, 5) = "" And _
              DG.Item(i, 6) = "" Then
                ' Unlike searchLastMode, oldfix ends on the last filled row here, so oldfix + 1 is
                ' the first empty row.
                oldfix = i - 1
                Exit For
            End If
        Next
        Me.DG.Focus()
        Try
            DG.Select(oldfix + 1, 1)
            DG.TopRow = oldfix + 1
        Catch ex As Exception

        End Try
        ' This is repeated in its own Try so the grid still scrolls when the selection above
        ' throws.
        Try
            DG.TopRow = oldfix + 1
        Catch ex As Exception

        End Try

    End Sub
End Class
