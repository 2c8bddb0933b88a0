Imports System.Configuration
Imports System.IO
Imports System.IO.Compression

''' <summary>
''' The program's helpers for the command line, settings, system checks, files and processes.
''' </summary>
Friend NotInheritable Class SetupHelpers

    ''' <summary>
    ''' The program that the install places, without its extension.
    ''' </summary>
    Private Const InstalledProgramName As String = "RallaLin"

    Friend Shared Function HasCommandLineArgument(ByVal strName As String) As Boolean
        Return Environment.GetCommandLineArgs().Skip(1).Any(Function(a) String.Equals(a, strName, StringComparison.OrdinalIgnoreCase))
    End Function

    ''' <summary>
    ''' Ends the program.
    ''' </summary>
    Friend Shared Sub ExitApplication()
        Environment.Exit(0)
    End Sub

    ''' <summary>
    ''' Ends the program after an error.
    ''' </summary>
    Friend Shared Sub Terminate()
        Environment.Exit(1)
    End Sub

    ''' <summary>
    ''' The appSettings value of Setup.exe.config converted to T, or the default where it is absent.
    ''' </summary>
    Friend Shared Function GetSetting(Of T)(ByVal strName As String, ByVal objDefault As T) As T
        Dim strValue As String = ConfigurationManager.AppSettings(strName)
        If IsNothing(strValue) Then Return objDefault
        Return CType(Convert.ChangeType(strValue, GetType(T)), T)
    End Function

    Friend Shared Function IsWindowsXpSp3OrLater() As Boolean
        Dim objVersion As Version = Environment.OSVersion.Version
        If objVersion.CompareTo(New Version(5, 1)) < 0 Then Return False
        If objVersion.Major > 5 OrElse objVersion.Minor > 1 Then Return True
        Return GetServicePackNumber(Environment.OSVersion.ServicePack) >= 3
    End Function

    Private Shared Function GetServicePackNumber(ByVal strServicePack As String) As Integer
        Dim strDigits As String = New String(strServicePack.Where(AddressOf Char.IsDigit).ToArray())
        If strDigits.Length = 0 Then Return 0
        Return CInt(strDigits)
    End Function

    ''' <summary>
    ''' .NET 4.5.2 and later run on CLR 4.0.30319.34209 or later.
    ''' </summary>
    Friend Shared Function Is452OrLater() As Boolean
        Return Environment.Version.CompareTo(New Version(4, 0, 30319, 34209)) >= 0
    End Function

    Friend Shared Function GetTempPath() As String
        Return Path.GetTempPath()
    End Function

    Friend Shared Sub CreateDirectory(ByVal strPath As String)
        Directory.CreateDirectory(strPath)
    End Sub

    Friend Shared Sub DeleteDirectory(ByVal strPath As String)
        If Directory.Exists(strPath) Then Directory.Delete(strPath, True)
    End Sub

    ''' <summary>
    ''' True where the folder exists or the folder that holds it exists, so that the install can still make it.
    ''' </summary>
    Friend Shared Function DirectoryExists(ByVal strPath As String) As Boolean
        Return Directory.Exists(strPath) OrElse Directory.Exists(Path.GetDirectoryName(strPath))
    End Function

    ''' <summary>
    ''' Deletes everything in the folder and keeps the folder.
    ''' </summary>
    Friend Shared Sub ClearDirectory(ByVal strPath As String)
        For Each strFile As String In Directory.GetFiles(strPath)
            File.Delete(strFile)
        Next
        For Each strDir As String In Directory.GetDirectories(strPath)
            Directory.Delete(strDir, True)
        Next
    End Sub

    Friend Shared Sub DeleteFile(ByVal strPath As String)
        If File.Exists(strPath) Then File.Delete(strPath)
    End Sub

    ''' <summary>
    ''' Unpacks the zip into the folder, overwriting files that are already there.
    ''' </summary>
    Friend Shared Sub ExtractZip(ByVal bytZip As Byte(), ByVal strFolder As String)
        Using objZip As New ZipArchive(New MemoryStream(bytZip), ZipArchiveMode.Read)
            For Each objEntry As ZipArchiveEntry In objZip.Entries
                Dim strTarget As String = Path.Combine(strFolder, objEntry.FullName)
                If objEntry.Name.Length = 0 Then
                    Directory.CreateDirectory(strTarget)
                Else
                    Directory.CreateDirectory(Path.GetDirectoryName(strTarget))
                    Using objIn As Stream = objEntry.Open(), objOut As Stream = File.Create(strTarget)
                        objIn.CopyTo(objOut)
                    End Using
                End If
            Next
        End Using
    End Sub

    Friend Shared Sub WriteBinaryFile(ByVal bytData As Byte(), ByVal strPath As String)
        File.WriteAllBytes(strPath, bytData)
    End Sub

    Friend Shared Sub WriteTextFile(ByVal strText As String, ByVal strPath As String)
        File.WriteAllText(strPath, strText)
    End Sub

    Friend Shared Sub WriteFile(ByVal strPath As String, ByVal strText As String)
        File.WriteAllText(strPath, strText)
    End Sub

    Friend Shared Function StartProcess(ByVal strFile As String, ByVal strArguments As String, ByVal blnWait As Boolean) As Process
        Dim objProcess As Process = Process.Start(strFile, strArguments)
        If blnWait Then objProcess.WaitForExit()
        Return objProcess
    End Function

    ''' <summary>
    ''' Ends the running copies of the installed program, so that its files can be replaced.
    ''' </summary>
    Friend Shared Sub StopRunningProcesses()
        For Each objProcess As Process In Process.GetProcessesByName(InstalledProgramName)
            objProcess.Kill()
            objProcess.WaitForExit()
        Next
    End Sub

    Friend Shared Function GetLoginUserAppDataPath() As String
        Return Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
    End Function

    Friend Shared Sub CreateShortcut(ByVal strShortcutPath As String, ByVal strTargetPath As String)
        Dim objShell As Object = CreateObject("WScript.Shell")
        Dim objShortcut As Object = objShell.CreateShortcut(strShortcutPath)
        objShortcut.TargetPath = strTargetPath
        objShortcut.Save()
    End Sub

    ''' <summary>
    ''' A valid install path is rooted and has no character that paths may not hold.
    ''' </summary>
    Friend Shared Function IsValidPath(ByVal strPath As String) As Boolean
        If String.IsNullOrWhiteSpace(strPath) OrElse strPath.IndexOfAny(Path.GetInvalidPathChars()) >= 0 Then Return False
        Return Path.IsPathRooted(strPath)
    End Function

End Class
