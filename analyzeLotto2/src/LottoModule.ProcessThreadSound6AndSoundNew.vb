' Plays spoken sound clips chosen by short text codes, in one of two ways. ProcessThreadSound6
' starts a new background thread for each request, running the play routine that matches the code.
' ProcessThreadSoundNEW is a long-running polling loop that preloads one SoundPlayer per clip from
' embedded resources. It then repeatedly takes the pending code out of the shared SOUND_CHAR and
' plays the matching clip. It stops when the shared StopThread flag is set or its iteration limit
' is reached. SoundDelay, also shared, sets how often it polls.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports System.ServiceProcess
Imports System.Net.Sockets
Imports System.Management
Imports System.Threading
Imports System.IO.Ports


Partial Module LottoModule

#Region "Sound"

    ''' <summary>
    ''' Maps the code n to a play routine and runs it on its own thread, so the caller returns at
    ''' once. Several requests in a row each get a separate thread, and those threads may overlap.
    ''' An unmatched code starts no thread.
    ''' </summary>
    Public Sub ProcessThreadSound6(ByVal n As String)
        If n = "0" Then
            Dim t As New Thread(AddressOf play0)
            ' Background threads do not keep the process alive, so a clip still playing is cut off
            ' when the application exits.
            t.IsBackground = True
            t.Start()
        ElseIf n = "1" Then
            Dim t As New Thread(AddressOf play1)
            t.IsBackground = True
            t.Start()
        ElseIf n = "2" Then
            Dim t As New Thread(AddressOf play2)
            t.IsBackground = True
            t.Start()
        ElseIf n = "3" Then
            Dim t As New Thread(AddressOf play3)
            t.IsBackground = True
            t.Start()
        ElseIf n = "4" Then
            Dim t As New Thread(AddressOf play4)
            t.IsBackground = True
            t.Start()
        ElseIf n = "5" Then
            Dim t As New Thread(AddressOf play5)
            t.IsBackground = True
            t.Start()
        ElseIf n = "6" Then
            Dim t As New Thread(AddressOf play6)
            t.IsBackground = True
            t.Start()
        ElseIf n = "7" Then
            Dim t As New Thread(AddressOf play7)
            t.IsBackground = True
            t.Start()
        ElseIf n = "8" Then
            Dim t As New Thread(AddressOf play8)
            t.IsBackground = True
            t.Start()
        ElseIf n = "9" Then
            Dim t As New Thread(AddressOf play9)
            t.IsBackground = True
            t.Start()
        ElseIf n = "han" Then
            Dim t As New Thread(AddressOf playHan)
            t.IsBackground = True
            t.Start()
        ElseIf n = "jud" Then
            Dim t As New Thread(AddressOf playJud)
            t.IsBackground = True
            t.Start()
        ElseIf n = "kunlang" Then
            Dim t As New Thread(AddressOf playKunlang)
            t.IsBackground = True
            t.Start()
        ElseIf n = "kab" Then
            Dim t As New Thread(AddressOf playKab)
            t.IsBackground = True
            t.Start()
        ElseIf n = "sam" Then
            Dim t As New Thread(AddressOf play3t)
            t.IsBackground = True
            t.Start()
        ElseIf n = "tao" Then
            ' "tao" is an alias that runs the same routine as "kab".
            Dim t As New Thread(AddressOf playKab)
            t.IsBackground = True
            t.Start()
        ElseIf n = "taokub" Then
            Dim t As New Thread(AddressOf playTaoKab)
            t.IsBackground = True
            t.Start()
        ElseIf n = "bon" Then
            Dim t As New Thread(AddressOf playBon)
            t.IsBackground = True
            t.Start()
        ElseIf n = "llang" Then
            ' "llang", "lang" and "kunlang" all run playKunlang.
            Dim t As New Thread(AddressOf playKunlang)
            t.IsBackground = True
            t.Start()
        ElseIf n = "ttod" Then
            ' "ttod" and "sam" both run play3t.
            Dim t As New Thread(AddressOf play3t)
            t.IsBackground = True
            t.Start()
        ElseIf n = "laksud" Then
            Dim t As New Thread(AddressOf playlaksud)
            t.IsBackground = True
            t.Start()
        ElseIf n = "lang" Then
            Dim t As New Thread(AddressOf playKunlang)
            t.IsBackground = True
            t.Start()
        ElseIf n = "part0" Then
            ' "part0" is accepted on purpose but produces no sound and starts no thread.
            Return
        ElseIf n = "people" Then
            Dim t As New Thread(AddressOf playpeople)
            t.IsBackground = True
            t.Start()
        ElseIf n = "page" Then
            Dim t As New Thread(AddressOf playpage)
            t.IsBackground = True
            t.Start()
        End If
    End Sub

    ''' <summary>
    ''' Runs as a consumer loop, presumably on its own thread, because it blocks until StopThread is
    ''' set. Producers post a code by writing it to SOUND_CHAR. Posting a code only once per poll
    ''' matters: if two codes arrive within one SoundDelay interval, the first is overwritten and
    ''' never played.
    ''' </summary>
    Public Sub ProcessThreadSoundNEW()
        Dim counter = 0
        Dim player0 As New Media.SoundPlayer
        Dim player1 As New Media.SoundPlayer
        Dim player2 As New Media.SoundPlayer
        Dim player3 As New Media.SoundPlayer

        Dim player4 As New Media.SoundPlayer
        Dim player5 As New Media.SoundPlayer
        Dim player6 As New Media.SoundPlayer
        Dim player7 As New Media.SoundPlayer

        Dim player8 As New Media.SoundPlayer
        Dim player9 As New Media.SoundPlayer
        Dim playerHan As New Media.SoundPlayer
        Dim playerJud As New Media.SoundPlayer
        Dim playerKunlang As New Media.SoundPlayer
        Dim playerKab As New Media.SoundPlayer
        Dim playerSam As New Media.SoundPlayer
        Dim playerLlang As New Media.SoundPlayer

        Dim playerTaoKab As New Media.SoundPlayer
        Dim playerBon As New Media.SoundPlayer
        Dim playerLang As New Media.SoundPlayer
        Dim playerTTod As New Media.SoundPlayer

        Dim playercalc As New Media.SoundPlayer
        Dim playerpeople As New Media.SoundPlayer
        Dim playerpage As New Media.SoundPlayer

        ' These assignments replace the empty players created above, so every player used in the
        ' loop is bound to an embedded resource stream.
        player0 = New System.Media.SoundPlayer(My.Resources._0)
        player1 = New System.Media.SoundPlayer(My.Resources._1)
        player2 = New System.Media.SoundPlayer(My.Resources._2)
        player3 = New System.Media.SoundPlayer(My.Resources._3)

        player4 = New System.Media.SoundPlayer(My.Resources._4)
        player5 = New System.Media.SoundPlayer(My.Resources._5)
        player6 = New System.Media.SoundPlayer(My.Resources._6)
        player7 = New System.Media.SoundPlayer(My.Resources._7)

        player8 = New System.Media.SoundPlayer(My.Resources._8)
        player9 = New System.Media.SoundPlayer(My.Resources._9)

        playerHan = New System.Media.SoundPlayer(My.Resources.han)
        playerJud = New System.Media.SoundPlayer(My.Resources.jud)
        ' playerKunlang, playerLlang and playerLang all load the llang resource, so the three
        ' codes sound identical.
        playerKunlang = New System.Media.SoundPlayer(My.Resources.llang)
        playerKab = New System.Media.SoundPlayer(My.Resources.kab)
        ' playerSam loads the ttod resource, the same clip as playerTTod.
        playerSam = New System.Media.SoundPlayer(My.Resources.ttod)

        playerTaoKab = New System.Media.SoundPlayer(My.Resources.taokub)
        playerBon = New System.Media.SoundPlayer(My.Resources.bon)
        playerLlang = New System.Media.SoundPlayer(My.Resources.llang)
        playerTTod = New System.Media.SoundPlayer(My.Resources.ttod)

        playercalc = New System.Media.SoundPlayer(My.Resources.laksud)
        playerLang = New System.Media.SoundPlayer(My.Resources.llang)
        playerpeople = New System.Media.SoundPlayer(My.Resources.people)
        playerpage = New System.Media.SoundPlayer(My.Resources.page)

        ' Loading every clip synchronously before the loop starts means Play does not have to read
        ' the stream on first use. A resource that fails to load raises here, before any polling
        ' begins.
        player0.Load()
        player1.Load()
        player2.Load()
        player3.Load()

        player4.Load()
        player5.Load()
        player6.Load()
        player7.Load()

        player8.Load()
        player9.Load()
        playerHan.Load()
        playerJud.Load()
        playerKunlang.Load()
        playerKab.Load()
        playerSam.Load()

        playerTaoKab.Load()
        playerBon.Load()
        playerLlang.Load()
        playerTTod.Load()

        playercalc.Load()
        playerLang.Load()
        playerpeople.Load()
        playerpage.Load()

        ' Guards against a zero or negative delay, which would make WaitOne return at once and
        ' turn the loop into a busy spin. Such a delay falls back to 100 ms per poll.
        If SoundDelay <= 0 Then
            SoundDelay = 100
        End If
        ' Nothing in this code ever sets this event, so each WaitOne below simply waits the full
        ' SoundDelay, acting as a timed sleep.
        Dim ev As New Threading.ManualResetEvent(False)

        Do
            ' StopThread is checked only once per iteration, so stopping can lag by up to one
            ' SoundDelay.
            If StopThread = True Then Exit Do
            ' Atomically reads the pending code and clears it in one step. Each posted code is
            ' therefore consumed once, and a write racing with this read is never lost between a
            ' separate read and reset.
            Dim str As String = Threading.Interlocked.Exchange(Of String)(SOUND_CHAR, "")
            ' Counts polls, not sounds played, so it grows even while idle.
            counter = counter + 1
            ' An empty string means nothing is pending. Codes that match no branch, including
            ' "part0", are already cleared by the Exchange and are dropped silently.
            If str <> "" Then
                If str = "0" Then
                    player0.Play()
                ElseIf str = "1" Then
                    player1.Play()
                ElseIf str = "2" Then
                    player2.Play()
                ElseIf str = "3" Then
                    player3.Play()
                ElseIf str = "4" Then
                    player4.Play()
                ElseIf str = "5" Then
                    player5.Play()
                ElseIf str = "6" Then
                    player6.Play()
                ElseIf str = "7" Then
                    player7.Play()
                ElseIf str = "8" Then
                    player8.Play()
                ElseIf str = "9" Then
                    player9.Play()
                ElseIf str = "han" Then
                    playerHan.Play()
                ElseIf str = "jud" Then
                    playerJud.Play()
                ElseIf str = "kunlang" Then
                    playerKunlang.Play()
                ElseIf str = "kab" Then
                    playerKab.Play()
                ElseIf str = "sam" Then
                    playerSam.Play()
                ElseIf str = "tao" Then
                    ' "tao" plays the kab clip, matching the alias in ProcessThreadSound6.
                    playerKab.Play()
                ElseIf str = "taokub" Then
                    playerTaoKab.Play()
                ElseIf str = "bon" Then
                    playerBon.Play()
                ElseIf str = "llang" Then
                    playerLlang.Play()
                ElseIf str = "ttod" Then
                    playerTTod.Play()
                ElseIf str = "laksud" Then
                    playercalc.Play()
                ElseIf str = "lang" Then
                    playerLang.Play()
                ElseIf str = "part0" Then
                ElseIf str = "people" Then
                    playerpeople.Play()
                ElseIf str = "page" Then
                    playerpage.Play()
                End If
            End If

            ' Acts as a hard cap on the loop's lifetime. With the default 100 ms delay,
            ' 100,000,000 polls take about 10,000,000 seconds, roughly 116 days, before the error
            ' box is shown and the loop exits. A smaller SoundDelay reaches the cap sooner.
            If counter > 100000000 Then
                System.Windows.Forms.MessageBox.Show("ฟิงก์ชั่น ProcessThreadSoundNEW ค้าง โปรดติดต่อโปรแกรมเมอร์", "แจ้งเตือน", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
                Exit Do
            End If

            ' Sets the polling rate. A larger SoundDelay lowers CPU use but delays playback and
            ' widens the window in which a queued code can be overwritten.
            ev.WaitOne(SoundDelay)


        Loop

    End Sub

#End Region

End Module
