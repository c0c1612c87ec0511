' Runs three jobs for the form, each on a thread of its own: playing a wav file chosen by the text
' in n, writing a dated backup text file of the rows in data_local.DataInDBsemi joined to customer
' details from custt, and the job in ProcessThread. Each Start method makes a new background
' thread, sets its flag (tcs, tcb or tc) to False and starts it. Calling one twice runs the job
' twice and keeps only the newest thread in the field. The workers read Path, n, Sound and the
' tables when they run, so callers set n or fill the tables before starting.
Imports DevComponents.DotNetBar
Imports System.Threading
Imports System.Media


Partial Public Class FrmLottoSP4_SEMI
    Inherits DevComponents.DotNetBar.Office2007Form


    Public Sub StartThreadSound()
        ts = New Thread(AddressOf ProcessThreadSound) 'เอาชื่อฟัง ก์ ชั่น startthread เพื่อเรียก thread 
        ts.IsBackground = True 'เปิดบิทเพื่อให้ Backgound working
        ' tcs is set to False before Start, so the flag is already False when ProcessThreadSound
        ' begins.
        tcs = False
        ts.Start()
    End Sub

    Public Sub StartThreadBackup()
        tb = New Thread(AddressOf ProcessThreadBackup) 'เอาชื่อฟัง ก์ ชั่น startthread เพื่อเรียก thread 
        tb.IsBackground = True 'เปิดบิทเพื่อให้ Backgound working
        tcb = False
        tb.Start()
    End Sub

    Private Sub ProcessThreadBackup()
        ' Any exception, such as a locked file or a missing column, is caught and dropped, and the
        ' backup ends quietly with the lines already written.
        Try
            If Not IO.Directory.Exists(Path + "\" + "backup") Then
                IO.Directory.CreateDirectory(Path + "\" + "backup")
            End If
            ' The name is today's date as yyyy-MM-dd and the writer opens with append False, so a
            ' second backup on the same day replaces the first one.
            Dim filename = Path + "\" + "backup" + "\" + Format(Date.Now, "yyyy-MM-dd") + ".txt"
            Using sw As IO.StreamWriter = New IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)
            ' Each line goes to disk as it is written, so rows written before an exception stay in
            ' the file.
            sw.AutoFlush = True
            Dim nn = ""
            For di = 0 To data_local.DataInDBsemi.Rows.Count - 1
                Dim nam1 = ""
                Dim nam = ""
                Dim tel = ""
                ' Searches custt's first table row by row for a cusname equal to this record's
                ' cusRegNomal. The first match wins. With no match, nam, nam1 and tel stay empty
                ' and the line ends in three empty fields.
                For l = 0 To custt.Tables(0).Rows.Count - 1
                    If custt.Tables(0).Rows(l).Item("cusname") = data_local.DataInDBsemi.Rows(di).Item("cusRegNomal") Then
                        nam = custt.Tables(0).Rows(l).Item("cusname")
                        nam1 = custt.Tables(0).Rows(l).Item("cussurname")
                        tel = custt.Tables(0).Rows(l).Item("custell")
                        Exit For
                    End If
                Next
                ' Writes the marker ## and then twelve pipe-separated fields. For example, YID 7,
                ' dd 1, MM 2, YY 3, NumA 4, NumB 5, N6 6, cusRegNomal A, NumC 9 and no customer
                ' match give ##|7|1|2|3|4|5|6|A|9|||.
                sw.WriteLine("##|" & data_local.DataInDBsemi.Rows(di).Item("YID") & "|" & data_local.DataInDBsemi.Rows(di).Item("dd") & "|" & data_local.DataInDBsemi.Rows(di).Item("MM") & "|" & data_local.DataInDBsemi.Rows(di).Item("YY") & "|" & data_local.DataInDBsemi.Rows(di).Item("NumA") & "|" & data_local.DataInDBsemi.Rows(di).Item("NumB") & "|" & data_local.DataInDBsemi.Rows(di).Item("N6") & "|" & data_local.DataInDBsemi.Rows(di).Item("cusRegNomal") & "|" & data_local.DataInDBsemi.Rows(di).Item("NumC") & "|" & nam & "|" & nam1 & "|" & tel & "")
            Next
            End Using
        Catch ex As Exception : End Try
    End Sub


    Private Sub ProcessThreadSound()
        ' Maps the text in n to one numbered wav file under Path, and a value that matches no
        ' branch plays nothing. Load reads the file before playback starts.
        If n = "ก" Then

            Sound.SoundLocation = Path + "\" + "0.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ง" Then

            Sound.SoundLocation = Path + "\" + "1.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "น" Then

            Sound.SoundLocation = Path + "\" + "2.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "บ" Then

            Sound.SoundLocation = Path + "\" + "3.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "รู้" Then

            Sound.SoundLocation = Path + "\" + "4.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ว" Then

            Sound.SoundLocation = Path + "\" + "5.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ส" Then

            Sound.SoundLocation = Path + "\" + "6.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ฮ" Then

            Sound.SoundLocation = Path + "\" + "7.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ห" Then

            Sound.SoundLocation = Path + "\" + "8.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ฮห" Then

            Sound.SoundLocation = Path + "\" + "9.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "กรุ" Then

            Sound.SoundLocation = Path + "\" + "10.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ใจ" Then

            Sound.SoundLocation = Path + "\" + "11.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ฝ" Then

            Sound.SoundLocation = Path + "\" + "12.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ได้" Then

            Sound.SoundLocation = Path + "\" + "13.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "สั่ง" Then

            Sound.SoundLocation = Path + "\" + "14.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "เชิญ" Then

            Sound.SoundLocation = Path + "\" + "15.wav"
            Sound.Load()
            ' Only this branch uses PlaySync, so the thread waits until the sound ends. The other
            ' branches return at once while the sound keeps playing.
            Sound.PlaySync()
        ElseIf n = "86" Then

            Sound.SoundLocation = Path + "\" + "16.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "ตรง" Then

            Sound.SoundLocation = Path + "\" + "17.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "รหัส" Then

            Sound.SoundLocation = Path + "\" + "18.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "โต๊ต" Then

            Sound.SoundLocation = Path + "\" + "19.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "5" Then

            Sound.SoundLocation = Path + "\" + "20.wav"
            Sound.Load()
            Sound.Play()
        ElseIf n = "2" Then

            ' This branch plays 18.wav, the same file as the branch at 146.
            Sound.SoundLocation = Path + "\" + "18.wav"
            Sound.Load()
            Sound.Play()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same steps as the other starters, here for ProcessThread with the flag tc.
    ''' </summary>
    Public Sub StartThread()
        t = New Thread(AddressOf ProcessThread) 'เอาชื่อฟัง ก์ ชั่น startthread เพื่อเรียก thread 
        t.IsBackground = True 'เปิดบิทเพื่อให้ Backgound working
        tc = False
        t.Start()
    End Sub

End Class
