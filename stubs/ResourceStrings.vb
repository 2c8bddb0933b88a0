' Stand-in for the hidden-string table of Setup (002): returns the number itself as text.
' There is no table and no decoding; resources are keyed by these numbers.
Namespace ResourceStrings
    Public Class ResourceStrings

        Public Shared Function GetString(ByVal n As Integer) As String
            Return CStr(n)
        End Function

    End Class
End Namespace
