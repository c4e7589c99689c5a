Imports System.Collections.Concurrent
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
    ''' <summary>Captions to click, in order, on the next modal dialogs that show them.</summary>
    Public ReadOnly eDAnswers As New ConcurrentQueue(Of String)
    ''' <summary>The texts of each dialog answered, one string a dialog.</summary>
    Public ReadOnly eDSeen As New List(Of String)
    Private ReadOnly eDQueue As New BlockingCollection(Of Action)
    Private eDUiThread As Thread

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
                            eDWork()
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

    Private Function eDAll(eDParent As Control) As IEnumerable(Of Control)
        Return eDParent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(eDAll(c)))
    End Function

    Private Sub eDAnswer(sender As Object, e As EventArgs)
        Dim eDCaption As String = Nothing
        If Not eDAnswers.TryPeek(eDCaption) Then Return
        For Each eDForm As Form In Application.OpenForms.Cast(Of Form).Reverse.ToList
            If Not eDForm.Visible OrElse Not eDForm.Modal Then Continue For
            Dim eDButton = eDAll(eDForm).OfType(Of Button).FirstOrDefault(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = eDCaption)
            If eDButton Is Nothing Then Continue For
            SyncLock eDSeen
                eDSeen.Add(eDForm.Text & " | " & String.Join(" | ", eDAll(eDForm).Select(Function(c) c.Text).Where(Function(t) t <> "")))
            End SyncLock
            eDAnswers.TryDequeue(eDCaption)
            eDButton.PerformClick()
            Return
        Next
    End Sub

    ''' <summary>Queues the captions to click and forgets the dialogs seen before.</summary>
    Public Sub Answer(ParamArray eDCaptions() As String)
        While eDAnswers.TryDequeue(Nothing) : End While
        SyncLock eDSeen
            eDSeen.Clear()
        End SyncLock
        For Each eDCaption In eDCaptions
            eDAnswers.Enqueue(eDCaption)
        Next
    End Sub

    Public Function Seen(eDText As String) As Boolean
        SyncLock eDSeen
            Return eDSeen.Any(Function(s) s.Contains(eDText))
        End SyncLock
    End Function

    ''' <summary>Lays fresh data files beside the program, as the build makes them.</summary>
    Public Sub Fresh()
        GC.Collect()
        GC.WaitForPendingFinalizers()
        For Each eDFile In Directory.GetFiles(Path.Combine(eDProgramDir, "pristine"))
            File.Copy(eDFile, Path.Combine(eDProgramDir, Path.GetFileName(eDFile)), True)
        Next
        File.Delete(Path.Combine(eDProgramDir, "lorviNor.eDB"))
    End Sub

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
