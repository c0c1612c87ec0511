' Starts background threads for row processing and text backups, and plays prompt sounds named by
' the shared field n. StartThreadSound chooses a sound route from USE_SOUND_NO and
' USE_SOUND_THREAD. StartThreadBackup runs ProcessThreadBackup on a background thread, which
' writes one line per local DataInDB row, joined with its matching customer record, to a dated
' UTF-8 text file. The flags tcr and tcb are reset just before their threads start, and the backup
' counters change only after a file is fully written.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.IO
Imports System.Text
Imports System.Threading
Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

    Public Sub StartThreadSound()

        If USE_SSSSOOUND Then
            ' Trim lets padded codes still match. "000000" and "111111" each go to their own
            ' routine, and any other code takes the general path below.
            If Trim(USE_SOUND_NO) = "000000" Then
                ProcessThreadSound6(n)
            ElseIf Trim(USE_SOUND_NO) = "111111" Then
                ProcessThreadSound7()
            Else
                ' With a sound thread in use, the name in n is only stored in SOUND_CHAR.
                ' Otherwise the sound plays at once on the calling thread.
                If USE_SOUND_THREAD Then
                    SOUND_CHAR = n
                Else
                    ProcessThreadSound()
                End If
            End If
        End If
    End Sub

    Public Sub StartThreadRows()

        tr = New Thread(AddressOf ProcessThreadRows)
        ' A background thread does not keep the process alive at exit. tcr is cleared before Start
        ' so the thread never sees a stale value.
        tr.IsBackground = True
        tcr = False
        tr.Start()


    End Sub
    '-------------------------------------------------
    ' For backup to file text
    '-------------------------------------------------
    Public Sub StartThreadBackup()

        tb = New Thread(AddressOf ProcessThreadBackup)
        tb.IsBackground = True
        ' The same pattern as the rows thread: background, and tcb is cleared before Start.
        tcb = False
        tb.Start()

    End Sub
    '-------------------------------------------------
    ' For backup to file text
    '-------------------------------------------------
    Private Sub ProcessThreadBackup()

        Try

            ' The folder must exist before the StreamWriter opens. Otherwise the open throws, the
            ' empty Catch swallows it, and no backup is written.
            If Not Directory.Exists(Path & "\DataFileBackup") Then
                Directory.CreateDirectory(Path & "\DataFileBackup")
            End If

            ' The name is the combo text followed straight by the current date. Because append is
            ' False, a second backup on the same day overwrites that day's file.
            Dim FileJack As String = Path & "\DataFileBackup\" & com_use.Text & "" & Format(Date.Now, "yyyy-MM-dd") & ".txt"
            Using OstreamJack As New StreamWriter(FileJack, False, System.Text.Encoding.UTF8)
            OstreamJack.AutoFlush = True

            '------------------------------------------
            Dim text As String = ""
            For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1

                Dim MidFull As String = ""
                Dim FullName As String = ""
                Dim NoUsExist As String = ""


                ' A linear scan finds the first customer row whose midid equals this row's MID. If
                ' none match, the three values stay empty strings.
                For j As Integer = 0 To custt.Tables(0).Rows.Count - 1
                    If custt.Tables(0).Rows(j)("midid") = data_local.DataInDB.Rows(i)("MID") Then
                        MidFull = custt.Tables(0).Rows(j)("midid")
                        FullName = custt.Tables(0).Rows(j)("shop")
                        NoUsExist = custt.Tables(0).Rows(j)("u_exist")
                        Exit For
                    End If

                Next

                ' Each line holds "&User=" and the name, "|", v1 to v6 joined by commas, ";", MID
                ' "|" FULLNAME, ";", then the matched midid "|" shop "," u_exist.
                OstreamJack.WriteLine("&User=" & data_local.DataInDB.Rows(i)("Name") & "|" & data_local.DataInDB.Rows(i)("v1") & "," & data_local.DataInDB.Rows(i)("v2") & "," & data_local.DataInDB.Rows(i)("v3") & "," & data_local.DataInDB.Rows(i)("v4") & "," & data_local.DataInDB.Rows(i)("v5") & "," & data_local.DataInDB.Rows(i)("v6") & ";" & data_local.DataInDB.Rows(i)("MID") & "|" & data_local.DataInDB.Rows(i)("FULLNAME") & ";" & MidFull & "|" & FullName & "," & NoUsExist & "")

            Next

            End Using
            ' These lines run only after the Using block has closed the file. An exception skips
            ' them and leaves both counters unchanged.
            COUNT_BACKUP_OK += 1
            COUNT_KEY = 0

        Catch ex As Exception

        End Try
    End Sub

    '-------------------------------------------------
    ' For Sound
    '-------------------------------------------------
    Private Sub ProcessThreadSound()

        ' n is compared case-sensitively with each name in turn, and the first match plays its
        ' preloaded player. A name not listed plays nothing.
        If n = ".Mp3" Then
            NoTread_Sound0.Play()
        ElseIf n = "0.Mp3" Then
            NoTread_Sound1.Play()
        ElseIf n = "1.Mp3" Then
            NoTread_Sound2.Play()
        ElseIf n = "2.Mp3" Then
            NoTread_Sound3.Play()
        ElseIf n = "3.Mp3" Then
            NoTread_Sound4.Play()
        ElseIf n = "4.Mp3" Then
            NoTread_Sound5.Play()
        ElseIf n = "5.Mp3" Then
            NoTread_Sound6.Play()
        ElseIf n = "6.Mp3" Then
            NoTread_Sound7.Play()
        ElseIf n = "7.Mp3" Then
            NoTread_Sound8.Play()
        ElseIf n = "8.Mp3" Then
            NoTread_Sound9.Play()
        ElseIf n = "HAN.Mp3" Then
            NoTread_SoundHan.Play()
        ElseIf n = "JUD.Mp3" Then
            NoTread_SoundJUD.Play()
        ElseIf n = "KUNLANG.Mp3" Then
            NoTread_SoundKUNLANG.Play()
        ElseIf n = "KAB.Mp3" Then
            NoTread_SoundKAB.Play()
        ElseIf n = "3TOD.Mp3" Then
            NoTread_Sound3TOD.Play()
        ElseIf n = "KAB.Mp3" Then
            NoTread_SoundKAB.Play()
        ElseIf n = "taokub.Mp3" Then
            NoTread_Soundtaokub.Play()
        ElseIf n = "BON.MP3" Then
            NoTread_SoundBON.Play()
        ElseIf n = "LANG.MP3" Then
            NoTread_SoundLANG.Play()
        ElseIf n = "TOD.MP3" Then
            NoTread_SoundTOD.Play()
        ElseIf n = "SUD.Mp3" Then
            NoTread_SoundSUD.Play()
        ElseIf n = "3LANG.Mp3" Then
            NoTread_Sound3LANG.Play()
        ElseIf n = "GIN.Mp3" Then
        ElseIf n = "PEOPLE.Mp3" Then
            NoTread_SoundPEOPLE.Play()
        ElseIf n = "PAGE.Mp3" Then
            NoTread_SoundPAGE.Play()
        End If

    End Sub


End Class
