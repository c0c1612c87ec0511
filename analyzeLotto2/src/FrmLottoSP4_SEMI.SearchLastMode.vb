' Picks the next mode for the grid DG and writes it as a merged, read-only header row.
' searchLastMode scans rows from 1 to find the last header row and the first blank row. It moves
' the found mode one step along a fixed cycle and stores the result in TMP_MODE. It then fills
' columns 1 to 8 of the chosen row with that mode, moves the selection below the header and
' finally calls CHK_ROW_BEFORE.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine


Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form


#Region "..ค้นบรรทัดข้อมูลล่าสุด.."
    Sub searchLastMode()

        ' This is the default when no header row is found. The cycle below turns GROUP into UP, or
        ' TOD into UP when SHOW_GROUP_NUMBER is set, so a grid without headers starts with UP.
        Dim tmpMode As Object = GROUP
        If SHOW_GROUP_NUMBER = True Then tmpMode = TOD

        Dim lastRow = 1, alr = 1 '.เลขบรรทัดเริ่มค้น
        For i = alr To DG.Rows.Count - 1 'จนถึงบรรทัดสุดท้าย
            ' A header row has the mode repeated in every column, so equal mode labels in columns 1
            ' and 2 with a non-empty column 3 mark one; the last one found decides the next mode.
            If DG(i, 1) = DG(i, 2) And DG(i, 3) <> "" And (DG(i, 1) = UP Or DG(i, 1) = DOWN Or DG(i, 1) = TOD Or DG(i, 1) = GROUP) Then ' ถ้าเหมือน = true
                tmpMode = DG(i, 1) ' เก็บโหมดไว้
                lastRow = i ' เก็บบรรทัดไว้
            End If

            ' The first row with columns 1 to 6 blank ends the scan. If none is blank, a new row
            ' is added at the end and used.
            If DG(i, 1) = "" And DG(i, 2) = "" And DG(i, 3) = "" And DG(i, 4) = "" And DG(i, 5) = "" And DG(i, 6) = "" Then
                lastRow = i
                Exit For
            End If
            If i = DG.Rows.Count - 1 Then DG.Rows.Add() : lastRow = DG.Rows.Count - 1

        Next

        ' With SHOW_GROUP_NUMBER the cycle is TOD, UP, DOWN, then TOD again, and GROUP is left as
        ' it is. Otherwise the cycle is GROUP, UP, DOWN, TOD, then GROUP again. For example, a
        ' last header of DOWN gives TOD in both cycles.
        If SHOW_GROUP_NUMBER = True Then
            If tmpMode = TOD Then
                tmpMode = UP
            ElseIf tmpMode = UP Then
                tmpMode = DOWN
            ElseIf tmpMode = DOWN Then
                tmpMode = TOD
            ElseIf tmpMode = TOD Then
                tmpMode = UP
            End If

        Else

            If tmpMode = GROUP Then
                tmpMode = UP
            ElseIf tmpMode = UP Then
                tmpMode = DOWN
            ElseIf tmpMode = DOWN Then
                tmpMode = TOD
            ElseIf tmpMode = TOD Then
                tmpMode = GROUP
            End If

        End If

        ' TMP_MODE keeps the chosen mode after this method returns.
        TMP_MODE = tmpMode

        ' If the row just above the first blank row is already a header, no data has been entered
        ' under it. That header is relabelled with the new mode instead of adding a second one,
        ' and the cursor goes to the blank row below it.
        If DG(lastRow - 1, 1) = UP Or DG(lastRow - 1, 1) = DOWN Or DG(lastRow - 1, 1) = TOD Or DG(lastRow - 1, 1) = GROUP Then
            DG(lastRow - 1, 1) = tmpMode
            DG(lastRow - 1, 2) = tmpMode
            DG(lastRow - 1, 3) = tmpMode
            DG(lastRow - 1, 4) = tmpMode
            DG(lastRow - 1, 5) = tmpMode
            DG(lastRow - 1, 6) = tmpMode
            DG(lastRow - 1, 7) = tmpMode
            DG(lastRow - 1, 8) = tmpMode

            DG.Rows(lastRow - 1).AllowMerging = True
            DG.Rows(lastRow - 1).AllowEditing = False

            DG.Select(lastRow, 1)
        ElseIf DG(lastRow, 1) = UP Or DG(lastRow, 1) = DOWN Or DG(lastRow, 1) = TOD Or DG(lastRow, 1) = GROUP Then
            DG(lastRow, 1) = tmpMode
            DG(lastRow, 2) = tmpMode
            DG(lastRow, 3) = tmpMode
            DG(lastRow, 4) = tmpMode
            DG(lastRow, 5) = tmpMode
            DG(lastRow, 6) = tmpMode
            DG(lastRow, 7) = tmpMode
            DG(lastRow, 8) = tmpMode

            DG.Rows(lastRow).AllowMerging = True
            DG.Rows(lastRow).AllowEditing = False

            DG.Select(lastRow + 1, 1)
        Else
            ' When the row above the blank row is the round label, the header is written into row
            ' 1 and entry starts at row 2.
            If DG(lastRow - 1, 1) = "ROUND_TEXT" Then ' ถ้าบรรทัดบนสุดเป็นยกที่จะอยู่บรรทัดสอง
                DG(1, 1) = tmpMode
                DG(1, 2) = tmpMode
                DG(1, 3) = tmpMode
                DG(1, 4) = tmpMode
                DG(1, 5) = tmpMode
                DG(1, 6) = tmpMode
                DG(1, 7) = tmpMode
                DG(1, 8) = tmpMode

                DG.Rows(1).AllowMerging = True
                DG.Rows(1).AllowEditing = False

                DG.Select(2, 1)

            Else

                ' In the usual case the blank row itself becomes the new header, so data rows
                ' always follow a header.
                DG(lastRow, 1) = tmpMode
                DG(lastRow, 2) = tmpMode
                DG(lastRow, 3) = tmpMode
                DG(lastRow, 4) = tmpMode
                DG(lastRow, 5) = tmpMode
                DG(lastRow, 6) = tmpMode
                DG(lastRow, 7) = tmpMode
                DG(lastRow, 8) = tmpMode

                DG.Rows(lastRow).AllowMerging = True
                DG.Rows(lastRow).AllowEditing = False
                ' Selecting the row below can throw when lastRow is the grid's last row. The
                ' exception is swallowed, so the new header stays and CHK_ROW_BEFORE still runs.
                Try
                    DG.Select(lastRow + 1, 1)

                Catch ex As Exception

                End Try

            End If

        End If

        CHK_ROW_BEFORE()

    End Sub
#End Region

End Class
