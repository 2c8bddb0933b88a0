''' <summary>
''' Start-up helpers of the setup window.
''' </summary>
Friend Module AppStartup

    ''' <summary>
    ''' Brings the first window that opens to the front, once, when it first shows.
    ''' </summary>
    Friend Sub BringToFront()
        AddHandler Application.Idle, AddressOf Application_Idle
    End Sub

    Private Sub Application_Idle(ByVal sender As Object, ByVal e As EventArgs)
        If Application.OpenForms.Count = 0 Then Return
        RemoveHandler Application.Idle, AddressOf Application_Idle
        Application.OpenForms(0).TopMost = True
        Application.OpenForms(0).TopMost = False
        Application.OpenForms(0).Activate()
    End Sub

End Module
