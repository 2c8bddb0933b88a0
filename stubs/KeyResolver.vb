' Stand-in for the hidden resource-key table of ImageResources (003): returns the number itself as text.
' There is no table and no decoding.
Namespace ResourceKeyHelpers
    Public Class KeyResolver

        Public Shared Function GetString(ByVal n As Integer) As String
            Return CStr(n)
        End Function

    End Class
End Namespace
