' Fills in or clears cells 4 and 5 of a DG row when entry reaches column 5, picking "7", "8" or
' blank from the mode in Label1.Text and the length of the value in column 1. Any exception is
' swallowed, so a failed read leaves the row as it was at that point.
Imports System.Data.OleDb
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub COL5_CHK(ByVal C5_ROW As Integer, ByVal C5_COL_NOW As Integer)
        Try
            ' Only an empty column 4 gets a default, and only when C5_COL_NOW is 5, so a value
            ' already typed there is kept.
            If C5_COL_NOW = 5 Then
                If CStr(DG.Item(C5_ROW, 4)) = "" Then
                    If Label1.Text = UP Then
                        ' In UP mode, "12" gives "7", or "8" when ระบบบนไม่เอาตัวล่าง is set.
                        ' "123" gives "7". Any other length blanks columns 4 and 5.
                        If CStr(DG.Item(C5_ROW, 1)).Length = 2 Then
                            DG.Item(C5_ROW, 4) = "7"
                            If ระบบบนไม่เอาตัวล่าง Then
                                DG.Item(C5_ROW, 4) = "8"
                            End If
                        ElseIf CStr(DG.Item(C5_ROW, 1)).Length = 3 Then
                            DG.Item(C5_ROW, 4) = "7"
                        Else
                            DG.Item(C5_ROW, 4) = ""
                            DG.Item(C5_ROW, 5) = ""
                        End If

                    ElseIf Label1.Text = DOWN Then
                        ' DOWN mode accepts only two-character values, such as "45" giving "8".
                        If CStr(DG.Item(C5_ROW, 1)).Length = 2 Then
                            DG.Item(C5_ROW, 4) = "8"
                        Else
                            DG.Item(C5_ROW, 4) = ""
                            DG.Item(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = TOD Then
                        DG.Item(C5_ROW, 4) = ""
                        DG.Item(C5_ROW, 5) = ""
                    ElseIf Label1.Text = GROUP Then
                        DG.Item(C5_ROW, 4) = ""
                        DG.Item(C5_ROW, 5) = ""
                    End If

                End If
            Else
                ' For any other column, column 5 is cleared while column 4 is still empty, so
                ' column 5 never holds a value without one in column 4.
                If CStr(DG.Item(C5_ROW, 4)) = "" Then
                    DG.Item(C5_ROW, 5) = ""
                End If

            End If

        Catch ex As Exception

        End Try

    End Sub
End Class
