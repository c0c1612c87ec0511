' Saves and restores the form's simple-entry settings as a text file with one value per line, and
' routes sound keys either to direct playback or to a shared field. SAVE_อย่างง่าย writes twelve
' lines in a fixed order, and load_กรอกอย่าง่าย reads them back purely by position, so both
' methods must keep the same order. StartThreadSound either plays the key held in n straight away
' through ProcessThreadSound or, when USE_SOUND_THREAD is set, only copies n into SOUND_CHAR.
' StartThreadRows starts a new background thread that runs ProcessThreadRows.
Imports DevComponents.DotNetBar
Imports System.Threading

Partial Public Class FrmLottoSP4_SEMI_NEW
    Inherits DevComponents.DotNetBar.Office2007Form

    ' The values of n that ProcessThreadSound plays, the same keys as ProcessThreadSound6.
    Private Const SOUND_0 As String = "0"
    Private Const SOUND_1 As String = "1"
    Private Const SOUND_2 As String = "2"
    Private Const SOUND_3 As String = "3"
    Private Const SOUND_4 As String = "4"
    Private Const SOUND_5 As String = "5"
    Private Const SOUND_6 As String = "6"
    Private Const SOUND_7 As String = "7"
    Private Const SOUND_8 As String = "8"
    Private Const SOUND_9 As String = "9"
    Private Const SOUND_Hun As String = "han"
    Private Const SOUND_Jud As String = "jud"
    Private Const SOUND_Kun As String = "kunlang"
    Private Const SOUND_Kab As String = "kab"
    Private Const SOUND_3T As String = "sam"
    Private Const SOUND_FUND As String = "tao"
    Private Const SOUND_TAOKUB As String = "taokub"
    Private Const SOUND_BON As String = "bon"
    Private Const SOUND_LANG As String = "llang"
    Private Const SOUND_TOD As String = "ttod"
    Private Const SOUND_SUD As String = "laksud"
    Private Const SOUND_3LANG As String = "lang"
    ''' <summary>
    ''' "part0" matches a branch in ProcessThreadSound that returns without playing anything.
    ''' </summary>
    Private Const SOUND_9999 As String = "part0"
    Private Const SOUND_PEOPLE As String = "people"
    Private Const SOUND_PAGE As String = "page"

#Region "   save load อย่างง่าย"
    ''' <summary>
    ''' Booleans are written as their text form ("True"/"False"), which CType(String, Boolean) in
    ''' the loader parses back. A new setting must be added at the same position in both methods.
    ''' </summary>
    Sub SAVE_อย่างง่าย()
        Dim sw As IO.StreamWriter
        ' CreateText overwrites any existing file. The file name is appended to Path with no
        ' separator added.
        sw = IO.File.CreateText(Path & "ง่าย.DAT")
        sw.WriteLine(CheckBoxMoney.Checked)

        sw.WriteLine(Check2UP.Checked)
        sw.WriteLine(Check2Down.Checked)
        sw.WriteLine(Check2Tod.Checked)

        sw.WriteLine(Check3UP.Checked)
        sw.WriteLine(Check3Down.Checked)
        sw.WriteLine(CheckBox3Tod.Checked)

        ' The eighth line holds the panel's visibility. On load, True is applied by calling
        ' ButtonX3_Click rather than by setting Visible, and False changes nothing.
        sw.WriteLine(Panel_กรอกอย่างง่าย.Visible)
        sw.WriteLine(CheckBoxCal.Checked)
        If ButtonKAB.Text = "กับ" Then
            sw.WriteLine("MODE_KAB")
        Else
            sw.WriteLine("NO_KAB")
        End If

        ' The sound state reuses the MODE_KAB/NO_KAB tokens. The loader's eleventh position maps
        ' MODE_KAB back to "เปิดเสียง".
        If ButtonSound.Text = "เปิดเสียง" Then
            sw.WriteLine("MODE_KAB")
        Else
            sw.WriteLine("NO_KAB")
        End If
        sw.WriteLine(ShowRows)
        sw.Close()

    End Sub

    ''' <summary>
    ''' When the file is missing, the current control state is saved first, so the read below always
    ''' finds a file and reapplies the values the controls already have.
    ''' </summary>
    Sub load_กรอกอย่าง่าย()
        If Not System.IO.File.Exists(Path & "ง่าย.DAT") Then SAVE_อย่างง่าย()
        Dim sr As New System.IO.StreamReader(Path & "ง่าย.DAT", False)
        Dim str As String
        str = sr.ReadToEnd()
        sr.Close()
        Dim strsplit() As String
        Dim count As Integer
        Dim items As String
        ' The split is on CRLF, the line ending StreamWriter.WriteLine produces on Windows. The
        ' final line break leaves an empty last element, which the check below skips.
        strsplit = Microsoft.VisualBasic.Split(str, vbCrLf)
        count = 1

        For Each items In strsplit
            ' An empty entry is skipped, but count still increases at the end of the loop, so
            ' later values stay at their own positions.
            If items <> "" Then
                If count = 1 Then
                    Try
                        ' Each value has its own Try, so a line that fails to convert (for example
                        ' "abc") leaves that control unchanged and the remaining lines still load.
                        CheckBoxMoney.Checked = CType(items, Boolean)
                    Catch
                    End Try
                ElseIf count = 2 Then
                    Try
                        Check2UP.Checked = CType(items, Boolean)
                    Catch
                    End Try
                ElseIf count = 3 Then
                    Try
                        Check2Down.Checked = CType(items, Boolean)
                    Catch
                    End Try
                ElseIf count = 4 Then
                    Try
                        Check2Tod.Checked = CType(items, Boolean)
                    Catch
                    End Try
                ElseIf count = 5 Then
                    Try
                        Check3UP.Checked = CType(items, Boolean)
                    Catch
                    End Try
                ElseIf count = 6 Then
                    Try
                        Check3Down.Checked = CType(items, Boolean)
                    Catch
                    End Try
                ElseIf count = 7 Then
                    Try
                        CheckBox3Tod.Checked = CType(items, Boolean)
                    Catch
                    End Try
                ElseIf count = 8 Then
                    Try
                        ' Trim lets a value with stray spaces still convert, as " True " gives
                        ' True.
                        If CType(Trim(items), Boolean) Then ButtonX3_Click(Nothing, Nothing)
                    Catch
                    End Try
                ElseIf count = 9 Then
                    Try
                        CheckBoxCal.Checked = CType(items, Boolean)
                    Catch
                    End Try
                ElseIf count = 10 Then
                    Try
                        ' Only MODE_KAB, in any letter case, selects "กับ". NO_KAB or any other
                        ' text selects "ไม่กับ".
                        If items.ToUpper = "MODE_KAB" Then
                            ButtonKAB.Text = "กับ"
                            ButtonKAB.Image = My.Resources.gem_okay

                        Else
                            ButtonKAB.Text = "ไม่กับ"
                            ButtonKAB.Image = My.Resources.gem_remove

                        End If

                    Catch
                    End Try
                ElseIf count = 11 Then
                    Try
                        If items.ToUpper = "MODE_KAB" Then
                            ButtonSound.Text = "เปิดเสียง"
                            ' The sound-on icon depends on USE_SOUND_THREAD, so the button shows
                            ' whether sounds will be queued or played directly.
                            If USE_SOUND_THREAD Then
                                ButtonSound.Image = My.Resources.sound_add

                            Else
                                ButtonSound.Image = My.Resources.sound_low

                            End If


                        Else
                            ButtonSound.Text = "เงียบ"
                            ButtonSound.Image = My.Resources.sound_mute

                        End If
                    Catch
                    End Try
                ElseIf count = 12 Then
                    Try
                        ' ShowRows is restored together with the button caption and icon, keeping
                        ' the field and the button in step.
                        If CType(Trim(items), Boolean) Then
                            ButtonRows.Text = "แถว :เปิด"
                            ButtonRows.Image = My.Resources.gem_okay
                            ShowRows = True

                        Else
                            ButtonRows.Text = "แถว :ปิด"
                            ButtonRows.Image = My.Resources.gem_remove
                            ShowRows = False

                        End If
                    Catch
                    End Try
                End If


            End If

            count += 1
        Next

        ' This runs after the loop, so the label follows CheckBoxCal even when the ninth line was
        ' missing or failed to convert.
        If CheckBoxCal.Checked Then
            Label42.Text = "เกณฑ์ | เติม"
        Else
            Label42.Text = "เติม"
        End If
    End Sub
#End Region

#Region "   SoundThread"
    ''' <summary>
    ''' Does nothing when USE_SSSSOOUND is False. Otherwise n must already hold one of the SOUND_
    ''' keys before the call.
    ''' </summary>
    Sub StartThreadSound()
        If USE_SSSSOOUND Then
            If USE_SOUND_THREAD Then
                ' In thread mode nothing is played here; the key is only copied into SOUND_CHAR.
                SOUND_CHAR = n
            Else
                ProcessThreadSound()
            End If

        End If

    End Sub
    Sub StartThreadRows()
        ' Every call creates a new thread and replaces the reference held in tr.
        tr = New System.Threading.Thread(AddressOf ProcessThreadRows)
        ' A background thread does not keep the process alive after the form's foreground threads
        ' end.
        tr.IsBackground = True
        tcr = False ' บอกว่าไม่เปิดเสียงสักที กัน bug
        tr.Start()
    End Sub
    ''' <summary>
    ''' Compares n against the keys in order and plays only the first match. A value that matches no
    ''' key plays nothing.
    ''' </summary>
    Private Sub ProcessThreadSound()

        If n = SOUND_0 Then
            NoTread_Sound0.Play()
        ElseIf n = SOUND_1 Then
            NoTread_Sound1.Play()
        ElseIf n = SOUND_2 Then
            NoTread_Sound2.Play()
        ElseIf n = SOUND_3 Then
            NoTread_Sound3.Play()
        ElseIf n = SOUND_4 Then
            NoTread_Sound4.Play()
        ElseIf n = SOUND_5 Then
            NoTread_Sound5.Play()
        ElseIf n = SOUND_6 Then
            NoTread_Sound6.Play()
        ElseIf n = SOUND_7 Then
            NoTread_Sound7.Play()
        ElseIf n = SOUND_8 Then
            NoTread_Sound8.Play()
        ElseIf n = SOUND_9 Then
            NoTread_Sound9.Play()
        ElseIf n = SOUND_Hun Then
            NoTread_SoundHan.Play()
        ElseIf n = SOUND_Jud Then
            NoTread_SoundJUD.Play()
        ElseIf n = SOUND_Kun Then
            NoTread_SoundKUNLANG.Play()
        ElseIf n = SOUND_Kab Then
            NoTread_SoundKAB.Play()
        ElseIf n = SOUND_3T Then
            NoTread_Sound3TOD.Play()
        ElseIf n = SOUND_FUND Then
            ' "tao" plays NoTread_SoundKAB, the same player used for "kab".
            NoTread_SoundKAB.Play()
        ElseIf n = SOUND_TAOKUB Then
            NoTread_Soundtaokub.Play()
        ElseIf n = SOUND_BON Then
            NoTread_SoundBON.Play()
        ElseIf n = SOUND_LANG Then
            NoTread_SoundLANG.Play()
        ElseIf n = SOUND_TOD Then
            NoTread_SoundTOD.Play()
        ElseIf n = SOUND_SUD Then
            NoTread_SoundSUD.Play()
        ElseIf n = SOUND_3LANG Then
            NoTread_Sound3LANG.Play()
        ElseIf n = SOUND_9999 Then
            ' "part0" ends the method with no sound.
            Exit Sub
        ElseIf n = SOUND_PEOPLE Then
            NoTread_SoundPEOPLE.Play()
        ElseIf n = SOUND_PAGE Then
            NoTread_SoundPAGE.Play()
        End If
    End Sub

#End Region


End Class
