' Builds identifying text from removable drives and reorders the characters of strings.
' DriveSN2_CHECK asks WMI for one logical disk's volume serial number and description. It pairs
' them with the creation time of the first of three named files found on that drive, formatted
' five ways. MachineSignature walks the ready removable drives other than F: and joins the text
' that DriveSN returns for each, adding a semicolon after every entry. SortString and
' SortStringLaos put a string's characters into sorted order, the first only when the module-level
' SUMTOD equals 1.
Imports System.Net.Sockets
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports analyze_Lotto2.CheckSpeed

Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility
Imports System.Management
Imports System.Runtime.InteropServices
Imports AxWMPLib

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Reflection
Imports System.Net.Mail


Partial Module LottoModule

    ''' <summary>
    ''' The result is empty when none of the three files exists, even though the serial and
    ''' description were already read. Otherwise it is the serial in angle brackets, a slash, the
    ''' description, a semicolon and the timestamp text. For serial ABCD1234 and description X it
    ''' begins "&lt;ABCD1234&gt;/X;" and is followed by the five date fields.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)> Public Function DriveSN2_CHECK(ByVal DriveLetter As String) As String
        Dim disk As ManagementObject = New ManagementObject(String.Format("win32_logicaldisk.deviceid=""{0}""", DriveLetter))
        Dim DriveSerialNumber, volumename, strCreationDateAndTime, macaddress As String

        DriveSerialNumber = disk.Properties("VolumeSerialNumber").Value.ToString()
        volumename = disk.Properties("Description").Value.ToString()
        strCreationDateAndTime = ""
        ' Files are tried in a fixed order and only the first one present is used. Each branch
        ' calls GetCreationTime five times and joins the five formatted values with semicolons,
        ' leaving none after the last.
        If IO.File.Exists(DriveLetter & "mcntrlurad.dll") Then
            strCreationDateAndTime = "ล.พ.ดิสก์: " & Format(System.IO.File.GetCreationTime(DriveLetter & "mcntrlurad.dll"), "yyyyMMddHHmmss") & ";"
            strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ดิสก์: " & Format(System.IO.File.GetCreationTime(DriveLetter & "mcntrlurad.dll"), "dd/MMMM/yyyy") & ";"
            strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "mcntrlurad.dll"), "dddd ที่ dd/MMMM/yyyy") & ";"
            strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "mcntrlurad.dll"), "ค.ศ.yyyy") & ";"
            strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "mcntrlurad.dll"), "dd/MMMM/พ.ศ.bbbb HH:mm:ss")
        Else
            If IO.File.Exists(DriveLetter & "PcaSvc.dll") Then
                strCreationDateAndTime = "ล.พ.ดิสก์: " & Format(System.IO.File.GetCreationTime(DriveLetter & "PcaSvc.dll"), "yyyyMMddHHmmss") & ";"
                strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ดิสก์: " & Format(System.IO.File.GetCreationTime(DriveLetter & "PcaSvc.dll"), "dd/MMMM/yyyy") & ";"
                strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "PcaSvc.dll"), "dddd ที่ dd/MMMM/yyyy") & ";"
                strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "PcaSvc.dll"), "ค.ศ.yyyy") & ";"
                strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "PcaSvc.dll"), "dd/MMMM/พ.ศ.bbbb HH:mm:ss")
            Else
                If IO.File.Exists(DriveLetter & "dot3musm.dll") Then
                    strCreationDateAndTime = "ล.พ.ดิสก์: " & Format(System.IO.File.GetCreationTime(DriveLetter & "dot3musm.dll"), "yyyyMMddHHmmss") & ";"
                    strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ดิสก์: " & Format(System.IO.File.GetCreationTime(DriveLetter & "dot3musm.dll"), "dd/MMMM/yyyy") & ";"
                    strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "dot3musm.dll"), "dddd ที่ dd/MMMM/yyyy") & ";"
                    strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "dot3musm.dll"), "ค.ศ.yyyy") & ";"
                    strCreationDateAndTime = strCreationDateAndTime & "แ.พ.ท.: " & Format(System.IO.File.GetCreationTime(DriveLetter & "dot3musm.dll"), "dd/MMMM/พ.ศ.bbbb HH:mm:ss")
                End If
            End If
        End If
        macaddress = ""
        macaddress = "/" & volumename & ";" & strCreationDateAndTime
        ' An empty timestamp string means no listed file was found, and this is the only path that
        ' returns an empty result.
        If strCreationDateAndTime = "" Then
            DriveSN2_CHECK = ""
        Else
            ' Trim applies only to the slash-led part, so spaces at its ends are removed while the
            ' bracketed serial is left as read.
            DriveSN2_CHECK = "<" & DriveSerialNumber & ">" & Trim(macaddress)
        End If
    End Function


    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)> Public Function MachineSignature() As String
        Dim driveSNList As New List(Of String)
        For Each drive As DriveInfo In DriveInfo.GetDrives()
            ' Removable drives that are not ready are skipped, so entries come only from mounted
            ' media. F: is excluded without regard to case by upper-casing the first two
            ' characters of the root name.
            If drive.DriveType = DriveType.Removable AndAlso drive.IsReady Then
                If drive.Name.Substring(0, 2).ToString.ToUpper = "F:" Then
                Else
                    ' Each entry carries its own trailing semicolon. Removable drives E: and G:
                    ' give DriveSN("E:") & ";" & DriveSN("G:") & ";", in the order GetDrives
                    ' returns them. When no drive qualifies, the join yields an empty string.
                    driveSNList.Add(DriveSN(drive.Name.Substring(0, 2)) & ";")
                End If
            End If
        Next
        Return [String].Join("", driveSNList.ToArray())
    End Function

    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)> Public Function SortString(ByVal text As String) As String
        ' SUMTOD works as a switch: with any value other than 1 the input is returned unchanged.
        If SUMTOD = 1 Then
            Dim myLetter As New List(Of String)
            For i As Integer = 0 To text.Length - 1
                ' Each Char becomes a one-character String, so the list's default string comparer,
                ' which is culture-sensitive rather than ordinal, decides the order. For example,
                ' "cab" becomes "abc".
                myLetter.Add(text(i))
            Next
            myLetter.Sort()
            Dim newStr As String = ""
            For Each str As String In myLetter
                ' Characters are appended one by one in sorted order, and empty input returns an
                ' empty string.
                newStr = newStr & str
            Next
            Return newStr
        Else
            Return text
        End If
    End Function


    ''' <summary>
    ''' Performs the same character sort as SortString, but always, without checking SUMTOD.
    ''' </summary>
    <System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.NoInlining)> Public Function SortStringLaos(ByVal text As String) As String
        Dim myLetter As New List(Of String)
        For i As Integer = 0 To text.Length - 1
            myLetter.Add(text(i))
        Next
        myLetter.Sort()
        Dim newStr As String = ""
        For Each str As String In myLetter
            newStr = newStr & str

        Next
        Return newStr
    End Function

End Module
