Imports Localization

Namespace MELVANIA.Setup.Installer
Public Class uctlInstallation

    Friend Sub New(strVersion As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LocalizationManager.Instance.TranslateControl(Me)

        lblInstallationText.Text = String.Format(LocalizationManager.Instance.Translate("Please wait while Bug Shooting Version {0} is being installed on your computer."), strVersion)

    End Sub

    ''' <summary>
    ''' Value must lie within the bar's Minimum and Maximum, 0 to 100 by default, or the assignment
    ''' throws.
    ''' </summary>
    Friend Sub SetProgress(intProgress As Integer)
        ProgressBar1.Value = intProgress
    End Sub

End Class
End Namespace
