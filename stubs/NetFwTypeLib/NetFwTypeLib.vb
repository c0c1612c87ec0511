' Stand-in for the NetFwTypeLib COM library (Windows Firewall, HNetCfg), which no registry serves.
' Only the interfaces and enums that the program names; the firewall itself is a Windows service
' that the program reaches through Type.GetTypeFromProgID, which has no COM to find here.

Namespace NetFwTypeLib

    Public Enum NET_FW_SCOPE_
        NET_FW_SCOPE_ALL = 0
        NET_FW_SCOPE_LOCAL_SUBNET = 1
        NET_FW_SCOPE_CUSTOM = 2
    End Enum

    Public Enum NET_FW_IP_PROTOCOL_
        NET_FW_IP_PROTOCOL_TCP = 6
        NET_FW_IP_PROTOCOL_UDP = 17
    End Enum

    Public Interface INetFwMgr
        ReadOnly Property LocalPolicy As INetFwPolicy
    End Interface

    Public Interface INetFwPolicy
        ReadOnly Property CurrentProfile As INetFwProfile
    End Interface

    Public Interface INetFwProfile
        ReadOnly Property GloballyOpenPorts As INetFwOpenPorts
    End Interface

    Public Interface INetFwOpenPorts
        Sub Add(ByVal Port As INetFwOpenPort)
    End Interface

    Public Interface INetFwOpenPort
        Property Name As String
        Property Port As Integer
        Property Protocol As NET_FW_IP_PROTOCOL_
        Property Scope As NET_FW_SCOPE_
        Property Enabled As Boolean
    End Interface

End Namespace
