' Runs a loop that plays sounds requested through the shared SOUND_CHAR string. It first registers
' each sound file under Path with its key. Then, about every SoundDelay milliseconds, it takes the
' pending key, clears it and plays it. The loop ends when StopThread is set or its pass counter
' passes its limit.
Partial Module LottoModule

    ''' <summary>
    ''' Returns only when the loop exits, so it is meant to run on its own thread.
    ''' </summary>
    Sub ProcessThreadSoundNEW5()
        Dim value As Integer = 0
        Dim EventSound As New Threading.ManualResetEvent(False)
        Dim EVAL_CHAR As String
        Dim myMultiSounds As New MultiSounds

        ' Register sounds
        myMultiSounds.AddSound(RegisterWord.sound_vaOkTaJai, Path & RegisterWord.vaOkTaJai)
        myMultiSounds.AddSound(RegisterWord.sound_pim, Path & RegisterWord.pim)
        myMultiSounds.AddSound(RegisterWord.sound_deeA, Path & RegisterWord.deeA)
        myMultiSounds.AddSound(RegisterWord.sound_deeX, Path & RegisterWord.deeX)
        myMultiSounds.AddSound(RegisterWord.sound_done, Path & RegisterWord.done)
        myMultiSounds.AddSound(RegisterWord.sound_eD, Path & RegisterWord.eD)
        myMultiSounds.AddSound(RegisterWord.sound_eB, Path & RegisterWord.eB)
        myMultiSounds.AddSound(RegisterWord.sound_eE, Path & RegisterWord.eE)
        myMultiSounds.AddSound(RegisterWord.sound_eH, Path & RegisterWord.eH)
        myMultiSounds.AddSound(RegisterWord.sound_eI, Path & RegisterWord.eI)
        myMultiSounds.AddSound(RegisterWord.sound_bu, Path & RegisterWord.bu)
        myMultiSounds.AddSound(RegisterWord.sound_tho, Path & RegisterWord.tho)
        myMultiSounds.AddSound(RegisterWord.sound_moen, Path & RegisterWord.moen)
        myMultiSounds.AddSound(RegisterWord.sound_rooi, Path & RegisterWord.rooi)
        myMultiSounds.AddSound(RegisterWord.sound_kaaw, Path & RegisterWord.kaaw)
        myMultiSounds.AddSound(RegisterWord.sound_barathang, Path & RegisterWord.rooi)
        myMultiSounds.AddSound(RegisterWord.sound_deeThvhU, Path & RegisterWord.deeThvhU)
        myMultiSounds.AddSound(RegisterWord.sound_Soong, Path & RegisterWord.Soong)
        myMultiSounds.AddSound(RegisterWord.sound_chkIn, Path & RegisterWord.chkIn)
        myMultiSounds.AddSound(RegisterWord.sound_EY2, Path & RegisterWord.kaaw)
        myMultiSounds.AddSound(RegisterWord.sound_EY3, Path & RegisterWord.EY3)
        myMultiSounds.AddSound(RegisterWord.sound_EY4, Path & RegisterWord.chkIn)
        myMultiSounds.AddSound(RegisterWord.sound_EY5, Path & RegisterWord.EY5)
        myMultiSounds.AddSound(RegisterWord.sound_mAewL, Path & RegisterWord.mAewL)

        ' Default Delay
        If SoundDelay <= 0 Then SoundDelay = 100

        While True
            ' StopThread is checked once per pass, so a stop request takes effect only after the
            ' current play and wait finish.
            If StopThread Then Exit While

            ' Reading and clearing in one atomic step means a key written by another thread is
            ' either played now or kept for the next pass, never wiped unseen.
            EVAL_CHAR = Threading.Interlocked.Exchange(Of String)(SOUND_CHAR, "")

            ' Counts every pass, whether or not anything was played.
            value += 1

            If EVAL_CHAR <> "" Then
                myMultiSounds.Play(EVAL_CHAR)
            End If

            ' With the default 100 ms delay, 100,000,000 passes take about 10,000,000 seconds,
            ' roughly 116 days, before the error box ends the loop.
            If value > 100000000 Then
                MessageBox.Show("Error Sound", "Sound", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit While
            End If

            ' EventSound is local and never signalled, so this wait always lasts the full
            ' SoundDelay and acts as a timed sleep.
            EventSound.WaitOne(SoundDelay)
        End While

    End Sub

End Module
