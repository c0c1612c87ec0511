' Builds a set of three-digit strings from the text in column 1 of the grid's current row. It
' stores the count in ART1 and the joined list in ART2, then shows an alert in the bottom-right
' corner. The form's event handlers keep TimerISError running only while the form is active. A
' close can be cancelled once through the ISCLICK flag; otherwise closing raises StopThread,
' saves, and switches the remaining timers off. The sound setting follows ButtonSound's text.
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form


    Private Sub ShowLoadAlert()


        ' ARR1 holds each distinct result, and every branch scans it before adding, so nothing is
        ' added twice.
        Dim ARR1 As New ArrayList
        Dim XX1 As Integer = 0
        ' If the cell cannot be read, XX1 stays 0, no branch runs and no alert is shown.
        Try
            XX1 = DG(DG.Row, 1).ToString.Length
        Catch ex As Exception

        End Try


        If XX1 = 1 Then
            Dim STR1 As String = DG(DG.Row, 1)
            ' One digit gives every zero-padded number from 000 to 999 that contains it; for "7"
            ' that is 1000 − 9³ = 271 strings.
            For i = 0 To 999
                If Format(i, "000").ToString.IndexOf(STR1) <> -1 Then

                    Dim FF1 As Boolean = False
                    For j = 0 To ARR1.Count - 1
                        If ARR1(j) = Format(i, "000").ToString Then
                            FF1 = True
                            Exit For
                        End If
                    Next
                    If FF1 = False Then
                        ARR1.Add(Format(i, "000").ToString)
                    End If

                End If
            Next
        ElseIf XX1 = 2 Then
            Dim STR1 As String = DG(DG.Row, 1)
            ' A doubled pair gets a digit placed before, between and after it; "55" yields 10 + 9
            ' + 9 = 28 strings, because 555 is produced three times but kept once.
            If STR1(0) = STR1(1) Then
                For i = 0 To 9
                    ARR1.Add(i & STR1)
                Next
                For i = 0 To 9
                    Dim FF1 As Boolean = False
                    For j = 0 To ARR1.Count - 1
                        If ARR1(j) = STR1(0) & i & STR1(1) Then
                            FF1 = True
                        End If
                    Next
                    If FF1 = False Then
                        ARR1.Add(STR1(0) & i & STR1(1))
                    End If
                Next
                For i = 0 To 9
                    Dim FF1 As Boolean = False
                    For j = 0 To ARR1.Count - 1
                        If ARR1(j) = STR1 & i Then
                            FF1 = True
                        End If
                    Next
                    If FF1 = False Then
                        ARR1.Add(STR1 & i)
                    End If
                Next
            Else
                ' A pair of different digits gets the same three placements, first as given and
                ' then reversed; "12" yields 312, 132 and 123, and also 321, 231 and 213.
                For i = 0 To 9
                    ARR1.Add(i & STR1)
                Next
                For i = 0 To 9
                    Dim FF1 As Boolean = False
                    For j = 0 To ARR1.Count - 1
                        If ARR1(j) = STR1(0) & i & STR1(1) Then
                            FF1 = True
                        End If
                    Next
                    If FF1 = False Then
                        ARR1.Add(STR1(0) & i & STR1(1))
                    End If
                Next
                For i = 0 To 9
                    Dim FF1 As Boolean = False
                    For j = 0 To ARR1.Count - 1
                        If ARR1(j) = STR1 & i Then
                            FF1 = True
                        End If
                    Next
                    If FF1 = False Then
                        ARR1.Add(STR1 & i)
                    End If
                Next

                ' STR1 is swapped in place, so the following three loops repeat the placements for
                ' the reversed pair.
                STR1 = STR1(1) & STR1(0)
                For i = 0 To 9
                    Dim FF1 As Boolean = False
                    For j = 0 To ARR1.Count - 1
                        If ARR1(j) = i & STR1 Then
                            FF1 = True
                        End If
                    Next
                    If FF1 = False Then
                        ARR1.Add(i & STR1)
                    End If
                Next
                For i = 0 To 9
                    Dim FF1 As Boolean = False
                    For j = 0 To ARR1.Count - 1
                        If ARR1(j) = STR1(0) & i & STR1(1) Then
                            FF1 = True
                        End If
                    Next
                    If FF1 = False Then
                        ARR1.Add(STR1(0) & i & STR1(1))
                    End If
                Next
                For i = 0 To 9
                    Dim FF1 As Boolean = False
                    For j = 0 To ARR1.Count - 1
                        If ARR1(j) = STR1 & i Then
                            FF1 = True
                        End If
                    Next
                    If FF1 = False Then
                        ARR1.Add(STR1 & i)
                    End If
                Next
            End If

        ElseIf XX1 = 3 Then
            Dim STR1 As String = DG(DG.Row, 1)
            ' Three characters give their six orderings, deduplicated, so repeated digits shrink
            ' the set; "112" yields only 112, 121 and 211.
            For i = 1 To 6
                Dim STR2 As String = ""
                If i = 1 Then
                    STR2 = STR1
                ElseIf i = 2 Then
                    STR2 = STR1(0) & STR1(2) & STR1(1)
                ElseIf i = 3 Then
                    STR2 = STR1(1) & STR1(0) & STR1(2)
                ElseIf i = 4 Then
                    STR2 = STR1(1) & STR1(2) & STR1(0)
                ElseIf i = 5 Then
                    STR2 = STR1(2) & STR1(0) & STR1(1)
                ElseIf i = 6 Then
                    STR2 = STR1(2) & STR1(1) & STR1(0)
                End If

                Dim FF1 As Boolean = False
                For k = 0 To ARR1.Count - 1
                    If ARR1(k) = STR2 Then
                        FF1 = True
                    End If
                Next
                If FF1 = False Then
                    ARR1.Add(STR2)
                End If

            Next
        ElseIf XX1 >= 4 Then

            Dim STR1 As String = DG(DG.Row, 1)
            ' Four or more characters give every ordered choice of three distinct positions i, j
            ' and k; "1234" yields 4 × 3 × 2 = 24 strings.
            For i = 0 To STR1.Length - 1
                Dim STR2 As String = ""
                For j = 0 To STR1.Length - 1
                    ' STR2 holds the chosen positions as text, and a candidate position is skipped
                    ' when its digit already appears there, which keeps j and k apart from the
                    ' earlier picks; positions are compared one character at a time.
                    STR2 = i
                    Dim FF1 As Boolean = False
                    For k1 = 0 To STR2.Length - 1
                        If STR2(k1) = j.ToString Then
                            FF1 = True
                        End If
                    Next
                    If FF1 = True Then

                        Continue For
                    End If
                    For k = 0 To STR1.Length - 1
                        STR2 = i & j
                        Dim FF2 As Boolean = False
                        For k1 = 0 To STR2.Length - 1
                            If STR2(k1) = k.ToString Then
                                FF2 = True
                            End If
                        Next
                        If FF2 = True Then
                            Continue For
                        End If
                        STR2 = STR2 & k
                        ' Each position digit is turned back into an index into STR1, picking the
                        ' characters that form the result.
                        STR2 = STR1(STR2(0).ToString) & STR1(STR2(1).ToString) & STR1(STR2(2).ToString)
                        Dim FF3 As Boolean = False
                        For s As Integer = 0 To ARR1.Count - 1
                            If ARR1(s) = STR2 Then
                                FF3 = True
                            End If
                        Next
                        If FF3 = False Then
                            ARR1.Add(STR2)
                        End If
                    Next
                Next
            Next

        End If
        If XX1 > 0 Then

            ' ART2 is joined with "','" so that wrapping it in single quotes gives a list such as
            ' '123','132'.
            ART1 = ARR1.Count
            For i = 0 To ARR1.Count - 1
                If i = 0 Then
                    ART2 = ARR1(i)
                Else
                    ART2 = ART2 & "','" & ARR1(i)
                End If

            Next
            m_AlertOnLoad = New AlertCustom
            Dim screenBounds As Rectangle = Screen.GetWorkingArea(Me)
            With m_AlertOnLoad
                ' The alert's top-left point is set so that its lower-right corner meets the
                ' lower-right corner of the working area of the screen showing this form.
                .Location = New Point(screenBounds.Right - m_AlertOnLoad.Width, screenBounds.Bottom - m_AlertOnLoad.Height)
            End With
            m_AlertOnLoad.AutoClose = True
            ' The alert closes itself after a timeout of 10, and a zero animation duration means
            ' it appears without a visible slide.
            m_AlertOnLoad.AutoCloseTimeOut = 10
            m_AlertOnLoad.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.RightToLeft
            m_AlertOnLoad.AlertAnimationDuration = 0
            m_AlertOnLoad.Show(False)
        End If
    End Sub
    Private Sub FrmLottoSP4_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' TimerISError ticks only while this form is the active one; Deactivate stops it again.
        TimerISError.Enabled = True
    End Sub

    Private Sub FrmLottoSP4_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        TimerISError.Enabled = False
    End Sub

    Private Sub FrmLottoSP4_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' After the form has closed, the main form's ButtonItem1 handler is run again when
        ' IS_SHOW_NEW is set.
        If IS_SHOW_NEW = True Then
            frmMain1.ButtonItem1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub FrmLottoSP4_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' ISCLICK cancels exactly one close attempt and is cleared, so the next close goes ahead.
        If ISCLICK = True Then
            ISCLICK = False
            e.Cancel = True
        Else
            ' The timers stay enabled while CHK_แทรก and SAVE_อย่างง่าย run, and are switched off
            ' only after both calls return.
            StopThread = True
            CHK_แทรก()
            SAVE_อย่างง่าย()

            Timerเลขปิด.Enabled = False
            Timer_Backup.Enabled = False
            TimerCkhReg.Enabled = False
            Timer_CHK_SERVER.Enabled = False
            TimerShowSum.Enabled = False

        End If
    End Sub

    Private Sub ButtonSound_TextChanged(sender As Object, e As EventArgs) Handles ButtonSound.TextChanged
        ' Only the exact text "up" turns sound on; any other text turns it off.
        If ButtonSound.Text = "up" Then
            USE_SSSSOOUND = True
        Else
            USE_SSSSOOUND = False
        End If
    End Sub
End Class
