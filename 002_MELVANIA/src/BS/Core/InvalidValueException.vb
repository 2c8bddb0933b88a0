Namespace BS.Core
    ''' <summary>
    ''' Thrown for a value that the called member does not handle.
    ''' </summary>
    Public Class InvalidValueException
        Inherits Exception

        Public Sub New(ByVal objValue As Object)
            MyBase.New("Invalid value: " & Convert.ToString(objValue))
        End Sub

    End Class
End Namespace
