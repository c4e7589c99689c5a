Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The lorviNor test kit's approach, cut to what the setup's tests need: one UI thread (the wizard's
''' default instance belongs to the thread that made it), modal dialogs answered by the caption of
''' the button a user would click, and a private registry, desktop and Program Files folder in a
''' temp folder, with the .NET key recorded by the README's script.
''' </summary>
Public Module eDSetupKit

    Public ReadOnly eDSetupDir As String = My.Application.Info.DirectoryPath
    Public ReadOnly eDTemp As String = eDPrivate()
    ''' <summary>What to do on the next modal dialogs, in order: a caption to click, or an Action(Of Form).</summary>
    Private ReadOnly eDAnswers As New ConcurrentQueue(Of Object)
    Private ReadOnly eDSeen As New List(Of String)
    Private ReadOnly eDQueue As New BlockingCollection(Of Action)
    Private ReadOnly eDUnexpected As New List(Of String)
    Private eDUiThread As Thread
    Private eDWaiting As Date = Date.Now
    Private eDSeenWindow As String
    Private Const eDAny As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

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

    Public Sub OnUi(eDWork As Action)
        SyncLock eDQueue
            If eDUiThread Is Nothing Then
                eDUiThread = New Thread(AddressOf eDLoop) With {.IsBackground = True}
                eDUiThread.SetApartmentState(ApartmentState.STA)
                eDUiThread.Start()
            End If
        End SyncLock
        Dim eDError As ExceptionDispatchInfo = Nothing
        Dim eDDone As New ManualResetEventSlim
        eDQueue.Add(Sub()
                        Try
                            eDUnexpected.Clear()
                            eDWork()
                            If eDUnexpected.Count > 0 Then Throw New InvalidOperationException("Unanswered: " & String.Join(" // ", eDUnexpected))
                        Catch ex As Exception
                            eDError = ExceptionDispatchInfo.Capture(ex)
                        Finally
                            Finish()
                        End Try
                        eDDone.Set()
                    End Sub)
        If Not eDDone.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The UI work did not finish")
        If eDError IsNot Nothing Then eDError.Throw()
    End Sub

    Private Sub eDLoop()
        Dim eDTimer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler eDTimer.Tick, AddressOf eDAnswer
        eDTimer.Start()
        Dim eDWork As Action = Nothing
        Do
            If eDQueue.TryTake(eDWork, 20) Then eDWork() Else Application.DoEvents()
        Loop
    End Sub

    Public Function All(eDParent As Control) As IEnumerable(Of Control)
        Return eDParent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(All(c)))
    End Function

    ''' <summary>
    ''' Answers the newest modal dialog with the next answer. A dialog that nothing answers for ten
    ''' seconds is closed and kept in eDUnexpected, which fails the test.
    ''' </summary>
    Private Sub eDAnswer(sender As Object, e As EventArgs)
        Dim eDNext As Object = Nothing
        Dim eDModal = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.Modal).ToList
        If eDModal.Count = 0 Then eDWaiting = Date.Now : Return
        Dim eDForm = eDModal.Last
        If Date.Now > eDWaiting.AddSeconds(10) Then
            eDUnexpected.Add(eDDialogText(eDForm))
            eDForm.Close()
            eDWaiting = Date.Now
        End If
        If Not eDAnswers.TryPeek(eDNext) Then Return
        Dim eDDo As [Delegate] = TryCast(eDNext, Action(Of Form))
        If eDDo Is Nothing Then
            Dim eDButton = All(eDForm).OfType(Of Button).FirstOrDefault(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = eDNext)
            If eDButton Is Nothing Then Return
            eDDo = New Action(Of Form)(Sub(f) eDButton.PerformClick())
        End If
        SyncLock eDSeen
            eDSeen.Add(eDDialogText(eDForm))
        End SyncLock
        eDAnswers.TryDequeue(eDNext)
        eDWaiting = Date.Now
        ' Run after this tick, so a dialog it opens gets answers of its own.
        eDForm.BeginInvoke(eDDo, eDForm)
    End Sub

    Private Function eDDialogText(eDForm As Form) As String
        Return eDForm.Text & " | " & String.Join(" | ", All(eDForm).Select(Function(c) c.Text).Where(Function(t) t <> ""))
    End Function

    ''' <summary>Queues the answers and forgets the dialogs seen before.</summary>
    Public Sub Answer(ParamArray eDNext() As Object)
        While eDAnswers.TryDequeue(Nothing) : End While
        SyncLock eDSeen
            eDSeen.Clear()
        End SyncLock
        For Each eDItem In eDNext
            eDAnswers.Enqueue(eDItem)
        Next
    End Sub

    ''' <summary>Fails unless a dialog answered since the last Answer showed the text.</summary>
    Public Sub Saw(eDText As String)
        SyncLock eDSeen
            Assert.True(eDSeen.Any(Function(s) s.Contains(eDText)), "Not seen: " & eDText & " in: " & String.Join(" // ", eDSeen))
        End SyncLock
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
        Wizard.GetType.GetMethod(eDName, eDAny).Invoke(Wizard, {Wizard, eDArgs})
    End Sub

    ''' <summary>Raises an item's Click event as a user's click on it does.</summary>
    Public Sub RaiseClick(eDItem As Object)
        If TypeOf eDItem Is Control Then eDItem.GetType.GetMethod("OnClick", eDAny).Invoke(eDItem, {EventArgs.Empty}) : Return
        Dim eDType = eDItem.GetType
        Dim eDField As FieldInfo = Nothing
        While eDField Is Nothing
            eDField = eDType.GetField("ClickEvent", eDAny)
            eDType = eDType.BaseType
        End While
        CType(eDField.GetValue(eDItem), [Delegate])?.DynamicInvoke(eDItem, EventArgs.Empty)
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

    ''' <summary>Waits until a window (or control) of a program run on its own shows the text (a regular expression).</summary>
    Public Sub UserSees(eDText As String)
        Dim eDFound = eDXdo("search --name """ & eDText & """")
        Assert.True(eDFound IsNot Nothing, "Not shown: " & eDText)
        eDSeenWindow = eDFound.Split(CChar(vbLf))(0)
    End Sub

    ''' <summary>Clicks with the mouse, as a user does, on the shown control whose text matches (a regular expression).</summary>
    Public Sub UserClicks(eDText As String)
        Assert.True(eDXdo("search --onlyvisible --name """ & eDText & """ mousemove --window %1 5 5 click 1") IsNot Nothing, "Not clicked: " & eDText)
    End Sub

    ' xdotool gives up on an X error when a window goes while it searches, so it tries again for a minute.
    Private Function eDXdo(eDArgs As String) As String
        Dim eDUntil = Date.Now.AddSeconds(60)
        Do
            Dim eDRun = Process.Start(New ProcessStartInfo("xdotool", eDArgs) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim eDOut = eDRun.StandardOutput.ReadToEnd
            eDRun.WaitForExit()
            If eDRun.ExitCode = 0 Then Return eDOut
            If Date.Now > eDUntil Then Return Nothing
            Thread.Sleep(250)
        Loop
    End Function

    ''' <summary>Presses a key as a user at the keyboard does, on the window last seen (X gives the keys to the window under the pointer otherwise).</summary>
    Public Sub Press(eDKey As String)
        Process.Start(New ProcessStartInfo("xdotool", "windowfocus " & eDSeenWindow & " key " & eDKey) With {.UseShellExecute = False}).WaitForExit()
    End Sub

End Module

''' <summary>Takes the private temp folder and display away after the tests.</summary>
Public Class eDCleanUp
    Implements IDisposable
    Public Sub Dispose() Implements IDisposable.Dispose
        If Not eDDisplayHold.HasExited Then eDDisplayHold.Kill()
        Directory.Delete(eDTemp, True)
    End Sub
End Class
