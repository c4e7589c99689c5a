' Stand-in for DevComponents.DotNetBar (DotNetBar for Windows Forms) TaskDialog, DesktopAlert and
' StyleManager, which no package registry serves: only the members lorviNor and lorviNorSetup call,
' written from their callers (dradaRioTaskDLG, dradaRioIntegrityCheck).
Imports System.Text.RegularExpressions

Namespace DevComponents.DotNetBar

    <Flags> Public Enum eTaskDialogButton
        Ok = 1
        Yes = 2
        No = 4
        Cancel = 8
        Close = 16
        Retry = 32
    End Enum

    Public Enum eTaskDialogResult
        None
        Ok
        Yes
        No
        Cancel
        Close
        Retry
        User1
        User2
        User3
    End Enum

    Public Enum eTaskDialogIcon
        None = 0
        SecurityWarning = 3
        SecurityWarningYellowBar = 7
        SecurityErrorRedBar = 9
        SecurityQuestionBar = 10
        SecurityShieldBlueBar = 11
        Information = 13
        SecurityError = 18
    End Enum

    Public Enum eTaskDialogBackgroundColor
        White = 1
    End Enum

    Public Enum eStyle
        Office2010Silver = 4
    End Enum

    Public Enum eAlertPosition
        BottomRight
    End Enum

    Public Class StyleManager
        Inherits Component
        ''' <summary>
        ''' Setting ManagerStyle restyles nothing in this stub, while in DotNetBar it sets the
        ''' visual style of the DotNetBar controls in the application.
        ''' </summary>
        Public Property ManagerStyle As eStyle
    End Class

    ''' <summary>A command button or radio button of a task dialog; clicking it raises Executed.</summary>
    Public Class Command
        Inherits Component
        Public Property Text As String
        Public Event Executed As EventHandler
        Friend Sub Execute()
            RaiseEvent Executed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class TaskDialogInfo
        Public Property Title As String
        Public Property Header As String
        Public Property Text As String
        Public Property FooterText As String
        Public Property FooterImage As Image
        Public Property TaskDialogIcon As eTaskDialogIcon
        Public Property DialogButtons As eTaskDialogButton
        Public Property Buttons As Command()
        Public Property RadioButtons As Command()
        Public Property FormCloseEnabled As Boolean
        Public Property TopMost As Boolean
        Public Property DialogColor As eTaskDialogBackgroundColor
    End Class

    ''' <summary>A modal dialog built from a TaskDialogInfo. Each standard button is named by its
    ''' caption; the window's close box gives eTaskDialogResult.Close.</summary>
    Public Class TaskDialog
        Private Shared Current As Form, Result As eTaskDialogResult

        Public Shared Function Show(info As TaskDialogInfo) As eTaskDialogResult
            Dim prevForm = Current, prevResult = Result
            Dim f As New Form With {.Text = info.Title, .FormBorderStyle = FormBorderStyle.FixedDialog, .ControlBox = info.FormCloseEnabled,
                .MinimizeBox = False, .MaximizeBox = False, .ShowInTaskbar = False, .StartPosition = FormStartPosition.CenterScreen,
                .TopMost = info.TopMost,
                .BackColor = If(info.DialogColor = eTaskDialogBackgroundColor.White, Color.White, SystemColors.Control)}
            Dim body As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoSize = True, .Padding = New Padding(10)}
            Dim icon As Icon = Nothing, bar = Color.Empty
            Select Case info.TaskDialogIcon
                Case eTaskDialogIcon.SecurityWarning : icon = SystemIcons.Warning
                Case eTaskDialogIcon.SecurityWarningYellowBar : icon = SystemIcons.Warning : bar = Color.Gold
                Case eTaskDialogIcon.SecurityErrorRedBar : icon = SystemIcons.Error : bar = Color.IndianRed
                Case eTaskDialogIcon.SecurityError : icon = SystemIcons.Error
                Case eTaskDialogIcon.SecurityQuestionBar : icon = SystemIcons.Question : bar = Color.LightSteelBlue
                Case eTaskDialogIcon.SecurityShieldBlueBar : icon = SystemIcons.Shield : bar = Color.LightSkyBlue
                Case eTaskDialogIcon.Information : icon = SystemIcons.Information
            End Select
            Dim head As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .MinimumSize = New Size(380, 0), .BackColor = bar}
            If icon IsNot Nothing Then head.Controls.Add(New PictureBox With {.Image = icon.ToBitmap(), .Size = New Size(32, 32), .SizeMode = PictureBoxSizeMode.Zoom})
            head.Controls.Add(New Label With {.Name = "Header", .Text = info.Header, .AutoSize = True, .MaximumSize = New Size(340, 0), .Padding = New Padding(0, 8, 0, 0),
                .Font = New Font(SystemFonts.MessageBoxFont.FontFamily, 11, FontStyle.Bold), .ForeColor = Color.Navy})
            body.Controls.Add(head)
            body.Controls.Add(New Label With {.Name = "Text", .Text = info.Text, .UseMnemonic = False, .AutoSize = True, .MaximumSize = New Size(380, 0), .Padding = New Padding(0, 6, 0, 6)})
            For Each c In If(info.Buttons, New Command() {})
                Dim cmd = c
                Dim b As New Button With {.Text = cmd.Text, .Name = cmd.Text, .Width = 380, .Height = 30, .TextAlign = ContentAlignment.MiddleLeft}
                AddHandler b.Click, Sub() cmd.Execute()
                body.Controls.Add(b)
            Next
            For Each c In If(info.RadioButtons, New Command() {})
                Dim cmd = c
                Dim r As New RadioButton With {.Text = cmd.Text, .Name = cmd.Text, .AutoSize = True}
                AddHandler r.CheckedChanged, Sub() If r.Checked Then cmd.Execute()
                body.Controls.Add(r)
            Next
            Dim row As New FlowLayoutPanel With {.FlowDirection = FlowDirection.RightToLeft, .AutoSize = True, .MinimumSize = New Size(380, 0)}
            For Each kv In {eTaskDialogButton.Close, eTaskDialogButton.Retry, eTaskDialogButton.Cancel, eTaskDialogButton.No, eTaskDialogButton.Yes, eTaskDialogButton.Ok}
                If (info.DialogButtons And kv) = 0 Then Continue For
                Dim res = CType([Enum].Parse(GetType(eTaskDialogResult), kv.ToString()), eTaskDialogResult)
                Dim b As New Button With {.Text = kv.ToString(), .Name = kv.ToString(), .UseVisualStyleBackColor = True, .BackColor = SystemColors.Control}
                AddHandler b.Click, Sub() Close(res)
                row.Controls.Add(b)
                If kv = eTaskDialogButton.Cancel Then f.CancelButton = b
                f.AcceptButton = b
            Next
            body.Controls.Add(row)
            If Not String.IsNullOrEmpty(info.FooterText) OrElse info.FooterImage IsNot Nothing Then
                Dim foot As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .MinimumSize = New Size(380, 0), .BackColor = SystemColors.Control}
                If info.FooterImage IsNot Nothing Then foot.Controls.Add(New PictureBox With {.Image = info.FooterImage, .Size = New Size(16, 16), .SizeMode = PictureBoxSizeMode.Zoom})
                foot.Controls.Add(New Label With {.Name = "Footer", .Text = info.FooterText, .AutoSize = True, .MaximumSize = New Size(350, 0)})
                body.Controls.Add(foot)
            End If
            f.Controls.Add(body)
            f.ClientSize = body.PreferredSize
            AddHandler f.Shown, Sub() If f.AcceptButton IsNot Nothing Then CType(f.AcceptButton, Control).Focus()
            Current = f : Result = eTaskDialogResult.Close
            Try
                f.ShowDialog()
                Return Result
            Finally
                f.Dispose()
                Current = prevForm : Result = prevResult
            End Try
        End Function

        ''' <summary>Closes the open task dialog; its Show returns the given result.</summary>
        Public Shared Sub Close(result As eTaskDialogResult)
            If Current Is Nothing Then Exit Sub
            TaskDialog.Result = result
            Current.Close()
        End Sub
    End Class

    ''' <summary>A small non-modal toast near the given screen corner that closes itself after a few
    ''' seconds; the html-ish markup is reduced to plain text.</summary>
    Public Class DesktopAlert
        Private Shared ReadOnly Open As New List(Of Form)

        ''' <summary>
        ''' The position argument is ignored here, so alerts stack upward from the bottom-right of
        ''' the working area, each new one above those still open. DotNetBar renders its text
        ''' markup, while this stub keeps only the text, turning each br tag into a line break and
        ''' dropping every other tag.
        ''' </summary>
        Public Shared Sub Show(text As String, position As eAlertPosition, owner As Form)
            Dim plain = Regex.Replace(Regex.Replace(If(text, ""), "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase), "<[^>]*>", "")
            plain = String.Join(vbCrLf, plain.Split({vbCrLf}, StringSplitOptions.None).Select(Function(s) s.Trim()))
            Dim f As New AlertForm With {.Size = New Size(300, 80)}
            f.Controls.Add(New Label With {.Name = "AlertText", .Text = plain, .Dock = DockStyle.Fill, .Padding = New Padding(8), .TextAlign = ContentAlignment.MiddleLeft, .BackColor = Color.LightYellow})
            Dim area = If(owner IsNot Nothing, Screen.FromControl(owner), Screen.PrimaryScreen).WorkingArea
            f.Location = New Point(area.Right - f.Width - 8, area.Bottom - (f.Height + 6) * (Open.Count + 1))
            Open.Add(f)
            Dim t As New Timer With {.Interval = 4000}
            AddHandler t.Tick, Sub() f.Close()
            AddHandler f.FormClosed, Sub()
                                         t.Dispose()
                                         Open.Remove(f)
                                     End Sub
            AddHandler f.Controls(0).Click, Sub() f.Close()
            f.Show()
            t.Start()
        End Sub

        Private Class AlertForm
            Inherits Form
            Public Sub New()
                FormBorderStyle = FormBorderStyle.None : ShowInTaskbar = False : TopMost = True : StartPosition = FormStartPosition.Manual
                BackColor = Color.SteelBlue : Padding = New Padding(2)
            End Sub
            Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
                Get
                    Return True
                End Get
            End Property
        End Class
    End Class

End Namespace
