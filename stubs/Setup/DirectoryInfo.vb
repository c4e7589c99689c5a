' Stand-in for the Windows folder ACLs of System.IO.DirectoryInfo (GetAccessControl and
' SetAccessControl), which throw PlatformNotSupportedException on Mono: only the members lorviNorSetup
' calls, written from its caller. Declared in source, it shadows System.IO.DirectoryInfo in the setup.
' The rules of a DirectorySecurity become Unix permission bits through Mono.Posix: a rule for the local
' Users group (all local users, as group and other are on Unix) sets or, when it denies, clears the
' group and other bits for its read, write and execute rights; an inheriting rule does the same to the
' folder's current subfolders and files (one level with NoPropagateInherit). Unix has no inheritance,
' so files made later get the umask's bits.
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports Mono.Unix

Namespace Global.System.IO

    Public NotInheritable Class DirectoryInfo
        Private ReadOnly eDPath As String

        ' Mono.Posix works below MONO_IOMAP, so the backslashes the setup joins paths with become "/".
        Public Sub New(ByVal path As String)
            eDPath = path.Replace("\", "/")
        End Sub

        ' Windows hands back the folder's own list; the setup only adds rules to it.
        Public Function GetAccessControl() As DirectorySecurity
            If Not Directory.Exists(eDPath) Then Throw New DirectoryNotFoundException(eDPath)
            Return New DirectorySecurity()
        End Function

        Public Sub SetAccessControl(ByVal directorySecurity As DirectorySecurity)
            For Each eDRule As FileSystemAccessRule In directorySecurity.GetAccessRules(True, False, GetType(SecurityIdentifier))
                If Not CType(eDRule.IdentityReference, SecurityIdentifier).IsWellKnown(WellKnownSidType.BuiltinUsersSid) Then Continue For
                Dim eDRights = eDRule.FileSystemRights
                Dim eDBits = CType(If((eDRights And FileSystemRights.ReadData) <> 0, &O44, 0) Or If((eDRights And FileSystemRights.WriteData) <> 0, &O22, 0) Or
                                   If((eDRights And FileSystemRights.ExecuteFile) <> 0, &O11, 0), FileAccessPermissions)
                Dim eDFlags = eDRule.InheritanceFlags
                Dim eDEntries = {eDPath}.Concat(Directory.GetFileSystemEntries(eDPath, "*",
                    If((eDRule.PropagationFlags And PropagationFlags.NoPropagateInherit) <> 0, SearchOption.TopDirectoryOnly, SearchOption.AllDirectories)).Where(
                    Function(eDEntry) (eDFlags And If(Directory.Exists(eDEntry), InheritanceFlags.ContainerInherit, InheritanceFlags.ObjectInherit)) <> 0))
                For Each eDEntry In eDEntries
                    Dim eDInfo = UnixFileSystemInfo.GetFileSystemEntry(eDEntry)
                    eDInfo.FileAccessPermissions = If(eDRule.AccessControlType = AccessControlType.Allow,
                        eDInfo.FileAccessPermissions Or eDBits, eDInfo.FileAccessPermissions And Not eDBits)
                Next
            Next
        End Sub
    End Class

End Namespace
