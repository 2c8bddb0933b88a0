' Holds one language's display title, culture code, resource name and a completeness percentage.
' The percentage is not a constructor argument; it is assigned afterwards through Percent, and
' DisplayName appends it to the title unless it is exactly 100.
Namespace LanguagePacks
Class LanguagePack

    Rem {Private}
    Private _name As String
    Private _cultureCode As String
    Private _data As String
    ''' <summary>
    ''' Stays 0 until Percent is assigned, so an unrated pack shows as e.g. "Deutsch 0%".
    ''' </summary>
    Private _percent As Integer


    Sub New(ByVal pTitle As String, ByVal pCode As String, ByVal pResourceName As String)

        Me._name = pTitle
        Me._cultureCode = pCode
        ' pResourceName is kept as the Data value, the name used to look up this language's
        ' resource.
        Me._data = pResourceName

    End Sub

    Public ReadOnly Property Name As String
        Get
            Return Me._name
        End Get
    End Property

    Public ReadOnly Property DisplayName As String
        Get
            ' Only an exact 100 drops the suffix; any other value, even above 100, is shown, e.g.
            ' "Dansk 75%".
            If Me._percent = 100 Then
                Return Me._name
            End If

            Return String.Format("{0} {1}%", Me._name, Me._percent)
        End Get
    End Property

    Public ReadOnly Property Data As String
        Get
            Return Me._data
        End Get
    End Property

    Public ReadOnly Property CultureCode As String
        Get
            Return Me._cultureCode
        End Get
    End Property

    Public Property Percent As Integer
        Get
            Return Me._percent
        End Get
        Set(ByVal Value As Integer)
            Me._percent = Value
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return Me._name
    End Function


End Class
End Namespace
