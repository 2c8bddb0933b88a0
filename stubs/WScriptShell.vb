' Stand-in for the Windows Script Host shell object (ProgId "WScript.Shell"), which exists only on Windows.
' CreateObject("WScript.Shell") makes this class; a shortcut is saved as a text file holding its target path.
Imports System.Runtime.InteropServices

Namespace WScript

    <ProgId("WScript.Shell")>
    Public Class Shell

        Public Function CreateShortcut(ByVal strPath As String) As Shortcut
            Return New Shortcut(strPath)
        End Function

    End Class

    Public Class Shortcut

        Private ReadOnly mstrPath As String

        Public Sub New(ByVal strPath As String)
            mstrPath = strPath
        End Sub

        Public Property TargetPath As String

        Public Sub Save()
            System.IO.File.WriteAllText(mstrPath, TargetPath)
        End Sub

    End Class

End Namespace
