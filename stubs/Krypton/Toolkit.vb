' Stand-in for ComponentFactory.Krypton.Toolkit (Krypton Toolkit), which no package registry serves:
' only the members lorviNor and lorviNorSetup call or their designers set, written from those callers.
' Each control inherits the matching WinForms control; the designers' appearance settings (StateCommon,
' Values, Palette...) are plain holders, and the colours come from the KryptonManager's palette.
Imports System.Collections.ObjectModel

Namespace ComponentFactory.Krypton.Toolkit

    Public Enum PaletteModeManager
        Office2010Silver
        Office2010Black
    End Enum

    Public Enum PaletteMode
        [Global]
        Office2007Blue
    End Enum

    <Flags>
    Public Enum PaletteDrawBorders
        Top = 1
        Bottom = 2
        Left = 4
        Right = 8
        TopBottomLeftRight = 15
    End Enum

    Public Enum ButtonEnabled
        Container
        [True]
        [False]
    End Enum

    Public Enum InheritBool
        Inherit
        [True]
        [False]
    End Enum

    Public Enum LabelStyle
        NormalControl
        TitleControl
        SuperTip
    End Enum

    Public Enum VisualOrientation
        Top
        Bottom
        Left
        Right
    End Enum

    Public Enum PaletteRelativeEdgeAlign
        Near
        Far
    End Enum

    Public Enum PaletteRelativeAlign
        Near
    End Enum

    Public Enum PaletteButtonOrientation
        FixedTop
        FixedBottom
        FixedLeft
        FixedRight
    End Enum

    Public Enum PaletteBackStyle
        PanelClient
        PanelAlternate
        GridDataCellSheet
        GridDataCellCustom1
    End Enum

    Public Enum PaletteButtonStyle
        Standalone
        BreadCrumb
    End Enum

    Public Enum PaletteButtonSpecStyle
        ArrowLeft
    End Enum

    Public Enum RelativePositionAlign
        Far
    End Enum

    Public Enum ButtonOrientation
        FixedTop
    End Enum

    Public Enum TabBorderStyle
        SquareOutsizeLarge
        SlantOutsizeBoth
    End Enum

    Public Enum HeaderStyle
        Primary
    End Enum

    Public Enum ButtonStyle
        BreadCrumb
    End Enum

    ''' <summary>A list that tells its owner when it changes, with the designers' AddRange.</summary>
    Public Class KryptonCollection(Of T)
        Inherits Collection(Of T)
        Private ReadOnly mChanged As Action

        Friend Sub New(Optional changed As Action = Nothing)
            mChanged = changed
        End Sub

        Public Sub AddRange(items As T())
            For Each item As T In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            mChanged?.Invoke()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mChanged?.Invoke()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            mChanged?.Invoke()
        End Sub
    End Class

    ''' <summary>Holds the global palette; switching it repaints every open form in its colours.</summary>
    Public Class KryptonManager
        Inherits Component
        Private Shared sMode As PaletteModeManager
        ' Back, header and header text colours of Office 2010 Silver, Office 2010 Black, Office 2007 Blue.
        Private Shared ReadOnly sColors As Color()() = {
            New Color() {Color.FromArgb(233, 236, 240), Color.FromArgb(205, 212, 222), Color.Black},
            New Color() {Color.FromArgb(150, 150, 150), Color.FromArgb(62, 62, 62), Color.White},
            New Color() {Color.FromArgb(191, 219, 255), Color.FromArgb(160, 195, 240), Color.FromArgb(21, 66, 139)}}

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property GlobalPaletteMode As PaletteModeManager
            Get
                Return sMode
            End Get
            Set(value As PaletteModeManager)
                sMode = value
                For Each f As Form In Application.OpenForms
                    Repaint(f)
                Next
            End Set
        End Property

        ''' <summary>Mono invalidates only one level of children, so every control is asked.</summary>
        Private Shared Sub Repaint(c As Control)
            c.Invalidate()
            For Each child As Control In c.Controls
                Repaint(child)
            Next
        End Sub

        ''' <summary>Part 0 is the back colour, 1 the header colour, 2 the header text colour.</summary>
        Friend Shared Function PaletteColor(mode As PaletteMode, part As Integer) As Color
            Return sColors(If(mode = PaletteMode.Office2007Blue, 2, CInt(sMode)))(part)
        End Function
    End Class

    ''' <summary>One appearance setting of a state (text, border or back); only GetBackColor1 is read.</summary>
    Public Class PaletteItem
        Public Property Color1 As Color
        Public Property Color2 As Color
        Public Property Font As Font
        Public Property MultiLine As InheritBool
        Public Property TextH As PaletteRelativeAlign
        Public Property DrawBorders As PaletteDrawBorders
        Public Property Rounding As Integer
        Public Property Width As Integer

        Public Function GetBackColor1(mode As PaletteMode) As Color
            Return If(Color1.IsEmpty, KryptonManager.PaletteColor(mode, 0), Color1)
        End Function
    End Class

    Public Class PaletteContent
        Inherits PaletteItem
        Public ReadOnly Property ShortText As New PaletteItem
        Public ReadOnly Property LongText As New PaletteItem
    End Class

    Public Class PaletteHeader
        Public ReadOnly Property Border As New PaletteItem
        Public ReadOnly Property Content As New PaletteContent
    End Class

    ''' <summary>StateCommon, StateNormal, StateActive... of a control, as the designers set them.</summary>
    Public Class PaletteState
        Inherits PaletteItem
        Public ReadOnly Property Back As New PaletteItem
        Public ReadOnly Property Border As New PaletteItem
        Public ReadOnly Property Page As New PaletteItem
        Public ReadOnly Property Panel As New PaletteItem
        Public ReadOnly Property ShortText As New PaletteItem
        Public ReadOnly Property LongText As New PaletteItem
        Public ReadOnly Property Content As New PaletteContent
        Public ReadOnly Property Header As New PaletteHeader
        Public ReadOnly Property HeaderPrimary As New PaletteHeader
    End Class

    Public Class ImageStates
        Public Property ImageNormal As Image
        Public Property ImagePressed As Image
        Public Property ImageTracking As Image
        Public Property ImageCheckedNormal As Image
        Public Property ImageCheckedPressed As Image
        Public Property ImageCheckedTracking As Image
    End Class

    ''' <summary>The Values of a label, button, check box or header: Text and Heading are the owner's Text.</summary>
    Public Class ContentValues
        Private ReadOnly mOwner As Control
        Private mImage As Image
        Public Property Description As String = ""
        Public Property ImageTransparentColor As Color
        Public ReadOnly Property ImageStates As New ImageStates

        Friend Sub New(owner As Control)
            mOwner = owner
        End Sub

        Public Property Text As String
            Get
                Return mOwner.Text
            End Get
            Set(value As String)
                mOwner.Text = value
            End Set
        End Property

        Public Property Heading As String
            Get
                Return mOwner.Text
            End Get
            Set(value As String)
                mOwner.Text = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                If TypeOf mOwner Is ButtonBase Then
                    DirectCast(mOwner, ButtonBase).Image = value
                    DirectCast(mOwner, ButtonBase).TextImageRelation = TextImageRelation.ImageBeforeText
                Else
                    ' A label draws the image itself, left of the text (see ContentLabel).
                    mOwner.Padding = New Padding(If(value Is Nothing, 0, value.Width + 3), 0, 0, 0)
                    mOwner.Invalidate()
                End If
            End Set
        End Property
    End Class

    ''' <summary>Shared helpers of the stand-ins: tooltips, flat buttons and the designers' text styles.</summary>
    Friend Module KryptonShared
        Friend ReadOnly Tips As New ToolTip With {.ShowAlways = True}

        Friend Sub SetTip(c As Control, title As String, body As String)
            Dim t As String = String.Join(vbCrLf, {title, body}.Where(Function(s) Not String.IsNullOrEmpty(s)))
            Tips.SetToolTip(c, If(t = "", Nothing, t))
        End Sub

        Friend Function FlatButton(Optional b As Button = Nothing) As Button
            b = If(b, New Button)
            b.FlatStyle = FlatStyle.Flat : b.AutoSize = True : b.Margin = New Padding(1)
            b.TextImageRelation = TextImageRelation.ImageBeforeText : b.UseMnemonic = False : b.TabStop = False
            b.FlatAppearance.BorderSize = 0
            Return b
        End Function

        ''' <summary>Shows a tab or page button as selected (white and bold) or not (the bar's colours).</summary>
        Friend Sub ShowSelected(b As Button, selected As Boolean)
            b.BackColor = If(selected, Color.White, Color.Empty)
            b.ForeColor = If(selected, Color.Black, Color.Empty)
            b.FlatAppearance.BorderSize = If(selected, 1, 0)
        End Sub

        ''' <summary>Gives a control the font and colour the designer set on its ShortText.</summary>
        Friend Sub ApplyText(c As Control, text As PaletteItem)
            If text.Font IsNot Nothing Then c.Font = text.Font
            If Not text.Color1.IsEmpty Then c.ForeColor = text.Color1
        End Sub
    End Module

    ''' <summary>A panel painted in the palette's back (Part 0) or header (Part 1) colours unless given its own.</summary>
    Public Class PalettePanel
        Inherits Panel
        Implements ISupportInitialize
        Private mBack As Color
        Friend Part As Integer
        Public Property PaletteMode As PaletteMode

        Protected Overridable Function OwnBackColor() As Color
            Return Color.Empty
        End Function

        ''' <summary>The palette painted with: this panel's own, else that of the nearest panel around it that has one.</summary>
        Private Function Mode() As PaletteMode
            Dim c As Control = Me
            While c IsNot Nothing
                If TypeOf c Is PalettePanel AndAlso DirectCast(c, PalettePanel).PaletteMode <> PaletteMode.Global Then Return DirectCast(c, PalettePanel).PaletteMode
                c = c.Parent
            End While
            Return PaletteMode.Global
        End Function

        Public Overrides Property BackColor As Color
            Get
                If Not mBack.IsEmpty Then Return mBack
                Dim own As Color = OwnBackColor()
                Return If(own.IsEmpty, KryptonManager.PaletteColor(Mode(), Part), own)
            End Get
            Set(value As Color)
                mBack = value
                Invalidate(True)
            End Set
        End Property

        Public Overrides Property ForeColor As Color
            Get
                Return If(Part = 1, KryptonManager.PaletteColor(Mode(), 2), MyBase.ForeColor)
            End Get
            Set(value As Color)
                MyBase.ForeColor = value
            End Set
        End Property

        ''' <summary>True between the designer's BeginInit and EndInit.</summary>
        Friend Initializing As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            Initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Initializing = False
            OnEndInit()
        End Sub

        Protected Overridable Sub OnEndInit()
        End Sub
    End Class

    Public Class KryptonPanel
        Inherits PalettePanel
        Public ReadOnly Property StateNormal As New PaletteState

        Protected Overrides Function OwnBackColor() As Color
            Return StateNormal.Color1
        End Function
    End Class

    Public Class KryptonForm
        Inherits Form
        Private mBack As Color
        Public ReadOnly Property StateCommon As New PaletteState
        Public ReadOnly Property StateActive As New PaletteState
        Public ReadOnly Property StateInactive As New PaletteState
        ''' <summary>
        ''' TextExtra and the three states are only stored, and the caption is the plain Form's own.
        ''' KryptonForm draws a themed caption, with TextExtra after the title.
        ''' </summary>
        Public Property TextExtra As String = ""

        Public Overrides Property BackColor As Color
            Get
                Return If(mBack.IsEmpty, KryptonManager.PaletteColor(PaletteMode.Global, 0), mBack)
            End Get
            Set(value As Color)
                mBack = value
                Invalidate(True)
            End Set
        End Property
    End Class

    ''' <summary>A label whose Values.Image is drawn left of the text (Mono would draw it under the text).</summary>
    Public Class ContentLabel
        Inherits Label
        Public ReadOnly Property Values As ContentValues
        Public ReadOnly Property StateCommon As New PaletteState

        Public Sub New()
            Values = New ContentValues(Me)
            AutoSize = True
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyText(Me, StateCommon.ShortText)
            ApplyText(Me, StateCommon.Content.ShortText)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim img As Image = Values.Image
            If img IsNot Nothing Then e.Graphics.DrawImage(img, 1, Math.Max(0, (Height - img.Height) \ 2), img.Width, img.Height)
        End Sub
    End Class

    Public Class KryptonLabel
        Inherits ContentLabel
        ''' <summary>
        ''' LabelStyle is only stored and changes nothing drawn. In Krypton it picks the label's
        ''' font and colours from the palette.
        ''' </summary>
        Public Property LabelStyle As LabelStyle
    End Class

    ''' <summary>A header strip; Values.Heading is its Text. Used alone (status bar) and inside KryptonHeaderGroup.</summary>
    Public Class KryptonHeader
        Inherits ContentLabel
    End Class

    Public Class KryptonButton
        Inherits Button
        Public ReadOnly Property Values As ContentValues
        Public ReadOnly Property StateCommon As New PaletteState
        ''' <summary>
        ''' ButtonStyle is only stored. Every KryptonButton draws as a plain Button, coloured only
        ''' by what OnCreateControl copies from StateCommon.
        ''' </summary>
        Public Property ButtonStyle As ButtonStyle

        Public Sub New()
            Values = New ContentValues(Me)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyText(Me, StateCommon.Content.ShortText)
            If Not StateCommon.Back.Color1.IsEmpty Then BackColor = StateCommon.Back.Color1
        End Sub
    End Class

    Public Class KryptonCheckBox
        Inherits CheckBox
        Public ReadOnly Property Values As ContentValues
        Public ReadOnly Property StateCommon As New PaletteState

        Public Sub New()
            Values = New ContentValues(Me)
            AutoSize = True
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ApplyText(Me, StateCommon.ShortText)
        End Sub
    End Class

    Public Class KryptonRichTextBox
        Inherits RichTextBox
    End Class

    Public Class KryptonMaskedTextBox
        Inherits MaskedTextBox
        Public ReadOnly Property StateCommon As New PaletteState

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            If StateCommon.Content.Font IsNot Nothing Then Font = StateCommon.Content.Font
        End Sub
    End Class

    Public Class KryptonListItem
        Inherits Component
    End Class

    Public NotInheritable Class KryptonMessageBox
        Private Sub New()
        End Sub

        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            ' Shows the standard WinForms MessageBox. Krypton's KryptonMessageBox shows its own
            ' form, drawn in the current palette.
            Return MessageBox.Show(text, caption, buttons, icon)
        End Function
    End Class

    ''' <summary>A button on a ribbon, header group or navigator bar; View is the control that shows it.</summary>
    Public Class ButtonSpec
        Inherits Component
        Private mText As String = "", mExtraText As String = "", mImage As Image, mVisible As Boolean = True
        Private mEnabled As ButtonEnabled, mTipTitle As String, mTipBody As String
        Friend ReadOnly View As Button = FlatButton(New SpecButton)
        Public Event Click As EventHandler
        Public Property ToolTipImage As Image
        ''' <summary>
        ''' ToolTipImage and ToolTipStyle are ignored, and SetTip shows only the title and body
        ''' text.
        ''' </summary>
        Public Property ToolTipStyle As LabelStyle
        Public Property UniqueName As String
        Public Property Style As PaletteButtonStyle
        Public Property Type As PaletteButtonSpecStyle
        Public Property Edge As PaletteRelativeEdgeAlign
        Public Property Orientation As PaletteButtonOrientation
        ''' <summary>Shown under the button after Click.</summary>
        Public Property ContextMenuStrip As ContextMenuStrip

        Public Sub New()
            AddHandler View.Click, Sub()
                                       RaiseEvent Click(Me, EventArgs.Empty)
                                       ContextMenuStrip?.Show(View, 0, View.Height)
                                   End Sub
        End Sub

        Private Sub Sync()
            ' The art is blank here, so a button without text shows its tooltip to be seen at all.
            View.Text = If((mText & mExtraText).Trim() = "", mTipBody, (mText & " " & mExtraText).Trim())
            ' One with no tooltip either is framed, as a flat button shows, so it is seen too.
            View.FlatAppearance.BorderSize = If(String.IsNullOrEmpty(View.Text), 1, 0)
            View.Image = mImage
            View.Visible = mVisible
            View.Enabled = mEnabled <> ButtonEnabled.False
            SetTip(View, mTipTitle, mTipBody)
        End Sub

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                Sync()
            End Set
        End Property

        Public Property ExtraText As String
            Get
                Return mExtraText
            End Get
            Set(value As String)
                mExtraText = value
                Sync()
            End Set
        End Property

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Sync()
            End Set
        End Property

        Public Property Enabled As ButtonEnabled
            Get
                Return mEnabled
            End Get
            Set(value As ButtonEnabled)
                mEnabled = value
                Sync()
            End Set
        End Property

        Public Property ToolTipTitle As String
            Get
                Return mTipTitle
            End Get
            Set(value As String)
                mTipTitle = value
                Sync()
            End Set
        End Property

        Public Property ToolTipBody As String
            Get
                Return mTipBody
            End Get
            Set(value As String)
                mTipBody = value
                Sync()
            End Set
        End Property
    End Class

    ''' <summary>A button spec's view: squeezed (AutoEllipsis), its text stays on one line, cut short.</summary>
    Friend Class SpecButton
        Inherits Button

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not AutoEllipsis Then MyBase.OnPaint(e) : Return
            e.Graphics.Clear(If(ClientRectangle.Contains(PointToClient(MousePosition)), SystemColors.ControlLight, BackColor))
            Dim t As String = Text
            While t.Length > 1 AndAlso e.Graphics.MeasureString(t & "…", Font).Width > Width - 2
                t = t.Remove(t.Length - 1)
            End While
            Using f As New StringFormat(StringFormatFlags.NoWrap) With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center},
                    b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                e.Graphics.DrawString(If(t = Text, t, t.TrimEnd() & "…"), Font, b, ClientRectangle, f)
            End Using
        End Sub
    End Class

    Public Class ButtonSpecAny
        Inherits ButtonSpec
    End Class

    Public Class ButtonSpecHeaderGroup
        Inherits ButtonSpec
    End Class

    ''' <summary>A group with a primary header (heading, image, button specs) over Panel, and an optional secondary header.</summary>
    Public Class KryptonHeaderGroup
        Inherits PalettePanel
        Private ReadOnly mPrimary As New KryptonHeader With {.AutoSize = False, .Dock = DockStyle.Fill}
        Private ReadOnly mSecondary As New KryptonHeader With {.AutoSize = False, .Height = 22}
        Private ReadOnly mSpecs As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False}
        Private mSecondaryVisible As Boolean = True
        Public ReadOnly Property Panel As New KryptonPanel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property ButtonSpecs As New KryptonCollection(Of ButtonSpecHeaderGroup)(AddressOf ShowSpecs)
        Public ReadOnly Property StateCommon As New PaletteState
        Public ReadOnly Property StateNormal As New PaletteState
        ''' <summary>
        ''' Ignored here: each ButtonSpec sets its own tooltip in Sync whenever it has a title or
        ''' body. Krypton shows button spec tooltips only when this is True, and it defaults to
        ''' False.
        ''' </summary>
        Public Property AllowButtonSpecToolTips As Boolean
        ''' <summary>
        ''' GroupBackStyle is only stored. The back colour comes from PalettePanel's palette lookup
        ''' instead.
        ''' </summary>
        Public Property GroupBackStyle As PaletteBackStyle
        Public Property HeaderPositionSecondary As VisualOrientation = VisualOrientation.Bottom

        Public Sub New()
            Dim bar As New PalettePanel With {.Part = 1, .Dock = DockStyle.Top, .Height = 26}
            bar.Controls.Add(mPrimary)
            bar.Controls.Add(mSpecs)
            AddHandler bar.Layout, Sub() FitSpecs(bar.ClientSize.Width)
            AddHandler bar.SizeChanged, Sub() FitSpecs(bar.ClientSize.Width)
            Controls.Add(Panel)
            Controls.Add(mSecondary)
            Controls.Add(bar)
        End Sub

        Public ReadOnly Property ValuesPrimary As ContentValues
            Get
                Return mPrimary.Values
            End Get
        End Property

        Public ReadOnly Property ValuesSecondary As ContentValues
            Get
                Return mSecondary.Values
            End Get
        End Property

        Public Property HeaderVisibleSecondary As Boolean
            Get
                Return mSecondaryVisible
            End Get
            Set(value As Boolean)
                mSecondaryVisible = value
                ShowSecondary()
            End Set
        End Property

        Private Sub ShowSecondary()
            mSecondary.Dock = If(HeaderPositionSecondary = VisualOrientation.Top, DockStyle.Top, DockStyle.Bottom)
            mSecondary.Visible = mSecondaryVisible AndAlso mSecondary.Text <> ""
        End Sub

        Private Sub ShowSpecs()
            mSpecs.Controls.Clear()
            For Each s As ButtonSpec In ButtonSpecs
                mSpecs.Controls.Add(s.View)
            Next
        End Sub

        ''' <summary>Buttons wider in all than the header share its width (the narrow ones keep theirs),
        ''' their text cut short with an ellipsis, so that every one stays on screen.</summary>
        Private Sub FitSpecs(room As Integer)
            ' A button's own width from its text and image (what Mono reports follows the size it was given).
            Dim ownWidth = Function(b As Button) TextRenderer.MeasureText(b.Text, b.Font).Width + If(b.Image Is Nothing, 0, b.Image.Width + 4) + 12
            Dim views = ButtonSpecs.Where(Function(s) s.Visible).Select(Function(s) s.View).OrderBy(ownWidth).ToList()
            For i As Integer = 0 To views.Count - 1
                Dim own As Integer = ownWidth(views(i))
                Dim w As Integer = Math.Max(Math.Min(own, room \ (views.Count - i) - 2), 8)
                views(i).AutoSize = False
                views(i).AutoEllipsis = w < own
                views(i).Size = New Size(w, 24)
                room -= w + 2
            Next
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            For Each st As PaletteState In {StateCommon, StateNormal}
                ApplyText(mPrimary, st.HeaderPrimary.Content.ShortText)
            Next
            ShowSecondary()
        End Sub
    End Class

    ''' <summary>An entry of a Krypton context menu (the ribbon's application menu); MenuItem is how it shows.</summary>
    Public MustInherit Class KryptonContextMenuItemBase
        Inherits Component
        Friend MustOverride Function MenuItem() As ToolStripItem
    End Class

    Public Class KryptonContextMenuItem
        Inherits KryptonContextMenuItemBase
        Public Event Click As EventHandler
        Public Property Text As String = ""
        Public Property Image As Image
        Public Property Enabled As Boolean = True
        Public Property ShortcutKeys As Keys

        Friend Overrides Function MenuItem() As ToolStripItem
            Return New ToolStripMenuItem(Text, Image, Sub() RaiseEvent Click(Me, EventArgs.Empty)) With {
                .Enabled = Enabled, .ShortcutKeys = ShortcutKeys}
        End Function
    End Class

    Public Class KryptonContextMenuSeparator
        Inherits KryptonContextMenuItemBase

        Friend Overrides Function MenuItem() As ToolStripItem
            Return New ToolStripSeparator
        End Function
    End Class

    Public Class KryptonContextMenuItems
        Inherits Component
        Public ReadOnly Property Items As New KryptonCollection(Of KryptonContextMenuItemBase)
    End Class

    Public Class KryptonContextMenuLinkLabel
        Inherits Component
        Public Property ExtraText As String
    End Class

End Namespace
