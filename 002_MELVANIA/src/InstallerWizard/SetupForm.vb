' Runs the setup wizard window. It shows a license page first, unless an Update or Reinstall runs
' automatically, in which case it goes straight to installation. It then swaps in an installation
' progress page and finally a finish page. The install itself is started through
' Setup.SetupLauncher, and progress and completion arrive through the BackgroundWorker handed to
' the constructor. While installation runs, a flag and the greyed system-menu Close item keep the
' form open. The finish page re-enables closing, and on close the installed program can be
' launched through a one-off Task Scheduler task.
Imports System.Runtime.InteropServices

Namespace InstallerWizard
Friend Class SetupForm

#Region "Win32 API"

	Private Declare Function GetSystemMenu Lib "user32" (ByVal hWnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
	Private Declare Function EnableMenuItem Lib "user32" (ByVal hMenu As IntPtr, ByVal uIDEnableItem As Integer, ByVal uEnable As Integer) As IntPtr

#End Region

#Region "Member"

	Private mstrCurrentVersion As String
	Private mInstallMode As Setup.SetupLauncher.InstallMode
	Private mblnAutoInstall As Boolean
	''' <summary>
	''' Set again by StartInstallation, so it always holds the folder chosen for the running
	''' install. StartApplication appends a resource string to it directly, with no separator added.
	''' </summary>
	Private mstrInstallationPath As String

	Private WithEvents mobjBackgroundWorker As System.ComponentModel.BackgroundWorker
	Private mobjControlExpander As MELVANIA.Setup.Installer.ControlExpander

	Private mobjLicensePage As SetupWizard.LicensePage
	Private mobjInstallationPage As MELVANIA.Setup.Installer.uctlInstallation
	Private mobjFinishPage As MELVANIA.Setup.Installer.uctlFinish

	''' <summary>
	''' True from DisableClose until EnableClose; FormClosing cancels every close request while it
	''' is set.
	''' </summary>
	Private mblnInstallationRunning As Boolean

#End Region

#Region "Constructor"

	''' <summary>
	''' Only Update or Reinstall with autoInstall True skips the license page. A fresh install with
	''' autoInstall True still shows it. The shortcut and multi-user flags are only forwarded, not
	''' stored on the form.
	''' </summary>
	Public Sub New(ByVal currentVersion As String, ByVal installMode As Setup.SetupLauncher.InstallMode, ByVal autoInstall As Boolean, ByVal installationPath As String, ByVal createDesktopShortcut As Boolean, ByVal createAutostartShortcut As Boolean, ByVal multiUserInstallation As Boolean, ByVal backgroundWorker As System.ComponentModel.BackgroundWorker)

		InitializeComponent()

		Me.mstrCurrentVersion = currentVersion
		Me.mInstallMode = installMode
		Me.mblnAutoInstall = autoInstall
		Me.mstrInstallationPath = installationPath

		Me.mobjBackgroundWorker = backgroundWorker

		Me.mobjControlExpander = New MELVANIA.Setup.Installer.ControlExpander(Me)

		' The title is a resource string followed directly by the version text.
		Me.Text = ResourceStrings.ResourceStrings.GetString(962) & Me.mstrCurrentVersion

		If installMode = Setup.SetupLauncher.InstallMode.Update OrElse installMode = Setup.SetupLauncher.InstallMode.Reinstall Then

			If autoInstall Then

				Me.StartInstallation(installationPath, createDesktopShortcut, createAutostartShortcut, multiUserInstallation)

			Else

				Me.ShowLicensePage(installationPath, createDesktopShortcut, createAutostartShortcut, multiUserInstallation)

			End If

		Else

			Me.ShowLicensePage(installationPath, createDesktopShortcut, createAutostartShortcut, multiUserInstallation)

		End If

	End Sub

#End Region

#Region "Form"

	Private Sub SetupForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

		Try

			If Me.mblnInstallationRunning Then

				' This covers closing by any route, including Alt+F4, which greying the
				' system-menu item alone would not stop.
				e.Cancel = True

			Else

				' Hide the window..
                If Not IsNothing(Me.mobjFinishPage) Then
                    ' The finish page exists only after a successful install, so closing at the
                    ' license stage never launches the program.
                    If Me.mobjFinishPage.RunApplication Then
                        ' The form is hidden first because StartApplication blocks for about three
                        ' seconds before the close can complete.
                        Me.Hide()
                        StartApplication()
                    End If
                End If

			End If

		Catch ex As Exception

			ErrorReporting.ErrorReporter.ShowError(ex)

		End Try

	End Sub

	Private Sub DisableClose()

		Me.mblnInstallationRunning = True

		Dim smenu As IntPtr = GetSystemMenu(Me.Handle, False)
		' &HF060 is the Close item; a uEnable value of 1 greys it out, and EnableClose passes 0 to
		' enable it again.
		EnableMenuItem(smenu, &HF060, 1)

	End Sub

	Private Sub EnableClose()

		Me.mblnInstallationRunning = False

		Dim smenu As IntPtr = GetSystemMenu(Me.Handle, False)
		EnableMenuItem(smenu, &HF060, 0)

	End Sub

	''' <summary>
	''' The page is docked Top and keeps its own height, so the form's client height is made to
	''' follow it now and on every later resize of the page.
	''' </summary>
	Private Sub ShowLicensePage(ByVal installationPath As String, ByVal createDesktopShortcut As Boolean, ByVal createAutostartShortcut As Boolean, ByVal multiUserInstallation As Boolean)

		Dim blnUpdate As Boolean = (Me.mInstallMode = Setup.SetupLauncher.InstallMode.Update OrElse Me.mInstallMode = Setup.SetupLauncher.InstallMode.Reinstall)

		Me.mobjLicensePage = New SetupWizard.LicensePage(Me.mstrCurrentVersion,
														  blnUpdate,
														  installationPath,
														  createDesktopShortcut,
														  createAutostartShortcut, multiUserInstallation)

		Me.mobjLicensePage.Dock = DockStyle.Top

		AddHandler Me.mobjLicensePage.Resize, AddressOf Me.LicensePage_Resize
		Me.mobjLicensePage.AddInstallRequested(AddressOf Me.LicensePage_InstallRequested)

		Me.Controls.Add(Me.mobjLicensePage)

		AdjustFormSize()

	End Sub

	Private Sub LicensePage_Resize(ByVal sender As Object, ByVal e As System.EventArgs)

		Try

			AdjustFormSize()

		Catch ex As Exception

			ErrorReporting.ErrorReporter.ShowError(ex)

		End Try

	End Sub

	Private Sub LicensePage_InstallRequested(ByVal sender As Object, ByVal e As System.EventArgs)

		Try

			StartInstallation(Me.mobjLicensePage.InstallationPath,
					   Me.mobjLicensePage.ShouldCreateDesktopShortcut(),
					   Me.mobjLicensePage.ShouldCreateAutostartShortcut(),
					   Me.mobjLicensePage.MultiUserInstallation)

		Catch ex As Exception

			ErrorReporting.ErrorReporter.ShowError(ex)

		End Try

	End Sub

	''' <summary>
	''' Keeps the width and copies only the height. It needs mobjLicensePage to be set, which holds
	''' because the Resize handler is detached before the page goes away.
	''' </summary>
	Private Sub AdjustFormSize()

		Me.ClientSize = New Size(Me.ClientSize.Width, Me.mobjLicensePage.Height)

	End Sub

	Private Sub StartInstallation(ByVal installationPath As String, ByVal createDesktopShortcut As Boolean, ByVal createAutostartShortcut As Boolean, ByVal multiUserInstallation As Boolean)

		' The finish page starts the program from the folder chosen for this installation.
		Me.mstrInstallationPath = installationPath

		' Detaching the handlers means the discarded license page can neither resize the form nor
		' request a second installation.
		If Not IsNothing(Me.mobjLicensePage) Then
			RemoveHandler Me.mobjLicensePage.Resize, AddressOf Me.LicensePage_Resize
			Me.mobjLicensePage.RemoveInstallRequested(AddressOf Me.LicensePage_InstallRequested)
		End If

		Me.mobjInstallationPage = New MELVANIA.Setup.Installer.uctlInstallation(mstrCurrentVersion)
		Me.mobjInstallationPage.Dock = DockStyle.Fill

		' The new page is added before the license page is removed, so the form is never left
		' without a page.
		Me.Controls.Add(Me.mobjInstallationPage)

		If Not IsNothing(Me.mobjLicensePage) Then
			Me.Controls.Remove(Me.mobjLicensePage)
		End If

		DisableClose()

		' No license page means the constructor's automatic path, so the height is set at once.
		' Otherwise the expander's BeginResize is used to reach the same height of 255.
		If IsNothing(Me.mobjLicensePage) Then
			Me.mobjControlExpander.SetControlHeight(255)
		Else
			Me.mobjControlExpander.BeginResize(255)
		End If

		Setup.SetupLauncher.StartBackgroundInstall(Me.mstrCurrentVersion,
														Me.mInstallMode,
														installationPath,
														createDesktopShortcut,
														createAutostartShortcut,
														multiUserInstallation)

	End Sub

#End Region

#Region "Function Install"

	Private Sub mobjBackgroundWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles mobjBackgroundWorker.ProgressChanged

		Try

			' mobjInstallationPage was created in StartInstallation before the background install
			' was started, so it is set here.
			Me.mobjInstallationPage.SetProgress(e.ProgressPercentage)

		Catch ex As Exception

			ErrorReporting.ErrorReporter.ShowError(ex)

		End Try

	End Sub

	Private Sub mobjBackgroundWorker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles mobjBackgroundWorker.RunWorkerCompleted

		Try

			' A failed installation ends in the error report instead of the finish page.
			If IsNothing(e.Error) Then
				ShowFinishPage()
			Else
				ErrorReporting.ErrorReporter.ShowError(e.Error)
			End If

		Catch ex As Exception

			ErrorReporting.ErrorReporter.ShowError(ex)

		End Try

	End Sub

	Private Sub ShowFinishPage()

		' The auto-install flag is passed to the finish page together with the version.
		Me.mobjFinishPage = New MELVANIA.Setup.Installer.uctlFinish(Me.mstrCurrentVersion, Me.mblnAutoInstall)

		Me.mobjFinishPage.Dock = DockStyle.Fill
		Me.mobjFinishPage.AddCloseRequested(AddressOf Me.FinishPage_CloseRequested)

		Me.Controls.Add(Me.mobjFinishPage)
		Me.Controls.Remove(Me.mobjInstallationPage)

		' Clearing the running flag here is what lets FormClosing accept the next close request.
		EnableClose()

	End Sub

	Private Sub FinishPage_CloseRequested(ByVal sender As Object, ByVal e As System.EventArgs)

		Try

			' Close goes through SetupForm_FormClosing, which may launch the installed program
			' before the form closes.
			Me.Close()

		Catch ex As Exception

			ErrorReporting.ErrorReporter.ShowError(ex)

		End Try

	End Sub

#End Region

#Region "Function Run Application"

	Private Sub StartApplication()

		Try

			' The program is started by the Task Scheduler service through a task with a
			' RegistrationTrigger, which fires as soon as the task is registered, not as a child
			' process of this form.
			Using ts As New Microsoft.Win32.TaskScheduler.TaskService()

                Dim objTaskDefinition As Microsoft.Win32.TaskScheduler.TaskDefinition = ts.NewTask()

				objTaskDefinition.RegistrationInfo.Description = ResourceStrings.ResourceStrings.GetString(4352)
				objTaskDefinition.Triggers.Add(New Microsoft.Win32.TaskScheduler.RegistrationTrigger())
                objTaskDefinition.Actions.Add(New Microsoft.Win32.TaskScheduler.ExecAction(Me.mstrInstallationPath & ResourceStrings.ResourceStrings.GetString(1940), Nothing, Nothing))
                ' A fresh GUID-based name keeps each launch's task from colliding with any
                ' existing task.
                Dim strTaskName As String = Guid.NewGuid().ToString(ResourceStrings.ResourceStrings.GetString(4388))
                ts.RootFolder.RegisterTaskDefinition(strTaskName, objTaskDefinition)
				' The pause gives the trigger time to start the program before the task is
				' deleted. Any failure in this method is swallowed, so the form still closes.
				System.Threading.Thread.Sleep(3000)
                ts.RootFolder.DeleteTask(strTaskName, True)

			End Using

		Catch ex As Exception

		End Try

	End Sub

#End Region

End Class
End Namespace
