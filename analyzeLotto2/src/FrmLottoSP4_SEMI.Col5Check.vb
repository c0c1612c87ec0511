' Fills or clears the DG cells at (C5_ROW, 4) and (C5_ROW, 5), depending on the column index
' passed and the mode text in Label1.
Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "DECLARE TIMELIAN"

#End Region

#Region "Check Column 5 "
    ''' <summary>
    ''' The cell at (C5_ROW, 4) is only ever given a label, and the cell at (C5_ROW, 5) is only ever
    ''' cleared; any exception is swallowed silently.
    ''' </summary>
    Sub COL5_CHK(ByVal C5_ROW As Integer, ByVal C5_COL_NOW As Integer)
        Try
            ' When slot 4 is empty, the label depends on the text length in slot 1: UP accepts 2
            ' or 3 characters (e.g. "12", "123"), while DOWN accepts only 2.
            If C5_COL_NOW = 5 Then
                If CStr(DG.Item(C5_ROW, 4)) = "" Then
                    If Label1.Text = UP Then
                        If Convert.ToString(DG.Item(C5_ROW, 1)).Length = 2 Then
                            DG.Item(C5_ROW, 4) = "บน"
                        ElseIf Convert.ToString(DG.Item(C5_ROW, 1)).Length = 3 Then
                            DG.Item(C5_ROW, 4) = "บน"
                        Else
                            ' Any other length, e.g. "1234", empties both slots.
                            DG.Item(C5_ROW, 4) = ""
                            DG.Item(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = DOWN Then
                        If Convert.ToString(DG.Item(C5_ROW, 1)).Length = 2 Then
                            DG.Item(C5_ROW, 4) = "ล่าง"
                        Else
                            DG.Item(C5_ROW, 4) = ""
                            DG.Item(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = TOD Then
                        ' TOD and GROUP never get a label.
                        DG.Item(C5_ROW, 4) = ""
                        DG.Item(C5_ROW, 5) = ""
                    ElseIf Label1.Text = GROUP Then
                        DG.Item(C5_ROW, 4) = ""
                        DG.Item(C5_ROW, 5) = ""
                    End If
                End If
            Else
                ' For other columns, an empty slot 4 also empties slot 5.
                If CStr(DG.Item(C5_ROW, 4)) = "" Then
                    DG.Item(C5_ROW, 5) = ""
                End If
            End If

        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
