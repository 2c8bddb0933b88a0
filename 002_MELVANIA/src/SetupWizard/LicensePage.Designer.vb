Namespace SetupWizard
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LicensePage
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If Not IsNothing(_controlExpanderLicense) Then
                _controlExpanderLicense.Dispose()
                _controlExpanderLicense = Nothing
            End If
            If Not IsNothing(_controlExpanderSettings) Then
                _controlExpanderSettings.Dispose()
                _controlExpanderSettings = Nothing
            End If

            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdInstall = New System.Windows.Forms.Button()
        Me.lblWelcomeText = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.pnlInstall = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picLanguage = New System.Windows.Forms.PictureBox()
        Me.lblLanguage = New System.Windows.Forms.Label()
        Me.picSettings = New System.Windows.Forms.PictureBox()
        Me.mnuLanguages = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlSettings = New System.Windows.Forms.Panel()
        Me.chkCreateAutostartShortcut = New System.Windows.Forms.CheckBox()
        Me.chkCreateDesktopShortcut = New System.Windows.Forms.CheckBox()
        Me.cmdInstallationPath = New System.Windows.Forms.Button()
        Me.txtInstallationPath = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.chkMultiUserInstallation = New System.Windows.Forms.CheckBox()
        Me.pnlLicense = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkAcceptLicense = New System.Windows.Forms.CheckBox()
        Me.lnkLicense = New System.Windows.Forms.LinkLabel()
        Me.txtLicense = New System.Windows.Forms.TextBox()
        Me.pnlInstall.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHeader.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picLanguage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSettings.SuspendLayout()
        Me.pnlLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdInstall
        '
        Me.cmdInstall.Enabled = False
        Me.cmdInstall.Location = New System.Drawing.Point(310, 7)
        Me.cmdInstall.Name = "cmdInstall"
        Me.cmdInstall.Size = New System.Drawing.Size(158, 42)
        Me.cmdInstall.TabIndex = 1
        Me.cmdInstall.Tag = "+installNotPossible"
        Me.cmdInstall.Text = "Installation aktivieren"
        Me.cmdInstall.UseVisualStyleBackColor = True
        '
        'lblWelcomeText
        '
        Me.lblWelcomeText.AutoSize = True
        Me.lblWelcomeText.Location = New System.Drawing.Point(17, 43)
        Me.lblWelcomeText.Name = "lblWelcomeText"
        Me.lblWelcomeText.Size = New System.Drawing.Size(317, 13)
        Me.lblWelcomeText.TabIndex = 16
        Me.lblWelcomeText.Tag = ""
        Me.lblWelcomeText.Text = "This setup will install the plug-in for AMD Radeon Adrenality Settings on your syst" &
    "em."
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 30)
        Me.Label4.TabIndex = 17
        Me.Label4.Tag = "+installTitle"
        Me.Label4.Text = "+installTitle"
        '
        'pnlInstall
        '
        Me.pnlInstall.Controls.Add(Me.cmdInstall)
        Me.pnlInstall.Controls.Add(Me.PictureBox1)
        Me.pnlInstall.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlInstall.Location = New System.Drawing.Point(0, 323)
        Me.pnlInstall.Name = "pnlInstall"
        Me.pnlInstall.Size = New System.Drawing.Size(520, 92)
        Me.pnlInstall.TabIndex = 3
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Image = Global.Localization.LocalizedResources.BannerImage
        Me.PictureBox1.Location = New System.Drawing.Point(0, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(520, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'pnlHeader
        '
        Me.pnlHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlHeader.Controls.Add(Me.Panel1)
        Me.pnlHeader.Controls.Add(Me.Label4)
        Me.pnlHeader.Controls.Add(Me.lblWelcomeText)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(520, 67)
        Me.pnlHeader.TabIndex = 4
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.picLanguage)
        Me.Panel1.Controls.Add(Me.lblLanguage)
        Me.Panel1.Controls.Add(Me.picSettings)
        Me.Panel1.Location = New System.Drawing.Point(281, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(233, 15)
        Me.Panel1.TabIndex = 24
        '
        'picLanguage
        '
        Me.picLanguage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picLanguage.Dock = System.Windows.Forms.DockStyle.Right
        Me.picLanguage.Image = Global.Localization.LocalizedResources.LanguageIcon
        Me.picLanguage.Location = New System.Drawing.Point(152, 0)
        Me.picLanguage.Name = "picLanguage"
        Me.picLanguage.Size = New System.Drawing.Size(15, 15)
        Me.picLanguage.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picLanguage.TabIndex = 24
        Me.picLanguage.TabStop = False
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLanguage.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblLanguage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.lblLanguage.Location = New System.Drawing.Point(167, 0)
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Size = New System.Drawing.Size(45, 13)
        Me.lblLanguage.TabIndex = 23
        Me.lblLanguage.Text = "Deutsch"
        '
        'picSettings
        '
        Me.picSettings.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picSettings.Dock = System.Windows.Forms.DockStyle.Right
        Me.picSettings.Image = Global.Localization.LocalizedResources.SettingsIcon
        Me.picSettings.Location = New System.Drawing.Point(212, 0)
        Me.picSettings.Name = "picSettings"
        Me.picSettings.Size = New System.Drawing.Size(21, 15)
        Me.picSettings.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSettings.TabIndex = 22
        Me.picSettings.TabStop = False
        '
        'mnuLanguages
        '
        Me.mnuLanguages.Name = "mnuLanguages"
        Me.mnuLanguages.ShowImageMargin = False
        Me.mnuLanguages.ShowItemToolTips = False
        Me.mnuLanguages.Size = New System.Drawing.Size(36, 4)
        '
        'pnlSettings
        '
        Me.pnlSettings.Controls.Add(Me.chkCreateAutostartShortcut)
        Me.pnlSettings.Controls.Add(Me.chkCreateDesktopShortcut)
        Me.pnlSettings.Controls.Add(Me.cmdInstallationPath)
        Me.pnlSettings.Controls.Add(Me.txtInstallationPath)
        Me.pnlSettings.Controls.Add(Me.Label5)
        Me.pnlSettings.Controls.Add(Me.chkMultiUserInstallation)
        Me.pnlSettings.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSettings.Location = New System.Drawing.Point(0, 163)
        Me.pnlSettings.Name = "pnlSettings"
        Me.pnlSettings.Size = New System.Drawing.Size(520, 160)
        Me.pnlSettings.TabIndex = 2
        Me.pnlSettings.Visible = False
        '
        'chkCreateAutostartShortcut
        '
        Me.chkCreateAutostartShortcut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCreateAutostartShortcut.Location = New System.Drawing.Point(17, 96)
        Me.chkCreateAutostartShortcut.Name = "chkCreateAutostartShortcut"
        Me.chkCreateAutostartShortcut.Size = New System.Drawing.Size(489, 30)
        Me.chkCreateAutostartShortcut.TabIndex = 4
        Me.chkCreateAutostartShortcut.Tag = "+createAutostart"
        Me.chkCreateAutostartShortcut.Text = "+createAutostart"
        Me.chkCreateAutostartShortcut.UseVisualStyleBackColor = True
        '
        'chkCreateDesktopShortcut
        '
        Me.chkCreateDesktopShortcut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkCreateDesktopShortcut.Location = New System.Drawing.Point(17, 67)
        Me.chkCreateDesktopShortcut.Name = "chkCreateDesktopShortcut"
        Me.chkCreateDesktopShortcut.Size = New System.Drawing.Size(489, 30)
        Me.chkCreateDesktopShortcut.TabIndex = 3
        Me.chkCreateDesktopShortcut.Tag = "+createDesktopShortcut"
        Me.chkCreateDesktopShortcut.Text = "+createDesktopShortcut"
        Me.chkCreateDesktopShortcut.UseVisualStyleBackColor = True
        '
        'cmdInstallationPath
        '
        Me.cmdInstallationPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdInstallationPath.Location = New System.Drawing.Point(474, 40)
        Me.cmdInstallationPath.Name = "cmdInstallationPath"
        Me.cmdInstallationPath.Size = New System.Drawing.Size(32, 22)
        Me.cmdInstallationPath.TabIndex = 2
        Me.cmdInstallationPath.Text = "..."
        Me.cmdInstallationPath.UseVisualStyleBackColor = True
        '
        'txtInstallationPath
        '
        Me.txtInstallationPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInstallationPath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInstallationPath.Location = New System.Drawing.Point(17, 40)
        Me.txtInstallationPath.Name = "txtInstallationPath"
        Me.txtInstallationPath.Size = New System.Drawing.Size(451, 22)
        Me.txtInstallationPath.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(15, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(163, 30)
        Me.Label5.TabIndex = 10
        Me.Label5.Tag = "+installpath"
        Me.Label5.Text = "+installpath"
        '
        'chkMultiUserInstallation
        '
        Me.chkMultiUserInstallation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMultiUserInstallation.Location = New System.Drawing.Point(17, 125)
        Me.chkMultiUserInstallation.Name = "chkMultiUserInstallation"
        Me.chkMultiUserInstallation.Size = New System.Drawing.Size(489, 30)
        Me.chkMultiUserInstallation.TabIndex = 5
        Me.chkMultiUserInstallation.Tag = "+multiUserInstall"
        Me.chkMultiUserInstallation.Text = "+multiUserInstall"
        Me.chkMultiUserInstallation.UseVisualStyleBackColor = True
        '
        'pnlLicense
        '
        Me.pnlLicense.Controls.Add(Me.Label1)
        Me.pnlLicense.Controls.Add(Me.chkAcceptLicense)
        Me.pnlLicense.Controls.Add(Me.lnkLicense)
        Me.pnlLicense.Controls.Add(Me.txtLicense)
        Me.pnlLicense.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlLicense.Location = New System.Drawing.Point(0, 67)
        Me.pnlLicense.Name = "pnlLicense"
        Me.pnlLicense.Size = New System.Drawing.Size(520, 96)
        Me.pnlLicense.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 30)
        Me.Label1.TabIndex = 9
        Me.Label1.Tag = "+pnlLicenseTitle"
        Me.Label1.Text = "+pnlLicenseTitle"
        '
        'chkAcceptLicense
        '
        Me.chkAcceptLicense.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAcceptLicense.Location = New System.Drawing.Point(17, 61)
        Me.chkAcceptLicense.Name = "chkAcceptLicense"
        Me.chkAcceptLicense.Size = New System.Drawing.Size(489, 30)
        Me.chkAcceptLicense.TabIndex = 3
        Me.chkAcceptLicense.Tag = "+acceptLicense"
        Me.chkAcceptLicense.Text = "+acceptLicense"
        Me.chkAcceptLicense.UseVisualStyleBackColor = True
        '
        'lnkLicense
        '
        Me.lnkLicense.LinkColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.lnkLicense.Location = New System.Drawing.Point(17, 32)
        Me.lnkLicense.Name = "lnkLicense"
        Me.lnkLicense.Size = New System.Drawing.Size(489, 30)
        Me.lnkLicense.TabIndex = 1
        Me.lnkLicense.TabStop = True
        Me.lnkLicense.Tag = "+licenselink"
        Me.lnkLicense.Text = "+licenselink"
        Me.lnkLicense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLicense
        '
        Me.txtLicense.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLicense.Location = New System.Drawing.Point(17, 37)
        Me.txtLicense.Multiline = True
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.ReadOnly = True
        Me.txtLicense.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLicense.Size = New System.Drawing.Size(489, 20)
        Me.txtLicense.TabIndex = 2
        Me.txtLicense.Visible = False
        '
        'LicensePage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.pnlInstall)
        Me.Controls.Add(Me.pnlSettings)
        Me.Controls.Add(Me.pnlLicense)
        Me.Controls.Add(Me.pnlHeader)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "LicensePage"
        Me.Size = New System.Drawing.Size(520, 458)
        Me.pnlInstall.ResumeLayout(False)
        Me.pnlInstall.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHeader.ResumeLayout(False)
        Me.pnlHeader.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picLanguage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSettings.ResumeLayout(False)
        Me.pnlSettings.PerformLayout()
        Me.pnlLicense.ResumeLayout(False)
        Me.pnlLicense.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtLicense As TextBox
    Friend WithEvents cmdInstall As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents chkAcceptLicense As CheckBox
    Friend WithEvents lblWelcomeText As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents pnlInstall As Panel
    Friend WithEvents pnlLicense As Panel
    Friend WithEvents pnlHeader As Panel
    Friend WithEvents pnlSettings As Panel
    Friend WithEvents cmdInstallationPath As Button
    Friend WithEvents txtInstallationPath As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents picSettings As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents lnkLicense As LinkLabel
    Friend WithEvents chkCreateAutostartShortcut As CheckBox
    Friend WithEvents chkCreateDesktopShortcut As CheckBox
    Friend WithEvents chkMultiUserInstallation As CheckBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents mnuLanguages As ContextMenuStrip
    Friend WithEvents lblLanguage As Label
    Friend WithEvents picLanguage As PictureBox
End Class
End Namespace
