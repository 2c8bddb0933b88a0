Namespace MELVANIA.Setup.Installer
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uctlFinish
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblInstallationFinishedText = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tmrAutoClose = New System.Windows.Forms.Timer(Me.components)
        Me.chkRunApplication = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(197, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "Installation finished"
        Me.Label1.Text = "Installation finished"
        '
        'lblInstallationFinishedText
        '
        Me.lblInstallationFinishedText.AutoSize = True
        Me.lblInstallationFinishedText.Location = New System.Drawing.Point(17, 43)
        Me.lblInstallationFinishedText.Name = "lblInstallationFinishedText"
        Me.lblInstallationFinishedText.Size = New System.Drawing.Size(289, 13)
        Me.lblInstallationFinishedText.TabIndex = 3
        Me.lblInstallationFinishedText.Tag = ""
        Me.lblInstallationFinishedText.Text = "Installation has been successfully finished."
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(352, 186)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(99, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Tag = "Finish"
        Me.cmdClose.Text = "Finish"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PictureBox1.Image = Global.Localization.LocalizedResources.BannerImage
        Me.PictureBox1.Location = New System.Drawing.Point(0, 175)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(520, 80)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'tmrAutoClose
        '
        Me.tmrAutoClose.Interval = 1000
        '
        'chkRunApplication
        '
        Me.chkRunApplication.AutoSize = True
        Me.chkRunApplication.Checked = True
        Me.chkRunApplication.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRunApplication.Location = New System.Drawing.Point(20, 106)
        Me.chkRunApplication.Name = "chkRunApplication"
        Me.chkRunApplication.Size = New System.Drawing.Size(122, 17)
        Me.chkRunApplication.TabIndex = 20
        Me.chkRunApplication.Tag = "Start Bug Shooting after closing this window"
        Me.chkRunApplication.Text = "Start BugShooting"
        Me.chkRunApplication.UseVisualStyleBackColor = True
        '
        'uctlFinish
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.chkRunApplication)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblInstallationFinishedText)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "uctlFinish"
        Me.Size = New System.Drawing.Size(520, 255)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblInstallationFinishedText As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tmrAutoClose As System.Windows.Forms.Timer
    Friend WithEvents chkRunApplication As System.Windows.Forms.CheckBox

End Class
End Namespace
