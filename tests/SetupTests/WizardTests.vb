Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports InstallerWizard
Imports Localization
Imports MELVANIA.Setup.Installer
Imports Setup
Imports SetupWizard

''' <summary>
''' The wizard's pages as Setup joins them. Each test ends with the German pack, the default.
''' </summary>
Public Class WizardTests
    Implements IDisposable

    ''' <summary>
    ''' One host form per test instance. Show puts pages on it, and Dispose frees the form together
    ''' with its child controls.
    ''' </summary>
    Private ReadOnly mobjHost As New Form

    ''' <summary>
    ''' The language menu test switches to English, so German is restored here before the host is
    ''' freed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        LocalizationManager.Instance.SetCulture("de")
        mobjHost.Dispose()
    End Sub

    ''' <summary>
    ''' The page is added to the visible host so it is created and shown as in the wizard. Being
    ''' generic, the method hands back the page as its own type for the test's checks.
    ''' </summary>
    Private Function Show(Of T As Control)(ByVal objControl As T) As T
        mobjHost.Controls.Add(objControl)
        mobjHost.Show()
        Return objControl
    End Function

    ''' <summary>
    ''' Protected raisers such as OnClick can't be called from outside. The method is looked up by
    ''' name among the non-public instance methods and invoked with the given args, as if the user
    ''' had acted.
    ''' </summary>
    Private Shared Sub Raise(ByVal objControl As Control, ByVal strMethod As String, ByVal objArgs As EventArgs)
        objControl.GetType().GetMethod(strMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objControl, {objArgs})
    End Sub

    ''' <summary>
    ''' Runs the message loop in 10 ms steps until funcDone returns True or the time runs out, so
    ''' timer-driven resizing and countdowns can advance. On timeout it returns quietly and leaves
    ''' the next asserts to fail.
    ''' </summary>
    Private Shared Sub Pump(ByVal intMilliseconds As Integer, Optional ByVal funcDone As Func(Of Boolean) = Nothing)
        Dim objStop As Date = Date.Now.AddMilliseconds(intMilliseconds)
        While Date.Now < objStop AndAlso (funcDone Is Nothing OrElse Not funcDone())
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>
    ''' The three trailing flags, True, False, True, are the settings that the first SetupForm test
    ''' reads back as desktop shortcut on, autostart off and multi-user on.
    ''' </summary>
    Private Shared Function NewLicensePage(ByVal blnUpdate As Boolean, ByVal strPath As String) As LicensePage
        Return New LicensePage("9.8.7.6", blnUpdate, strPath, True, False, True)
    End Function

    <Fact>
    Public Sub NewInstallOpensOnTheLicencePageWithTheGivenSettings()
        ' InstallMode.None makes a new install, so the licence page shows the settings gear. The
        ' form's client height is expected to equal the page height.
        Using objForm As New SetupForm("9.8.7.6", SetupLauncher.InstallMode.None, False, "/opt/RallaLin", True, False, True, New BackgroundWorker)
            objForm.Show()
            Dim objPage As LicensePage = objForm.Controls.OfType(Of LicensePage)().Single()
            Assert.EndsWith("9.8.7.6", objForm.Text)
            Assert.Equal("Dieses Setup installiert Version 9.8.7.6 auf Ihrem Computer.", objPage.lblWelcomeText.Text)
            Assert.Equal("Lizenzvereinbarung", objPage.Label1.Text)
            Assert.Equal("/opt/RallaLin", objPage.InstallationPath)
            Assert.True(objPage.ShouldCreateDesktopShortcut AndAlso Not objPage.ShouldCreateAutostartShortcut AndAlso objPage.MultiUserInstallation)
            Assert.True(objPage.picSettings.Visible)
            Assert.Equal(objPage.Height, objForm.ClientSize.Height)
        End Using
    End Sub

    <Fact>
    Public Sub AnUpdateShowsTheLicencePageWithoutTheSettings()
        ' With InstallMode.Update the gear is hidden, so the install settings cannot be opened.
        Using objForm As New SetupForm("9.8.7.6", SetupLauncher.InstallMode.Update, False, "/opt/RallaLin", False, False, False, New BackgroundWorker)
            objForm.Show()
            Assert.False(objForm.Controls.OfType(Of LicensePage)().Single().picSettings.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AnInstallKeepsThePathChosenOnTheLicencePageForStartingTheProgram()
        Using objForm As New SetupForm("9.8.7.6", SetupLauncher.InstallMode.None, False, "/opt/RallaLin", True, False, True, New BackgroundWorker)
            objForm.Show()
            Dim objPage As LicensePage = objForm.Controls.OfType(Of LicensePage)().Single()
            ' The edited text must reach InstallationPath. StartInstallation stores it in the
            ' private field mstrInstallationPath, which the test reads at the end.
            objPage.txtInstallationPath.Text = "/srv/RallaLin"
            ' Mono has no GetSystemMenu, so the install stops at DisableClose.
            Try
                ' Only the field matters here, and it is set before the point where the call
                ' throws, so the exception is swallowed.
                GetType(SetupForm).GetMethod("StartInstallation", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(objForm, {objPage.InstallationPath, True, False, True})
            Catch ex As TargetInvocationException
            End Try
            Assert.Equal("/srv/RallaLin", GetType(SetupForm).GetField("mstrInstallationPath", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(objForm))
        End Using
    End Sub

    <Fact>
    Public Sub LanguageMenuListsThePacksAndSwitchingRetranslatesThePage()
        Dim objPage As LicensePage = Show(NewLicensePage(False, "/opt/RallaLin"))
        ' The menu items are read as text. The test expects 13 of them, with German first, English
        ' second and a partial pack showing its percentage.
        Dim lstTexts As List(Of String) = objPage.mnuLanguages.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text).ToList()

        Assert.Equal(13, lstTexts.Count)
        Assert.Equal("Deutsch", lstTexts(0))
        Assert.Equal("English", lstTexts(1))
        Assert.Equal("Français 52%", lstTexts(2))

        ' Clicking English is expected to retranslate the language label, the title, the welcome
        ' text with its version, and the licence text.
        DirectCast(objPage.mnuLanguages.Items(1), ToolStripButton).PerformClick()

        Assert.Equal("English", objPage.lblLanguage.Text)
        Assert.Equal("License agreement", objPage.Label1.Text)
        Assert.Equal("This setup installs version 9.8.7.6 on your computer.", objPage.lblWelcomeText.Text)
        Assert.StartsWith("License agreement", objPage.txtLicense.Text)
    End Sub

    <Fact>
    Public Sub LicenceLinkShowsTheTextAndAcceptingEnablesInstall()
        Dim objPage As LicensePage = Show(NewLicensePage(False, "/opt/RallaLin"))
        ' The licence panel should grow by exactly 100 pixels, so its start height is saved. Pump
        ' waits up to 3 seconds for it to get there.
        Dim intHeight As Integer = objPage.pnlLicense.Height
        Assert.False(objPage.cmdInstall.Enabled)

        Raise(objPage.lnkLicense, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(objPage.lnkLicense.Links(0)))
        Pump(3000, Function() objPage.pnlLicense.Height >= intHeight + 100)

        Assert.False(objPage.lnkLicense.Visible)
        Assert.True(objPage.txtLicense.Visible)
        Assert.Equal(intHeight + 100, objPage.pnlLicense.Height)
        ' After the resize, the page height is still the sum of its four stacked panels.
        Assert.Equal(objPage.pnlHeader.Height + objPage.pnlLicense.Height + objPage.pnlSettings.Height + objPage.pnlInstall.Height, objPage.Height)

        ' Install stays disabled until the licence is accepted.
        objPage.chkAcceptLicense.Checked = True
        Assert.True(objPage.cmdInstall.Enabled)
    End Sub

    <Fact>
    Public Sub GearOpensTheSettingsAndInstallIsRequestedForAValidPath()
        Dim objPage As LicensePage = Show(NewLicensePage(False, "/opt/RallaLin"))
        Dim strRequested As String = Nothing
        ' The handler records InstallationPath at the moment the request is raised. It stays
        ' Nothing if the click raises no request.
        objPage.AddInstallRequested(Sub(sender, e) strRequested = objPage.InstallationPath)

        Raise(objPage.picSettings, "OnClick", EventArgs.Empty)
        ' The settings panel should open to 160 pixels, and the gear hides once it is open.
        Pump(3000, Function() objPage.pnlSettings.Height = 160)

        Assert.True(objPage.pnlSettings.Visible)
        Assert.False(objPage.picSettings.Visible)
        Assert.Equal(160, objPage.pnlSettings.Height)

        objPage.chkAcceptLicense.Checked = True
        ' With the licence accepted and the rooted default path /opt/RallaLin, the click should
        ' raise the request with that path.
        objPage.cmdInstall.PerformClick()
        Assert.Equal("/opt/RallaLin", strRequested)
    End Sub

    <Fact>
    Public Sub FinishPageShowsTheVersionAndCountsDownToClose()
        ' With True, the button starts at Fertigstellen (5), and the page requests the close
        ' itself when the count reaches 0. Pump allows up to 9 seconds for this.
        Dim objPage As uctlFinish = Show(New uctlFinish("9.8.7.6", True))
        Dim blnFinished As Boolean
        objPage.AddCloseRequested(Sub(sender, e) blnFinished = True)

        Assert.Equal("Version 9.8.7.6 wurde erfolgreich installiert.", objPage.lblInstallationFinishedText.Text)
        Assert.Equal("Fertigstellen (5)", objPage.cmdClose.Text)
        Assert.True(objPage.RunApplication)

        Pump(9000, Function() blnFinished)

        Assert.Equal("Fertigstellen (0)", objPage.cmdClose.Text)
        Assert.True(blnFinished)
    End Sub

    <Fact>
    Public Sub FinishButtonClosesWithoutCountdown()
        ' With False the button shows no count, so closing needs the click.
        Dim objPage As uctlFinish = Show(New uctlFinish("9.8.7.6", False))
        Dim blnFinished As Boolean
        objPage.AddCloseRequested(Sub(sender, e) blnFinished = True)

        Assert.Equal("Fertigstellen", objPage.cmdClose.Text)
        objPage.cmdClose.PerformClick()
        Assert.True(blnFinished)
    End Sub

    <Fact>
    Public Sub InstallationPageShowsTheVersionAndProgress()
        Dim objPage As uctlInstallation = Show(New uctlInstallation("9.8.7.6"))
        ' The value 40 is expected to land directly on the progress bar's Value.
        objPage.SetProgress(40)
        Assert.Equal("Bitte warten Sie, während Version 9.8.7.6 auf Ihrem Computer installiert wird.", objPage.lblInstallationText.Text)
        Assert.Equal(40, objPage.ProgressBar1.Value)
    End Sub

End Class
