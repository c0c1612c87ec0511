' Runs the form's background work and its cancellation: tallying bet amounts, renumbering grid
' entries, and picking a sound file for the media player. StartThread launches ProcessThread on
' thread t, which walks data_local.DataInDB and adds amounts into three groups of form-level
' totals, one group per mode. ProcessThread and ProcessThreadRows each bump a shared counter on
' entry and stop once that counter moves, so a newer call makes an older run quit at its next row.
' CancelThread and CancelThreadRows set a flag and abort t or tr if it is still running, and
' CancelThreadSound stops My.Computer.Audio playback.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports AxWMPLib
Imports CrystalDecisions.Windows.Forms
Imports System.Threading
Imports System.IO
Imports System.Data.OleDb
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form



    ''' <summary>
    ''' Maps the code held in n to one file under Path\Sound. Codes with no match, and "231", leave
    ''' the path empty, so the player is left untouched. Several codes share a file: "100", "191"
    ''' and "230" all pick file20.wma.
    ''' </summary>
    Private Sub ProcessThreadSound7()

        Dim SoundPath As String = ""

        If n = "11" Then
            SoundPath = Path & "\Sound\file07.wma"
        ElseIf n = "21" Then
            SoundPath = Path & "\Sound\file27.wma"
        ElseIf n = "12" Then
            SoundPath = Path & "\Sound\file08.wma"
        ElseIf n = "22" Then
            SoundPath = Path & "\Sound\file28.wma"
        ElseIf n = "13" Then
            SoundPath = Path & "\Sound\file09.wma"
        ElseIf n = "23" Then
            SoundPath = Path & "\Sound\file29.wma"
        ElseIf n = "14" Then
            SoundPath = Path & "\Sound\file10.wma"
        ElseIf n = "24" Then
            SoundPath = Path & "\Sound\file30.wma"
        ElseIf n = "15" Then
            SoundPath = Path & "\Sound\file11.wma"
        ElseIf n = "25" Then
            SoundPath = Path & "\Sound\file31.wma"
        ElseIf n = "16" Then
            SoundPath = Path & "\Sound\file12.wma"
        ElseIf n = "26" Then
            SoundPath = Path & "\Sound\file32.wma"
        ElseIf n = "100" Then
            SoundPath = Path & "\Sound\file20.wma"
        ElseIf n = "109" Then
            SoundPath = Path & "\Sound\file17.wma"
        ElseIf n = "110" Then
            SoundPath = Path & "\Sound\file18.wma"
        ElseIf n = "111" Then
            SoundPath = Path & "\Sound\file17.wma"
        ElseIf n = "180" Then

            SoundPath = Path & "\Sound\file01.wma"

        ElseIf n = "190" Then
            SoundPath = Path & "\Sound\file23.wma"
        ElseIf n = "191" Then
            SoundPath = Path & "\Sound\file20.wma"
        ElseIf n = "192" Then
            SoundPath = Path & "\Sound\file18.wma"
        ElseIf n = "193" Then
            SoundPath = Path & "\Sound\file26.wma"
        ElseIf n = "230" Then
            SoundPath = Path & "\Sound\file20.wma"
        ElseIf n = "231" Then
        ElseIf n = "240" Then
            SoundPath = Path & "\Sound\file15.wma"
        ElseIf n = "241" Then
            SoundPath = Path & "\Sound\file16.wma"
        End If


        If Not SoundPath = "" Then
            ' The player is taken as the first child of PanelAudio, so that panel must hold an
            ' AxWindowsMediaPlayer at index 0 or the cast throws.
            Dim music As AxWindowsMediaPlayer = CType(Me.PanelAudio.Controls(0), AxWindowsMediaPlayer)
            music.URL = SoundPath
        End If

    End Sub


    ''' <summary>
    ''' Numbers entries from 1 upward in Item(j, 0), counting only those whose Item(j, 1) text is
    ''' shorter than 5 characters. Each longer or unreadable entry raises skip, so later numbers
    ''' close the gap. Example: short, long, short gives 1, nothing, then 2, since j=3 writes 3 - 1.
    ''' </summary>
    Private Sub ProcessThreadRows()

        ' Each call takes a new run number. If another call increments ThredRows meanwhile, the
        ' check inside the loop sees the change and this run stops, leaving the remaining numbers
        ' as they were.
        ThredRows = ThredRows + 1
        Dim TR2 As String = ThredRows
        Dim skip As Integer = 0

        ' The loop starts at 1, so index 0 is never numbered.
        For j As Integer = 1 To DG.Rows.Count - 1
            If ThredRows = TR2 Then
                Try
                    ' A Nothing value makes xxx.Length throw, and the catch then counts that entry
                    ' as skipped, the same as a long one.
                    Dim xxx As String = DG.Item(j, 1)

                    If xxx.Length < 5 Then
                        DG.Item(j, 0) = j - skip
                    Else
                        skip += 1
                    End If

                Catch ex As Exception
                    skip += 1
                End Try

            Else
                Exit Sub
            End If
        Next


    End Sub

    ''' <summary>
    ''' Does the same renumbering as ProcessThreadRows, but with no run-number check and with a
    ''' 10-character limit.
    ''' </summary>
    Private Sub RunRows()
        Dim skip As Integer = 0
        For j As Integer = 1 To DG.Rows.Count - 1
            ' The default text is 23 characters long, so an entry whose Item(j, 1) equals Nothing
            ' is counted as skipped rather than numbered.
            Dim xxx As String = "sample_placeholder_text"
            If DG.Item(j, 1) <> Nothing Then
                xxx = DG.Item(j, 1)
            End If
            If xxx.Length < 10 Then
                DG.Item(j, 0) = j - skip
            Else
                skip += 1
            End If

        Next
    End Sub

    Public Sub StartThread()
        t = New Thread(AddressOf ProcessThread)
        ' IsBackground lets the process exit without waiting for this thread.
        t.IsBackground = True
        ' tc is cleared before Start, so a flag left set by an earlier CancelThread does not carry
        ' over to the new run.
        tc = False
        t.Start()
    End Sub
    Private Sub ProcessThread()
        ' Uses the same run-number scheme as ProcessThreadRows: a newer ProcessThread call changes
        ' ThredNo, and this loop leaves at its next row.
        ThredNo = ThredNo + 1
        Dim ThNo As String = ThredNo
        Dim tmp_LAST_NUM As String = LAST_NUM
        ' All nine totals are zeroed first, so a run that is cut short leaves partial totals
        ' rather than stale ones.
        L2upT = 0 : L2up_cT = 0 : L2up_pT = 0
        L2upT2 = 0 : L2up_cT2 = 0 : L2up_pT2 = 0
        L2upT3 = 0 : L2up_cT3 = 0 : L2up_pT3 = 0
        Dim LottoNo As Object = ""
        Dim L2num As Object = ""
        Dim pid As Object = ""
        Dim pageNo As Object = ""
        Dim TOP_NUM As Object = ""
        Dim BetType As Object = ""
        Try
            For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                If ThNo <> ThredNo Then Exit For
                Try
                    ' A row whose Nper equals a mode marker only switches L_MODE. Exit Try jumps
                    ' past End Try to Next, so the marker row itself adds nothing. Because L_MODE
                    ' is a field, rows before the first marker use whatever mode an earlier run
                    ' left behind.
                    If data_local.DataInDB.Rows(i)("Nper").ToString = UP Or _
                        data_local.DataInDB.Rows(i)("Nper").ToString = DOWN Or _
                        data_local.DataInDB.Rows(i)("Nper").ToString = TOD Or _
                        data_local.DataInDB.Rows(i)("Nper").ToString = GROUP Then
                        L_MODE = data_local.DataInDB.Rows(i)("Nper").ToString
                        Exit Try
                    End If


                    ' A Bet value can also switch the mode, and the same row is then tallied under
                    ' that new mode.
                    If data_local.DataInDB.Rows(i)("Bet").ToString = "BetUP" Then
                        L_MODE = UP
                    ElseIf data_local.DataInDB.Rows(i)("Bet").ToString = "BetDOWN" Then
                        L_MODE = DOWN
                    ElseIf data_local.DataInDB.Rows(i)("Bet").ToString = "BetTOD" Then
                        L_MODE = TOD
                    ElseIf data_local.DataInDB.Rows(i)("Bet").ToString = "BetGroup" Then
                        L_MODE = GROUP
                    End If


                    ' UP, DOWN and TOD each feed their own three totals. GROUP sets the mode but
                    ' has no branch here, so its rows add nothing.
                    If L_MODE = UP Then
                        LottoNo = data_local.DataInDB.Rows(i)("Nper").ToString
                        L2num = data_local.DataInDB.Rows(i)("Top").ToString
                        pid = data_local.DataInDB.Rows(i)("pid").ToString
                        pageNo = data_local.DataInDB.Rows(i)("pageNo").ToString
                        TOP_NUM = data_local.DataInDB.Rows(i)("code").ToString
                        BetType = data_local.DataInDB.Rows(i)("Bet").ToString

                        ' An empty Nper ends the whole scan, not just this row. An empty Top
                        ' counts as 0.
                        If LottoNo = "" Then Exit For
                        If L2num = "" Then L2num = 0
                        If pid = "" Then pid = 0
                        ' Only 4-character Nper values count. Each one adds Top to the overall
                        ' total, adds it to the second total when pageNo equals รหัสบุคคล, and
                        ' adds it to the third only when code also equals แผ่นที่. Example: Top
                        ' "50" with a matching pageNo but a different code adds 50 to L2upT and
                        ' L2up_cT only.
                        If LottoNo.Length = 4 Then
                            ' A Top that CDec cannot read throws before any total is assigned, and
                            ' the empty Catch drops that row without ending the scan.
                            L2upT = CDec(L2upT) + CDec(L2num)
                            If pageNo = รหัสบุคคล Then
                                L2up_cT = CDec(L2up_cT) + CDec(L2num)
                                If TOP_NUM = แผ่นที่ Then
                                    L2up_pT = CDec(L2up_pT) + CDec(L2num)
                                End If
                            End If
                            If BetType = "" Then
                            End If
                        End If
                    ElseIf L_MODE = DOWN Then

                        LottoNo = data_local.DataInDB.Rows(i)("Nper").ToString
                        L2num = data_local.DataInDB.Rows(i)("Top").ToString
                        pid = data_local.DataInDB.Rows(i)("pid").ToString
                        pageNo = data_local.DataInDB.Rows(i)("pageNo").ToString
                        TOP_NUM = data_local.DataInDB.Rows(i)("code").ToString
                        BetType = data_local.DataInDB.Rows(i)("Bet").ToString

                        If LottoNo = "" Then Exit For
                        If L2num = "" Then L2num = 0
                        If pid = "" Then pid = 0
                        If LottoNo.Length = 4 Then
                            L2upT2 = CDec(L2upT2) + CDec(L2num)
                            If pageNo = รหัสบุคคล Then
                                L2up_cT2 = CDec(L2up_cT2) + CDec(L2num)
                                If TOP_NUM = แผ่นที่ Then
                                    L2up_pT2 = CDec(L2up_pT2) + CDec(L2num)
                                End If
                            End If
                            If BetType = "" Then
                            End If
                        End If

                    ElseIf L_MODE = TOD Then


                        LottoNo = data_local.DataInDB.Rows(i)("Nper").ToString
                        L2num = data_local.DataInDB.Rows(i)("Top").ToString
                        pid = data_local.DataInDB.Rows(i)("pid").ToString
                        pageNo = data_local.DataInDB.Rows(i)("pageNo").ToString
                        TOP_NUM = data_local.DataInDB.Rows(i)("code").ToString
                        BetType = data_local.DataInDB.Rows(i)("Bet").ToString

                        If LottoNo = "" Then Exit For
                        If L2num = "" Then L2num = 0
                        If pid = "" Then pid = 0
                        If LottoNo.Length = 4 Then
                            L2upT3 = CDec(L2upT3) + CDec(L2num)
                            If pageNo = รหัสบุคคล Then
                                L2up_cT3 = CDec(L2up_cT3) + CDec(L2num)
                                If TOP_NUM = แผ่นที่ Then
                                    L2up_pT3 = CDec(L2up_pT3) + CDec(L2num)
                                End If
                            End If

                            If BetType = "" Then
                            End If
                        End If
                    End If
                Catch

                End Try
            Next
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Sets tcr, then aborts tr only if Join(0) reports it still running. It returns without
    ''' waiting for tr to end.
    ''' </summary>
    Private Sub CancelThreadRows()
        If Not tr Is Nothing Then
            tcr = True
            If Not tr.Join(0) Then
                tr.Abort()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like CancelThreadRows but for t. After Abort it blocks on Join until the thread has
    ''' ended, so the totals are no longer being written once this returns.
    ''' </summary>
    Private Sub CancelThread()
        If Not t Is Nothing Then
            tc = True
            If Not t.Join(0) Then
                t.Abort()
                t.Join()
            End If
        End If
    End Sub

    Private Sub CancelThreadSound()

        ' Stops only sound played through My.Computer.Audio. It does not touch the media player in
        ' PanelAudio that ProcessThreadSound7 sets.
        My.Computer.Audio.Stop()

    End Sub

End Class
