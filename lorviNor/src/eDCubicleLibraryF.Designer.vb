Partial Class eDCubicleLibraryF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eDCubicleLibraryF))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.eDKCMNew = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.eDKCMOpen = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.eDKCMS1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.eDKCMSave = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.eDKCMSaveAs = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.eDKCMClose = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.eDKCMS2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.eDKCMPageSetup = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.eDKCMS3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator()
        Me.eDKCMExit = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.eDKRGBSaveProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBSaveAsProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBCloseProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDBOM = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.eDBOMFlyPanelDeleteRows = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.eDBOMFlyPanelAddRows = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.eDKCMSpreadSheet = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.eDBOMAddRowsValue = New System.Windows.Forms.ToolStripTextBox()
        Me.eDBOMAddRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDBOMDeleteRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDSpreadSheet = New unvell.ReoGrid.ReoGridControl()
        Me.eDDummy = New DevComponents.DotNetBar.ButtonX()
        Me.eDCubiclePanel = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.eDCubicleOpenBSB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.eDCubicleTable = New DevComponents.DotNetBar.PanelEx()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.eDCubicleNameListDG = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.eDCubicleNameGD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eDKCMCubicleList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.eDCubicleNewCM = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDCubicleOpenCM = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDCubicleCopyCM = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDCubicleDeleteCM = New System.Windows.Forms.ToolStripMenuItem()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDCubicleNameT = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDCubicleCategoryT = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.eDFeederIDTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDFeederRatingTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDFeederNameTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDDeviceSpecificationTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDDeviceMakeTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDDeviceCatNoTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDQtyTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDPriceTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDPIDTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDIDTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDFeederParentNameTC = New Aga.Controls.Tree.TreeColumn()
        Me.eDPIDNode = New Aga.Controls.Tree.NodeControls.NodeIntegerTextBox()
        Me.eDIDNode = New Aga.Controls.Tree.NodeControls.NodeIntegerTextBox()
        Me.eDFeederIDNode = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.eDFeederRatingNode = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.eDFeederNameNode = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.eDFeederSpecificationNode = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.eDFeederMakeNode = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.eDFeederCatNoNode = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.eDQtyNode = New Aga.Controls.Tree.NodeControls.NodeIntegerTextBox()
        Me.eDPriceNode = New Aga.Controls.Tree.NodeControls.NodeIntegerTextBox()
        Me.eDFeederParentNameNode = New Aga.Controls.Tree.NodeControls.NodeTextBox()
        Me.T2 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.eDCubicleFlyout = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.DummyB = New DevComponents.DotNetBar.ButtonItem()
        Me.eDKDWCubicleGA = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDCubicleName = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDCubicleCloseB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDCubicleSaveB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDCubicleDeleteB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDCubicleCopyB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDCubicleOpenB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDCubicleNewB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDDRGB = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDDrawingPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.eDBOMB = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDSHOWB = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDSpreadSheetShow = New unvell.ReoGrid.ReoGridControl()
        Me.eDDrawingPanelShow = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.eDImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.eDSuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        CType(Me.eDBOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDBOM.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDBOM.Panel.SuspendLayout()
        Me.eDBOM.SuspendLayout()
        Me.eDKCMSpreadSheet.SuspendLayout()
        CType(Me.eDCubiclePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDCubiclePanel.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDCubiclePanel.Panel.SuspendLayout()
        Me.eDCubiclePanel.SuspendLayout()
        Me.eDCubicleTable.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.eDCubicleNameListDG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKCMCubicleList.SuspendLayout()
        CType(Me.eDKDWCubicleGA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKDWCubicleGA.SuspendLayout()
        CType(Me.eDDRGB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDDRGB.SuspendLayout()
        CType(Me.eDDrawingPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDDrawingPanel.SuspendLayout()
        CType(Me.eDBOMB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDBOMB.SuspendLayout()
        CType(Me.eDSHOWB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDSHOWB.SuspendLayout()
        CType(Me.eDDrawingPanelShow, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'eDKCMNew
        '
        Me.eDKCMNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.eDKCMNew.Text = "&New Project"
        '
        'eDKCMOpen
        '
        Me.eDKCMOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.eDKCMOpen.Text = "&Open Project"
        '
        'eDKCMS1
        '
        '
        'eDKCMSave
        '
        Me.eDKCMSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.eDKCMSave.Text = "&Save Project"
        '
        'eDKCMSaveAs
        '
        Me.eDKCMSaveAs.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.eDKCMSaveAs.Text = "Save &As Project"
        '
        'eDKCMClose
        '
        Me.eDKCMClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.eDKCMClose.Text = "&Close Project"
        '
        'eDKCMS2
        '
        '
        'eDKCMPageSetup
        '
        Me.eDKCMPageSetup.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.eDKCMPageSetup.Text = "&Print Setup"
        '
        'eDKCMS3
        '
        '
        'eDKCMExit
        '
        Me.eDKCMExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.eDKCMExit.Text = "E&xit"
        '
        'eDKRGBSaveProject
        '
        Me.eDKRGBSaveProject.ImageLarge = Nothing
        Me.eDKRGBSaveProject.ImageSmall = Nothing
        Me.eDKRGBSaveProject.TextLine1 = "Save Project"
        '
        'eDKRGBSaveAsProject
        '
        Me.eDKRGBSaveAsProject.ImageLarge = Nothing
        Me.eDKRGBSaveAsProject.ImageSmall = Nothing
        Me.eDKRGBSaveAsProject.TextLine1 = "Save As Project"
        '
        'eDKRGBCloseProject
        '
        Me.eDKRGBCloseProject.ImageLarge = Nothing
        Me.eDKRGBCloseProject.ImageSmall = Nothing
        Me.eDKRGBCloseProject.TextLine1 = "Close Project"
        '
        'eDBOM
        '
        Me.eDBOM.AllowButtonSpecToolTips = True
        Me.eDBOM.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.eDBOMFlyPanelDeleteRows, Me.eDBOMFlyPanelAddRows})
        Me.eDBOM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDBOM.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.eDBOM.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.eDBOM.HeaderVisibleSecondary = False
        Me.eDBOM.Location = New System.Drawing.Point(0, 0)
        Me.eDBOM.Name = "eDBOM"
        '
        'eDBOM.Panel
        '
        Me.eDBOM.Panel.Controls.Add(Me.eDSpreadSheet)
        Me.eDBOM.Size = New System.Drawing.Size(970, 624)
        Me.eDBOM.StateCommon.HeaderPrimary.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.eDBOM.StateNormal.HeaderPrimary.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.eDBOM.StateNormal.HeaderPrimary.Border.Rounding = 0
        Me.eDBOM.StateNormal.HeaderPrimary.Border.Width = 1
        Me.eDBOM.StateNormal.HeaderPrimary.Content.LongText.Color1 = System.Drawing.Color.Blue
        Me.eDBOM.StateNormal.HeaderPrimary.Content.LongText.Color2 = System.Drawing.Color.Blue
        Me.eDBOM.StateNormal.HeaderPrimary.Content.LongText.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDBOM.StateNormal.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.Blue
        Me.eDBOM.StateNormal.HeaderPrimary.Content.ShortText.Color2 = System.Drawing.Color.Blue
        Me.eDBOM.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDBOM.TabIndex = 10269
        Me.eDBOM.Tag = ""
        Me.eDBOM.ValuesPrimary.Heading = "Panel BOM"
        Me.eDBOM.ValuesPrimary.Image = CType(resources.GetObject("eDBOM.ValuesPrimary.Image"), System.Drawing.Image)
        Me.eDBOM.ValuesSecondary.Heading = ""
        '
        'eDBOMFlyPanelDeleteRows
        '
        Me.eDBOMFlyPanelDeleteRows.Image = CType(resources.GetObject("eDBOMFlyPanelDeleteRows.Image"), System.Drawing.Image)
        Me.eDBOMFlyPanelDeleteRows.ToolTipBody = "Delete Rows"
        Me.eDBOMFlyPanelDeleteRows.ToolTipImage = CType(resources.GetObject("eDBOMFlyPanelDeleteRows.ToolTipImage"), System.Drawing.Image)
        Me.eDBOMFlyPanelDeleteRows.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDBOMFlyPanelDeleteRows.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDBOMFlyPanelDeleteRows.UniqueName = "EAD3CB8CA20045397BB4B0622C4513F6"
        '
        'eDBOMFlyPanelAddRows
        '
        Me.eDBOMFlyPanelAddRows.ContextMenuStrip = Me.eDKCMSpreadSheet
        Me.eDBOMFlyPanelAddRows.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Far
        Me.eDBOMFlyPanelAddRows.Image = CType(resources.GetObject("eDBOMFlyPanelAddRows.Image"), System.Drawing.Image)
        Me.eDBOMFlyPanelAddRows.ToolTipBody = "Add Rows"
        Me.eDBOMFlyPanelAddRows.ToolTipImage = CType(resources.GetObject("eDBOMFlyPanelAddRows.ToolTipImage"), System.Drawing.Image)
        Me.eDBOMFlyPanelAddRows.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDBOMFlyPanelAddRows.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDBOMFlyPanelAddRows.UniqueName = "923E6BC183C5403616B41182C4FEEC41"
        '
        'eDKCMSpreadSheet
        '
        Me.eDKCMSpreadSheet.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.eDKCMSpreadSheet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eDBOMAddRowsValue, Me.eDBOMAddRows, Me.eDBOMDeleteRows})
        Me.eDKCMSpreadSheet.Name = "eDOpenContextMenuStrip"
        Me.eDKCMSpreadSheet.Size = New System.Drawing.Size(161, 73)
        '
        'eDBOMAddRowsValue
        '
        Me.eDBOMAddRowsValue.Name = "eDBOMAddRowsValue"
        Me.eDBOMAddRowsValue.Size = New System.Drawing.Size(100, 23)
        Me.eDBOMAddRowsValue.Text = "15"
        Me.eDBOMAddRowsValue.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'eDBOMAddRows
        '
        Me.eDBOMAddRows.Image = CType(resources.GetObject("eDBOMAddRows.Image"), System.Drawing.Image)
        Me.eDBOMAddRows.Name = "eDBOMAddRows"
        Me.eDBOMAddRows.Size = New System.Drawing.Size(160, 22)
        Me.eDBOMAddRows.Text = "Add Rows"
        '
        'eDBOMDeleteRows
        '
        Me.eDBOMDeleteRows.Image = CType(resources.GetObject("eDBOMDeleteRows.Image"), System.Drawing.Image)
        Me.eDBOMDeleteRows.Name = "eDBOMDeleteRows"
        Me.eDBOMDeleteRows.Size = New System.Drawing.Size(160, 22)
        Me.eDBOMDeleteRows.Text = "Delete All Rows"
        '
        'eDSpreadSheet
        '
        Me.eDSpreadSheet.BackColor = System.Drawing.Color.White
        Me.eDSpreadSheet.ColumnHeaderContextMenuStrip = Nothing
        Me.eDSpreadSheet.ContextMenuStrip = Me.eDKCMSpreadSheet
        Me.eDSpreadSheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSpreadSheet.LeadHeaderContextMenuStrip = Nothing
        Me.eDSpreadSheet.Location = New System.Drawing.Point(0, 0)
        Me.eDSpreadSheet.Name = "eDSpreadSheet"
        Me.eDSpreadSheet.RowHeaderContextMenuStrip = Nothing
        Me.eDSpreadSheet.Script = Nothing
        Me.eDSpreadSheet.SheetTabContextMenuStrip = Nothing
        Me.eDSpreadSheet.SheetTabNewButtonVisible = False
        Me.eDSpreadSheet.SheetTabVisible = False
        Me.eDSpreadSheet.SheetTabWidth = 60
        Me.eDSpreadSheet.ShowScrollEndSpacing = False
        Me.eDSpreadSheet.Size = New System.Drawing.Size(968, 595)
        Me.eDSpreadSheet.TabIndex = 10269
        Me.eDSpreadSheet.Text = "ReoGridControl1"
        '
        'eDDummy
        '
        Me.eDDummy.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.eDDummy.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueOrb
        Me.eDDummy.Location = New System.Drawing.Point(-30, 10)
        Me.eDDummy.Name = "eDDummy"
        Me.eDDummy.Size = New System.Drawing.Size(30, 40)
        Me.eDDummy.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDDummy.TabIndex = 10270
        Me.eDDummy.Text = "Dummy"
        '
        'eDCubiclePanel
        '
        Me.eDCubiclePanel.AllowButtonSpecToolTips = True
        Me.eDCubiclePanel.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.eDCubicleOpenBSB})
        Me.eDCubiclePanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.eDCubiclePanel.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelAlternate
        Me.eDCubiclePanel.HeaderVisibleSecondary = False
        Me.eDCubiclePanel.Location = New System.Drawing.Point(0, 0)
        Me.eDCubiclePanel.Name = "eDCubiclePanel"
        '
        'eDCubiclePanel.Panel
        '
        Me.eDCubiclePanel.Panel.Controls.Add(Me.eDCubicleTable)
        Me.eDCubiclePanel.Size = New System.Drawing.Size(268, 624)
        Me.eDCubiclePanel.StateCommon.HeaderPrimary.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Border.Rounding = 0
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Border.Width = 1
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Content.LongText.Color1 = System.Drawing.Color.Blue
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Content.LongText.Color2 = System.Drawing.Color.Blue
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Content.LongText.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.Blue
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Content.ShortText.Color2 = System.Drawing.Color.Blue
        Me.eDCubiclePanel.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubiclePanel.TabIndex = 10268
        Me.eDCubiclePanel.Tag = ""
        Me.eDCubiclePanel.ValuesPrimary.Heading = "Cubicle Data"
        Me.eDCubiclePanel.ValuesPrimary.Image = CType(resources.GetObject("eDCubiclePanel.ValuesPrimary.Image"), System.Drawing.Image)
        Me.eDCubiclePanel.ValuesSecondary.Heading = ""
        '
        'eDCubicleOpenBSB
        '
        Me.eDCubicleOpenBSB.Image = CType(resources.GetObject("eDCubicleOpenBSB.Image"), System.Drawing.Image)
        Me.eDCubicleOpenBSB.ToolTipBody = "Open Cubicle Drawing & BOM"
        Me.eDCubicleOpenBSB.ToolTipTitle = "lorviNor"
        Me.eDCubicleOpenBSB.UniqueName = "A99E1211A26C4FE67EB6F37BF5913B87"
        Me.eDCubicleOpenBSB.Visible = False
        '
        'eDCubicleTable
        '
        Me.eDCubicleTable.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDCubicleTable.Controls.Add(Me.TableLayoutPanel1)
        Me.eDCubicleTable.DisabledBackColor = System.Drawing.Color.Empty
        Me.eDCubicleTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleTable.Location = New System.Drawing.Point(0, 0)
        Me.eDCubicleTable.Name = "eDCubicleTable"
        Me.eDCubicleTable.Size = New System.Drawing.Size(266, 595)
        Me.eDCubicleTable.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.eDCubicleTable.Style.BackColor1.Color = System.Drawing.Color.White
        Me.eDCubicleTable.Style.BackColor2.Color = System.Drawing.Color.White
        Me.eDCubicleTable.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.eDCubicleTable.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.eDCubicleTable.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.eDCubicleTable.Style.GradientAngle = 90
        Me.eDCubicleTable.TabIndex = 10245
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.56391!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 74.43609!))
        Me.TableLayoutPanel1.Controls.Add(Me.eDCubicleNameListDG, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.eDCubicleNameT, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel5, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.eDCubicleCategoryT, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(266, 595)
        Me.TableLayoutPanel1.TabIndex = 10240
        '
        'eDCubicleNameListDG
        '
        Me.eDCubicleNameListDG.AllowUserToAddRows = False
        Me.eDCubicleNameListDG.AllowUserToDeleteRows = False
        Me.eDCubicleNameListDG.AllowUserToResizeColumns = False
        Me.eDCubicleNameListDG.AllowUserToResizeRows = False
        Me.eDCubicleNameListDG.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.eDCubicleNameListDG.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Maroon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.eDCubicleNameListDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.eDCubicleNameListDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.eDCubicleNameGD})
        Me.TableLayoutPanel1.SetColumnSpan(Me.eDCubicleNameListDG, 2)
        Me.eDCubicleNameListDG.ContextMenuStrip = Me.eDKCMCubicleList
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.eDCubicleNameListDG.DefaultCellStyle = DataGridViewCellStyle2
        Me.eDCubicleNameListDG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleNameListDG.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.eDCubicleNameListDG.EnableHeadersVisualStyles = False
        Me.eDCubicleNameListDG.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.eDCubicleNameListDG.Location = New System.Drawing.Point(3, 63)
        Me.eDCubicleNameListDG.Name = "eDCubicleNameListDG"
        Me.eDCubicleNameListDG.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.eDCubicleNameListDG.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.eDCubicleNameListDG.RowHeadersWidth = 25
        Me.eDCubicleNameListDG.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Blue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.eDCubicleNameListDG.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.eDCubicleNameListDG.RowTemplate.ReadOnly = True
        Me.eDCubicleNameListDG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.eDCubicleNameListDG.Size = New System.Drawing.Size(260, 529)
        Me.eDCubicleNameListDG.TabIndex = 10270
        '
        'eDCubicleNameGD
        '
        Me.eDCubicleNameGD.DataPropertyName = "Cubicle Name"
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Maroon
        Me.eDCubicleNameGD.DefaultCellStyle = DataGridViewCellStyle12
        Me.eDCubicleNameGD.HeaderText = "Cubicle Name"
        Me.eDCubicleNameGD.Name = "eDCubicleNameGD"
        Me.eDCubicleNameGD.ReadOnly = True
        Me.eDCubicleNameGD.Width = 210
        '
        'eDKCMCubicleList
        '
        Me.eDKCMCubicleList.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.eDKCMCubicleList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eDCubicleNewCM, Me.eDCubicleOpenCM, Me.eDCubicleCopyCM, Me.eDCubicleDeleteCM})
        Me.eDKCMCubicleList.Name = "eDOpenContextMenuStrip"
        Me.eDKCMCubicleList.Size = New System.Drawing.Size(321, 92)
        '
        'eDCubicleNewCM
        '
        Me.eDCubicleNewCM.Image = CType(resources.GetObject("eDCubicleNewCM.Image"), System.Drawing.Image)
        Me.eDCubicleNewCM.Name = "eDCubicleNewCM"
        Me.eDCubicleNewCM.Size = New System.Drawing.Size(320, 22)
        Me.eDCubicleNewCM.Text = "Add New Cubicle Data In Library"
        '
        'eDCubicleOpenCM
        '
        Me.eDCubicleOpenCM.Image = CType(resources.GetObject("eDCubicleOpenCM.Image"), System.Drawing.Image)
        Me.eDCubicleOpenCM.Name = "eDCubicleOpenCM"
        Me.eDCubicleOpenCM.Size = New System.Drawing.Size(320, 22)
        Me.eDCubicleOpenCM.Text = "Open Cubicle Data To Change"
        '
        'eDCubicleCopyCM
        '
        Me.eDCubicleCopyCM.Image = CType(resources.GetObject("eDCubicleCopyCM.Image"), System.Drawing.Image)
        Me.eDCubicleCopyCM.Name = "eDCubicleCopyCM"
        Me.eDCubicleCopyCM.Size = New System.Drawing.Size(320, 22)
        Me.eDCubicleCopyCM.Text = "Create Copy Of Cubicle Data In Cubicle Library"
        '
        'eDCubicleDeleteCM
        '
        Me.eDCubicleDeleteCM.Image = CType(resources.GetObject("eDCubicleDeleteCM.Image"), System.Drawing.Image)
        Me.eDCubicleDeleteCM.Name = "eDCubicleDeleteCM"
        Me.eDCubicleDeleteCM.Size = New System.Drawing.Size(320, 22)
        Me.eDCubicleDeleteCM.Text = "Delete Cubicle Data From Library"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 33)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(43, 20)
        Me.KryptonLabel1.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel1.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel1.TabIndex = 21
        Me.KryptonLabel1.Values.Text = "Name"
        '
        'eDCubicleNameT
        '
        Me.eDCubicleNameT.DisabledBackColor = System.Drawing.SystemColors.ControlLight
        Me.eDCubicleNameT.DisabledForeColor = System.Drawing.Color.Blue
        Me.eDCubicleNameT.DisplayMember = "Text"
        Me.eDCubicleNameT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleNameT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.eDCubicleNameT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubicleNameT.ForeColor = System.Drawing.Color.Blue
        Me.eDCubicleNameT.FormattingEnabled = True
        Me.eDCubicleNameT.ItemHeight = 18
        Me.eDCubicleNameT.Location = New System.Drawing.Point(70, 33)
        Me.eDCubicleNameT.Name = "eDCubicleNameT"
        Me.eDCubicleNameT.Size = New System.Drawing.Size(193, 24)
        Me.eDCubicleNameT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDCubicleNameT.TabIndex = 20
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(60, 20)
        Me.KryptonLabel5.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel5.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel5.TabIndex = 18
        Me.KryptonLabel5.Values.Text = "Category"
        '
        'eDCubicleCategoryT
        '
        Me.eDCubicleCategoryT.DisplayMember = "Text"
        Me.eDCubicleCategoryT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleCategoryT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.eDCubicleCategoryT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubicleCategoryT.ForeColor = System.Drawing.Color.Blue
        Me.eDCubicleCategoryT.FormattingEnabled = True
        Me.eDCubicleCategoryT.ItemHeight = 18
        Me.eDCubicleCategoryT.Location = New System.Drawing.Point(70, 3)
        Me.eDCubicleCategoryT.Name = "eDCubicleCategoryT"
        Me.eDCubicleCategoryT.Size = New System.Drawing.Size(193, 24)
        Me.eDCubicleCategoryT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDCubicleCategoryT.TabIndex = 19
        '
        'eDFeederIDTC
        '
        Me.eDFeederIDTC.Header = "Feeder ID"
        Me.eDFeederIDTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDFeederIDTC.TooltipText = Nothing
        Me.eDFeederIDTC.Width = 65
        '
        'eDFeederRatingTC
        '
        Me.eDFeederRatingTC.Header = "Feeder Rating"
        Me.eDFeederRatingTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDFeederRatingTC.TooltipText = Nothing
        Me.eDFeederRatingTC.Width = 90
        '
        'eDFeederNameTC
        '
        Me.eDFeederNameTC.Header = "Feeder Name"
        Me.eDFeederNameTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDFeederNameTC.TooltipText = Nothing
        '
        'eDDeviceSpecificationTC
        '
        Me.eDDeviceSpecificationTC.Header = "Device Specification"
        Me.eDDeviceSpecificationTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDDeviceSpecificationTC.TooltipText = Nothing
        Me.eDDeviceSpecificationTC.Width = 300
        '
        'eDDeviceMakeTC
        '
        Me.eDDeviceMakeTC.Header = "Device Make"
        Me.eDDeviceMakeTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDDeviceMakeTC.TooltipText = Nothing
        Me.eDDeviceMakeTC.Width = 80
        '
        'eDDeviceCatNoTC
        '
        Me.eDDeviceCatNoTC.Header = "Device Cat No"
        Me.eDDeviceCatNoTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDDeviceCatNoTC.TooltipText = Nothing
        Me.eDDeviceCatNoTC.Width = 90
        '
        'eDQtyTC
        '
        Me.eDQtyTC.Header = "Qty"
        Me.eDQtyTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDQtyTC.TooltipText = Nothing
        '
        'eDPriceTC
        '
        Me.eDPriceTC.Header = "Price"
        Me.eDPriceTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDPriceTC.TooltipText = Nothing
        '
        'eDPIDTC
        '
        Me.eDPIDTC.Header = "PID"
        Me.eDPIDTC.IsVisible = False
        Me.eDPIDTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDPIDTC.TooltipText = Nothing
        '
        'eDIDTC
        '
        Me.eDIDTC.Header = "ID"
        Me.eDIDTC.IsVisible = False
        Me.eDIDTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDIDTC.TooltipText = Nothing
        '
        'eDFeederParentNameTC
        '
        Me.eDFeederParentNameTC.Header = ""
        Me.eDFeederParentNameTC.IsVisible = False
        Me.eDFeederParentNameTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDFeederParentNameTC.TooltipText = Nothing
        '
        'eDPIDNode
        '
        Me.eDPIDNode.DataPropertyName = "eDPID"
        Me.eDPIDNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDPIDNode.IncrementalSearchEnabled = True
        Me.eDPIDNode.LeftMargin = 3
        Me.eDPIDNode.ParentColumn = Me.eDPIDTC
        '
        'eDIDNode
        '
        Me.eDIDNode.DataPropertyName = "eDID"
        Me.eDIDNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDIDNode.IncrementalSearchEnabled = True
        Me.eDIDNode.LeftMargin = 3
        Me.eDIDNode.ParentColumn = Me.eDIDTC
        '
        'eDFeederIDNode
        '
        Me.eDFeederIDNode.DataPropertyName = "eDFeederID"
        Me.eDFeederIDNode.EditOnClick = True
        Me.eDFeederIDNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederIDNode.IncrementalSearchEnabled = True
        Me.eDFeederIDNode.LeftMargin = 3
        Me.eDFeederIDNode.ParentColumn = Me.eDFeederIDTC
        '
        'eDFeederRatingNode
        '
        Me.eDFeederRatingNode.DataPropertyName = "eDFeederRating"
        Me.eDFeederRatingNode.EditEnabled = True
        Me.eDFeederRatingNode.EditOnClick = True
        Me.eDFeederRatingNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederRatingNode.IncrementalSearchEnabled = True
        Me.eDFeederRatingNode.LeftMargin = 3
        Me.eDFeederRatingNode.ParentColumn = Me.eDFeederRatingTC
        '
        'eDFeederNameNode
        '
        Me.eDFeederNameNode.DataPropertyName = "eDFeederName"
        Me.eDFeederNameNode.EditEnabled = True
        Me.eDFeederNameNode.EditOnClick = True
        Me.eDFeederNameNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederNameNode.IncrementalSearchEnabled = True
        Me.eDFeederNameNode.LeftMargin = 3
        Me.eDFeederNameNode.ParentColumn = Me.eDFeederNameTC
        '
        'eDFeederSpecificationNode
        '
        Me.eDFeederSpecificationNode.DataPropertyName = "eDFeederSpecification"
        Me.eDFeederSpecificationNode.EditEnabled = True
        Me.eDFeederSpecificationNode.EditOnClick = True
        Me.eDFeederSpecificationNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederSpecificationNode.IncrementalSearchEnabled = True
        Me.eDFeederSpecificationNode.LeftMargin = 3
        Me.eDFeederSpecificationNode.ParentColumn = Me.eDDeviceSpecificationTC
        '
        'eDFeederMakeNode
        '
        Me.eDFeederMakeNode.DataPropertyName = "eDFeederMake"
        Me.eDFeederMakeNode.EditEnabled = True
        Me.eDFeederMakeNode.EditOnClick = True
        Me.eDFeederMakeNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederMakeNode.IncrementalSearchEnabled = True
        Me.eDFeederMakeNode.LeftMargin = 3
        Me.eDFeederMakeNode.ParentColumn = Me.eDDeviceMakeTC
        '
        'eDFeederCatNoNode
        '
        Me.eDFeederCatNoNode.DataPropertyName = "eDFeederCatNo"
        Me.eDFeederCatNoNode.EditEnabled = True
        Me.eDFeederCatNoNode.EditOnClick = True
        Me.eDFeederCatNoNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederCatNoNode.IncrementalSearchEnabled = True
        Me.eDFeederCatNoNode.LeftMargin = 3
        Me.eDFeederCatNoNode.ParentColumn = Me.eDDeviceCatNoTC
        '
        'eDQtyNode
        '
        Me.eDQtyNode.DataPropertyName = "eDFeederQty"
        Me.eDQtyNode.EditEnabled = True
        Me.eDQtyNode.EditOnClick = True
        Me.eDQtyNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDQtyNode.IncrementalSearchEnabled = True
        Me.eDQtyNode.LeftMargin = 3
        Me.eDQtyNode.ParentColumn = Me.eDQtyTC
        '
        'eDPriceNode
        '
        Me.eDPriceNode.DataPropertyName = "eDFeederPrice"
        Me.eDPriceNode.EditEnabled = True
        Me.eDPriceNode.EditOnClick = True
        Me.eDPriceNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDPriceNode.IncrementalSearchEnabled = True
        Me.eDPriceNode.LeftMargin = 3
        Me.eDPriceNode.ParentColumn = Me.eDPriceTC
        '
        'eDFeederParentNameNode
        '
        Me.eDFeederParentNameNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederParentNameNode.IncrementalSearchEnabled = True
        Me.eDFeederParentNameNode.LeftMargin = 3
        Me.eDFeederParentNameNode.ParentColumn = Nothing
        '
        'T2
        '
        '
        '
        '
        Me.T2.Border.Class = "TextBoxBorder"
        Me.T2.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.T2.Location = New System.Drawing.Point(92, 984)
        Me.T2.Name = "T2"
        Me.T2.PreventEnterBeep = True
        Me.T2.Size = New System.Drawing.Size(747, 21)
        Me.T2.TabIndex = 10221
        '
        'eDCubicleFlyout
        '
        Me.eDCubicleFlyout.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.Manual
        Me.eDCubicleFlyout.DropShadow = False
        Me.eDCubicleFlyout.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Left
        Me.eDCubicleFlyout.TargetControl = Me.eDDummy
        '
        'DummyB
        '
        Me.DummyB.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.DummyB.Name = "DummyB"
        '
        'eDKDWCubicleGA
        '
        Me.eDKDWCubicleGA.AllowPageReorder = False
        Me.eDKDWCubicleGA.Bar.BarMapText = ComponentFactory.Krypton.Navigator.MapKryptonPageText.Text
        Me.eDKDWCubicleGA.Bar.BarMinimumHeight = 25
        Me.eDKDWCubicleGA.Bar.BarOrientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.eDKDWCubicleGA.Bar.ItemAlignment = ComponentFactory.Krypton.Toolkit.RelativePositionAlign.Far
        Me.eDKDWCubicleGA.Bar.ItemOrientation = ComponentFactory.Krypton.Toolkit.ButtonOrientation.FixedTop
        Me.eDKDWCubicleGA.Bar.ItemSizing = ComponentFactory.Krypton.Navigator.BarItemSizing.Individual
        Me.eDKDWCubicleGA.Bar.TabBorderStyle = ComponentFactory.Krypton.Toolkit.TabBorderStyle.SquareOutsizeLarge
        Me.eDKDWCubicleGA.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.eDKDWCubicleGA.Button.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator() {Me.eDCubicleName, Me.eDCubicleCloseB, Me.eDCubicleSaveB, Me.eDCubicleDeleteB, Me.eDCubicleCopyB, Me.eDCubicleOpenB, Me.eDCubicleNewB})
        Me.eDKDWCubicleGA.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.eDKDWCubicleGA.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKDWCubicleGA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDKDWCubicleGA.Location = New System.Drawing.Point(0, 0)
        Me.eDKDWCubicleGA.Name = "eDKDWCubicleGA"
        Me.eDKDWCubicleGA.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarCheckButtonGroupOutside
        Me.eDKDWCubicleGA.PageBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.PanelClient
        Me.eDKDWCubicleGA.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDDRGB, Me.eDBOMB, Me.eDSHOWB})
        Me.eDKDWCubicleGA.SelectedIndex = 2
        Me.eDKDWCubicleGA.Size = New System.Drawing.Size(1000, 626)
        Me.eDKDWCubicleGA.TabIndex = 10270
        Me.eDKDWCubicleGA.Text = "eDPanelGA"
        Me.eDKDWCubicleGA.ToolTips.AllowButtonSpecToolTips = True
        Me.eDKDWCubicleGA.ToolTips.AllowPageToolTips = True
        '
        'eDCubicleName
        '
        Me.eDCubicleName.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDCubicleName.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.eDCubicleName.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedLeft
        Me.eDCubicleName.Text = "Cubicle Name: "
        Me.eDCubicleName.UniqueName = "F3F9076A41834D598A84158956B8A8C3"
        '
        'eDCubicleCloseB
        '
        Me.eDCubicleCloseB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDCubicleCloseB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.eDCubicleCloseB.Image = CType(resources.GetObject("eDCubicleCloseB.Image"), System.Drawing.Image)
        Me.eDCubicleCloseB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedTop
        Me.eDCubicleCloseB.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Standalone
        Me.eDCubicleCloseB.ToolTipBody = "Close Cubicle Data Update Session"
        Me.eDCubicleCloseB.ToolTipImage = CType(resources.GetObject("eDCubicleCloseB.ToolTipImage"), System.Drawing.Image)
        Me.eDCubicleCloseB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCubicleCloseB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCubicleCloseB.UniqueName = "DBF58E2029A84C5AB6A06F321B58CADB"
        '
        'eDCubicleSaveB
        '
        Me.eDCubicleSaveB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDCubicleSaveB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.eDCubicleSaveB.Image = CType(resources.GetObject("eDCubicleSaveB.Image"), System.Drawing.Image)
        Me.eDCubicleSaveB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedTop
        Me.eDCubicleSaveB.ToolTipBody = "Save Changes In Cubicle Data"
        Me.eDCubicleSaveB.ToolTipImage = CType(resources.GetObject("eDCubicleSaveB.ToolTipImage"), System.Drawing.Image)
        Me.eDCubicleSaveB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCubicleSaveB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCubicleSaveB.UniqueName = "A53390295CA74F351FB4D3BA5E0AF4BB"
        '
        'eDCubicleDeleteB
        '
        Me.eDCubicleDeleteB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDCubicleDeleteB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.eDCubicleDeleteB.Image = CType(resources.GetObject("eDCubicleDeleteB.Image"), System.Drawing.Image)
        Me.eDCubicleDeleteB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedTop
        Me.eDCubicleDeleteB.ToolTipBody = "Delete Cubicle Data From Cubicle Library"
        Me.eDCubicleDeleteB.ToolTipImage = CType(resources.GetObject("eDCubicleDeleteB.ToolTipImage"), System.Drawing.Image)
        Me.eDCubicleDeleteB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCubicleDeleteB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCubicleDeleteB.UniqueName = "C98508DE6D6F45C0DC966EA09312381E"
        '
        'eDCubicleCopyB
        '
        Me.eDCubicleCopyB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDCubicleCopyB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.eDCubicleCopyB.Image = CType(resources.GetObject("eDCubicleCopyB.Image"), System.Drawing.Image)
        Me.eDCubicleCopyB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedTop
        Me.eDCubicleCopyB.ToolTipBody = "Create Copy Of Cubicle Data In Cubicle Library"
        Me.eDCubicleCopyB.ToolTipImage = My.Resources.Resources.dradaRio16
        Me.eDCubicleCopyB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCubicleCopyB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCubicleCopyB.UniqueName = "E70D52AD62FB43E9009CB8D24608A333"
        '
        'eDCubicleOpenB
        '
        Me.eDCubicleOpenB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDCubicleOpenB.Image = CType(resources.GetObject("eDCubicleOpenB.Image"), System.Drawing.Image)
        Me.eDCubicleOpenB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedTop
        Me.eDCubicleOpenB.ToolTipBody = "Open Cubicle Data To Change"
        Me.eDCubicleOpenB.ToolTipImage = CType(resources.GetObject("eDCubicleOpenB.ToolTipImage"), System.Drawing.Image)
        Me.eDCubicleOpenB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCubicleOpenB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCubicleOpenB.UniqueName = "B35F449906ED41B0BA8E26E7C21FF2C2"
        '
        'eDCubicleNewB
        '
        Me.eDCubicleNewB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDCubicleNewB.Image = CType(resources.GetObject("eDCubicleNewB.Image"), System.Drawing.Image)
        Me.eDCubicleNewB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedTop
        Me.eDCubicleNewB.ToolTipBody = "Add New Cubicle Data In Cubicle Library"
        Me.eDCubicleNewB.ToolTipImage = CType(resources.GetObject("eDCubicleNewB.ToolTipImage"), System.Drawing.Image)
        Me.eDCubicleNewB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCubicleNewB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCubicleNewB.UniqueName = "4F5B31E160E04D2527BB9F7F94BC46B3"
        '
        'eDDRGB
        '
        Me.eDDRGB.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDDRGB.Controls.Add(Me.eDDrawingPanel)
        Me.eDDRGB.Enabled = False
        Me.eDDRGB.Flags = 63996
        Me.eDDRGB.ImageSmall = CType(resources.GetObject("eDDRGB.ImageSmall"), System.Drawing.Image)
        Me.eDDRGB.LastVisibleSet = True
        Me.eDDRGB.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDDRGB.Name = "eDDRGB"
        Me.eDDRGB.Size = New System.Drawing.Size(970, 624)
        Me.eDSuperTooltip.SetSuperTooltip(Me.eDDRGB, New DevComponents.DotNetBar.SuperTooltipInfo("Open Cubicle Drawing", "dradaRio - PanelGA", "", Nothing, CType(resources.GetObject("eDDRGB.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.eDDRGB.Text = ""
        Me.eDDRGB.TextDescription = ""
        Me.eDDRGB.TextTitle = ""
        Me.eDDRGB.ToolTipBody = "Enter Input Parameters"
        Me.eDDRGB.ToolTipImage = CType(resources.GetObject("eDDRGB.ToolTipImage"), System.Drawing.Image)
        Me.eDDRGB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDDRGB.ToolTipTitle = "dradaRio"
        Me.eDDRGB.UniqueName = "448B442D536F4B40E9BF3F494C26A4DE"
        '
        'eDDrawingPanel
        '
        Me.eDDrawingPanel.Controls.Add(Me.eDDummy)
        Me.eDDrawingPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDDrawingPanel.Location = New System.Drawing.Point(0, 0)
        Me.eDDrawingPanel.Name = "eDDrawingPanel"
        Me.eDDrawingPanel.Size = New System.Drawing.Size(970, 624)
        Me.eDDrawingPanel.StateNormal.Color1 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.eDDrawingPanel.TabIndex = 0
        '
        'eDBOMB
        '
        Me.eDBOMB.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDBOMB.Controls.Add(Me.eDBOM)
        Me.eDBOMB.Enabled = False
        Me.eDBOMB.Flags = 65534
        Me.eDBOMB.ImageSmall = CType(resources.GetObject("eDBOMB.ImageSmall"), System.Drawing.Image)
        Me.eDBOMB.LastVisibleSet = True
        Me.eDBOMB.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDBOMB.Name = "eDBOMB"
        Me.eDBOMB.Size = New System.Drawing.Size(970, 624)
        Me.eDSuperTooltip.SetSuperTooltip(Me.eDBOMB, New DevComponents.DotNetBar.SuperTooltipInfo("Open Cubicle Material Data", "dradaRio - PanelGA", "Open In SpreadSheet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Copy & Paste Using Excel", Nothing, CType(resources.GetObject("eDBOMB.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Office2007))
        Me.eDBOMB.Text = ""
        Me.eDBOMB.TextDescription = ""
        Me.eDBOMB.TextTitle = ""
        Me.eDBOMB.ToolTipBody = "View Output Parameters"
        Me.eDBOMB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.eDBOMB.ToolTipTitle = "Page ToolTip"
        Me.eDBOMB.UniqueName = "CAECB4EA00624464A5A4BF46B7BBD19B"
        '
        'eDSHOWB
        '
        Me.eDSHOWB.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDSHOWB.Controls.Add(Me.eDSpreadSheetShow)
        Me.eDSHOWB.Controls.Add(Me.eDDrawingPanelShow)
        Me.eDSHOWB.Controls.Add(Me.eDCubiclePanel)
        Me.eDSHOWB.Flags = 65534
        Me.eDSHOWB.ImageSmall = CType(resources.GetObject("eDSHOWB.ImageSmall"), System.Drawing.Image)
        Me.eDSHOWB.LastVisibleSet = True
        Me.eDSHOWB.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDSHOWB.Name = "eDSHOWB"
        Me.eDSHOWB.Size = New System.Drawing.Size(970, 624)
        Me.eDSHOWB.Text = ""
        Me.eDSHOWB.TextDescription = ""
        Me.eDSHOWB.TextTitle = ""
        Me.eDSHOWB.ToolTipBody = "Project Data Save"
        Me.eDSHOWB.ToolTipImage = CType(resources.GetObject("eDSHOWB.ToolTipImage"), System.Drawing.Image)
        Me.eDSHOWB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDSHOWB.ToolTipTitle = "dradaRio"
        Me.eDSHOWB.UniqueName = "B103013C9A254C3265AC9368FF4D4627"
        '
        'eDSpreadSheetShow
        '
        Me.eDSpreadSheetShow.BackColor = System.Drawing.Color.White
        Me.eDSpreadSheetShow.ColumnHeaderContextMenuStrip = Nothing
        Me.eDSpreadSheetShow.ContextMenuStrip = Me.eDKCMSpreadSheet
        Me.eDSpreadSheetShow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSpreadSheetShow.LeadHeaderContextMenuStrip = Nothing
        Me.eDSpreadSheetShow.Location = New System.Drawing.Point(268, 271)
        Me.eDSpreadSheetShow.Name = "eDSpreadSheetShow"
        Me.eDSpreadSheetShow.Readonly = True
        Me.eDSpreadSheetShow.RowHeaderContextMenuStrip = Nothing
        Me.eDSpreadSheetShow.Script = Nothing
        Me.eDSpreadSheetShow.SheetTabContextMenuStrip = Nothing
        Me.eDSpreadSheetShow.SheetTabNewButtonVisible = False
        Me.eDSpreadSheetShow.SheetTabVisible = False
        Me.eDSpreadSheetShow.SheetTabWidth = 60
        Me.eDSpreadSheetShow.ShowScrollEndSpacing = False
        Me.eDSpreadSheetShow.Size = New System.Drawing.Size(702, 353)
        Me.eDSpreadSheetShow.TabIndex = 10273
        Me.eDSpreadSheetShow.Text = "ReoGridControl1"
        '
        'eDDrawingPanelShow
        '
        Me.eDDrawingPanelShow.Dock = System.Windows.Forms.DockStyle.Top
        Me.eDDrawingPanelShow.Location = New System.Drawing.Point(268, 0)
        Me.eDDrawingPanelShow.Name = "eDDrawingPanelShow"
        Me.eDDrawingPanelShow.Size = New System.Drawing.Size(702, 271)
        Me.eDDrawingPanelShow.StateNormal.Color1 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.eDDrawingPanelShow.TabIndex = 10270
        '
        'eDImgList
        '
        Me.eDImgList.ImageStream = CType(resources.GetObject("eDImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.eDImgList.Images.SetKeyName(0, "Drawing")
        Me.eDImgList.Images.SetKeyName(1, "Spreadsheet")
        Me.eDImgList.Images.SetKeyName(2, "About")
        Me.eDImgList.Images.SetKeyName(3, "Add")
        Me.eDImgList.Images.SetKeyName(4, "Open")
        Me.eDImgList.Images.SetKeyName(5, "Delete")
        Me.eDImgList.Images.SetKeyName(6, "Save")
        Me.eDImgList.Images.SetKeyName(7, "Cancel")
        Me.eDImgList.Images.SetKeyName(8, "Copy")
        '
        'eDSuperTooltip
        '
        Me.eDSuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("Message Header", "dradaRio - PanelGA", "Message", Nothing, CType(resources.GetObject("eDSuperTooltip.DefaultTooltipSettings"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.Office2007)
        Me.eDSuperTooltip.IgnoreFormActiveState = True
        Me.eDSuperTooltip.ShowTooltipImmediately = True
        '
        'eDCubicleLibraryF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 626)
        Me.Controls.Add(Me.eDKDWCubicleGA)
        Me.Controls.Add(Me.T2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "eDCubicleLibraryF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StateActive.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.StateActive.Border.Rounding = 0
        Me.StateActive.Header.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.StateActive.Header.Border.Rounding = 0
        Me.Text = " dradaRio - Panel GA"
        Me.TextExtra = ""
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.eDBOM.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDBOM.Panel.ResumeLayout(False)
        CType(Me.eDBOM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDBOM.ResumeLayout(False)
        Me.eDKCMSpreadSheet.ResumeLayout(False)
        Me.eDKCMSpreadSheet.PerformLayout()
        CType(Me.eDCubiclePanel.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDCubiclePanel.Panel.ResumeLayout(False)
        CType(Me.eDCubiclePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDCubiclePanel.ResumeLayout(False)
        Me.eDCubicleTable.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.eDCubicleNameListDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKCMCubicleList.ResumeLayout(False)
        CType(Me.eDKDWCubicleGA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKDWCubicleGA.ResumeLayout(False)
        CType(Me.eDDRGB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDDRGB.ResumeLayout(False)
        CType(Me.eDDrawingPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDDrawingPanel.ResumeLayout(False)
        CType(Me.eDBOMB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDBOMB.ResumeLayout(False)
        CType(Me.eDSHOWB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDSHOWB.ResumeLayout(False)
        CType(Me.eDDrawingPanelShow, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
