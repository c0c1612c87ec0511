' Converts numeric text for display and calculation, and derives a disk-bound serial used to check
' registration. The string helpers strip commas and percent signs and treat anything non-numeric
' as zero. The DriveSN family queries WMI Win32_LogicalDisk for a drive's size, appends the
' creation date of the first of key.dat, key2.dat or key3.dat found on that drive, and splits the
' result into dash-separated groups of five characters. DriveSN_READCODE also loads RegCode from
' that key file and records its path in the shared CheckHardlockPath, which DriveSN_ตรวจสอบ
' requires to exist before computing anything. ตรวจสอบการลงทะเบียน compares REG_COM_CODE against
' the list from get_cpu_ตรวจสอบ and closes the application when nothing matches.
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports System.IO
Imports C1.Data.C1DataTable
Imports System.Runtime.InteropServices.Marshal
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.Runtime
Imports System.ServiceProcess


Partial Module LottoModule
    ''' <summary>
    ''' Formats a number as percent text: commas are removed, non-numeric or empty input becomes
    ''' zero, and zero is shown as an empty string rather than "0%". With show_comma, "1234.5"
    ''' becomes "1,234.50%"; without it the cleaned text is kept, so "1,234.5" returns "1234.5%".
    ''' </summary>
    Public Function CdecPercent(ByVal aa As String, Optional ByVal show_comma As Boolean = False) As String
        If aa <> "" Then
            aa = aa.Replace(",", "")
        End If
        If Not IsNumeric(aa) Then
            ' Assigning 0 to the String converts it to "0", which the next checks turn into "".
            aa = 0
        End If
        If aa = "" Then
            aa = "0"
        End If
        ' Only the exact text "0" is blanked; "0.00" passes through and returns "0.00%".
        If aa = "0" Then
            aa = ""
        End If
        If show_comma Then
            If aa <> "" Then
                aa = Format(Cdec2(aa), "#,###,##0.00")
            End If
        End If
        If aa <> "" Then
            aa = aa & "%"
        End If
        Return aa
    End Function
    ''' <summary>
    ''' Returns the amount reduced by the given percentage, e.g. "1,000" and "10 %" give 1000 -
    ''' (1000 * 10) / 100 = 900. Blank or non-numeric inputs count as zero through Cdec2, so an
    ''' empty percentage returns the full amount.
    ''' </summary>
    Public Function Precents_Price(ByVal ยอดเงิน As String, ByVal เปอร์ As String) As Decimal
        If เปอร์ <> "" Then
            เปอร์ = Trim(เปอร์.Replace("%", ""))
        End If
        Return Cdec2(ยอดเงิน) - ((Cdec2(ยอดเงิน) * Cdec2(เปอร์)) / 100)
    End Function
    ''' <summary>
    ''' Parses text to Decimal after removing thousands separators and percent signs; empty or
    ''' non-numeric text yields 0.
    ''' </summary>
    Public Function Cdec2(ByVal aa As String, Optional ByVal ค่าเงิน As Boolean = False) As Decimal
        If aa <> "" Then
            aa = aa.Replace(",", "")
            aa = aa.Replace("%", "")
        End If
        If Not IsNumeric(aa) Then aa = 0
        If aa = "" Then aa = 0
        ' With ค่าเงิน the value is rounded to a whole number by formatting and parsing back, so
        ' "1234.56" becomes "1,235" and returns 1235; the parse relies on CDec accepting the
        ' grouping separator of the current culture.
        If ค่าเงิน Then aa = Format(CDec(aa), "#,###,###,##0")
        Return CDec(aa)
    End Function

    Public Sub GETHDD()

    End Sub

    ''' <summary>
    ''' Only codes containing a dash are checked against the machine; a code without one returns
    ''' without action. For dashed codes REGcount is incremented, and the program exits unless some
    ''' entry from get_cpu_ตรวจสอบ equals REG_COM_CODE exactly.
    ''' </summary>
    Public Sub ตรวจสอบการลงทะเบียน()
        If REG_COM_CODE.Length <> 12 And REG_COM_CODE.LastIndexOf("-") = -1 Then
            'รหัสไม่ถูกต้อง
        Else
            If REG_COM_CODE.LastIndexOf("-") = -1 Then
                'รหัสนี้ไม่ต้องตรวจสอบ
            Else
                REGcount = REGcount + 1
                Dim aaa As Boolean = False
                Dim dd As New ArrayList
                dd = get_cpu_ตรวจสอบ()
                ' Scanning continues after a match; aaa only needs to become True once.
                For A = 0 To dd.Count - 1
                    If dd(A) = REG_COM_CODE Then
                        aaa = True
                    End If
                Next
                If Not aaa Then
                    If REG_COM_CODE.LastIndexOf("-") = -1 Then
                        MessageBox.Show("ตรวจสอบข้อมูลผิดพลาดรหัส " & REG_COM_CODE & " ไม่ถูกต้อง", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("ตรวจสอบข้อมูลผิดพลาดรหัส " & REG_COM_CODE & " ไม่ถูกต้อง" & vbCrLf & "หากเป็นใบอนุญาตชั่วครั้งชั่วคราว อาจจะหมดเวลา " & vbCrLf & "ระบบขออนุญาตปิดโปรแกรม และไม่สามรถใช้งานได้", "แจ้งเตือน", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                    ' Application.Exit only requests shutdown and does not stop this method, so
                    ' Exit Sub is needed to return at once.
                    Application.Exit()
                    Exit Sub
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the serial for the drive named by the first two characters of FilesPath, e.g. "E:"
    ''' from "E:\key.dat", but only when the file in CheckHardlockPath exists. Any WMI or file
    ''' error, a missing CheckHardlockPath file or a missing FilesPath returns "".
    ''' </summary>
    Public Function DriveSN_ตรวจสอบ(ByVal FilesPath As String) As String
        If System.IO.File.Exists(CheckHardlockPath) Then
            Try
                Dim disk As ManagementObject = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}""", FilesPath.Substring(0, 2)))
                Dim str_SN As String = disk.Properties("VolumeSerialNumber").Value.ToString()
                Dim strFilesize As String = disk.Properties("Size").Value.ToString()
                Dim str_FilesCreate As String = ""
                If System.IO.File.Exists(FilesPath) Then
                    str_FilesCreate = Format(System.IO.File.GetCreationTime(FilesPath), "dd/MM/yyyy")
                End If
                Dim MainSerial As String = ""
                ' The serial text is the drive size digits followed by the file's creation date in
                ' dd/MM/yyyy form.
                strFilesize = strFilesize & str_FilesCreate
                Dim _A As Integer = 0
                ' Inserts a dash after every fifth character except at the very end: a 10-digit
                ' size alone gives "12345-67890", and with a 10-character date appended the 20
                ' characters form four groups joined by three dashes.
                For A = 0 To strFilesize.Length - 1
                    _A = _A + 1
                    MainSerial = MainSerial & strFilesize(A).ToString
                    If _A = 5 Then
                        If A <> strFilesize.Length - 1 Then
                            MainSerial = MainSerial & "-"
                        End If
                        _A = 0
                    End If
                Next
                ' Without a creation date the serial would be the size alone, so an empty string
                ' is returned instead.
                If str_FilesCreate = "" Then
                    Return ""
                Else
                    Return Trim(MainSerial)
                End If
            Catch ex As Exception
                Return ""
            End Try
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Same serial as DriveSN_ตรวจสอบ, but DriveLetter must already be of the form "E:" and the
    ''' date comes from key.dat, key2.dat or key3.dat, tested in that order with the first found
    ''' winning. There is no exception handling here, so a failed WMI query reaches the caller.
    ''' </summary>
    Public Function DriveSN(ByVal DriveLetter As String) As String
        Dim disk As ManagementObject = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}""", DriveLetter))
        Dim str_SN As String = disk.Properties("VolumeSerialNumber").Value.ToString()
        Dim strFilesize As String = disk.Properties("Size").Value.ToString()
        Dim str_FilesCreate As String = ""
        If System.IO.File.Exists(DriveLetter & "\key.dat") Then
            str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key.dat"), "dd/MM/yyyy")
        ElseIf System.IO.File.Exists(DriveLetter & "\key2.dat") Then
            str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key2.dat"), "dd/MM/yyyy")
        ElseIf System.IO.File.Exists(DriveLetter & "\key3.dat") Then
            str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key3.dat"), "dd/MM/yyyy")
        End If

        Dim MainSerial As String = ""
        strFilesize = strFilesize & str_FilesCreate
        Dim _A As Integer = 0
        For A = 0 To strFilesize.Length - 1
            _A = _A + 1
            MainSerial = MainSerial & strFilesize(A).ToString
            If _A = 5 Then
                If A <> strFilesize.Length - 1 Then
                    MainSerial = MainSerial & "-"
                End If
                _A = 0
            End If
        Next
        If str_FilesCreate = "" Then
            Return ""
        Else
            Return Trim(MainSerial)
        End If
    End Function


    ''' <summary>
    ''' Computes the same serial as DriveSN and, for the key file found, sets RegCode from its last
    ''' line and CheckHardlockPath to its path. Any failure of the disk query returns "".
    ''' </summary>
    Public Function DriveSN_READCODE(ByVal DriveLetter As String) As String
        Try
            Dim disk As ManagementObject = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}""", DriveLetter))
            Dim str_SN As String = disk.Properties("VolumeSerialNumber").Value.ToString()
            Dim strFilesize As String = disk.Properties("Size").Value.ToString()
            Dim str_FilesCreate As String = ""

            If System.IO.File.Exists(DriveLetter & "\key.dat") Then
                str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key.dat"), "dd/MM/yyyy")
                Try
                    Dim file As New System.IO.StreamReader(DriveLetter & "\key.dat", System.Text.Encoding.Default)
                    Dim line As String
                    Dim fac As String()
                    Whilecount = 0
                    ' Reads every line so that line ends as the last one; chkWhileLoop returning
                    ' False stops the loop early and the line read so far is used.
                    While file.Peek <> -1
                        line = file.ReadLine()
                        fac = line.Split("|")
                        If Not chkWhileLoop(WhilecountTotal, "DriveSN_READCODE key.dat") Then
                            Exit While
                        End If
                    End While
                    file.Close()
                    file = Nothing
                    ' Dashes are stripped so a key written in groups is kept as one continuous
                    ' code. If the file has no lines, line is still Nothing and this throws, so
                    ' the empty Catch leaves RegCode and CheckHardlockPath unchanged while the
                    ' serial is still built from the creation date.
                    RegCode = Trim(line.ToString.Replace("-", "").Replace(vbCrLf, ""))
                    ' Set only after RegCode succeeds, so DriveSN_ตรวจสอบ later rebuilds the
                    ' serial from this same file.
                    CheckHardlockPath = DriveLetter & "\key.dat"
                Catch ex As Exception

                End Try

            ElseIf System.IO.File.Exists(DriveLetter & "\key2.dat") Then
                str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key2.dat"), "dd/MM/yyyy")
                Try
                    Dim file As New System.IO.StreamReader(DriveLetter & "\key2.dat", System.Text.Encoding.Default)
                    Dim line As String
                    Dim fac As String()
                    Whilecount = 0
                    While file.Peek <> -1
                        line = file.ReadLine()
                        fac = line.Split("|")
                        If Not chkWhileLoop(WhilecountTotal, "DriveSN_READCODE key2.dat") Then
                            Exit While
                        End If
                    End While
                    file.Close()
                    file = Nothing
                    ' Same handling as the key.dat branch, used only when key.dat is absent.
                    RegCode = Trim(line.ToString.Replace("-", "").Replace(vbCrLf, ""))
                    CheckHardlockPath = DriveLetter & "\key2.dat"
                Catch ex As Exception

                End Try
            ElseIf System.IO.File.Exists(DriveLetter & "\key3.dat") Then
                str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key3.dat"), "dd/MM/yyyy")
                Try
                    Dim file As New System.IO.StreamReader(DriveLetter & "\key3.dat", System.Text.Encoding.Default)
                    Dim line As String
                    Dim fac As String()
                    Whilecount = 0
                    While file.Peek <> -1
                        line = file.ReadLine()
                        fac = line.Split("|")
                        If Not chkWhileLoop(WhilecountTotal, "DriveSN_READCODE key3.dat") Then
                            Exit While
                        End If
                    End While
                    file.Close()
                    file = Nothing
                    ' Same handling again, reached only when neither key.dat nor key2.dat exists.
                    RegCode = Trim(line.ToString.Replace("-", "").Replace(vbCrLf, ""))
                    CheckHardlockPath = DriveLetter & "\key3.dat"
                Catch ex As Exception

                End Try
            End If
            Dim MainSerial As String = ""
            strFilesize = strFilesize & str_FilesCreate
            Dim _A As Integer = 0
            For A = 0 To strFilesize.Length - 1
                _A = _A + 1
                MainSerial = MainSerial & strFilesize(A).ToString
                If _A = 5 Then
                    If A <> strFilesize.Length - 1 Then
                        MainSerial = MainSerial & "-"
                    End If
                    _A = 0
                End If
            Next
            If str_FilesCreate = "" Then
                Return ""
            Else
                Return Trim(MainSerial)
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds the same grouped serial as DriveSN but returns it together with the volume serial
    ''' number, each after a Thai label; an empty string still means no key file was found, and
    ''' exceptions are not caught.
    ''' </summary>
    Public Function DriveSN2(ByVal DriveLetter As String) As String
        Dim disk As ManagementObject = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}""", DriveLetter))
        Dim str_SN As String = disk.Properties("VolumeSerialNumber").Value.ToString()
        Dim strFilesize As String = disk.Properties("Size").Value.ToString()
        Dim str_FilesCreate As String = ""
        If System.IO.File.Exists(DriveLetter & "\key.dat") Then
            str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key.dat"), "dd/MM/yyyy")
        ElseIf System.IO.File.Exists(DriveLetter & "\key2.dat") Then
            str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key2.dat"), "dd/MM/yyyy")
        ElseIf System.IO.File.Exists(DriveLetter & "\key3.dat") Then
            str_FilesCreate = Format(System.IO.File.GetCreationTime(DriveLetter & "\key3.dat"), "dd/MM/yyyy")
        End If
        Dim MainSerial As String = ""
        strFilesize = strFilesize & str_FilesCreate
        Dim _A As Integer = 0
        For A = 0 To strFilesize.Length - 1
            _A = _A + 1
            MainSerial = MainSerial & strFilesize(A).ToString
            If _A = 5 Then
                If A <> strFilesize.Length - 1 Then
                    MainSerial = MainSerial & "-"
                End If
                _A = 0
            End If
        Next
        If str_FilesCreate = "" Then
            Return ""
        Else
            Return "เลขครุ:" & str_SN & "  วันที่:" & Trim(MainSerial)
        End If
    End Function
End Module
