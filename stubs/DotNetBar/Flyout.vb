' Stand-in for DevComponents.DotNetBar.Controls.Flyout (DotNetBar for Windows Forms), which no
' package registry serves: only the members lorviNor calls or its designers set, written from
' those callers.

Namespace DevComponents.DotNetBar.Controls

    Public Enum eFlyoutDisplayMode
        Manual
    End Enum

    Public Enum ePointerSide
        Left
    End Enum

    ''' <summary>Show puts Content in a borderless top-level window beside TargetControl (to its
    ''' right, kept on screen), once TargetControl is in a window on screen; Close raises
    ''' FlyoutClosing first and hides the window.</summary>
    Public Class Flyout
        Inherits Component
        Private Popup As Form
        Private WithEvents Waiting As New Timer With {.Interval = 100}
        Public Property Content As Control
        Public Property TargetControl As Control
        Public Property Parent As Control
        Public Property BackColor As Color = SystemColors.Control
        Public Property DisplayMode As eFlyoutDisplayMode
        Public Property PointerSide As ePointerSide
        Public Property DropShadow As Boolean
        Public Property ActivateOnShow As Boolean
        Public Event FlyoutClosing As FormClosingEventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub Show()
            Show(TargetControl)
        End Sub

        Public Sub Show(target As Control)
            If Content Is Nothing Then Exit Sub
            If target IsNot Nothing Then TargetControl = target
            Dim shown = TargetControl?.FindForm()
            If TargetControl IsNot Nothing AndAlso (shown Is Nothing OrElse Not shown.Visible) Then
                ' A target in no window on screen yet (its view about to be put in one): shown once it is.
                Waiting.Start()
                Exit Sub
            End If
            Waiting.Stop()
            If Popup Is Nothing OrElse Popup.IsDisposed Then
                Popup = New Form With {.Name = "Flyout", .FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual}
            End If
            Popup.BackColor = BackColor
            If Content.Parent IsNot Popup Then Popup.Controls.Add(Content)
            Content.Location = New Point(1, 1)
            Content.Visible = True
            Popup.ClientSize = Content.Size + New Size(2, 2)
            ' Beside the target, or at the corner of its nearest ancestor on screen (a page not shown).
            Dim t = TargetControl
            While t IsNot Nothing AndAlso Not (t.Visible AndAlso t.IsHandleCreated)
                t = t.Parent
            End While
            Dim r = If(t Is Nothing, New Rectangle(Cursor.Position, Size.Empty), If(t Is TargetControl, t.RectangleToScreen(t.ClientRectangle), New Rectangle(t.PointToScreen(Point.Empty), Size.Empty)))
            Dim area = Screen.FromRectangle(r).WorkingArea
            Popup.Location = New Point(Math.Max(area.Left, Math.Min(r.Right + 2, area.Right - Popup.Width)), Math.Max(area.Top, Math.Min(r.Top, area.Bottom - Popup.Height)))
            Dim owner = If(TargetControl IsNot Nothing, TargetControl.FindForm(), If(Parent IsNot Nothing, Parent.FindForm(), Nothing))
            If owner IsNot Nothing AndAlso owner IsNot Popup.Owner Then Popup.Owner = owner
            If Not Popup.Visible Then Popup.Show()
            Popup.BringToFront()
        End Sub

        Public Sub Close()
            Waiting.Stop()
            If Popup Is Nothing OrElse Not Popup.Visible Then Exit Sub
            Dim e As New FormClosingEventArgs(CloseReason.UserClosing, False)
            RaiseEvent FlyoutClosing(Me, e)
            If Not e.Cancel Then Popup.Hide()
        End Sub

        Private Sub Waiting_Tick(sender As Object, e As EventArgs) Handles Waiting.Tick
            Show()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Popup IsNot Nothing Then Popup.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
