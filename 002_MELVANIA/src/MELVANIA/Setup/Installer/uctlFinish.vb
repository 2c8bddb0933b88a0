' Shows the installer's finish page and tells the host, through the Finished event, when the user
' clicks Close or an optional countdown runs out. With auto-close, each timer tick lowers the
' counter shown on the button, and Finished is raised once it hits zero.
Imports Localization
Imports ErrorReporting

Namespace MELVANIA.Setup.Installer
Public Class uctlFinish

    Friend Event Finished(sender As Object, e As EventArgs)

    Friend Sub AddCloseRequested(handler As FinishedEventHandler)
        AddHandler Finished, handler
    End Sub

    ''' <summary>
    ''' Starting at 5, the caption shows (5) down to (0), and Finished is raised on the sixth tick.
    ''' </summary>
    Private _intCounter As Integer = 5

    Friend Sub New(strVersion As String, blnAutoClose As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizationManager.Instance.TranslateControl(Me)

        lblInstallationFinishedText.Text = String.Format(LocalizationManager.Instance.Translate("Installation of Bug Shooting Version {0} has been successfully finished."), strVersion)

        If blnAutoClose = True Then
            tmrAutoClose.Start()
            SetButtonCaption()
        End If

    End Sub

    Public ReadOnly Property RunApplication As Boolean
        Get
            Return chkRunApplication.Checked
        End Get
    End Property

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Try
            RaiseFinishedEvent()
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

    Private Sub RaiseFinishedEvent()
        RaiseEvent Finished(Me, New EventArgs)
    End Sub

    Private Sub tmrAutoClose_Tick(sender As Object, e As EventArgs) Handles tmrAutoClose.Tick
        Try
            ' The timer restarts only while counting down, so no tick follows the raised Finished
            ' event.
            tmrAutoClose.Stop()
            If _intCounter > 0 Then
                _intCounter -= 1
                SetButtonCaption()
                tmrAutoClose.Start()
            Else
                RaiseFinishedEvent()
            End If
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

    Private Sub SetButtonCaption()
        cmdClose.Text = LocalizationManager.Instance.Translate("Finish") & " (" & _intCounter & ")"
    End Sub

End Class
End Namespace
