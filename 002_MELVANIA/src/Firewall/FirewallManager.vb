' Wraps the Windows Firewall COM API behind a lazily created, lock-guarded singleton so setup code
' can query profile state and add or remove per-application exceptions. The constructor tries once
' to create the firewall manager object; if the class is unregistered or creation throws, the
' manager stays Nothing and IsAvailable reports False. Every public member first maps the caller's
' ComponentKind.FirewallProfile to the COM profile type through ToFwProfileType, then reads or
' edits that profile's LocalPolicy. The authorize and remove calls consult IsApplicationAuthorized
' first, so repeating either call leaves the list unchanged.
Imports NetFwTypeLib
Imports BS.Core

Namespace Firewall
    Class FirewallManager
        '
        ' Datenelemente
        '
        Private Shared mobjInstance As FirewallManager = Nothing
        Private mobjFwMgr As INetFwMgr

        '
        ' Singleton
        '
        Public Shared ReadOnly Property Instance() As FirewallManager
            Get
                ' Locking on the type object makes the check-and-create atomic, so concurrent
                ' first callers all receive the same single instance.
                SyncLock GetType(FirewallManager)
                    If (mobjInstance Is Nothing) Then mobjInstance = New FirewallManager
                    Return mobjInstance
                End SyncLock
            End Get
        End Property

        '
        ' Konstruktor
        '
        Private Sub New()
            mobjFwMgr = Nothing

            ' Passing False makes GetTypeFromProgID return Nothing instead of throwing when the
            ' ProgID is not registered, which leaves mobjFwMgr as Nothing.
            Dim objType As Type = Type.GetTypeFromProgID("HNetCfg.FwMgr", False)
            If Not IsNothing(objType) Then
                ' Each creation failure caught below is absorbed; the instance is still built, and
                ' callers learn of the failure only through IsAvailable returning False.
                Try
                    mobjFwMgr = DirectCast(Activator.CreateInstance(objType), INetFwMgr)
                Catch exArgument As ArgumentException

                Catch exNotSupported As NotSupportedException
                    ' The COM component does not support the IDispatch interface.

                Catch exTargetInvocation As Reflection.TargetInvocationException

                Catch exMember As MissingMethodException
                    ' The specified constructor could not be found, or the specified COM component could not be loaded.

                Catch exAccess As MethodAccessException

                Catch exMemberAccess As MemberAccessException

                Catch exInvalid As Runtime.InteropServices.InvalidComObjectException
                    ' The COM object that is identified by the type parameter is not properly registered.

                Catch exCom As Runtime.InteropServices.COMException

                Catch exTypeLoad As TypeLoadException
                    ' The specified type is not available.
                End Try
            End If
        End Sub

        '
        ' Eigenschaften
        '
        Public ReadOnly Property IsAvailable() As Boolean
            Get
                ' AndAlso short-circuits so LocalPolicy is read only when the manager exists; a
                ' manager whose local policy is Nothing also counts as unavailable.
                Return (Not IsNothing(mobjFwMgr) AndAlso Not IsNothing(mobjFwMgr.LocalPolicy))
            End Get
        End Property

        Public ReadOnly Property IsEnabled(enmProfile As ComponentKind.FirewallProfile) As Boolean
            Get
                Dim enmFwProfile As NET_FW_PROFILE_TYPE_ = ToFwProfileType(enmProfile)

                ' When the firewall is unavailable, AndAlso skips the COM call, so the result is
                ' False rather than an exception.
                If (IsAvailable AndAlso mobjFwMgr.LocalPolicy.GetProfileByType(enmFwProfile).FirewallEnabled) Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        Public ReadOnly Property AllowsExceptions(enmProfile As ComponentKind.FirewallProfile) As Boolean
            Get
                Dim enmFwProfile As NET_FW_PROFILE_TYPE_ = ToFwProfileType(enmProfile)

                ' Inverts ExceptionsNotAllowed; an unavailable firewall also yields False, so
                ' callers cannot tell "no firewall" apart from "exceptions blocked".
                If IsAvailable AndAlso Not mobjFwMgr.LocalPolicy.GetProfileByType(enmFwProfile).ExceptionsNotAllowed Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        '
        ' Funktionen
        '
        Public Sub AuthorizeApplication(enmProfile As ComponentKind.FirewallProfile, strImageName As String, strName As String)
            Dim enmFwProfile As NET_FW_PROFILE_TYPE_ = ToFwProfileType(enmProfile)

            ' Skipping when an entry with the same image path already exists keeps the authorized
            ' list free of duplicates; the check ignores case.
            If Not IsApplicationAuthorized(enmProfile, strImageName) Then
                Dim objType As Type = Type.GetTypeFromProgID("HNetCfg.FwAuthorizedApplication", False)
                ' If the authorized-application class is not registered, nothing is added and no
                ' error is raised.
                If Not IsNothing(objType) Then
                    Dim objFwApp As INetFwAuthorizedApplication = DirectCast(Activator.CreateInstance(objType), INetFwAuthorizedApplication)
                    objFwApp.Name = strName
                    objFwApp.ProcessImageFileName = strImageName
                    mobjFwMgr.LocalPolicy.GetProfileByType(enmFwProfile).AuthorizedApplications.Add(objFwApp)
                End If

            End If
        End Sub

        Public Sub RemoveApplication(enmProfile As ComponentKind.FirewallProfile, strImageName As String)
            Dim enmFwProfile As NET_FW_PROFILE_TYPE_ = ToFwProfileType(enmProfile)

            ' The COM Remove call is keyed by the image path; the preceding check avoids calling
            ' it for an entry that is not present.
            If IsApplicationAuthorized(enmProfile, strImageName) Then mobjFwMgr.LocalPolicy.GetProfileByType(enmFwProfile).AuthorizedApplications.Remove(strImageName)
        End Sub

        ''' <summary>
        ''' Scans the profile's authorized applications and returns True on the first whose image
        ''' path matches ignoring case, e.g. C:\App\X.EXE matches c:\app\x.exe. It reads mobjFwMgr
        ''' directly, so it expects IsAvailable to be True.
        ''' </summary>
        Public Function IsApplicationAuthorized(enmProfile As ComponentKind.FirewallProfile, strImageName As String) As Boolean
            Dim enmFwProfile As NET_FW_PROFILE_TYPE_ = ToFwProfileType(enmProfile)

            For Each objFwApp As INetFwAuthorizedApplication In mobjFwMgr.LocalPolicy.GetProfileByType(enmFwProfile).AuthorizedApplications
                If String.Equals(objFwApp.ProcessImageFileName, strImageName, StringComparison.InvariantCultureIgnoreCase) Then Return True
            Next

            Return False
        End Function

        ''' <summary>
        ''' Maps the three supported profile values one-to-one onto the COM enum; any other value
        ''' throws InvalidValueException built from that value.
        ''' </summary>
        Private Function ToFwProfileType(enmProfile As ComponentKind.FirewallProfile) As NET_FW_PROFILE_TYPE_
            Select Case enmProfile
                Case ComponentKind.FirewallProfile.Current : Return NET_FW_PROFILE_TYPE_.NET_FW_PROFILE_CURRENT
                Case ComponentKind.FirewallProfile.Standard : Return NET_FW_PROFILE_TYPE_.NET_FW_PROFILE_STANDARD
                Case ComponentKind.FirewallProfile.Domain : Return NET_FW_PROFILE_TYPE_.NET_FW_PROFILE_DOMAIN
                Case Else : Throw New InvalidValueException(enmProfile)
            End Select
        End Function

    End Class
End Namespace
