' Lets the user pick one of seven sound-feedback modes with mutually exclusive check boxes, try
' the chosen mode by typing into TextBox1, and save it to SystemConfig.ini. Each mode handler sets
' the shared USE_SOUND_* flags and USE_SOUND_NO. Modes 1, 2, 3 and 5 also abort the background
' thread held in ts and start a new one on a ProcessThreadSound method; modes 4, 6 and 7 start
' none. Key presses and focus set n, and StartThreadSound either acts on it at once (modes 4, 6,
' 7) or only copies it into the shared SOUND_CHAR. Load preloads the sound players, ticks the box
' matching the shared settings, and leaves focusing TextBox1 to Timer1.
Imports System.IO
Imports System.ServiceProcess
Imports Microsoft.Win32
Imports PrintableListView
Imports C1.Win.C1Ribbon
Imports C1.Win.C1FlexGrid
Imports System.Net.Sockets
Imports System.Threading
Imports System.Object

Public Class FormTestSound
    ''' <summary>
    ''' Background sound thread for modes 1, 2, 3 and 5. Each switch to one of those modes aborts it
    ''' before replacing it. It is Nothing until the first such switch.
    ''' </summary>
    Dim ts As System.Threading.Thread
    Dim tcs As Boolean
    ''' <summary>
    ''' Holds the character last typed, or the word "page". The key and focus handlers write it and
    ''' the play methods read it; "" means the key had no mapping.
    ''' </summary>
    Private n As String = ""
    ''' <summary>
    ''' Mode 1 sets all three flags True. Unticking the other boxes fires their handlers, but each
    ''' handler acts only when its own box becomes ticked, so only this branch runs.
    ''' </summary>
    Private Sub CheckBoxX1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX1.CheckedChanged
        If CheckBoxX1.Checked = True Then
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
            ' Removes mode 7's media player, if any, which also hides the panel through its
            ' ControlRemoved handler.
            PanelAudio.Controls.Clear()
            USE_SOUND_PROCESS = True
            USE_SOUND_PROCESS_SYNC = True
            USE_SOUND_THREAD = True
            USE_SOUND_NO = 1
            Slider1.Visible = True

            Slider1.Value = SoundDelay
            Try
                ' On the first switch ts is Nothing, so this throws and the empty Catch swallows
                ' it. Later switches stop the previous sound thread before a new one replaces it.
                ts.Abort()
            Catch ex As Exception

            End Try
            StopThread = False
            ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW3)
            ' Makes it a background thread, so a running sound thread does not keep the process
            ' alive once the forms are closed.
            ts.IsBackground = True
            tcs = False
            ts.Start()
            TextBox1.Text = ""
            ' Moving focus back to TextBox1 can raise GotFocus, which announces "page" in the
            ' newly chosen mode.
            TextBox1.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Mode 2 is the same as mode 1 except that USE_SOUND_PROCESS_SYNC is False; it runs the same
    ''' thread method, ProcessThreadSoundNEW3.
    ''' </summary>
    Private Sub CheckBoxX2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX2.CheckedChanged
        If CheckBoxX2.Checked = True Then
            CheckBoxX1.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
            PanelAudio.Controls.Clear()
            USE_SOUND_PROCESS = True
            USE_SOUND_PROCESS_SYNC = False
            USE_SOUND_THREAD = True
            USE_SOUND_NO = 2
            Slider1.Visible = True
            Slider1.Value = SoundDelay
            Try
                ts.Abort()
            Catch ex As Exception

            End Try
            StopThread = False
            ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW3)
            ts.IsBackground = True
            tcs = False
            ts.Start()
            TextBox1.Text = ""
            TextBox1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mode 3 sets only USE_SOUND_THREAD True, and its thread runs ProcessThreadSoundNEW instead.
    ''' </summary>
    Private Sub CheckBoxX3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX3.CheckedChanged
        If CheckBoxX3.Checked = True Then
            CheckBoxX2.Checked = False
            CheckBoxX1.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
            PanelAudio.Controls.Clear()
            USE_SOUND_PROCESS = False
            USE_SOUND_PROCESS_SYNC = False
            USE_SOUND_THREAD = True
            USE_SOUND_NO = 3
            Slider1.Visible = True

            Slider1.Value = SoundDelay
            Try
                ts.Abort()
            Catch ex As Exception

            End Try
            StopThread = False
            ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW)
            ts.IsBackground = True
            tcs = False
            ts.Start()
            TextBox1.Text = ""
            TextBox1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Mode 4 sets all three flags False and neither starts nor aborts a thread. StartThreadSound
    ''' then plays the preloaded SoundPlayers directly on the UI thread.
    ''' </summary>
    Private Sub CheckBoxX4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX4.CheckedChanged
        If CheckBoxX4.Checked = True Then
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX1.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
            PanelAudio.Controls.Clear()
            ' The slider is hidden because the mode 4 playback in ProcessThreadSound never reads
            ' SoundDelay. The value is still written back, so it is saved unchanged.
            Slider1.Visible = False

            Slider1.Value = SoundDelay
            USE_SOUND_PROCESS = False
            USE_SOUND_PROCESS_SYNC = False
            USE_SOUND_THREAD = False
            USE_SOUND_NO = 4
            TextBox1.Text = ""
            TextBox1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Saves the current mode and closes the form. It refuses with an error box when no box is
    ''' ticked, since then there is no mode to save.
    ''' </summary>
    Private Sub ButtonX1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonX1.Click

        If (Not CheckBoxX1.Checked And Not CheckBoxX2.Checked And Not CheckBoxX3.Checked And Not CheckBoxX4.Checked And Not CheckBoxX5.Checked And Not CheckBoxX6.Checked And Not CheckBoxX7.Checked) Then
            MessageBox.Show("กรุณาเลือกรูปแบบผิด", "เลือกเสียให้ถูกๆ หน่อยสิพี่", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Else
            Try
                ' New StreamWriter overwrites any existing file. The six lines go in a fixed
                ' order: the three flags as True or False, SoundDelay, USE_SOUND_NO, then whether
                ' mode 6 is ticked. Anything reading the file must expect that order.
                Dim t As New StreamWriter(Path & "SystemConfig.ini")

                t.WriteLine(USE_SOUND_PROCESS)
                t.WriteLine(USE_SOUND_PROCESS_SYNC)
                t.WriteLine(USE_SOUND_THREAD)
                t.WriteLine(SoundDelay)
                t.WriteLine(USE_SOUND_NO)
                t.WriteLine(CheckBoxX6.Checked)
                ' If the write throws, the error is shown and the form stays open.
                t.Close()

            Catch ex As Exception
                MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            ' Closing raises FormClosing, which aborts the sound thread.
            Me.Close()
        End If


    End Sub

    ''' <summary>
    ''' Stops the sound thread when the form closes. If no thread was ever started, the Nothing
    ''' reference throws and the error is ignored.
    ''' </summary>
    Private Sub FormTestSound_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ts.Abort()
        Catch ex As Exception

        End Try


    End Sub

    Private Sub FormTestSound_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Each player wraps an embedded resource; the llang resource backs three players and ttod
        ' backs two.
        NoTread_Sound0 = New System.Media.SoundPlayer(My.Resources._0)
        NoTread_Sound1 = New System.Media.SoundPlayer(My.Resources._1)
        NoTread_Sound2 = New System.Media.SoundPlayer(My.Resources._2)
        NoTread_Sound3 = New System.Media.SoundPlayer(My.Resources._3)
        NoTread_Sound4 = New System.Media.SoundPlayer(My.Resources._4)
        NoTread_Sound5 = New System.Media.SoundPlayer(My.Resources._5)
        NoTread_Sound6 = New System.Media.SoundPlayer(My.Resources._6)
        NoTread_Sound7 = New System.Media.SoundPlayer(My.Resources._7)
        NoTread_Sound8 = New System.Media.SoundPlayer(My.Resources._8)
        NoTread_Sound9 = New System.Media.SoundPlayer(My.Resources._9)
        NoTread_SoundHan = New System.Media.SoundPlayer(My.Resources.han)
        NoTread_SoundJUD = New System.Media.SoundPlayer(My.Resources.jud)
        NoTread_SoundKUNLANG = New System.Media.SoundPlayer(My.Resources.llang)
        NoTread_SoundKAB = New System.Media.SoundPlayer(My.Resources.kab)
        NoTread_Sound3TOD = New System.Media.SoundPlayer(My.Resources.ttod)
        NoTread_Soundtaokub = New System.Media.SoundPlayer(My.Resources.taokub)
        NoTread_SoundBON = New System.Media.SoundPlayer(My.Resources.bon)
        NoTread_SoundLANG = New System.Media.SoundPlayer(My.Resources.llang)
        NoTread_SoundTOD = New System.Media.SoundPlayer(My.Resources.ttod)
        NoTread_SoundSUD = New System.Media.SoundPlayer(My.Resources.laksud)
        NoTread_Sound3LANG = New System.Media.SoundPlayer(My.Resources.llang)
        NoTread_SoundPEOPLE = New System.Media.SoundPlayer(My.Resources.people)
        NoTread_SoundPAGE = New System.Media.SoundPlayer(My.Resources.page)
        ' Load reads each sound up front, so the first Play in mode 4 does not wait on loading.
        NoTread_Sound0.Load()
        NoTread_Sound1.Load()
        NoTread_Sound2.Load()
        NoTread_Sound3.Load()
        NoTread_Sound4.Load()
        NoTread_Sound5.Load()
        NoTread_Sound6.Load()
        NoTread_Sound7.Load()
        NoTread_Sound8.Load()
        NoTread_Sound9.Load()
        NoTread_SoundHan.Load()
        NoTread_SoundJUD.Load()
        NoTread_SoundKUNLANG.Load()
        NoTread_SoundKAB.Load()
        NoTread_Sound3TOD.Load()
        NoTread_Soundtaokub.Load()
        NoTread_SoundBON.Load()
        NoTread_SoundLANG.Load()
        NoTread_SoundTOD.Load()
        NoTread_SoundSUD.Load()
        NoTread_Sound3LANG.Load()
        NoTread_SoundPEOPLE.Load()
        NoTread_SoundPAGE.Load()
        ' Runs before the checks below, which read USE_SOUND_NO and the USE_SOUND_* flags.
        load_เสียง2020()
        ' USE_SOUND_NO selects modes 5, 6 and 7; modes 1 to 4 are chosen from the three flags.
        ' Example: flags True, False, True with USE_SOUND_NO 2 fail the first three tests and tick
        ' CheckBoxX2. All three False, or any other mix such as True, True, False, falls through
        ' to mode 4.
        If Microsoft.VisualBasic.Trim(USE_SOUND_NO) = "6" Then
            ' Ticking a box here runs its CheckedChanged handler if the state changes, so that
            ' handler also resets the mode's flags and USE_SOUND_NO.
            CheckBoxX1.Checked = False
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = True
            CheckBoxX7.Checked = False
        ElseIf Microsoft.VisualBasic.Trim(USE_SOUND_NO) = "5" Then
            CheckBoxX1.Checked = False
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = True
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
        ElseIf Microsoft.VisualBasic.Trim(USE_SOUND_NO) = "7" Then
            CheckBoxX1.Checked = False
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = True
        ElseIf USE_SOUND_PROCESS = True And USE_SOUND_PROCESS_SYNC = True And USE_SOUND_THREAD = True Then
            CheckBoxX1.Checked = True
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
        ElseIf USE_SOUND_PROCESS = True And USE_SOUND_PROCESS_SYNC = False And USE_SOUND_THREAD = True Then
            CheckBoxX1.Checked = False
            CheckBoxX2.Checked = True
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
        ElseIf USE_SOUND_PROCESS = False And USE_SOUND_PROCESS_SYNC = False And USE_SOUND_THREAD = True Then
            CheckBoxX1.Checked = False
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = True
            CheckBoxX4.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
        Else
            CheckBoxX1.Checked = False
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = True
            CheckBoxX5.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
        End If
        ' If ticking a box above ran its handler, a thread is already running. This block aborts
        ' it and starts a fresh one for modes 3, 1 and 2; modes 4 to 7 start none here.
        If CheckBoxX3.Checked = True Then
            Try
                ts.Abort()
            Catch ex As Exception

            End Try
            StopThread = False
            ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW)
            ts.IsBackground = True
            tcs = False
            ts.Start()

        ElseIf CheckBoxX1.Checked = True Then
            Try
                ts.Abort()
            Catch ex As Exception

            End Try
            StopThread = False
            ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW3)
            ts.IsBackground = True
            tcs = False
            ts.Start()
            USE_SOUND_PROCESS_SYNC = True
        ElseIf CheckBoxX2.Checked = True Then
            Try
                ts.Abort()
            Catch ex As Exception

            End Try
            StopThread = False
            ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW3)
            ts.IsBackground = True
            tcs = False
            ts.Start()
            USE_SOUND_PROCESS_SYNC = False
        End If

        ' Timer1 moves focus to TextBox1 on its first tick, after Load has returned.
        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Entering the box announces the page sound in the active mode. Every mode handler and Timer1
    ''' call TextBox1.Focus, so this also runs after a mode change and at start-up.
    ''' </summary>
    Private Sub TextBox1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.GotFocus
        n = "page"
        StartThreadSound()
    End Sub
    ''' <summary>
    ''' KeyData includes modifier keys, so Shift+1 matches no branch and sets n to "". That plays
    ''' nothing in modes 4 and 7. Example: NumPad7 or D7 gives "7", and the Divide or question-mark
    ''' key gives "-". The key is not suppressed, so it still reaches the text.
    ''' </summary>
    Private Sub TextBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox1.KeyDown
        Dim xn As String = ""
        If e.KeyData = Keys.NumPad1 Or e.KeyData = Keys.D1 Then
            xn = "1"
        ElseIf e.KeyData = Keys.NumPad2 Or e.KeyData = Keys.D2 Then
            xn = "2"
        ElseIf e.KeyData = Keys.NumPad3 Or e.KeyData = Keys.D3 Then
            xn = "3"
        ElseIf e.KeyData = Keys.NumPad4 Or e.KeyData = Keys.D4 Then
            xn = "4"
        ElseIf e.KeyData = Keys.NumPad5 Or e.KeyData = Keys.D5 Then
            xn = "5"
        ElseIf e.KeyData = Keys.NumPad6 Or e.KeyData = Keys.D6 Then
            xn = "6"
        ElseIf e.KeyData = Keys.NumPad7 Or e.KeyData = Keys.D7 Then
            xn = "7"
        ElseIf e.KeyData = Keys.NumPad8 Or e.KeyData = Keys.D8 Then
            xn = "8"
        ElseIf e.KeyData = Keys.NumPad9 Or e.KeyData = Keys.D9 Then
            xn = "9"
        ElseIf e.KeyData = Keys.NumPad0 Or e.KeyData = Keys.D0 Then
            xn = "0"
        ElseIf e.KeyData = Keys.Decimal Or e.KeyData = Keys.OemPeriod Then
            xn = "."
        ElseIf e.KeyData = Keys.Divide Or e.KeyData = Keys.OemQuestion Then
            xn = "-"
        End If

        n = xn
        StartThreadSound()
    End Sub
    ''' <summary>
    ''' Dispatches n by mode. Modes 4 and 7 play it at once, and mode 6 passes it to
    ''' ProcessThreadSound6. Any other state, including no box ticked, only stores n in the shared
    ''' SOUND_CHAR.
    ''' </summary>
    Public Sub StartThreadSound()
        If CheckBoxX4.Checked = True Then
            ProcessThreadSound()
            Exit Sub
        End If
        If CheckBoxX6.Checked = True Then
            ProcessThreadSound6(n)
            Exit Sub
        End If
        If CheckBoxX7.Checked = True Then
            ProcessThreadSound7()
            Exit Sub
        End If

        SOUND_CHAR = n
    End Sub
    ''' <summary>
    ''' Mode 4 playback maps n to one of the players preloaded in Load. Some values share a player;
    ''' "กระ" and "เต" both play NoTread_SoundKAB. An n of "" matches no branch and "บันทึก" matches
    ''' an empty one, so neither plays anything.
    ''' </summary>
    Private Sub ProcessThreadSound()

        If n = "0" Then
            NoTread_Sound0.Play()
        ElseIf n = "1" Then
            NoTread_Sound1.Play()
        ElseIf n = "2" Then
            NoTread_Sound2.Play()
        ElseIf n = "3" Then
            NoTread_Sound3.Play()
        ElseIf n = "4" Then
            NoTread_Sound4.Play()
        ElseIf n = "5" Then
            NoTread_Sound5.Play()
        ElseIf n = "6" Then
            NoTread_Sound6.Play()
        ElseIf n = "7" Then
            NoTread_Sound7.Play()
        ElseIf n = "8" Then
            NoTread_Sound8.Play()
        ElseIf n = "9" Then
            NoTread_Sound9.Play()
        ElseIf n = "-" Then
            NoTread_SoundHan.Play()
        ElseIf n = "." Then
            NoTread_SoundJUD.Play()
        ElseIf n = "ลาง" Then
            NoTread_SoundKUNLANG.Play()
        ElseIf n = "กระ" Then
            NoTread_SoundKAB.Play()
        ElseIf n = "3ต" Then
            NoTread_Sound3TOD.Play()
        ElseIf n = "เต" Then
            NoTread_SoundKAB.Play()
        ElseIf n = "ถูู" Then
            NoTread_Soundtaokub.Play()
        ElseIf n = "ป" Then
            NoTread_SoundBON.Play()
        ElseIf n = "ล" Then
            NoTread_SoundLANG.Play()
        ElseIf n = "ต" Then
            NoTread_SoundTOD.Play()
        ElseIf n = "ล" Then
            NoTread_SoundSUD.Play()
        ElseIf n = "3ล" Then
            NoTread_Sound3LANG.Play()
        ElseIf n = "บันทึก" Then

        ElseIf n = "คน" Then
            NoTread_SoundPEOPLE.Play()
        ElseIf n = "page" Then
            NoTread_SoundPAGE.Play()
        End If

    End Sub
    ''' <summary>
    ''' Mode 7 playback builds a path from n inside the clap folder under Path and gives it to the
    ''' player that CheckBoxX7's handler added. Values with no branch, such as "", leave soundFile
    ''' empty, and nothing is set.
    ''' </summary>
    Private Sub ProcessThreadSound7()
        Dim soundFile As String = ""
        If n = "0" Then
            soundFile = Path & "\clap\0.mp3"
        ElseIf n = "1" Then
            soundFile = Path & "\clap\1.mp3"
        ElseIf n = "2" Then
            soundFile = Path & "\clap\2.mp3"
        ElseIf n = "3" Then
            soundFile = Path & "\clap\3.mp3"
        ElseIf n = "4" Then
            soundFile = Path & "\clap\4.mp3"
        ElseIf n = "5" Then
            soundFile = Path & "\clap\5.mp3"
        ElseIf n = "6" Then
            soundFile = Path & "\clap\6.mp3"
        ElseIf n = "7" Then
            soundFile = Path & "\clap\7.mp3"
        ElseIf n = "8" Then
            soundFile = Path & "\clap\8.mp3"
        ElseIf n = "9" Then
            soundFile = Path & "\clap\9.mp3"
        ElseIf n = "-" Then
            soundFile = Path & "\clap\larg.MP3"
        ElseIf n = "." Then
            soundFile = Path & "\clap\judPont.mp3"
        ElseIf n = "ลาง" Then
            soundFile = Path & "\clap\lang.mp3"
        ElseIf n = "กระ" Then
            soundFile = Path & "\clap\kab.mp3"
        ElseIf n = "3ต" Then
            soundFile = Path & "\clap\TV0.mp3"
        ElseIf n = "เต" Then
            soundFile = Path & "\clap\kab.mp3"
        ElseIf n = "ถูู" Then
            soundFile = Path & "\clap\song.mp3"
        ElseIf n = "ป" Then
            soundFile = Path & "\clap\bon.mp3"
        ElseIf n = "ล" Then
            soundFile = Path & "\clap\lang.mp3"
        ElseIf n = "ต" Then
            soundFile = Path & "\clap\TV0.mp3"
        ElseIf n = "ล" Then
            soundFile = Path & "\clap\llang.mp3"
        ElseIf n = "3ล" Then
            soundFile = Path & "\clap\lang.mp3"
        ElseIf n = "บันทึก" Then

        ElseIf n = "คน" Then
            soundFile = Path & "\clap\\คน.MP3"
        ElseIf n = "page" Then
            soundFile = Path & "\clap\page.mp3"
        End If
        If Not soundFile = "" Then
            ' Controls(0) must be that player. StartThreadSound calls this method only while
            ' CheckBoxX7 is ticked, and a failed player setup ticks mode 6 instead, so the panel
            ' holds it.
            Dim wx As AxWMPLib.AxWindowsMediaPlayer = DirectCast(PanelAudio.Controls(0), AxWMPLib.AxWindowsMediaPlayer)
            wx.URL = soundFile
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Runs only once because it disables itself on the first tick. That sets focus once, after
    ''' Load, when the form can take it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Copies the slider into the shared SoundDelay that the save button writes, then labels it.
    ''' LabelX4 follows the slider's visibility only when this event fires.
    ''' </summary>
    Private Sub Slider1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slider1.ValueChanged
        SoundDelay = Slider1.Value
        Slider1.Text = "ความเร็วเสียง " & SoundDelay & " SDK "
        LabelX4.Visible = Slider1.Visible
    End Sub

    ''' <summary>
    ''' Mode 5 uses the same flags as mode 3 but sets USE_SOUND_NO to 5, and its thread runs
    ''' ProcessThreadSoundNEW5. Load restores this mode from USE_SOUND_NO, because its flags alone
    ''' would select mode 3.
    ''' </summary>
    Private Sub CheckBoxX5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX5.CheckedChanged
        If CheckBoxX5.Checked = True Then
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX1.Checked = False
            CheckBoxX6.Checked = False
            CheckBoxX7.Checked = False
            PanelAudio.Controls.Clear()
            USE_SOUND_PROCESS = False
            USE_SOUND_PROCESS_SYNC = False
            USE_SOUND_THREAD = True
            USE_SOUND_NO = 5
            Slider1.Visible = True

            Slider1.Value = SoundDelay
            Try
                ts.Abort()
            Catch ex As Exception

            End Try
            StopThread = False
            ts = New System.Threading.Thread(AddressOf ProcessThreadSoundNEW5)
            ts.IsBackground = True
            tcs = False
            ts.Start()
            TextBox1.Text = ""
            TextBox1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mode 6 sets all flags False like mode 4 and starts no thread; StartThreadSound passes n to
    ''' ProcessThreadSound6. The state of this box is also saved as the sixth line of
    ''' SystemConfig.ini.
    ''' </summary>
    Private Sub CheckBoxX6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX6.CheckedChanged
        If CheckBoxX6.Checked = True Then
            CheckBoxX2.Checked = False
            CheckBoxX3.Checked = False
            CheckBoxX1.Checked = False
            CheckBoxX5.Checked = False
            CheckBoxX4.Checked = False
            CheckBoxX7.Checked = False
            PanelAudio.Controls.Clear()
            Slider1.Visible = False

            Slider1.Value = SoundDelay
            USE_SOUND_PROCESS = False
            USE_SOUND_PROCESS_SYNC = False
            USE_SOUND_THREAD = False
            USE_SOUND_NO = 6
            TextBox1.Text = ""
            TextBox1.Focus()
            PanelAudio.Controls.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Mode 7 builds a Windows Media Player control in PanelAudio before unticking the other boxes.
    ''' If any step throws, the error is shown and mode 6 is ticked instead, and mode 6's handler
    ''' clears the panel again.
    ''' </summary>
    Private Sub CheckBoxX7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxX7.CheckedChanged
        If CheckBoxX7.Checked = True Then
            Try
                PanelAudio.Controls.Clear()
                ' OcxState is read from this form's resources under the key
                ' AxWindowsMediaPlayer2.OcxState.
                Dim resources As System.Resources.ResourceManager = _
        New System.Resources.ResourceManager(GetType(FormTestSound))
                ' Declared As Object, so the property sets below are late-bound.
                Dim wmp2 As Object = New AxWMPLib.AxWindowsMediaPlayer
                wmp2.Uimode = True
                wmp2.Location = New System.Drawing.Point(0, 0)
                wmp2.Name = "AxWindowsMediaPlayer2"
                wmp2.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer2.OcxState"), System.Windows.Forms.AxHost.State)
                wmp2.Size = New System.Drawing.Size(217, 74)
                PanelAudio.Controls.Add(wmp2)
                Dim w As AxWMPLib.AxWindowsMediaPlayer = DirectCast(PanelAudio.Controls(0), AxWMPLib.AxWindowsMediaPlayer)
                ' 100 is the top of the player's volume range, 0 to 100.
                w.settings.volume = 100
                CheckBoxX2.Checked = False
                CheckBoxX3.Checked = False
                CheckBoxX1.Checked = False
                CheckBoxX5.Checked = False
                CheckBoxX4.Checked = False
                CheckBoxX6.Checked = False
                Slider1.Visible = False

                Slider1.Value = SoundDelay
                USE_SOUND_PROCESS = False
                USE_SOUND_PROCESS_SYNC = False
                USE_SOUND_THREAD = False
                USE_SOUND_NO = 7
                TextBox1.Text = ""
                TextBox1.Focus()

            Catch ex As Exception
                MessageBox.Show(ex.Message)
                CheckBoxX2.Checked = False
                CheckBoxX3.Checked = False
                CheckBoxX1.Checked = False
                CheckBoxX5.Checked = False
                CheckBoxX4.Checked = False
                CheckBoxX7.Checked = False
                CheckBoxX6.Checked = True
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Sets visibility from whether PanelAudio holds any control when the event fires, so the panel
    ''' shows with mode 7's player.
    ''' </summary>
    Private Sub PanelAudio_ControlAdded(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles PanelAudio.ControlAdded
        If Not PanelAudio.Controls.Count = 0 Then
            PanelAudio.Visible = True
        Else
            PanelAudio.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as ControlAdded, so the panel hides once Clear empties it.
    ''' </summary>
    Private Sub PanelAudio_ControlRemoved(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles PanelAudio.ControlRemoved
        If Not PanelAudio.Controls.Count = 0 Then
            PanelAudio.Visible = True
        Else
            PanelAudio.Visible = False
        End If
    End Sub

    Private Sub PanelAudio_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelAudio.Paint

    End Sub
End Class
