Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one UI thread (the program's default form instances belong to the thread
''' that made them), answers the program's modal dialogs by clicking the button a user would, and
''' lays fresh copies of the data files beside the program.
''' </summary>
Public Module eDTestKit

    Public ReadOnly eDProgramDir As String = My.Application.Info.DirectoryPath
    ''' <summary>What to do on the next modal dialogs, in order: a caption to click, or an Action(Of Form).</summary>
    Public ReadOnly eDAnswers As New ConcurrentQueue(Of Object)
    ''' <summary>The texts of each dialog answered, one string a dialog.</summary>
    Public ReadOnly eDSeen As New List(Of String)
    Private ReadOnly eDQueue As New BlockingCollection(Of Action)
    Private eDUiThread As Thread
    Private eDWaiting As Date = Date.Now
    Private ReadOnly eDUnexpected As New List(Of String)
    Private Const eDAny As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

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
    ''' Answers the newest modal dialog that the next answer fits. A dialog that nothing answers
    ''' for ten seconds is closed and kept in eDUnexpected, which fails the test.
    ''' </summary>
    Private Sub eDAnswer(sender As Object, e As EventArgs)
        Dim eDNext As Object = Nothing
        Dim eDModal = Application.OpenForms.Cast(Of Form).Where(Function(f) f.Visible AndAlso f.Modal).ToList
        If eDModal.Count = 0 Then eDWaiting = Date.Now
        eDAnswers.TryPeek(eDNext)
        If Date.Now > eDWaiting.AddSeconds(10) Then
            eDUnexpected.Add(eDDialogText(eDModal.Last))
            eDModal.Last.Close()
            eDWaiting = Date.Now
        End If
        If eDNext Is Nothing Then Return
        For Each eDForm As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
            If Not eDForm.Visible OrElse Not eDForm.Modal Then Continue For
            Dim eDText = eDDialogText(eDForm)
            If TypeOf eDNext Is Action(Of Form) Then
                eDAnswers.TryDequeue(eDNext)
                eDWaiting = Date.Now
                eDForm.BeginInvoke(eDNext, eDForm)
                Return
            End If
            Dim eDButton = All(eDForm).OfType(Of Button).FirstOrDefault(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = eDNext)
            If eDButton Is Nothing Then Continue For
            SyncLock eDSeen
                eDSeen.Add(eDText)
            End SyncLock
            eDAnswers.TryDequeue(eDNext)
            eDWaiting = Date.Now
            ' Clicked after this tick, so a dialog the click opens gets answers of its own.
            eDForm.BeginInvoke(New Action(AddressOf eDButton.PerformClick))
            Return
        Next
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
        Assert.True(Seen(eDText), "Not seen: " & eDText & " in: " & String.Join(" // ", eDSeen))
    End Sub

    Public Function Seen(eDText As String) As Boolean
        SyncLock eDSeen
            Return eDSeen.Any(Function(s) s.Contains(eDText))
        End SyncLock
    End Function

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

    ''' <summary>A control or field of the program, Private ones too, by name.</summary>
    Public Function Prop(eDObject As Object, eDName As String) As Object
        Dim eDProperty = eDObject.GetType.GetProperty(eDName, eDAny)
        If eDProperty IsNot Nothing Then Return eDProperty.GetValue(eDObject)
        Return eDObject.GetType.GetField(eDName, eDAny).GetValue(eDObject)
    End Function

    ''' <summary>Calls a method of the program, Private ones too, by name.</summary>
    Public Function Invoke(eDObject As Object, eDName As String, ParamArray eDArgs() As Object) As Object
        Return eDObject.GetType.GetMethod(eDName, eDAny).Invoke(eDObject, eDArgs)
    End Function

    ''' <summary>Raises an item's Click event as a user's click on it does.</summary>
    Public Sub RaiseClick(eDItem As Object)
        Dim eDType = eDItem.GetType
        Dim eDField As FieldInfo = Nothing
        While eDField Is Nothing
            eDField = eDType.GetField("ClickEvent", eDAny)
            eDType = eDType.BaseType
        End While
        Dim eDHandler = CType(eDField.GetValue(eDItem), [Delegate])
        If eDHandler IsNot Nothing Then eDHandler.DynamicInvoke(eDItem, EventArgs.Empty)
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

    ''' <summary>Pumps the UI thread's messages until the condition holds.</summary>
    Public Sub WaitFor(eDCondition As Func(Of Boolean), Optional eDSeconds As Integer = 20)
        Dim eDUntil = Date.Now.AddSeconds(eDSeconds)
        While Not eDCondition()
            If Date.Now > eDUntil Then Throw New TimeoutException("Condition not met")
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub

End Module

''' <summary>
''' A screen of its own (an Xvfb server) for the program run in its own process, as the README
''' starts it, so its windows and the keys pressed there don't mix with the test's own.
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

    ''' <summary>Waits until a window shows the text (a regular expression).</summary>
    Public Sub Sees(eDText As String)
        Dim eDSearch = Process.Start(eDOn("timeout", "60 xdotool search --sync --name """ & eDText & """"))
        eDSearch.WaitForExit()
        Assert.True(eDSearch.ExitCode = 0, "Not shown: " & eDText)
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
