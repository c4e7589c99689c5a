' Stand-in for ComponentFactory.Krypton.Navigator (Krypton Navigator), which no package registry serves:
' only the members lorviNor and lorviNorSetup call or their designers set, written from those callers.
' The navigator shows its selected page, and by NavigatorMode a header (selected page's title and the
' button specs) and/or a bar of check buttons, one per visible page.
Imports ComponentFactory.Krypton.Toolkit

Namespace ComponentFactory.Krypton.Navigator

    Public Enum NavigatorMode
        Panel
        Group
        HeaderGroup
        HeaderBarCheckButtonHeaderGroup
        BarCheckButtonGroupOutside
    End Enum

    Public Enum ButtonDisplay
        Logic
        Hide
    End Enum

    Public Enum ButtonDisplayLogic
        None
    End Enum

    Public Enum CloseButtonAction
        None
    End Enum

    Public Enum MapKryptonPageText
        Text
    End Enum

    Public Enum BarItemSizing
        Individual
    End Enum

    Public Enum BarMultiline
        Exactline
    End Enum

    Public Enum PaletteNavButtonSpecStyle
        ArrowLeft
    End Enum

    Public Class ButtonSpecNavigator
        Inherits ButtonSpec
        Public Property TypeRestricted As PaletteNavButtonSpecStyle
    End Class

    Public Class NavigatorBar
        ''' <summary>
        ''' Of these bar settings, Relayout reads only BarOrientation and BarMinimumHeight. In
        ''' Krypton, BarMapText picks which page text a bar item shows, and the others set item
        ''' sizing, alignment, orientation, multiline wrapping and tab borders.
        ''' </summary>
        Public Property BarMapText As MapKryptonPageText
        Public Property BarMinimumHeight As Integer
        Public Property BarMultiline As BarMultiline
        Public Property BarOrientation As VisualOrientation
        Public Property ItemAlignment As RelativePositionAlign
        Public Property ItemOrientation As ButtonOrientation
        Public Property ItemSizing As BarItemSizing
        Public Property TabBorderStyle As TabBorderStyle
    End Class

    Public Class NavigatorButton
        Public ReadOnly Property ButtonSpecs As KryptonCollection(Of ButtonSpecNavigator)
        Public Property ButtonDisplayLogic As ButtonDisplayLogic
        ''' <summary>
        ''' These button settings are never read: this stub makes no close, context, previous or
        ''' next button, while Krypton's navigator shows those buttons and acts on them as these
        ''' settings say.
        ''' </summary>
        Public Property CloseButtonAction As CloseButtonAction
        Public Property CloseButtonDisplay As ButtonDisplay
        Public Property ContextButtonDisplay As ButtonDisplay
        Public Property NextButtonDisplay As ButtonDisplay
        Public Property PreviousButtonDisplay As ButtonDisplay

        Friend Sub New(changed As Action)
            ButtonSpecs = New KryptonCollection(Of ButtonSpecNavigator)(changed)
        End Sub
    End Class

    Public Class NavigatorHeader
        Public Property HeaderPositionBar As VisualOrientation
        Public Property HeaderStyleBar As HeaderStyle
        ''' <summary>
        ''' Stored but ignored: only one header is built here, while Krypton can also show a
        ''' secondary header.
        ''' </summary>
        Public Property HeaderVisibleSecondary As Boolean = True
    End Class

    Public Class NavigatorToolTips
        ''' <summary>
        ''' Neither flag is read: Relayout passes each page button's tooltip title and body to
        ''' SetTip whatever these say, where Krypton shows page and button spec tooltips only when
        ''' they are allowed.
        ''' </summary>
        Public Property AllowButtonSpecToolTips As Boolean
        Public Property AllowPageToolTips As Boolean
    End Class

    ''' <summary>A page of a navigator. Visible says whether the navigator offers it (its bar button).</summary>
    Public Class KryptonPage
        Inherits PalettePanel
        Private mVisible As Boolean = True, mImageSmall As Image
        Friend Navigator As KryptonNavigator
        Public ReadOnly Property StateCommon As New PaletteState
        Public ReadOnly Property StateNormal As New PaletteState
        Public ReadOnly Property StateDisabled As New PaletteState
        Public Property AutoHiddenSlideSize As Size
        Public Property Flags As Integer
        Public Property LastVisibleSet As Boolean
        Public Property ImageMedium As Image
        Public Property ImageLarge As Image
        Public Property TextDescription As String = ""
        Public Property TextTitle As String = ""
        Public Property ToolTipTitle As String
        Public Property ToolTipBody As String
        Public Property ToolTipImage As Image
        Public Property ToolTipStyle As LabelStyle
        Public Property UniqueName As String

        Protected Overrides Function OwnBackColor() As Color
            Return If(StateCommon.Page.Color1.IsEmpty, StateNormal.Panel.Color1, StateCommon.Page.Color1)
        End Function

        Public Shadows Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Navigator Is Nothing Then MyBase.Visible = value Else Navigator.Relayout()
            End Set
        End Property

        Public Property ImageSmall As Image
            Get
                Return mImageSmall
            End Get
            Set(value As Image)
                mImageSmall = value
                Navigator?.Relayout()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Navigator?.Relayout()
        End Sub

        Friend Sub Display(shown As Boolean)
            MyBase.Visible = shown
        End Sub
    End Class

    Public Class KryptonNavigator
        Inherits PalettePanel
        Private ReadOnly mClient As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly mHeader As New PalettePanel With {.Part = 1, .Dock = DockStyle.Top, .Height = 28}
        Private ReadOnly mTitle As New KryptonHeader With {.AutoSize = False, .Dock = DockStyle.Fill}
        Private ReadOnly mHeaderSpecs As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False}
        Private ReadOnly mBar As New FlowLayoutPanel With {.WrapContents = False}
        Private ReadOnly mBarBack As New PalettePanel With {.Part = 1}
        Private ReadOnly mPageButtons As New Dictionary(Of KryptonPage, System.Windows.Forms.Button)
        Private mSelected As KryptonPage, mMode As NavigatorMode, mLayingOut As Boolean
        Public Event Initialized As EventHandler
        Public ReadOnly Property Pages As New KryptonCollection(Of KryptonPage)(AddressOf Relayout)
        Public ReadOnly Property Button As New NavigatorButton(AddressOf Relayout)
        Public ReadOnly Property Bar As New NavigatorBar
        Public ReadOnly Property Header As New NavigatorHeader
        Public ReadOnly Property ToolTips As New NavigatorToolTips
        Public ReadOnly Property StateCommon As New PaletteState
        ''' <summary>
        ''' Ignored here, while Krypton lets the user drag pages into a new order when this is set.
        ''' </summary>
        Public Property AllowPageReorder As Boolean
        ''' <summary>
        ''' Ignored here, since a page's back colour comes from its own StateCommon and StateNormal
        ''' settings in OwnBackColor. Krypton uses this style to draw the page background.
        ''' </summary>
        Public Property PageBackStyle As PaletteBackStyle

        Public Sub New()
            mBar.Dock = DockStyle.Fill
            mBarBack.Controls.Add(mBar)
            mHeader.Controls.Add(mTitle)
            mHeader.Controls.Add(mHeaderSpecs)
            AddHandler mClient.Layout, Sub() FitPage()
            AddHandler mClient.Paint, Sub(o, e) If mClient.Padding.Left > 0 Then ControlPaint.DrawBorder(e.Graphics, mClient.ClientRectangle, Color.Black, ButtonBorderStyle.Solid)
            Controls.Add(mClient)
            Controls.Add(mBarBack)
            Controls.Add(mHeader)
            Relayout()
        End Sub

        Public Property NavigatorMode As NavigatorMode
            Get
                Return mMode
            End Get
            Set(value As NavigatorMode)
                mMode = value
                Relayout()
            End Set
        End Property

        Public Property SelectedPage As KryptonPage
            Get
                Return mSelected
            End Get
            Set(value As KryptonPage)
                mSelected = value
                Relayout()
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return Pages.IndexOf(mSelected)
            End Get
            Set(value As Integer)
                SelectedPage = If(value >= 0 AndAlso value < Pages.Count, Pages(value), Nothing)
            End Set
        End Property

        Protected Overrides Sub OnEndInit()
            Relayout()
            RaiseEvent Initialized(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Sizes the selected page to the client area, once that has its real size: not while the
        ''' designer sets the pages up, so that their children anchor to the page size the designer gives.</summary>
        Private Sub FitPage()
            Dim b As Integer = mClient.Padding.Left
            If Not Initializing Then mSelected?.SetBounds(b, b, mClient.ClientSize.Width - 2 * b, mClient.ClientSize.Height - 2 * b)
        End Sub

        ''' <summary>Puts the pages, the page buttons and the button specs where the mode shows them.</summary>
        Friend Sub Relayout()
            If mLayingOut Then Return
            mLayingOut = True
            Dim shown As List(Of KryptonPage) = Pages.Where(Function(p) p.Visible).ToList()
            If Not shown.Contains(mSelected) Then mSelected = shown.FirstOrDefault()
            For Each p As KryptonPage In Pages
                p.Navigator = Me
                If p.Parent IsNot mClient Then mClient.Controls.Add(p)
                p.Display(p Is mSelected)
            Next
            If IsHandleCreated Then FitPage()
            Dim withHeader As Boolean = mMode = NavigatorMode.HeaderGroup OrElse mMode = NavigatorMode.HeaderBarCheckButtonHeaderGroup
            Dim withBar As Boolean = mMode = NavigatorMode.BarCheckButtonGroupOutside OrElse mMode = NavigatorMode.HeaderBarCheckButtonHeaderGroup
            ' A border painted, not BorderStyle: Mono remakes a panel's window when that changes, and
            ' the remade child windows lose their z-order (the start page's labels came over a view).
            mClient.Padding = New Padding(If(mMode = NavigatorMode.Panel, 0, 1))
            mClient.Invalidate()
            mHeader.Visible = withHeader
            mBarBack.Visible = withBar
            mTitle.Text = If(mSelected Is Nothing, "", If(mSelected.TextTitle = "", mSelected.Text, mSelected.TextTitle))
            mTitle.Values.Image = mSelected?.ImageSmall
            mBar.Controls.Clear()
            For Each p As KryptonPage In shown
                If Not mPageButtons.ContainsKey(p) Then
                    Dim page As KryptonPage = p
                    mPageButtons(p) = FlatButton()
                    AddHandler mPageButtons(p).Click, Sub() SelectedPage = page
                End If
                Dim b As System.Windows.Forms.Button = mPageButtons(p)
                ' The art is blank here, so a page without text shows its tooltip to be seen at all.
                b.Text = If(p.Text = "", p.ToolTipBody, p.Text)
                b.Image = p.ImageSmall
                ShowSelected(b, p Is mSelected)
                SetTip(b, p.ToolTipTitle, p.ToolTipBody)
                mBar.Controls.Add(b)
            Next
            Dim specHost As Control = If(withHeader, mHeaderSpecs, If(withBar, CType(mBar, Control), Nothing))
            For Each s As ButtonSpec In Button.ButtonSpecs
                s.View.Parent = specHost
            Next
            Dim side As VisualOrientation = If(withHeader, Header.HeaderPositionBar, Bar.BarOrientation)
            mBarBack.Dock = CType(side + 1, DockStyle)
            Dim across As Boolean = side = VisualOrientation.Left OrElse side = VisualOrientation.Right
            mBar.FlowDirection = If(across, FlowDirection.TopDown, FlowDirection.LeftToRight)
            Dim widest As Integer = 24
            For Each c As Control In mBar.Controls
                c.AutoSize = True
                widest = Math.Max(widest, If(across, c.PreferredSize.Width, c.PreferredSize.Height) + 2)
            Next
            If across Then
                mBarBack.Width = widest
                For Each c As Control In mBar.Controls
                    c.AutoSize = False
                    c.Width = widest - 2
                Next
            Else
                mBarBack.Height = Math.Max(widest, Bar.BarMinimumHeight)
            End If
            mLayingOut = False
        End Sub
    End Class

End Namespace
