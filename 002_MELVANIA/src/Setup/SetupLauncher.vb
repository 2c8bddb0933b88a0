Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Threading
Imports Localization
Imports ErrorReporting
Imports InstallerWizard
Imports Firewall

Namespace Setup
''' <summary>
''' Runs setup from start to end. Main checks the environment, decides the install mode from the
''' registry and unpacks helper DLLs. It then either runs the install worker itself and waits for
''' it, or hands the same worker to the setup form. The module fields live for the whole process, so
''' the mutex and the worker stay referenced until exit.
''' </summary>
Friend Module SetupLauncher

#Region "変数"

  ''' <summary>
  ''' Kept for the process lifetime so the named mutex stays open, and any other instance keeps
  ''' seeing it while this one runs.
  ''' </summary>
  Private mobjMutex As Mutex
  ''' <summary>
  ''' Declared WithEvents so the DoWork handler below is wired by Handles. It is created in Main and
  ''' must exist before StartBackgroundInstall or WaitForInstall is called.
  ''' </summary>
  Private WithEvents mobjBackgroundWorker As BackgroundWorker

#End Region

#Region "メインプログラム"

  <STAThread()>
  Friend Sub Main()

    ' The resolver is registered before any other step, so any assembly that normal probing cannot
    ' find afterwards is looked up in the folder ExtractDlls fills. Exceptions escaping the
    ' startup steps are shown through ErrorReporter.
    Try

      'アセンブリの解決
      AddHandler AppDomain.CurrentDomain.AssemblyResolve, AddressOf ResolveAssembly

      '二重起動チェック
      CheckDuplexStartUp()

      ' These flags and the install directory are set by the install-mode Select Case below. For
      ' an existing install, ConvertOldBin and AutoExec are forced to False.
      Dim blnConvertOldBin As Boolean
      Dim blnAutoExec As Boolean
      Dim blnExitWithoutExec As Boolean
      Dim enmInstallMode As InstallMode
      Dim regKey As Microsoft.Win32.RegistryKey
      Dim strInstallDir As String

      ' The assembly version as text, such as 1.2.3.4. It appears in the help caption and is later
      ' written to the registry as Version and DisplayVersion.
      Dim strCurrentVersion As String = Assembly.GetExecutingAssembly().GetName().Version.ToString()

      '言語の設定
      InitializeLanguage()

      'リリースモード
      Dim blnReleaseMode As Boolean = SetupHelpers.HasCommandLineArgument("ReleaseMode")
      ' Set before the framework checks, so every error reported afterwards already follows the
      ' chosen mode.
      ErrorReporter.SetSilentMode(blnReleaseMode)

      ' DebugMode only reaches the setup form; the ReleaseMode path does not use it.
      Dim blnDebugMode As Boolean = SetupHelpers.HasCommandLineArgument("DebugMode")

      '必要なフレームワークがインストールされているか確認
      CheckFramework()

      'ヘルプ表示
      If SetupHelpers.HasCommandLineArgument("/?") OrElse SetupHelpers.HasCommandLineArgument("/help") Then
        ' Help is shown only after the language and framework checks have passed, and setup then
        ' ends without touching the registry or disk.
        MessageBox.Show("使用方法: Setup.exe [ReleaseMode] [DebugMode]", "RallaLin Setup (" + strCurrentVersion + ")", MessageBoxButtons.OK, MessageBoxIcon.Information)
        SetupHelpers.ExitApplication()
      End If

      strInstallDir = String.Empty
      ' Looks in the registry view of this process first; a hit here means Native.
      regKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\RallaLin")
      If IsNothing(regKey) Then
        ' The 32-bit view is checked only when the first lookup fails. A key found there means
        ' Wow6432, and no key in either view means a fresh install.
        Using k = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry32)
          regKey = k.OpenSubKey("SOFTWARE\RallaLin")
          If IsNothing(regKey) Then
            enmInstallMode = InstallMode.None
          Else
            enmInstallMode = InstallMode.Wow6432
          End If
        End Using
      Else
        enmInstallMode = InstallMode.Native
      End If

      ' For example, an older install registered only under the 32-bit view gives Wow6432 and
      ' reuses its stored InstallDir, which DoWork may later move.
      Select Case enmInstallMode
        Case InstallMode.None
          '新規インストール
          strInstallDir = SetupHelpers.GetSetting(Of String)("ProgramFiles64", Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\RallaLin")
          blnConvertOldBin = SetupHelpers.GetSetting(Of Boolean)("ConvertOldBin", False)
          blnAutoExec = SetupHelpers.GetSetting(Of Boolean)("AutoExec", True)
          blnExitWithoutExec = SetupHelpers.GetSetting(Of Boolean)("ExitWithoutExec", False)
        Case InstallMode.Native, InstallMode.Wow6432
          'インストール済み
          strInstallDir = CStr(regKey.GetValue("InstallDir", String.Empty))
          blnConvertOldBin = False
          blnAutoExec = False
          ' Only the exact lowercase string "true" sets the flag; a missing value reads as empty
          ' and gives False.
          blnExitWithoutExec = CStr(regKey.GetValue("ExitWithoutExec", String.Empty)) = "true"
      End Select
      ' regKey stays Nothing on a fresh install, so it is disposed only when one of the lookups
      ' succeeded.
      If IsNothing(regKey) = False Then
        regKey.Dispose()
        regKey = Nothing
      End If

      'DLLの展開
      ExtractDlls()

      ' WorkerReportsProgress must be True because DoWork calls ReportProgress, and
      ' BackgroundWorker throws InvalidOperationException on that call otherwise.
      mobjBackgroundWorker = New BackgroundWorker

      '進捗状況を通知
      mobjBackgroundWorker.WorkerReportsProgress = True

      ' ReleaseMode installs with no form. The worker is started, the main thread blocks until it
      ' finishes, and then Main returns.
      If blnReleaseMode = True Then

        'インストール実行
        StartBackgroundInstall(strCurrentVersion, enmInstallMode, strInstallDir, blnConvertOldBin, blnAutoExec, blnExitWithoutExec)

        'インストール完了を待つ
        WaitForInstall()
        Return

      End If

      ' Visual styles and text rendering are set before the setup form is created.
      Application.EnableVisualStyles()
      Application.SetCompatibleTextRenderingDefault(False)

      '前面に表示
      AppStartup.BringToFront()

      ' The form receives the shared worker, so the DoWork handler in this module is the install
      ' routine for that worker as well.
      Using frmSetup As New SetupForm(strCurrentVersion, enmInstallMode, blnDebugMode, strInstallDir, blnConvertOldBin, blnAutoExec, blnExitWithoutExec, mobjBackgroundWorker)
        frmSetup.ShowDialog()
      End Using

    Catch ex As Exception
      ErrorReporter.ShowError(ex)

    End Try

  End Sub

#End Region

#Region "二重起動チェック"

  ''' <summary>
  ''' 二重起動チェック
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub CheckDuplexStartUp()
    ' The mutex is requested with initial ownership under a system-wide name. If another setup
    ' already created it, ownership is not granted, and the zero-timeout wait below fails at once.
    mobjMutex = New Mutex(True, "RallaLin_Install_2.14")

    '二重起動をチェックする
    If mobjMutex.WaitOne(0, False) = False Then
      ' The second instance exits here and leaves the running one alone.
      MessageBox.Show("すでに起動しています", "RallaLin", MessageBoxButtons.OK, MessageBoxIcon.Information)
      SetupHelpers.ExitApplication()
    End If
  End Sub

#End Region

#Region "動作に必要なフレームワークがインストールされているかを確認"
  ''' <summary>
  ''' 動作に必要なフレームワークがインストールされているかを確認
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub CheckFramework()

    'OSのバージョンチェック
    If SetupHelpers.IsWindowsXpSp3OrLater() = False Then
      ' Messages use the culture chosen by InitializeLanguage, which Main calls before this
      ' method.
      MessageBox.Show(LocalizationManager.Instance().Translate("MES_CIN_1003"), "RallaLin", MessageBoxButtons.OK, MessageBoxIcon.Error)
      SetupHelpers.ExitApplication()
    End If

    '.NET 4.5.2のランタイムチェック
    If SetupHelpers.Is452OrLater() = False Then
      ' The translated text is a format string, and the required version text is placed into it.
      MessageBox.Show(String.Format(LocalizationManager.Instance().Translate("MES_CIN_1004"), "4.5.2"), "RallaLin", MessageBoxButtons.OK, MessageBoxIcon.Error)
      SetupHelpers.ExitApplication()
    End If

    'Windows Vistaより前のOSの場合は続行するか確認する
    If System.Environment.OSVersion.Platform <> PlatformID.Win32NT OrElse
       System.Environment.OSVersion.Version.CompareTo(New Version(6, 0)) < 0 Then

      'WindowsXP向け処理
      Dim strMessage As String = LocalizationManager.Instance().Translate("MES_CIN_1001") + vbCrLf +
             LocalizationManager.Instance().Translate("MES_CIN_1002") +
             vbCrLf + vbCrLf + "※：.NET Framework 4.5.1は、Microsoft社よりダウンロード・インストールできます。" + vbCrLf + vbCrLf +
             LocalizationManager.Instance().Translate("MES_CIN_1012")

      ' Older or non-NT systems get a Yes/No prompt. For example, version 5.1 compares below 6.0
      ' and asks, while 6.1 skips the prompt. Any answer other than Yes ends setup.
      If MessageBox.Show(strMessage, "RallaLin", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then
        SetupHelpers.ExitApplication()
      End If
    End If
  End Sub

#End Region

#Region "DLLの展開"
  ''' <summary>
  ''' DLLの展開
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub ExtractDlls()
    Dim strExeDir As String

    'exeファイルからdllを抽出する場合
    Dim strTmpDir As String = SetupHelpers.GetTempPath() + "DLL"

    'フォルダ作成
    SetupHelpers.DeleteDirectory(strTmpDir)
    ' The temp folder is deleted and recreated, so each run starts with only the DLLs from the
    ' embedded archive.
    SetupHelpers.CreateDirectory(strTmpDir)

    'DLLの書き込み
    SetupHelpers.ExtractZip(LocalizedResources.DllZip, strTmpDir)

    strExeDir = Path.GetDirectoryName(Application.ExecutablePath)

    '実行フォルダ内の同名ファイルを削除
    For Each strFilePath As String In Directory.GetFiles(strTmpDir)
      ' AssemblyResolve fires only when normal probing fails, so same-named copies beside the exe
      ' are removed. With those gone, the extracted copies are the ones ResolveAssembly loads.
      SetupHelpers.DeleteFile(strExeDir + "\" + Path.GetFileName(strFilePath))
    Next
  End Sub

#End Region

#Region "必要なDLLの解決"

  ''' <summary>
  ''' 必要なDLLの解決
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="args"></param>
  ''' <returns></returns>
  Public Function ResolveAssembly(ByVal sender As Object, ByVal args As ResolveEventArgs) As Assembly
    ' Only the simple name is used. Any version or culture in args.Name is ignored, and the DLL of
    ' that name in the extracted folder is loaded by its exact path.
    Try
      Dim assmName As AssemblyName
      Dim strTmpDir As String = SetupHelpers.GetTempPath() + "DLL"
      assmName = New AssemblyName(args.Name)
      If System.IO.File.Exists(strTmpDir + "\" + assmName.Name + ".dll") = True Then
        Return System.Reflection.Assembly.LoadFile(strTmpDir + "\" + assmName.Name + ".dll")
      End If
      ' Returning Nothing lets the runtime raise its usual load failure for that assembly.
      Return Nothing
    Catch ex As Exception
      ErrorReporter.ShowError(ex)
      Return Nothing
    End Try

  End Function

#End Region

#Region "言語の設定"

  ''' <summary>
  ''' 言語の設定
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub InitializeLanguage()
    ' Applies the best-matching culture. This must run before any Translate call, including those
    ' in CheckFramework.
    LocalizationManager.Instance().SetCulture(LocalizationManager.Instance().FindBestCulture())
  End Sub

#End Region

#Region "インストール状態"

  ''' <summary>
  ''' インストール状態
  ''' </summary>
  Friend Enum InstallMode

    ''' <summary>
    ''' 未インストール
    ''' </summary>
    None = 0

    ''' <summary>
    ''' インストール済み
    ''' </summary>
    Native = 1

    ''' <summary>
    ''' 32ビット領域にインストール済み
    ''' </summary>
    Wow6432 = 2

    ''' <summary>
    ''' 更新（インストール済み）
    ''' </summary>
    Update = Native

    ''' <summary>
    ''' 再インストール（32ビット領域にインストール済み）
    ''' </summary>
    Reinstall = Wow6432

  End Enum

#End Region

#Region "RunWorkerAsync"

#Region "RunAsync"

  ''' <summary>
  ''' RunWorkerAsync実行
  ''' </summary>
  ''' <param name="strCurrentVersion"></param>
  ''' <param name="enmInstallMode"></param>
  ''' <param name="strInstallDir"></param>
  ''' <param name="blnAddDesktop"></param>
  ''' <param name="blnAddStartMenu"></param>
  ''' <param name="blnExitWithoutExec"></param>
  ''' <remarks></remarks>
  Friend Sub StartBackgroundInstall(ByVal strCurrentVersion As String, ByVal enmInstallMode As InstallMode, ByVal strInstallDir As String, ByVal blnAddDesktop As Boolean, ByVal blnAddStartMenu As Boolean, ByVal blnExitWithoutExec As Boolean)

    ' DoWork unpacks this array by index, so the order here and there must change together. Main
    ' fills the fourth and fifth slots with its ConvertOldBin and AutoExec values.
    mobjBackgroundWorker.RunWorkerAsync(New Object() {strCurrentVersion, enmInstallMode, strInstallDir, blnAddDesktop, blnAddStartMenu, blnExitWithoutExec})

  End Sub

#End Region

#Region "WaitFor"

  ''' <summary>
  ''' インストール完了待ち
  ''' </summary>
  ''' <remarks></remarks>
  Private Sub WaitForInstall()

    'すべての作業が終わるのを待ちます。
    While mobjBackgroundWorker.IsBusy
      ' Polls every 100 ms until IsBusy clears, which blocks the calling thread for the whole
      ' install.
      Threading.Thread.Sleep(100)

    End While

  End Sub

#End Region

#End Region

#Region "インストール実行処理"

  ''' <summary>
  ''' インストール実行処理
  ''' </summary>
  ''' <param name="sender"></param>
  ''' <param name="e"></param>
  ''' <remarks></remarks>
  Private Sub mobjBackgroundWorker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles mobjBackgroundWorker.DoWork
    ' An error at any step is shown and swallowed. Steps done before the failure stay done, and
    ' the rest are skipped.
    Try

      Dim blnAddStartMenu, blnAddDesktop, blnExitWithoutExec As Boolean
      Dim enmInstallMode As InstallMode
      Dim objDirInfo As DirectoryInfo
      Dim objDirSecurity As DirectorySecurity
      Dim objSid As SecurityIdentifier
      Dim objProcess As Process

      ' The indexes match the array built in StartBackgroundInstall.
      Dim args() As Object = CType(e.Argument, Object())

      Dim strCommonProgramFilesPath, strProgramFilePath, strInstallDir, strClientDir As String

      Dim strCurrentVersion As String = CType(args(0), String)
      enmInstallMode = CType(args(1), InstallMode)
      strInstallDir = CType(args(2), String)
      blnAddDesktop = CType(args(3), Boolean)
      blnAddStartMenu = CType(args(4), Boolean)
      blnExitWithoutExec = CType(args(5), Boolean)

      ' Checked before any change is made, so a missing directory aborts with nothing stopped or
      ' deleted.
      If SetupHelpers.DirectoryExists(strInstallDir) = False Then
        Throw New ApplicationException("インストール先のディレクトリが存在しません（" + strInstallDir + "）")
      End If

      '実行ファイルのパス
      strProgramFilePath = strInstallDir + "\RallaLin.exe"

      '実行中の処理をすべて止めます。
      SetupHelpers.StopRunningProcesses()

      '分岐
      Select Case enmInstallMode
        ' Fresh install, so there is nothing to clean up first.
        Case InstallMode.None
          '新規インストール
        Case InstallMode.Native
          'インストールフォルダ内のファイルを削除
          SetupHelpers.ClearDirectory(strInstallDir)
        ' The 32-bit registry entries are removed first. If the directory lies under Program Files
        ' (x86), the old exe is unregistered, its firewall entries are dropped, its folder is
        ' deleted, and the target moves to ProgramFiles.
        Case InstallMode.Wow6432
          '32ビット領域のインストール情報を削除
          Using regBase = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry32)
            ' DeleteSubKeyTree throws when the key is missing; this key was found by Main in this
            ' same view.
            regBase.DeleteSubKeyTree("SOFTWARE\RallaLin")
          End Using
          Using regBase = Microsoft.Win32.RegistryKey.OpenBaseKey(Microsoft.Win32.RegistryHive.LocalMachine, Microsoft.Win32.RegistryView.Registry32)
            regBase.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\RallaLin Recorder")
          End Using
          If strInstallDir.StartsWith(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86)) Then
            '古いインストールを削除してProgramFilesへ移す
            SetupHelpers.StartProcess(RuntimeEnvironment.GetRuntimeDirectory() + "RegAsm.exe", "/unregister """ + strProgramFilePath + """", True)
            ' Entries are removed only for profiles that allow exceptions, the same test used
            ' later when adding them.
            If FirewallManager.Instance().AllowsExceptions(ComponentKind.FirewallProfile.DomainProfile) Then
              FirewallManager.Instance().RemoveApplication(ComponentKind.FirewallProfile.DomainProfile, strProgramFilePath)
            End If
            If FirewallManager.Instance().AllowsExceptions(ComponentKind.FirewallProfile.PrivateProfile) Then
              FirewallManager.Instance().RemoveApplication(ComponentKind.FirewallProfile.PrivateProfile, strProgramFilePath)
            End If
            If FirewallManager.Instance().AllowsExceptions(ComponentKind.FirewallProfile.PublicProfile) Then
              FirewallManager.Instance().RemoveApplication(ComponentKind.FirewallProfile.PublicProfile, strProgramFilePath)
            End If
            SetupHelpers.DeleteDirectory(strInstallDir)
            ' For example, C:\Program Files (x86)\RallaLin becomes C:\Program Files\RallaLin, and
            ' the exe path is rebuilt to match.
            strInstallDir = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) + "\RallaLin"
            strProgramFilePath = strInstallDir + "\RallaLin.exe"
          End If
      End Select

      ' Progress rises in steps of 10 from here to 100, one step per stage.
      mobjBackgroundWorker.ReportProgress(10)

      'プログラムファイルの展開
      SetupHelpers.CreateDirectory(strInstallDir)
      ' The program files are extracted before RegAsm starts, so the exe it registers is already
      ' on disk.
      SetupHelpers.ExtractZip(LocalizedResources.ProgramZip, strInstallDir)

      '登録
      objProcess = SetupHelpers.StartProcess(RuntimeEnvironment.GetRuntimeDirectory() + "RegAsm.exe", "/codebase """ + strProgramFilePath + """", False)

      'アンインストーラの配置
      SetupHelpers.WriteBinaryFile(LocalizedResources.UninstallBat, strInstallDir + "\Uninstall.bat")

      ' RegAsm /codebase was started without waiting. It runs alongside the following steps and is
      ' awaited near the end.
      mobjBackgroundWorker.ReportProgress(20)

      'ユーティリティの展開
      SetupHelpers.CreateDirectory(strInstallDir + "\Utility")
      SetupHelpers.ExtractZip(LocalizedResources.UtilityZip, strInstallDir + "\Utility")
      SetupHelpers.WriteTextFile(LocalizedResources.GetStringResource1(), strInstallDir + "\Utility\Install.bat")
      SetupHelpers.WriteTextFile(LocalizedResources.GetStringResource2(), strInstallDir + "\Utility\Uninstall.bat")

      mobjBackgroundWorker.ReportProgress(30)

      SetupHelpers.CreateDirectory(strInstallDir + "\HidePrg")
      SetupHelpers.ExtractZip(LocalizedResources.HidePrgZip, strInstallDir + "\HidePrg")

      mobjBackgroundWorker.ReportProgress(40)

      ' A machine-wide application data folder, shared by all users of the machine.
      strCommonProgramFilesPath = Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) + "\RallaLin"
      SetupHelpers.CreateDirectory(strCommonProgramFilesPath)

      '権限を与える
      objDirInfo = New DirectoryInfo(strCommonProgramFilesPath)
      objDirSecurity = objDirInfo.GetAccessControl(AccessControlSections.All)
      objSid = New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing)
      ' Gives the World SID full control, inherited by subfolders and files. SetAccessRule
      ' replaces any existing allow rule for that SID.
      objDirSecurity.SetAccessRule(New System.Security.AccessControl.FileSystemAccessRule(objSid, FileSystemRights.FullControl, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.None, AccessControlType.Allow))
      objDirInfo.SetAccessControl(objDirSecurity)

      mobjBackgroundWorker.ReportProgress(50)

      ' The logged-in user's data folder, holding the ini file and a shortcut to the exe.
      strClientDir = SetupHelpers.GetLoginUserAppDataPath() + "\RallaLin"
      SetupHelpers.CreateDirectory(strClientDir)

      ' Writes the fixed site address into the per-user ini file.
      SetupHelpers.WriteFile(strClientDir + "\RallaLin.ini", "https://www.recorder-vendor.example/")
      SetupHelpers.CreateShortcut(strClientDir + "\RallaLin Recorder.lnk", strProgramFilePath)

      mobjBackgroundWorker.ReportProgress(60)

      'ショートカット作成(デスクトップ)
      If blnAddDesktop OrElse
        System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\RallaLin Recorder.lnk") Then
        ' A shortcut is written when requested or when one already exists, so an update repoints
        ' an existing shortcut at the current exe path.
        SetupHelpers.CreateShortcut(Environment.GetFolderPath(Environment.SpecialFolder.Desktop) + "\RallaLin Recorder.lnk", strProgramFilePath)
      End If

      'ショートカット作成(スタートアップ)
      If blnAddStartMenu OrElse
        System.IO.File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "\RallaLin Recorder.lnk") Then
        ' Same rule for the Startup folder: an existing shortcut there is always rewritten.
        SetupHelpers.CreateShortcut(Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "\RallaLin Recorder.lnk", strProgramFilePath)
      End If

      mobjBackgroundWorker.ReportProgress(70)

      'インストール情報の書き込み
      Using regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\RallaLin")
        ' Main reads InstallDir and ExitWithoutExec from this key on the next run and chooses
        ' Native mode because the key exists.
        regKey.SetValue("InstallDir", strInstallDir)
        regKey.SetValue("Version", strCurrentVersion)
        ' Nothing is written when the flag is false, so a value already in the key stays as it
        ' was.
        If blnExitWithoutExec Then
          regKey.SetValue("ExitWithoutExec", "true")
        End If
      End Using

      mobjBackgroundWorker.ReportProgress(80)

      'アンインストール情報の書き込み
      Using regKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall\RallaLin Recorder")
        regKey.SetValue("DisplayName", "RallaLin Recorder")
        regKey.SetValue("DisplayIcon", strInstallDir + "\RallaLin.ico")
        regKey.SetValue("DisplayVersion", strCurrentVersion)
        regKey.SetValue("URLInfoAbout", "https://www.recorder-vendor.example/")
        regKey.SetValue("InstallLocation", strInstallDir)
        regKey.SetValue("Publisher", "RallaLin")
        regKey.SetValue("UninstallString", strInstallDir + "\Uninstall.bat")
        regKey.SetValue("URLUpdateInfo", "https://www.recorder-vendor.example/")
        regKey.SetValue("HelpLink", "https://www.recorder-vendor.example/")
        ' Integer values are stored as DWORD; a value of 1 hides Modify and Repair for this entry
        ' in the Windows uninstall list.
        regKey.SetValue("NoModify", 1)
        regKey.SetValue("NoRepair", 1)
      End Using

      'ファイアウォールの例外登録
      If FirewallManager.Instance().AllowsExceptions(ComponentKind.FirewallProfile.DomainProfile) Then
        FirewallManager.Instance().AuthorizeApplication(ComponentKind.FirewallProfile.DomainProfile, strProgramFilePath, "RallaLin")
      End If
      If FirewallManager.Instance().AllowsExceptions(ComponentKind.FirewallProfile.PrivateProfile) Then
        FirewallManager.Instance().AuthorizeApplication(ComponentKind.FirewallProfile.PrivateProfile, strProgramFilePath, "RallaLin")
      End If
      If FirewallManager.Instance().AllowsExceptions(ComponentKind.FirewallProfile.PublicProfile) Then
        FirewallManager.Instance().AuthorizeApplication(ComponentKind.FirewallProfile.PublicProfile, strProgramFilePath, "RallaLin")
      End If

      mobjBackgroundWorker.ReportProgress(90)

      '登録処理の終了を待つ
      objProcess.WaitForExit(60000)

      ' Reached after waiting up to 60000 ms for RegAsm. On a timeout, WaitForExit returns False
      ' and the install still reports 100.
      mobjBackgroundWorker.ReportProgress(100)
      '少し待つ
      System.Threading.Thread.Sleep(1000)


    Catch ex As Exception
      ' Shown through ErrorReporter, whose mode was set from ReleaseMode in Main.
      ErrorReporter.ShowError(ex)

    End Try

  End Sub

#End Region

End Module
End Namespace
