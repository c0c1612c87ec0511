' Takes the number in column 1 of the grid's current row, builds a list of related three-digit
' numbers from it, and shows the list in a pop-up alert; it also handles the form's activation,
' deactivation and closing. The summary and error timers run only while the form is active.
' Closing can be cancelled once through the ISCLICK flag. Otherwise it raises StopThread, saves
' state, stops timers and threads, and runs a backup when the row count of data_local.DataInDB
' differs from BackUpRows.
Imports System.Threading
Imports DevComponents
Imports C1.Win.C1FlexGrid
Imports DevComponents.DotNetBar

Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    Dim Dataอั้น As DataSet

    Private Sub ShowLoadAlert()

        Dim ar As New ArrayList
        Dim countnum As Integer = 0
        Try
            ' If the cell is empty or reading it throws, countnum stays 0, no branch runs and no
            ' alert is shown.
            countnum = DG.Item(DG.Row, 1).ToString.Length
        Catch ex As Exception
        End Try

        If countnum = 1 Then 'ถ่าถ้าคลิกเลขเดียว
            Dim _num As String = DG.Item(DG.Row, 1)
            ' Every number from 000 to 999 whose three-digit text contains the clicked digit is
            ' added. For "5" that is 1000 − 9×9×9 = 271 numbers.
            For i As Integer = 0 To 999
                If Format(i, "000").ToString.IndexOf(_num) <> -1 Then
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To ar.Count - 1
                        If ar(j) = Format(i, "000").ToString Then
                            ISHAVE = True
                            Exit For
                        End If
                    Next
                    If ISHAVE = False Then ar.Add(Format(i, "000").ToString)
                End If
            Next
        ElseIf countnum = 2 Then 'ถ่าถ้าคลิกเลข 2 ตัว
            Dim _num As String = DG.Item(DG.Row, 1)
            ' A doubled pair such as "11" gets one digit inserted before it, between its digits,
            ' or after it: 011..911, then 101..191, then 110..119. 111 is kept once, so there are
            ' 28 numbers in all.
            If _num(0) = _num(1) Then 'คลิกเลข 2 ตัวเบิ้ล
                For i As Integer = 0 To 9
                    ar.Add(i & _num)
                Next
                For i As Integer = 0 To 9
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To ar.Count - 1
                        If ar(j) = _num(0) & i & _num(1) Then
                            ISHAVE = True
                        End If
                    Next
                    If ISHAVE = False Then ar.Add(_num(0) & i & _num(1))
                Next

                For i As Integer = 0 To 9
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To ar.Count - 1
                        If ar(j) = _num & i Then
                            ISHAVE = True
                        End If
                    Next
                    If ISHAVE = False Then ar.Add(_num & i)
                Next

            Else 'คลิกเลข 2 ตัวธรรมดา
                ' A plain pair such as "12" first gets the same three insertions. 112 and 122 come
                ' up again and are skipped.
                For i As Integer = 0 To 9
                    ar.Add(i & _num)
                Next
                For i As Integer = 0 To 9
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To ar.Count - 1
                        If ar(j) = _num(0) & i & _num(1) Then
                            ISHAVE = True
                        End If
                    Next
                    If ISHAVE = False Then ar.Add(_num(0) & i & _num(1))
                Next

                For i As Integer = 0 To 9
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To ar.Count - 1
                        If ar(j) = _num & i Then
                            ISHAVE = True
                        End If
                    Next
                    If ISHAVE = False Then ar.Add(_num & i)
                Next
                ' เเบบเเแกลับหลัง
                _num = _num(1) & _num(0)
                ' With the pair now reversed ("21"), the same three insertions run again, so both
                ' digit orders are covered. Numbers already present, such as 121 and 212, are
                ' skipped.
                For i As Integer = 0 To 9
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To ar.Count - 1
                        If ar(j) = i & _num Then
                            ISHAVE = True
                        End If
                    Next
                    If ISHAVE = False Then ar.Add(i & _num)
                Next

                For i As Integer = 0 To 9
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To ar.Count - 1
                        If ar(j) = _num(0) & i & _num(1) Then
                            ISHAVE = True
                        End If
                    Next
                    If ISHAVE = False Then ar.Add(_num(0) & i & _num(1))
                Next

                For i As Integer = 0 To 9
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To ar.Count - 1
                        If ar(j) = _num & i Then
                            ISHAVE = True
                        End If
                    Next
                    If ISHAVE = False Then ar.Add(_num & i)
                Next


            End If

        ElseIf countnum = 3 Then
            Dim _num As String = DG.Item(DG.Row, 1)

            ' The six orderings of the three digits are added. Repeated digits give duplicate
            ' orderings that are dropped, so "112" gives 3 numbers and "111" only one.
            For i As Integer = 1 To 6
                Dim _numnew As String = ""
                If i = 1 Then
                    _numnew = _num
                ElseIf i = 2 Then
                    _numnew = _num(0) & _num(2) & _num(1)
                ElseIf i = 3 Then
                    _numnew = _num(1) & _num(0) & _num(2)
                ElseIf i = 4 Then
                    _numnew = _num(1) & _num(2) & _num(0)
                ElseIf i = 5 Then
                    _numnew = _num(2) & _num(0) & _num(1)
                ElseIf i = 6 Then
                    _numnew = _num(2) & _num(1) & _num(0)
                End If

                Dim ISHAVE As Boolean = False
                For j As Integer = 0 To ar.Count - 1
                    If ar(j) = _numnew Then
                        ISHAVE = True
                    End If
                Next
                If ISHAVE = False Then ar.Add(_numnew)
            Next
        ElseIf countnum >= 4 Then
            'วิ่ง 3 ตัว(เอาเลขในคอลั่น 1 เซ็ต 3 ตัว วิ่งรอบ 3 ตัว)
            Dim _num As String = DG.Item(DG.Row, 1)
            ' c, i and k are positions in the clicked text, and the checks on the position string
            ' keep the three positions distinct. Every ordered choice of three positions is tried,
            ' which is 4×3×2 = 24 for a four-digit entry.
            For c As Integer = 0 To _num.Length - 1
                Dim _numnew As String = ""
                For i As Integer = 0 To _num.Length - 1
                    ' Assigning the Integer to a String turns position c into its digit text. The
                    ' test below therefore compares characters of position numbers, not the
                    ' entered digits.
                    _numnew = c
                    Dim ISHAVE As Boolean = False
                    For j As Integer = 0 To _numnew.Length - 1
                        If _numnew(j) = i.ToString Then
                            ISHAVE = True
                        End If
                    Next
                    If Not ISHAVE Then
                        For k As Integer = 0 To _num.Length - 1
                            _numnew = c & i
                            Dim ISHAVE2 As Boolean = False
                            For j As Integer = 0 To _numnew.Length - 1
                                If _numnew(j) = k.ToString Then
                                    ISHAVE2 = True
                                End If
                            Next
                            If Not ISHAVE2 Then
                                _numnew = _numnew & k
                                ' Each character of the position string is turned back into an
                                ' index and replaced by the digit at that position. For example,
                                ' positions "021" on "1234" give "132". Equal digits at different
                                ' positions produce the same number, which the check below drops.
                                _numnew = _num(_numnew(0).ToString) & _num(_numnew(1).ToString) & _num(_numnew(2).ToString)
                                Dim ISHAVE3 As Boolean = False
                                For j As Integer = 0 To ar.Count - 1
                                    If ar(j) = _numnew Then
                                        ISHAVE3 = True
                                    End If
                                Next
                                If ISHAVE3 = False Then ar.Add(_numnew)
                            End If
                        Next
                    End If
                Next

            Next
        End If

        ' ART1 receives the number of results and ART2 the results joined by commas; both are set
        ' before the alert is created.
        If countnum > 0 Then
            ART1 = ar.Count
            For i As Integer = 0 To ar.Count - 1
                If i = 0 Then
                    ART2 = ar(i)
                Else
                    ART2 = ART2 & "," & ar(i)
                End If
            Next
            m_AlertOnLoad = New AlertCustom
            Dim workingArea As Rectangle = Screen.GetWorkingArea(Me)
            ' The alert is placed at the bottom-right corner of the working area of the screen
            ' that holds this form.
            m_AlertOnLoad.Location = New Point(workingArea.Right - m_AlertOnLoad.Width, workingArea.Bottom - m_AlertOnLoad.Height)
            ' The alert closes itself after an AutoCloseTimeOut of 10 and slides up from the
            ' bottom with zero animation duration.
            m_AlertOnLoad.AutoClose = True
            m_AlertOnLoad.AutoCloseTimeOut = 10
            m_AlertOnLoad.AlertAnimation = DotNetBar.eAlertAnimation.BottomToTop
            m_AlertOnLoad.AlertAnimationDuration = 0
            m_AlertOnLoad.Show(False)


        End If

    End Sub

    Private Sub FrmLottoSP4_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TimerISError.Enabled = True
        ' TimerISError and TimerShowSum run only while the form is active, with the summary
        ' interval set to delayKey plus 92.
        TimerShowSum.Interval = delayKey + 92
        TimerShowSum.Enabled = True

    End Sub

    ''' <summary>
    ''' Stops the two timers started on activation, so they do not run while another window has
    ''' focus.
    ''' </summary>
    Private Sub FrmLottoSP4_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        TimerISError.Enabled = False
        TimerShowSum.Enabled = False
    End Sub

    Private Sub FrmLottoSP4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When IS_SHOW_NEW is set, closing this form calls the main form's ButtonItem1 click
        ' handler with no sender or arguments.
        If IS_SHOW_NEW Then frmMain1.ButtonItem1_Click(Nothing, Nothing)
    End Sub

    Private Sub FrmLottoSP4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A set ISCLICK flag cancels this one close request and clears itself, so the next close
        ' goes through.
        If ISCLICK Then
            ISCLICK = False
            e.Cancel = True
            Exit Sub
        End If
        ' StopThread is raised and state is saved before the timers and threads are stopped.
        StopThread = True

        SAVE_State()

        StartPointState = 2
        StartSHowMenu = True

        ' The listed timers are switched off so none of them fires while the form shuts down.
        Timerเวลา.Enabled = False
        Timer_CHK_SERVER.Enabled = False
        TimerFind.Enabled = False
        Timerโพกัสแผ่น.Enabled = False
        TimerShowSum.Enabled = False
        TimerRow.Enabled = False
        Timer_RunKey.Enabled = False
        TimerCkhReg.Enabled = False
        Timer5.Enabled = False
        Timerโปรแกรมหลุด.Enabled = False
        Timerขยายหน้าจอ.Enabled = False
        TimerGoTORows.Enabled = False
        TimerISError.Enabled = False
        TimerPlaySoundArray.Enabled = False
        Timerเลขปิด.Enabled = False
        TimerError.Enabled = False
        TimerArt.Enabled = False
        Timeronline.Enabled = False

        ' Each Abort has its own Try, so a thread that is missing or cannot be aborted does not
        ' stop the other aborts or the saving below.
        Try
            tr.Abort()
        Catch ex As Exception
        End Try
        Try
            t.Abort()
        Catch ex As Exception
        End Try
        Try
            ts.Abort()
        Catch ex As Exception
        End Try

        CHK_แทรก()
        SAVE_อย่างง่าย()
        ' A backup runs only when the row count of data_local.DataInDB differs from BackUpRows.
        ' DoEvents lets the status panel paint before ProcessThreadBackup runs on this thread, and
        ' the form stays open until it returns.
        If BackUpRows <> data_local.DataInDB.Rows.Count Then
            PanelSHowError.Text = "กำลังสำรองข้อมูร"
            PanelSHowError.Visible = True
            Application.DoEvents()
            ProcessThreadBackup("")
            PanelSHowError.Visible = False
        End If
    End Sub

End Class
