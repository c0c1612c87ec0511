' Builds a list of hardware identifiers for the current machine, each a two-element String array
' of identifier and label. Sources are mainboard serials from a management query, network adapter
' physical addresses in four filtered passes, and removable-drive serials, followed by fallbacks.
' get_cpu_แสดงlistview refills the shared ArrCOMIDNotUse from รหัสเครื่อง_ที่ซ้ำ and strips
' matching identifiers from its result at the end. When nothing else is found it falls back to
' GetDriveSerialNumber, then to the MACAddress of each adapter configuration. GetDriveSerialNumber
' reads the volume serial of the drive holding the application and rewrites its hex form.
Imports Microsoft.Office.Interop
Imports System.Management
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.IO

Partial Module LottoModule


    ''' <summary>
    ''' Entries are added in this order: mainboards, then the four adapter passes, removable drives,
    ''' the fallbacks and the SUNDAY entry; excluded identifiers are removed last, so callers see
    ''' them in that order.
    ''' </summary>
    Public Function get_cpu_แสดงlistview() As ArrayList
        ' ArrCOMIDNotUse is module state that is cleared and refilled on every call, so it holds
        ' only the latest exclusions; splitting an empty รหัสเครื่อง_ที่ซ้ำ on "," yields one
        ' empty element, which is added too.
        ArrCOMIDNotUse.Clear()
        Dim _cpu() As String = รหัสเครื่อง_ที่ซ้ำ.Split(",")
        For i = 0 To _cpu.Length - 1
            ArrCOMIDNotUse.Add(_cpu(i))
        Next

        Dim arr As New ArrayList

        Try
            ' A failure creating or enumerating this query is swallowed by the outer Try, which
            ' leaves the list with no mainboard entries but lets the adapter passes run.
            Dim theSerialNumberObjectQuery As ManagementObjectSearcher = New System.Management.ManagementObjectSearcher("Jgrpbz IhyngheVCafvoenatrf")
            For Each mo As ManagementObject In theSerialNumberObjectQuery.Get
                Try
                    ' If a property is Nothing, ToString throws and the inner Catch skips only
                    ' that object.
                    Dim MainboardSN As String = rot13(Trim(mo("SerialNumber").ToString)).ToUpper
                    Dim name As String = "Mainboard: " & Trim(mo("Product").ToString)
                    Dim desc As String = Trim(mo("Description").ToString).ToLower

                    ' pass is set by a description containing "mainboard", by show_mainboard.ini
                    ' existing under Path, or by the บังคับแสดงทุกSN flag.
                    Dim pass As Boolean = False
                    If desc.IndexOf("mainboard") <> -1 Then
                        pass = True
                    ElseIf System.IO.File.Exists(Path & "/show_mainboard.ini") Then
                        'บังคับแสดง
                        pass = True
                    ElseIf บังคับแสดงทุกSN Then
                        pass = True
                    End If
                    ' And evaluates every operand; the 8 to 35 length bound guarantees that
                    ' indices 0 through 7 exist for the next test.
                    If MainboardSN.Length >= 8 And pass And MainboardSN.Length <= 35 Then
                        ' Rejects a serial whose first eight characters are identical, for example
                        ' "00000000AB", and the two literal values below; these tests run on the
                        ' transformed, upper-cased serial.
                        If MainboardSN(0) = MainboardSN(1) And MainboardSN(0) = MainboardSN(2) And MainboardSN(0) = MainboardSN(3) And MainboardSN(0) = MainboardSN(4) And MainboardSN(0) = MainboardSN(5) And MainboardSN(0) = MainboardSN(6) And MainboardSN(0) = MainboardSN(7) Then
                            'เลขเรียงกัน 
                        ElseIf MainboardSN = "NOT APPLICABLE" Then
                        ElseIf MainboardSN = "BASE BOARD SERIAL" Then
                        Else
                            Dim _data() As String = {MainboardSN, name}
                            arr.Add(_data)
                        End If

                    End If
                Catch ex As Exception

                End Try
            Next
        Catch ex As Exception
        End Try

        ' GetAllNetworkInterfaces sits outside the Try, so an exception here reaches the caller.
        Dim ni() As System.Net.NetworkInformation.NetworkInterface
        ni = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces() 'get all network interface
        Try
            ' The empty branches act as exclusions: a description containing bluetooth, pan, vpn,
            ' miniport or virtual, an address beginning with the given prefix, or an address
            ' listed in รหัสเครื่อง_ไม่แสดง. These are substring tests, so "Expansion" is excluded
            ' because it contains "pan".
            For i = 0 To ni.Length - 1
                ' The physical address prints as hex digits without separators, so 12 characters
                ' is a six-byte address such as "001A2B3C4D5E".
                If ni(i).GetPhysicalAddress().ToString() <> "" And ni(i).GetPhysicalAddress().ToString().Length = 12 Then
                    If ni(i).Description.ToString().ToLower().IndexOf("bluetooth") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("pan") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("vpn") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("miniport") <> -1 Then
                    ElseIf ni(i).GetPhysicalAddress().ToString().ToLower().IndexOf("020054554e") = 0 Then

                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("virtual") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("virtual") <> -1 Then

                    ElseIf รหัสเครื่อง_ไม่แสดง.IndexOf(ni(i).GetPhysicalAddress().ToString()) <> -1 Then
                    ElseIf (ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("ethernet") <> -1 Or ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("wireless") <> -1 Or ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("net") <> -1) Then
                        ' This first pass keeps an adapter only if its Name contains bluetooth,
                        ' net or ethernet.
                        If ni(i).Name.ToLower().IndexOf("bluetooth") <> -1 Or ni(i).Name.ToLower().IndexOf("net") <> -1 Or ni(i).Name.ToLower().IndexOf("ethernet") <> -1 Then
                            Dim ndata() As String = {ni(i).GetPhysicalAddress().ToString(), ni(i).Description}
                            arr.Add(ndata)
                        End If
                    End If
                End If
            Next

            ' The second pass uses the same exclusions but keeps adapters whose Name contains
            ' "wifi". It has no duplicate check, so an adapter matching both passes is listed
            ' twice.
            For i = 0 To ni.Length - 1
                If ni(i).GetPhysicalAddress().ToString() <> "" And ni(i).GetPhysicalAddress().ToString().Length = 12 Then
                    If ni(i).Description.ToString().ToLower().IndexOf("bluetooth") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("pan") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("vpn") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("miniport") <> -1 Then
                    ElseIf ni(i).GetPhysicalAddress().ToString().ToLower().IndexOf("020054554e") = 0 Then

                    ElseIf รหัสเครื่อง_ไม่แสดง.IndexOf(ni(i).GetPhysicalAddress().ToString()) <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("virtual") <> -1 Then

                    ElseIf (ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("ethernet") <> -1 Or ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("wireless") <> -1 Or ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("net") <> -1) Then
                        If ni(i).Name.ToLower().IndexOf("wifi") <> -1 Then

                            Dim ndata() As String = {ni(i).GetPhysicalAddress().ToString(), ni(i).Description}
                            arr.Add(ndata)

                        End If
                    End If
                End If
            Next


            ' The third pass tests the NetworkInterfaceType name rather than the adapter name and
            ' does not consult รหัสเครื่อง_ไม่แสดง; for example, Wireless80211 matches "wireless".
            ' Adapters already listed can be added again.
            For i = 0 To ni.Length - 1
                If ni(i).GetPhysicalAddress().ToString() <> "" And ni(i).GetPhysicalAddress().ToString().Length = 12 Then
                    If ni(i).Description.ToString().ToLower().IndexOf("bluetooth") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("pan") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("vpn") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("miniport") <> -1 Then
                    ElseIf ni(i).GetPhysicalAddress().ToString().ToLower().IndexOf("020054554e") = 0 Then

                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("virtual") <> -1 Then
                    ElseIf (ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("infini") <> -1 Or ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("wireless") <> -1 Or ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("wifi") <> -1 Or ni(i).NetworkInterfaceType.ToString().ToLower().IndexOf("mobile") <> -1) Then
                        Dim cpu_id() As String = {ni(i).GetPhysicalAddress().ToString(), ni(i).Description}
                        arr.Add(cpu_id)

                    End If
                End If

            Next

            ' The fourth pass adds any adapter that passes the base exclusions, whatever its type
            ' or name, provided its address is not already in arr.
            For i = 0 To ni.Length - 1
                If ni(i).GetPhysicalAddress().ToString() <> "" And ni(i).GetPhysicalAddress().ToString().Length = 12 Then
                    If ni(i).Description.ToString().ToLower().IndexOf("bluetooth") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("pan") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("vpn") <> -1 Then
                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("miniport") <> -1 Then
                    ElseIf ni(i).GetPhysicalAddress().ToString().ToLower().IndexOf("020054554e") = 0 Then

                    ElseIf ni(i).Description.ToString().ToLower().IndexOf("virtual") <> -1 Then
                    Else
                        Dim found As Boolean = False
                        ' This is a linear scan of every entry so far; arr(m)(0) is a late-bound
                        ' index into the stored String array.
                        For m = 0 To arr.Count - 1
                            If arr(m)(0) = ni(i).GetPhysicalAddress().ToString() Then
                                found = True
                            End If
                        Next
                        If found = False Then
                            Dim cpu_id() As String = {ni(i).GetPhysicalAddress().ToString(), ni(i).Description}
                            arr.Add(cpu_id)
                        End If
                    End If
                End If
            Next


            ' Only ready removable drives count, and names beginning with C: or D: are skipped.
            Dim Drives() As DriveInfo
            Dim Drs As DriveInfo
            Drives = DriveInfo.GetDrives
            For Each Drs In Drives

                If Drs.DriveType = DriveType.Removable AndAlso Drs.IsReady Then
                    If Drs.Name.Substring(0, 2).ToString().ToUpper = "C:" Then
                    ElseIf Drs.Name.Substring(0, 2).ToString().ToUpper = "D:" Then
                    ElseIf DriveSN(Drs.Name.Substring(0, 2)).Length > 1 Then
                        Dim cpu_id() As String = {DriveSN(Drs.Name.Substring(0, 2)), "External Hardware"}
                        arr.Add(cpu_id)
                    End If
                End If
            Next
        Catch ex As Exception
        End Try

        ' The fallbacks run only when every earlier source produced nothing.
        If arr.Count = 0 Then
            Dim DriveSerialNumber2 = GetDriveSerialNumber()
            If DriveSerialNumber2 <> "" Then
                Dim cpu_id() As String = {DriveSerialNumber2, "ID"}
                arr.Add(cpu_id)
            End If
        End If

        ' The last fallback adds one "Mac" entry per Win32_NetworkAdapterConfiguration row,
        ' including rows whose MACAddress is Nothing. This query has no Try, so its errors reach
        ' the caller.
        If arr.Count = 0 Then

            Dim searcher As New Management.ManagementObjectSearcher("SELECT * FROM Win32_NetworkAdapterConfiguration")
            Dim adapterCollection As Management.ManagementObjectCollection = searcher.Get()

            For Each adapter As ManagementObject In adapterCollection

                Dim cpu_id() As String = {adapter("MACAddress"), "Mac"}
                arr.Add(cpu_id)

            Next
        End If
        ' When SUNDAY is set, a fixed identifier labelled "TS" is appended whatever else was
        ' found.
        If SUNDAY Then
            Dim cpu_id() As String = {"058-057-259", "TS"}
            arr.Add(cpu_id)
        End If

        ' For each excluded identifier, three scans each remove at most one match, so up to three
        ' copies are dropped and a fourth would remain. Exit For after RemoveAt keeps the loop
        ' from indexing past the shortened list.
        For i = 0 To ArrCOMIDNotUse.Count - 1
            For j = 0 To arr.Count - 1
                If arr(j)(0) = ArrCOMIDNotUse(i) Then
                    arr.RemoveAt(j) : Exit For
                End If
            Next
            For j = 0 To arr.Count - 1
                If arr(j)(0) = ArrCOMIDNotUse(i) Then
                    arr.RemoveAt(j) : Exit For
                End If
            Next
            For j = 0 To arr.Count - 1
                If arr(j)(0) = ArrCOMIDNotUse(i) Then
                    arr.RemoveAt(j) : Exit For
                End If
            Next
        Next
        Return arr
    End Function
    ''' <summary>
    ''' Returns "HD" followed by the rewritten hex serial, or "" if anything throws.
    ''' </summary>
    Public Function GetDriveSerialNumber() As String
        Try
            ' The FileSystemObject is used late-bound through Object, so these member calls
            ' resolve at run time.
            Dim fso As Object = CreateObject("Scripting.FileSystemObject")
            Dim drv As Object = fso.GetDrive(fso.GetDriveName(Application.StartupPath))
            Dim serial As Integer
            With drv
                ' A drive that is not ready gives -1, which formats as "FFFFFFFF".
                If .IsReady Then
                    serial = .SerialNumber
                Else
                    serial = -1
                End If
            End With
            ' ToString("X") gives at most eight uppercase hex digits, with negatives in two's
            ' complement. The replacements run in sequence, so a later pattern can match text
            ' produced by an earlier one, and each swaps four characters for three.
            Dim sn As String = serial.ToString("X").Replace("AD37", "039").Replace("1ECB", "037").Replace("845C", "046").Replace("102A", "025").Replace("DA46", "834").Replace("EDF1", "832").Replace("609B", "542").Replace("F1ED", "835").Replace("4ACB", "843").Replace("8D1E", "431").Replace("681B", "053")
            If sn.Length >= 11 Then sn = sn.Substring(0, 11)
            Return "HD" & sn
        Catch
            Return ""
        End Try
    End Function



End Module
