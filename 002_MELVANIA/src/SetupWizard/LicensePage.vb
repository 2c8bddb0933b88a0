' A setup-wizard page that shows the licence, collects the install path and shortcut options, and
' raises InstallRequested when the user confirms. The constructor fills the controls from the
' caller's values, then builds the language menu, whose RebuildTexts call localizes every text.
' Two ControlExpanders grow the licence and settings panels, and each panel's Resize handler calls
' SetHeight, so the page height follows the panels. chkAcceptLicense toggles the install button,
' cmdInstall_Click checks the path for fresh installs, and the owner then reads the values through
' the read-only properties.
Imports MELVANIA.Setup.Installer
Imports ErrorReporting
Imports LanguagePacks
Imports Localization

Namespace SetupWizard
Partial Friend Class LicensePage

    Friend Delegate Sub InstallRequestedHandler(ByVal sender As Object, ByVal e As EventArgs)

    Friend Event InstallRequested As InstallRequestedHandler

    ''' <summary>
    ''' Subscribing through these wrappers has the same effect as AddHandler or RemoveHandler on the
    ''' event from outside the class.
    ''' </summary>
    Friend Sub AddInstallRequested(ByVal handler As InstallRequestedHandler)
        AddHandler InstallRequested, handler
    End Sub

    Friend Sub RemoveInstallRequested(ByVal handler As InstallRequestedHandler)
        RemoveHandler InstallRequested, handler
    End Sub

#Region "Private Members"
    ''' <summary>
    ''' Kept so that every language switch can format the welcome text with the version again.
    ''' </summary>
    Private _currentVersion As String
    Private _isUpdate As Boolean
    ''' <summary>
    ''' One-shot flags, one per trigger, so the licence panel grows by 100 at most once from the
    ''' link and once from the textbox's first focus. For example, a 120-high panel becomes 220
    ''' after the link click and 320 when the textbox first gets focus.
    ''' </summary>
    Private _isPanelExpanderExecuted As Boolean
    Private _isTextBoxExpanderExecuted As Boolean
    Private _controlExpanderLicense As ControlExpander
    Private _controlExpanderSettings As ControlExpander

#End Region

#Region "Constructor"

    Friend Sub New(ByVal currentVersion As String, ByVal isUpdate As Boolean, installationPath As String,
                   createDesktopShortcut As Boolean, createAutostartShortcut As Boolean,
                   multiUserInstallation As Boolean)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        Me._currentVersion = currentVersion

        ' Initialisierungen nach dem InitializeComponent()-Aufruf hinzufügen.
        Me._isUpdate = isUpdate

        ' BeginResize is only given a target height. The page height follows through the panels'
        ' Resize handlers.
        Me._controlExpanderLicense = New ControlExpander(Me.pnlLicense)

        Me._controlExpanderSettings = New ControlExpander(Me.pnlSettings)

        ' Updates hide the settings icon. Since they also skip the path check, the
        ' settings panel never opens for them.
        Me.picSettings.Visible = Not Me._isUpdate

        Me.txtInstallationPath.Text = installationPath
        Me.chkCreateDesktopShortcut.Checked = createDesktopShortcut
        Me.chkCreateAutostartShortcut.Checked = createAutostartShortcut
        Me.chkMultiUserInstallation.Checked = multiUserInstallation

        ' The settings panel starts collapsed at height 0, so it adds nothing to the SetHeight sum
        ' until ShowSettings opens it.
        Me.pnlSettings.Visible = False
        Me.pnlSettings.Height = 0

        ' SetHeight comes last so that it sums the panel heights after pnlSettings has been set to
        ' 0.
        Me.CreateLanguageMenu()
        Me.SetHeight()

    End Sub

#End Region

#Region "Install"

    Private Sub cmdInstall_Click(sender As Object, e As EventArgs) Handles cmdInstall.Click
        Try
            ' Updates skip the path check. Otherwise an invalid path opens the
            ' settings and focuses the path box instead of raising InstallRequested.
            If Not Me._isUpdate AndAlso Not SetupHelpers.IsValidPath(Me.InstallationPath) Then
                MessageBox.Show(Me, LocalizationManager.Instance.Translate(""), Me.Parent.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.ShowSettings()
                Me.txtInstallationPath.Focus()
                Return
            End If
            ' The button's sender and args are passed on, not the page. Handlers read the chosen
            ' values through the properties below.
            RaiseEvent InstallRequested(sender, e)
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' These properties read the controls live, so they return the user's edits at the time they
    ''' are read, not the constructor arguments.
    ''' </summary>
    Friend ReadOnly Property InstallationPath As String
        Get
            Return Me.txtInstallationPath.Text
        End Get
    End Property

    Friend ReadOnly Property ShouldCreateDesktopShortcut As Boolean
        Get
            Return Me.chkCreateDesktopShortcut.Checked
        End Get
    End Property

    Friend ReadOnly Property ShouldCreateAutostartShortcut As Boolean
        Get
            Return Me.chkCreateAutostartShortcut.Checked
        End Get
    End Property

    Friend ReadOnly Property MultiUserInstallation As Boolean
        Get
            Return Me.chkMultiUserInstallation.Checked
        End Get
    End Property

#End Region


#Region "Settings"

    Private Sub cmdInstallationPath_Click(sender As Object, e As EventArgs) Handles cmdInstallationPath.Click
        Try
            Using folder As New FolderBrowserDialog
                ' The dialog opens at the current path text. Cancelling leaves the text unchanged,
                ' and Using disposes the dialog either way.
                folder.SelectedPath = Me.txtInstallationPath.Text
                If folder.ShowDialog(Me) = DialogResult.OK Then
                    Me.txtInstallationPath.Text = folder.SelectedPath
                End If
            End Using
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

    Private Sub picSettings_Click(sender As Object, e As EventArgs) Handles picSettings.Click
        Try
            Me.ShowSettings()
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

#End Region


#Region "Language handling"

    ''' <summary>
    ''' The height is the sum of the four panels. For example, header 60 + licence 120 + settings 0
    ''' + install 50 gives 230, and once the settings panel reaches 160 it becomes 390.
    ''' </summary>
    Private Sub SetHeight()
        Dim newHeight As Integer = 0
        newHeight += Me.pnlHeader.Height
        newHeight += Me.pnlLicense.Height
        newHeight += Me.pnlSettings.Height
        newHeight += Me.pnlInstall.Height
        Me.Height = newHeight
    End Sub

    Private Sub CreateLanguageMenu()
        Me.mnuLanguages.Font = Me.Font
        For Each lang As LanguagePack In LocalizationManager.Instance.AvailableLanguages
            Dim buttonLanguage As New ToolStripButton(lang.DisplayName)
            ' The LanguagePack stored in Tag is how Language_MenuItemClick knows which culture was
            ' picked.
            buttonLanguage.Tag = lang
            Me.mnuLanguages.Items.Add(buttonLanguage)
            AddHandler buttonLanguage.Click, AddressOf Language_MenuItemClick
        Next

        Me.mnuLanguages.Items.Add(New ToolStripSeparator)

        ' This button gets no Tag, which is how Language_MenuItemClick tells it apart and calls
        ' OpenLink instead of switching culture.
        Dim buttonMoreLanguages As ToolStripButton = New ToolStripButton("Weitere Sprachen...")
        AddHandler buttonMoreLanguages.Click, AddressOf Language_MenuItemClick
        Me.mnuLanguages.Items.Add(buttonMoreLanguages)
        ' This first call applies the current culture to the page when it is built.
        RebuildTexts()
    End Sub

    Private Sub RebuildTexts()
        For Each lang As LanguagePack In LocalizationManager.Instance.AvailableLanguages
            ' The label shows lang.Name, while the menu uses DisplayName. If no pack matches the
            ' current culture, the label keeps its previous text.
            If lang.CultureCode = LocalizationManager.Instance.CurrentCulture Then
                Me.lblLanguage.Text = lang.Name
            End If
        Next
        LocalizationManager.Instance.TranslateControl(Me)
        ' Set after TranslateControl so that the formatted text with the version is what
        ' stays shown.
        Me.lblWelcomeText.Text = String.Format(LocalizationManager.Instance.Translate("welcome"), Me._currentVersion)
        ' Only the culture code "en" gets the first licence text. Every other culture gets the
        ' second.
        If LocalizationManager.Instance.CurrentCulture = "en" Then
            Me.txtLicense.Text = LocalizedResources.GetStringResource1()
        Else
            Me.txtLicense.Text = LocalizedResources.GetStringResource2()
        End If
        Me.ToolTip1.SetToolTip(Me.picSettings, LocalizationManager.Instance.Translate("installSettingsTitle"))
    End Sub

    Private Sub picLanguage_MouseDown(sender As Object, e As MouseEventArgs) Handles lblLanguage.MouseDown, picLanguage.MouseDown
        Try
            ' Both the label and the picture box route here. The menu opens at the click point,
            ' converted from the sender's coordinates to screen coordinates.
            Me.mnuLanguages.Show(DirectCast(sender, Control).PointToScreen(e.Location))
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

    Private Sub Language_MenuItemClick(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' A sender that is not a ToolStripButton makes DirectCast throw, and the Catch below
            ' reports the error.
            If IsNothing(DirectCast(sender, ToolStripButton).Tag) Then
                LocalizationManager.Instance.OpenLink()
            Else
                Dim lang As LanguagePack = DirectCast(DirectCast(sender, ToolStripButton).Tag, LanguagePack)
                LocalizationManager.Instance.SetCulture(lang.CultureCode)
                ' Switching culture must be followed by RebuildTexts, or the page keeps the old
                ' language's texts.
                RebuildTexts()
            End If

        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "LinkLabel"

    Private Sub lnkLicense_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkLicense.LinkClicked
        Try
            If Me._isPanelExpanderExecuted = False Then
                Me._isPanelExpanderExecuted = True
                Me.lnkLicense.Visible = False
                Me.txtLicense.Visible = True
                ' The target is relative to the current height, so the growth adds to any earlier
                ' expansion.
                Me._controlExpanderLicense.BeginResize(Me.pnlLicense.Height + 100)
            End If
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "License TextBox"

    Private Sub txtLicense_GotFocus(sender As Object, e As EventArgs) Handles txtLicense.GotFocus
        Try
            If Me._isTextBoxExpanderExecuted = False Then
                Me._isTextBoxExpanderExecuted = True
                ' Focus on the textbox comes only after the link click has made it visible, so
                ' this is the second step of 100.
                Me._controlExpanderLicense.BeginResize(Me.pnlLicense.Height + 100)
            End If
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "pnlLicense"

    Private Sub pnlLicense_Resize(sender As Object, e As EventArgs) Handles pnlLicense.Resize
        Try
            ' Without this handler the page would not grow or shrink as the expander changes the
            ' panel.
            Me.SetHeight()
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "ChkAcceptLicense"

    Private Sub chkAcceptLicense_CheckedChanged(sender As Object, e As EventArgs) Handles chkAcceptLicense.CheckedChanged
        Try
            ' Unchecking the box disables the install button again, so the box has to be ticked
            ' before installing.
            Me.cmdInstall.Enabled = Me.chkAcceptLicense.Checked
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

#End Region

#Region "pnlSettings"

    ''' <summary>
    ''' This is called from the settings icon and from a failed path check. The target is always
    ''' 160, so repeated calls aim at the same height.
    ''' </summary>
    Private Sub ShowSettings()
        Me.picSettings.Visible = False
        Me.pnlSettings.Visible = True
        Me._controlExpanderSettings.BeginResize(160)
    End Sub

    Private Sub pnlSettings_Resize(sender As Object, e As EventArgs) Handles pnlSettings.Resize
        Try
            Me.SetHeight()
        Catch ex As Exception
            ErrorReporter.ShowError(ex)
        End Try
    End Sub

#End Region

End Class
End Namespace
