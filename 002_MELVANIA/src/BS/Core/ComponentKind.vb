Namespace BS.Core
    ''' <summary>
    ''' Kinds of system components that the program configures.
    ''' </summary>
    Public NotInheritable Class ComponentKind

        ''' <summary>
        ''' Firewall profiles. The *Profile names are the ones the install passes; each stands for the
        ''' firewall profile that FirewallManager maps.
        ''' </summary>
        Public Enum FirewallProfile
            Domain = 0
            Standard = 1
            Current = 2
            DomainProfile = Domain
            PrivateProfile = Standard
            PublicProfile = Current
        End Enum

    End Class
End Namespace
