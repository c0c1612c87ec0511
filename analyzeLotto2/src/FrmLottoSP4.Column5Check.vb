' Sets or clears the DG entries at indices 4 and 5 of one row, depending on which of the UP, DOWN,
' TOD or GROUP texts Label1 shows and on the length of the row's index-1 value.
Imports C1.Win.C1FlexGrid

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "COL5_CHK"
    ''' <summary>
    ''' Work happens only while index 4 is empty: column 5 picks a default text for index 4, and any
    ''' other column just clears index 5.
    ''' </summary>
    Public Sub COL5_CHK(ByVal C5_ROW As Integer, ByVal C5_COL_NOW As Integer)
        Try
            If C5_COL_NOW = 5 Then '******* ãËé Check 1 ËÅÑ¡ËÅÑ¡
                If CStr(DG(C5_ROW, 4)) = "" Then
                    If Label1.Text = UP Then
                        ' In UP mode a 2-character value gets the first text, swapped for the
                        ' second when ระบบบนไม่เอาตัวล่าง is true.
                        If CStr(DG(C5_ROW, 1)).Length = 2 Then
                            DG(C5_ROW, 4) = "ÃÐºº·ÕÁà·àºÍÑ¡¤Ï"
                            If ระบบบนไม่เอาตัวล่าง Then
                                DG(C5_ROW, 4) = "ÃÐºº¤ÙáÅèä¢ËÇÂ"
                            End If
                        ElseIf CStr(DG(C5_ROW, 1)).Length = 3 Then
                            DG(C5_ROW, 4) = "ÃÐºº·ÕÁà·àºÍÑ¡¤Ï"
                        Else
                            ' Any other length blanks both entries.
                            DG(C5_ROW, 4) = ""
                            DG(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = DOWN Then
                        ' DOWN mode gives a default only for 2-character values.
                        If CStr(DG(C5_ROW, 1)).Length = 2 Then
                            DG(C5_ROW, 4) = "ÃÐºº¤ÙáÅèä¢ËÇÂ"
                        Else
                            DG(C5_ROW, 4) = ""
                            DG(C5_ROW, 5) = ""
                        End If
                    ElseIf Label1.Text = TOD Then
                        ' TOD and GROUP never get a default.
                        DG(C5_ROW, 4) = ""
                        DG(C5_ROW, 5) = ""
                    ElseIf Label1.Text = GROUP Then
                        DG(C5_ROW, 4) = ""
                        DG(C5_ROW, 5) = ""
                    End If
                End If
            Else
                If CStr(DG(C5_ROW, 4)) = "" Then
                    ' Without text at index 4, index 5 is kept empty.
                    DG(C5_ROW, 5) = ""
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

End Class
