''' <summary>
''' The setup's side of the kit (the one UI thread and the dialog answers are eDUiKit's): a private
''' registry, desktop and Program Files folder in a temp folder, with the .NET key recorded by the
''' README's script, and runs of the programs in their own processes.
''' </summary>
Public Module eDSetupKit

    Public ReadOnly eDSetupDir As String = My.Application.Info.DirectoryPath
    Public ReadOnly eDTemp As String = eDPrivate()
    Private eDSeenWindow As String

    Friend eDDisplayHold As Process

    ' Set before anything reads the registry or opens a window: Mono takes its machine store (HKLM
    ' and HKCR) from MONO_REGISTRY_PATH once, and the desktop from XDG_DESKTOP_DIR on each call. A
    ' display of their own keeps tests run beside these (lorviNor's) from seeing or typing into
    ' these windows, and the other way round. It ends when its last client goes: a waiting xdotool
    ' holds it until the tests are done, then this process, whose windows would die with it.
    Private Function eDPrivate() As String
        Dim eDDisplay = Process.Start(New ProcessStartInfo("Xvfb", "-displayfd 1 -terminate -screen 0 1280x1024x24 -nolisten tcp") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Environment.SetEnvironmentVariable("DISPLAY", ":" & eDDisplay.StandardOutput.ReadLine)
        eDDisplayHold = Process.Start(New ProcessStartInfo("xdotool", "search --sync --name ""^ never $""") With {.UseShellExecute = False})
        Dim eDDir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, "lorviNorSetup.Tests." & Path.GetRandomFileName)).FullName
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(eDDir, "registry"))
        Environment.SetEnvironmentVariable("XDG_DESKTOP_DIR", Path.Combine(eDDir, "Desktop"))
        Environment.SetEnvironmentVariable("ProgramFiles(x86)", Directory.CreateDirectory(Path.Combine(eDDir, "ProgramFiles")).FullName)
        Environment.SetEnvironmentVariable("HOME", Directory.CreateDirectory(Path.Combine(eDDir, "home")).FullName)
        RecordDotNet()
        Return eDDir
    End Function

    ''' <summary>Records the .NET Framework key as the README's start step does.</summary>
    Public Sub RecordDotNet()
        Process.Start(New ProcessStartInfo("sh", """" & Path.Combine(eDSetupDir, "netfx-registry.sh") & """") With {.UseShellExecute = False}).WaitForExit()
    End Sub

    ''' <summary>The wizard (its default instance, which the setup's dialogs refer to).</summary>
    Public Function Wizard() As eDSMainSetup
        Return Global.lorviNorSetup.My.MyProject.Forms.eDSMainSetup
    End Function

    ''' <summary>Starts the wizard as the setup's start does: a new window, loaded and shown.</summary>
    Public Sub Start()
        Finish()
        Answer()
        Wizard.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>Takes the wizard away without its exit question, whose Yes would end the test run.</summary>
    Public Sub Finish()
        If Not Global.lorviNorSetup.My.MyProject.Forms.m_eDSMainSetup Is Nothing Then Wizard.Dispose()
        Global.lorviNorSetup.My.MyProject.Forms.eDSMainSetup = Nothing
    End Sub

    ''' <summary>Calls a handler of the wizard, Private ones too, by name.</summary>
    Public Sub Handle(eDName As String, eDArgs As EventArgs)
        Invoke(Wizard, eDName, Wizard, eDArgs)
    End Sub

    ''' <summary>A new temp folder.</summary>
    Public Function NewDir() As String
        Return Directory.CreateDirectory(Path.Combine(eDTemp, Path.GetRandomFileName)).FullName
    End Function

    ''' <summary>A new folder holding the setup, its data files and package, for a run of its own.</summary>
    Public Function SetupCopy() As String
        Dim eDDir = NewDir()
        For Each eDFile In Directory.GetFiles(eDSetupDir)
            File.Copy(eDFile, Path.Combine(eDDir, Path.GetFileName(eDFile)))
        Next
        Return eDDir
    End Function

    ''' <summary>Starts a program as the README does, in its own process (the private folders inherited, HOME too).</summary>
    Public Function Run(eDDir As String, eDExe As String) As Process
        Dim eDStart As New ProcessStartInfo("mono", eDExe) With {.WorkingDirectory = eDDir, .UseShellExecute = False}
        eDStart.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(eDStart)
    End Function

    ''' <summary>Waits until a window (or control) of a program run on its own is on screen showing the text (a regular expression).</summary>
    Public Sub UserSees(eDText As String)
        Dim eDFound = eDXdo("search --onlyvisible --name """ & eDText & """")
        Assert.True(eDFound IsNot Nothing, "Not shown: " & eDText)
        eDSeenWindow = eDFound.Split(CChar(vbLf))(0)
    End Sub

    ''' <summary>Clicks with the mouse, as a user does, on the shown control whose text matches (a regular expression).</summary>
    Public Sub UserClicks(eDText As String)
        Assert.True(eDXdo("search --onlyvisible --name """ & eDText & """ mousemove --window %1 5 5 click 1") IsNot Nothing, "Not clicked: " & eDText)
    End Sub

    Private Function eDXdo(eDArgs As String, Optional eDSeconds As Integer = 60) As String
        Return Xdo(New ProcessStartInfo("xdotool", eDArgs), eDSeconds)
    End Function

    ''' <summary>
    ''' Presses a key on the window last seen until the text shows: a window just put on screen takes
    ''' keys only once Mono has made it the active one, a moment later that nothing outside shows.
    ''' </summary>
    Public Sub PressUntilSees(eDKey As String, eDText As String)
        Dim eDUntil = Date.Now.AddSeconds(60)
        Do
            Press(eDKey)
        Loop Until eDXdo("search --onlyvisible --name """ & eDText & """", 2) IsNot Nothing OrElse Date.Now > eDUntil
        UserSees(eDText)
    End Sub

    ''' <summary>Presses a key as a user at the keyboard does, on the window last seen (X gives the keys to the window under the pointer otherwise).</summary>
    Public Sub Press(eDKey As String)
        Process.Start(New ProcessStartInfo("xdotool", "windowfocus " & eDSeenWindow & " key " & eDKey) With {.UseShellExecute = False}).WaitForExit()
    End Sub

End Module

''' <summary>Takes the private temp folder and display away after the tests.</summary>
Public Class eDCleanUp
    Implements IDisposable

    ''' <summary>Each test's UI work ends with the wizard taken away; reading eDTemp sets up the private folders and display before the first window.</summary>
    Public Sub New()
        eDAfterWork = AddressOf Finish
        Assert.True(Directory.Exists(eDTemp))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not eDDisplayHold.HasExited Then eDDisplayHold.Kill()
        Directory.Delete(eDTemp, True)
    End Sub
End Class
