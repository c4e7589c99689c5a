Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared by both test projects: runs every test on one UI thread (a program's default form
''' instances belong to the thread that made them), answers the program's modal dialogs by clicking
''' the button a user would, and reaches the program's Private members.
''' </summary>
Public Module eDUiKit

    ''' <summary>What to do on the next modal dialogs, in order: a caption to click, or an Action(Of Form).</summary>
    Public ReadOnly eDAnswers As New ConcurrentQueue(Of Object)
    ''' <summary>The texts of each dialog answered, one string a dialog.</summary>
    Public ReadOnly eDSeen As New List(Of String)
    ''' <summary>Runs after each test's UI work, failed or not.</summary>
    Public eDAfterWork As Action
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
                        Finally
                            If eDAfterWork IsNot Nothing Then eDAfterWork()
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
        If TypeOf eDItem Is Control Then Invoke(eDItem, "OnClick", EventArgs.Empty) : Return
        Dim eDType = eDItem.GetType
        Dim eDField As FieldInfo = Nothing
        While eDField Is Nothing
            eDField = eDType.GetField("ClickEvent", eDAny)
            eDType = eDType.BaseType
        End While
        Dim eDHandler = CType(eDField.GetValue(eDItem), [Delegate])
        If eDHandler IsNot Nothing Then eDHandler.DynamicInvoke(eDItem, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Runs xdotool (eDStart) until it succeeds and gives its output, or Nothing after eDSeconds:
    ''' xdotool gives up on an X error when a window goes while it searches.
    ''' </summary>
    Public Function Xdo(eDStart As ProcessStartInfo, Optional eDSeconds As Integer = 60) As String
        eDStart.UseShellExecute = False : eDStart.RedirectStandardOutput = True : eDStart.RedirectStandardError = True
        Dim eDUntil = Date.Now.AddSeconds(eDSeconds)
        Do
            Dim eDRun = Process.Start(eDStart)
            Dim eDOut = eDRun.StandardOutput.ReadToEnd
            eDRun.WaitForExit()
            If eDRun.ExitCode = 0 Then Return eDOut
            If Date.Now > eDUntil Then Return Nothing
            Thread.Sleep(250)
        Loop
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
