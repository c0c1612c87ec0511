' Builds and shows a pop-up of number combinations taken from the grid's selected cell, controls
' how the form closes and activates, and writes a text backup of the loaded result rows.
' ShowLoadAlert reads DG and sets LottoModule.ART1 and ART2 before it creates and shows an
' AlertCustom. Closing stops the timers, can be cancelled once while ISCLICK is set, and then
' shows frmMain1. StartThreadBackup runs Auto_Backup on a background thread. Auto_Backup compares
' lastTotalBackup with the row count of LottoModule.data_local.DataInDB and skips the work when
' the count is unchanged.
Partial Public Class FrmLottoSP4_server
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "UDP APP"


    Private Sub ShowLoadAlert()
        ' Collects the combinations as strings; each branch checks the list before adding, so
        ' duplicates are left out and the order of first appearance is kept.
        Dim arr As New ArrayList
        Dim n As Integer = 0
        ' Any failure reading the cell, such as no row or an empty cell, leaves n at 0, so nothing
        ' is built and no alert appears; a one-character value also shows nothing.
        Try
            n = DG(DG.Row, 1).ToString().Length
        Catch ex As Exception
        End Try
        If n = 2 Then
            Dim str1 As String = DG(DG.Row, 1)
            ' With two equal digits, reversing gives the same pair, so the three patterns are
            ' built for one order only. Example "11": X11 gives 10 strings, 1X1 adds 9 because 111
            ' already exists, and 11X adds 9, for 28 in all.
            If str1(0) = str1(1) Then
                For i As Integer = 0 To 9
                    arr.Add(i & str1)
                Next
                For i As Integer = 0 To 9
                    Dim bf As Boolean = False
                    For k As Integer = 0 To arr.Count - 1
                        If arr(k) = str1(0) & i & str1(1) Then
                            bf = True
                        End If
                    Next
                    If bf = False Then arr.Add(str1(0) & i & str1(1))
                Next
                For i As Integer = 0 To 9
                    Dim bf As Boolean = False
                    For k As Integer = 0 To arr.Count - 1
                        If arr(k) = str1 & i Then
                            bf = True
                        End If
                    Next
                    If bf = False Then arr.Add(str1 & i)
                Next
            Else
                ' With different digits, the same three patterns (a digit in front, in the middle,
                ' at the end) are built for the pair and then again for its reversal.
                For i As Integer = 0 To 9
                    arr.Add(i & str1)
                Next
                For i As Integer = 0 To 9
                    Dim bf As Boolean = False
                    For k As Integer = 0 To arr.Count - 1
                        If arr(k) = str1(0) & i & str1(1) Then
                            bf = True
                        End If
                    Next
                    If bf = False Then arr.Add(str1(0) & i & str1(1))
                Next
                For i As Integer = 0 To 9
                    Dim bf As Boolean = False
                    For k As Integer = 0 To arr.Count - 1
                        If arr(k) = str1 & i Then
                            bf = True
                        End If
                    Next
                    If bf = False Then arr.Add(str1 & i)
                Next
                ' Swaps the two digits so the next three loops repeat the patterns for the
                ' reversed pair, e.g. "12" becomes "21".
                str1 = str1(1) & str1(0)
                For i As Integer = 0 To 9
                    Dim bf As Boolean = False
                    For k As Integer = 0 To arr.Count - 1
                        If arr(k) = i & str1 Then
                            bf = True
                        End If
                    Next
                    If bf = False Then arr.Add(i & str1)
                Next
                For i As Integer = 0 To 9
                    Dim bf As Boolean = False
                    For k As Integer = 0 To arr.Count - 1
                        If arr(k) = str1(0) & i & str1(1) Then
                            bf = True
                        End If
                    Next
                    If bf = False Then arr.Add(str1(0) & i & str1(1))
                Next
                For i As Integer = 0 To 9
                    Dim bf As Boolean = False
                    For k As Integer = 0 To arr.Count - 1
                        If arr(k) = str1 & i Then
                            bf = True
                        End If
                    Next
                    If bf = False Then arr.Add(str1 & i)
                Next
            End If
        ElseIf n = 3 Then
            Dim str1 As String = DG(DG.Row, 1)
            ' Three digits give the six orderings of their positions; with a repeated digit, e.g.
            ' "112", only three distinct strings survive the duplicate check.
            For i As Integer = 1 To 6
                Dim str2 As String = ""
                If i = 1 Then
                    str2 = str1
                ElseIf i = 2 Then
                    str2 = str1(0) & str1(2) & str1(1)
                ElseIf i = 3 Then
                    str2 = str1(1) & str1(0) & str1(2)
                ElseIf i = 4 Then
                    str2 = str1(1) & str1(2) & str1(0)
                ElseIf i = 5 Then
                    str2 = str1(2) & str1(0) & str1(1)
                ElseIf i = 6 Then
                    str2 = str1(2) & str1(1) & str1(0)
                End If
                Dim bf As Boolean = False
                For k As Integer = 0 To arr.Count - 1
                    If arr(k) = str2 Then
                        bf = True
                    End If
                Next
                If bf = False Then arr.Add(str2)
            Next
        ElseIf n >= 4 Then
            Dim str1 As String = DG(DG.Row, 1)
            ' Four or more characters: each ordered pick of three different positions i, j, k
            ' gives one three-digit string, e.g. "1234" gives 4×3×2 = 24 before duplicates are
            ' dropped.
            For i As Integer = 0 To str1.Length - 1
                Dim str2 As String = ""
                For j As Integer = 0 To str1.Length - 1
                    str2 = i
                    Dim is_found As Boolean = False
                    ' Skips j when its digit appears in the decimal text of i.
                    For k As Integer = 0 To str2.Length - 1
                        If str2(k) = j.ToString Then
                            is_found = True
                        End If
                    Next
                    If is_found = True Then Continue For
                    For k As Integer = 0 To str1.Length - 1
                        str2 = i & j
                        Dim is_found2 As Boolean = False
                        For k2 As Integer = 0 To str2.Length - 1
                            If str2(k2) = k.ToString Then
                                is_found2 = True
                            End If
                        Next
                        If is_found2 = True Then Continue For
                        str2 = str2 & k
                        ' str2 now holds the three position numbers as text; each character is
                        ' converted back to an index into str1 to pick that digit.
                        str2 = str1(str2(0).ToString) & str1(str2(1).ToString) & str1(str2(2).ToString)
                        Dim iss As Boolean = False
                        For k3 As Integer = 0 To arr.Count - 1
                            If arr(k3) = str2 Then
                                iss = True
                            End If
                        Next
                        If iss = False Then arr.Add(str2)
                    Next
                Next
            Next
        End If
        ' Results are published only for values longer than one character. ART1 holds the count
        ' and ART2 the comma-joined list, and both are set before the alert is created.
        If n > 1 Then
            LottoModule.ART1 = arr.Count
            For i As Integer = 0 To arr.Count - 1
                If i = 0 Then
                    LottoModule.ART2 = arr(i)
                Else
                    LottoModule.ART2 &= "," & arr(i)
                End If
            Next
            m_AlertOnLoad = New AlertCustom
            ' Places the alert in the bottom-right corner of the working area of the screen that
            ' shows this form, and lets it close itself after the timeout.
            Dim workingArea As Drawing.Rectangle = Screen.GetWorkingArea(Me)
            m_AlertOnLoad.Location = New Drawing.Point(workingArea.Right - m_AlertOnLoad.Width, workingArea.Bottom - m_AlertOnLoad.Height)
            m_AlertOnLoad.AutoClose = True
            m_AlertOnLoad.AutoCloseTimeOut = 10
            m_AlertOnLoad.AlertAnimation = DevComponents.DotNetBar.eAlertAnimation.BottomToTop
            m_AlertOnLoad.AlertAnimationDuration = 0
            m_AlertOnLoad.Show(False)
        End If
    End Sub

    Private Sub FrmLottoSP4_server_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When IS_SHOW_NEW is set, closing this form calls the main form's ButtonItem6 handler
        ' directly, with no sender or event args.
        If IS_SHOW_NEW = True Then
            frmMain1.ButtonItem6_Click_1(Nothing, Nothing)
        End If
    End Sub

    Private Sub FrmLottoSP4_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timers are stopped first so that none of them fires while the form shuts down.
        TimerAuto.Enabled = False
        TimerShowSum.Enabled = False
        Timeronline.Enabled = False
        ' A pending ISCLICK cancels this one close request and restarts two of the timers;
        ' Timeronline stays off. The flag is cleared, so the next close goes ahead.
        If ISCLICK = True Then
            ISCLICK = False
            e.Cancel = True
            TimerAuto.Enabled = True
            TimerShowSum.Enabled = True
        End If
        ' Runs whether or not the close was cancelled, so the main form is shown either way.
        frmMain1.Show()
    End Sub

    Public Sub loadkeep()
        Dim ds As DataSet
        ds = connect("select * from PUBLIC_USER")
        ' Each row is added as created_date_id. Setting Text inside the loop leaves the last row's
        ' entry on display.
        ComboBox1.Items.Clear()
        For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
            ComboBox1.Items.Add(ds.Tables(0).Rows(i)("created_date") & "_" & ds.Tables(0).Rows(i)("id").ToString())
            ComboBox1.Text = ds.Tables(0).Rows(i)("created_date") & "_" & ds.Tables(0).Rows(i)("id").ToString()
        Next
    End Sub

#End Region
    Private Sub frmMain1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' ACT records whether this form is the active window.
        ACT = True
    End Sub

    Private Sub frmMain1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ACT = False
    End Sub

    Public Sub StartThreadBackup()
        thbackup1 = New Threading.Thread(AddressOf Auto_Backup)
        ' A background thread, so an unfinished backup does not keep the application running.
        thbackup1.IsBackground = True
        thbackup1.Start()
    End Sub
    Public Sub Auto_Backup()
        ' THực hiển backup dữ liệu
        Dim ds As DataSet

        ' Only the row count is compared, so the file is rewritten only when rows were added or
        ' removed since the last successful backup.
        If lastTotalBackup = LottoModule.data_local.DataInDB.Rows.Count Then Exit Sub

        Try
            If Not IO.Directory.Exists(LottoModule.Path & "backup") Then IO.Directory.CreateDirectory(LottoModule.Path & "backup")
            ' One file per day; the StreamWriter overwrites it because append is False, so a later
            ' backup on the same day replaces the earlier one.
            Dim fileBackup As String = LottoModule.Path & "backup\Log_" & Format(Date.Now, "yyyy_MM_dd") & ".txt"
            Using Sw As New IO.StreamWriter(fileBackup, False, System.Text.Encoding.UTF8)
            Sw.AutoFlush = True
            Dim allData As String = ""
            ds = connect("select * from DB_THANGTRUOC")
            For i As Integer = 0 To LottoModule.data_local.DataInDB.Rows.Count - 1
                ' Fixed placeholder texts that are written when no DB_THANGTRUOC row has the same
                ' NGAY value.
                Dim ngaythang As String = "Không tìm thấy kết quả 50 giải"
                Dim kquasoxo As String = "Mã số xổ"
                Dim masoLaDB As String = ""
                For k As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    ' Takes the first row with a matching date. The full inner scan makes the work
                    ' grow as rows times DB_THANGTRUOC rows.
                    If ds.Tables(0).Rows(k)("NGAY") = LottoModule.data_local.DataInDB.Rows(i)("Ngay") Then
                        ngaythang = ds.Tables(0).Rows(k)("NGAY")
                        kquasoxo = ds.Tables(0).Rows(k)("MA_KQ")
                        masoLaDB = ds.Tables(0).Rows(k)("MA_DB")
                        Exit For
                    End If
                Next
                ' Writes one tab-separated line per row: the serial, the five numbers plus soDB,
                ' the date and weekday, then the matched date and MA_KQ,MA_DB.
                Sw.WriteLine("SERI: " & LottoModule.data_local.DataInDB.Rows(i)("SERI") & vbTab _
                & LottoModule.data_local.DataInDB.Rows(i)("so1") & "," & LottoModule.data_local.DataInDB.Rows(i)("so2") & "," & LottoModule.data_local.DataInDB.Rows(i)("so3") & "," _
                 & LottoModule.data_local.DataInDB.Rows(i)("so4") & "," & LottoModule.data_local.DataInDB.Rows(i)("so5") & "," & LottoModule.data_local.DataInDB.Rows(i)("soDB") & " - " _
                 & LottoModule.data_local.DataInDB.Rows(i)("Ngay") & vbTab & LottoModule.data_local.DataInDB.Rows(i)("Thu") & " - " _
                & ngaythang & vbTab & kquasoxo & "," & masoLaDB & "")
            Next
            End Using
            ' Set only after the file is written. On any exception it stays unchanged and the
            ' error is swallowed, so the next call tries again.
            lastTotalBackup = LottoModule.data_local.DataInDB.Rows.Count
        Catch ex As Exception

        End Try
    End Sub

End Class
