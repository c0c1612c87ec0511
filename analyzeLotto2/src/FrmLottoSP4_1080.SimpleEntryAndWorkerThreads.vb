' Saves and restores the simple-entry options as a text file with one Boolean per line, and runs
' short background threads for sound playback, row renumbering and backup writing. Load relies on
' the line order written by save, so the ten values must stay in the same positions in both. Each
' Start routine creates a new background thread and clears its companion flag before starting it.
' The row thread uses the shared counter ThredRows so that a newer run stops an older one.
Imports System.IO
Imports System.Threading

Partial Public Class FrmLottoSP4_1080
    Inherits DevComponents.DotNetBar.Office2007Form

    Sub SAVE_อย่างง่าย()
        ' File.CreateText overwrites any earlier file. The order of the WriteLine calls below
        ' defines line numbers 1 to 10 that load_กรอกอย่าง่าย reads back.
        Dim oWrite As StreamWriter = File.CreateText(Path & "Format_Easy.txt")

        oWrite.WriteLine(CheckBoxMoney.Checked)
        oWrite.WriteLine(Check2UP.Checked)
        oWrite.WriteLine(Check2Down.Checked)
        oWrite.WriteLine(Check2Tod.Checked)
        oWrite.WriteLine(Check3UP.Checked)
        oWrite.WriteLine(Check3Down.Checked)
        oWrite.WriteLine(CheckBox3Tod.Checked)
        oWrite.WriteLine(Panel_กรอกอย่างง่าย.Visible)
        oWrite.WriteLine(CheckBoxCal.Checked)
        oWrite.WriteLine(CheckBoxKabEach.Checked)
        oWrite.Close()
    End Sub
    Sub load_กรอกอย่าง่าย()
        ' When there is no file yet, the current control states are written first, so the read
        ' below always finds a file.
        If File.Exists(Path & "Format_Easy.txt") = False Then
            SAVE_อย่างง่าย()
        End If
        Dim iRead As StreamReader = New StreamReader(Path & "Format_Easy.txt", False)
        Dim sDataIn As String = iRead.ReadToEnd
        iRead.Close()
        ' WriteLine ends lines with CrLf on Windows, so splitting on vbCrLf returns the saved
        ' values plus one trailing empty entry.
        Dim sDatalines As String() = Split(sDataIn, vbCrLf)

        Dim i As Integer = 1
        For Each lines As String In sDatalines
            ' Empty entries are skipped, but i is still incremented below, so each value keeps its
            ' position number.
            If lines <> "" Then

                If i = 1 Then
                    Try
                        ' CBool accepts "True" and "False". Any other text throws, and the empty
                        ' Catch leaves the control as it was.
                        CheckBoxMoney.Checked = CBool(lines)
                    Catch
                    End Try


                ElseIf i = 2 Then
                    Try
                        Check2UP.Checked = CBool(lines)
                    Catch
                    End Try
                ElseIf i = 3 Then
                    Try
                        Check2Down.Checked = CBool(lines)
                    Catch
                    End Try
                ElseIf i = 4 Then
                    Try
                        Check2Tod.Checked = CBool(lines)
                    Catch
                    End Try
                ElseIf i = 5 Then
                    Try
                        Check3UP.Checked = CBool(lines)
                    Catch
                    End Try
                ElseIf i = 6 Then
                    Try
                        Check3Down.Checked = CBool(lines)
                    Catch
                    End Try
                ElseIf i = 7 Then
                    Try
                        CheckBox3Tod.Checked = CBool(lines)
                    Catch
                    End Try
                ElseIf i = 8 Then
                    Try
                        ' The panel is only ever shown here, by calling the button handler. A
                        ' saved False does nothing, so the panel keeps whatever visibility it
                        ' already has.
                        If CBool(lines) = True Then
                            ButtonX3_Click(Nothing, Nothing)
                        End If
                    Catch
                    End Try
                ElseIf i = 9 Then
                    Try
                        CheckBoxCal.Checked = CBool(lines)
                    Catch
                    End Try
                ElseIf i = 10 Then
                    Try
                        CheckBoxKabEach.Checked = CBool(lines)
                    Catch
                    End Try
                End If
            End If
            i += 1
        Next
        If CheckBoxCal.Checked = True Then
            Label42.Text = "(คูณก่อน)"
        Else
            Label42.Text = "(บวกแล้วคูณ)"
        End If


    End Sub

#Region "Thred ทำงาน"

    Sub StartThreadSound()

        'ถ้าไม่เลือกพูด และ ไม่ใช้เสียง save เลย Exit Sub 

        If CheckBox1.Checked = False And n <> "save.wav" Then Exit Sub
        ts = New Thread(AddressOf ProcessThreadSound)
        ts.IsBackground = True 'ให้ Kill Thread เมื่อ Form ปิด
        tcs = False 'Thread ตรวจสอบทำงาน
        ts.Start()
    End Sub
    Private Sub ProcessThreadSound()

        ' Stops any sound already playing, so a rapid new request cuts off the previous one rather
        ' than overlapping it.
        My.Computer.Audio.Stop() 'หยุดเสียง

        ' Background mode returns at once, so the thread ends as soon as playback starts. Some
        ' names share a resource, for example kab.wav and kabe.wav. An unmatched n only stops the
        ' current audio.
        If n = "0.wav" Then
            My.Computer.Audio.Play(My.Resources._0, AudioPlayMode.Background)
        ElseIf n = "1.wav" Then
            My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
        ElseIf n = "2.wav" Then
            My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
        ElseIf n = "3.wav" Then
            My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
        ElseIf n = "4.wav" Then
            My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
        ElseIf n = "5.wav" Then
            My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
        ElseIf n = "6.wav" Then
            My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
        ElseIf n = "7.wav" Then
            My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
        ElseIf n = "8.wav" Then
            My.Computer.Audio.Play(My.Resources._8, AudioPlayMode.Background)
        ElseIf n = "9.wav" Then
            My.Computer.Audio.Play(My.Resources._9, AudioPlayMode.Background)

        ElseIf n = "hu.wav" Then
            My.Computer.Audio.Play(My.Resources.han, AudioPlayMode.Background)
        ElseIf n = "jude.wav" Then
            My.Computer.Audio.Play(My.Resources.jud, AudioPlayMode.Background)
        ElseIf n = "ling.wav" Then
            My.Computer.Audio.Play(My.Resources.llang, AudioPlayMode.Background)
        ElseIf n = "kab.wav" Then
            My.Computer.Audio.Play(My.Resources.kab, AudioPlayMode.Background)
        ElseIf n = "to.wav" Then
            My.Computer.Audio.Play(My.Resources.ttod, AudioPlayMode.Background)
        ElseIf n = "kabe.wav" Then
            My.Computer.Audio.Play(My.Resources.kab, AudioPlayMode.Background)
        ElseIf n = "taokab.wav" Then
            My.Computer.Audio.Play(My.Resources.taokub, AudioPlayMode.Background)
        ElseIf n = "bon.wav" Then
            My.Computer.Audio.Play(My.Resources.bon, AudioPlayMode.Background)
        ElseIf n = "blang.wav" Then
            My.Computer.Audio.Play(My.Resources.llang, AudioPlayMode.Background)
        ElseIf n = "ttod.wav" Then
            My.Computer.Audio.Play(My.Resources.ttod, AudioPlayMode.Background)
        ElseIf n = "lang.wav" Then
            My.Computer.Audio.Play(My.Resources.laksud, AudioPlayMode.Background)
        ElseIf n = "llang.wav" Then
            My.Computer.Audio.Play(My.Resources.llang, AudioPlayMode.Background)
        ElseIf n = "save.wav" Then
            If USE_SAVE_SOUND = True Then
                My.Computer.Audio.Play(My.Resources.save, AudioPlayMode.Background)
            End If

        ElseIf n = "people.wav" Then
            My.Computer.Audio.Play(My.Resources.people, AudioPlayMode.Background)
        ElseIf n = "open.wav" Then
            My.Computer.Audio.Play(My.Resources.page, AudioPlayMode.Background)
        End If

    End Sub


    Sub StartThreadRows()
        tr = New Thread(AddressOf ProcessThreadRows)
        tr.IsBackground = True
        tcr = False
        tr.Start()
    End Sub
    Private Sub ProcessThreadRows()

        ' Each run increments the shared counter and keeps its own copy in st. When a later run
        ' starts, the counter no longer equals st, and this loop exits at its next row.
        ThredRows += 1

        Dim st As String = ThredRows
        Dim AA As Integer = 0

        ' Starts at index 1, so row 0 is never numbered.
        For i As Integer = 1 To DG.Rows.Count - 1
            'ถ้อยค่าไม่ตรงกัน หยุดทำทันที
            If ThredRows <> st Then
                Exit Sub
            End If
            Try
                Dim BB As String = CStr(DG(i, 1))

                If BB.Length < 10 Then

                    ' AA counts the rows skipped so far, so numbering stays consecutive. Example:
                    ' rows 1 and 2 short, row 3 of length 10 or more, row 4 short gives 1, 2,
                    ' (skip), 3.
                    DG(i, 0) = i - AA

                Else
                    AA += 1
                End If
            Catch ex As Exception

                ' A row whose value cannot be read or converted is treated like a long row and
                ' gets no number.
                AA += 1
            End Try


        Next

    End Sub


#End Region

    Sub StartThreadBackup()
        tb = New Thread(AddressOf ProcessThreadBackup)
        tb.IsBackground = True 'ให้ Kill Thread เมื่อ Form ปิด
        tcb = False 'Thread ตรวจสอบทำงาน
        tb.Start()
    End Sub
    Private Sub ProcessThreadBackup()
        Try
            If Directory.Exists(Path & "Backup journey") = False Then
                Directory.CreateDirectory(Path & "Backup journey")
            End If

            ' The hour-level timestamp means backups made within the same hour, for example at
            ' 14:05 and 14:40, go to the same "_HH" file. Append is False, so the later one
            ' overwrites the earlier.
            Dim sPath As String = Path & "Backup店调度" & com_use.Text & "_" & Format(DateTime.Now, "yyyy_MM_dd_HH") & ".txt"

            Using sw As New StreamWriter(sPath, False, System.Text.Encoding.UTF8)
            sw.AutoFlush = True

            Dim Kab As String = ""

            For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                ' Defaults of "0", "0" and "" are used when no custt row matches this Name.
                Kab = "0"
                Dim press As String = "0"
                Dim textz As String = ""
                For ii As Integer = 0 To custt.Tables(0).Rows.Count - 1
                    ' A linear scan per data row, which stops at the first custt row whose รหัส
                    ' equals Name.
                    If custt.Tables(0).Rows(ii).Item("รหัส") = data_local.DataInDB.Rows(i).Item("Name") Then
                        Kab = custt.Tables(0).Rows(ii).Item("รหัส")
                        press = custt.Tables(0).Rows(ii).Item("กด")
                        textz = custt.Tables(0).Rows(ii).Item("text")
                        Exit For
                    End If
                Next
                sw.WriteLine("'1234567890" & data_local.DataInDB.Rows(i).Item("2 ตัวบน") & "','" & data_local.DataInDB.Rows(i).Item("2 ตัวล่าง") & "','" & data_local.DataInDB.Rows(i).Item("2 ตัวโต๊ด") & "','" & data_local.DataInDB.Rows(i).Item("3 ตัวบน") & "','" & data_local.DataInDB.Rows(i).Item("3 ตัวล่าง") & "','" & data_local.DataInDB.Rows(i).Item("3 โต๊ด") & "','" & data_local.DataInDB.Rows(i).Item("เพิ่มเวลา") & "', " & data_local.DataInDB.Rows(i).Item("Name") & "','" & data_local.DataInDB.Rows(i).Item("01") & "', " & Kab & "','" & press & "','" & textz & "")
            Next
            sw.Close()
            End Using
            ' These counters change only when the whole file was written. Any exception skips them
            ' and is swallowed by the empty Catch.
            COUNT_BACKUP_OK += 1 'นับจำนวนครั้งที่สำรองเสร็จ
            COUNT_KEY = 0 'เคาะคีย์ในตาราง
        Catch ex As Exception

        End Try

    End Sub
End Class
