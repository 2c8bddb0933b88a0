' Stand-in for the Windows Firewall COM type library (NetFwTypeLib), which exists only on Windows.
' It holds the interop types that Setup's FirewallManager uses, with only the members it calls.
' The firewall objects themselves come from COM (HNetCfg.FwMgr), which this machine doesn't have.
Namespace NetFwTypeLib

    Public Enum NET_FW_PROFILE_TYPE_
        NET_FW_PROFILE_DOMAIN = 0
        NET_FW_PROFILE_STANDARD = 1
        NET_FW_PROFILE_CURRENT = 2
    End Enum

    Public Interface INetFwMgr
        ReadOnly Property LocalPolicy As INetFwPolicy
    End Interface

    Public Interface INetFwPolicy
        Function GetProfileByType(ByVal profileType As NET_FW_PROFILE_TYPE_) As INetFwProfile
    End Interface

    Public Interface INetFwProfile
        ReadOnly Property FirewallEnabled As Boolean
        ReadOnly Property ExceptionsNotAllowed As Boolean
        ReadOnly Property AuthorizedApplications As INetFwAuthorizedApplications
    End Interface

    Public Interface INetFwAuthorizedApplications
        Inherits IEnumerable
        Sub Add(ByVal app As INetFwAuthorizedApplication)
        Sub Remove(ByVal imageFileName As String)
    End Interface

    Public Interface INetFwAuthorizedApplication
        Property Name As String
        Property ProcessImageFileName As String
    End Interface

End Namespace
