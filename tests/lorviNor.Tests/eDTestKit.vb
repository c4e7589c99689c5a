''' <summary>
''' lorviNor's side of the kit: the program started in-process as its Sub Main does, fresh data files
''' beside it, and runs of its own on a screen of its own.
''' </summary>
Public Module eDTestKit

    Public ReadOnly eDProgramDir As String = My.Application.Info.DirectoryPath

    ''' <summary>The program's main window (its default instance).</summary>
    Public Function eDMain() As eDMainF
        Return lorviNor.My.MyProject.Forms.eDMainF
    End Function

    ''' <summary>
    ''' Starts the program as its Sub Main does after the single-instance check: the database and
    ''' libraries read, then the main window, until the status bar says Ready. A first run reports
    ''' that no backup is made yet; that report is answered.
    ''' </summary>
    Public Sub Start(Optional eDFresh As Boolean = True)
        If eDMain.Visible Then Finish()
        ' The forms whose views a closed main window held went with it; this start makes new ones.
        lorviNor.My.MyProject.Forms.eDMainF = Nothing
        lorviNor.My.MyProject.Forms.eDACDCPowerCalculatorF = Nothing
        lorviNor.My.MyProject.Forms.eDKProjectPanelGAF = Nothing
        lorviNor.My.MyProject.Forms.eDCubicleLibraryF = Nothing
        If eDFresh Then Fresh()
        ' A first run reports the missing backup; a later one also finds lorviNor.eDMRU gone, since
        ' closing with no recent project deletes it.
        Answer("Ok", "Ok")
        dradaRioGlobalsInitialisation()
        eDMain.Show()
        WaitFor(Function() eDMain.eDSBReady.Text = "Ready")
    End Sub

    ''' <summary>Closes the main window as a user does, answering its exit question.</summary>
    Public Sub Finish()
        Answer("OK")
        eDMain.Close()
        Application.DoEvents()
    End Sub

    ''' <summary>Lays fresh data files beside the program, as the build makes them.</summary>
    Public Sub Fresh()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        For Each eDFile In Directory.GetFiles(Path.Combine(eDProgramDir, "pristine"))
            File.Copy(eDFile, Path.Combine(eDProgramDir, Path.GetFileName(eDFile)), True)
        Next
        File.Delete(Path.Combine(eDProgramDir, "lorviNor.eDB"))
        File.Delete(Path.Combine(eDProgramDir, "dradaRio.eDT"))
    End Sub

    ''' <summary>A new folder holding the program and fresh data files, for a run of its own.</summary>
    Public Function ProgramCopy() As String
        Dim eDDir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath, Path.GetRandomFileName)).FullName
        For Each eDFile In Directory.GetFiles(eDProgramDir).Concat(Directory.GetFiles(Path.Combine(eDProgramDir, "pristine")))
            File.Copy(eDFile, Path.Combine(eDDir, Path.GetFileName(eDFile)), True)
        Next
        Return eDDir
    End Function

End Module

''' <summary>
''' A screen of its own (an Xvfb server) for the program run in its own process, as the README
''' starts it, so its windows and the keys pressed there don't mix with the test's own; a system
''' tray (trayer) holds the program's tray icon, as on a desktop.
''' </summary>
Public Class OwnScreen
    Implements IDisposable

    Private ReadOnly eDDisplay As String
    Private ReadOnly eDServer As Process
    Private ReadOnly eDRuns As New List(Of Process)

    Public Sub New()
        Dim eDNumber = 200
        While File.Exists("/tmp/.X11-unix/X" & eDNumber)
            eDNumber += 1
        End While
        eDDisplay = ":" & eDNumber
        eDServer = Process.Start(New ProcessStartInfo("Xvfb", eDDisplay & " -screen 0 1280x1024x24 -nolisten tcp") With {.UseShellExecute = False})
        WaitFor(Function() File.Exists("/tmp/.X11-unix/X" & eDNumber))
        eDRuns.Add(Process.Start(eDOn("trayer", "")))
    End Sub

    Private Function eDOn(eDFile As String, eDArgs As String) As ProcessStartInfo
        Dim eDStart As New ProcessStartInfo(eDFile, eDArgs) With {.UseShellExecute = False}
        eDStart.EnvironmentVariables("DISPLAY") = eDDisplay
        eDStart.EnvironmentVariables("MONO_IOMAP") = "all"
        Return eDStart
    End Function

    Public Function Run(eDDir As String) As Process
        Dim eDStart = eDOn(Path.Combine(eDDir, "lorviNor"), "lorviNor.exe")
        eDStart.WorkingDirectory = eDDir
        eDRuns.Add(Process.Start(eDStart))
        Return eDRuns.Last
    End Function

    ''' <summary>Waits until a window on screen (mapped: a key pressed then reaches it) shows the text (a regular expression).</summary>
    Public Sub Sees(eDText As String)
        Assert.True(Xdo(eDOn("xdotool", "search --onlyvisible --name """ & eDText & """")) IsNot Nothing, "Not shown: " & eDText)
    End Sub

    ''' <summary>Opens the tray icon's menu as a user does, with a right click on the icon (the first in the tray).</summary>
    Public Sub OpensTrayMenu()
        Process.Start(eDOn("xdotool", "search --sync --name ""^panel$"" mousemove --window %1 12 12 click 3")).WaitForExit()
    End Sub

    Public Sub Press(eDKey As String)
        Process.Start(eDOn("xdotool", "key " & eDKey)).WaitForExit()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each eDRun In eDRuns.Append(eDServer)
            If Not eDRun.HasExited Then eDRun.Kill()
        Next
    End Sub

End Class
