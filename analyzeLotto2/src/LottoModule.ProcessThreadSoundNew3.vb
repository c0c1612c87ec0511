' Runs a polling loop that turns single characters from the shared SOUND_CHAR variable into MP3
' playback by starting a process on the matching file under Path. Each pass atomically takes and
' clears SOUND_CHAR, maps the character to a file name, then waits SoundDelay milliseconds before
' polling again, until StopThread is True or the pass counter passes its limit.
' USE_SOUND_PROCESS_SYNC chooses between two schemes: a fresh, independent process per sound, or
' two reusable Process objects that take turns so each new sound cuts off the one before it after
' a short overlap. SOUND_CHAR and StopThread are shared module state; this routine clears the
' first and only reads the second.
Imports analyze_Lotto2.modRegistry
Imports analyze_Lotto2.FingerPrintReader
Imports analyze_Lotto2.FPReader

Partial Module LottoModule


    ''' <summary>
    ''' Returns only when StopThread is True or the pass limit is reached, so calling it blocks for
    ''' the whole run.
    ''' </summary>
    Public Sub ProcessThreadSoundNEW3()

        ' Counts loop passes, including idle passes with no character, and is checked against the
        ' limit of 100000000 at the end of each pass.
        Dim tick As Integer = 0
        ' The wait below uses a local event that nothing sets, so WaitOne(SoundDelay) is only a
        ' timed sleep; a value of -1 would mean an infinite wait and 0 would make the loop spin,
        ' so any value of zero or less falls back to 100 ms, and the change is written back to the
        ' shared SoundDelay.
        If SoundDelay <= 0 Then SoundDelay = 100
        If USE_SOUND_PROCESS_SYNC Then
            ' Created unsignaled and never set in this method, so WaitOne returns only after its
            ' timeout.
            Dim manualResetEvent As System.Threading.ManualResetEvent = New System.Threading.ManualResetEvent(False)

            Do Until StopThread = True

                ' Takes the pending character and clears it to "" in one atomic step, leaving no
                ' window between the read and the clear; if SOUND_CHAR is set several times within
                ' one SoundDelay, only the last value is seen.
                Dim sss As String = System.Threading.Interlocked.Exchange(Of String)(SOUND_CHAR, "")

                tick += 1

                ' In Visual Basic a Nothing string compares equal to "", so both mean no sound on
                ' this pass.
                If sss <> "" Then
                    ' In this mode each character gets its own Process, so earlier sounds are
                    ' never stopped and may overlap.
                    Dim p As System.Diagnostics.Process = New Process
                    ' The letters e, a, z, o, u, i, x, s, m and â map to a file named after the
                    ' character, e.g. Path "sounds\" and "e" give "sounds\e.MP3"; Path is
                    ' concatenated as is, so it must end with a separator.
                    If sss = "e" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "a" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "z" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "o" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "u" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "i" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "x" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "s" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "m" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "â" Then
                        p.StartInfo.FileName = Path & sss & ".MP3"
                        p.Start()
                    ElseIf sss = "[" Then
                        ' Symbols map to fixed file names instead, and several share a file: "~"
                        ' and "‘" both play -30.MP3, "<" and "–" both play +39.mp3, "•" and "®"
                        ' both play 30.mp3.
                        p.StartInfo.FileName = Path & "-10.MP3"
                        p.Start()
                    ElseIf sss = "]" Then
                        p.StartInfo.FileName = Path & "-15.MP3"
                        p.Start()
                    ElseIf sss = "^" Then
                        p.StartInfo.FileName = Path & "-20.MP3"
                        p.Start()
                    ElseIf sss = "~" Then
                        p.StartInfo.FileName = Path & "-30.MP3"
                        p.Start()
                    ElseIf sss = "<" Then
                        p.StartInfo.FileName = Path & "+39.mp3"
                        p.Start()
                    ElseIf sss = "‘" Then
                        p.StartInfo.FileName = Path & "-30.MP3"
                        p.Start()
                    ElseIf sss = ChrW(&H201C) Then
                        p.StartInfo.FileName = Path & "3.mp3"
                        p.Start()
                    ElseIf sss = ChrW(&H201D) Then
                        p.StartInfo.FileName = Path & "4.mp3"
                        p.Start()
                    ElseIf sss = "•" Then
                        p.StartInfo.FileName = Path & "30.mp3"
                        p.Start()
                    ElseIf sss = "–" Then
                        p.StartInfo.FileName = Path & "+39.mp3"
                        p.Start()
                    ElseIf sss = "—" Then
                        p.StartInfo.FileName = Path & "-b.mp3"
                        p.Start()
                    ElseIf sss = "®" Then
                        p.StartInfo.FileName = Path & "30.mp3"
                        p.Start()
                    ElseIf sss = "©" Then
                    ElseIf sss = "™" Then
                        p.StartInfo.FileName = Path & "-e.mp3"
                        p.Start()
                    ElseIf sss = "›" Then
                        p.StartInfo.FileName = Path & "-f.mp3"
                        p.Start()
                    End If
                    ' Dispose releases only this Process object; a player already started keeps
                    ' running. A character with no matching branch reaches here without Start
                    ' being called.
                    p.Dispose()
                End If

                ' The limit counts passes, not sounds: with SoundDelay at 100 ms, 100000000 passes
                ' take at least 10000000 seconds, about 116 days, after which an error box is
                ' shown and the loop ends.
                If tick > 100000000 Then
                    MessageBox.Show("หยุดเดินเสียงเพื่อการชดเชยเวลา", "อาการ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Do
                End If

                ' Paces the polling, so a character is picked up roughly within SoundDelay ms of
                ' being written, plus the time to start a process.
                manualResetEvent.WaitOne(SoundDelay)
            Loop
        Else

            ' In this mode p3 and p2 are created once, both start on ss.mp3, and are reused for
            ' every sound, alternating by the parity of ccounttt.
            Dim p3 As System.Diagnostics.Process = New Process
            p3.StartInfo.FileName = Path & "ss.mp3"
            p3.Start()

            Dim p2 As System.Diagnostics.Process = New Process
            p2.StartInfo.FileName = Path & "ss.mp3"
            p2.Start()

            ' Same never-signaled, timeout-only wait as in the other branch.
            Dim manualResetEvent As System.Threading.ManualResetEvent = New System.Threading.ManualResetEvent(False)
            Do Until StopThread = True

                Dim sss As String = System.Threading.Interlocked.Exchange(Of String)(SOUND_CHAR, "")

                tick += 1

                'ระบบประมวลผลเสียงที่ละตัวๆๆๆ
                If sss <> "" Then
                    ' ccounttt is module-level and grows only when a character arrives, so its
                    ' parity, and with it the current player, stays fixed through idle passes.
                    ccounttt += 1
                    ' Even counts use p3 and odd counts use p2; killing the chosen player first
                    ' stops anything it is still playing before it is reused.
                    If (ccounttt Mod 2) = 0 Then

                        ' Kill throws when the process has already exited or no process is
                        ' associated; such errors are ignored so playback goes on.
                        Try
                            p3.Kill()
                        Catch
                        End Try


                        ' Same character-to-file mapping as in the other mode, applied to p3.
                        If sss = "e" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "a" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "z" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "o" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "u" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "i" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "x" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "s" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "m" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "â" Then
                            p3.StartInfo.FileName = Path & sss & ".MP3"
                            p3.Start()
                        ElseIf sss = "[" Then
                            p3.StartInfo.FileName = Path & "-10.MP3"
                            p3.Start()
                        ElseIf sss = "]" Then
                            p3.StartInfo.FileName = Path & "-15.MP3"
                            p3.Start()
                        ElseIf sss = "^" Then
                            p3.StartInfo.FileName = Path & "-20.MP3"
                            p3.Start()
                        ElseIf sss = "~" Then
                            p3.StartInfo.FileName = Path & "-30.MP3"
                            p3.Start()
                        ElseIf sss = "<" Then
                            p3.StartInfo.FileName = Path & "+39.mp3"
                            p3.Start()
                        ElseIf sss = "‘" Then
                            p3.StartInfo.FileName = Path & "-30.MP3"
                            p3.Start()
                        ElseIf sss = ChrW(&H201C) Then
                            p3.StartInfo.FileName = Path & "3.mp3"
                            p3.Start()
                        ElseIf sss = ChrW(&H201D) Then
                            p3.StartInfo.FileName = Path & "4.mp3"
                            p3.Start()
                        ElseIf sss = "•" Then
                            p3.StartInfo.FileName = Path & "30.mp3"
                            p3.Start()
                        ElseIf sss = "–" Then
                            p3.StartInfo.FileName = Path & "+39.mp3"
                            p3.Start()
                        ElseIf sss = "—" Then
                            p3.StartInfo.FileName = Path & "-b.mp3"
                            p3.Start()
                        ElseIf sss = "®" Then
                            p3.StartInfo.FileName = Path & "30.mp3"
                            p3.Start()
                        ElseIf sss = "©" Then
                        ElseIf sss = "™" Then
                            p3.StartInfo.FileName = Path & "-e.mp3"
                            p3.Start()
                        ElseIf sss = "›" Then
                            p3.StartInfo.FileName = Path & "-f.mp3"
                            p3.Start()
                        End If

                    Else


                        ' The p2 side for odd counts, with its kill guarded the same way.
                        Try
                            p2.Kill()
                        Catch
                        End Try


                        ' Same mapping again, applied to p2.
                        If sss = "e" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "a" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "z" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "o" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "u" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "i" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "x" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "s" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "m" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "â" Then
                            p2.StartInfo.FileName = Path & sss & ".MP3"
                            p2.Start()
                        ElseIf sss = "[" Then
                            p2.StartInfo.FileName = Path & "-10.MP3"
                            p2.Start()
                        ElseIf sss = "]" Then
                            p2.StartInfo.FileName = Path & "-15.MP3"
                            p2.Start()
                        ElseIf sss = "^" Then
                            p2.StartInfo.FileName = Path & "-20.MP3"
                            p2.Start()
                        ElseIf sss = "~" Then
                            p2.StartInfo.FileName = Path & "-30.MP3"
                            p2.Start()
                        ElseIf sss = "<" Then
                            p2.StartInfo.FileName = Path & "+39.mp3"
                            p2.Start()
                        ElseIf sss = "‘" Then
                            p2.StartInfo.FileName = Path & "-30.MP3"
                            p2.Start()
                        ElseIf sss = ChrW(&H201C) Then
                            p2.StartInfo.FileName = Path & "3.mp3"
                            p2.Start()
                        ElseIf sss = ChrW(&H201D) Then
                            p2.StartInfo.FileName = Path & "4.mp3"
                            p2.Start()
                        ElseIf sss = "•" Then
                            p2.StartInfo.FileName = Path & "30.mp3"
                            p2.Start()
                        ElseIf sss = "–" Then
                            p2.StartInfo.FileName = Path & "+39.mp3"
                            p2.Start()
                        ElseIf sss = "—" Then
                            p2.StartInfo.FileName = Path & "-b.mp3"
                            p2.Start()
                        ElseIf sss = "®" Then
                            p2.StartInfo.FileName = Path & "30.mp3"
                            p2.Start()
                        ElseIf sss = "©" Then
                        ElseIf sss = "™" Then
                            p2.StartInfo.FileName = Path & "-e.mp3"
                            p2.Start()
                        ElseIf sss = "›" Then
                            p2.StartInfo.FileName = Path & "-f.mp3"
                            p2.Start()
                        End If
                    End If
                End If


                ' Same pass limit and stop as in the other mode.
                If tick > 100000000 Then
                    MessageBox.Show("หยุดเดินเสียงเพื่อการชดเชยเวลา", "อาการ", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Do
                End If

                ' During this wait the previous sound keeps playing on the other player.
                manualResetEvent.WaitOne(SoundDelay)

                ' Read again on every pass; inside this branch it is False unless it changed
                ' meanwhile.
                If USE_SOUND_PROCESS_SYNC = False Then
                    ' Kills the player not holding the latest sound. Example: count 1 starts on
                    ' p2, the wait passes, and p3 is killed; count 2 kills p3 again and starts on
                    ' p3 while p2 still plays, waits SoundDelay, then kills p2, so consecutive
                    ' sounds overlap for one SoundDelay. Because ccounttt keeps its parity while
                    ' idle, the same other player is killed on every pass, which also stops the
                    ' ss.mp3 started on it at the outset.
                    If (ccounttt Mod 2) = 0 Then
                        Try
                            p2.Kill()
                        Catch
                        End Try
                    Else
                        Try
                            p3.Kill()
                        Catch
                        End Try
                    End If
                End If


            Loop
        End If

    End Sub

End Module
