' Reads and writes small settings files under Path, rounds amounts by the mode held in ปัดเลข, and
' builds lists of digit rearrangements. Each loader creates its file with a default value when it
' is missing, reads only the first line, and copies that line into a module-level variable. Each
' save routine replaces the whole file with the text it is given and ignores any write error. The
' two rounding functions and the three permutation functions use only their argument and module
' state, and they read no files.
Imports DevComponents.DotNetBar
Imports System.IO
Imports DevComponents
Imports System
Imports System.Text
Imports SD = System.Drawing
Imports SWF = System.Windows.Forms
Imports NetFwTypeLib
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Partial Module LottoModule
#Region "seting"


    ''' <summary>
    ''' Creates SaveB3_2ล่าง.bin holding "1" if it is absent, then reads its first line into
    ''' ระบบบนไม่เอาตัวล่าง. If creating or reading the file throws, sLine stays Nothing and is
    ''' still assigned after the Try.
    ''' </summary>
    Public Sub loadSaveบนล่าง()
        Dim sLine As String
        Try
            If System.IO.File.Exists(Path & "SaveB3_2ล่าง.bin") = False Then
                Dim sw As StreamWriter = New StreamWriter(Path & "SaveB3_2ล่าง.bin")
                sw.Write("1") 'เปิดซ่อน
                sw.Close()
            End If
            ' The writer above uses StreamWriter's default encoding and the reader uses
            ' Encoding.Default, so the single ASCII digit written as the default reads back the
            ' same either way.
            Dim sr As New System.IO.StreamReader(Path & "SaveB3_2ล่าง.bin", System.Text.Encoding.Default)
            sLine = sr.ReadLine
            sr.Close()
            sr = Nothing
        Catch ex As Exception

        End Try
        ระบบบนไม่เอาตัวล่าง = sLine
    End Sub
    ''' <summary>
    ''' Follows the same create-then-read pattern as loadSaveบนล่าง, with a default of "0", and
    ''' stores the first line in USE_SAVE_SOUND.
    ''' </summary>
    Public Sub loadSaveSound()
        Dim sLine As String
        Try
            If System.IO.File.Exists(Path & "SaveSound.bin") = False Then
                Dim sw As StreamWriter = New StreamWriter(Path & "SaveSound.bin")
                sw.Write("0") 'เปิดปิด
                sw.Close()
            End If
            Dim sr As New System.IO.StreamReader(Path & "SaveSound.bin", System.Text.Encoding.Default)
            sLine = sr.ReadLine
            sr.Close()
            sr = Nothing
        Catch ex As Exception

        End Try
        USE_SAVE_SOUND = sLine
    End Sub
    ''' <summary>
    ''' Only checks whether useNewreg.bin exists and ignores its contents. This routine can only set
    ''' USEREGG to False and never sets it to True, so without the file the earlier value stands.
    ''' </summary>
    Public Sub loadusereg()
        If System.IO.File.Exists(Path & "useNewreg.bin") Then
            USEREGG = False
        End If
    End Sub

    ''' <summary>
    ''' Rounds a numeric string to a step chosen by ปัดเลข. Modes 1, 2, 5 and 7 round up to steps of
    ''' 5, 10, 50 and 100, and modes 3, 4, 6 and 8 round down to the same steps. Any other mode
    ''' returns the number unchanged, and zero or a negative value is returned before any rounding.
    ''' For example, mode 1 turns "12" into Ceiling(2.4)*5 = 15, while mode 3 turns it into
    ''' Floor(2.4)*5 = 10. Non-numeric text makes CInt throw to the caller.
    ''' </summary>
    Public Function ปัดเลขส่งออก(ByVal NUMBEEER As String) As Integer
        If CInt(NUMBEEER) = 0 Then Return 0
        If CInt(NUMBEEER) < 0 Then Return CInt(NUMBEEER)
        If ปัดเลข = 1 Then
            If CInt(NUMBEEER) >= 5 Then
                Dim NUM As Object = Math.Ceiling(CInt(NUMBEEER) / 5) * 5
                Return NUM
            Else
                ' Below one step, rounding up gives the minimum step, so mode 1 turns "3" into 5.
                ' Rounding down below one step gives 0, so mode 3 turns "3" into 0.
                Return 5
            End If


        ElseIf ปัดเลข = 2 Then

            If CInt(NUMBEEER) >= 10 Then
                Dim NUM As Object = Math.Ceiling(CInt(NUMBEEER) / 10) * 10
                Return NUM
            Else
                Return 10
            End If


        ElseIf ปัดเลข = 3 Then

            If CInt(NUMBEEER) >= 5 Then
                Dim NUM As Object = Math.Floor(CInt(NUMBEEER) / 5) * 5
                Return NUM
            Else
                Return 0
            End If


        ElseIf ปัดเลข = 4 Then

            If CInt(NUMBEEER) >= 10 Then
                Dim NUM As Object = Math.Floor(CInt(NUMBEEER) / 10) * 10
                Return NUM
            Else
                Return 0
            End If

        ElseIf ปัดเลข = 5 Then

            If CInt(NUMBEEER) >= 50 Then
                Dim NUM As Object = Math.Ceiling(CInt(NUMBEEER) / 50) * 50
                Return NUM
            Else
                Return 50
            End If

        ElseIf ปัดเลข = 6 Then

            If CInt(NUMBEEER) >= 50 Then
                Dim NUM As Object = Math.Floor(CInt(NUMBEEER) / 50) * 50
                Return NUM
            Else
                Return 0
            End If

        ElseIf ปัดเลข = 7 Then

            If CInt(NUMBEEER) >= 100 Then
                Dim NUM As Object = Math.Ceiling(CInt(NUMBEEER) / 100) * 100
                Return NUM
            Else
                Return 100
            End If


        ElseIf ปัดเลข = 8 Then

            If CInt(NUMBEEER) >= 100 Then
                Dim NUM As Object = Math.Floor(CInt(NUMBEEER) / 100) * 100
                Return NUM
            Else
                Return 0
            End If
        Else

            Return CInt(NUMBEEER)

        End If
    End Function

    ''' <summary>
    ''' Gives the same results as ปัดเลขส่งออก for modes 5 to 8, but handles modes 1 to 4 by working
    ''' on the last digit of the text. It splits off the last digit, swaps it for a rounded amount,
    ''' and adds back the remaining digits times ten. For example, mode 1 turns "123" into 120+5 =
    ''' 125 and "127" into 120+10 = 130. Mode 3 turns "127" into 125 and "123" into 120, and mode 4
    ''' drops any last digit.
    ''' </summary>
    Function ปัดเลขส่งออกเก่า(ByVal NUMBEEER As String) As Integer
        If CInt(NUMBEEER) = 0 Then
            Return 0
        End If
        If CInt(NUMBEEER) < 0 Then
            Return CInt(NUMBEEER)
        End If
        If ปัดเลข = 1 Or ปัดเลข = 2 Or ปัดเลข = 3 Or ปัดเลข = 4 Then
            Dim bType0 As Integer
            ' Numberpull is a one-character String held in an Object, so the comparisons with 5
            ' and 0 below rely on late-bound numeric conversion.
            Dim Numberpull As Object = NUMBEEER.Substring(NUMBEEER.Length - 1) 'ตัดตัวสุดท้ายในข้อความ
            If Numberpull.ToString = "" Then
                Numberpull = 0
            End If
            Dim zztype1 As Integer = 0 'ให้แปลงเลขเริ่มค่าต้นตอน
            'ถ้าตัดท้าย
            If Numberpull.Length = 1 Then

                If ปัดเลข = 1 Then
                    If Numberpull = 5 Then
                        zztype1 = 5 'ถ้าตัวท้ายเป็น 5 ปัดขึ้น
                    ElseIf Numberpull = 0 Then
                    Else
                        If Numberpull > 5 Then
                            zztype1 = 10
                        ElseIf Numberpull < 5 Then
                            zztype1 = 5
                        End If
                    End If
                ElseIf ปัดเลข = 2 Then
                    If Numberpull = 0 Then

                    ElseIf Numberpull > 0 Then
                        zztype1 = 10
                    End If
                ElseIf ปัดเลข = 3 Then  'ถ้ากดปัดลง
                    If Numberpull = 5 Then

                        zztype1 = 5

                    ElseIf Numberpull = 0 Then

                    Else

                        If Numberpull > 5 Then

                            zztype1 = 5

                        ElseIf Numberpull < 5 Then

                            zztype1 = 0

                        End If
                    End If
                ElseIf ปัดเลข = 4 Then  'ถ้ากดปัดลง
                    If Numberpull = 0 Then

                    ElseIf Numberpull > 0 Then

                        zztype1 = 0

                    End If
                End If

                ' The digits before the last one get "0" appended, which multiplies them by ten. A
                ' one-digit input leaves this empty, so it becomes 0, and mode 1 turns "7" into
                ' 0+10 = 10.
                Dim FONT_NUMBER As Object = NUMBEEER.Substring(0, NUMBEEER.Length - 1) 'ตัดตัวท้าย
                If FONT_NUMBER.ToString = "" Then
                    FONT_NUMBER = 0
                Else
                    FONT_NUMBER = FONT_NUMBER & "0"
                End If
                bType0 = CInt(FONT_NUMBER) + zztype1

                Return bType0
            Else
                Return CInt(NUMBEEER)
            End If

        ElseIf ปัดเลข = 5 Then

            If CInt(NUMBEEER) >= 50 Then
                Dim NUM As Object = Math.Ceiling(CInt(NUMBEEER) / 50) * 50
                Return NUM
            Else
                Return 50
            End If

        ElseIf ปัดเลข = 6 Then

            If CInt(NUMBEEER) >= 50 Then
                Dim NUM As Object = Math.Floor(CInt(NUMBEEER) / 50) * 50
                Return NUM
            Else
                Return 0
            End If

        ElseIf ปัดเลข = 7 Then

            If CInt(NUMBEEER) >= 100 Then
                Dim NUM As Object = Math.Ceiling(CInt(NUMBEEER) / 100) * 100
                Return NUM
            Else
                Return 100
            End If


        ElseIf ปัดเลข = 8 Then

            If CInt(NUMBEEER) >= 100 Then
                Dim NUM As Object = Math.Floor(CInt(NUMBEEER) / 100) * 100
                Return NUM
            Else
                Return 0
            End If
        Else

            Return CInt(NUMBEEER)

        End If
    End Function

    ''' <summary>
    ''' Creates MonitorRealtime.txt with two default lines when it is absent, then reads every line
    ''' and splits it on "|". The split results are not kept past each iteration. The StreamReader
    ''' sits outside any Try, so errors from opening or reading the file reach the caller.
    ''' </summary>
    Sub ReadMonitorRealtime()
        If Not File.Exists(Path & "MonitorRealtime.txt") Then
            Dim sw As StreamWriter
            sw = File.CreateText(Path & "MonitorRealtime.txt")
            ' Add some text to file
            sw.WriteLine("1")
            sw.WriteLine("ลักษณะการขายข้อมูลแยกตาม\กลุ่มลูกค้า")
            sw.Close()
        End If
        Dim sLine As String
        Dim ssplit As String()
        Dim sr As New System.IO.StreamReader(Path & "MonitorRealtime.txt", System.Text.Encoding.Default)
        ' Resets the shared Whilecount before looping. Each pass then asks chkWhileLoop, passing
        ' WhilecountTotal and this routine's name, whether to continue, and it jumps to OUTWHILE
        ' to close the reader when the answer is False.
        Whilecount = 0
        Do Until sr.Peek = -1
            sLine = sr.ReadLine()
            ssplit = sLine.Split("|")
            If chkWhileLoop(WhilecountTotal, "ReadMonitorRealtime") = False Then
                GoTo OUTWHILE
            End If
        Loop
OUTWHILE:
        sr.Close()
        sr = Nothing
        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Replaces MonitorRealtime.txt with the single line "show|time", overwriting the two-line
    ''' default that ReadMonitorRealtime creates. Any write failure is swallowed.
    ''' </summary>
    Public Sub saveMonitorRealtime(ByVal show_ As String, ByVal time_ As String)
        Try
            Dim sw As StreamWriter = New StreamWriter(Path & "MonitorRealtime.txt")
            sw.WriteLine(show_ & "|" & time_)
            sw.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Overwrites normalsound.ini with the given text and no trailing newline, and ignores any
    ''' write failure.
    ''' </summary>
    Public Sub saveNormalSound(ByVal save_ As String)
        Try
            Dim sw As StreamWriter = New StreamWriter(Path & "normalsound.ini")
            sw.Write(save_)
            sw.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same overwrite-and-ignore pattern as saveNormalSound, targeting calthread.ini.
    ''' </summary>
    Public Sub savecalthread(ByVal save_ As String)
        Try
            Dim sw As StreamWriter = New StreamWriter(Path & "calthread.ini")
            sw.Write(save_)
            sw.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Follows the same overwrite-and-ignore pattern, targeting cutcust.ini.
    ''' </summary>
    Public Sub savecutcust(ByVal save_ As String)
        Try
            Dim sw As StreamWriter = New StreamWriter(Path & "cutcust.ini")
            sw.Write(save_)
            sw.Close()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Saves the value to DelayKey.ini and then parses it into delayKey. The two steps sit in
    ''' separate Try blocks, so a failed write still updates delayKey. Text such as "abc" is still
    ''' saved, but it leaves delayKey unchanged.
    ''' </summary>
    Public Sub saveDelay(ByVal save_ As String)
        Try
            Dim sw As StreamWriter = New StreamWriter(Path & "DelayKey.ini")
            sw.Write(save_)
            sw.Close()
        Catch ex As Exception

        End Try
        Try
            delayKey = CInt(save_)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds every four-character string made from four different positions of NN, keeping each
    ''' distinct string once. For example, "1234" yields 24 strings, while "1123" yields 12 because
    ''' the repeated digit produces duplicates. Input shorter than four characters returns an empty
    ''' list. When รวมตัวแรก is False, a result equal to NN itself is left out, which can only
    ''' happen when NN has exactly four characters.
    ''' </summary>
    Public Function กลับ4ตัว(ByVal NN As String, Optional ByVal รวมตัวแรก As Boolean = True) As ArrayList
        Dim rArr As New ArrayList
        For a As Integer = 0 To NN.Length - 1
            Dim s As Object = ""
            For b As Integer = 0 To NN.Length - 1
                For c As Integer = 0 To NN.Length - 1
                    For d As Integer = 0 To NN.Length - 1
                        ' Skips any combination that uses the same position twice, so each output
                        ' uses four distinct positions of the input.
                        If a = b Or a = c Or a = d Or b = c Or b = d Or c = d Then
                        Else
                            s = NN(a) & NN(b) & NN(c) & NN(d)
                            Dim sw As Boolean = False
                            ' Removes duplicates by scanning the whole list for every candidate,
                            ' so the work grows with both the input length and the result size.
                            For i As Integer = 0 To rArr.Count - 1
                                If rArr(i) = s Then
                                    sw = True
                                End If
                            Next
                            If sw = False Then
                                If รวมตัวแรก = True Then
                                    rArr.Add(s)
                                Else
                                    If NN <> s Then
                                        rArr.Add(s)
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next
            Next
        Next
        Return rArr
    End Function


    ''' <summary>
    ''' Returns the distinct rearrangements of the first three characters of N1, always without N1
    ''' itself. For example, "123" gives its six orderings minus "123", leaving five. "112" sets sN
    ''' to "211" and yields 211 and 121. "111" yields nothing. Input shorter than three characters
    ''' throws when indexed.
    ''' </summary>
    Public Function กลับ3ตัว(ByVal N1 As String, Optional ByVal รวมตัวแรก As Boolean = False) As ArrayList
        Dim s1, s2, s3 As String
        Dim sw As Boolean = False
        Dim rArr As New ArrayList
        s1 = N1(0)
        s2 = N1(1)
        s3 = N1(2)
        If s1 = s2 And s1 = s3 Then
            rArr.Add(s1 & s2 & s3)
        ElseIf s1 = s2 Or s1 = s3 Or s2 = s3 Then
            sw = True
        Else
            rArr.Add(s1 & s2 & s3)
            rArr.Add(s1 & s3 & s2)
            rArr.Add(s2 & s1 & s3)
            rArr.Add(s2 & s3 & s1)
            rArr.Add(s3 & s1 & s2)
            rArr.Add(s3 & s2 & s1)
        End If
        If sw Then
            Dim sN As String = ""
            If s1 = s2 Then
                ' In every case with exactly one repeated digit, sN places the odd digit first.
                ' The three lines below then build the only three distinct orderings: odd digit
                ' first, in the middle, and last.
                sN = s3 & s1 & s1
            ElseIf s1 = s3 Then
                sN = s2 & s1 & s1
            ElseIf s2 = s3 Then
                sN = s1 & s2 & s2
            End If
            rArr.Add(sN(0) & sN(1) & sN(2))
            rArr.Add(sN(1) & sN(0) & sN(2))
            rArr.Add(sN(2) & sN(1) & sN(0))
        End If
        ' The loop bound is fixed at the starting count, so Whilecount1 shifts the index back
        ' after each removal. The list never holds duplicate entries, so at most one entry matches
        ' N1 and is removed.
        Dim Whilecount1 As Integer = 0

        For i As Integer = 0 To rArr.Count - 1
            If N1 = rArr(i - Whilecount1) Then
                rArr.RemoveAt(i - Whilecount1)
                Whilecount1 += 1
            End If
        Next

        Return rArr
    End Function

    ''' <summary>
    ''' For inputs of four or more characters, this builds the same de-duplicated list of
    ''' four-position strings as กลับ4ตัว. Inputs of one to three characters, and empty input,
    ''' return an empty list.
    ''' </summary>
    Public Function กลับ1_10ตัว(ByVal NN As String, Optional ByVal รวมตัวแรก As Boolean = True) As ArrayList
        Dim rArr As New ArrayList
        If NN.Length = 1 Then
        ElseIf NN.Length = 2 Then
        ElseIf NN.Length = 3 Then
        ElseIf NN.Length >= 4 Then
            For a As Integer = 0 To NN.Length - 1
                Dim s As Object = ""
                For b As Integer = 0 To NN.Length - 1
                    For c As Integer = 0 To NN.Length - 1
                        For d As Integer = 0 To NN.Length - 1
                            If a = b Or a = c Or a = d Or b = c Or b = d Or c = d Then
                            Else
                                s = NN(a) & NN(b) & NN(c) & NN(d)
                                Dim sw As Boolean = False
                                For i As Integer = 0 To rArr.Count - 1
                                    If rArr(i) = s Then
                                        sw = True
                                    End If
                                Next
                                If sw = False Then
                                    If รวมตัวแรก = True Then
                                        rArr.Add(s)
                                    Else
                                        If NN <> s Then
                                            rArr.Add(s)
                                        End If
                                    End If
                                End If
                            End If
                        Next
                    Next
                Next
            Next
        End If
        Return rArr
    End Function

    ''' <summary>
    ''' Creates LottoNot.bin holding "1" if it is absent, then converts its first line with CBool
    ''' into Lotto_not. "1" gives True and "0" gives False. The conversion has its own Try, so text
    ''' CBool cannot parse leaves Lotto_not unchanged.
    ''' </summary>
    Public Sub load19()
        Dim sLine As String
        Try
            If System.IO.File.Exists(Path & "LottoNot.bin") = False Then
                Dim sw As StreamWriter = New StreamWriter(Path & "LottoNot.bin")
                sw.Write("1") 'เปิดปิด
                sw.Close()
            End If
            Dim sr As New System.IO.StreamReader(Path & "LottoNot.bin", System.Text.Encoding.Default)
            sLine = sr.ReadLine
            sr.Close()
            sr = Nothing
        Catch ex As Exception

        End Try
        Try
            Lotto_not = CBool(sLine)
        Catch ex As Exception

        End Try
    End Sub


#End Region

End Module
