' Saves and restores the form's simple-entry options and its window layout, each as a small text
' file under Path with one value per line. SAVE_อย่างง่าย writes fourteen values in a fixed order,
' and load_กรอกอย่าง่าย reads them back by line position, so the two methods must keep the same
' order. SAVE_State and load_State pair up the same way for window state. load_State only fills
' the Start fields and position, then hands them to setpositionCust. StartThreadSound picks a
' sound routine from configuration flags.
Imports System.IO
Imports System.IO.StreamReader
Imports System.Data.SqlClient
Imports System.Data.OleDb


Partial Public Class FrmLottoSP4
    Inherits DevComponents.DotNetBar.Office2007Form

#Region "variable"

#End Region

#Region "save load settings"

    Sub SAVE_อย่างง่าย()
        Dim file As System.IO.StreamWriter
        ' CreateText replaces any existing file, so every save rewrites all fourteen lines.
        file = System.IO.File.CreateText(Path + "\LOTTO_กรอกอย่าง่าย.ini")

        file.WriteLine(CheckBoxMoney.Checked)
        file.WriteLine(Check2UP.Checked)
        file.WriteLine(Check2Down.Checked)
        file.WriteLine(Check2Tod.Checked)

        file.WriteLine(Check3UP.Checked)
        file.WriteLine(Check3Down.Checked)
        file.WriteLine(CheckBox3Tod.Checked)


        file.WriteLine(Me.Panel_กรอกอย่างง่าย.Visible)
        file.WriteLine(CheckBoxCal.Checked)


        ' Several toggle buttons keep their state only in their caption, so the caption is saved
        ' as true or false.
        If ButtonKAB.Text = "สลับ" Then
            file.WriteLine("true")
        Else
            file.WriteLine("false")
        End If

        If ButtonSound.Text = "เสียง" Then
            file.WriteLine("true")
        Else
            file.WriteLine("false")
        End If


        ' Written as the Boolean text True or False, which the loader compares case-insensitively
        ' against TRUE.
        file.WriteLine(LottoModule.ShowRows)


        If ButtonX11.Text = "ค่าคอม" Then
            file.WriteLine("true")
        Else
            file.WriteLine("false")
        End If

        If ButtonX12.Text = "ค่าคอม" Then
            file.WriteLine("true")
        Else
            file.WriteLine("false")
        End If

        file.Close()

    End Sub

    Sub load_กรอกอย่าง่าย()


        ' When no file exists, the current control values are written first, so the load below
        ' reads back the form's present state.
        If Not System.IO.File.Exists(Path + "\LOTTO_กรอกอย่าง่าย.ini") Then
            SAVE_อย่างง่าย()
        End If
        Dim key As String
        Dim i As Integer = 0

        ' The False argument turns off byte-order-mark detection, and the text is read with the
        ' reader's default encoding.
        Dim sr As New System.IO.StreamReader(Path + "\LOTTO_กรอกอย่าง่าย.ini", False)
        Dim str As String = sr.ReadToEnd
        sr.Close()
        ' WriteLine ends each value with Environment.NewLine, which is CRLF on Windows and matches
        ' vbNewLine here, so each element is one saved value.
        Dim s As String() = Split(str, vbNewLine)
        Dim wx As Integer = 1
        For Each key In s
            ' Empty elements are skipped but wx still advances, so a blank line keeps later values
            ' at their positions; the trailing empty element after the last newline falls through
            ' harmlessly.
            If key <> "" Then
                If wx = 1 Then
                    ' Each parse is wrapped so an unreadable value leaves that control unchanged
                    ' instead of aborting the whole load.
                    Try
                        CheckBoxMoney.Checked = CBool(key)
                    Catch : End Try
                ElseIf wx = 2 Then
                    Try
                        Check2UP.Checked = CBool(key)
                    Catch : End Try
                ElseIf wx = 3 Then
                    Try
                        Check2Down.Checked = CBool(key)
                    Catch : End Try
                ElseIf wx = 4 Then
                    Try
                        Check2Tod.Checked = CBool(key)
                    Catch : End Try
                ElseIf wx = 5 Then
                    Try
                        Check3UP.Checked = CBool(key)
                    Catch : End Try

                ElseIf wx = 6 Then
                    Try
                        Check3Down.Checked = CBool(key)
                    Catch : End Try
                ElseIf wx = 7 Then
                    Try
                        CheckBox3Tod.Checked = CBool(key)
                    Catch : End Try

                ElseIf wx = 8 Then
                    Try
                        If Trim(key).ToUpper = "TRUE" Then
                            ' The click handler is called only for TRUE, so the file can open the
                            ' panel but never closes it.
                            ButtonX3_Click(Nothing, Nothing)
                        End If
                    Catch : End Try

                ElseIf wx = 9 Then
                    Try
                        CheckBoxCal.Checked = CBool(key)
                    Catch : End Try

                ElseIf wx = 10 Then
                    Try
                        If key.ToUpper = "TRUE" Then
                            ButtonKAB.Text = "สลับ"
                            ButtonKAB.Image = My.Resources.gem_okay
                        Else
                            ButtonKAB.Text = "ไม่สลับ"
                            ButtonKAB.Image = My.Resources.gem_remove
                        End If
                    Catch : End Try
                ElseIf wx = 11 Then
                    Try
                        If key.ToUpper = "TRUE" Then
                            ButtonSound.Text = "เสียง"

                            If USE_SOUND_THREAD Then
                                ButtonSound.Image = My.Resources.sound_add
                            Else
                                ButtonSound.Image = My.Resources.sound_low
                            End If
                        Else
                            ButtonSound.Text = "ปิดเสียง"
                            ButtonSound.Image = My.Resources.sound_mute
                        End If
                    Catch : End Try
                ElseIf wx = 12 Then
                    Try
                        If key.ToUpper = "TRUE" Then
                            ButtonRows.Text = "เลขหน้าตา"
                            ButtonRows.Image = My.Resources.gem_okay
                            ' ShowRows is set directly here, and the button caption and image are
                            ' kept in step with it.
                            ShowRows = True
                        Else
                            ButtonRows.Text = "ไม่ตัดเลขหน้าตา"
                            ButtonRows.Image = My.Resources.gem_remove
                            ShowRows = False
                        End If
                    Catch : End Try
                ElseIf wx = 13 Then
                    Try
                        If key.ToUpper = "TRUE" Then
                            ButtonX11_Click(Nothing, Nothing)
                        End If
                    Catch : End Try

                ElseIf wx = 14 Then
                    ' Marks that a non-empty fourteenth line was read.
                    i = 1
                    Try
                        If key.ToUpper = "TRUE" Then
                            ButtonX12_Click(Nothing, Nothing)
                        End If
                    Catch : End Try
                End If
            End If

            wx = wx + 1
        Next

        If i = 0 Then
            ' When the fourteenth value is missing, for example in a thirteen-line file,
            ' ButtonX12_Click runs once by default.
            ButtonX12_Click(Nothing, Nothing)
        End If


        ' The label is refreshed after all values are applied so it matches the loaded CheckBoxCal
        ' state.
        If CheckBoxCal.Checked Then
            Label42.Text = "เลื่อนขึ้นเลขถูกโดย ShiftUP เท่านั้น"

        Else
            Label42.Text = "เลื่อนขึ้นเลขถูกโดย Max ที่ตั้งไว้"

        End If
    End Sub


    'load frmstate
    Sub SAVE_State()
        Dim file As System.IO.StreamWriter
        file = System.IO.File.CreateText(Path + "\LOTTO_FrmLottoStates.ini")
        ' Seven values in the order load_State expects: window state, X, Y, width, height, menu
        ' panel visibility, and position.
        file.WriteLine(Me.WindowState)
        file.WriteLine(Me.Location.X)
        file.WriteLine(Me.Location.Y)
        file.WriteLine(Me.Size.Width)
        file.WriteLine(Me.Size.Height)
        file.WriteLine(Me.PanelEx2.Visible)
        file.WriteLine(position)
        file.Close()
    End Sub

    Sub load_State()
        ' With no file, the Start fields keep their current values and setpositionCust is not
        ' called.
        If Not System.IO.File.Exists(Path + "\LOTTO_FrmLottoStates.ini") Then
            Exit Sub
        End If
        Dim key As String
        Dim i As Integer = 0

        Dim sr As New System.IO.StreamReader(Path + "\LOTTO_FrmLottoStates.ini", False)
        Dim str As String = sr.ReadToEnd
        sr.Close()
        Dim s As String() = Split(str, vbNewLine)
        Dim wx As Integer = 1
        For Each key In s
            If key <> "" Then
                If wx = 1 Then
                    Try
                        StartPointState = CInt(key)
                    Catch : End Try
                ElseIf wx = 2 Then
                    Try
                        StartPointX = CInt(key)
                    Catch : End Try
                ElseIf wx = 3 Then
                    Try
                        StartPointY = CInt(key)
                    Catch : End Try
                ElseIf wx = 4 Then
                    Try
                        StartWidth = CInt(key)
                    Catch : End Try
                ElseIf wx = 5 Then
                    Try
                        StartHright = CInt(key)
                    Catch : End Try
                ElseIf wx = 6 Then
                    Try
                        StartSHowMenu = CBool(key)
                    Catch : End Try
                ElseIf wx = 7 Then
                    Try
                        ' A line holding only spaces gets past the empty check above, and Trim
                        ' turns it into "", so position falls back to "Lotto".
                        If Trim(key) = "" Then
                            position = "Lotto"
                        Else
                            position = Trim(key)
                        End If
                    Catch : End Try
                End If
            End If

            wx = wx + 1
        Next
        ' Runs once after the loop, so it sees every value that parsed and any earlier value where
        ' parsing failed.
        setpositionCust()
    End Sub
#End Region


    Sub StartThreadSound()
        debugSMS("Check SOUND " & n)
        If USE_SSSSOOUND Then
            ' Trim lets a setting such as " 1" still pick routine 6, and any value other than 1 or
            ' 2 falls through to the thread check.
            If Trim(USE_SOUND_NO) = "1" Then
                ProcessThreadSound6(n)
            ElseIf Trim(USE_SOUND_NO) = "2" Then
                ProcessThreadSound7()
            Else
                If USE_SOUND_THREAD Then
                    ' In thread mode the sound is not played here; n is only stored in SOUND_CHAR.
                    SOUND_CHAR = n
                Else
                    ProcessThreadSound4()
                End If

            End If
        End If


    End Sub

End Class
