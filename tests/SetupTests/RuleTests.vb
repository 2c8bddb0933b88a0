Imports System.IO
Imports System.IO.Compression
Imports System.Reflection
Imports System.Runtime.Serialization
Imports BS.Core
Imports Firewall
Imports Localization
Imports Setup

''' <summary>
''' The rules that the install and the wizard rest on.
''' </summary>
Public Class RuleTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance for each test, and each instance gets its own folder under the
    ''' temp path. The folder name ends in a fresh GUID in N format (32 hex digits, no dashes), so
    ''' no two tests share files.
    ''' </summary>
    Private ReadOnly mstrFolder As String = Path.Combine(Path.GetTempPath(), "SetupTests-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(mstrFolder)
    End Sub

    ''' <summary>
    ''' Runs after every test. It puts the shared LocalizationManager instance back on German, since
    ''' some tests switch culture, and then deletes the folder with everything in it.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        LocalizationManager.Instance.SetCulture("de")
        Directory.Delete(mstrFolder, True)
    End Sub

    <Fact>
    Public Sub GermanIsTheFullReferenceAndPartialPacksShowTheirShare()
        Dim lstPacks = LocalizationManager.Instance.AvailableLanguages
        ' The test expects eleven packs. German and English are complete at 100, and a partial
        ' pack carries its share in its display name, as in Svenska 52%.
        Assert.Equal(11, lstPacks.Count)
        Assert.Equal(100, lstPacks.Single(Function(p) p.CultureCode = "de").Percent)
        Assert.Equal(100, lstPacks.Single(Function(p) p.CultureCode = "en").Percent)
        Assert.Equal("Svenska 52%", lstPacks.Single(Function(p) p.CultureCode = "sv").DisplayName)
    End Sub

    <Fact>
    Public Sub TranslateFallsBackToGermanThenToTheKeyAndBreaksLines()
        Dim objManager As LocalizationManager = LocalizationManager.Instance
        ' With Italian set, a key the Italian pack has comes back in Italian, and one it lacks
        ' comes back as the German text. A key no pack has comes back in square brackets, and the
        ' last check expects a line break between the two parts of the message.
        objManager.SetCulture("it")
        Assert.Equal("Contratto di licenza", objManager.Translate("+pnlLicenseTitle"))
        Assert.Equal("Möchten Sie die Installation trotzdem fortsetzen?", objManager.Translate("MES_CIN_1012"))
        Assert.Equal("[no such key]", objManager.Translate("no such key"))
        Assert.Equal("Das Programm benötigt Windows Vista oder neuer" & vbNewLine & "und das .NET Framework 4.5.2.", objManager.Translate("MES_CIN_1002"))

        ' An unknown culture code leaves German as the current culture.
        objManager.SetCulture("xx")
        Assert.Equal("de", objManager.CurrentCulture)
    End Sub

    <Fact>
    Public Sub TranslateControlFollowsTagsThroughChildControls()
        ' Only the label whose Tag holds a key gets new text; the label with an empty Tag keeps
        ' its own. The Using disposes all three controls.
        Using objPanel As New Panel, objTagged As New Label With {.Tag = "+installpath", .Text = "x"}, objUntagged As New Label With {.Tag = "", .Text = "kept"}
            objPanel.Controls.Add(objTagged)
            objPanel.Controls.Add(objUntagged)
            LocalizationManager.Instance.TranslateControl(objPanel)
            Assert.Equal("Installationsordner", objTagged.Text)
            Assert.Equal("kept", objUntagged.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ExtractZipUnpacksFoldersAndOverwrites()
        Dim strTarget As String = Path.Combine(mstrFolder, "out")
        ' The old file is written first to show that ExtractZip overwrites through File.Create.
        ' The entry sub/a.txt has a non-empty Name, so it takes the file branch, which creates the
        ' sub folder before writing.
        Directory.CreateDirectory(Path.Combine(strTarget, "sub"))
        File.WriteAllText(Path.Combine(strTarget, "sub", "a.txt"), "old")

        SetupHelpers.ExtractZip(MakeZip("sub/a.txt", "new"), strTarget)

        Assert.Equal("new", File.ReadAllText(Path.Combine(strTarget, "sub", "a.txt")))
    End Sub

    <Fact>
    Public Sub ClearDirectoryEmptiesTheFolderAndKeepsIt()
        Directory.CreateDirectory(Path.Combine(mstrFolder, "sub"))
        File.WriteAllText(Path.Combine(mstrFolder, "a.txt"), "a")

        ' ClearDirectory deletes the files and then each subfolder recursively, but not the folder
        ' itself. So the folder still exists and holds no entries.
        SetupHelpers.ClearDirectory(mstrFolder)

        Assert.True(Directory.Exists(mstrFolder))
        Assert.Empty(Directory.GetFileSystemEntries(mstrFolder))
    End Sub

    <Fact>
    Public Sub OnlyRootedPathsWithoutInvalidCharactersAreValid()
        Assert.True(SetupHelpers.IsValidPath(mstrFolder))
        ' A bare name is not rooted, and the empty string fails the whitespace check. ChrW(0) is
        ' among Path.GetInvalidPathChars, so IndexOfAny finds it.
        Assert.False(SetupHelpers.IsValidPath("RallaLin"))
        Assert.False(SetupHelpers.IsValidPath(""))
        Assert.False(SetupHelpers.IsValidPath(mstrFolder & ChrW(0)))
    End Sub

    <Fact>
    Public Sub AnInstallFolderPassesTheCheckWhereItsParentExists()
        ' mstrFolder exists, so mstrFolder/RallaLin passes through its parent even though it
        ' doesn't exist itself. With missing in between, neither the folder nor its parent exists.
        Assert.True(SetupHelpers.DirectoryExists(Path.Combine(mstrFolder, "RallaLin")))
        Assert.False(SetupHelpers.DirectoryExists(Path.Combine(mstrFolder, "missing", "RallaLin")))
    End Sub

    <Fact>
    Public Sub SettingsComeFromTheConfigOrTheDefault()
        ' The default for AutoExec is False, so the config must hold a value that converts to
        ' True. ProgramFiles64 gives /opt/RallaLin whether it is read from the config or falls
        ' back to the default.
        Assert.True(SetupHelpers.GetSetting(Of Boolean)("AutoExec", False))
        Assert.Equal("/opt/RallaLin", SetupHelpers.GetSetting(Of String)("ProgramFiles64", "/opt/RallaLin"))
    End Sub

    <Fact>
    Public Sub CommandLineArgumentsAreFoundIgnoringCase()
        ' The test process's own argument at index 1 is upper-cased to show that the match ignores
        ' case. HasCommandLineArgument skips only index 0, the program path.
        Dim strArgument As String = Environment.GetCommandLineArgs()(1)
        Assert.True(SetupHelpers.HasCommandLineArgument(strArgument.ToUpperInvariant()))
        Assert.False(SetupHelpers.HasCommandLineArgument("ReleaseMode"))
    End Sub

    <Fact>
    Public Sub ShortcutNamesItsTarget()
        Dim strShortcut As String = Path.Combine(mstrFolder, "RallaLin Recorder.lnk")
        ' CreateShortcut works through the WScript.Shell object by late binding. The test reads
        ' the saved file as text and expects the target path in it.
        SetupHelpers.CreateShortcut(strShortcut, "/opt/RallaLin/RallaLin.exe")
        Assert.Contains("/opt/RallaLin/RallaLin.exe", File.ReadAllText(strShortcut))
    End Sub

    <Fact>
    Public Sub DllsUnpackedAtStartAreServedOnDemand()
        ' ExtractDlls is private, so it is called by reflection. ResolveAssembly is then expected
        ' to load the library, asked for by a full name with a version, from a DLL folder under
        ' the temp path, and to return Nothing for a name it can't serve.
        GetType(SetupLauncher).GetMethod("ExtractDlls", BindingFlags.Static Or BindingFlags.NonPublic).Invoke(Nothing, Nothing)

        Dim objAssembly As Assembly = SetupLauncher.ResolveAssembly(Nothing, New ResolveEventArgs("Microsoft.Win32.TaskScheduler, Version=2.12.2.0"))

        Assert.Equal("Microsoft.Win32.TaskScheduler", objAssembly.GetName().Name)
        Assert.StartsWith(Path.Combine(Path.GetTempPath(), "DLL"), objAssembly.Location)
        Assert.Null(SetupLauncher.ResolveAssembly(Nothing, New ResolveEventArgs("NoSuchLibrary")))
    End Sub

    <Fact>
    Public Sub EveryProfileTheInstallPassesReachesAFirewallProfile()
        ' GetUninitializedObject makes a FirewallManager without running its constructor, so the
        ' private ToFwProfileType can be called on it by reflection.
        Dim objManager As Object = FormatterServices.GetUninitializedObject(GetType(FirewallManager))
        Dim objMap As MethodInfo = GetType(FirewallManager).GetMethod("ToFwProfileType", BindingFlags.Instance Or BindingFlags.NonPublic)

        ' The three *Profile names equal Domain, Standard and Current (0, 1, 2), so each must map
        ' without throwing. The value 9 names no member, and Invoke wraps the
        ' InvalidValueException it raises in a TargetInvocationException.
        For Each enmProfile In {ComponentKind.FirewallProfile.DomainProfile, ComponentKind.FirewallProfile.PrivateProfile, ComponentKind.FirewallProfile.PublicProfile}
            objMap.Invoke(objManager, {enmProfile})
        Next
        Dim ex = Assert.Throws(Of TargetInvocationException)(Function() objMap.Invoke(objManager, {CType(9, ComponentKind.FirewallProfile)}))
        Assert.IsType(Of InvalidValueException)(ex.InnerException)
    End Sub

    ''' <summary>
    ''' The writer and the archive must be disposed before ToArray, because the archive writes its
    ''' central directory only when it is closed.
    ''' </summary>
    Private Shared Function MakeZip(ByVal strEntry As String, ByVal strText As String) As Byte()
        Using objStream As New MemoryStream
            Using objZip As New ZipArchive(objStream, ZipArchiveMode.Create)
                Using objWriter As New StreamWriter(objZip.CreateEntry(strEntry).Open())
                    objWriter.Write(strText)
                End Using
            End Using
            ' Disposing the archive also closes objStream, but MemoryStream.ToArray still works on
            ' a closed stream.
            Return objStream.ToArray()
        End Using
    End Function

End Class
