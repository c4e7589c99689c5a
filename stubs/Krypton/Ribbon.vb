' Stand-in for ComponentFactory.Krypton.Ribbon (Krypton Ribbon), which no package registry serves:
' only the members lorviNor calls or its designer sets, written from those callers. A plain WinForms
' rendering: a top strip with the application button, the QAT buttons, one button per visible tab and
' the button specs, over the selected tab's groups, whose items are real buttons and combo boxes.
Imports ComponentFactory.Krypton.Toolkit

Namespace ComponentFactory.Krypton.Ribbon

    Public Enum GroupButtonType
        Push
        Check
        Split
    End Enum

    Public Class RibbonStrings
        Public Property RecentDocuments As String = "Recent Documents"
    End Class

    Public Class KryptonRibbonRecentDoc
        Inherits Component
        Public Event Click As EventHandler
        Public Property Text As String = ""
        Public Property Tag As Object

        Friend Sub PerformClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The application button; View opens the menu of AppButtonMenuItems and AppButtonRecentDocs.</summary>
    Public Class RibbonAppButton
        Private mImage As Image, mText As String = "File", mVisible As Boolean = True
        Friend ReadOnly View As Button = FlatButton()
        Public Property AppButtonMinRecentSize As Size
        Public ReadOnly Property AppButtonMenuItems As New KryptonCollection(Of KryptonContextMenuItemBase)
        Public ReadOnly Property AppButtonRecentDocs As New KryptonCollection(Of KryptonRibbonRecentDoc)

        Friend Sub New()
            View.BackColor = Color.FromArgb(43, 87, 154)
            View.ForeColor = Color.White
            Sync()
        End Sub

        Private Sub Sync()
            View.Text = mText
            View.Image = If(mImage Is Nothing, Nothing, New Bitmap(mImage, 20, 20))
            View.Visible = mVisible
        End Sub

        Public Property AppButtonImage As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                Sync()
            End Set
        End Property

        Public Property AppButtonText As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                Sync()
            End Set
        End Property

        Public Property AppButtonVisible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Sync()
            End Set
        End Property
    End Class

    Public Class KryptonRibbonQATButton
        Inherits Component
        Private mImage As Image, mText As String = "", mEnabled As Boolean = True, mVisible As Boolean = True
        Private mTipTitle As String, mTipBody As String
        Friend ReadOnly View As Button = FlatButton()
        Public Event Click As EventHandler
        ''' <summary>
        ''' ToolTipImage and ToolTipStyle are only stored here, and the tooltip shows the title and
        ''' body as plain text. Krypton draws the image and the chosen style in its own tooltip.
        ''' </summary>
        Public Property ToolTipImage As Image
        Public Property ToolTipStyle As LabelStyle

        Public Sub New()
            AddHandler View.Click, Sub() RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Private Sub Sync()
            View.Image = mImage
            ' The quick access button shows its Text beside the image here. Krypton's quick access
            ' toolbar shows only the image, and uses the text for the tooltip and the customize
            ' menu.
            View.Text = mText
            View.Enabled = mEnabled
            View.Visible = mVisible
            SetTip(View, If(mTipTitle, mText), mTipBody)
        End Sub

        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                Sync()
            End Set
        End Property

        Public Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value
                Sync()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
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

    ''' <summary>An item of a group container; View is its control, Large says whether it shows large (Triple).</summary>
    Public MustInherit Class KryptonRibbonGroupItem
        Inherits Component
        Private mVisible As Boolean = True, mEnabled As Boolean = True
        Friend View As Control
        Friend Large As Boolean

        Friend Overridable Sub Sync()
        End Sub

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                View.Visible = value
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                View.Enabled = value
            End Set
        End Property
    End Class

    ''' <summary>A push, check or split button. A check button toggles Checked before raising Click; the
    ''' arrow part of a split button shows its ContextMenuStrip.</summary>
    Public Class KryptonRibbonGroupButton
        Inherits KryptonRibbonGroupItem
        Private ReadOnly mMain As Button = FlatButton(), mArrow As Button = FlatButton()
        Private ReadOnly mPanel As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(1)}
        Private mType As GroupButtonType, mChecked As Boolean, mText1 As String = "", mText2 As String = "", mLarge As Image, mSmall As Image
        Private mTipTitle As String, mTipBody As String
        Public Event Click As EventHandler
        Public Property ContextMenuStrip As ContextMenuStrip
        ''' <summary>
        ''' As on the quick access buttons, ToolTipImage and ToolTipStyle are ignored, so the
        ''' tooltip is the title and body text alone.
        ''' </summary>
        Public Property ToolTipImage As Image
        Public Property ToolTipStyle As LabelStyle

        Public Sub New()
            View = mPanel
            mMain.Margin = Padding.Empty
            mArrow.Text = "▾"
            mArrow.AutoSize = False
            mArrow.Margin = Padding.Empty
            mPanel.Controls.Add(mMain)
            mPanel.Controls.Add(mArrow)
            AddHandler mMain.Click, Sub()
                                        If mType = GroupButtonType.Check Then Checked = Not mChecked
                                        RaiseEvent Click(Me, EventArgs.Empty)
                                    End Sub
            AddHandler mArrow.Click, Sub() ContextMenuStrip?.Show(mPanel, 0, mPanel.Height)
            Sync()
        End Sub

        Friend Overrides Sub Sync()
            mMain.Text = mText1 & If(mText2 = "", "", If(Large, vbLf, " ") & mText2)
            mMain.Image = If(Large, If(mLarge, mSmall), If(mSmall Is Nothing AndAlso mLarge IsNot Nothing, New Bitmap(mLarge, 16, 16), mSmall))
            mMain.TextImageRelation = If(Large, TextImageRelation.ImageAboveText, TextImageRelation.ImageBeforeText)
            mMain.AutoSize = Not Large
            If Large Then mMain.Size = New Size(Math.Max(44, mMain.PreferredSize.Width), If(mType = GroupButtonType.Split, 52, 66))
            mPanel.FlowDirection = If(Large, FlowDirection.TopDown, FlowDirection.LeftToRight)
            mArrow.Visible = mType = GroupButtonType.Split
            mArrow.Size = If(Large, New Size(mMain.Width, 14), New Size(14, mMain.PreferredSize.Height))
            SetTip(mMain, mTipTitle, mTipBody)
            SetTip(mArrow, mTipTitle, mTipBody)
        End Sub

        Public Property ButtonType As GroupButtonType
            Get
                Return mType
            End Get
            Set(value As GroupButtonType)
                mType = value
                Sync()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                mChecked = value
                ' A checked button shows in the highlight colour (Mono draws no pressed look for it).
                mMain.BackColor = If(value, Color.FromArgb(255, 213, 140), Color.Empty)
            End Set
        End Property

        Public Property TextLine1 As String
            Get
                Return mText1
            End Get
            Set(value As String)
                mText1 = value
                Sync()
            End Set
        End Property

        Public Property TextLine2 As String
            Get
                Return mText2
            End Get
            Set(value As String)
                mText2 = value
                Sync()
            End Set
        End Property

        Public Property ImageLarge As Image
            Get
                Return mLarge
            End Get
            Set(value As Image)
                mLarge = value
                Sync()
            End Set
        End Property

        Public Property ImageSmall As Image
            Get
                Return mSmall
            End Get
            Set(value As Image)
                mSmall = value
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

    Public Class KryptonRibbonGroupComboBox
        Inherits KryptonRibbonGroupItem
        Private ReadOnly mBox As New ComboBox With {.Width = 150, .Margin = New Padding(2)}

        Public Sub New()
            View = mBox
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return mBox.Items
            End Get
        End Property

        Public Property DropDownWidth As Integer
            Get
                Return mBox.DropDownWidth
            End Get
            Set(value As Integer)
                mBox.DropDownWidth = value
            End Set
        End Property

        Public Property FormattingEnabled As Boolean
            Get
                Return mBox.FormattingEnabled
            End Get
            Set(value As Boolean)
                mBox.FormattingEnabled = value
            End Set
        End Property

        Public Property ItemHeight As Integer
            Get
                Return mBox.ItemHeight
            End Get
            Set(value As Integer)
                mBox.ItemHeight = value
            End Set
        End Property

        Public Property Sorted As Boolean
            Get
                Return mBox.Sorted
            End Get
            Set(value As Boolean)
                mBox.Sorted = value
            End Set
        End Property

        Public Property Text As String
            Get
                Return mBox.Text
            End Get
            Set(value As String)
                mBox.Text = value
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return mBox.SelectedIndex
            End Get
            Set(value As Integer)
                mBox.SelectedIndex = value
            End Set
        End Property
    End Class

    ''' <summary>A column of a group: View holds the items' controls.</summary>
    Public MustInherit Class KryptonRibbonGroupContainer
        Inherits Component
        Friend ReadOnly View As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = New Padding(2, 0, 2, 0)}

        Friend Sub Fill(items As IEnumerable(Of KryptonRibbonGroupItem), large As Boolean)
            View.Controls.Clear()
            View.FlowDirection = If(large, FlowDirection.LeftToRight, FlowDirection.TopDown)
            For Each item As KryptonRibbonGroupItem In items
                item.Large = large
                item.Sync()
                View.Controls.Add(item.View)
            Next
        End Sub
    End Class

    ''' <summary>Up to three items shown large side by side.</summary>
    Public Class KryptonRibbonGroupTriple
        Inherits KryptonRibbonGroupContainer
        Public ReadOnly Property Items As New KryptonCollection(Of KryptonRibbonGroupItem)(Sub() Fill(Items, True))
    End Class

    ''' <summary>Items shown small, one under another.</summary>
    Public Class KryptonRibbonGroupLines
        Inherits KryptonRibbonGroupContainer
        Public ReadOnly Property Items As New KryptonCollection(Of KryptonRibbonGroupItem)(Sub() Fill(Items, False))
    End Class

    Public Class KryptonRibbonGroupSeparator
        Inherits KryptonRibbonGroupContainer

        Public Sub New()
            View.Controls.Add(New Label With {.BorderStyle = BorderStyle.Fixed3D, .Size = New Size(2, 64), .Margin = New Padding(2)})
        End Sub
    End Class

    ''' <summary>A group: its containers side by side over the TextLine1 caption.</summary>
    Public Class KryptonRibbonGroup
        Inherits Component
        Private ReadOnly mContent As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Margin = Padding.Empty, .MinimumSize = New Size(0, 70)}
        Private ReadOnly mCaption As New Label With {.Height = 16, .TextAlign = ContentAlignment.MiddleCenter,
            .Anchor = AnchorStyles.Left Or AnchorStyles.Right, .Margin = Padding.Empty, .UseMnemonic = False}
        Friend ReadOnly View As New FlowLayoutPanel With {.AutoSize = True, .FlowDirection = FlowDirection.TopDown,
            .WrapContents = False, .Margin = New Padding(0, 2, 2, 0), .Padding = New Padding(0, 0, 3, 0)}
        Public ReadOnly Property Items As New KryptonCollection(Of KryptonRibbonGroupContainer)(AddressOf Fill)
        ''' <summary>
        ''' Image is only stored. This group never collapses, so the image is never shown. Krypton
        ''' shows it on the single button a group shrinks to when the ribbon is too narrow for its
        ''' items.
        ''' </summary>
        Public Property Image As Image

        Public Sub New()
            View.Controls.Add(mContent)
            View.Controls.Add(mCaption)
            AddHandler View.Paint, Sub(s, e) e.Graphics.DrawLine(SystemPens.ControlDark, View.Width - 1, 4, View.Width - 1, View.Height - 4)
        End Sub

        Private Sub Fill()
            mContent.Controls.Clear()
            For Each c As KryptonRibbonGroupContainer In Items
                mContent.Controls.Add(c.View)
            Next
        End Sub

        Public Property TextLine1 As String
            Get
                Return mCaption.Text
            End Get
            Set(value As String)
                mCaption.Text = value
                mCaption.Width = TextRenderer.MeasureText(value, mCaption.Font).Width + 8
            End Set
        End Property
    End Class

    Public Class KryptonRibbonTab
        Inherits Component
        Private mVisible As Boolean = True
        Friend Ribbon As KryptonRibbon
        Friend ReadOnly View As Button = FlatButton()
        Public ReadOnly Property Groups As New KryptonCollection(Of KryptonRibbonGroup)(Sub() Ribbon?.Relayout())

        Public Sub New()
            View.Padding = New Padding(6, 0, 6, 0)
            AddHandler View.Click, Sub() Ribbon.SelectedTab = Me
        End Sub

        Public Property Text As String
            Get
                Return View.Text
            End Get
            Set(value As String)
                View.Text = value
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                Ribbon?.Relayout()
            End Set
        End Property
    End Class

    Public Class KryptonRibbon
        Inherits PalettePanel
        Private Const StripHeight As Integer = 30, GroupsHeight As Integer = 92
        Private ReadOnly mTop As New PalettePanel With {.Part = 1, .Dock = DockStyle.Top, .Height = StripHeight}
        Private ReadOnly mStrip As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .Padding = New Padding(2, 2, 0, 0)}
        Private ReadOnly mSpecs As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False}
        Private ReadOnly mGroups As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
        Private ReadOnly mAppMenu As New ContextMenuStrip
        Private mSelected As KryptonRibbonTab, mMinimized As Boolean
        Public ReadOnly Property RibbonAppButton As New RibbonAppButton
        Public ReadOnly Property RibbonStrings As New RibbonStrings
        Public ReadOnly Property RibbonTabs As New KryptonCollection(Of KryptonRibbonTab)(AddressOf Relayout)
        Public ReadOnly Property QATButtons As New KryptonCollection(Of Component)(AddressOf Relayout)
        Public ReadOnly Property ButtonSpecs As New KryptonCollection(Of ButtonSpecAny)(AddressOf Relayout)
        ''' <summary>
        ''' Ignored here: SetTip gives each button spec a tooltip whenever it has a title or body.
        ''' In Krypton, button spec tooltips appear only when this is True, and it defaults to
        ''' False.
        ''' </summary>
        Public Property AllowButtonSpecToolTips As Boolean
        ''' <summary>
        ''' Only stored. Tabs and the application button always stay in the ribbon's own strip,
        ''' whereas Krypton draws them into a KryptonForm's caption when this is True.
        ''' </summary>
        Public Property AllowFormIntegrate As Boolean
        Public Property InDesignHelperMode As Boolean
        ''' <summary>
        ''' Only stored. Every tab whose Visible is True is shown whatever the context, whereas
        ''' Krypton shows contextual tabs only when their context name is in SelectedContext.
        ''' </summary>
        Public Property SelectedContext As String

        Public Sub New()
            Dock = DockStyle.Top
            mTop.Controls.Add(mStrip)
            mTop.Controls.Add(mSpecs)
            Controls.Add(mGroups)
            Controls.Add(mTop)
            AddHandler RibbonAppButton.View.Click, AddressOf ShowAppMenu
            Relayout()
        End Sub

        Public Property SelectedTab As KryptonRibbonTab
            Get
                Return mSelected
            End Get
            Set(value As KryptonRibbonTab)
                mSelected = value
                Relayout()
            End Set
        End Property

        ''' <summary>Hides the groups; the tabs stay.</summary>
        Public Property MinimizedMode As Boolean
            Get
                Return mMinimized
            End Get
            Set(value As Boolean)
                mMinimized = value
                Relayout()
            End Set
        End Property

        Protected Overrides Sub OnEndInit()
            Relayout()
        End Sub

        Friend Sub Relayout()
            mStrip.Controls.Clear()
            mStrip.Controls.Add(RibbonAppButton.View)
            For Each q As KryptonRibbonQATButton In QATButtons.OfType(Of KryptonRibbonQATButton)()
                mStrip.Controls.Add(q.View)
            Next
            Dim shown As List(Of KryptonRibbonTab) = RibbonTabs.Where(Function(t) t.Visible).ToList()
            If Not shown.Contains(mSelected) Then mSelected = shown.FirstOrDefault()
            For Each t As KryptonRibbonTab In RibbonTabs
                t.Ribbon = Me
            Next
            For Each t As KryptonRibbonTab In shown
                ShowSelected(t.View, t Is mSelected)
                mStrip.Controls.Add(t.View)
            Next
            mSpecs.Controls.Clear()
            For Each s As ButtonSpec In ButtonSpecs
                mSpecs.Controls.Add(s.View)
            Next
            mGroups.Controls.Clear()
            If mSelected IsNot Nothing Then
                For Each g As KryptonRibbonGroup In mSelected.Groups
                    mGroups.Controls.Add(g.View)
                Next
            End If
            ' While minimized, clicking a tab only changes the selection and the groups stay
            ' hidden. Krypton instead pops the selected tab's groups up over the form.
            mGroups.Visible = Not mMinimized
            Height = StripHeight + If(mMinimized, 0, GroupsHeight)
        End Sub

        Private Sub ShowAppMenu(sender As Object, e As EventArgs)
            While mAppMenu.Items.Count > 0
                mAppMenu.Items(0).Dispose()
            End While
            For Each item As KryptonContextMenuItemBase In RibbonAppButton.AppButtonMenuItems
                mAppMenu.Items.Add(item.MenuItem())
            Next
            If RibbonAppButton.AppButtonRecentDocs.Count > 0 Then
                mAppMenu.Items.Add(New ToolStripSeparator)
                mAppMenu.Items.Add(New ToolStripLabel(RibbonStrings.RecentDocuments) With {.Font = New Font(mAppMenu.Font, FontStyle.Bold)})
                For Each d As KryptonRibbonRecentDoc In RibbonAppButton.AppButtonRecentDocs
                    Dim doc As KryptonRibbonRecentDoc = d
                    mAppMenu.Items.Add(doc.Text, Nothing, Sub() doc.PerformClick())
                Next
            End If
            mAppMenu.Show(RibbonAppButton.View, 0, RibbonAppButton.View.Height)
        End Sub
    End Class

End Namespace
