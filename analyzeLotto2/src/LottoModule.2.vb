' Expands a two- or three-digit number into its digit orderings, keeps small text files under
' Path, and opens a port on the current Windows Firewall profile. The file helpers all build on
' Path. SaveRef writes a per-id file in the ini folder, and checkREF_TMP reads back its first
' line. SaveHistoryRent and delHistoryRent create and remove a SWopen.txt marker.
Imports System.Data.OleDb
Imports PrintableListView
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.ServiceProcess
Imports System.Net.Sockets
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports ADODB

Imports WMPLib
Imports System.Management

Partial Module LottoModule
    ''' <summary>
    ''' num needs at least three characters. With a repeated digit, the odd digit goes first, so
    ''' "112" gives numw "211" and the list "211", "121", "112"; "777" yields "777" three times.
    ''' Distinct digits, as in "123", give all six orders.
    ''' </summary>
    Public Function Returnกลับ3และ6ประตู(ByVal num As String) As ArrayList
        Dim n1 As String = num(0)
        Dim n2 As String = num(1)
        Dim n3 As String = num(2)

        Dim b As Boolean = False
        If n1 = n2 Or n1 = n3 Or n2 = n3 Then b = True

        Dim lst As New ArrayList
        If b Then
            Dim numw As String = ""
            If n1 = n2 Then
                numw = n3 & n1 & n1
            ElseIf n1 = n3 Then
                numw = n2 & n1 & n1
            ElseIf n2 = n3 Then
                numw = n1 & n2 & n2
            End If
            lst.Add(numw(0) & numw(1) & numw(2))
            lst.Add(numw(1) & numw(0) & numw(2))
            lst.Add(numw(2) & numw(1) & numw(0))

        Else
            lst.Add(n1 & n2 & n3)
            lst.Add(n1 & n3 & n2)
            lst.Add(n2 & n1 & n3)
            lst.Add(n2 & n3 & n1)
            lst.Add(n3 & n1 & n2)
            lst.Add(n3 & n2 & n1)

        End If
        Return lst
    End Function

    Public Function Returnกลับ2ประตู(ByVal num As String) As ArrayList
        Dim a As String = num(0)
        Dim b As String = num(1)
        Dim lst As New ArrayList
        ' Equal digits such as "44" give a single entry, while "12" gives "12" and "21".
        If a = b Then
            lst.Add(num)

        Else
            lst.Add(a & b)
            lst.Add(b & a)
        End If

        Return lst
    End Function

    Public Function checkREF_TMP(ByVal comiddd As String) As String
        checkREF_TMP = ""
        ' When no file exists for this id, the empty string set above is returned.
        If File.Exists(Path & "\ini\" & comiddd & ".txt") Then
            Dim sw As New StreamReader(Path & "\ini\" & comiddd & ".txt", System.Text.Encoding.Default)
            checkREF_TMP = sw.ReadLine
            sw.Close()
            sw = Nothing
        End If

    End Function

    Public Sub SaveHistoryRent()
        ' The file holds the text SW; delHistoryRent checks only that it exists.
        If Not File.Exists(Path & "/SWopen.txt") Then
            Dim sw As New StreamWriter(Path & "/SWopen.txt")
            sw.Write("SW")
            sw.Close()
        End If
    End Sub

    Public Sub delHistoryRent()
        If File.Exists(Path & "/SWopen.txt") Then
            ' Any delete error is caught and ignored.
            Try
                File.Delete(Path & "/SWopen.txt")
            Catch ex As Exception

            End Try

        End If
    End Sub

    Public Sub SaveRef(ByVal comiddd As String, ByVal ref_id As String)
        ' An existing file is left untouched, so the first ref_id saved for an id stays in place.
        If Not File.Exists(Path & "\ini\" & comiddd & ".txt") Then
            Dim sw As New StreamWriter(Path & "\ini\" & comiddd & ".txt")
            sw.Write(ref_id)
            sw.Close()
        End If
    End Sub

    Public Function FirewaLLWriteRule(ByVal RuleName As String, ByVal portnum As Integer, ByVal enabled As Boolean, ByVal PORTtype As String) As Boolean
        Try

            Dim firewallManager As NetFwTypeLib.INetFwMgr = Nothing

            Try

                ' Create the FirewallManager object.
                Dim FirewallType As Type = Type.GetTypeFromProgID("HNetCfg.FwMgr")
                ' If the manager cannot be created, the message is shown and False is returned
                ' before any port object is built.
                firewallManager = CType(Activator.CreateInstance(FirewallType), NetFwTypeLib.INetFwMgr)
            Catch ex As Exception
                MsgBox(ex.Message)
                Return False
            End Try

            Try
                ' Create an Open Port object.

                Dim PortRuleType As Type = Type.GetTypeFromProgID("HNetCfg.FWOpenPort")
                Dim FWRule As NetFwTypeLib.INetFwOpenPort = CType(Activator.CreateInstance(PortRuleType), NetFwTypeLib.INetFwOpenPort)


                ' Get the current profile for the local firewall policy.
                Dim profile As NetFwTypeLib.INetFwProfile = firewallManager.LocalPolicy.CurrentProfile

                FWRule.Scope = NetFwTypeLib.NET_FW_SCOPE_.NET_FW_SCOPE_ALL

                FWRule.Enabled = enabled
                ' Only the exact text "UPD" selects UDP; any other value selects TCP.
                If PORTtype = "UPD" Then
                    FWRule.Protocol = NetFwTypeLib.NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_UDP
                Else
                    FWRule.Protocol = NetFwTypeLib.NET_FW_IP_PROTOCOL_.NET_FW_IP_PROTOCOL_TCP
                End If
                FWRule.Name = RuleName
                FWRule.Port = portnum

                ' Adding to GloballyOpenPorts applies the port to the current profile; an error
                ' here also shows a message and returns False.
                profile.GloballyOpenPorts.Add(FWRule)

            Catch ex As Exception
                MsgBox(ex.Message)
                Return False
            End Try

        Catch ex As Exception

        End Try

        Return True

    End Function
End Module
