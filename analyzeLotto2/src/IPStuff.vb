' Converts between dotted IPv4 strings and 32-bit values held in Long, and uses them to list this
' machine's addresses with their masks, every address in a subnet, or the subnets made by
' splitting a CIDR block. Public members parse input through IPasNum, which also counts set bits
' into nCIDR as a side effect, combine values with bitwise And and Xor, and format results with
' NumToIp. The module-level fields are shared scratch state that every call overwrites, so ipRange
' must read nCIDR right after parsing the mask and before parsing the address.
Imports System.Net
Imports System.Net.Sockets
Imports System.Diagnostics

Module IPStuff

    ''' <summary>
    ''' Scratch state shared by all calls; aIP receives the TryParse result and nCIDR holds the
    ''' set-bit count from the most recent IPtoNum.
    ''' </summary>
    Dim aIP, aMSK As System.Net.IPAddress
    Dim nIP As Long
    Dim nMSK As Long
    Dim nNET As Long
    Dim nHOST As Long
    Dim addrs As Long
    Dim nCIDR As Integer
    Dim CIDR As Integer

    ''' <summary>
    ''' Returns an ArrayList of two-element String arrays, {address, mask}, one for each host
    ''' address whose text is 8 to 20 characters long.
    ''' </summary>
    Public ReadOnly Property IP_list() As ArrayList
        Get

            Dim temp_str As String = ""
            Dim IP_Array As New ArrayList


            Dim strHostName As String = System.Net.Dns.GetHostName()

            Dim i As Integer = 0

            For i = 0 To System.Net.Dns.GetHostEntry(strHostName).AddressList.Length - 1


                Dim testIp As String = System.Net.Dns.GetHostEntry(strHostName).AddressList(i).ToString

                If testIp.Length <= 20 And testIp.Length >= 8 Then
                    temp_str = "0.0.0.0"

                    For Each adapter As System.Net.NetworkInformation.NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                        For Each Addr As System.Net.NetworkInformation.UnicastIPAddressInformation In adapter.GetIPProperties.UnicastAddresses
                            If Addr.Address.AddressFamily = System.Net.Sockets.AddressFamily.InterNetwork Then
                                If System.Net.Dns.GetHostEntry(strHostName).AddressList(i).Equals(Addr.Address) Then

                                    temp_str = Addr.IPv4Mask.ToString

                                End If


                            End If
                        Next

                    Next

                    Dim mystr() As String = {testIp, temp_str}
                    IP_Array.Add(mystr)


                End If

            Next

            Return IP_Array

        End Get
    End Property


    Public Function ipRange(ipAddr As String, ipMask As String) As List(Of String)

        nMSK = IPasNum(ipMask)
        ' Copied here because the following IPasNum(ipAddr) call recounts nCIDR from the address
        ' bits.
        CIDR = nCIDR

        nIP = IPasNum(ipAddr)


        nNET = IPnetAsNum(nIP, nMSK)
        addrs = nNET
        nHOST = IPnumOfHosts(nMSK)

        ' Debug.WriteLine output appears only in builds with DEBUG defined.
        If True Then
            Debug.WriteLine("")
            Debug.WriteLine("nIP".PadRight(10, " ") & showBits(nIP) & " " & ipAddr)
            Debug.WriteLine("nMSK".PadRight(10, " ") & showBits(nMSK) & " " & ipMask)
            Debug.WriteLine("nNET".PadRight(10, " ") & showBits(nNET) & " " & NumToIp(nNET))
            Debug.WriteLine("nHOST".PadRight(10, " ") & showBits(nHOST) & " " & nHOST.ToString)
            Debug.WriteLine("nCIDR".PadRight(10, " ") & CIDR.ToString)

        End If

        If Not (nIP < 0) AndAlso Not (nMSK < 0) AndAlso nNET <> 0 AndAlso nHOST <> 0 Then
        Else
            Return New List(Of String)()
        End If


        Dim list As New List(Of String)()
        For i As Long = 0 To nHOST Step 1


            list.Add(NumToIp(addrs))
            addrs += 1

        Next
        Return list
    End Function

    Public Function IPnets(ipAddr As String, curCIDR As Integer, newCIDR As Integer) As List(Of String)

        nIP = IPasNum(ipAddr)

        If Not (nIP < 0) AndAlso curCIDR >= 2 AndAlso curCIDR <= newCIDR AndAlso newCIDR <= 30 Then
        Else
            Return New List(Of String)()
        End If

        Dim nextNet As New List(Of String)()

        Dim curMask As Long = MaskFromCidr(curCIDR)
        Dim newMask As Long = MaskFromCidr(newCIDR)

        nHOST = IPnumOfHosts(newMask)
        ' Size of one new subnet block, the host bits plus one: 64 for /26.
        Dim nNets As Long = nHOST + 1

        nNET = IPnetAsNum(nIP, curMask)

        Dim newNets As Integer = CInt(System.Math.Pow(2, newCIDR - curCIDR))


        ' The first list entry is the new mask, not a network, so callers reading subnets start at
        ' index 1.
        nextNet.Add(NumToIp(newMask))
        If True Then
            Debug.WriteLine("")
            Debug.WriteLine("nIP".PadRight(10, " ") & showBits(nIP) & " " & ipAddr)
            Debug.WriteLine("nNET".PadRight(10, " ") & showBits(nNET) & " " & NumToIp(nNET))
            Debug.WriteLine("curMask".PadRight(10, " ") & showBits(curMask) & " " & NumToIp(curMask))
            Debug.WriteLine("newMask".PadRight(10, " ") & showBits(newMask) & " " & NumToIp(newMask))
            Debug.WriteLine("nNets".PadRight(10, " ") & showBits(nNets) & " " & NumToIp(nNets))
            Debug.WriteLine("newNets".PadRight(10, " ") & newNets.ToString)

        End If


        For i As Integer = 0 To newNets - 1 Step 1

            nextNet.Add(NumToIp(nNET))

            nNET += nNets

        Next
        Return nextNet

    End Function



    ''' <summary>
    ''' 2^(32-CIDR)-1 sets the host bits, and Xor with all 32 ones leaves the network bits: /26
    ''' gives 63, then 4294967232, which is 255.255.255.192.
    ''' </summary>
    Private Function MaskFromCidr(CIDR As Integer) As Long
        Dim msk As Long = CLng(Math.Pow(2, 32 - CIDR) - 1)
        Return msk Xor UInt32.MaxValue
    End Function


    ''' <summary>
    ''' Inverts the 32 mask bits to get the highest host offset, 255 for 255.255.255.0.
    ''' </summary>
    Private Function IPnumOfHosts(ByVal IPmsk As Long) As Long
        Dim n_host = IPmsk Xor UInt32.MaxValue
        Return n_host
    End Function


    Private Function IPnetAsNum(ByVal IPnum As Long, ByVal IPmsk As Long) As Long

        Return (IPnum And IPmsk)

    End Function

    Private Function IPasNum(ByVal AipAddr As String) As Long
        If Not IPAddress.TryParse(AipAddr, aIP) Then
            ' Not parsable.
            Return -1
        End If

        Dim addlong As Long = IPtoNum(aIP)
        If Not (addlong = 0) Then
        Else
            ' not OK, not a proper ipv4
            Return -1
        End If

        Return addlong

    End Function

    Private Function IPtoNum(ByVal theIP As IPAddress) As Long

        Dim bytes As Byte() = theIP.GetAddressBytes()

        Dim mask As Integer = 31
        Dim result As Long = 0

        nCIDR = 0
        For i As Integer = 0 To 3 Step 1
            For j As Integer = 7 To 0 Step -1
                If (bytes(i) And CByte(Math.Pow(2, j))) = Math.Pow(2, j) Then
                    result += CLng(Math.Pow(2, mask))
                    nCIDR = nCIDR + 1 ' count how many ones are in the mask

                End If
                mask = mask - 1

            Next

        Next

        Return result

    End Function


    Private Function NumToIp(ByVal theIP As Long) As String
        Dim res As String = Nothing

        Dim bytes As Byte() = New Byte(3) {}
        Dim mask As Integer = 31

        For i As Integer = 0 To 3 Step 1
            For j As Integer = 7 To 0 Step -1
                If (theIP And CLng(Math.Pow(2, mask))) = Math.Pow(2, mask) Then
                    bytes(i) += CByte(Math.Pow(2, j))

                End If
                mask = mask - 1

            Next

            res += bytes(i).ToString + "."
        Next

        Return res.TrimEnd(".")

    End Function

    ''' <summary>
    ''' Formats the low 32 bits as four space-separated octets, e.g. 11111111 11111111 11111111
    ''' 00000000 for a /24 mask.
    ''' </summary>
    Private Function showBits(ByVal aNum As Long) As String

        Dim sB As New System.Text.StringBuilder
        sB.Append(Convert.ToString(aNum, 2).PadLeft(32, "0"c))

        ' Inserting from the right end backwards keeps the earlier positions unchanged; the space
        ' added at index 0 is removed by Trim.
        For i As Integer = 24 To 0 Step -8
            sB.Insert(i, " ")
        Next

        Return sB.ToString.Trim
    End Function

End Module
