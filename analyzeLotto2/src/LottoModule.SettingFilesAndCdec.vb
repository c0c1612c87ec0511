' Reads and writes single-value settings files under Path, and converts numeric text for display.
' Each load routine creates its file with a default value when it is missing, reads the first line
' (or the last line for fastINPUT.ini), and assigns that text to a module-level variable through
' implicit conversion. Each save routine overwrites the file and, in most cases, also updates the
' matching variable. The Cdec functions strip thousands separators and map blank or non-numeric
' text to zero, to an empty string or to a fixed limit.
Imports System.Text
Imports System.Data.SqlClient
Imports System.Data.Common
Imports System.ServiceProcess
Imports System.Management
Partial Module LottoModule



    ''' <summary>
    ''' Reads setsend.ini by position: the first, second and third lines go to three report flags,
    ''' and extra lines are ignored.
    ''' </summary>
    Public Sub loadsetsend()
        Dim i As Integer
        Dim ff As IO.StreamReader
        Dim str As String
        If Not IO.File.Exists(Path & "setsend.ini") Then
            Dim str_writer As New IO.StreamWriter(Path & "setsend.ini")
            str_writer.WriteLine("False")
            str_writer.WriteLine("False")
            str_writer.WriteLine("False")
            str_writer.Close()
        End If

        ' The False argument turns off byte-order-mark detection, so the file is read with the
        ' reader's default encoding.
        ff = New IO.StreamReader(Path & "setsend.ini", False)
        str = ff.ReadToEnd
        ff.Close()
        ' Split keeps empty entries, so a trailing CRLF gives a final "" that is skipped. For
        ' example, "False\r\nTrue\r\nFalse\r\n" yields four entries, and only the first three are
        ' assigned.
        Dim arr() As String = Split(str, vbCrLf)
        i = 1
        For Each s As String In arr
            If s <> "" Then
                If i = 1 Then
                    ' If the text cannot be converted to the variable's type, the exception is
                    ' swallowed and the previous value is kept.
                    Try
                        setแบ่งกลุ่ม = s
                    Catch

                    End Try
                ElseIf i = 2 Then
                    Try
                        setReport3แนวนอน = s
                    Catch

                    End Try
                ElseIf i = 3 Then
                    Try
                        setReport3บนโต๊ดล่าง = s
                    Catch

                    End Try
                End If
            End If
            ' The counter advances even for blank entries, so each value stays tied to its line
            ' number. A blank second line leaves setReport3แนวนอน unchanged instead of shifting
            ' the third value up.
            i += 1
        Next
    End Sub
    Public Sub loadlang()
        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        ' A failure while creating or reading the file leaves s as Nothing, and that Nothing is
        ' then assigned to lang.
        Try
            If Not IO.File.Exists(Path & "lang.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "lang.ini")
                str_writer.Write("th")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "lang.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
        Catch ex As Exception

        End Try

        Try
            lang = s
        Catch ex As Exception

        End Try

    End Sub
    Public Sub load_debug()
        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        Try
            If Not IO.File.Exists(Path & "debug.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "debug.ini")
                str_writer.Write("False")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "debug.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
        Catch ex As Exception

        End Try

        ' isdebug is then used in an If, so the text must convert to a Boolean. A failed
        ' conversion keeps the previous value, and the status label still reflects it.
        Try
            isdebug = s
        Catch ex As Exception

        End Try
        ' The status bar icon and text in frmMain1 are refreshed each time the setting is loaded.
        If isdebug Then
            frmMain1.LabelItem3.Image = My.Resources.application_xp_terminal
            frmMain1.LabelItem3.Text = "Debug Mode Enable"
        Else
            frmMain1.LabelItem3.Image = My.Resources.application_xp
            frmMain1.LabelItem3.Text = ""
        End If
    End Sub

    Public Sub save_debug()
        Try
            Dim str_writer As New IO.StreamWriter(Path & "debug.ini")
            ' Writing a Boolean produces "True" or "False", which load_debug reads back with
            ' ReadLine.
            str_writer.Write(isdebug)
            str_writer.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The file is written first and the variable second, in separate Try blocks, so Lotto_not is
    ''' updated even when the write fails.
    ''' </summary>
    Public Sub save19(ByVal save_ As String)
        Try
            Dim str_writer As New IO.StreamWriter(Path & "LottoNot.bin")
            str_writer.Write(save_)
            str_writer.Close()
        Catch ex As Exception

        End Try
        Try
            Lotto_not = save_
        Catch ex As Exception

        End Try
    End Sub

    Public Sub saveLang(ByVal save_ As String)
        Try
            Dim str_writer As New IO.StreamWriter(Path & "lang.ini")
            str_writer.Write(save_)
            str_writer.Close()
        Catch ex As Exception

        End Try
        Try
            lang = save_
        Catch ex As Exception

        End Try
    End Sub
    Public Sub saveline(ByVal save_ As String)
        Try
            Dim str_writer As New IO.StreamWriter(Path & "line.ini")
            str_writer.Write(save_)
            str_writer.Close()
        Catch ex As Exception

        End Try
        Try
            linetype = save_
        Catch ex As Exception

        End Try
    End Sub

    Public Sub loadline()
        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        Try
            If Not IO.File.Exists(Path & "line.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "line.ini")
                str_writer.Write("False")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "line.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
        Catch ex As Exception

        End Try

        Try
            linetype = s
        Catch ex As Exception

        End Try

    End Sub
    Public Sub loadDelay()
        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        Try
            If Not IO.File.Exists(Path & "DelayKey.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "DelayKey.ini")
                str_writer.Write("1")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "DelayKey.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
        Catch ex As Exception

        End Try

        Try
            delayKey = s
        Catch ex As Exception

        End Try
    End Sub
    Public Sub saveDatabaseIndex(save_ As String)

        Try
            Dim str_writer As New IO.StreamWriter(Path & "DatabaseIndex.ini")
            str_writer.Write(save_)
            str_writer.Close()

        Catch ex As Exception

        End Try
        Try
            ' CInt throws on non-numeric text, which leaves data_index unchanged while the file
            ' still holds the new text.
            data_index = CInt(save_)
        Catch ex As Exception

        End Try
    End Sub
    Public Sub loadDatabaseIndex()


        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        Try
            If Not IO.File.Exists(Path & "DatabaseIndex.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "DatabaseIndex.ini")
                str_writer.Write("0")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "DatabaseIndex.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
        Catch ex As Exception

        End Try

        Try
            ' The value is assigned from the raw string, so "3" becomes 3 through implicit
            ' conversion. Text that cannot convert keeps the old index.
            data_index = s
        Catch ex As Exception

        End Try
    End Sub

    Public Sub loadNormalSound()

        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        Try
            If Not IO.File.Exists(Path & "normalsound.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "normalsound.ini")
                str_writer.Write("True")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "normalsound.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
            ' The assignment sits inside the same Try as the read, so a read or conversion error
            ' leaves USE_SOUND_THREAD unchanged. loadcalthread and loadcutcust follow the same
            ' pattern.
            USE_SOUND_THREAD = s
        Catch ex As Exception

        End Try

    End Sub
    Public Sub loadcalthread()
        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        Try
            If Not IO.File.Exists(Path & "calthread.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "calthread.ini")
                str_writer.Write("True")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "calthread.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
            ใช่คำนวนแบบใหม่ = s
        Catch ex As Exception

        End Try

    End Sub
    Public Sub loadcutcust()
        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        Try
            If Not IO.File.Exists(Path & "cutcust.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "cutcust.ini")
                str_writer.Write("False")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "cutcust.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
            ให้ตัดยอดรายบุคคลได้ = s
        Catch ex As Exception

        End Try

    End Sub
    Public Sub load_กรอกอย่างง่าย()

        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        ' When the file is missing, save_กรอกอย่างง่าย writes the current value of
        ' โหมดกรอกอย่างง่าย, so that value becomes the default.
        If Not IO.File.Exists(Path & "fastINPUT.ini") Then
            save_กรอกอย่างง่าย()
        End If
        Try
            ff = New IO.StreamReader(Path & "fastINPUT.ini", System.Text.Encoding.Default)
            Whilecount = 0
            ' Every line is read and only the last one is kept. The loop stops early when
            ' chkWhileLoop returns False.
            While ff.Peek <> -1
                s = ff.ReadLine
                If Not chkWhileLoop(WhilecountTotal, "LoadFastINPUT!!") Then
                    Exit While
                End If
            End While

            ' For an empty file s stays Nothing, and Trim(Nothing) gives "". Any exception also
            ' sets the mode to "".
            ff.Close()
            ff = Nothing
            โหมดกรอกอย่างง่าย = Trim(s)
        Catch ex As Exception
            โหมดกรอกอย่างง่าย = ""
        End Try

    End Sub
    Public Sub save_login(user As String, pwd As String)
        Try

            Dim strwr As New IO.StreamWriter(Path & "\PASS_LOG.txt")
            ' User and password are joined with "|" before being passed, with a fixed key, to
            ' Form_เข้ารหัส.Encrypt1. A "|" inside either value would make the joined text
            ' ambiguous to split.
            strwr.Write(Form_เข้ารหัส.Encrypt1(user & "|" & pwd, "pass123456"))

            strwr.Close()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub save_ลาว_เลข1(ByVal save_ As String)
        Try
            Dim str_writer As New IO.StreamWriter(Path & "USE_LAOS_1.ini")
            ' The inverse of the argument is stored: passing "False" writes "True", and any other
            ' text writes "False". USE_LAOS_1 itself is not updated here; it changes only when
            ' load_ลาว_เลข1 runs.
            If save_ = "False" Then
                str_writer.Write("True")
            Else
                str_writer.Write("False")
            End If

            str_writer.Close()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub load_ลาว_เลข1()
        Dim ff As IO.StreamReader
        Dim s As String = Nothing
        Try
            If Not IO.File.Exists(Path & "USE_LAOS_1.ini") Then
                Dim str_writer As New IO.StreamWriter(Path & "USE_LAOS_1.ini")
                str_writer.Write("False")
                str_writer.Close()
            End If
            ff = New IO.StreamReader(Path & "USE_LAOS_1.ini", System.Text.Encoding.Default)
            s = ff.ReadLine
            ff.Close()
            ff = Nothing
            USE_LAOS_1 = s
        Catch ex As Exception

        End Try


    End Sub
    Public Sub save_กรอกอย่างง่าย()


        Try
            ' Writes the in-memory mode as-is, and is also called by load_กรอกอย่างง่าย to create
            ' a missing file.
            Dim str_writer As New IO.StreamWriter(Path & "fastINPUT.ini")
            str_writer.Write(โหมดกรอกอย่างง่าย)
            str_writer.Close()
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Returns "" for zero, blank or non-numeric input. For example, "abc" becomes 0, then "0"
    ''' through implicit conversion, and then "".
    ''' </summary>
    Public Function Cdec3(ByVal aa As String, Optional ByVal show_comma As Boolean = False) As String
        If aa <> "" Then
            aa = aa.Replace(",", "")
        End If

        If Not IsNumeric(aa) Then
            aa = 0
        End If
        ' An empty string never reaches this test as "" because IsNumeric("") is False and it was
        ' already set to 0. The check only guards the conversion result.
        If aa = "" Then
            aa = "0"
        End If
        ' This is a string comparison, so "0.00" is not treated as zero and passes through
        ' unchanged.
        If aa = "0" Then
            aa = ""
        End If
        If show_comma Then
            If aa <> "" Then
                ' With show_comma, the Cdec2 result is formatted with thousands separators and no
                ' decimals, so "1234" becomes "1,234".
                aa = Format(Cdec2(aa, False), "#,##0")
            End If
        End If

        Return aa
    End Function

    ''' <summary>
    ''' Strips commas and returns the number as a Decimal, with 0 for blank or non-numeric text. For
    ''' example, "1,500" gives 1500.
    ''' </summary>
    Public Function Cdec0(ByVal aa As String) As Decimal
        If aa <> "" Then
            aa = aa.Replace(",", "")
        End If

        If Not IsNumeric(aa) Then
            aa = 0
        End If
        If aa = "" Then
            aa = 0
        End If
        Return aa
    End Function
    ''' <summary>
    ''' Gives "" for blank, non-numeric or zero input, and otherwise a comma-grouped whole number.
    ''' For example, "2500" gives "2,500" and "12.6" rounds to "13".
    ''' </summary>
    Public Function Cdec0_IS_BLANK(ByVal aa As String) As String
        If aa <> "" Then
            aa = aa.Replace(",", "")
            If Not IsNumeric(aa) Then
                aa = ""
            ElseIf CDec(aa) = 0 Then
                aa = ""
            Else
                aa = Format(CDec(aa), "#,##0")
            End If

        End If
        Return aa
    End Function
    ''' <summary>
    ''' Blank or non-numeric input falls back to "10000000". Numeric input is passed through CDec
    ''' and back to text without commas, so "5,000" gives "5000".
    ''' </summary>
    Public Function Cdec0_Limit(ByVal aa As String) As String
        aa = aa.Replace(",", "")
        If aa = "" Then
            aa = "10000000"
        End If
        If Not IsNumeric(aa) Then
            aa = "10000000"
        Else
            aa = CDec(aa)
        End If

        Return aa
    End Function
End Module
