' Stand-in for DevComponents.Editors (DotNetBar for Windows Forms editors), which no package
' registry serves: only the members lorviNor and lorviNorSetup call or their designers set, written
' from those callers.
Imports System.Globalization
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    ''' <summary>Settings of an editor's extra button; Changed lets the owning control show it.</summary>
    Public Class InputButtonSettings
        Private mVisible As Boolean, mText As String, mImage As Image
        ''' <summary>
        ''' Neither editor in this stub sets Changed, so these settings show no button at all,
        ''' unlike DotNetBar, where a visible input button is drawn on the editor.
        ''' </summary>
        Friend Changed As Action
        ''' <summary>
        ''' Stored only: no key press reads it here, while in DotNetBar the shortcut key triggers
        ''' the button.
        ''' </summary>
        Public Property Shortcut As eShortcut
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(v As Boolean)
                mVisible = v : Changed?.Invoke()
            End Set
        End Property
        Public Property Text As String
            Get
                Return mText
            End Get
            Set(v As String)
                mText = v : Changed?.Invoke()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(v As Image)
                mImage = v : Changed?.Invoke()
            End Set
        End Property
    End Class

    Public Class ComboItem
        Inherits Component
        Public Property Text As String
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>An editable numeric text box. Value reads the typed number (0 when empty); setting it
    ''' shows it in DisplayFormat. Up/Down keys (and the up-down arrows when ShowUpDown) step by
    ''' Increment within MinValue..MaxValue. ToString returns the shown text.</summary>
    Public Class DoubleInput
        Inherits TextBox
        Implements ISupportInitialize
        Private ReadOnly Spin As New VScrollBar With {.Name = "UpDown", .Dock = DockStyle.Right, .Width = 16, .Minimum = 0, .Maximum = 2, .LargeChange = 1, .Value = 1, .Visible = False}
        Private mDisplayFormat As String = ""
        Public Property MinValue As Double = Double.MinValue
        Public Property MaxValue As Double = Double.MaxValue
        Public Property Increment As Double = 1
        ''' <summary>
        ''' Never drawn here, whereas DotNetBar shows it as a hint while the box is empty.
        ''' </summary>
        Public Property WatermarkText As String
        ''' <summary>
        ''' Both disabled colours are ignored here, while DotNetBar paints a disabled editor in
        ''' them.
        ''' </summary>
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonFreeText As New InputButtonSettings
        Public Event ValueChanged As EventHandler

        Public Sub New()
            Controls.Add(Spin)
            AddHandler Spin.Scroll, Sub(s, e)
                                        If e.Type = ScrollEventType.SmallDecrement Then Value += Increment
                                        If e.Type = ScrollEventType.SmallIncrement Then Value -= Increment
                                        e.NewValue = 1
                                    End Sub
        End Sub

        Public Property ShowUpDown As Boolean
            Get
                Return Spin.Visible
            End Get
            Set(v As Boolean)
                Spin.Visible = v
            End Set
        End Property

        Public Property DisplayFormat As String
            Get
                Return mDisplayFormat
            End Get
            Set(v As String)
                mDisplayFormat = If(v, "") : If Text <> "" Then Value = Value
            End Set
        End Property

        Public Property Value As Double
            Get
                Dim d As Double
                Return If(Double.TryParse(Text, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, d), d, 0)
            End Get
            Set(v As Double)
                v = Math.Max(MinValue, Math.Min(MaxValue, v))
                Text = v.ToString(mDisplayFormat, CultureInfo.CurrentCulture)
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            Dim sep = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
            If Not (Char.IsDigit(e.KeyChar) OrElse Char.IsControl(e.KeyChar) OrElse e.KeyChar = "-"c OrElse e.KeyChar = "+"c OrElse sep.Contains(e.KeyChar) OrElse Char.ToLower(e.KeyChar) = "e"c) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Up Then Value += Increment : e.Handled = True
            If e.KeyCode = Keys.Down Then Value -= Increment : e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If Text.Trim() <> "" Then Value = Value
            MyBase.OnLeave(e)
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A small working calculator: digit, operator, "=", "C" and "." buttons over a display.</summary>
    Public Class Calculator
        Inherits UserControl
        Private ReadOnly Display As New TextBox With {.Name = "Display", .ReadOnly = True, .TextAlign = HorizontalAlignment.Right, .Dock = DockStyle.Top, .Text = "0", .BackColor = Color.White}
        Private Acc As Double, Op As String = "", Fresh As Boolean = True

        Public Sub New()
            Dim grid As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 4, .RowCount = 5}
            For i = 0 To 3 : grid.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 25)) : Next
            For i = 0 To 4 : grid.RowStyles.Add(New RowStyle(SizeType.Percent, 20)) : Next
            For Each k In {"7", "8", "9", "/", "4", "5", "6", "*", "1", "2", "3", "-", "0", ".", "=", "+", "C"}
                Dim key = k
                Dim b As New Button With {.Text = key, .Name = "Key" & key, .Dock = DockStyle.Fill, .Margin = New Padding(1)}
                AddHandler b.Click, Sub() Press(key)
                grid.Controls.Add(b)
            Next
            Controls.Add(grid)
            Controls.Add(Display)
        End Sub

        Private Sub Press(key As String)
            Dim cur = Double.Parse(Display.Text, CultureInfo.InvariantCulture)
            Select Case key
                Case "C" : Acc = 0 : Op = "" : Display.Text = "0" : Fresh = True
                Case "." : If Fresh Then Display.Text = "0." : Fresh = False Else If Not Display.Text.Contains(".") Then Display.Text &= "."
                Case "+", "-", "*", "/", "="
                    If Not Fresh OrElse Op = "" Then
                        Select Case Op
                            Case "+" : cur = Acc + cur
                            Case "-" : cur = Acc - cur
                            Case "*" : cur = Acc * cur
                            Case "/" : cur = If(cur = 0, Double.NaN, Acc / cur)
                        End Select
                    End If
                    If Double.IsNaN(cur) OrElse Double.IsInfinity(cur) Then cur = 0
                    Acc = cur : Display.Text = cur.ToString("G12", CultureInfo.InvariantCulture)
                    Op = If(key = "=", "", key) : Fresh = True
                Case Else
                    Display.Text = If(Fresh OrElse Display.Text = "0", key, Display.Text & key) : Fresh = False
            End Select
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    Public Class MonthCalendarSettings
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property CommandsBackgroundStyle As New ElementStyle
        Public ReadOnly Property NavigationBackgroundStyle As New ElementStyle
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DisplayMonth As Date
    End Class

    ''' <summary>A DateTimePicker; Value is the chosen date.</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property ButtonDropDown As New InputButtonSettings
        ''' <summary>
        ''' A plain holder: the drop-down is the DateTimePicker's own calendar, which none of these
        ''' settings reach, unlike DotNetBar's popup calendar.
        ''' </summary>
        Public ReadOnly Property MonthCalendar As New MonthCalendarSettings
        ''' <summary>
        ''' Setting it opens or closes nothing in this stub, while in DotNetBar it shows or hides
        ''' the popup calendar.
        ''' </summary>
        Public Property IsPopupCalendarOpen As Boolean
        Public Property Style As eDotNetBarStyle
        ''' <summary>
        ''' WatermarkText and WatermarkColor are never drawn in this stub, whereas DotNetBar shows
        ''' the watermark while no date is set.
        ''' </summary>
        Public Property WatermarkText As String
        Public Property WatermarkColor As Color

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
