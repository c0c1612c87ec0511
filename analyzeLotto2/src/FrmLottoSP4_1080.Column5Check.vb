' Sets or clears the marker in column 4 of a grid row and the value in column 5, based on which
' column was edited, the mode text in Label1, and the length of column 1's text.
Imports C1.Win.C1FlexGrid
Imports System.Data.OleDb
Imports System.Math
Imports DevComponents.DotNetBar
Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub COL5_CHK(ByVal C5_ROW As Integer, ByVal C5_COL_NOW As Integer)
        Try
            ' Only an edit in column 5 can set a marker; an edit in any other column clears column
            ' 5 when column 4 is empty.
            If C5_COL_NOW = 5 Then
                ' A marker already in column 4 is kept.
                If CStr(DG(C5_ROW, 4)) = "" Then
                    If Label1.Text = UP Then
                        ' For UP, a 2-character entry such as "12" gets "พ", or "ว" when
                        ' ระบบบนไม่เอาตัวล่าง is True.
                        If CStr(DG(C5_ROW, 1)).Length = 2 Then
                            DG(C5_ROW, 4) = "พ"
                            If ระบบบนไม่เอาตัวล่าง = True Then DG(C5_ROW, 4) = "ว"
                        ElseIf CStr(DG(C5_ROW, 1)).Length = 3 Then
                            DG(C5_ROW, 4) = "พ"
                        Else
                            DG(C5_ROW, 4) = ""
                            DG(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = DOWN Then
                        ' DOWN accepts only 2-character entries; any other length blanks both
                        ' cells.
                        If CStr(DG(C5_ROW, 1)).Length = 2 Then
                            DG(C5_ROW, 4) = "ว"
                        Else
                            DG(C5_ROW, 4) = ""
                            DG(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = TOD Then
                        ' Under TOD and GROUP no marker is set, so both cells are blanked.
                        DG(C5_ROW, 4) = ""
                        DG(C5_ROW, 5) = ""
                    ElseIf Label1.Text = GROUP Then
                        DG(C5_ROW, 4) = ""
                        DG(C5_ROW, 5) = ""
                    End If
                End If
            Else
                If CStr(DG(C5_ROW, 4)) = "" Then DG(C5_ROW, 5) = ""
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
