Partial Class eDKProjectPanelGAF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle28 = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim GridViewTextBoxColumn6 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn7 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn8 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn9 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn10 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn11 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GridViewTextBoxColumn12 As Telerik.WinControls.UI.GridViewTextBoxColumn
        Dim GroupDescriptor2 As Telerik.WinControls.Data.GroupDescriptor
        Dim SortDescriptor2 As Telerik.WinControls.Data.SortDescriptor
        Dim TableViewDefinition2 As Telerik.WinControls.UI.TableViewDefinition
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eDKProjectPanelGAF))
        GridViewTextBoxColumn6 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn7 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn8 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn9 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn10 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn11 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GridViewTextBoxColumn12 = New Telerik.WinControls.UI.GridViewTextBoxColumn()
        GroupDescriptor2 = New Telerik.WinControls.Data.GroupDescriptor()
        SortDescriptor2 = New Telerik.WinControls.Data.SortDescriptor()
        TableViewDefinition2 = New Telerik.WinControls.UI.TableViewDefinition()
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
        Me.eDCubicleTable = New DevComponents.DotNetBar.PanelEx()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.eDCubicleNameListDG = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.eDCubicleNameGD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDCubicleQtyT = New DevComponents.Editors.DoubleInput()
        Me.eDCubicleIDT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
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
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItems2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuLinkLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuLinkLabel()
        Me.KryptonContextMenuItems11 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuLinkLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuLinkLabel()
        Me.KryptonContextMenuItems12 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuLinkLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuLinkLabel()
        Me.KryptonContextMenuItems3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuItem3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.PanelIDT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.eDKLRemarks = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RemarksT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.eDKLEquipmentID = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DesignByT = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.eDKLDesignedBy = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDKLRevisionNo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RevisionDateT = New DevComponents.Editors.DateTimeAdv.DateTimeInput()
        Me.RevisionNoT = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.eDRevisionR0 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR1 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR2 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR3 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR4 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR5 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR6 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR7 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR8 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR9 = New DevComponents.Editors.ComboItem()
        Me.eDRevisionR10 = New DevComponents.Editors.ComboItem()
        Me.eDKLRevisionDate = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ProjectPanelListDG = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.PanelIDGD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesignByDG = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RevisionNoGD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RevisionDateGD = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.eDCubicleFlyout = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.eDCubicleFlyPanel = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.eDInsertCubicleB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.eDCubicleFlyPanelClose = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.eDDummy = New DevComponents.DotNetBar.ButtonX()
        Me.eDBOM = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.eDPanelBOMDG = New Telerik.WinControls.UI.RadGridView()
        Me.eDKCMSpreadSheet = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.eDBOMAddRowsValue = New System.Windows.Forms.ToolStripTextBox()
        Me.eDBOMAddRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDSS1 = New System.Windows.Forms.ToolStripSeparator()
        Me.eDBOMDeleteSelectedRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDSS2 = New System.Windows.Forms.ToolStripSeparator()
        Me.eDBOMInsertRow = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDSS3 = New System.Windows.Forms.ToolStripSeparator()
        Me.eDBOMDeleteAllRows = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDSS4 = New System.Windows.Forms.ToolStripSeparator()
        Me.eDBOMPasteFromExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDSpreadSheet = New unvell.ReoGrid.ReoGridControl()
        Me.eDPanelListFlyout = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.eDPanelListFlyPanel = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.NewPanelB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.OpenPanelB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.DeletePanelB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ExportToDWGPanelB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ExportToExcelPanelB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.eDCancelPanelB = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.eDKDWPanelGA = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDPanelName = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDPanelEditCancelB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDPanelSaveB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDPanelOpenB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDCubicleLibraryB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDTitleB = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDCubicleScalePanel = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.eDSelectCD = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.eDCloseCD = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.eDCDNewH = New DevComponents.Editors.DoubleInput()
        Me.eDCDExistingL = New DevComponents.Editors.DoubleInput()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDCDExistingH = New DevComponents.Editors.DoubleInput()
        Me.eDCDNewL = New DevComponents.Editors.DoubleInput()
        Me.eDDRGB = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDDrawingPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.eDBOMB = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDBOMPanel = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.eDImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.eDSuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.eDCubicleTable.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.eDCubicleNameListDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDCubicleQtyT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RevisionDateT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectPanelListDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDCubicleFlyPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDCubicleFlyPanel.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDCubicleFlyPanel.Panel.SuspendLayout()
        Me.eDCubicleFlyPanel.SuspendLayout()
        CType(Me.eDBOM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDBOM.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDBOM.Panel.SuspendLayout()
        Me.eDBOM.SuspendLayout()
        CType(Me.eDPanelBOMDG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDPanelBOMDG.MasterTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKCMSpreadSheet.SuspendLayout()
        CType(Me.eDPanelListFlyPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDPanelListFlyPanel.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDPanelListFlyPanel.Panel.SuspendLayout()
        Me.eDPanelListFlyPanel.SuspendLayout()
        CType(Me.eDKDWPanelGA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKDWPanelGA.SuspendLayout()
        CType(Me.eDTitleB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDTitleB.SuspendLayout()
        CType(Me.eDCubicleScalePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDCubicleScalePanel.Panel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDCubicleScalePanel.Panel.SuspendLayout()
        Me.eDCubicleScalePanel.SuspendLayout()
        Me.PanelEx1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.eDCDNewH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDCDExistingL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDCDExistingH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDCDNewL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDDRGB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDDRGB.SuspendLayout()
        CType(Me.eDDrawingPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDDrawingPanel.SuspendLayout()
        CType(Me.eDBOMB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDBOMB.SuspendLayout()
        CType(Me.eDBOMPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDBOMPanel.SuspendLayout()
        Me.SuspendLayout()
        'eDKCMNew
        Me.eDKCMNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.eDKCMNew.Text = "&New Project"
        'eDKCMOpen
        Me.eDKCMOpen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.eDKCMOpen.Text = "&Open Project"
        'eDKCMSave
        Me.eDKCMSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.eDKCMSave.Text = "&Save Project"
        'eDKCMSaveAs
        Me.eDKCMSaveAs.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.eDKCMSaveAs.Text = "Save &As Project"
        'eDKCMClose
        Me.eDKCMClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.eDKCMClose.Text = "&Close Project"
        'eDKCMPageSetup
        Me.eDKCMPageSetup.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.eDKCMPageSetup.Text = "&Print Setup"
        'eDKCMExit
        Me.eDKCMExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.eDKCMExit.Text = "E&xit"
        'eDKRGBSaveProject
        Me.eDKRGBSaveProject.ImageLarge = Nothing
        Me.eDKRGBSaveProject.ImageSmall = Nothing
        Me.eDKRGBSaveProject.TextLine1 = "Save Project"
        'eDKRGBSaveAsProject
        Me.eDKRGBSaveAsProject.ImageLarge = Nothing
        Me.eDKRGBSaveAsProject.ImageSmall = Nothing
        Me.eDKRGBSaveAsProject.TextLine1 = "Save As Project"
        'eDKRGBCloseProject
        Me.eDKRGBCloseProject.ImageLarge = Nothing
        Me.eDKRGBCloseProject.ImageSmall = Nothing
        Me.eDKRGBCloseProject.TextLine1 = "Close Project"
        'eDCubicleTable
        Me.eDCubicleTable.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDCubicleTable.Controls.Add(Me.TableLayoutPanel1)
        Me.eDCubicleTable.DisabledBackColor = System.Drawing.Color.Empty
        Me.eDCubicleTable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleTable.Location = New System.Drawing.Point(0, 0)
        Me.eDCubicleTable.Name = "eDCubicleTable"
        Me.eDCubicleTable.Size = New System.Drawing.Size(266, 521)
        Me.eDCubicleTable.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.eDCubicleTable.Style.BackColor1.Color = System.Drawing.Color.White
        Me.eDCubicleTable.Style.BackColor2.Color = System.Drawing.Color.White
        Me.eDCubicleTable.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.eDCubicleTable.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.eDCubicleTable.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.eDCubicleTable.Style.GradientAngle = 90
        Me.eDCubicleTable.TabIndex = 10245
        'TableLayoutPanel1
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 49.24812!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.75188!))
        Me.TableLayoutPanel1.Controls.Add(Me.eDCubicleNameListDG, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel5, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.eDCubicleQtyT, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.eDCubicleIDT, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel7, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.KryptonLabel9, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.eDCubicleCategoryT, 1, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 5
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(266, 521)
        Me.TableLayoutPanel1.TabIndex = 10240
        'eDCubicleNameListDG
        Me.eDCubicleNameListDG.AllowUserToAddRows = False
        Me.eDCubicleNameListDG.AllowUserToDeleteRows = False
        Me.eDCubicleNameListDG.AllowUserToResizeColumns = False
        Me.eDCubicleNameListDG.AllowUserToResizeRows = False
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.eDCubicleNameListDG.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.eDCubicleNameListDG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.eDCubicleNameListDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.eDCubicleNameGD})
        Me.TableLayoutPanel1.SetColumnSpan(Me.eDCubicleNameListDG, 2)
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.eDCubicleNameListDG.DefaultCellStyle = DataGridViewCellStyle29
        Me.eDCubicleNameListDG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleNameListDG.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.eDCubicleNameListDG.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.eDCubicleNameListDG.Location = New System.Drawing.Point(3, 86)
        Me.eDCubicleNameListDG.MultiSelect = False
        Me.eDCubicleNameListDG.Name = "eDCubicleNameListDG"
        Me.eDCubicleNameListDG.ReadOnly = True
        Me.eDCubicleNameListDG.RowHeadersWidth = 25
        Me.eDCubicleNameListDG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.eDCubicleNameListDG.Size = New System.Drawing.Size(260, 432)
        Me.eDCubicleNameListDG.TabIndex = 10269
        'eDCubicleNameGD
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.Color.Blue
        Me.eDCubicleNameGD.DefaultCellStyle = DataGridViewCellStyle28
        Me.eDCubicleNameGD.HeaderText = "Cubicle Name"
        Me.eDCubicleNameGD.Name = "eDCubicleNameGD"
        Me.eDCubicleNameGD.ReadOnly = True
        Me.eDCubicleNameGD.Width = 210
        'KryptonLabel5
        Me.KryptonLabel5.Location = New System.Drawing.Point(3, 57)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(103, 20)
        Me.KryptonLabel5.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel5.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel5.TabIndex = 18
        Me.KryptonLabel5.Values.Text = "Cubicle Category"
        'eDCubicleQtyT
        Me.eDCubicleQtyT.BackgroundStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.eDCubicleQtyT.BackgroundStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.eDCubicleQtyT.BackgroundStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.eDCubicleQtyT.BackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.eDCubicleQtyT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCubicleQtyT.BackgroundStyle.CornerTypeBottomLeft = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCubicleQtyT.BackgroundStyle.CornerTypeBottomRight = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCubicleQtyT.BackgroundStyle.CornerTypeTopLeft = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCubicleQtyT.BackgroundStyle.CornerTypeTopRight = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCubicleQtyT.BackgroundStyle.TextColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.eDCubicleQtyT.DisplayFormat = "###0"
        Me.eDCubicleQtyT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleQtyT.Enabled = False
        Me.eDCubicleQtyT.ForeColor = System.Drawing.Color.Blue
        Me.eDCubicleQtyT.Increment = 1.0R
        Me.eDCubicleQtyT.Location = New System.Drawing.Point(133, 30)
        Me.eDCubicleQtyT.MinValue = 1.0R
        Me.eDCubicleQtyT.Name = "eDCubicleQtyT"
        Me.eDCubicleQtyT.ShowUpDown = True
        Me.eDCubicleQtyT.Size = New System.Drawing.Size(130, 21)
        Me.eDCubicleQtyT.TabIndex = 17
        Me.eDCubicleQtyT.Value = 1.0R
        'eDCubicleIDT
        Me.eDCubicleIDT.AutoCompleteCustomSource.AddRange(New System.String() {"1F1", "1F2", "1F3", "2F1", "2F2", "2F3", "3F1", "3F2", "3F3", "4F1", "4F2", "4F3", "5F1", "5F2", "5F3"})
        Me.eDCubicleIDT.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.eDCubicleIDT.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.eDCubicleIDT.Border.Class = "TextBoxBorder"
        Me.eDCubicleIDT.Border.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCubicleIDT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleIDT.ForeColor = System.Drawing.Color.Blue
        Me.eDCubicleIDT.Location = New System.Drawing.Point(133, 3)
        Me.eDCubicleIDT.Name = "eDCubicleIDT"
        Me.eDCubicleIDT.PreventEnterBeep = True
        Me.eDCubicleIDT.Size = New System.Drawing.Size(130, 21)
        Me.eDCubicleIDT.TabIndex = 14
        'KryptonLabel7
        Me.KryptonLabel7.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Size = New System.Drawing.Size(66, 20)
        Me.KryptonLabel7.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel7.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel7.TabIndex = 15
        Me.KryptonLabel7.Values.Text = "Cubicle ID"
        'KryptonLabel9
        Me.KryptonLabel9.Location = New System.Drawing.Point(3, 30)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Size = New System.Drawing.Size(101, 20)
        Me.KryptonLabel9.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel9.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel9.TabIndex = 16
        Me.KryptonLabel9.Values.Text = "Cubicle Quantity"
        'eDCubicleCategoryT
        Me.eDCubicleCategoryT.DisplayMember = "Text"
        Me.eDCubicleCategoryT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCubicleCategoryT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.eDCubicleCategoryT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.eDCubicleCategoryT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubicleCategoryT.ForeColor = System.Drawing.Color.Blue
        Me.eDCubicleCategoryT.FormattingEnabled = True
        Me.eDCubicleCategoryT.ItemHeight = 17
        Me.eDCubicleCategoryT.Location = New System.Drawing.Point(133, 57)
        Me.eDCubicleCategoryT.Name = "eDCubicleCategoryT"
        Me.eDCubicleCategoryT.Size = New System.Drawing.Size(130, 23)
        Me.eDCubicleCategoryT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDCubicleCategoryT.TabIndex = 19
        'eDFeederIDTC
        Me.eDFeederIDTC.Header = "Feeder ID"
        Me.eDFeederIDTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDFeederIDTC.TooltipText = Nothing
        Me.eDFeederIDTC.Width = 65
        'eDFeederRatingTC
        Me.eDFeederRatingTC.Header = "Feeder Rating"
        Me.eDFeederRatingTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDFeederRatingTC.TooltipText = Nothing
        Me.eDFeederRatingTC.Width = 90
        'eDFeederNameTC
        Me.eDFeederNameTC.Header = "Feeder Name"
        Me.eDFeederNameTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDFeederNameTC.TooltipText = Nothing
        'eDDeviceSpecificationTC
        Me.eDDeviceSpecificationTC.Header = "Device Specification"
        Me.eDDeviceSpecificationTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDDeviceSpecificationTC.TooltipText = Nothing
        Me.eDDeviceSpecificationTC.Width = 300
        'eDDeviceMakeTC
        Me.eDDeviceMakeTC.Header = "Device Make"
        Me.eDDeviceMakeTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDDeviceMakeTC.TooltipText = Nothing
        Me.eDDeviceMakeTC.Width = 80
        'eDDeviceCatNoTC
        Me.eDDeviceCatNoTC.Header = "Device Cat No"
        Me.eDDeviceCatNoTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDDeviceCatNoTC.TooltipText = Nothing
        Me.eDDeviceCatNoTC.Width = 90
        'eDQtyTC
        Me.eDQtyTC.Header = "Qty"
        Me.eDQtyTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDQtyTC.TooltipText = Nothing
        'eDPriceTC
        Me.eDPriceTC.Header = "Price"
        Me.eDPriceTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDPriceTC.TooltipText = Nothing
        'eDPIDTC
        Me.eDPIDTC.Header = "PID"
        Me.eDPIDTC.IsVisible = False
        Me.eDPIDTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDPIDTC.TooltipText = Nothing
        'eDIDTC
        Me.eDIDTC.Header = "ID"
        Me.eDIDTC.IsVisible = False
        Me.eDIDTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDIDTC.TooltipText = Nothing
        'eDFeederParentNameTC
        Me.eDFeederParentNameTC.Header = ""
        Me.eDFeederParentNameTC.IsVisible = False
        Me.eDFeederParentNameTC.SortOrder = System.Windows.Forms.SortOrder.None
        Me.eDFeederParentNameTC.TooltipText = Nothing
        'eDPIDNode
        Me.eDPIDNode.DataPropertyName = "eDPID"
        Me.eDPIDNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDPIDNode.IncrementalSearchEnabled = True
        Me.eDPIDNode.LeftMargin = 3
        Me.eDPIDNode.ParentColumn = Me.eDPIDTC
        'eDIDNode
        Me.eDIDNode.DataPropertyName = "eDID"
        Me.eDIDNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDIDNode.IncrementalSearchEnabled = True
        Me.eDIDNode.LeftMargin = 3
        Me.eDIDNode.ParentColumn = Me.eDIDTC
        'eDFeederIDNode
        Me.eDFeederIDNode.DataPropertyName = "eDFeederID"
        Me.eDFeederIDNode.EditOnClick = True
        Me.eDFeederIDNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederIDNode.IncrementalSearchEnabled = True
        Me.eDFeederIDNode.LeftMargin = 3
        Me.eDFeederIDNode.ParentColumn = Me.eDFeederIDTC
        'eDFeederRatingNode
        Me.eDFeederRatingNode.DataPropertyName = "eDFeederRating"
        Me.eDFeederRatingNode.EditEnabled = True
        Me.eDFeederRatingNode.EditOnClick = True
        Me.eDFeederRatingNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederRatingNode.IncrementalSearchEnabled = True
        Me.eDFeederRatingNode.LeftMargin = 3
        Me.eDFeederRatingNode.ParentColumn = Me.eDFeederRatingTC
        'eDFeederNameNode
        Me.eDFeederNameNode.DataPropertyName = "eDFeederName"
        Me.eDFeederNameNode.EditEnabled = True
        Me.eDFeederNameNode.EditOnClick = True
        Me.eDFeederNameNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederNameNode.IncrementalSearchEnabled = True
        Me.eDFeederNameNode.LeftMargin = 3
        Me.eDFeederNameNode.ParentColumn = Me.eDFeederNameTC
        'eDFeederSpecificationNode
        Me.eDFeederSpecificationNode.DataPropertyName = "eDFeederSpecification"
        Me.eDFeederSpecificationNode.EditEnabled = True
        Me.eDFeederSpecificationNode.EditOnClick = True
        Me.eDFeederSpecificationNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederSpecificationNode.IncrementalSearchEnabled = True
        Me.eDFeederSpecificationNode.LeftMargin = 3
        Me.eDFeederSpecificationNode.ParentColumn = Me.eDDeviceSpecificationTC
        'eDFeederMakeNode
        Me.eDFeederMakeNode.DataPropertyName = "eDFeederMake"
        Me.eDFeederMakeNode.EditEnabled = True
        Me.eDFeederMakeNode.EditOnClick = True
        Me.eDFeederMakeNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederMakeNode.IncrementalSearchEnabled = True
        Me.eDFeederMakeNode.LeftMargin = 3
        Me.eDFeederMakeNode.ParentColumn = Me.eDDeviceMakeTC
        'eDFeederCatNoNode
        Me.eDFeederCatNoNode.DataPropertyName = "eDFeederCatNo"
        Me.eDFeederCatNoNode.EditEnabled = True
        Me.eDFeederCatNoNode.EditOnClick = True
        Me.eDFeederCatNoNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederCatNoNode.IncrementalSearchEnabled = True
        Me.eDFeederCatNoNode.LeftMargin = 3
        Me.eDFeederCatNoNode.ParentColumn = Me.eDDeviceCatNoTC
        'eDQtyNode
        Me.eDQtyNode.DataPropertyName = "eDFeederQty"
        Me.eDQtyNode.EditEnabled = True
        Me.eDQtyNode.EditOnClick = True
        Me.eDQtyNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDQtyNode.IncrementalSearchEnabled = True
        Me.eDQtyNode.LeftMargin = 3
        Me.eDQtyNode.ParentColumn = Me.eDQtyTC
        'eDPriceNode
        Me.eDPriceNode.DataPropertyName = "eDFeederPrice"
        Me.eDPriceNode.EditEnabled = True
        Me.eDPriceNode.EditOnClick = True
        Me.eDPriceNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDPriceNode.IncrementalSearchEnabled = True
        Me.eDPriceNode.LeftMargin = 3
        Me.eDPriceNode.ParentColumn = Me.eDPriceTC
        'eDFeederParentNameNode
        Me.eDFeederParentNameNode.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFeederParentNameNode.IncrementalSearchEnabled = True
        Me.eDFeederParentNameNode.LeftMargin = 3
        Me.eDFeederParentNameNode.ParentColumn = Nothing
        'T2
        Me.T2.Border.Class = "TextBoxBorder"
        Me.T2.Border.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.T2.Location = New System.Drawing.Point(92, 984)
        Me.T2.Name = "T2"
        Me.T2.PreventEnterBeep = True
        Me.T2.Size = New System.Drawing.Size(747, 21)
        Me.T2.TabIndex = 10221
        'KryptonContextMenuLinkLabel1
        Me.KryptonContextMenuLinkLabel1.ExtraText = ""
        'KryptonContextMenuLinkLabel2
        Me.KryptonContextMenuLinkLabel2.ExtraText = ""
        'KryptonContextMenuLinkLabel3
        Me.KryptonContextMenuLinkLabel3.ExtraText = ""
        'KryptonContextMenuItems3
        Me.KryptonContextMenuItems3.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1, Me.KryptonContextMenuItem2, Me.KryptonContextMenuItem3})
        'KryptonContextMenuItem1
        Me.KryptonContextMenuItem1.Text = "2 Point"
        'KryptonContextMenuItem2
        Me.KryptonContextMenuItem2.Text = "3 Point"
        'KryptonContextMenuItem3
        Me.KryptonContextMenuItem3.Text = "Center, Size, Angle"
        'PanelIDT
        Me.PanelIDT.Border.Class = "TextBoxBorder"
        Me.PanelIDT.Border.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.PanelIDT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelIDT.ForeColor = System.Drawing.Color.Blue
        Me.PanelIDT.Location = New System.Drawing.Point(100, 230)
        Me.PanelIDT.Name = "PanelIDT"
        Me.PanelIDT.PreventEnterBeep = True
        Me.PanelIDT.Size = New System.Drawing.Size(330, 23)
        Me.PanelIDT.TabIndex = 10238
        Me.PanelIDT.WatermarkColor = System.Drawing.Color.DarkGray
        Me.PanelIDT.WatermarkText = "Panel ID"
        'eDKLRemarks
        Me.eDKLRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLRemarks.ForeColor = System.Drawing.Color.Maroon
        Me.eDKLRemarks.Location = New System.Drawing.Point(10, 350)
        Me.eDKLRemarks.Name = "eDKLRemarks"
        Me.eDKLRemarks.Size = New System.Drawing.Size(62, 20)
        Me.eDKLRemarks.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.eDKLRemarks.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLRemarks.TabIndex = 10227
        Me.eDKLRemarks.Values.Text = "Remarks"
        'RemarksT
        Me.RemarksT.Border.Class = "TextBoxBorder"
        Me.RemarksT.Border.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.RemarksT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RemarksT.ForeColor = System.Drawing.Color.Blue
        Me.RemarksT.Location = New System.Drawing.Point(100, 350)
        Me.RemarksT.Multiline = True
        Me.RemarksT.Name = "RemarksT"
        Me.RemarksT.PreventEnterBeep = True
        Me.RemarksT.Size = New System.Drawing.Size(330, 50)
        Me.RemarksT.TabIndex = 10228
        Me.RemarksT.WatermarkColor = System.Drawing.Color.DarkGray
        Me.RemarksT.WatermarkText = "Project Remarks"
        'eDKLEquipmentID
        Me.eDKLEquipmentID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLEquipmentID.ForeColor = System.Drawing.Color.Maroon
        Me.eDKLEquipmentID.Location = New System.Drawing.Point(10, 230)
        Me.eDKLEquipmentID.Name = "eDKLEquipmentID"
        Me.eDKLEquipmentID.Size = New System.Drawing.Size(61, 20)
        Me.eDKLEquipmentID.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.eDKLEquipmentID.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLEquipmentID.TabIndex = 10237
        Me.eDKLEquipmentID.Values.Text = "Panel ID"
        'DesignByT
        Me.DesignByT.BackColor = System.Drawing.Color.White
        Me.DesignByT.Border.Class = "TextBoxBorder"
        Me.DesignByT.Border.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.DesignByT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DesignByT.ForeColor = System.Drawing.Color.Blue
        Me.DesignByT.Location = New System.Drawing.Point(100, 260)
        Me.DesignByT.Name = "DesignByT"
        Me.DesignByT.PreventEnterBeep = True
        Me.DesignByT.ReadOnly = True
        Me.DesignByT.Size = New System.Drawing.Size(330, 23)
        Me.DesignByT.TabIndex = 10236
        Me.DesignByT.WatermarkColor = System.Drawing.Color.DarkGray
        Me.DesignByT.WatermarkText = "Design By"
        'eDKLDesignedBy
        Me.eDKLDesignedBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLDesignedBy.ForeColor = System.Drawing.Color.Maroon
        Me.eDKLDesignedBy.Location = New System.Drawing.Point(10, 260)
        Me.eDKLDesignedBy.Name = "eDKLDesignedBy"
        Me.eDKLDesignedBy.Size = New System.Drawing.Size(70, 20)
        Me.eDKLDesignedBy.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.eDKLDesignedBy.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLDesignedBy.TabIndex = 10235
        Me.eDKLDesignedBy.Values.Text = "Design By"
        'eDKLRevisionNo
        Me.eDKLRevisionNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLRevisionNo.ForeColor = System.Drawing.Color.Maroon
        Me.eDKLRevisionNo.Location = New System.Drawing.Point(10, 320)
        Me.eDKLRevisionNo.Name = "eDKLRevisionNo"
        Me.eDKLRevisionNo.Size = New System.Drawing.Size(80, 20)
        Me.eDKLRevisionNo.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.eDKLRevisionNo.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLRevisionNo.TabIndex = 10231
        Me.eDKLRevisionNo.Values.Text = "Revision No"
        'RevisionDateT
        Me.RevisionDateT.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.RevisionDateT.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.RevisionDateT.ButtonDropDown.Shortcut = DevComponents.DotNetBar.eShortcut.AltDown
        Me.RevisionDateT.ButtonDropDown.Visible = True
        Me.RevisionDateT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RevisionDateT.ForeColor = System.Drawing.Color.Blue
        Me.RevisionDateT.IsPopupCalendarOpen = False
        Me.RevisionDateT.Location = New System.Drawing.Point(100, 290)
        Me.RevisionDateT.MonthCalendar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.RevisionDateT.MonthCalendar.CalendarDimensions = New System.Drawing.Size(1, 1)
        Me.RevisionDateT.MonthCalendar.ClearButtonVisible = True
        Me.RevisionDateT.MonthCalendar.CommandsBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground2
        Me.RevisionDateT.MonthCalendar.CommandsBackgroundStyle.BackColorGradientAngle = 90
        Me.RevisionDateT.MonthCalendar.CommandsBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.RevisionDateT.MonthCalendar.CommandsBackgroundStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.[Single]
        Me.RevisionDateT.MonthCalendar.CommandsBackgroundStyle.BorderTopColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.BarDockedBorder
        Me.RevisionDateT.MonthCalendar.CommandsBackgroundStyle.BorderTopWidth = 1
        Me.RevisionDateT.MonthCalendar.CommandsBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.RevisionDateT.MonthCalendar.DisplayMonth = New Date(2016, 4, 1, 0, 0, 0, 0)
        Me.RevisionDateT.MonthCalendar.NavigationBackgroundStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.RevisionDateT.MonthCalendar.NavigationBackgroundStyle.BackColorGradientAngle = 90
        Me.RevisionDateT.MonthCalendar.NavigationBackgroundStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.RevisionDateT.MonthCalendar.NavigationBackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.RevisionDateT.MonthCalendar.TodayButtonVisible = True
        Me.RevisionDateT.Name = "RevisionDateT"
        Me.RevisionDateT.Size = New System.Drawing.Size(170, 23)
        Me.RevisionDateT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RevisionDateT.TabIndex = 10234
        Me.RevisionDateT.WatermarkColor = System.Drawing.Color.DarkGray
        Me.RevisionDateT.WatermarkText = "Revision Date"
        'RevisionNoT
        Me.RevisionNoT.DisplayMember = "Text"
        Me.RevisionNoT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.RevisionNoT.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RevisionNoT.ForeColor = System.Drawing.Color.Blue
        Me.RevisionNoT.FormattingEnabled = True
        Me.RevisionNoT.ItemHeight = 18
        Me.RevisionNoT.Items.AddRange(New Object() {Me.eDRevisionR0, Me.eDRevisionR1, Me.eDRevisionR2, Me.eDRevisionR3, Me.eDRevisionR4, Me.eDRevisionR5, Me.eDRevisionR6, Me.eDRevisionR7, Me.eDRevisionR8, Me.eDRevisionR9, Me.eDRevisionR10})
        Me.RevisionNoT.Location = New System.Drawing.Point(100, 320)
        Me.RevisionNoT.Name = "RevisionNoT"
        Me.RevisionNoT.Size = New System.Drawing.Size(170, 24)
        Me.RevisionNoT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RevisionNoT.TabIndex = 10232
        Me.RevisionNoT.WatermarkColor = System.Drawing.Color.DarkGray
        Me.RevisionNoT.WatermarkText = "Revision No"
        'eDRevisionR0
        Me.eDRevisionR0.Text = "R0"
        'eDRevisionR1
        Me.eDRevisionR1.Text = "R1"
        'eDRevisionR2
        Me.eDRevisionR2.Text = "R2"
        'eDRevisionR3
        Me.eDRevisionR3.Text = "R3"
        'eDRevisionR4
        Me.eDRevisionR4.Text = "R4"
        'eDRevisionR5
        Me.eDRevisionR5.Text = "R5"
        'eDRevisionR6
        Me.eDRevisionR6.Text = "R6"
        'eDRevisionR7
        Me.eDRevisionR7.Text = "R7"
        'eDRevisionR8
        Me.eDRevisionR8.Text = "R8"
        'eDRevisionR9
        Me.eDRevisionR9.Text = "R9"
        'eDRevisionR10
        Me.eDRevisionR10.Text = "R10"
        'eDKLRevisionDate
        Me.eDKLRevisionDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLRevisionDate.ForeColor = System.Drawing.Color.Maroon
        Me.eDKLRevisionDate.Location = New System.Drawing.Point(10, 290)
        Me.eDKLRevisionDate.Name = "eDKLRevisionDate"
        Me.eDKLRevisionDate.Size = New System.Drawing.Size(92, 20)
        Me.eDKLRevisionDate.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.eDKLRevisionDate.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLRevisionDate.TabIndex = 10233
        Me.eDKLRevisionDate.Values.Text = "Revision Date"
        'ProjectPanelListDG
        Me.ProjectPanelListDG.AllowUserToAddRows = False
        Me.ProjectPanelListDG.AllowUserToDeleteRows = False
        Me.ProjectPanelListDG.AllowUserToOrderColumns = True
        Me.ProjectPanelListDG.AllowUserToResizeColumns = False
        Me.ProjectPanelListDG.AllowUserToResizeRows = False
        Me.ProjectPanelListDG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PanelIDGD, Me.DesignByDG, Me.RevisionNoGD, Me.RevisionDateGD})
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ProjectPanelListDG.DefaultCellStyle = DataGridViewCellStyle30
        Me.ProjectPanelListDG.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProjectPanelListDG.GridColor = System.Drawing.Color.FromArgb(CType(CType(208, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ProjectPanelListDG.Location = New System.Drawing.Point(0, 0)
        Me.ProjectPanelListDG.MultiSelect = False
        Me.ProjectPanelListDG.Name = "ProjectPanelListDG"
        Me.ProjectPanelListDG.ReadOnly = True
        Me.ProjectPanelListDG.RowHeadersWidth = 25
        Me.ProjectPanelListDG.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.ProjectPanelListDG.Size = New System.Drawing.Size(441, 220)
        Me.ProjectPanelListDG.TabIndex = 544
        'PanelIDGD
        Me.PanelIDGD.DataPropertyName = "Panel ID"
        Me.PanelIDGD.HeaderText = "Panel ID"
        Me.PanelIDGD.Name = "PanelIDGD"
        Me.PanelIDGD.ReadOnly = True
        Me.PanelIDGD.Width = 225
        'DesignByDG
        Me.DesignByDG.DataPropertyName = "Design By"
        Me.DesignByDG.HeaderText = "Design By"
        Me.DesignByDG.Name = "DesignByDG"
        Me.DesignByDG.ReadOnly = True
        Me.DesignByDG.Width = 80
        'RevisionNoGD
        Me.RevisionNoGD.DataPropertyName = "Revision No"
        Me.RevisionNoGD.HeaderText = "R No"
        Me.RevisionNoGD.Name = "RevisionNoGD"
        Me.RevisionNoGD.ReadOnly = True
        Me.RevisionNoGD.Width = 40
        'RevisionDateGD
        Me.RevisionDateGD.DataPropertyName = "Revision Date"
        Me.RevisionDateGD.HeaderText = "R Date"
        Me.RevisionDateGD.Name = "RevisionDateGD"
        Me.RevisionDateGD.ReadOnly = True
        Me.RevisionDateGD.Width = 60
        'eDCubicleFlyout
        Me.eDCubicleFlyout.Content = Me.eDCubicleFlyPanel
        Me.eDCubicleFlyout.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.Manual
        Me.eDCubicleFlyout.DropShadow = False
        Me.eDCubicleFlyout.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Left
        Me.eDCubicleFlyout.TargetControl = Me.eDDummy
        'eDCubicleFlyPanel
        Me.eDCubicleFlyPanel.AllowButtonSpecToolTips = True
        Me.eDCubicleFlyPanel.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.eDInsertCubicleB, Me.eDCubicleFlyPanelClose})
        Me.eDCubicleFlyPanel.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridDataCellSheet
        Me.eDCubicleFlyPanel.HeaderVisibleSecondary = False
        Me.eDCubicleFlyPanel.Location = New System.Drawing.Point(11, 9)
        Me.eDCubicleFlyPanel.Name = "eDCubicleFlyPanel"
        Me.eDCubicleFlyPanel.Panel.Controls.Add(Me.eDCubicleTable)
        Me.eDCubicleFlyPanel.Size = New System.Drawing.Size(268, 550)
        Me.eDCubicleFlyPanel.StateCommon.HeaderPrimary.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Border.Rounding = 0
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Border.Width = 1
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Content.LongText.Color1 = System.Drawing.Color.Blue
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Content.LongText.Color2 = System.Drawing.Color.Blue
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Content.LongText.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.Blue
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Content.ShortText.Color2 = System.Drawing.Color.Blue
        Me.eDCubicleFlyPanel.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubicleFlyPanel.TabIndex = 10268
        Me.eDCubicleFlyPanel.Tag = ""
        Me.eDCubicleFlyPanel.ValuesPrimary.Heading = "Cubicle List"
        Me.eDCubicleFlyPanel.ValuesPrimary.Image = CType(resources.GetObject("eDCubicleFlyPanel.ValuesPrimary.Image"), System.Drawing.Image)
        Me.eDCubicleFlyPanel.ValuesSecondary.Heading = ""
        'eDInsertCubicleB
        Me.eDInsertCubicleB.Image = CType(resources.GetObject("eDInsertCubicleB.Image"), System.Drawing.Image)
        Me.eDInsertCubicleB.ToolTipBody = "Insert Cubicle Drawing In Panel GA Drawing"
        Me.eDInsertCubicleB.ToolTipImage = CType(resources.GetObject("eDInsertCubicleB.ToolTipImage"), System.Drawing.Image)
        Me.eDInsertCubicleB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDInsertCubicleB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDInsertCubicleB.UniqueName = "6C3611326D22414552BE61D13EA8EA6F"
        'eDCubicleFlyPanelClose
        Me.eDCubicleFlyPanelClose.Image = CType(resources.GetObject("eDCubicleFlyPanelClose.Image"), System.Drawing.Image)
        Me.eDCubicleFlyPanelClose.ToolTipBody = "Close This"
        Me.eDCubicleFlyPanelClose.ToolTipImage = CType(resources.GetObject("eDCubicleFlyPanelClose.ToolTipImage"), System.Drawing.Image)
        Me.eDCubicleFlyPanelClose.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCubicleFlyPanelClose.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCubicleFlyPanelClose.UniqueName = "4DBFDF2B14D647556F822B9848736665"
        'eDDummy
        Me.eDDummy.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.eDDummy.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.eDDummy.Location = New System.Drawing.Point(-30, 10)
        Me.eDDummy.Name = "eDDummy"
        Me.eDDummy.Size = New System.Drawing.Size(30, 40)
        Me.eDDummy.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDDummy.TabIndex = 10270
        Me.eDDummy.Text = "Dummy"
        'eDBOM
        Me.eDBOM.AllowButtonSpecToolTips = True
        Me.eDBOM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDBOM.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridDataCellSheet
        Me.eDBOM.HeaderVisibleSecondary = False
        Me.eDBOM.Location = New System.Drawing.Point(0, 0)
        Me.eDBOM.Name = "eDBOM"
        Me.eDBOM.Panel.Controls.Add(Me.eDPanelBOMDG)
        Me.eDBOM.Panel.Controls.Add(Me.eDSpreadSheet)
        Me.eDBOM.Size = New System.Drawing.Size(933, 637)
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
        'eDPanelBOMDG
        Me.eDPanelBOMDG.ContextMenuStrip = Me.eDKCMSpreadSheet
        Me.eDPanelBOMDG.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDPanelBOMDG.EnableCustomSorting = True
        Me.eDPanelBOMDG.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDPanelBOMDG.GroupExpandAnimationType = Telerik.WinControls.UI.GridExpandAnimationType.Fade
        Me.eDPanelBOMDG.Location = New System.Drawing.Point(0, 0)
        Me.eDPanelBOMDG.MasterTemplate.AddNewRowPosition = Telerik.WinControls.UI.SystemRowPosition.Bottom
        Me.eDPanelBOMDG.MasterTemplate.AllowAddNewRow = False
        Me.eDPanelBOMDG.MasterTemplate.AllowCellContextMenu = False
        Me.eDPanelBOMDG.MasterTemplate.AllowDeleteRow = False
        Me.eDPanelBOMDG.MasterTemplate.AllowEditRow = True
        Me.eDPanelBOMDG.MasterTemplate.AllowSearchRow = True
        Me.eDPanelBOMDG.MasterTemplate.AutoSizeColumnsMode = Telerik.WinControls.UI.GridViewAutoSizeColumnsMode.Fill
        Me.eDPanelBOMDG.MasterTemplate.ClipboardCopyMode = Telerik.WinControls.UI.GridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.eDPanelBOMDG.MasterTemplate.ClipboardCutMode = Telerik.WinControls.UI.GridViewClipboardCutMode.EnableWithNotifications
        Me.eDPanelBOMDG.MasterTemplate.ClipboardPasteMode = Telerik.WinControls.UI.GridViewClipboardPasteMode.EnableWithNotifications
        GridViewTextBoxColumn6.HeaderText = "ID"
        GridViewTextBoxColumn6.MaxWidth = 80
        GridViewTextBoxColumn6.MinWidth = 80
        GridViewTextBoxColumn6.Name = "Feeder_ID"
        GridViewTextBoxColumn6.Width = 80
        GridViewTextBoxColumn7.HeaderText = "Rating"
        GridViewTextBoxColumn7.MaxWidth = 80
        GridViewTextBoxColumn7.MinWidth = 80
        GridViewTextBoxColumn7.Name = "Feeder_Rating"
        GridViewTextBoxColumn7.Width = 80
        GridViewTextBoxColumn7.WrapText = True
        GridViewTextBoxColumn8.HeaderText = "Name"
        GridViewTextBoxColumn8.MaxWidth = 140
        GridViewTextBoxColumn8.MinWidth = 140
        GridViewTextBoxColumn8.Name = "Feeder_Name"
        GridViewTextBoxColumn8.Width = 140
        GridViewTextBoxColumn8.WrapText = True
        GridViewTextBoxColumn9.HeaderText = "Specification"
        GridViewTextBoxColumn9.MinWidth = 160
        GridViewTextBoxColumn9.Name = "Feeder_Specification"
        GridViewTextBoxColumn9.Width = 433
        GridViewTextBoxColumn9.WrapText = True
        GridViewTextBoxColumn10.HeaderText = "Brand"
        GridViewTextBoxColumn10.MaxWidth = 100
        GridViewTextBoxColumn10.MinWidth = 100
        GridViewTextBoxColumn10.Name = "Feeder_Make"
        GridViewTextBoxColumn10.Width = 100
        GridViewTextBoxColumn10.WrapText = True
        GridViewTextBoxColumn11.HeaderText = "Cat No"
        GridViewTextBoxColumn11.MaxWidth = 100
        GridViewTextBoxColumn11.MinWidth = 100
        GridViewTextBoxColumn11.Name = "Feeder_Cat_No"
        GridViewTextBoxColumn11.Width = 100
        GridViewTextBoxColumn11.WrapText = True
        GridViewTextBoxColumn12.HeaderText = "Qty"
        GridViewTextBoxColumn12.MaxWidth = 60
        GridViewTextBoxColumn12.MinWidth = 60
        GridViewTextBoxColumn12.Name = "Feeder_Qty"
        GridViewTextBoxColumn12.Width = 60
        Me.eDPanelBOMDG.MasterTemplate.Columns.AddRange(New Telerik.WinControls.UI.GridViewDataColumn() {GridViewTextBoxColumn6, GridViewTextBoxColumn7, GridViewTextBoxColumn8, GridViewTextBoxColumn9, GridViewTextBoxColumn10, GridViewTextBoxColumn11, GridViewTextBoxColumn12})
        Me.eDPanelBOMDG.MasterTemplate.EnableCustomSorting = True
        SortDescriptor2.PropertyName = "Feeder_ID"
        GroupDescriptor2.GroupNames.AddRange(New Telerik.WinControls.Data.SortDescriptor() {SortDescriptor2})
        Me.eDPanelBOMDG.MasterTemplate.GroupDescriptors.AddRange(New Telerik.WinControls.Data.GroupDescriptor() {GroupDescriptor2})
        Me.eDPanelBOMDG.MasterTemplate.MultiSelect = True
        Me.eDPanelBOMDG.MasterTemplate.ShowRowHeaderColumn = False
        Me.eDPanelBOMDG.MasterTemplate.ViewDefinition = TableViewDefinition2
        Me.eDPanelBOMDG.Name = "eDPanelBOMDG"
        Me.eDPanelBOMDG.ShowGroupPanel = False
        Me.eDPanelBOMDG.Size = New System.Drawing.Size(931, 608)
        Me.eDPanelBOMDG.TabIndex = 10271
        Me.eDPanelBOMDG.Text = "BOM"
        Me.eDPanelBOMDG.ThemeName = "ControlDefault"
        'eDKCMSpreadSheet
        Me.eDKCMSpreadSheet.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.eDKCMSpreadSheet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eDBOMAddRowsValue, Me.eDBOMAddRows, Me.eDSS1, Me.eDBOMDeleteSelectedRows, Me.eDSS2, Me.eDBOMInsertRow, Me.eDSS3, Me.eDBOMDeleteAllRows, Me.eDSS4, Me.eDBOMPasteFromExcel})
        Me.eDKCMSpreadSheet.Name = "eDOpenContextMenuStrip"
        Me.eDKCMSpreadSheet.Size = New System.Drawing.Size(186, 163)
        'eDBOMAddRowsValue
        Me.eDBOMAddRowsValue.Name = "eDBOMAddRowsValue"
        Me.eDBOMAddRowsValue.Size = New System.Drawing.Size(100, 23)
        Me.eDBOMAddRowsValue.Text = "15"
        Me.eDBOMAddRowsValue.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'eDBOMAddRows
        Me.eDBOMAddRows.Image = CType(resources.GetObject("eDBOMAddRows.Image"), System.Drawing.Image)
        Me.eDBOMAddRows.Name = "eDBOMAddRows"
        Me.eDBOMAddRows.Size = New System.Drawing.Size(185, 22)
        Me.eDBOMAddRows.Text = "Add Rows"
        'eDSS1
        Me.eDSS1.Name = "eDSS1"
        Me.eDSS1.Size = New System.Drawing.Size(182, 6)
        'eDBOMDeleteSelectedRows
        Me.eDBOMDeleteSelectedRows.Image = CType(resources.GetObject("eDBOMDeleteSelectedRows.Image"), System.Drawing.Image)
        Me.eDBOMDeleteSelectedRows.Name = "eDBOMDeleteSelectedRows"
        Me.eDBOMDeleteSelectedRows.Size = New System.Drawing.Size(185, 22)
        Me.eDBOMDeleteSelectedRows.Text = "Delete Selected Rows"
        'eDSS2
        Me.eDSS2.Name = "eDSS2"
        Me.eDSS2.Size = New System.Drawing.Size(182, 6)
        'eDBOMInsertRow
        Me.eDBOMInsertRow.Image = CType(resources.GetObject("eDBOMInsertRow.Image"), System.Drawing.Image)
        Me.eDBOMInsertRow.Name = "eDBOMInsertRow"
        Me.eDBOMInsertRow.Size = New System.Drawing.Size(185, 22)
        Me.eDBOMInsertRow.Text = "Insert Row"
        'eDSS3
        Me.eDSS3.Name = "eDSS3"
        Me.eDSS3.Size = New System.Drawing.Size(182, 6)
        'eDBOMDeleteAllRows
        Me.eDBOMDeleteAllRows.Image = CType(resources.GetObject("eDBOMDeleteAllRows.Image"), System.Drawing.Image)
        Me.eDBOMDeleteAllRows.Name = "eDBOMDeleteAllRows"
        Me.eDBOMDeleteAllRows.Size = New System.Drawing.Size(185, 22)
        Me.eDBOMDeleteAllRows.Text = "Delete All Rows"
        'eDSS4
        Me.eDSS4.Name = "eDSS4"
        Me.eDSS4.Size = New System.Drawing.Size(182, 6)
        'eDBOMPasteFromExcel
        Me.eDBOMPasteFromExcel.Image = CType(resources.GetObject("eDBOMPasteFromExcel.Image"), System.Drawing.Image)
        Me.eDBOMPasteFromExcel.Name = "eDBOMPasteFromExcel"
        Me.eDBOMPasteFromExcel.Size = New System.Drawing.Size(185, 22)
        Me.eDBOMPasteFromExcel.Text = "Paste From Excel"
        'eDSpreadSheet
        Me.eDSpreadSheet.BackColor = System.Drawing.Color.White
        Me.eDSpreadSheet.ColumnHeaderContextMenuStrip = Nothing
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
        Me.eDSpreadSheet.Size = New System.Drawing.Size(931, 608)
        Me.eDSpreadSheet.TabIndex = 10270
        Me.eDSpreadSheet.Text = "ReoGridControl1"
        'eDPanelListFlyout
        Me.eDPanelListFlyout.Content = Me.eDPanelListFlyPanel
        Me.eDPanelListFlyout.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.Manual
        Me.eDPanelListFlyout.DropShadow = False
        Me.eDPanelListFlyout.PointerSide = DevComponents.DotNetBar.Controls.ePointerSide.Left
        Me.eDPanelListFlyout.TargetControl = Me.eDDummy
        'eDPanelListFlyPanel
        Me.eDPanelListFlyPanel.AllowButtonSpecToolTips = True
        Me.eDPanelListFlyPanel.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.NewPanelB, Me.OpenPanelB, Me.DeletePanelB, Me.ExportToDWGPanelB, Me.ExportToExcelPanelB, Me.eDCancelPanelB})
        Me.eDPanelListFlyPanel.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridDataCellSheet
        Me.eDPanelListFlyPanel.HeaderVisibleSecondary = False
        Me.eDPanelListFlyPanel.Location = New System.Drawing.Point(291, 9)
        Me.eDPanelListFlyPanel.Name = "eDPanelListFlyPanel"
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.RevisionDateT)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.ProjectPanelListDG)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.DesignByT)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.PanelIDT)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.eDKLRevisionDate)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.RevisionNoT)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.eDKLDesignedBy)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.eDKLRemarks)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.eDKLEquipmentID)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.RemarksT)
        Me.eDPanelListFlyPanel.Panel.Controls.Add(Me.eDKLRevisionNo)
        Me.eDPanelListFlyPanel.Size = New System.Drawing.Size(443, 440)
        Me.eDPanelListFlyPanel.StateCommon.HeaderPrimary.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Border.Rounding = 0
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Border.Width = 1
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Content.LongText.Color1 = System.Drawing.Color.Blue
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Content.LongText.Color2 = System.Drawing.Color.Blue
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Content.LongText.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.Blue
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Content.ShortText.Color2 = System.Drawing.Color.Blue
        Me.eDPanelListFlyPanel.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDPanelListFlyPanel.TabIndex = 10268
        Me.eDPanelListFlyPanel.Tag = ""
        Me.eDPanelListFlyPanel.ValuesPrimary.Heading = "Panel List"
        Me.eDPanelListFlyPanel.ValuesPrimary.Image = CType(resources.GetObject("eDPanelListFlyPanel.ValuesPrimary.Image"), System.Drawing.Image)
        Me.eDPanelListFlyPanel.ValuesSecondary.Heading = ""
        'NewPanelB
        Me.NewPanelB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.NewPanelB.Image = CType(resources.GetObject("NewPanelB.Image"), System.Drawing.Image)
        Me.NewPanelB.ToolTipBody = "Create New Panel Drawing And BOM"
        Me.NewPanelB.ToolTipImage = CType(resources.GetObject("NewPanelB.ToolTipImage"), System.Drawing.Image)
        Me.NewPanelB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.NewPanelB.ToolTipTitle = "dradaRio - PanelGA"
        Me.NewPanelB.UniqueName = "0FD4E83E1CEA4AB7109E4B0313EA1BB3"
        'OpenPanelB
        Me.OpenPanelB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.OpenPanelB.Image = CType(resources.GetObject("OpenPanelB.Image"), System.Drawing.Image)
        Me.OpenPanelB.ToolTipBody = "Open Panel Drawing and BOM"
        Me.OpenPanelB.ToolTipImage = CType(resources.GetObject("OpenPanelB.ToolTipImage"), System.Drawing.Image)
        Me.OpenPanelB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.OpenPanelB.ToolTipTitle = "dradaRio - PanelGA"
        Me.OpenPanelB.UniqueName = "E1922196369740D00EBB66CD69BCD9C6"
        'DeletePanelB
        Me.DeletePanelB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.DeletePanelB.Image = CType(resources.GetObject("DeletePanelB.Image"), System.Drawing.Image)
        Me.DeletePanelB.ToolTipBody = "Delete Panel Drawing And BOM"
        Me.DeletePanelB.ToolTipImage = CType(resources.GetObject("DeletePanelB.ToolTipImage"), System.Drawing.Image)
        Me.DeletePanelB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.DeletePanelB.ToolTipTitle = "dradaRio - PanelGA"
        Me.DeletePanelB.UniqueName = "B1EB5C21A8354F1015B3B8EF2E3885B6"
        'ExportToDWGPanelB
        Me.ExportToDWGPanelB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.ExportToDWGPanelB.Image = CType(resources.GetObject("ExportToDWGPanelB.Image"), System.Drawing.Image)
        Me.ExportToDWGPanelB.ToolTipBody = "Export PanelGA Drawing To Dwg"
        Me.ExportToDWGPanelB.ToolTipImage = CType(resources.GetObject("ExportToDWGPanelB.ToolTipImage"), System.Drawing.Image)
        Me.ExportToDWGPanelB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.ExportToDWGPanelB.ToolTipTitle = "dradaRio - PanelGA"
        Me.ExportToDWGPanelB.UniqueName = "F3EF5F799DAB4B7FB1A9286247AA0128"
        'ExportToExcelPanelB
        Me.ExportToExcelPanelB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.ExportToExcelPanelB.Image = CType(resources.GetObject("ExportToExcelPanelB.Image"), System.Drawing.Image)
        Me.ExportToExcelPanelB.ToolTipBody = "Export BOM To Excel"
        Me.ExportToExcelPanelB.ToolTipImage = CType(resources.GetObject("ExportToExcelPanelB.ToolTipImage"), System.Drawing.Image)
        Me.ExportToExcelPanelB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.ExportToExcelPanelB.ToolTipTitle = "dradaRio - PanelGA"
        Me.ExportToExcelPanelB.UniqueName = "44FD546FF5E647AE878BF01E8FA6D49C"
        'eDCancelPanelB
        Me.eDCancelPanelB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.eDCancelPanelB.Image = CType(resources.GetObject("eDCancelPanelB.Image"), System.Drawing.Image)
        Me.eDCancelPanelB.ToolTipBody = "Close The Window"
        Me.eDCancelPanelB.ToolTipImage = CType(resources.GetObject("eDCancelPanelB.ToolTipImage"), System.Drawing.Image)
        Me.eDCancelPanelB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCancelPanelB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCancelPanelB.UniqueName = "210E61D88F7642BEB49FB7794B02F949"
        'eDKDWPanelGA
        Me.eDKDWPanelGA.AllowPageReorder = False
        Me.eDKDWPanelGA.Bar.BarMapText = ComponentFactory.Krypton.Navigator.MapKryptonPageText.Text
        Me.eDKDWPanelGA.Bar.BarMinimumHeight = 25
        Me.eDKDWPanelGA.Bar.BarOrientation = ComponentFactory.Krypton.Toolkit.VisualOrientation.Left
        Me.eDKDWPanelGA.Bar.ItemAlignment = ComponentFactory.Krypton.Toolkit.RelativePositionAlign.Far
        Me.eDKDWPanelGA.Bar.ItemOrientation = ComponentFactory.Krypton.Toolkit.ButtonOrientation.FixedTop
        Me.eDKDWPanelGA.Bar.ItemSizing = ComponentFactory.Krypton.Navigator.BarItemSizing.Individual
        Me.eDKDWPanelGA.Bar.TabBorderStyle = ComponentFactory.Krypton.Toolkit.TabBorderStyle.SquareOutsizeLarge
        Me.eDKDWPanelGA.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.eDKDWPanelGA.Button.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator() {Me.eDPanelName, Me.eDPanelEditCancelB, Me.eDPanelSaveB, Me.eDPanelOpenB, Me.eDCubicleLibraryB})
        Me.eDKDWPanelGA.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.eDKDWPanelGA.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKDWPanelGA.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDKDWPanelGA.Location = New System.Drawing.Point(0, 0)
        Me.eDKDWPanelGA.Name = "eDKDWPanelGA"
        Me.eDKDWPanelGA.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarCheckButtonGroupOutside
        Me.eDKDWPanelGA.PageBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridDataCellCustom1
        Me.eDKDWPanelGA.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDTitleB, Me.eDDRGB, Me.eDBOMB})
        Me.eDKDWPanelGA.SelectedIndex = 2
        Me.eDKDWPanelGA.Size = New System.Drawing.Size(963, 639)
        Me.eDKDWPanelGA.TabIndex = 10272
        Me.eDKDWPanelGA.Text = "eDPanelGA"
        Me.eDKDWPanelGA.ToolTips.AllowButtonSpecToolTips = True
        Me.eDKDWPanelGA.ToolTips.AllowPageToolTips = True
        'eDPanelName
        Me.eDPanelName.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDPanelName.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.eDPanelName.ExtraText = "None"
        Me.eDPanelName.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedRight
        Me.eDPanelName.Text = "Panel: "
        Me.eDPanelName.UniqueName = "3418D8E8569148A71899E7DCEE2C75BC"
        'eDPanelEditCancelB
        Me.eDPanelEditCancelB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDPanelEditCancelB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.eDPanelEditCancelB.Image = CType(resources.GetObject("eDPanelEditCancelB.Image"), System.Drawing.Image)
        Me.eDPanelEditCancelB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedBottom
        Me.eDPanelEditCancelB.ToolTipBody = "Close Panel Data"
        Me.eDPanelEditCancelB.ToolTipImage = CType(resources.GetObject("eDPanelEditCancelB.ToolTipImage"), System.Drawing.Image)
        Me.eDPanelEditCancelB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDPanelEditCancelB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDPanelEditCancelB.UniqueName = "4F5460302C6348E22AB4A42AFF7A805D"
        'eDPanelSaveB
        Me.eDPanelSaveB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDPanelSaveB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.eDPanelSaveB.Image = CType(resources.GetObject("eDPanelSaveB.Image"), System.Drawing.Image)
        Me.eDPanelSaveB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedBottom
        Me.eDPanelSaveB.ToolTipBody = "Save Panel Data"
        Me.eDPanelSaveB.ToolTipImage = CType(resources.GetObject("eDPanelSaveB.ToolTipImage"), System.Drawing.Image)
        Me.eDPanelSaveB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDPanelSaveB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDPanelSaveB.UniqueName = "1E5AFB6F1D264147DCBF0DD77FA1C7BF"
        'eDPanelOpenB
        Me.eDPanelOpenB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDPanelOpenB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.eDPanelOpenB.Image = CType(resources.GetObject("eDPanelOpenB.Image"), System.Drawing.Image)
        Me.eDPanelOpenB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedBottom
        Me.eDPanelOpenB.ToolTipBody = "Open Panel Data"
        Me.eDPanelOpenB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDPanelOpenB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDPanelOpenB.UniqueName = "599A0FA62B8949B306A6628F434D2196"
        'eDCubicleLibraryB
        Me.eDCubicleLibraryB.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDCubicleLibraryB.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.eDCubicleLibraryB.Image = CType(resources.GetObject("eDCubicleLibraryB.Image"), System.Drawing.Image)
        Me.eDCubicleLibraryB.Orientation = ComponentFactory.Krypton.Toolkit.PaletteButtonOrientation.FixedBottom
        Me.eDCubicleLibraryB.ToolTipBody = "Add Cubicle Data"
        Me.eDCubicleLibraryB.ToolTipImage = CType(resources.GetObject("eDCubicleLibraryB.ToolTipImage"), System.Drawing.Image)
        Me.eDCubicleLibraryB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCubicleLibraryB.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCubicleLibraryB.UniqueName = "B35F449906ED41B0BA8E26E7C21FF2C2"
        'eDTitleB
        Me.eDTitleB.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDTitleB.Controls.Add(Me.eDCubicleScalePanel)
        Me.eDTitleB.Controls.Add(Me.eDPanelListFlyPanel)
        Me.eDTitleB.Controls.Add(Me.eDCubicleFlyPanel)
        Me.eDTitleB.Flags = 65534
        Me.eDTitleB.ImageSmall = CType(resources.GetObject("eDTitleB.ImageSmall"), System.Drawing.Image)
        Me.eDTitleB.LastVisibleSet = True
        Me.eDTitleB.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDTitleB.Name = "eDTitleB"
        Me.eDTitleB.Size = New System.Drawing.Size(933, 637)
        Me.eDTitleB.Text = ""
        Me.eDTitleB.ToolTipTitle = "Page ToolTip"
        Me.eDTitleB.UniqueName = "15E51E3F69954DA3CF97A913E9DDA2AF"
        Me.eDTitleB.Visible = False
        'eDCubicleScalePanel
        Me.eDCubicleScalePanel.AllowButtonSpecToolTips = True
        Me.eDCubicleScalePanel.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.eDSelectCD, Me.eDCloseCD})
        Me.eDCubicleScalePanel.GroupBackStyle = ComponentFactory.Krypton.Toolkit.PaletteBackStyle.GridDataCellSheet
        Me.eDCubicleScalePanel.HeaderVisibleSecondary = False
        Me.eDCubicleScalePanel.Location = New System.Drawing.Point(600, 130)
        Me.eDCubicleScalePanel.Name = "eDCubicleScalePanel"
        Me.eDCubicleScalePanel.Panel.Controls.Add(Me.PanelEx1)
        Me.eDCubicleScalePanel.Size = New System.Drawing.Size(300, 140)
        Me.eDCubicleScalePanel.StateCommon.HeaderPrimary.Content.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Border.Rounding = 0
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Border.Width = 1
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Content.LongText.Color1 = System.Drawing.Color.Blue
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Content.LongText.Color2 = System.Drawing.Color.Blue
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Content.LongText.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Content.ShortText.Color1 = System.Drawing.Color.Blue
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Content.ShortText.Color2 = System.Drawing.Color.Blue
        Me.eDCubicleScalePanel.StateNormal.HeaderPrimary.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCubicleScalePanel.TabIndex = 10269
        Me.eDCubicleScalePanel.Tag = ""
        Me.eDCubicleScalePanel.ValuesPrimary.Heading = "Cubicle Dimension"
        Me.eDCubicleScalePanel.ValuesPrimary.Image = CType(resources.GetObject("eDCubicleScalePanel.ValuesPrimary.Image"), System.Drawing.Image)
        Me.eDCubicleScalePanel.ValuesSecondary.Heading = ""
        'eDSelectCD
        Me.eDSelectCD.Image = CType(resources.GetObject("eDSelectCD.Image"), System.Drawing.Image)
        Me.eDSelectCD.ToolTipBody = "Select New Dimension"
        Me.eDSelectCD.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDSelectCD.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDSelectCD.UniqueName = "571C04DD3CFA42F0B890734E84EF659B"
        'eDCloseCD
        Me.eDCloseCD.Image = CType(resources.GetObject("eDCloseCD.Image"), System.Drawing.Image)
        Me.eDCloseCD.ToolTipBody = "Close This"
        Me.eDCloseCD.ToolTipImage = CType(resources.GetObject("eDCloseCD.ToolTipImage"), System.Drawing.Image)
        Me.eDCloseCD.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDCloseCD.ToolTipTitle = "dradaRio - PanelGA"
        Me.eDCloseCD.UniqueName = "4DBFDF2B14D647556F822B9848736665"
        'PanelEx1
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.TableLayoutPanel2)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(298, 111)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 10245
        'TableLayoutPanel2
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.8255!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.1745!))
        Me.TableLayoutPanel2.Controls.Add(Me.eDCDNewH, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.eDCDExistingL, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel4, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel1, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.KryptonLabel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.eDCDExistingH, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.eDCDNewL, 1, 4)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 5
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(298, 111)
        Me.TableLayoutPanel2.TabIndex = 10240
        'eDCDNewH
        Me.eDCDNewH.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.eDCDNewH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCDNewH.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.eDCDNewH.DisplayFormat = "#####"
        Me.eDCDNewH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCDNewH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCDNewH.ForeColor = System.Drawing.Color.Blue
        Me.eDCDNewH.Increment = 1.0R
        Me.eDCDNewH.Location = New System.Drawing.Point(222, 59)
        Me.eDCDNewH.MaxValue = 50000.0R
        Me.eDCDNewH.MinValue = 10.0R
        Me.eDCDNewH.Name = "eDCDNewH"
        Me.eDCDNewH.Size = New System.Drawing.Size(73, 22)
        Me.eDCDNewH.TabIndex = 23
        Me.eDCDNewH.Value = 10.0R
        'eDCDExistingL
        Me.eDCDExistingL.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.eDCDExistingL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCDExistingL.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.eDCDExistingL.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.eDCDExistingL.DisabledForeColor = System.Drawing.Color.Blue
        Me.eDCDExistingL.DisplayFormat = "#####"
        Me.eDCDExistingL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCDExistingL.Enabled = False
        Me.eDCDExistingL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCDExistingL.ForeColor = System.Drawing.Color.Blue
        Me.eDCDExistingL.Increment = 1.0R
        Me.eDCDExistingL.Location = New System.Drawing.Point(222, 31)
        Me.eDCDExistingL.MaxValue = 50000.0R
        Me.eDCDExistingL.MinValue = 10.0R
        Me.eDCDExistingL.Name = "eDCDExistingL"
        Me.eDCDExistingL.Size = New System.Drawing.Size(73, 22)
        Me.eDCDExistingL.TabIndex = 22
        Me.eDCDExistingL.Value = 10.0R
        'KryptonLabel4
        Me.KryptonLabel4.Location = New System.Drawing.Point(3, 87)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(165, 20)
        Me.KryptonLabel4.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel4.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel4.TabIndex = 20
        Me.KryptonLabel4.Values.Text = "Cubicle Length (New) in mm"
        'KryptonLabel1
        Me.KryptonLabel1.Location = New System.Drawing.Point(3, 59)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(164, 18)
        Me.KryptonLabel1.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel1.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel1.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel1.TabIndex = 18
        Me.KryptonLabel1.Values.Text = "Cubicle Height (New) in mm"
        'KryptonLabel2
        Me.KryptonLabel2.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(182, 18)
        Me.KryptonLabel2.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel2.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel2.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel2.TabIndex = 15
        Me.KryptonLabel2.Values.Text = "Cubicle Height (Existing) in mm"
        'KryptonLabel3
        Me.KryptonLabel3.Location = New System.Drawing.Point(3, 31)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(184, 18)
        Me.KryptonLabel3.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.KryptonLabel3.StateCommon.ShortText.Color2 = System.Drawing.Color.Maroon
        Me.KryptonLabel3.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel3.TabIndex = 16
        Me.KryptonLabel3.Values.Text = "Cubicle Length (Existing) in mm"
        'eDCDExistingH
        Me.eDCDExistingH.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.eDCDExistingH.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCDExistingH.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.eDCDExistingH.DisabledBackColor = System.Drawing.SystemColors.Control
        Me.eDCDExistingH.DisabledForeColor = System.Drawing.Color.Blue
        Me.eDCDExistingH.DisplayFormat = "#####"
        Me.eDCDExistingH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCDExistingH.Enabled = False
        Me.eDCDExistingH.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCDExistingH.ForeColor = System.Drawing.Color.Blue
        Me.eDCDExistingH.Increment = 1.0R
        Me.eDCDExistingH.Location = New System.Drawing.Point(222, 3)
        Me.eDCDExistingH.MaxValue = 50000.0R
        Me.eDCDExistingH.MinValue = 10.0R
        Me.eDCDExistingH.Name = "eDCDExistingH"
        Me.eDCDExistingH.Size = New System.Drawing.Size(73, 22)
        Me.eDCDExistingH.TabIndex = 21
        Me.eDCDExistingH.Value = 10.0R
        'eDCDNewL
        Me.eDCDNewL.BackgroundStyle.Class = "DateTimeInputBackground"
        Me.eDCDNewL.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.[Square]
        Me.eDCDNewL.ButtonFreeText.Shortcut = DevComponents.DotNetBar.eShortcut.F2
        Me.eDCDNewL.DisplayFormat = "#####"
        Me.eDCDNewL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDCDNewL.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCDNewL.ForeColor = System.Drawing.Color.Blue
        Me.eDCDNewL.Increment = 1.0R
        Me.eDCDNewL.Location = New System.Drawing.Point(222, 87)
        Me.eDCDNewL.MaxValue = 50000.0R
        Me.eDCDNewL.MinValue = 10.0R
        Me.eDCDNewL.Name = "eDCDNewL"
        Me.eDCDNewL.Size = New System.Drawing.Size(73, 22)
        Me.eDCDNewL.TabIndex = 24
        Me.eDCDNewL.Value = 10.0R
        'eDDRGB
        Me.eDDRGB.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDDRGB.Controls.Add(Me.eDDrawingPanel)
        Me.eDDRGB.Flags = 63996
        Me.eDDRGB.ImageSmall = CType(resources.GetObject("eDDRGB.ImageSmall"), System.Drawing.Image)
        Me.eDDRGB.LastVisibleSet = True
        Me.eDDRGB.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDDRGB.Name = "eDDRGB"
        Me.eDDRGB.Size = New System.Drawing.Size(933, 637)
        Me.eDSuperTooltip.SetSuperTooltip(Me.eDDRGB, New DevComponents.DotNetBar.SuperTooltipInfo("Panel GA Data", "dradaRio - PanelGA", "", Nothing, CType(resources.GetObject("eDDRGB.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.System))
        Me.eDDRGB.Text = ""
        Me.eDDRGB.TextDescription = ""
        Me.eDDRGB.TextTitle = ""
        Me.eDDRGB.ToolTipBody = "Enter Input Parameters"
        Me.eDDRGB.ToolTipImage = CType(resources.GetObject("eDDRGB.ToolTipImage"), System.Drawing.Image)
        Me.eDDRGB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDDRGB.ToolTipTitle = "dradaRio"
        Me.eDDRGB.UniqueName = "448B442D536F4B40E9BF3F494C26A4DE"
        'eDDrawingPanel
        Me.eDDrawingPanel.Controls.Add(Me.eDDummy)
        Me.eDDrawingPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDDrawingPanel.Location = New System.Drawing.Point(0, 0)
        Me.eDDrawingPanel.Name = "eDDrawingPanel"
        Me.eDDrawingPanel.Size = New System.Drawing.Size(933, 637)
        Me.eDDrawingPanel.StateNormal.Color1 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.eDDrawingPanel.TabIndex = 1
        'eDBOMB
        Me.eDBOMB.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDBOMB.Controls.Add(Me.eDBOMPanel)
        Me.eDBOMB.Flags = 65534
        Me.eDBOMB.ImageSmall = CType(resources.GetObject("eDBOMB.ImageSmall"), System.Drawing.Image)
        Me.eDBOMB.LastVisibleSet = True
        Me.eDBOMB.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDBOMB.Name = "eDBOMB"
        Me.eDBOMB.Size = New System.Drawing.Size(933, 637)
        Me.eDSuperTooltip.SetSuperTooltip(Me.eDBOMB, New DevComponents.DotNetBar.SuperTooltipInfo("Panel BOM Data", "dradaRio - PanelGA", "", Nothing, CType(resources.GetObject("eDBOMB.SuperTooltip"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.System))
        Me.eDBOMB.Text = ""
        Me.eDBOMB.TextDescription = ""
        Me.eDBOMB.TextTitle = ""
        Me.eDBOMB.ToolTipBody = "View Output Parameters"
        Me.eDBOMB.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.eDBOMB.ToolTipTitle = "Page ToolTip"
        Me.eDBOMB.UniqueName = "CAECB4EA00624464A5A4BF46B7BBD19B"
        'eDBOMPanel
        Me.eDBOMPanel.Controls.Add(Me.eDBOM)
        Me.eDBOMPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDBOMPanel.Location = New System.Drawing.Point(0, 0)
        Me.eDBOMPanel.Name = "eDBOMPanel"
        Me.eDBOMPanel.Size = New System.Drawing.Size(933, 637)
        Me.eDBOMPanel.StateNormal.Color1 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.eDBOMPanel.TabIndex = 10271
        'eDImgList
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
        'eDSuperTooltip
        Me.eDSuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("Message Header", "dradaRio - PanelGA", "Message", Nothing, CType(resources.GetObject("eDSuperTooltip.DefaultTooltipSettings"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.System)
        Me.eDSuperTooltip.IgnoreFormActiveState = True
        Me.eDSuperTooltip.ShowTooltipImmediately = True
        'eDKProjectPanelGAF
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(963, 639)
        Me.Controls.Add(Me.eDKDWPanelGA)
        Me.Controls.Add(Me.T2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "eDKProjectPanelGAF"
        Me.ShowInTaskbar = False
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
        Me.eDCubicleTable.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.eDCubicleNameListDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDCubicleQtyT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RevisionDateT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectPanelListDG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDCubicleFlyPanel.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDCubicleFlyPanel.Panel.ResumeLayout(False)
        CType(Me.eDCubicleFlyPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDCubicleFlyPanel.ResumeLayout(False)
        CType(Me.eDBOM.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDBOM.Panel.ResumeLayout(False)
        CType(Me.eDBOM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDBOM.ResumeLayout(False)
        CType(Me.eDPanelBOMDG.MasterTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDPanelBOMDG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKCMSpreadSheet.ResumeLayout(False)
        Me.eDKCMSpreadSheet.PerformLayout()
        CType(Me.eDPanelListFlyPanel.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDPanelListFlyPanel.Panel.ResumeLayout(False)
        Me.eDPanelListFlyPanel.Panel.PerformLayout()
        CType(Me.eDPanelListFlyPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDPanelListFlyPanel.ResumeLayout(False)
        CType(Me.eDKDWPanelGA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKDWPanelGA.ResumeLayout(False)
        CType(Me.eDTitleB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDTitleB.ResumeLayout(False)
        CType(Me.eDCubicleScalePanel.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDCubicleScalePanel.Panel.ResumeLayout(False)
        CType(Me.eDCubicleScalePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDCubicleScalePanel.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.eDCDNewH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDCDExistingL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDCDExistingH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDCDNewL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDDRGB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDDRGB.ResumeLayout(False)
        CType(Me.eDDrawingPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDDrawingPanel.ResumeLayout(False)
        CType(Me.eDBOMB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDBOMB.ResumeLayout(False)
        CType(Me.eDBOMPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDBOMPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
