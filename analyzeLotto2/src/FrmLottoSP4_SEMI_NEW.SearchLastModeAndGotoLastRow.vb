' Places the next mode header row in the DG grid, and moves the grid to the row after the last
' filled one. searchLastMode scans the rows for the most recent header and the first blank row,
' then advances the mode in a fixed cycle. It writes the new header into nine merged, read-only
' cells and then calls CHK_ROW_BEFORE. GOTO_LAST_ROW does the same scan and only selects and
' scrolls.
Imports System.Security.Cryptography
Imports System.Text.RegularExpressions
Imports analyze_Lotto2.LottoModule
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid.Classic
Imports DevComponents.DotNetBar
Imports System.Windows.Forms.Screen
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.DateAndTime
Imports Microsoft.VisualBasic.CallType
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub searchLastMode()

        ' GROUP is the default when no header exists, so the first header written is UP. With
        ' group numbers shown, TOD is the default instead, which also leads to UP.
        Dim MODE As Object = GROUP
        If SHOW_GROUP_NUMBER = True Then MODE = TOD
        Dim STOP_List As Integer = 1
        For i As Integer = 1 To DG.Rows.Count - 1
            ' A header row has equal first and second cells, a non-empty third cell and a mode
            ' value. The last match found wins.
            If DG(i, 1) = DG(i, 2) And DG(i, 3) <> "" And (DG(i, 1) = UP Or DG(i, 1) = DOWN Or DG(i, 1) = TOD Or DG(i, 1) = GROUP) Then
                MODE = DG(i, 1) : STOP_List = i
            End If
            ' A row whose cells 1 to 6 are all blank ends the scan, and its index becomes the
            ' insert point.
            If DG(i, 1) = "" And DG(i, 2) = "" And DG(i, 3) = "" And DG(i, 4) = "" And DG(i, 5) = "" And DG(i, 6) = "" Then
                STOP_List = i : Exit For
            End If
            ' With no blank row, a row is appended as the insert point. The For limit is evaluated
            ' once, so the loop still ends here.
            If i = DG.Rows.Count - 1 Then DG.Rows.Add() : STOP_List = DG.Rows.Count - 1
        Next

        ' With group numbers shown, the cycle is TOD, UP, DOWN, TOD. Otherwise it is GROUP, UP,
        ' DOWN, TOD, GROUP. Example: last header UP gives DOWN in either cycle.
        If SHOW_GROUP_NUMBER = True Then
            If MODE = TOD Then
                MODE = UP
            ElseIf MODE = UP Then
                MODE = DOWN
            ElseIf MODE = DOWN Then
                MODE = TOD
            ElseIf MODE = TOD Then
                MODE = UP
            End If
        Else
            If MODE = GROUP Then
                MODE = UP
            ElseIf MODE = UP Then
                MODE = DOWN
            ElseIf MODE = DOWN Then
                MODE = TOD
            ElseIf MODE = TOD Then
                MODE = GROUP
            End If
        End If

        TMP_MODE = MODE
        ' If the row just above the insert point is already a header with nothing under it, that
        ' header is overwritten instead of stacking a second one. The selection stays on the
        ' insert point.
        If DG(STOP_List - 1, 1) = UP Or DG(STOP_List - 1, 1) = DOWN Or DG(STOP_List - 1, 1) = TOD Or DG(STOP_List - 1, 1) = GROUP Then
            DG(STOP_List - 1, 1) = MODE : DG(STOP_List - 1, 2) = MODE : DG(STOP_List - 1, 3) = MODE : DG(STOP_List - 1, 4) = MODE : DG(STOP_List - 1, 5) = MODE : DG(STOP_List - 1, 6) = MODE
            DG(STOP_List - 1, 7) = MODE : DG(STOP_List - 1, 8) = MODE : DG(STOP_List - 1, 9) = MODE
            DG.Rows(STOP_List - 1).AllowMerging = True
            DG.Rows(STOP_List - 1).AllowEditing = False
            DG.Select(STOP_List, 1)
        Else


            ' If the insert point itself holds a header, it is replaced and the row below it is
            ' selected.
            If DG(STOP_List, 1) = UP Or DG(STOP_List, 1) = DOWN Or DG(STOP_List, 1) = TOD Or DG(STOP_List, 1) = GROUP Then
                DG(STOP_List, 1) = MODE : DG(STOP_List, 2) = MODE : DG(STOP_List, 3) = MODE : DG(STOP_List, 4) = MODE : DG(STOP_List, 5) = MODE : DG(STOP_List, 6) = MODE
                DG(STOP_List, 7) = MODE : DG(STOP_List, 8) = MODE : DG(STOP_List, 9) = MODE
                DG.Rows(STOP_List).AllowMerging = True
                DG.Rows(STOP_List).AllowEditing = False
                DG.Select(STOP_List + 1, 1)
            Else
                ' When the row above matches the value returned by this helper call, the header
                ' goes into row 1 and row 2 is selected.
                If DG(STOP_List - 1, 1) = Mid(CheckNulltoSpaceInTextboxAndConvert("-1A0D97B0"), 4, 38) Then
                    DG(1, 1) = MODE : DG(1, 2) = MODE : DG(1, 3) = MODE : DG(1, 4) = MODE : DG(1, 5) = MODE : DG(1, 6) = MODE
                    DG(1, 7) = MODE : DG(1, 8) = MODE : DG(1, 9) = MODE
                    DG.Rows(1).AllowMerging = True
                    DG.Rows(1).AllowEditing = False
                    DG.Select(2, 1)
                Else


                    DG(STOP_List, 1) = MODE : DG(STOP_List, 2) = MODE : DG(STOP_List, 3) = MODE : DG(STOP_List, 4) = MODE : DG(STOP_List, 5) = MODE : DG(STOP_List, 6) = MODE
                    DG(STOP_List, 7) = MODE : DG(STOP_List, 8) = MODE : DG(STOP_List, 9) = MODE
                    DG.Rows(STOP_List).AllowMerging = True
                    DG.Rows(STOP_List).AllowEditing = False
                    ' The row after the new header may not exist, so a failed Select is ignored.
                    Try
                        DG.Select(STOP_List + 1, 1)
                    Catch ex As Exception
                    End Try
                End If
            End If
        End If
        CHK_ROW_BEFORE()
    End Sub
    Sub GOTO_LAST_ROW(ByVal tim As Boolean)

        ' STOP_GO turns this navigation off.
        If STOP_GO = True Then Exit Sub

        Dim STOP_List As Integer = 1
        For i As Integer = 1 To DG.Rows.Count - 1
            If DG(i, 1) = DG(i, 2) And DG(i, 3) <> "" And (DG(i, 1) = UP Or DG(i, 1) = DOWN Or DG(i, 1) = TOD Or DG(i, 1) = GROUP) Then
                MODE = DG(i, 1) : STOP_List = i
            End If
            If DG(i, 1) = "" And DG(i, 2) = "" And DG(i, 3) = "" And DG(i, 4) = "" And DG(i, 5) = "" And DG(i, 6) = "" Then
                ' The blank row's index minus one is the last filled row. With no blank row, the
                ' last header row found, or 1, is kept.
                STOP_List = i - 1 : Exit For
            End If
        Next

        DG.Focus()

        Try
            DG.Select(STOP_List + 1, 1)
            DG.TopRow = STOP_List + 1
        Catch ex As Exception
        End Try

        ' TopRow is set again outside the first Try, so scrolling is still attempted if Select
        ' threw.
        Try
            DG.TopRow = STOP_List + 1
        Catch ex As Exception
        End Try

    End Sub

End Class
