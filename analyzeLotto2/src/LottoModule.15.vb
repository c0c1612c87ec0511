' Builds a list of hardware identifiers for the current machine and, alongside it, fills the
' module-level arrSN_NAME with matching two-element {identifier, label} string arrays. Sources are
' tried in a fixed order: processor IDs from WMI, then network-card MAC addresses in four filtered
' passes, then serial numbers of non-system drives. The disk fallbacks run only while nothing has
' been found. Each source sits behind its own Try, so a failing source is skipped silently and the
' sources already collected are kept.
Imports System.Data.OleDb
Imports System.IO
Imports System.Math
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports DevComponents.DotNetBar
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports System.Management
Partial Module LottoModule
    Function get_cpu_ตรวจสอบ() As ArrayList
        Dim mc As ManagementObjectCollection
        ' Clearing first makes each call rebuild arrSN_NAME from scratch, so it always mirrors the
        ' current call's cpu_arr.
        arrSN_NAME.Clear()

        Dim cpu_arr As New ArrayList
        Dim txt_cpu As String
        Dim name_cpu As String
        Dim move_res As String
        Dim arr_str() As String
        'ดึงรายชื่อ CPU
        Try
            Dim SearchProcessor As New ManagementObjectSearcher("Select * from Win32_Processor")
            Dim info As ManagementObject

            For Each info In SearchProcessor.Get
                Try
                    ' The processor ID is trimmed, passed through rot13, then upper-cased before
                    ' any checks. A null ProcessorId throws here, and the per-item Catch skips
                    ' only that processor.
                    txt_cpu = rot13(Trim(info("ProcessorId").ToString)).ToUpper
                    name_cpu = "processor" & Trim(info("Name").ToString)
                    move_res = Trim(info("AddressWidth").ToString).ToLower
                    ' This loop takes processors whose AddressWidth text contains "bit", and the
                    ' next loop takes those whose text does not. Each processor therefore lands in
                    ' at most one loop, and the first loop's entries come first.
                    If move_res.IndexOf("bit") <> -1 Then
                        ' The minimum of 8 is needed because the next line reads characters 0
                        ' through 7. VB's And does not short-circuit, so a shorter ID would throw.
                        If txt_cpu.Length >= 8 And txt_cpu.Length <= 35 Then
                            ' IDs whose first eight characters are all the same are rejected
                            ' through the empty Then branch. For example, "FFFFFFFF12" is dropped,
                            ' while "FFFFFFFE12" is kept.
                            If txt_cpu(0) = txt_cpu(1) And txt_cpu(0) = txt_cpu(2) And txt_cpu(0) = txt_cpu(3) And txt_cpu(0) = txt_cpu(4) And txt_cpu(0) = txt_cpu(5) And txt_cpu(0) = txt_cpu(6) And txt_cpu(0) = txt_cpu(7) Then
                            Else
                                ' ReDim gives a fresh two-element array on each pass, so every
                                ' entry added to arrSN_NAME is a separate array object.
                                ReDim arr_str(1)
                                arr_str(0) = txt_cpu
                                arr_str(1) = name_cpu
                                arrSN_NAME.Add(arr_str)
                                cpu_arr.Add(txt_cpu)
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try

            Next

            ' Calls SearchProcessor.Get again, so WMI is queried a second time instead of reusing
            ' the first result.
            For Each info2 As ManagementObject In SearchProcessor.Get
                Try
                    Dim txt_cpu2 As String = rot13(Trim(info2("ProcessorId").ToString)).ToUpper
                    Dim name_cpu2 As String = "processor" & Trim(info2("Name").ToString)
                    Dim move_res2 As String = Trim(info2("AddressWidth").ToString).ToLower
                    If move_res2.IndexOf("bit") = -1 Then
                        If txt_cpu2.Length >= 8 And txt_cpu2.Length <= 35 Then
                            If txt_cpu2(0) = txt_cpu2(1) And txt_cpu2(0) = txt_cpu2(2) And txt_cpu2(0) = txt_cpu2(3) And txt_cpu2(0) = txt_cpu2(4) And txt_cpu2(0) = txt_cpu2(5) And txt_cpu2(0) = txt_cpu2(6) And txt_cpu2(0) = txt_cpu2(7) Then
                            Else
                                Dim arr_str2(1) As String
                                arr_str2(0) = txt_cpu2
                                arr_str2(1) = name_cpu2
                                arrSN_NAME.Add(arr_str2)
                                cpu_arr.Add(txt_cpu2)
                            End If
                        End If
                    End If
                Catch ex As Exception
                End Try

            Next
        Catch ex As Exception
        End Try

        ' This call sits outside the Try, so an exception here is not caught by this function.
        Dim nics() As System.Net.NetworkInformation.NetworkInterface = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
        Try

            For ii As Integer = 0 To nics.Length - 1
                ' PhysicalAddress.ToString yields uppercase hex with no separators. A 48-bit MAC
                ' therefore has exactly 12 characters, and interfaces without one (such as
                ' loopback) are filtered out.
                If nics(ii).GetPhysicalAddress.ToString <> "" And nics(ii).GetPhysicalAddress.ToString.Length = 12 Then
                    ' The empty branches act as skips: descriptions containing "ras async",
                    ' "adapter" or "virtual" are excluded, as are MACs beginning with "00" and
                    ' addresses found in รหัสเครื่อง_ไม่แสดง.
                    If nics(ii).Description.ToString.ToLower.IndexOf("ras async") <> -1 Then
                    ElseIf nics(ii).Description.ToString.ToLower.IndexOf("adapter") <> -1 Then
                    ElseIf nics(ii).Description.ToString.ToLower.IndexOf("virtual") <> -1 Then
                    ElseIf nics(ii).GetPhysicalAddress.ToString.ToLower.IndexOf("00") = 0 Then
                    ElseIf รหัสเครื่อง_ไม่แสดง.IndexOf(nics(ii).GetPhysicalAddress.ToString) <> -1 Then
                    ElseIf nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("wireless") <> -1 Or _
                        nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("wifi") <> -1 Or _
                        nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("ethernet") <> -1 Then

                        ' The first pass adds cards whose type text and name both mention wifi,
                        ' ethernet or wireless.
                        If nics(ii).Name.ToLower.IndexOf("wifi") <> -1 Or nics(ii).Name.ToLower.IndexOf("ethernet") <> -1 Or _
                            nics(ii).Name.ToLower.IndexOf("wireless") <> -1 Then
                            cpu_arr.Add(nics(ii).GetPhysicalAddress.ToString)
                            Dim arr_card(1) As String
                            arr_card(0) = nics(ii).GetPhysicalAddress.ToString
                            arr_card(1) = nics(ii).Description
                            arrSN_NAME.Add(arr_card)
                        End If
                    End If
                End If
            Next
            For ii As Integer = 0 To nics.Length - 1
                If nics(ii).GetPhysicalAddress.ToString <> "" And nics(ii).GetPhysicalAddress.ToString.Length = 12 Then
                    If nics(ii).Description.ToString.ToLower.IndexOf("ras async") <> -1 Then
                    ElseIf nics(ii).Description.ToString.ToLower.IndexOf("adapter") <> -1 Then
                    ElseIf nics(ii).Description.ToString.ToLower.IndexOf("virtual") <> -1 Then
                    ElseIf nics(ii).GetPhysicalAddress.ToString.ToLower.IndexOf("00") = 0 Then
                    ElseIf รหัสเครื่อง_ไม่แสดง.IndexOf(nics(ii).GetPhysicalAddress.ToString) <> -1 Then
                    ElseIf nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("wireless") <> -1 Or _
                        nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("wifi") <> -1 Or _
                        nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("ethernet") <> -1 Then
                        ' The second pass repeats the first pass's filters but keeps only names
                        ' containing "wifi". Such a card also passed the first pass, so it is
                        ' appended again, and nothing checks for duplicates here.
                        If nics(ii).Name.ToLower.IndexOf("wifi") <> -1 Then
                            cpu_arr.Add(nics(ii).GetPhysicalAddress.ToString)
                            Dim arr_card(1) As String
                            arr_card(0) = nics(ii).GetPhysicalAddress.ToString
                            arr_card(1) = nics(ii).Description
                            arrSN_NAME.Add(arr_card)
                        End If
                    End If
                End If
            Next
            ' The third pass does not consult รหัสเครื่อง_ไม่แสดง. It adds any card whose type
            ' text contains loopback, wifi or wireless, with no name condition.
            For ii As Integer = 0 To nics.Length - 1
                If nics(ii).GetPhysicalAddress.ToString <> "" And nics(ii).GetPhysicalAddress.ToString.Length = 12 Then
                    If nics(ii).Description.ToString.ToLower.IndexOf("ras async") <> -1 Then
                    ElseIf nics(ii).Description.ToString.ToLower.IndexOf("adapter") <> -1 Then
                    ElseIf nics(ii).Description.ToString.ToLower.IndexOf("virtual") <> -1 Then
                    ElseIf nics(ii).GetPhysicalAddress.ToString.ToLower.IndexOf("00") = 0 Then
                    ElseIf nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("loopback") <> -1 Or _
                        nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("softwareloopback") <> -1 Or _
                        nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("wifi") <> -1 Or _
                        nics(ii).NetworkInterfaceType.ToString.ToLower.IndexOf("wireless") <> -1 Then

                        cpu_arr.Add(nics(ii).GetPhysicalAddress.ToString)
                        Dim arr_card(1) As String
                        arr_card(0) = nics(ii).GetPhysicalAddress.ToString
                        arr_card(1) = nics(ii).Description
                        arrSN_NAME.Add(arr_card)

                    End If
                End If
            Next

            For ii As Integer = 0 To nics.Length - 1
                If nics(ii).GetPhysicalAddress.ToString <> "" And nics(ii).GetPhysicalAddress.ToString.Length = 12 Then
                    If nics(ii).Description.ToString.ToLower.IndexOf("ras async") <> -1 Then
                    ElseIf nics(ii).Description.ToString.ToLower.IndexOf("adapter") <> -1 Then
                    ElseIf nics(ii).Description.ToString.ToLower.IndexOf("virtual") <> -1 Then
                    ElseIf nics(ii).GetPhysicalAddress.ToString.ToLower.IndexOf("00") = 0 Then
                    Else
                        ' The fourth pass catches every remaining card that passes the basic
                        ' filters. A linear scan of cpu_arr keeps this pass from adding a MAC that
                        ' is already present, whether it came from a CPU entry or an earlier pass.
                        Dim du As Boolean = False
                        For gg As Integer = 0 To cpu_arr.Count - 1
                            If cpu_arr(gg) = nics(ii).GetPhysicalAddress.ToString Then
                                du = True
                            End If
                        Next
                        If du = False Then
                            cpu_arr.Add(nics(ii).GetPhysicalAddress.ToString)
                            Dim arr_card(1) As String
                            arr_card(0) = nics(ii).GetPhysicalAddress.ToString
                            arr_card(1) = nics(ii).Description
                            arrSN_NAME.Add(arr_card)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
        End Try

        ' A single Try wraps all four passes, so an exception stops the remaining passes but keeps
        ' entries already added.
        Try
            'เอา Harddisk 
            For Each Dv As System.IO.DriveInfo In System.IO.DriveInfo.GetDrives
                If Dv.IsReady = True Then
                    ' Drive names look like "D:\", so Substring(0, 2) gives "D:". Drives A: and C:
                    ' are skipped, as are drives that are not ready.
                    If Dv.Name.Substring(0, 2).ToString.ToUpper = "A:" Then
                    ElseIf Dv.Name.Substring(0, 2).ToString.ToUpper = "C:" Then
                    ElseIf DriveSN(Dv.Name.Substring(0, 2)).Length > 1 Then
                        Dim GetS As String = DriveSN(Dv.Name.Substring(0, 2))
                        If GetS <> "" Then
                            cpu_arr.Add(GetS)
                            Dim arr_card(1) As String
                            arr_card(0) = GetS
                            arr_card(1) = "HardDisk"
                            arrSN_NAME.Add(arr_card)
                        End If
                    End If
                End If
            Next
        Catch ex As Exception
        End Try
        ' This fallback runs only when no CPU, network or drive identifier was collected. The
        ' Object result is compared with "" through late binding.
        If cpu_arr.Count = 0 Then
            'เอา Harddisk 
            Dim obj As Object = GetDriveSerialNumber()
            If obj <> "" Then
                cpu_arr.Add(obj)
                Dim arr_card(1) As String
                arr_card(0) = obj
                arr_card(1) = "Harddisk"
                arrSN_NAME.Add(arr_card)
            End If
        End If

        ' This is the last fallback. Every disk's SerialNumber is added as WMI returns it, without
        ' trimming or an empty check. The label "Harddiskxx" tells these entries apart from
        ' "Harddisk" and "HardDisk".
        If cpu_arr.Count = 0 Then
            Dim MyChecker As ManagementObjectSearcher = New ManagementObjectSearcher("Select * From Win32_DiskDrive")
            mc = MyChecker.Get

            For Each hd As ManagementObject In mc
                cpu_arr.Add(hd("SerialNumber"))
                Dim arr_card(1) As String
                arr_card(0) = hd("SerialNumber")
                arr_card(1) = "Harddiskxx"
                arrSN_NAME.Add(arr_card)
            Next
        End If

        ' This pair goes only into arrSN_NAME, not cpu_arr. When SUNDAY is True, arrSN_NAME
        ' therefore has one more entry than the returned list.
        If SUNDAY = True Then
            Dim arr_card(1) As String
            arr_card(0) = "northwindit"
            arr_card(1) = "windows update"
            arrSN_NAME.Add(arr_card)
        End If

        ' Entries appear in collection order: processors, network cards, drives, then fallbacks.
        ' Callers that use the first element get the highest-priority source.
        Return cpu_arr
    End Function
End Module
