' Keeps two kinds of persisted state for the form. The first is a timestamped text backup of the
' local lottery rows, written as INSERT statements. The second is a small settings file holding
' the sound toggle and a row-display flag. Auto_Backup reads the rows from data_local.DataInDB and
' enriches each one with upload fields taken from a fresh laos_data query. SAVE_อย่างง่าย and
' load_กรอกอย่าง่าย share the settings file: the loader writes the defaults first when the file is
' absent, then maps its lines back onto ButtonSound, ButtonRows and ShowRows_laos.
Imports System
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Net.Mail
Imports System.Text
Imports System.Security.Cryptography
Imports Microsoft.Win32 
Imports System.ServiceProcess
Imports System.Runtime.InteropServices

Partial Public Class FrmLottoSP4_LAOS
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "BACKUP ฐานข้อมูล"
    ''' <summary>
    ''' art only decides whether a confirmation box is shown. Any exception is swallowed, so a
    ''' failed backup leaves the counters and Button21 unchanged.
    ''' </summary>
    Public Sub Auto_Backup(ByVal art As Boolean)
        Try

            If Not IO.Directory.Exists(Path & "\backup") Then _
            IO.Directory.CreateDirectory(Path & "\backup")
            Dim file As String
            ' The name is com_use.Text, a dash, then the date and time with two spaces between
            ' them. The time uses dashes, so the name stays a legal file name. A second run within
            ' the same second overwrites the earlier file.
            file = Path & "\backup\" & com_use.Text & "-" & Format(Date.Now, "dd-MM-yyyy  HH-mm-ss") & ".txt"
            Using oWrite As New StreamWriter(file, False, Encoding.UTF8)
            oWrite.AutoFlush = True

            Dim UP_DATE As String = "" : Dim DATA_UP_ID As String = ""
            Dim DATA_DATA_UP_OK As String = "" : Dim tmp As DataSet
            ' The whole laos_data table is fetched once and searched below, which avoids one query
            ' per local row.
            tmp = connect("SELECT *  FROM laos_data ")
            For i As Integer = 0 To data_local.DataInDB.Rows.Count - 1
                ' The lookup fields are reset for each row, so a local row with no matching
                ' DATA_DATE gets empty upload fields instead of the previous row's values.
                UP_DATE = "" : DATA_UP_ID = "" : DATA_DATA_UP_OK = ""

                For j As Integer = 0 To tmp.Tables(0).Rows.Count - 1
                    ' This is a linear scan, and the first row with an equal DATA_DATE wins
                    ' because of Exit For.
                    If tmp.Tables(0).Rows(j).Item("DATA_DATE") = _
                    data_local.DataInDB.Rows(i).Item("DATA_DATE") Then

                        UP_DATE = CStr(tmp.Tables(0).Rows(j).Item("DATA_DATE"))
                        DATA_UP_ID = CStr(tmp.Tables(0).Rows(j).Item("DATA_UP_ID"))
                        DATA_DATA_UP_OK = CStr(tmp.Tables(0).Rows(j).Item("DATA_UP_OK"))
                        Exit For
                    End If
                Next
                ' Each local row becomes exactly one line in the file. The values are joined as
                ' text, so their formatting follows each value's string conversion.
                oWrite.WriteLine("INSERT INTO laos_data ( " & _
                                 "DATA_DATA_ARRAY , " & _
                                 "DATA_DATA_NUM , " & _
                                 "DATA_DATA_U3 , " & _
                                 "DATA_DATA_U2 , " & _
                                 "DATA_DATA_D2 , " & _
                                 "DATA_DATA_TR , " & _
                                 "DATA_PROVINCE , " & _
                                 "DATA_DATE , " & _
                                 "DATA_UP_TIME , " & _
                                 "DATA_UP_ID , " & _
                                 "DATA_UP_OK " & _
                                 ") VALUES ( '" & _
                                 data_local.DataInDB.Rows(i).Item("DATA_DATA_ARRAY") & "'," & _
                                 data_local.DataInDB.Rows(i).Item("DATA_DATA_NUM") & "," & _
                                 data_local.DataInDB.Rows(i).Item("DATA_DATA_U3") & "," & _
                                 data_local.DataInDB.Rows(i).Item("DATA_DATA_U2") & "," & _
                                 data_local.DataInDB.Rows(i).Item("DATA_DATA_D2") & "," & _
                                 data_local.DataInDB.Rows(i).Item("DATA_DATA_TR") & "," & _
                                 data_local.DataInDB.Rows(i).Item("DATA_PROVINCE") & "," & _
                                 data_local.DataInDB.Rows(i).Item("DATA_DATE") & "'," & _
                                 data_local.DataInDB.Rows(i).Item("DATA_UP_TIME") & "," & _
                                 UP_DATE & "'," & DATA_UP_ID & "," & DATA_DATA_UP_OK & "")
            Next
            End Using

            ' A success bumps the visible count and zeroes COUNT_BACKUP and COUNT_KEY. For
            ' example, if COUNT_BACKUP_OK was 2, Button21 then reads "B. (3)".
            COUNT_BACKUP_OK += 1 : COUNT_BACKUP = 0 : COUNT_KEY = 0
            Button21.Text = "B. (" & COUNT_BACKUP_OK & ")"
            If art = True Then
                MessageBox.Show("Save at " & file, "Information  || ", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1)
            End If
        Catch ex As Exception
        End Try
    End Sub
#End Region


   
    Public Sub SAVE_อย่างง่าย()
        Dim fs As System.IO.StreamWriter
        ' CreateText replaces any existing file. The content is plain text lines despite the
        ' extension.
        fs = System.IO.File.CreateText(Path & "\unlimateS.dll")
        If ButtonSound.Text = "S_ON" Then
            ' The first line records the sound state, s_5 for on and s_6 for off, which the loader
            ' compares case-insensitively against S_5.
            fs.WriteLine("s_5")
        Else : fs.WriteLine("s_6")
        End If

        ' The second line is the Boolean ShowRows_laos written as text.
        fs.WriteLine(LottoModule.ShowRows_laos)
        fs.Close()
    End Sub

    Public Sub load_กรอกอย่าง่าย()
        Dim x As Integer
        ' Writing the defaults first guarantees that the reader below always finds a file.
        If Not IO.File.Exists(Path & "\unlimateS.dll") Then Call SAVE_อย่างง่าย()
        Dim Fs As New StreamReader(Path & "\unlimateS.dll", False)
        Dim str As String
        str = Fs.ReadToEnd
        Fs.Close()
        Dim arr() As String
        ' Splitting on vbNewLine leaves an empty last element after the final line break, and that
        ' element is skipped.
        arr = Split(str, vbNewLine)
        Dim oStr As String
        x = 1
        For Each oStr In arr
            If oStr <> "" Then
                If x = 1 Then
                    Try
                        ' Any value other than S_5, in any case, turns sound off with the mute
                        ' icon.
                        If oStr.ToUpper = "S_5" Then
                            ButtonSound.Text = "S_ON"
                            ' With sound on, the icon depends on USE_SOUND_THREAD.
                            If USE_SOUND_THREAD = True Then
                                ButtonSound.Image = My.Resources.sound_add
                            Else
                                ButtonSound.Image = My.Resources.sound_low
                            End If
                        Else : ButtonSound.Text = "S_OFF" : ButtonSound.Image = My.Resources.sound_mute
                        End If
                    Catch : End Try
                ElseIf x = 2 Then
                    Try
                        ' ShowRows_laos and ButtonRows are set on only when this line equals S_5
                        ' ignoring case; any other text turns them off.
                        If oStr.ToUpper = "S_5" Then
                            ButtonRows.Text = "PAU_V"
                            ButtonRows.Image = My.Resources.gem_okay
                            ShowRows_laos = True
                        Else
                            ButtonRows.Text = "PAU_X"
                            ButtonRows.Image = My.Resources.gem_remove
                            ShowRows_laos = False
                        End If
                    Catch : End Try

                End If
            End If
            ' x advances even for empty lines, so settings are matched by line position rather
            ' than by count of non-empty lines.
            x += 1
        Next

    End Sub

End Class
