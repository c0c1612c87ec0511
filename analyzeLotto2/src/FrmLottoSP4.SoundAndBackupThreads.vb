' Maps the bet-type string in n to an mp3 under Path\sounds and hands it to the media player in
' PanelAudio. It also starts background threads and writes backups. Each backup writes rows of
' data_local.DataInDB to a timestamped UTF-8 text file under Path\backup_file, adding each row's
' customer details from custt.Tables(0). ProcessThreadBackup writes every row, while
' ProcessThreadBackupแถว writes only rows matching a given com, cust and kid. After a completed
' backup, COUNT_BACKUP_OK goes up and COUNT_KEY is reset; any exception ends the backup silently
' with both counters unchanged.
Imports System.Linq
Imports System.Text
Imports System
Imports System.IO
Imports System.IO.Ports
Imports System.Data
Imports DevComponents.DotNetBar
Imports C1.Win.C1FlexGrid
Imports System.Net.Mail
Imports System.Threading
Imports MySql.Data.MySqlClient
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Text.Encoding
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

    ''' <summary>
    ''' Picks the sound file by exact string comparison of n, for example n = "3ตัวโต๊ด" gives Path
    ''' &amp; "\sounds\3c.mp3"; any value not listed leaves path_mp3 empty, so nothing is played.
    ''' </summary>
    Private Sub ProcessThreadSound7()

        Dim path_mp3 As String = ""

        If n = "2ตัวบน" Then
            path_mp3 = Path & "\sounds\2a.mp3"
        ElseIf n = "2ตัวล่าง" Then
            path_mp3 = Path & "\sounds\2b.mp3"

        ElseIf n = "3ตัวบน" Then
            path_mp3 = Path & "\sounds\3a.mp3"
        ElseIf n = "3ตัวโต๊ด" Then
            path_mp3 = Path & "\sounds\3c.mp3"
        ElseIf n = "3ตัวล่าง" Then
            path_mp3 = Path & "\sounds\3b.mp3"

        ElseIf n = "2ตัวหลัง" Then
            path_mp3 = Path & "\sounds\2c.mp3"
        ElseIf n = "2ตัวโต๊ด" Then
            path_mp3 = Path & "\sounds\2d.mp3"

        ElseIf n = "วิ่งบน" Then
            path_mp3 = Path & "\sounds\va.mp3"
        ElseIf n = "วิ่งล่าง" Then
            path_mp3 = Path & "\sounds\vb.mp3"
        ElseIf n = "วิ่งหลัง" Then
            path_mp3 = Path & "\sounds\vc.mp3"

        ElseIf n = "4ตัว" Then
            path_mp3 = Path & "\sounds\4a.mp3"
        ElseIf n = "4ตัวโต๊ด" Then
            path_mp3 = Path & "\sounds\4b.mp3"

        ElseIf n = "6ตัว" Then
            path_mp3 = Path & "\sounds\6a.mp3"
        ElseIf n = "10ตัว" Then
            path_mp3 = Path & "\sounds\9a.mp3"

        End If

        ' Skipping an empty path keeps the player's current URL unchanged when n matched no bet
        ' type.
        If path_mp3 <> "" Then
            ' The first control in PanelAudio must be an AxWindowsMediaPlayer, or CType throws
            ' InvalidCastException; setting URL loads the chosen file into that player.
            With CType(PanelAudio.Controls(0), AxWMPLib.AxWindowsMediaPlayer)
                .URL = path_mp3
            End With
        End If

    End Sub
    ''' <summary>
    ''' Runs ProcessThreadRows as a lowest-priority background thread, which will not keep the
    ''' process alive on exit; tcr is set False before Start so the new thread sees it cleared.
    ''' </summary>
    Sub StartThreadRows()
        debugSMS("Thread Rows StartUP")

        tr = New Thread(AddressOf ProcessThreadRows)
        tr.IsBackground = True
        tr.Priority = ThreadPriority.Lowest
        tcr = False
        tr.Start()
    End Sub
    ''' <summary>
    ''' Starts ProcessThreadBackup on a background thread at default priority, with extraname left
    ''' empty, and clears tcb before Start.
    ''' </summary>
    Sub StartThreadBackup00()
        debugSMS("Thread Backup StartUP")

        tb = New Thread(AddressOf ProcessThreadBackup)
        tb.IsBackground = True
        tcb = False
        tb.Start()
    End Sub

    ''' <summary>
    ''' Ensures the backup folder exists, then writes one text line per row of data_local.DataInDB.
    ''' </summary>
    Private Sub ProcessThreadBackup(Optional ByVal extraname As String = "")
        Try
            If IO.Directory.Exists(Path & "\backup_file\") = False Then
                IO.Directory.CreateDirectory(Path & "\backup_file\")
            End If

            ' The name ends in a yyyyMMdd_HHmmss stamp, and the file is opened with append False,
            ' so two backups with the same com_use.Text and extraname in the same second overwrite
            ' each other.
            Dim PathBack = Path & "\backup_file\bill_ " & com_use.Text & "_" & extraname & Format(Date.Now, "yyyyMMdd_HHmmss") & ".txt"
            Using writer As New StreamWriter(PathBack, False, System.Text.Encoding.UTF8)

            ' AutoFlush pushes every line to disk as it is written, so a failure partway through
            ' still leaves the rows already written in the file.
            writer.AutoFlush = True
            Dim abcd As String = ""

            BackupAllRows = data_local.DataInDB.Count

            For row = 0 To data_local.DataInDB.Rows.Count - 1
                ' When no customer matches, cm_code stays "1" and the name and company stay empty
                ' in the output line.
                Dim cm_code As String = "1"
                Dim cm_name As String = ""
                Dim cm_company As String = ""
                For i = 0 To custt.Tables(0).Rows.Count - 1
                    ' Scans the customer table linearly for every data row and takes the first row
                    ' whose cm_code equals the row's cust.
                    If custt.Tables(0).Rows(i)("cm_code") = data_local.DataInDB.Rows(row)("cust") Then
                        cm_code = custt.Tables(0).Rows(i)("cm_code")
                        cm_name = custt.Tables(0).Rows(i)("cm_name")
                        cm_company = custt.Tables(0).Rows(i)("cm_company")
                        Exit For
                    End If
                Next


                ' Each record starts with "C:/n", separates fields with "/,/" and "/:/", and puts
                ' "/,/V/" before the cust group and before the customer-table group.
                writer.WriteLine("C:/n" & data_local.DataInDB.Rows(row)("revision") & "/:/" _
                                 & data_local.DataInDB.Rows(row)("type") _
                                 & "/,/" & data_local.DataInDB.Rows(row)("val1") _
                                 & "/,/" & data_local.DataInDB.Rows(row)("val2") _
                                 & "/,/" & data_local.DataInDB.Rows(row)("price1") _
                                 & "/,/" & data_local.DataInDB.Rows(row)("com") _
                                 & "/,/" & data_local.DataInDB.Rows(row)("type2") _
                                 & "/,/V/" & data_local.DataInDB.Rows(row)("cust") _
                                 & "/:/" & data_local.DataInDB.Rows(row)("kid") _
                                 & "/,/V/" & cm_code _
                                 & "/:/" & cm_name _
                                 & "/,/" & cm_company _
                                 & "")
            Next
            End Using
            ' These counters change only after the Using block has closed the file without an
            ' exception.
            COUNT_BACKUP_OK += 1
            COUNT_KEY = 0
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Writes the same line format as ProcessThreadBackup, but only for the rows of one com, cust
    ''' and kid combination.
    ''' </summary>
    Private Sub ProcessThreadBackupแถว(ByVal แทรก_com As String, ByVal แทรก_cust As String, ByVal แทรก_แผ่น As String)
        Try
            If IO.Directory.Exists(Path & "\backup_file\") = False Then
                IO.Directory.CreateDirectory(Path & "\backup_file\")
            End If

            Dim PathBack = Path & "\backup_file\bill_" & แทรก_com & "_on_" & แทรก_cust & "_" & แทรก_cust & "_" & Format(Date.Now, "yyyyMMdd_HHmmss") & ".txt"
            Using writer As New StreamWriter(PathBack, False, System.Text.Encoding.UTF8)

            writer.AutoFlush = True
            Dim abcd As String = ""

            BackupAllRows = data_local.DataInDB.Count

            For row = 0 To data_local.DataInDB.Rows.Count - 1
                Dim cm_code As String = "1"
                Dim cm_name As String = ""
                Dim cm_company As String = ""
                For i = 0 To custt.Tables(0).Rows.Count - 1
                    If custt.Tables(0).Rows(i)("cm_code") = data_local.DataInDB.Rows(row)("cust") Then
                        cm_code = custt.Tables(0).Rows(i)("cm_code")
                        cm_name = custt.Tables(0).Rows(i)("cm_name")
                        cm_company = custt.Tables(0).Rows(i)("cm_company")
                        Exit For
                    End If
                Next
                ' A row is written only when all three columns equal the arguments; the customer
                ' lookup above still runs for rows that are skipped.
                If data_local.DataInDB.Rows(row)("com") = แทรก_com And data_local.DataInDB.Rows(row)("cust") = แทรก_cust And data_local.DataInDB.Rows(row)("kid") = แทรก_แผ่น Then
                    writer.WriteLine("C:/n" & data_local.DataInDB.Rows(row)("revision") & "/:/" _
                                     & data_local.DataInDB.Rows(row)("type") _
                                     & "/,/" & data_local.DataInDB.Rows(row)("val1") _
                                     & "/,/" & data_local.DataInDB.Rows(row)("val2") _
                                     & "/,/" & data_local.DataInDB.Rows(row)("price1") _
                                     & "/,/" & data_local.DataInDB.Rows(row)("com") _
                                     & "/,/" & data_local.DataInDB.Rows(row)("type2") _
                                     & "/,/V/" & data_local.DataInDB.Rows(row)("cust") _
                                     & "/:/" & data_local.DataInDB.Rows(row)("kid") _
                                     & "/,/V/" & cm_code _
                                     & "/:/" & cm_name _
                                     & "/,/" & cm_company _
                                     & "")
                End If

            Next
            End Using
            ' Updated the same way as in ProcessThreadBackup, and only when the file was written
            ' and closed without an exception.
            COUNT_BACKUP_OK += 1
            COUNT_KEY = 0
        Catch ex As Exception

        End Try
    End Sub


End Class
