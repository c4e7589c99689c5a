' Stand-in for the Windows Script Host shell object (ProgId "WScript.Shell", IWshRuntimeLibrary), a
' COM class that Mono cannot create: only the members lorviNorSetup calls late bound, written from its
' caller. CreateObject("WScript.Shell") finds this class by its ProgId. Mono has no shell-link format,
' so a shortcut is saved as a text file in the freedesktop desktop-entry form.
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.IWshRuntimeLibrary

    <ProgId("WScript.Shell")>
    Public Class WshShell

        Public Function CreateShortcut(ByVal PathLink As String) As WshShortcut
            Return New WshShortcut With {.FullName = PathLink}
        End Function

        ' Only %NAME% tokens of variables that are set change, as on Windows.
        Public Function ExpandEnvironmentStrings(ByVal Src As String) As String
            Return Environment.ExpandEnvironmentVariables(Src)
        End Function

    End Class

    Public Class WshShortcut
        Public Property FullName As String
        Public Property TargetPath As String = ""
        Public Property Description As String = ""
        Public Property WorkingDirectory As String = ""
        Public Property WindowStyle As Integer = 1

        ' Paths get "/" as MONO_IOMAP would map them. The folder is made if missing: a new Linux account
        ' may have no Desktop folder yet.
        Public Sub Save()
            Dim eDPath = FullName.Replace("\", "/")
            Directory.CreateDirectory(Path.GetDirectoryName(eDPath))
            File.WriteAllLines(eDPath, {"[Desktop Entry]", "Type=Application", "Name=" & Path.GetFileNameWithoutExtension(eDPath), "Comment=" & Description,
                "Exec=" & TargetPath.Replace("\", "/"), "Path=" & WorkingDirectory.Replace("\", "/"), "X-WindowStyle=" & WindowStyle})
        End Sub
    End Class

End Namespace
