' Stand-in for the DevComponents.DotNetBar (DotNetBar for Windows Forms) controls, which no package
' registry serves: only the members lorviNor and lorviNorSetup call or their designers set, written
' from those callers. Each control inherits the matching WinForms control.
Imports DevComponents.Editors

Namespace DevComponents.DotNetBar

    Public Class ButtonX
        Inherits Button
        ''' <summary>
        ''' ColorTable and Style are only stored here; the library's ButtonX draws itself in the
        ''' chosen colour scheme, but this stub paints as a plain WinForms Button.
        ''' </summary>
        Public Property ColorTable As eButtonColor
        Public Property Style As eDotNetBarStyle
    End Class

    Public Class PanelEx
        Inherits Panel
        Public ReadOnly Property Style As New ItemStyle
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        Protected Overrides Sub OnPaintBackground(e As PaintEventArgs)
            MyBase.OnPaintBackground(e)
            If Not Style.BackColor1.Color.IsEmpty Then
                Using b As New SolidBrush(Style.BackColor1.Color)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
            If Style.Border = eBorderType.SingleLine Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A row of ListBoxAdv. TextColor is drawn; MouseMove/MouseLeave are raised by the list.</summary>
    Public Class ListBoxItem
        Public Property Text As String
        Public Property Tag As Object
        Public Property Tooltip As String
        Public Property TextColor As Color = SystemColors.ControlText
        Public Property BackColors As Color()
        Public Property Image As Image
        Public Event MouseMove As MouseEventHandler
        Public Event MouseLeave As EventHandler
        Friend Sub RaiseMouseMove(e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub
        Friend Sub RaiseMouseLeave()
            RaiseEvent MouseLeave(Me, EventArgs.Empty)
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>A ListBox of ListBoxItem rows (image and coloured text); clicking a row selects it
    ''' and raises ItemClick.</summary>
    Public Class ListBoxAdv
        Inherits ListBox
        Private Hot As ListBoxItem
        Private ReadOnly Tip As New ToolTip
        Public Event ItemClick As EventHandler
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property AutoScroll As Boolean
        Public Property CheckStateMember As String
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property Images As ImageList
        Public Property ItemTemplate As LabelItem
        Public Property Style As eDotNetBarStyle

        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
            ItemHeight = 22
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index < 0 OrElse e.Index >= Items.Count Then Exit Sub
            Dim it = TryCast(Items(e.Index), ListBoxItem)
            Dim sel = (e.State And DrawItemState.Selected) <> 0
            Dim back = If(sel, SystemColors.Highlight, If(it IsNot Nothing AndAlso it.BackColors IsNot Nothing AndAlso it.BackColors.Length > 0, it.BackColors(0), BackColor))
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            Dim x = e.Bounds.X + 2
            If it IsNot Nothing AndAlso it.Image IsNot Nothing Then
                e.Graphics.DrawImage(it.Image, x, e.Bounds.Y + 3, 16, 16) : x += 20
            End If
            Dim fore = If(sel, SystemColors.HighlightText, If(it IsNot Nothing, it.TextColor, ForeColor))
            TextRenderer.DrawText(e.Graphics, Items(e.Index).ToString(), Font, New Rectangle(x, e.Bounds.Y, e.Bounds.Right - x, e.Bounds.Height), fore, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim i = IndexFromPoint(e.Location)
            Dim it = If(i >= 0 AndAlso i < Items.Count, TryCast(Items(i), ListBoxItem), Nothing)
            If it IsNot Hot Then
                If Hot IsNot Nothing Then Hot.RaiseMouseLeave()
                Hot = it
                Tip.SetToolTip(Me, If(it IsNot Nothing, it.Tooltip, Nothing))
            End If
            If it IsNot Nothing Then it.RaiseMouseMove(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnMouseLeave(e As EventArgs)
            MyBase.OnMouseLeave(e)
            If Hot IsNot Nothing Then Hot.RaiseMouseLeave() : Hot = Nothing : Invalidate()
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim i = IndexFromPoint(e.Location)
            If i >= 0 AndAlso i < Items.Count Then
                SelectedIndex = i
                RaiseEvent ItemClick(Items(i), EventArgs.Empty)
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Tip.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    Public Class DataGridViewX
        Inherits DataGridView
    End Class

    Public Class CheckBoxX
        Inherits CheckBox
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public Property CheckValue As Object
        Public Property Style As eDotNetBarStyle
    End Class

    ''' <summary>A TextBox; ButtonCustom shows as a small button at its right that raises
    ''' ButtonCustomClick.</summary>
    Public Class TextBoxX
        Inherits TextBox
        ' A bordered label: Mono draws no text on a Button this short.
        Private ReadOnly Btn As New Label With {.Name = "ButtonCustom", .Dock = DockStyle.Right, .Width = 24, .Visible = False, .Cursor = Cursors.Hand, .Text = "...",
            .BorderStyle = BorderStyle.FixedSingle, .TextAlign = ContentAlignment.MiddleCenter, .ImageAlign = ContentAlignment.MiddleCenter, .BackColor = SystemColors.Control}
        Public ReadOnly Property Border As New ElementStyle
        Public ReadOnly Property ButtonCustom As New InputButtonSettings
        ''' <summary>
        ''' WatermarkText and WatermarkColor are stored but never drawn, so an empty box shows no
        ''' hint text in this stub, unlike the library's TextBoxX, which shows the watermark while
        ''' the box is empty.
        ''' </summary>
        Public Property WatermarkText As String
        Public Property WatermarkColor As Color
        Public Property PreventEnterBeep As Boolean
        Public Event ButtonCustomClick As EventHandler

        Public Sub New()
            Controls.Add(Btn)
            AddHandler Btn.Click, Sub() RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
            ButtonCustom.Changed = Sub()
                                       Btn.Visible = ButtonCustom.Visible
                                       Btn.Image = ButtonCustom.Image
                                       Btn.Text = If(ButtonCustom.Image Is Nothing, If(ButtonCustom.Text, "..."), ButtonCustom.Text)
                                   End Sub
        End Sub
    End Class

    ''' <summary>A ComboBox of ComboItem entries (shown by their Text). ToString returns the shown
    ''' text, so "" means nothing is chosen or typed.</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        ''' <summary>
        ''' The watermark settings are only stored; unlike the library's ComboBoxEx, this stub draws
        ''' no hint text when nothing is chosen.
        ''' </summary>
        Public Property WatermarkText As String
        Public Property WatermarkColor As Color
        Public Property WatermarkFont As Font
        Public Property FocusHighlightColor As Color
        Public Property DisabledBackColor As Color
        Public Property DisabledForeColor As Color
        Public Property Style As eDotNetBarStyle
        ' The designers ask for owner drawing the vendor did itself; the stand-in keeps normal drawing.
        Public Shadows Property DrawMode As DrawMode

        ' Items show (and sort by) their FormatString text.
        Public Sub New()
            FormattingEnabled = True
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>A flat progress bar (0 to 100) that draws its Text over the bar while TextVisible.</summary>
    Public Class ProgressBarX
        Inherits Control
        Private mValue As Integer
        Private mTextVisible As Boolean = True
        Public ReadOnly Property BackgroundStyle As New ElementStyle

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property Value As Integer
            Get
                Return mValue
            End Get
            Set(v As Integer)
                ' The range is fixed at 0 to 100 because this stub has no Minimum or Maximum,
                ' unlike the library's ProgressBarX; for example, setting 150 stores 100 and
                ' setting -5 stores 0.
                mValue = Math.Max(0, Math.Min(100, v)) : Invalidate()
            End Set
        End Property

        Public Property TextVisible As Boolean
            Get
                Return mTextVisible
            End Get
            Set(v As Boolean)
                mTextVisible = v : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e) : Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim r = ClientRectangle
            e.Graphics.FillRectangle(SystemBrushes.ControlLightLight, r)
            e.Graphics.FillRectangle(Brushes.LightGreen, New Rectangle(r.X, r.Y, r.Width * mValue \ 100, r.Height))
            ControlPaint.DrawBorder(e.Graphics, r, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            If mTextVisible Then TextRenderer.DrawText(e.Graphics, Text, Font, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
        End Sub
    End Class

End Namespace
