' Finds where the data grid DG ends and either starts the next mode section there or moves the
' view to that point. Both methods scan rows from 1 and treat a row as a header when columns 1 and
' 2 hold the same mode label (UP, DOWN, TOD or GROUP) and column 3 is non-empty. The first row
' with columns 1 to 6 empty marks the end of the data. searchLastMode writes the next mode's
' header and stores that mode in TMP_MODE, while GOTO_LAST_ROW stores the last header's mode in
' MODE and scrolls to the first empty row.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Data.Sql
Imports excel = Microsoft.Office.Interop.Excel
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.ServiceProcess
Imports System.Management
Imports System.Text.RegularExpressions

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "Declarations"
#End Region

    Public Sub searchLastMode()

        ' If the grid has no header yet, this start value is the mode that gets advanced: GROUP
        ' becomes UP when SHOW_GROUP_NUMBER is False, and TOD becomes UP when it is True.
        Dim CurGroup As Object = GROUP
        If SHOW_GROUP_NUMBER = True Then
            CurGroup = TOD
        End If

        ' Loc starts at 1, so a grid with no header and no empty row keeps 1 until the not-found
        ' branch below replaces it.
        Dim Loc As Integer = 1
        Dim emptyFound As Boolean = False
        For i = 1 To DG.Rows.Count - 1
            ' A header row is recognised by the same mode label in columns 1 and 2 plus a
            ' non-empty column 3, since a header writes one label into every column.
            If DG(i, 1) = DG(i, 2) And DG(i, 3) <> "" And (DG(i, 1) = UP Or DG(i, 1) = DOWN Or DG(i, 1) = TOD Or DG(i, 1) = GROUP) Then
                CurGroup = DG(i, 1)
                Loc = i
            End If

            ' The first row with columns 1 to 6 empty ends the scan. If there is no such row, an
            ' empty row is added at the end of the grid and Loc points to it.
            If DG(i, 1) = "" And DG(i, 2) = "" _
                        And DG(i, 3) = "" _
                        And DG(i, 4) = "" _
                        And DG(i, 5) = "" _
                        And DG(i, 6) = "" Then
                Loc = i
                emptyFound = True
                Exit For
            End If
        Next

        ' The grid has no empty row, so one is appended and becomes the target for the new header.
        If Not emptyFound Then
            DG.Rows.Add()
            Loc = DG.Rows.Count - 1
        End If

        ' The mode advances one step past the last header found. With SHOW_GROUP_NUMBER True it
        ' cycles TOD, UP, DOWN, TOD, and a GROUP value is left unchanged.
        If SHOW_GROUP_NUMBER = True Then
            If CurGroup = TOD Then
                CurGroup = UP
            ElseIf CurGroup = UP Then
                CurGroup = DOWN
            ElseIf CurGroup = DOWN Then
                CurGroup = TOD
            ElseIf CurGroup = TOD Then
                CurGroup = UP
            End If

        Else
            ' Without group numbers the cycle is GROUP, UP, DOWN, TOD, GROUP. For example, a last
            ' header of DOWN gives TOD.
            If CurGroup = GROUP Then
                CurGroup = UP
            ElseIf CurGroup = UP Then
                CurGroup = DOWN
            ElseIf CurGroup = DOWN Then
                CurGroup = TOD
            ElseIf CurGroup = TOD Then
                CurGroup = GROUP
            End If
        End If

        ' TMP_MODE is shared with the rest of the form and holds the mode of the section being
        ' started.
        TMP_MODE = CurGroup

        ' A label in column 1 of the row just above the first empty row means a header with no
        ' data under it. That header is overwritten with the new mode instead of adding a second
        ' header.
        If DG(Loc - 1, 1) = UP Or _
            DG(Loc - 1, 1) = DOWN Or _
            DG(Loc - 1, 1) = TOD Or _
            DG(Loc - 1, 1) = GROUP Then
            DG(Loc - 1, 1) = CurGroup
            DG(Loc - 1, 2) = CurGroup
            DG(Loc - 1, 3) = CurGroup
            DG(Loc - 1, 4) = CurGroup
            DG(Loc - 1, 5) = CurGroup
            DG(Loc - 1, 6) = CurGroup
            DG(Loc - 1, 7) = CurGroup
            DG(Loc - 1, 8) = CurGroup
            DG(Loc - 1, 9) = CurGroup
            DG.Rows(Loc - 1).AllowMerging = True
            DG.Rows(Loc - 1).AllowEditing = False

            DG.Select(Loc, 1)
        Else
            If DG(Loc, 1) = UP Or _
                DG(Loc, 1) = DOWN Or _
                DG(Loc, 1) = TOD Or _
                DG(Loc, 1) = GROUP Then
                DG(Loc, 1) = CurGroup
                DG(Loc, 2) = CurGroup
                DG(Loc, 3) = CurGroup
                DG(Loc, 4) = CurGroup
                DG(Loc, 5) = CurGroup
                DG(Loc, 6) = CurGroup
                DG(Loc, 7) = CurGroup
                DG(Loc, 8) = CurGroup
                DG(Loc, 9) = CurGroup
                DG.Rows(Loc).AllowMerging = True
                DG.Rows(Loc).AllowEditing = False

                DG.Select(Loc + 1, 1)

            ElseIf DG(Loc - 1, 1) = vbNullString Then
                DG(1, 1) = CurGroup
                DG(1, 2) = CurGroup
                DG(1, 3) = CurGroup
                DG(1, 4) = CurGroup
                DG(1, 5) = CurGroup
                DG(1, 6) = CurGroup
                DG(1, 7) = CurGroup
                DG(1, 8) = CurGroup
                DG(1, 9) = CurGroup
                DG.Rows(1).AllowMerging = True
                DG.Rows(1).AllowEditing = False

                DG.Select(2, 1)
            Else
                DG(Loc, 1) = CurGroup
                DG(Loc, 2) = CurGroup
                DG(Loc, 3) = CurGroup
                DG(Loc, 4) = CurGroup
                DG(Loc, 5) = CurGroup
                DG(Loc, 6) = CurGroup
                DG(Loc, 7) = CurGroup
                DG(Loc, 8) = CurGroup
                DG(Loc, 9) = CurGroup
                DG.Rows(Loc).AllowMerging = True
                DG.Rows(Loc).AllowEditing = False

                ' Loc + 1 can lie past the last grid row, for example when Loc is the appended
                ' row. The selection error is then ignored and the header stays written.
                Try
                    DG.Select(Loc + 1, 1)
                Catch ex As Exception

                End Try

            End If
        End If

        ' CHK_ROW_BEFORE runs after every branch, once the new header row is in place.
        Call CHK_ROW_BEFORE()
    End Sub

    Public Sub GOTO_LAST_ROW(ByVal tim As Boolean)

        If STOP_GO = True Then
            Exit Sub
        End If

        ' ROW stays 1, or the last header row, when the grid has no empty row.
        Dim ROW As Integer = 1

        For I = 1 To DG.Rows.Count - 1
            If DG(I, 1) = DG(I, 2) And DG(I, 3) <> "" And (DG(I, 1) = UP Or DG(I, 1) = DOWN Or DG(I, 1) = TOD Or DG(I, 1) = GROUP) Then
                ' MODE ends up holding the label of the last header above the first empty row.
                MODE = DG(I, 1)
                ROW = I
            End If

            If DG(I, 1) = "" And _
                DG(I, 2) = "" And _
                DG(I, 3) = "" And _
                DG(I, 4) = "" And _
                DG(I, 5) = "" And _
                DG(I, 6) = "" Then
                ' ROW is set one above the empty row so that ROW + 1 selects it. For example, a
                ' header at 1, data in rows 2 to 4 and an empty row 5 give ROW 4, so row 5 is
                ' selected and shown at the top.
                ROW = I - 1
                Exit For
            End If
        Next

        Call DG.Focus()

        ' Selecting past the last row throws, and the error is discarded.
        Try
            Call DG.Select(ROW + 1, 1)
            DG.TopRow = ROW + 1
        Catch ex As Exception

        End Try

        ' TopRow is set again in its own Try so the scroll still happens when Select failed in the
        ' block above.
        Try
            DG.TopRow = ROW + 1

        Catch ex As Exception
        End Try

    End Sub

End Class
