Namespace ErrorReporting
    Class ErrorReporter

        ''' <summary>
        ''' Shared flag, so one setting applies to every report in the process.
        ''' </summary>
        Private Shared mblnSilentMode As Boolean

        Friend Shared Sub SetSilentMode(blnSilentMode As Boolean)
            mblnSilentMode = blnSilentMode
        End Sub

        ''' <summary>
        ''' Writes the version and full exception text to the console in silent mode, or to a dialog
        ''' otherwise. Both modes then call SetupHelpers.Terminate.
        ''' </summary>
        Friend Shared Sub ShowError(objException As Exception)
            Dim strMessage As String = "UNHANDLED EXCEPTION"
            strMessage = strMessage & vbNewLine & "-----------------------"
            strMessage = strMessage & vbNewLine & "Version: " & System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.ToString
            strMessage = strMessage & vbNewLine & "Exception: " & objException.ToString
            If mblnSilentMode Then
                Console.WriteLine(strMessage)
            Else
                MessageBox.Show(strMessage, "Unhandled Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            SetupHelpers.Terminate()
        End Sub

    End Class
End Namespace
