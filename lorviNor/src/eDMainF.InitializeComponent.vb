Imports System.IO
Imports System.Security
Imports System.ComponentModel
Imports System.Threading
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports ComponentFactory.Krypton.Ribbon
Imports lorviNor.eDCalculators

Imports Telerik.WinControls
Imports System.Security.Cryptography
Imports eDBusinessLogicsLayer
Imports lorviNor.eDGlobalVariables
Imports lorviNor.eDGlobal

Imports lorviNor.eDGlobalDeviseBindingSource

Partial Public Class eDMainF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

#Region "Windows Form Designer generated code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eDMainF))
        Dim Animation1 As AnimatorNS.Animation = New AnimatorNS.Animation()
        Me.eDKRibbon = New ComponentFactory.Krypton.Ribbon.KryptonRibbon()
        Me.eDKBAbout = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.eDKBSupport = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.eDKQANew = New ComponentFactory.Krypton.Ribbon.KryptonRibbonQATButton()
        Me.eDKQAOpen = New ComponentFactory.Krypton.Ribbon.KryptonRibbonQATButton()
        Me.eDKQAClose = New ComponentFactory.Krypton.Ribbon.KryptonRibbonQATButton()
        Me.eDKQASave = New ComponentFactory.Krypton.Ribbon.KryptonRibbonQATButton()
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
        Me.eDKRTProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonTab()
        Me.eDKRGProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.eDKRGBProject1 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple()
        Me.eDKRGBNewProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBOpenProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKCMNOpenProject = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.eDKOpenPanelGA = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDKRGBProjectSeparator1 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupSeparator()
        Me.eDKRGBProject2 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple()
        Me.eDKRGPrint = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.eDKRGBProject3 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple()
        Me.eDKRGBPageSetup = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.KryptonRibbonGroup3 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.KryptonRibbonGroupTriple3 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple()
        Me.eDKRGBCubicleLibrary = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRTSetting = New ComponentFactory.Krypton.Ribbon.KryptonRibbonTab()
        Me.eDKRGSaveSettings = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.eDKRGT = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple()
        Me.eDKRGBSaveSetting = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGAppearance = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.eDKRGBSetting1 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupLines()
        Me.eDKRGBStyleWin10Light = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBStyleWin10Dark = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGGeneralSetting = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.eDKRGBSetting2 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple()
        Me.eDKRGBOptionB = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBLogInManagerB = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBFileRegistryB = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGCalculators = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.eDKRGBSetting3 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupLines()
        Me.eDKRGBCalculatorShow = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBPowerCalculatorShow = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGToolsOptions = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.eDKRGBSetting4 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupLines()
        Me.eDTabSelectionT = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupComboBox()
        Me.eDTabControlTextT = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupComboBox()
        Me.eDKRGBSetting5 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupLines()
        Me.eDKRGBShowToolTip = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.KryptonRibbonGroup1 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.KryptonRibbonGroupTriple2 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple()
        Me.eDKRGBCreateBackup = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBRestoreBackup = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRTSupport = New ComponentFactory.Krypton.Ribbon.KryptonRibbonTab()
        Me.eDKRGSupport = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup()
        Me.eDKRGBSupport1 = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple()
        Me.eDKRGBSupport = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBAbout = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.eDKRGBSaveProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBSaveAsProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKRGBCloseProject = New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton()
        Me.eDKDockingManager = New ComponentFactory.Krypton.Docking.KryptonDockingManager()
        Me.eDActivityTimer = New System.Windows.Forms.Timer(Me.components)
        Me.eDOpenDlg = New System.Windows.Forms.OpenFileDialog()
        Me.eDSaveDlg = New System.Windows.Forms.SaveFileDialog()
        Me.eDPageSetupDlg = New System.Windows.Forms.PageSetupDialog()
        Me.eDLibraryImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.eDMainNavigator = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDMainPanel = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.ePMAkeInIndia = New System.Windows.Forms.PictureBox()
        Me.eDWhatNew = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox()
        Me.eDKToolsShortCut = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDBSNIndex = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDKCalculator = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKNPowerCalculator = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDKP = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDCalculator = New DevComponents.Editors.Calculator()
        Me.eDKRecentProjects = New DevComponents.DotNetBar.ListBoxAdv()
        Me.LabelItem1 = New DevComponents.DotNetBar.LabelItem()
        Me.eDFlyPanel = New System.Windows.Forms.Panel()
        Me.eDFlyTextBody = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDFlyTextHeader = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDFlyHeaderText = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDFlyClose = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDWeb = New System.Windows.Forms.WebBrowser()
        Me.eDKLRecentProjects = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDKLVelmeNia = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDKLdradaRio = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDKLWhatsNew = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.eDCMOpenScratchProject = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.eDOpenToolsB = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDKCMNewProject = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.eDKNewPanelGA = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDKCMTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.eDTrayAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDTrayS2 = New System.Windows.Forms.ToolStripSeparator()
        Me.eDTrayShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDTrayS3 = New System.Windows.Forms.ToolStripSeparator()
        Me.eDTrayExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.eDNIconTray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.eDProcessTimer = New System.Windows.Forms.Timer(Me.components)
        Me.eDImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.eDPanelCubicleLoading = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.eDBarStatus = New System.Windows.Forms.TableLayoutPanel()
        Me.eDProjectPanelGALoading = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.eDSpentTime = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.eDSBLogInDate = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.eDSBUserType = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.eDSBReady = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.eDSBProgress = New DevComponents.DotNetBar.Controls.ProgressBarX()
        Me.eDSBUser = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.eDSBLogInTime = New ComponentFactory.Krypton.Toolkit.KryptonHeader()
        Me.eDFlyOut = New DevComponents.DotNetBar.Controls.Flyout(Me.components)
        Me.eDTabImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.eDAnimator = New AnimatorNS.Animator(Me.components)
        Me.eDSuperTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.eDCheckImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.eDDeviceLibraryImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.eDToolsImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.eDMsgBoxIcon = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.eDKRibbon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKCMNOpenProject.SuspendLayout()
        CType(Me.eDMainNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDMainNavigator.SuspendLayout()
        CType(Me.eDMainPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDMainPanel.SuspendLayout()
        CType(Me.ePMAkeInIndia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eDKToolsShortCut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKToolsShortCut.SuspendLayout()
        CType(Me.eDKCalculator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKCalculator.SuspendLayout()
        CType(Me.eDKNPowerCalculator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKNPowerCalculator.SuspendLayout()
        CType(Me.eDKP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDFlyPanel.SuspendLayout()
        Me.eDCMOpenScratchProject.SuspendLayout()
        Me.eDKCMNewProject.SuspendLayout()
        Me.eDKCMTray.SuspendLayout()
        Me.eDBarStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'eDKRibbon
        '
        Me.eDKRibbon.AllowButtonSpecToolTips = True
        Me.eDKRibbon.AllowFormIntegrate = False
        Me.eDKRibbon.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.eDKBAbout, Me.eDKBSupport})
        Me.eDAnimator.SetDecoration(Me.eDKRibbon, AnimatorNS.DecorationType.None)
        Me.eDKRibbon.InDesignHelperMode = True
        Me.eDKRibbon.Name = "eDKRibbon"
        Me.eDKRibbon.QATButtons.AddRange(New System.ComponentModel.Component() {Me.eDKQANew, Me.eDKQAOpen, Me.eDKQAClose, Me.eDKQASave})
        Me.eDKRibbon.RibbonAppButton.AppButtonImage = CType(resources.GetObject("eDKRibbon.RibbonAppButton.AppButtonImage"), System.Drawing.Image)
        Me.eDKRibbon.RibbonAppButton.AppButtonMenuItems.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.eDKCMNew, Me.eDKCMOpen, Me.eDKCMS1, Me.eDKCMSave, Me.eDKCMSaveAs, Me.eDKCMClose, Me.eDKCMS2, Me.eDKCMPageSetup, Me.eDKCMS3, Me.eDKCMExit})
        Me.eDKRibbon.RibbonAppButton.AppButtonMinRecentSize = New System.Drawing.Size(0, 0)
        Me.eDKRibbon.RibbonAppButton.AppButtonText = "Recent"
        Me.eDKRibbon.RibbonStrings.RecentDocuments = "Recent Projects"
        Me.eDKRibbon.RibbonTabs.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonTab() {Me.eDKRTProject, Me.eDKRTSetting, Me.eDKRTSupport})
        Me.eDKRibbon.SelectedContext = Nothing
        Me.eDKRibbon.SelectedTab = Me.eDKRTProject
        Me.eDKRibbon.Size = New System.Drawing.Size(1244, 115)
        Me.eDKRibbon.TabIndex = 0
        '
        'eDKBAbout
        '
        Me.eDKBAbout.Image = CType(resources.GetObject("eDKBAbout.Image"), System.Drawing.Image)
        Me.eDKBAbout.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.BreadCrumb
        Me.eDKBAbout.ToolTipBody = "About dradaRio"
        Me.eDKBAbout.ToolTipImage = CType(resources.GetObject("eDKBAbout.ToolTipImage"), System.Drawing.Image)
        Me.eDKBAbout.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDKBAbout.ToolTipTitle = "dradaRio"
        Me.eDKBAbout.UniqueName = "58473B9BF5184EF9228282BAD2E746A1"
        '
        'eDKBSupport
        '
        Me.eDKBSupport.Image = CType(resources.GetObject("eDKBSupport.Image"), System.Drawing.Image)
        Me.eDKBSupport.ToolTipBody = "Open Support"
        Me.eDKBSupport.ToolTipImage = CType(resources.GetObject("eDKBSupport.ToolTipImage"), System.Drawing.Image)
        Me.eDKBSupport.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDKBSupport.ToolTipTitle = "dradaRio"
        Me.eDKBSupport.UniqueName = "AE077FDA4E56493291B7C4613CBEAD0A"
        '
        'eDKQANew
        '
        Me.eDKQANew.Image = CType(resources.GetObject("eDKQANew.Image"), System.Drawing.Image)
        Me.eDKQANew.Text = "New Project"
        Me.eDKQANew.ToolTipBody = "Create New Tools Project"
        Me.eDKQANew.ToolTipImage = CType(resources.GetObject("eDKQANew.ToolTipImage"), System.Drawing.Image)
        Me.eDKQANew.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDKQANew.ToolTipTitle = "dradaRio"
        '
        'eDKQAOpen
        '
        Me.eDKQAOpen.Image = CType(resources.GetObject("eDKQAOpen.Image"), System.Drawing.Image)
        Me.eDKQAOpen.Text = "Open Project"
        Me.eDKQAOpen.ToolTipBody = "Open Tools Project"
        Me.eDKQAOpen.ToolTipImage = CType(resources.GetObject("eDKQAOpen.ToolTipImage"), System.Drawing.Image)
        Me.eDKQAOpen.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDKQAOpen.ToolTipTitle = "dradaRio"
        '
        'eDKQAClose
        '
        Me.eDKQAClose.Image = CType(resources.GetObject("eDKQAClose.Image"), System.Drawing.Image)
        Me.eDKQAClose.Text = "Close Project"
        Me.eDKQAClose.ToolTipBody = "Close Project"
        Me.eDKQAClose.ToolTipImage = CType(resources.GetObject("eDKQAClose.ToolTipImage"), System.Drawing.Image)
        Me.eDKQAClose.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDKQAClose.ToolTipTitle = "dradaRio"
        '
        'eDKQASave
        '
        Me.eDKQASave.Image = CType(resources.GetObject("eDKQASave.Image"), System.Drawing.Image)
        Me.eDKQASave.Text = "Save Project"
        Me.eDKQASave.ToolTipBody = "Feature Under Development"
        Me.eDKQASave.ToolTipImage = CType(resources.GetObject("eDKQASave.ToolTipImage"), System.Drawing.Image)
        Me.eDKQASave.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDKQASave.ToolTipTitle = "dradaRio"
        '
        'eDKCMNew
        '
        Me.eDKCMNew.Image = CType(resources.GetObject("eDKCMNew.Image"), System.Drawing.Image)
        Me.eDKCMNew.ShortcutKeys = System.Windows.Forms.Keys.N Or System.Windows.Forms.Keys.Control
        Me.eDKCMNew.Text = "&New Tools Project"
        '
        'eDKCMOpen
        '
        Me.eDKCMOpen.Image = CType(resources.GetObject("eDKCMOpen.Image"), System.Drawing.Image)
        Me.eDKCMOpen.ShortcutKeys = System.Windows.Forms.Keys.O Or System.Windows.Forms.Keys.Control
        Me.eDKCMOpen.Text = "&Open Tools Project"
        '
        'eDKCMSave
        '
        Me.eDKCMSave.Image = CType(resources.GetObject("eDKCMSave.Image"), System.Drawing.Image)
        Me.eDKCMSave.ShortcutKeys = System.Windows.Forms.Keys.S Or System.Windows.Forms.Keys.Control
        Me.eDKCMSave.Text = "&Save Project"
        '
        'eDKCMSaveAs
        '
        Me.eDKCMSaveAs.Image = CType(resources.GetObject("eDKCMSaveAs.Image"), System.Drawing.Image)
        Me.eDKCMSaveAs.ShortcutKeys = System.Windows.Forms.Keys.A Or System.Windows.Forms.Keys.Alt
        Me.eDKCMSaveAs.Text = "Save &As Project"
        '
        'eDKCMClose
        '
        Me.eDKCMClose.Image = CType(resources.GetObject("eDKCMClose.Image"), System.Drawing.Image)
        Me.eDKCMClose.ShortcutKeys = System.Windows.Forms.Keys.C Or System.Windows.Forms.Keys.Alt
        Me.eDKCMClose.Text = "&Close Project"
        '
        'eDKCMPageSetup
        '
        Me.eDKCMPageSetup.Image = CType(resources.GetObject("eDKCMPageSetup.Image"), System.Drawing.Image)
        Me.eDKCMPageSetup.ShortcutKeys = System.Windows.Forms.Keys.P Or System.Windows.Forms.Keys.Control
        Me.eDKCMPageSetup.Text = "&Print Setup"
        '
        'eDKCMExit
        '
        Me.eDKCMExit.Image = CType(resources.GetObject("eDKCMExit.Image"), System.Drawing.Image)
        Me.eDKCMExit.ShortcutKeys = System.Windows.Forms.Keys.X Or System.Windows.Forms.Keys.Alt
        Me.eDKCMExit.Text = "E&xit"
        '
        'eDKRTProject
        '
        Me.eDKRTProject.Groups.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup() {Me.eDKRGProject, Me.eDKRGPrint, Me.KryptonRibbonGroup3})
        Me.eDKRTProject.Text = "Project"
        '
        'eDKRGProject
        '
        Me.eDKRGProject.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.eDKRGBProject1, Me.eDKRGBProjectSeparator1, Me.eDKRGBProject2})
        Me.eDKRGProject.TextLine1 = "Project"
        '
        'eDKRGBProject1
        '
        Me.eDKRGBProject1.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBNewProject, Me.eDKRGBOpenProject})
        '
        'eDKRGBNewProject
        '
        Me.eDKRGBNewProject.ButtonType = ComponentFactory.Krypton.Ribbon.GroupButtonType.Split
        Me.eDKRGBNewProject.ImageLarge = CType(resources.GetObject("eDKRGBNewProject.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBNewProject.ImageSmall = CType(resources.GetObject("eDKRGBNewProject.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBNewProject.TextLine1 = "New"
        '
        'eDKRGBOpenProject
        '
        Me.eDKRGBOpenProject.ButtonType = ComponentFactory.Krypton.Ribbon.GroupButtonType.Split
        Me.eDKRGBOpenProject.ContextMenuStrip = Me.eDKCMNOpenProject
        Me.eDKRGBOpenProject.ImageLarge = CType(resources.GetObject("eDKRGBOpenProject.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBOpenProject.ImageSmall = CType(resources.GetObject("eDKRGBOpenProject.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBOpenProject.TextLine1 = "Open"
        '
        'eDKCMNOpenProject
        '
        Me.eDAnimator.SetDecoration(Me.eDKCMNOpenProject, AnimatorNS.DecorationType.None)
        Me.eDKCMNOpenProject.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.eDKCMNOpenProject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eDKOpenPanelGA})
        Me.eDKCMNOpenProject.Name = "eDOpenContextMenuStrip"
        Me.eDKCMNOpenProject.Size = New System.Drawing.Size(201, 26)
        '
        'eDKOpenPanelGA
        '
        Me.eDKOpenPanelGA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKOpenPanelGA.Image = CType(resources.GetObject("eDKOpenPanelGA.Image"), System.Drawing.Image)
        Me.eDKOpenPanelGA.Name = "eDKOpenPanelGA"
        Me.eDKOpenPanelGA.Size = New System.Drawing.Size(200, 22)
        Me.eDKOpenPanelGA.Text = "Open Panel GA Project"
        '
        'eDKRGPrint
        '
        Me.eDKRGPrint.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.eDKRGBProject3})
        Me.eDKRGPrint.TextLine1 = "Print"
        '
        'eDKRGBProject3
        '
        Me.eDKRGBProject3.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBPageSetup})
        '
        'eDKRGBPageSetup
        '
        Me.eDKRGBPageSetup.ImageLarge = CType(resources.GetObject("eDKRGBPageSetup.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBPageSetup.ImageSmall = CType(resources.GetObject("eDKRGBPageSetup.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBPageSetup.TextLine1 = "Page Setup"
        '
        'KryptonRibbonGroup3
        '
        Me.KryptonRibbonGroup3.Image = CType(resources.GetObject("KryptonRibbonGroup3.Image"), System.Drawing.Image)
        Me.KryptonRibbonGroup3.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.KryptonRibbonGroupTriple3})
        Me.KryptonRibbonGroup3.TextLine1 = "Cubicle Library"
        '
        'KryptonRibbonGroupTriple3
        '
        Me.KryptonRibbonGroupTriple3.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBCubicleLibrary})
        '
        'eDKRGBCubicleLibrary
        '
        Me.eDKRGBCubicleLibrary.ImageLarge = CType(resources.GetObject("eDKRGBCubicleLibrary.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBCubicleLibrary.ImageSmall = CType(resources.GetObject("eDKRGBCubicleLibrary.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBCubicleLibrary.TextLine1 = "Cubicle Library"
        '
        'eDKRTSetting
        '
        Me.eDKRTSetting.Groups.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup() {Me.eDKRGSaveSettings, Me.eDKRGAppearance, Me.eDKRGGeneralSetting, Me.eDKRGCalculators, Me.eDKRGToolsOptions, Me.KryptonRibbonGroup1})
        Me.eDKRTSetting.Text = "Setting"
        '
        'eDKRGSaveSettings
        '
        Me.eDKRGSaveSettings.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.eDKRGT})
        Me.eDKRGSaveSettings.TextLine1 = "Save Settings"
        '
        'eDKRGT
        '
        Me.eDKRGT.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBSaveSetting})
        '
        'eDKRGBSaveSetting
        '
        Me.eDKRGBSaveSetting.ImageLarge = CType(resources.GetObject("eDKRGBSaveSetting.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBSaveSetting.ImageSmall = CType(resources.GetObject("eDKRGBSaveSetting.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBSaveSetting.TextLine1 = "Save Settings"
        Me.eDKRGBSaveSetting.ToolTipBody = "Save Software Settings"
        Me.eDKRGBSaveSetting.ToolTipImage = CType(resources.GetObject("eDKRGBSaveSetting.ToolTipImage"), System.Drawing.Image)
        Me.eDKRGBSaveSetting.ToolTipTitle = "dradaRio"
        '
        'eDKRGAppearance
        '
        Me.eDKRGAppearance.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.eDKRGBSetting1})
        Me.eDKRGAppearance.TextLine1 = "Appearance"
        '
        'eDKRGBSetting1
        '
        Me.eDKRGBSetting1.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBStyleWin10Light, Me.eDKRGBStyleWin10Dark})
        '
        'eDKRGBStyleWin10Light
        '
        Me.eDKRGBStyleWin10Light.ButtonType = ComponentFactory.Krypton.Ribbon.GroupButtonType.Check
        Me.eDKRGBStyleWin10Light.ImageLarge = CType(resources.GetObject("eDKRGBStyleWin10Light.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBStyleWin10Light.ImageSmall = CType(resources.GetObject("eDKRGBStyleWin10Light.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBStyleWin10Light.TextLine1 = "Windows 10 Light"
        '
        'eDKRGBStyleWin10Dark
        '
        Me.eDKRGBStyleWin10Dark.ButtonType = ComponentFactory.Krypton.Ribbon.GroupButtonType.Check
        Me.eDKRGBStyleWin10Dark.ImageLarge = CType(resources.GetObject("eDKRGBStyleWin10Dark.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBStyleWin10Dark.ImageSmall = CType(resources.GetObject("eDKRGBStyleWin10Dark.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBStyleWin10Dark.TextLine1 = "Windows 10 Dark"
        '
        'eDKRGGeneralSetting
        '
        Me.eDKRGGeneralSetting.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.eDKRGBSetting2})
        Me.eDKRGGeneralSetting.TextLine1 = "General Setting"
        '
        'eDKRGBSetting2
        '
        Me.eDKRGBSetting2.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBOptionB, Me.eDKRGBLogInManagerB, Me.eDKRGBFileRegistryB})
        '
        'eDKRGBOptionB
        '
        Me.eDKRGBOptionB.ImageLarge = CType(resources.GetObject("eDKRGBOptionB.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBOptionB.TextLine1 = "Option"
        Me.eDKRGBOptionB.ToolTipBody = "dradaRio Software Options"
        Me.eDKRGBOptionB.ToolTipImage = CType(resources.GetObject("eDKRGBOptionB.ToolTipImage"), System.Drawing.Image)
        Me.eDKRGBOptionB.ToolTipTitle = "dradaRio"
        '
        'eDKRGBLogInManagerB
        '
        Me.eDKRGBLogInManagerB.ImageLarge = CType(resources.GetObject("eDKRGBLogInManagerB.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBLogInManagerB.TextLine1 = "LogIn"
        Me.eDKRGBLogInManagerB.TextLine2 = "Manager"
        Me.eDKRGBLogInManagerB.ToolTipBody = "LogIn Manager"
        Me.eDKRGBLogInManagerB.ToolTipImage = CType(resources.GetObject("eDKRGBLogInManagerB.ToolTipImage"), System.Drawing.Image)
        Me.eDKRGBLogInManagerB.ToolTipTitle = "dradaRio"
        '
        'eDKRGBFileRegistryB
        '
        Me.eDKRGBFileRegistryB.ImageLarge = CType(resources.GetObject("eDKRGBFileRegistryB.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBFileRegistryB.ImageSmall = CType(resources.GetObject("eDKRGBFileRegistryB.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBFileRegistryB.TextLine1 = "File"
        Me.eDKRGBFileRegistryB.TextLine2 = "Registry"
        Me.eDKRGBFileRegistryB.ToolTipBody = "Register File Extension"
        Me.eDKRGBFileRegistryB.ToolTipImage = My.Resources.Resources.dradaRio
        Me.eDKRGBFileRegistryB.ToolTipTitle = "dradaRio"
        '
        'eDKRGCalculators
        '
        Me.eDKRGCalculators.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.eDKRGBSetting3})
        Me.eDKRGCalculators.TextLine1 = "Calculators"
        '
        'eDKRGBSetting3
        '
        Me.eDKRGBSetting3.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBCalculatorShow, Me.eDKRGBPowerCalculatorShow})
        '
        'eDKRGBCalculatorShow
        '
        Me.eDKRGBCalculatorShow.ButtonType = ComponentFactory.Krypton.Ribbon.GroupButtonType.Check
        Me.eDKRGBCalculatorShow.ImageLarge = CType(resources.GetObject("eDKRGBCalculatorShow.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBCalculatorShow.ImageSmall = CType(resources.GetObject("eDKRGBCalculatorShow.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBCalculatorShow.TextLine1 = "Calculator"
        Me.eDKRGBCalculatorShow.ToolTipBody = "Show Calculator On Desktop"
        Me.eDKRGBCalculatorShow.ToolTipImage = CType(resources.GetObject("eDKRGBCalculatorShow.ToolTipImage"), System.Drawing.Image)
        Me.eDKRGBCalculatorShow.ToolTipTitle = "dradaRio"
        '
        'eDKRGBPowerCalculatorShow
        '
        Me.eDKRGBPowerCalculatorShow.ButtonType = ComponentFactory.Krypton.Ribbon.GroupButtonType.Check
        Me.eDKRGBPowerCalculatorShow.ImageLarge = CType(resources.GetObject("eDKRGBPowerCalculatorShow.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBPowerCalculatorShow.ImageSmall = CType(resources.GetObject("eDKRGBPowerCalculatorShow.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBPowerCalculatorShow.TextLine1 = "Power Calculator"
        Me.eDKRGBPowerCalculatorShow.ToolTipBody = "Show Power Calculator On Desktop"
        Me.eDKRGBPowerCalculatorShow.ToolTipImage = CType(resources.GetObject("eDKRGBPowerCalculatorShow.ToolTipImage"), System.Drawing.Image)
        Me.eDKRGBPowerCalculatorShow.ToolTipTitle = "dradaRio"
        '
        'eDKRGToolsOptions
        '
        Me.eDKRGToolsOptions.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.eDKRGBSetting4, Me.eDKRGBSetting5})
        Me.eDKRGToolsOptions.TextLine1 = "Tools Options"
        '
        'eDKRGBSetting4
        '
        Me.eDKRGBSetting4.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDTabSelectionT, Me.eDTabControlTextT})
        '
        'eDTabSelectionT
        '
        Me.eDTabSelectionT.DropDownWidth = 200
        Me.eDTabSelectionT.FormattingEnabled = False
        Me.eDTabSelectionT.ItemHeight = 15
        Me.eDTabSelectionT.Items.AddRange(New Object() {"Open Tools In New Tab", "Open Tools In New Window"})
        Me.eDTabSelectionT.Sorted = True
        Me.eDTabSelectionT.Text = "Open Tools In New Window"
        '
        'eDTabControlTextT
        '
        Me.eDTabControlTextT.DropDownWidth = 121
        Me.eDTabControlTextT.FormattingEnabled = False
        Me.eDTabControlTextT.ItemHeight = 15
        Me.eDTabControlTextT.Items.AddRange(New Object() {"Text", "Icon"})
        Me.eDTabControlTextT.Text = "Icon"
        '
        'eDKRGBSetting5
        '
        Me.eDKRGBSetting5.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBShowToolTip})
        '
        'eDKRGBShowToolTip
        '
        Me.eDKRGBShowToolTip.ButtonType = ComponentFactory.Krypton.Ribbon.GroupButtonType.Check
        Me.eDKRGBShowToolTip.ImageLarge = CType(resources.GetObject("eDKRGBShowToolTip.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBShowToolTip.ImageSmall = CType(resources.GetObject("eDKRGBShowToolTip.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBShowToolTip.TextLine1 = "Show Tips"
        Me.eDKRGBShowToolTip.ToolTipBody = "Show Tips For Each Tools"
        Me.eDKRGBShowToolTip.ToolTipImage = CType(resources.GetObject("eDKRGBShowToolTip.ToolTipImage"), System.Drawing.Image)
        Me.eDKRGBShowToolTip.ToolTipTitle = "dradaRio"
        '
        'KryptonRibbonGroup1
        '
        Me.KryptonRibbonGroup1.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.KryptonRibbonGroupTriple2})
        Me.KryptonRibbonGroup1.TextLine1 = "dradaRio Data BackUp"
        '
        'KryptonRibbonGroupTriple2
        '
        Me.KryptonRibbonGroupTriple2.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBCreateBackup, Me.eDKRGBRestoreBackup})
        '
        'eDKRGBCreateBackup
        '
        Me.eDKRGBCreateBackup.ImageLarge = CType(resources.GetObject("eDKRGBCreateBackup.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBCreateBackup.ImageSmall = CType(resources.GetObject("eDKRGBCreateBackup.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBCreateBackup.TextLine1 = "BackUp"
        Me.eDKRGBCreateBackup.ToolTipBody = "Creating BackUp Of Program & Library Data"
        Me.eDKRGBCreateBackup.ToolTipImage = My.Resources.Resources.dradaRio
        Me.eDKRGBCreateBackup.ToolTipTitle = "dradaRio"
        '
        'eDKRGBRestoreBackup
        '
        Me.eDKRGBRestoreBackup.ImageLarge = CType(resources.GetObject("eDKRGBRestoreBackup.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBRestoreBackup.ImageSmall = CType(resources.GetObject("eDKRGBRestoreBackup.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBRestoreBackup.TextLine1 = "Restore"
        Me.eDKRGBRestoreBackup.ToolTipBody = "Restore BackUp From Program & Library Data"
        Me.eDKRGBRestoreBackup.ToolTipImage = My.Resources.Resources.dradaRio
        Me.eDKRGBRestoreBackup.ToolTipTitle = "dradaRio"
        '
        'eDKRTSupport
        '
        Me.eDKRTSupport.Groups.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup() {Me.eDKRGSupport})
        Me.eDKRTSupport.Text = "Support"
        '
        'eDKRGSupport
        '
        Me.eDKRGSupport.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupContainer() {Me.eDKRGBSupport1})
        Me.eDKRGSupport.TextLine1 = "Support"
        '
        'eDKRGBSupport1
        '
        Me.eDKRGBSupport1.Items.AddRange(New ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupItem() {Me.eDKRGBSupport, Me.eDKRGBAbout})
        '
        'eDKRGBSupport
        '
        Me.eDKRGBSupport.ImageLarge = CType(resources.GetObject("eDKRGBSupport.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBSupport.ImageSmall = CType(resources.GetObject("eDKRGBSupport.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBSupport.TextLine1 = "Support"
        '
        'eDKRGBAbout
        '
        Me.eDKRGBAbout.ImageLarge = CType(resources.GetObject("eDKRGBAbout.ImageLarge"), System.Drawing.Image)
        Me.eDKRGBAbout.ImageSmall = CType(resources.GetObject("eDKRGBAbout.ImageSmall"), System.Drawing.Image)
        Me.eDKRGBAbout.TextLine1 = "About"
        '
        'eDKryptonManager
        '
        Me.eDKryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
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
        'eDKDockingManager
        '
        Me.eDKDockingManager.DefaultCloseRequest = ComponentFactory.Krypton.Docking.DockingCloseRequest.RemovePage
        '
        'eDActivityTimer
        '
        Me.eDActivityTimer.Interval = 1000
        '
        'eDOpenDlg
        '
        Me.eDOpenDlg.Title = "dradaRio - Open Project"
        '
        'eDSaveDlg
        '
        Me.eDSaveDlg.Title = "dradaRio - Save Project"
        '
        'eDLibraryImgList
        '
        Me.eDLibraryImgList.ImageStream = CType(resources.GetObject("eDLibraryImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDLibraryImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.eDLibraryImgList.Images.SetKeyName(0, "dradaRio.ico")
        Me.eDLibraryImgList.Images.SetKeyName(1, "AC Motor DOL Starter Data")
        Me.eDLibraryImgList.Images.SetKeyName(2, "AC Induction Motor Data")
        Me.eDLibraryImgList.Images.SetKeyName(3, "AC Motor Star Delta Starter Data")
        Me.eDLibraryImgList.Images.SetKeyName(4, "AC Motor Capacitor Data")
        Me.eDLibraryImgList.Images.SetKeyName(5, "Air Properties")
        Me.eDLibraryImgList.Images.SetKeyName(6, "Battery kT Factors")
        Me.eDLibraryImgList.Images.SetKeyName(7, "Batttery Temperature")
        Me.eDLibraryImgList.Images.SetKeyName(8, "Cable Data MV")
        Me.eDLibraryImgList.Images.SetKeyName(9, "Cable Data LV")
        Me.eDLibraryImgList.Images.SetKeyName(10, "Cable Data LV DF")
        Me.eDLibraryImgList.Images.SetKeyName(11, "Cable Data MV DF")
        Me.eDLibraryImgList.Images.SetKeyName(12, "Cable DF Group")
        Me.eDLibraryImgList.Images.SetKeyName(13, "Cable Type")
        Me.eDLibraryImgList.Images.SetKeyName(14, "Capacitor Data")
        Me.eDLibraryImgList.Images.SetKeyName(15, "Device Data")
        Me.eDLibraryImgList.Images.SetKeyName(16, "DG Airchange Data")
        Me.eDLibraryImgList.Images.SetKeyName(17, "DG Data")
        Me.eDLibraryImgList.Images.SetKeyName(18, "ES BS Conductor Temperature")
        Me.eDLibraryImgList.Images.SetKeyName(19, "ES Earthing Data")
        Me.eDLibraryImgList.Images.SetKeyName(20, "ES IEE Conductor Temperature")
        Me.eDLibraryImgList.Images.SetKeyName(21, "ES IEEE80 Material Constants")
        Me.eDLibraryImgList.Images.SetKeyName(22, "Exhaust Fan Data")
        Me.eDLibraryImgList.Images.SetKeyName(23, "Transformer.ico")
        Me.eDLibraryImgList.Images.SetKeyName(24, "Transmission Line Data")
        Me.eDLibraryImgList.Images.SetKeyName(25, "Voltage Levels")
        Me.eDLibraryImgList.Images.SetKeyName(26, "Wires Data")
        Me.eDLibraryImgList.Images.SetKeyName(27, "Conductor Data")
        Me.eDLibraryImgList.Images.SetKeyName(28, "Device Data")
        Me.eDLibraryImgList.Images.SetKeyName(29, "DG Data")
        Me.eDLibraryImgList.Images.SetKeyName(30, "Earthing Data")
        Me.eDLibraryImgList.Images.SetKeyName(31, "Power Device Data")
        Me.eDLibraryImgList.Images.SetKeyName(32, "Panel Data")
        Me.eDLibraryImgList.Images.SetKeyName(33, "Busbar Data")
        Me.eDLibraryImgList.Images.SetKeyName(34, "Busbar Temperature DF")
        Me.eDLibraryImgList.Images.SetKeyName(35, "Busbar AL Grade DF")
        Me.eDLibraryImgList.Images.SetKeyName(36, "Busbar Data-AL & CU Bare Conductors")
        Me.eDLibraryImgList.Images.SetKeyName(37, "Busbar Enclosure DF")
        Me.eDLibraryImgList.Images.SetKeyName(38, "Busbar Grade Data")
        Me.eDLibraryImgList.Images.SetKeyName(39, "Busbar Harmonics DF")
        Me.eDLibraryImgList.Images.SetKeyName(40, "Busbar Proximity DF")
        Me.eDLibraryImgList.Images.SetKeyName(41, "Motor Data")
        Me.eDLibraryImgList.Images.SetKeyName(42, "Battery Data ")
        Me.eDLibraryImgList.Images.SetKeyName(43, "Solar Cable")
        Me.eDLibraryImgList.Images.SetKeyName(44, "ABC Cable")
        Me.eDLibraryImgList.Images.SetKeyName(45, "Overhead Line Conductor Data")
        Me.eDLibraryImgList.Images.SetKeyName(46, "EHV Conductor")
        Me.eDLibraryImgList.Images.SetKeyName(47, "Solar Cable DF")
        Me.eDLibraryImgList.Images.SetKeyName(48, "ABC Cable DF")
        Me.eDLibraryImgList.Images.SetKeyName(49, "Busbar (Shaped Conductors)")
        Me.eDLibraryImgList.Images.SetKeyName(50, "Transformer Data")
        Me.eDLibraryImgList.Images.SetKeyName(51, "Air Changes")
        Me.eDLibraryImgList.Images.SetKeyName(52, "Cable DC")
        Me.eDLibraryImgList.Images.SetKeyName(53, "Cable DC DF")
        Me.eDLibraryImgList.Images.SetKeyName(54, "DG Set Data")
        Me.eDLibraryImgList.Images.SetKeyName(55, "DG Data DF")
        Me.eDLibraryImgList.Images.SetKeyName(56, "DC Battery")
        Me.eDLibraryImgList.Images.SetKeyName(57, "Device Type2 Coordination")
        Me.eDLibraryImgList.Images.SetKeyName(58, "Electrical Appliance Load Data")
        Me.eDLibraryImgList.Images.SetKeyName(59, "No Of ThunderStorm Days")
        Me.eDLibraryImgList.Images.SetKeyName(60, "Street Light Pole Data")
        Me.eDLibraryImgList.Images.SetKeyName(61, "Device Heat Load Data")
        Me.eDLibraryImgList.Images.SetKeyName(62, "USS Data")
        Me.eDLibraryImgList.Images.SetKeyName(63, "UPS Data")
        Me.eDLibraryImgList.Images.SetKeyName(64, "Source Short Circut Level")
        Me.eDLibraryImgList.Images.SetKeyName(65, "Transformer Data Distribution")
        Me.eDLibraryImgList.Images.SetKeyName(66, "IPS Tube Data")
        Me.eDLibraryImgList.Images.SetKeyName(67, "Cable Trays")
        Me.eDLibraryImgList.Images.SetKeyName(68, "Structure")
        Me.eDLibraryImgList.Images.SetKeyName(69, "Structure-Angle")
        Me.eDLibraryImgList.Images.SetKeyName(70, "Structure-Beam")
        Me.eDLibraryImgList.Images.SetKeyName(71, "Structure-Channel")
        Me.eDLibraryImgList.Images.SetKeyName(72, "Structure-Flat")
        Me.eDLibraryImgList.Images.SetKeyName(73, "Structure-Plate")
        Me.eDLibraryImgList.Images.SetKeyName(74, "Miscelleneous")
        Me.eDLibraryImgList.Images.SetKeyName(75, "SWG To mm Conversion")
        '
        'eDMainNavigator
        '
        Me.eDMainNavigator.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDMainNavigator.Button.ContextButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDAnimator.SetDecoration(Me.eDMainNavigator, AnimatorNS.DecorationType.None)
        Me.eDMainNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDMainNavigator.Location = New System.Drawing.Point(0, 115)
        Me.eDMainNavigator.Name = "eDMainNavigator"
        Me.eDMainNavigator.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.Group
        Me.eDMainNavigator.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDMainPanel})
        Me.eDMainNavigator.SelectedIndex = 0
        Me.eDMainNavigator.Size = New System.Drawing.Size(1244, 592)
        Me.eDMainNavigator.TabIndex = 10233
        '
        'eDMainPanel
        '
        Me.eDMainPanel.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDMainPanel.Controls.Add(Me.ePMAkeInIndia)
        Me.eDMainPanel.Controls.Add(Me.eDWhatNew)
        Me.eDMainPanel.Controls.Add(Me.eDKToolsShortCut)
        Me.eDMainPanel.Controls.Add(Me.eDKRecentProjects)
        Me.eDMainPanel.Controls.Add(Me.eDFlyPanel)
        Me.eDMainPanel.Controls.Add(Me.eDWeb)
        Me.eDMainPanel.Controls.Add(Me.eDKLRecentProjects)
        Me.eDMainPanel.Controls.Add(Me.eDKLVelmeNia)
        Me.eDMainPanel.Controls.Add(Me.eDKLdradaRio)
        Me.eDMainPanel.Controls.Add(Me.eDKLWhatsNew)
        Me.eDAnimator.SetDecoration(Me.eDMainPanel, AnimatorNS.DecorationType.None)
        Me.eDMainPanel.Flags = 65534
        Me.eDMainPanel.LastVisibleSet = True
        Me.eDMainPanel.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDMainPanel.Name = "eDMainPanel"
        Me.eDMainPanel.Size = New System.Drawing.Size(1244, 592)
        Me.eDMainPanel.StateCommon.Page.Color1 = System.Drawing.Color.White
        Me.eDMainPanel.StateCommon.Page.Color2 = System.Drawing.Color.White
        Me.eDMainPanel.StateDisabled.Page.Color1 = System.Drawing.Color.White
        Me.eDMainPanel.StateDisabled.Page.Color2 = System.Drawing.Color.White
        Me.eDMainPanel.StateNormal.Panel.Color1 = System.Drawing.Color.White
        Me.eDMainPanel.StateNormal.Panel.Color2 = System.Drawing.Color.White
        Me.eDMainPanel.Text = "Start Page"
        Me.eDMainPanel.TextDescription = "dradaRio-Start"
        Me.eDMainPanel.TextTitle = "dradaRio-Start"
        Me.eDMainPanel.ToolTipBody = "dradaRio Activity StartUp Page"
        Me.eDMainPanel.ToolTipImage = CType(resources.GetObject("eDMainPanel.ToolTipImage"), System.Drawing.Image)
        Me.eDMainPanel.ToolTipTitle = "dradaRio"
        Me.eDMainPanel.UniqueName = "0CA9D962FD414C3E5794E1215573360C"
        '
        'ePMAkeInIndia
        '
        Me.ePMAkeInIndia.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.ePMAkeInIndia.BackColor = System.Drawing.Color.Transparent
        Me.eDAnimator.SetDecoration(Me.ePMAkeInIndia, AnimatorNS.DecorationType.None)
        Me.ePMAkeInIndia.Image = CType(resources.GetObject("ePMAkeInIndia.Image"), System.Drawing.Image)
        Me.ePMAkeInIndia.Location = New System.Drawing.Point(780, 520)
        Me.ePMAkeInIndia.Name = "ePMAkeInIndia"
        Me.ePMAkeInIndia.Size = New System.Drawing.Size(100, 60)
        Me.ePMAkeInIndia.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ePMAkeInIndia.TabIndex = 10235
        Me.ePMAkeInIndia.TabStop = False
        '
        'eDWhatNew
        '
        Me.eDWhatNew.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.eDAnimator.SetDecoration(Me.eDWhatNew, AnimatorNS.DecorationType.None)
        Me.eDWhatNew.Location = New System.Drawing.Point(230, 100)
        Me.eDWhatNew.Name = "eDWhatNew"
        Me.eDWhatNew.Size = New System.Drawing.Size(650, 410)
        Me.eDWhatNew.TabIndex = 350
        Me.eDWhatNew.Text = ""
        Me.eDWhatNew.Visible = False
        '
        'eDKToolsShortCut
        '
        Me.eDKToolsShortCut.Bar.BarMultiline = ComponentFactory.Krypton.Navigator.BarMultiline.Exactline
        Me.eDKToolsShortCut.Button.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator() {Me.eDBSNIndex})
        Me.eDKToolsShortCut.Button.CloseButtonAction = ComponentFactory.Krypton.Navigator.CloseButtonAction.None
        Me.eDKToolsShortCut.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKToolsShortCut.Button.ContextButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKToolsShortCut.Button.NextButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKToolsShortCut.Button.PreviousButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDAnimator.SetDecoration(Me.eDKToolsShortCut, AnimatorNS.DecorationType.None)
        Me.eDKToolsShortCut.Dock = System.Windows.Forms.DockStyle.Right
        Me.eDKToolsShortCut.Header.HeaderPositionBar = ComponentFactory.Krypton.Toolkit.VisualOrientation.Bottom
        Me.eDKToolsShortCut.Header.HeaderStyleBar = ComponentFactory.Krypton.Toolkit.HeaderStyle.Primary
        Me.eDKToolsShortCut.Header.HeaderVisibleSecondary = False
        Me.eDKToolsShortCut.Location = New System.Drawing.Point(892, 0)
        Me.eDKToolsShortCut.Name = "eDKToolsShortCut"
        Me.eDKToolsShortCut.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderBarCheckButtonHeaderGroup
        Me.eDKToolsShortCut.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDKCalculator})
        Me.eDKToolsShortCut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.eDKToolsShortCut.SelectedIndex = 0
        Me.eDKToolsShortCut.Size = New System.Drawing.Size(352, 592)
        Me.eDKToolsShortCut.TabIndex = 349
        Me.eDKToolsShortCut.Text = "eDKN"
        Me.eDKToolsShortCut.Visible = False
        '
        'eDBSNIndex
        '
        Me.eDBSNIndex.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.ArrowLeft
        Me.eDBSNIndex.TypeRestricted = ComponentFactory.Krypton.Navigator.PaletteNavButtonSpecStyle.ArrowLeft
        Me.eDBSNIndex.UniqueName = "66C009B34CCC446A009C7BB351115125"
        Me.eDBSNIndex.Visible = False
        '
        'eDKCalculator
        '
        Me.eDKCalculator.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDKCalculator.Controls.Add(Me.eDKNPowerCalculator)
        Me.eDKCalculator.Controls.Add(Me.eDCalculator)
        Me.eDAnimator.SetDecoration(Me.eDKCalculator, AnimatorNS.DecorationType.None)
        Me.eDKCalculator.Flags = 65534
        Me.eDKCalculator.ImageLarge = CType(resources.GetObject("eDKCalculator.ImageLarge"), System.Drawing.Image)
        Me.eDKCalculator.ImageMedium = CType(resources.GetObject("eDKCalculator.ImageMedium"), System.Drawing.Image)
        Me.eDKCalculator.ImageSmall = CType(resources.GetObject("eDKCalculator.ImageSmall"), System.Drawing.Image)
        Me.eDKCalculator.LastVisibleSet = True
        Me.eDKCalculator.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDKCalculator.Name = "eDKCalculator"
        Me.eDKCalculator.Size = New System.Drawing.Size(350, 529)
        Me.eDKCalculator.Text = "Calculators"
        Me.eDKCalculator.TextDescription = "Perform Calculations"
        Me.eDKCalculator.TextTitle = "Calculators"
        Me.eDKCalculator.ToolTipBody = "Perform Calculations"
        Me.eDKCalculator.ToolTipImage = CType(resources.GetObject("eDKCalculator.ToolTipImage"), System.Drawing.Image)
        Me.eDKCalculator.ToolTipStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.SuperTip
        Me.eDKCalculator.ToolTipTitle = "dradaRio"
        Me.eDKCalculator.UniqueName = "AD07CA80E13C462117AAB2CC59F061F4"
        '
        'eDKNPowerCalculator
        '
        Me.eDKNPowerCalculator.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.eDKNPowerCalculator.Bar.ItemAlignment = ComponentFactory.Krypton.Toolkit.RelativePositionAlign.Far
        Me.eDKNPowerCalculator.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.eDKNPowerCalculator.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDAnimator.SetDecoration(Me.eDKNPowerCalculator, AnimatorNS.DecorationType.None)
        Me.eDKNPowerCalculator.Location = New System.Drawing.Point(10, 313)
        Me.eDKNPowerCalculator.Name = "eDKNPowerCalculator"
        Me.eDKNPowerCalculator.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.Panel
        Me.eDKNPowerCalculator.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDKP})
        Me.eDKNPowerCalculator.PaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        Me.eDKNPowerCalculator.SelectedIndex = 0
        Me.eDKNPowerCalculator.Size = New System.Drawing.Size(330, 210)
        Me.eDKNPowerCalculator.TabIndex = 345
        '
        'eDKP
        '
        Me.eDKP.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.eDAnimator.SetDecoration(Me.eDKP, AnimatorNS.DecorationType.None)
        Me.eDKP.Flags = 65534
        Me.eDKP.LastVisibleSet = True
        Me.eDKP.MinimumSize = New System.Drawing.Size(50, 50)
        Me.eDKP.Name = "eDKP"
        Me.eDKP.Size = New System.Drawing.Size(328, 208)
        Me.eDKP.Text = "eDKP"
        Me.eDKP.ToolTipTitle = "Page ToolTip"
        Me.eDKP.UniqueName = "1EE207FC31A44C8E138AECB47403B88B"
        '
        'eDCalculator
        '
        Me.eDCalculator.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.eDCalculator.AutoSize = True
        Me.eDAnimator.SetDecoration(Me.eDCalculator, AnimatorNS.DecorationType.None)
        Me.eDCalculator.Location = New System.Drawing.Point(90, 96)
        Me.eDCalculator.Name = "eDCalculator"
        Me.eDCalculator.Size = New System.Drawing.Size(190, 211)
        Me.eDCalculator.Text = "Calculator1"
        '
        'eDKRecentProjects
        '
        Me.eDKRecentProjects.AutoScroll = True
        Me.eDKRecentProjects.BackColor = System.Drawing.Color.White
        Me.eDKRecentProjects.BackgroundStyle.BackColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.eDKRecentProjects.BackgroundStyle.BorderColor = System.Drawing.Color.FromArgb(255, 255, 255)
        Me.eDKRecentProjects.BackgroundStyle.Class = "ListBoxAdv"
        Me.eDKRecentProjects.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDKRecentProjects.CheckStateMember = Nothing
        Me.eDKRecentProjects.ContainerControlProcessDialogKey = True
        Me.eDAnimator.SetDecoration(Me.eDKRecentProjects, AnimatorNS.DecorationType.None)
        Me.eDKRecentProjects.DragDropSupport = True
        Me.eDKRecentProjects.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKRecentProjects.Images = Me.eDLibraryImgList
        Me.eDKRecentProjects.ItemTemplate = Me.LabelItem1
        Me.eDKRecentProjects.Location = New System.Drawing.Point(30, 100)
        Me.eDKRecentProjects.Name = "eDKRecentProjects"
        Me.eDKRecentProjects.Size = New System.Drawing.Size(190, 410)
        Me.eDKRecentProjects.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDKRecentProjects.TabIndex = 16
        Me.eDKRecentProjects.Text = "Recent Projects"
        Me.eDKRecentProjects.Visible = False
        '
        'LabelItem1
        '
        Me.LabelItem1.BackColor = System.Drawing.Color.White
        Me.LabelItem1.BorderSide = DevComponents.DotNetBar.eBorderSide.None
        Me.LabelItem1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelItem1.FontBold = True
        Me.LabelItem1.GlobalItem = False
        Me.LabelItem1.Icon = CType(resources.GetObject("LabelItem1.Icon"), System.Drawing.Icon)
        Me.LabelItem1.Name = "LabelItem1"
        '
        'eDFlyPanel
        '
        Me.eDFlyPanel.BackColor = System.Drawing.Color.White
        Me.eDFlyPanel.Controls.Add(Me.eDFlyTextBody)
        Me.eDFlyPanel.Controls.Add(Me.eDFlyTextHeader)
        Me.eDFlyPanel.Controls.Add(Me.eDFlyHeaderText)
        Me.eDFlyPanel.Controls.Add(Me.eDFlyClose)
        Me.eDAnimator.SetDecoration(Me.eDFlyPanel, AnimatorNS.DecorationType.None)
        Me.eDFlyPanel.Location = New System.Drawing.Point(560, 0)
        Me.eDFlyPanel.Margin = New System.Windows.Forms.Padding(2)
        Me.eDFlyPanel.Name = "eDFlyPanel"
        Me.eDFlyPanel.Size = New System.Drawing.Size(210, 80)
        Me.eDFlyPanel.TabIndex = 14
        Me.eDFlyPanel.Visible = False
        '
        'eDFlyTextBody
        '
        Me.eDAnimator.SetDecoration(Me.eDFlyTextBody, AnimatorNS.DecorationType.None)
        Me.eDFlyTextBody.Location = New System.Drawing.Point(20, 50)
        Me.eDFlyTextBody.Name = "eDFlyTextBody"
        Me.eDFlyTextBody.Size = New System.Drawing.Size(34, 18)
        Me.eDFlyTextBody.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFlyTextBody.StateCommon.LongText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.eDFlyTextBody.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFlyTextBody.StateCommon.ShortText.MultiLine = ComponentFactory.Krypton.Toolkit.InheritBool.[True]
        Me.eDFlyTextBody.TabIndex = 6
        Me.eDFlyTextBody.Values.Text = "Text"
        '
        'eDFlyTextHeader
        '
        Me.eDAnimator.SetDecoration(Me.eDFlyTextHeader, AnimatorNS.DecorationType.None)
        Me.eDFlyTextHeader.Location = New System.Drawing.Point(20, 30)
        Me.eDFlyTextHeader.Name = "eDFlyTextHeader"
        Me.eDFlyTextHeader.Size = New System.Drawing.Size(38, 18)
        Me.eDFlyTextHeader.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.eDFlyTextHeader.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFlyTextHeader.TabIndex = 5
        Me.eDFlyTextHeader.Values.Text = "Text"
        '
        'eDFlyHeaderText
        '
        Me.eDAnimator.SetDecoration(Me.eDFlyHeaderText, AnimatorNS.DecorationType.None)
        Me.eDFlyHeaderText.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.eDFlyHeaderText.Location = New System.Drawing.Point(1, 2)
        Me.eDFlyHeaderText.Name = "eDFlyHeaderText"
        Me.eDFlyHeaderText.Size = New System.Drawing.Size(174, 22)
        Me.eDFlyHeaderText.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDFlyHeaderText.TabIndex = 4
        Me.eDFlyHeaderText.Values.Image = CType(resources.GetObject("eDFlyHeaderText.Values.Image"), System.Drawing.Image)
        Me.eDFlyHeaderText.Values.Text = "dradaRio : Panel GA"
        '
        'eDFlyClose
        '
        Me.eDFlyClose.ButtonStyle = ComponentFactory.Krypton.Toolkit.ButtonStyle.BreadCrumb
        Me.eDAnimator.SetDecoration(Me.eDFlyClose, AnimatorNS.DecorationType.None)
        Me.eDFlyClose.Location = New System.Drawing.Point(183, 1)
        Me.eDFlyClose.Name = "eDFlyClose"
        Me.eDFlyClose.Size = New System.Drawing.Size(25, 25)
        Me.eDFlyClose.StateCommon.Back.Color1 = System.Drawing.Color.White
        Me.eDFlyClose.TabIndex = 9
        Me.eDFlyClose.Values.Image = CType(resources.GetObject("eDFlyClose.Values.Image"), System.Drawing.Image)
        Me.eDFlyClose.Values.ImageStates.ImageCheckedNormal = Nothing
        Me.eDFlyClose.Values.ImageStates.ImageCheckedPressed = Nothing
        Me.eDFlyClose.Values.ImageStates.ImageCheckedTracking = Nothing
        Me.eDFlyClose.Values.ImageStates.ImageNormal = CType(resources.GetObject("eDFlyClose.Values.ImageStates.ImageNormal"), System.Drawing.Image)
        Me.eDFlyClose.Values.ImageStates.ImagePressed = CType(resources.GetObject("eDFlyClose.Values.ImageStates.ImagePressed"), System.Drawing.Image)
        Me.eDFlyClose.Values.ImageStates.ImageTracking = CType(resources.GetObject("eDFlyClose.Values.ImageStates.ImageTracking"), System.Drawing.Image)
        Me.eDFlyClose.Values.Text = ""
        '
        'eDWeb
        '
        Me.eDWeb.AllowNavigation = False
        Me.eDWeb.AllowWebBrowserDrop = False
        Me.eDWeb.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.eDAnimator.SetDecoration(Me.eDWeb, AnimatorNS.DecorationType.None)
        Me.eDWeb.IsWebBrowserContextMenuEnabled = False
        Me.eDWeb.Location = New System.Drawing.Point(360, 0)
        Me.eDWeb.MinimumSize = New System.Drawing.Size(20, 20)
        Me.eDWeb.Name = "eDWeb"
        Me.eDWeb.ScriptErrorsSuppressed = True
        Me.eDWeb.ScrollBarsEnabled = False
        Me.eDWeb.Size = New System.Drawing.Size(140, 80)
        Me.eDWeb.TabIndex = 13
        Me.eDWeb.Url = New System.Uri("http://velmenia.example/dradario-updates/", System.UriKind.Absolute)
        Me.eDWeb.Visible = False
        Me.eDWeb.WebBrowserShortcutsEnabled = False
        '
        'eDKLRecentProjects
        '
        Me.eDAnimator.SetDecoration(Me.eDKLRecentProjects, AnimatorNS.DecorationType.None)
        Me.eDKLRecentProjects.Location = New System.Drawing.Point(20, 70)
        Me.eDKLRecentProjects.Name = "eDKLRecentProjects"
        Me.eDKLRecentProjects.Size = New System.Drawing.Size(105, 20)
        Me.eDKLRecentProjects.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.eDKLRecentProjects.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLRecentProjects.TabIndex = 4
        Me.eDKLRecentProjects.Values.Text = "Recent Projects"
        '
        'eDKLVelmeNia
        '
        Me.eDKLVelmeNia.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.eDAnimator.SetDecoration(Me.eDKLVelmeNia, AnimatorNS.DecorationType.None)
        Me.eDKLVelmeNia.Location = New System.Drawing.Point(20, 528)
        Me.eDKLVelmeNia.Name = "eDKLVelmeNia"
        Me.eDKLVelmeNia.Size = New System.Drawing.Size(185, 56)
        Me.eDKLVelmeNia.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLVelmeNia.TabIndex = 3
        Me.eDKLVelmeNia.Values.Image = CType(resources.GetObject("eDKLVelmeNia.Values.Image"), System.Drawing.Image)
        Me.eDKLVelmeNia.Values.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eDKLVelmeNia.Values.Text = "© JP BELNONIX"
        '
        'eDKLdradaRio
        '
        Me.eDAnimator.SetDecoration(Me.eDKLdradaRio, AnimatorNS.DecorationType.None)
        Me.eDKLdradaRio.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.eDKLdradaRio.Location = New System.Drawing.Point(20, 10)
        Me.eDKLdradaRio.Name = "eDKLdradaRio"
        Me.eDKLdradaRio.Size = New System.Drawing.Size(186, 34)
        Me.eDKLdradaRio.StateCommon.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLdradaRio.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKLdradaRio.TabIndex = 2
        Me.eDKLdradaRio.Values.Image = CType(resources.GetObject("eDKLdradaRio.Values.Image"), System.Drawing.Image)
        Me.eDKLdradaRio.Values.Text = "dradaRio : Panel GA"
        '
        'eDKLWhatsNew
        '
        Me.eDAnimator.SetDecoration(Me.eDKLWhatsNew, AnimatorNS.DecorationType.None)
        Me.eDKLWhatsNew.Location = New System.Drawing.Point(230, 70)
        Me.eDKLWhatsNew.Name = "eDKLWhatsNew"
        Me.eDKLWhatsNew.Size = New System.Drawing.Size(89, 20)
        Me.eDKLWhatsNew.StateCommon.ShortText.Color1 = System.Drawing.Color.Maroon
        Me.eDKLWhatsNew.TabIndex = 0
        Me.eDKLWhatsNew.Values.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.eDKLWhatsNew.Values.Text = "What's New"
        '
        'eDCMOpenScratchProject
        '
        Me.eDAnimator.SetDecoration(Me.eDCMOpenScratchProject, AnimatorNS.DecorationType.None)
        Me.eDCMOpenScratchProject.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.eDCMOpenScratchProject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eDOpenToolsB})
        Me.eDCMOpenScratchProject.Name = "eDCM"
        Me.eDCMOpenScratchProject.Size = New System.Drawing.Size(133, 26)
        '
        'eDOpenToolsB
        '
        Me.eDOpenToolsB.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDOpenToolsB.Image = CType(resources.GetObject("eDOpenToolsB.Image"), System.Drawing.Image)
        Me.eDOpenToolsB.Name = "eDOpenToolsB"
        Me.eDOpenToolsB.Size = New System.Drawing.Size(132, 22)
        Me.eDOpenToolsB.Text = "&Open Tool"
        '
        'eDKCMNewProject
        '
        Me.eDAnimator.SetDecoration(Me.eDKCMNewProject, AnimatorNS.DecorationType.None)
        Me.eDKCMNewProject.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.eDKCMNewProject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eDKNewPanelGA})
        Me.eDKCMNewProject.Name = "eDOpenContextMenuStrip"
        Me.eDKCMNewProject.Size = New System.Drawing.Size(196, 26)
        '
        'eDKNewPanelGA
        '
        Me.eDKNewPanelGA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDKNewPanelGA.Image = CType(resources.GetObject("eDKNewPanelGA.Image"), System.Drawing.Image)
        Me.eDKNewPanelGA.Name = "eDKNewPanelGA"
        Me.eDKNewPanelGA.Size = New System.Drawing.Size(195, 22)
        Me.eDKNewPanelGA.Text = "New Panel GA Project"
        '
        'eDKCMTray
        '
        Me.eDAnimator.SetDecoration(Me.eDKCMTray, AnimatorNS.DecorationType.None)
        Me.eDKCMTray.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.eDKCMTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.eDTrayAbout, Me.eDTrayS2, Me.eDTrayShow, Me.eDTrayS3, Me.eDTrayExit})
        Me.eDKCMTray.Name = "eDOpenContextMenuStrip"
        Me.eDKCMTray.Size = New System.Drawing.Size(200, 104)
        '
        'eDTrayAbout
        '
        Me.eDTrayAbout.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDTrayAbout.Image = CType(resources.GetObject("eDTrayAbout.Image"), System.Drawing.Image)
        Me.eDTrayAbout.Name = "eDTrayAbout"
        Me.eDTrayAbout.Size = New System.Drawing.Size(199, 22)
        Me.eDTrayAbout.Text = "About lorviNor"
        '
        'eDTrayS2
        '
        Me.eDTrayS2.Name = "eDTrayS2"
        Me.eDTrayS2.Size = New System.Drawing.Size(196, 6)
        '
        'eDTrayShow
        '
        Me.eDTrayShow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDTrayShow.Image = CType(resources.GetObject("eDTrayShow.Image"), System.Drawing.Image)
        Me.eDTrayShow.Name = "eDTrayShow"
        Me.eDTrayShow.Size = New System.Drawing.Size(199, 22)
        Me.eDTrayShow.Text = "Show lorviNor"
        '
        'eDTrayS3
        '
        Me.eDTrayS3.Name = "eDTrayS3"
        Me.eDTrayS3.Size = New System.Drawing.Size(196, 6)
        '
        'eDTrayExit
        '
        Me.eDTrayExit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDTrayExit.Image = CType(resources.GetObject("eDTrayExit.Image"), System.Drawing.Image)
        Me.eDTrayExit.Name = "eDTrayExit"
        Me.eDTrayExit.Size = New System.Drawing.Size(199, 22)
        Me.eDTrayExit.Text = "Exit lorviNor"
        '
        'eDNIconTray
        '
        Me.eDNIconTray.BalloonTipText = "lorviNor"
        Me.eDNIconTray.BalloonTipTitle = "lorviNor"
        Me.eDNIconTray.ContextMenuStrip = Me.eDKCMTray
        Me.eDNIconTray.Icon = CType(resources.GetObject("eDNIconTray.Icon"), System.Drawing.Icon)
        Me.eDNIconTray.Text = "lorviNor"
        Me.eDNIconTray.Visible = True
        '
        'eDImageList
        '
        Me.eDImageList.ImageStream = CType(resources.GetObject("eDImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.eDImageList.Images.SetKeyName(0, "dradaRio16")
        Me.eDImageList.Images.SetKeyName(1, "ProcessCOMPLETE.ico")
        Me.eDImageList.Images.SetKeyName(2, "ProcessON.ico")
        Me.eDImageList.Images.SetKeyName(3, "Calculation_ShortCut_Save")
        Me.eDImageList.Images.SetKeyName(4, "Calculation_ShortCut_Open")
        '
        'eDPanelCubicleLoading
        '
        Me.eDPanelCubicleLoading.AutoSize = False
        Me.eDAnimator.SetDecoration(Me.eDPanelCubicleLoading, AnimatorNS.DecorationType.None)
        Me.eDPanelCubicleLoading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDPanelCubicleLoading.Location = New System.Drawing.Point(1142, 3)
        Me.eDPanelCubicleLoading.Name = "eDPanelCubicleLoading"
        Me.eDPanelCubicleLoading.Size = New System.Drawing.Size(25, 20)
        Me.eDPanelCubicleLoading.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDPanelCubicleLoading.TabIndex = 24
        Me.eDPanelCubicleLoading.Tag = "Panel Cubicle Loading Status: "
        Me.eDPanelCubicleLoading.Values.Description = ""
        Me.eDPanelCubicleLoading.Values.Heading = "Loading..."
        Me.eDPanelCubicleLoading.Values.Image = CType(resources.GetObject("eDPanelCubicleLoading.Values.Image"), System.Drawing.Image)
        '
        'eDBarStatus
        '
        Me.eDBarStatus.AutoSize = True
        Me.eDBarStatus.BackColor = System.Drawing.Color.Transparent
        Me.eDBarStatus.ColumnCount = 13
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.eDBarStatus.Controls.Add(Me.eDProjectPanelGALoading, 9, 0)
        Me.eDBarStatus.Controls.Add(Me.eDSpentTime, 11, 0)
        Me.eDBarStatus.Controls.Add(Me.eDSBLogInDate, 4, 0)
        Me.eDBarStatus.Controls.Add(Me.eDSBUserType, 3, 0)
        Me.eDBarStatus.Controls.Add(Me.eDSBReady, 0, 0)
        Me.eDBarStatus.Controls.Add(Me.eDSBProgress, 1, 0)
        Me.eDBarStatus.Controls.Add(Me.eDSBUser, 2, 0)
        Me.eDBarStatus.Controls.Add(Me.eDSBLogInTime, 5, 0)
        Me.eDBarStatus.Controls.Add(Me.eDPanelCubicleLoading, 9, 0)
        Me.eDAnimator.SetDecoration(Me.eDBarStatus, AnimatorNS.DecorationType.None)
        Me.eDBarStatus.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.eDBarStatus.Location = New System.Drawing.Point(0, 707)
        Me.eDBarStatus.Name = "eDBarStatus"
        Me.eDBarStatus.RowCount = 1
        Me.eDBarStatus.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.eDBarStatus.Size = New System.Drawing.Size(1244, 26)
        Me.eDBarStatus.TabIndex = 10231
        '
        'eDProjectPanelGALoading
        '
        Me.eDProjectPanelGALoading.AutoSize = False
        Me.eDAnimator.SetDecoration(Me.eDProjectPanelGALoading, AnimatorNS.DecorationType.None)
        Me.eDProjectPanelGALoading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDProjectPanelGALoading.Location = New System.Drawing.Point(1173, 3)
        Me.eDProjectPanelGALoading.Name = "eDProjectPanelGALoading"
        Me.eDProjectPanelGALoading.Size = New System.Drawing.Size(25, 20)
        Me.eDProjectPanelGALoading.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDProjectPanelGALoading.TabIndex = 27
        Me.eDProjectPanelGALoading.Tag = "Project Panel GA Loading Status: "
        Me.eDProjectPanelGALoading.Values.Description = ""
        Me.eDProjectPanelGALoading.Values.Heading = "Loading..."
        Me.eDProjectPanelGALoading.Values.Image = CType(resources.GetObject("eDProjectPanelGALoading.Values.Image"), System.Drawing.Image)
        '
        'eDSpentTime
        '
        Me.eDSpentTime.AccessibleName = "eDSpentTime"
        Me.eDAnimator.SetDecoration(Me.eDSpentTime, AnimatorNS.DecorationType.None)
        Me.eDSpentTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSpentTime.Location = New System.Drawing.Point(1204, 3)
        Me.eDSpentTime.Name = "eDSpentTime"
        Me.eDSpentTime.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.eDSpentTime.Size = New System.Drawing.Size(37, 20)
        Me.eDSpentTime.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDSpentTime.TabIndex = 26
        Me.eDSpentTime.Tag = "Present Time: "
        Me.eDSpentTime.Values.Description = ""
        Me.eDSpentTime.Values.Heading = "Time"
        Me.eDSpentTime.Values.Image = Nothing
        '
        'eDSBLogInDate
        '
        Me.eDAnimator.SetDecoration(Me.eDSBLogInDate, AnimatorNS.DecorationType.None)
        Me.eDSBLogInDate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSBLogInDate.Location = New System.Drawing.Point(987, 3)
        Me.eDSBLogInDate.Name = "eDSBLogInDate"
        Me.eDSBLogInDate.Size = New System.Drawing.Size(71, 20)
        Me.eDSBLogInDate.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDSBLogInDate.TabIndex = 19
        Me.eDSBLogInDate.Tag = "LogIn Date: "
        Me.eDSBLogInDate.Values.Description = ""
        Me.eDSBLogInDate.Values.Heading = "LogIn Date"
        Me.eDSBLogInDate.Values.Image = Nothing
        '
        'eDSBUserType
        '
        Me.eDAnimator.SetDecoration(Me.eDSBUserType, AnimatorNS.DecorationType.None)
        Me.eDSBUserType.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSBUserType.Location = New System.Drawing.Point(915, 3)
        Me.eDSBUserType.Name = "eDSBUserType"
        Me.eDSBUserType.Size = New System.Drawing.Size(66, 20)
        Me.eDSBUserType.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDSBUserType.TabIndex = 18
        Me.eDSBUserType.Tag = "User Type: "
        Me.eDSBUserType.Values.Description = ""
        Me.eDSBUserType.Values.Heading = "User Type"
        Me.eDSBUserType.Values.Image = Nothing
        '
        'eDSBReady
        '
        Me.eDSBReady.AutoSize = False
        Me.eDAnimator.SetDecoration(Me.eDSBReady, AnimatorNS.DecorationType.None)
        Me.eDSBReady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSBReady.Location = New System.Drawing.Point(3, 3)
        Me.eDSBReady.Name = "eDSBReady"
        Me.eDSBReady.Size = New System.Drawing.Size(659, 20)
        Me.eDSBReady.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDSBReady.TabIndex = 15
        Me.eDSBReady.Tag = "Software Status: "
        Me.eDSBReady.Values.Description = ""
        Me.eDSBReady.Values.Heading = "Loading...Please Wait"
        Me.eDSBReady.Values.Image = Nothing
        '
        'eDSBProgress
        '
        Me.eDSBProgress.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDAnimator.SetDecoration(Me.eDSBProgress, AnimatorNS.DecorationType.None)
        Me.eDSBProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSBProgress.Location = New System.Drawing.Point(668, 3)
        Me.eDSBProgress.MaximumSize = New System.Drawing.Size(200, 20)
        Me.eDSBProgress.Name = "eDSBProgress"
        Me.eDSBProgress.Size = New System.Drawing.Size(200, 20)
        Me.eDSBProgress.TabIndex = 16
        Me.eDSBProgress.Tag = "Process Status: "
        '
        'eDSBUser
        '
        Me.eDAnimator.SetDecoration(Me.eDSBUser, AnimatorNS.DecorationType.None)
        Me.eDSBUser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSBUser.Location = New System.Drawing.Point(874, 3)
        Me.eDSBUser.Name = "eDSBUser"
        Me.eDSBUser.Size = New System.Drawing.Size(35, 20)
        Me.eDSBUser.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDSBUser.TabIndex = 17
        Me.eDSBUser.Tag = "User Name: "
        Me.eDSBUser.Values.Description = ""
        Me.eDSBUser.Values.Heading = "User"
        Me.eDSBUser.Values.Image = Nothing
        '
        'eDSBLogInTime
        '
        Me.eDAnimator.SetDecoration(Me.eDSBLogInTime, AnimatorNS.DecorationType.None)
        Me.eDSBLogInTime.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDSBLogInTime.Location = New System.Drawing.Point(1064, 3)
        Me.eDSBLogInTime.Name = "eDSBLogInTime"
        Me.eDSBLogInTime.Size = New System.Drawing.Size(72, 20)
        Me.eDSBLogInTime.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDSBLogInTime.TabIndex = 20
        Me.eDSBLogInTime.Tag = "LogIn Time: "
        Me.eDSBLogInTime.Values.Description = ""
        Me.eDSBLogInTime.Values.Heading = "LogIn Time"
        Me.eDSBLogInTime.Values.Image = Nothing
        '
        'eDFlyOut
        '
        Me.eDFlyOut.ActivateOnShow = True
        Me.eDFlyOut.BackColor = System.Drawing.SystemColors.Control
        Me.eDFlyOut.Content = Me.eDFlyPanel
        Me.eDFlyOut.DisplayMode = DevComponents.DotNetBar.Controls.eFlyoutDisplayMode.Manual
        Me.eDFlyOut.DropShadow = False
        Me.eDFlyOut.Parent = Me
        '
        'eDTabImageList
        '
        Me.eDTabImageList.ImageStream = CType(resources.GetObject("eDTabImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDTabImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.eDTabImageList.Images.SetKeyName(0, "eDTabcontrol Calculation.ico")
        Me.eDTabImageList.Images.SetKeyName(1, "eDTabcontrol Input.ico")
        Me.eDTabImageList.Images.SetKeyName(2, "eDTabcontrol Output.ico")
        Me.eDTabImageList.Images.SetKeyName(3, "eDTabcontrol Retrieve.ico")
        Me.eDTabImageList.Images.SetKeyName(4, "eDTabcontrol Save.ico")
        Me.eDTabImageList.Images.SetKeyName(5, "eDTabcontrol Graph.ico")
        '
        'ButtonItem1
        '
        Me.ButtonItem1.GlobalItem = False
        Me.ButtonItem1.Name = "ButtonItem1"
        '
        'eDAnimator
        '
        Me.eDAnimator.AnimationType = AnimatorNS.AnimationType.Transparent
        Me.eDAnimator.Cursor = Nothing
        Animation1.AnimateOnlyDifferences = True
        Animation1.BlindCoeff = CType(resources.GetObject("Animation1.BlindCoeff"), System.Drawing.PointF)
        Animation1.LeafCoeff = 0.0!
        Animation1.MaxTime = 1.0!
        Animation1.MinTime = 0.0!
        Animation1.MosaicCoeff = CType(resources.GetObject("Animation1.MosaicCoeff"), System.Drawing.PointF)
        Animation1.MosaicShift = CType(resources.GetObject("Animation1.MosaicShift"), System.Drawing.PointF)
        Animation1.MosaicSize = 0
        Animation1.Padding = New System.Windows.Forms.Padding(0)
        Animation1.RotateCoeff = 0.0!
        Animation1.RotateLimit = 0.0!
        Animation1.ScaleCoeff = CType(resources.GetObject("Animation1.ScaleCoeff"), System.Drawing.PointF)
        Animation1.SlideCoeff = CType(resources.GetObject("Animation1.SlideCoeff"), System.Drawing.PointF)
        Animation1.TimeCoeff = 0.0!
        Animation1.TransparencyCoeff = 1.0!
        Me.eDAnimator.DefaultAnimation = Animation1
        Me.eDAnimator.Interval = 1
        Me.eDAnimator.MaxAnimationTime = 10000
        '
        'eDSuperTooltip
        '
        Me.eDSuperTooltip.DefaultTooltipSettings = New DevComponents.DotNetBar.SuperTooltipInfo("Message Header", "dradaRio", "Message", Nothing, CType(resources.GetObject("eDSuperTooltip.DefaultTooltipSettings"), System.Drawing.Image), DevComponents.DotNetBar.eTooltipColor.System)
        Me.eDSuperTooltip.IgnoreFormActiveState = True
        Me.eDSuperTooltip.ShowTooltipImmediately = True
        '
        'eDCheckImageList
        '
        Me.eDCheckImageList.ImageStream = CType(resources.GetObject("eDCheckImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDCheckImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.eDCheckImageList.Images.SetKeyName(0, "eDTick-Right.ico")
        Me.eDCheckImageList.Images.SetKeyName(1, "eDTick-Wrong.ico")
        '
        'eDDeviceLibraryImgList
        '
        Me.eDDeviceLibraryImgList.ImageStream = CType(resources.GetObject("eDDeviceLibraryImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDDeviceLibraryImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.eDDeviceLibraryImgList.Images.SetKeyName(0, "SWITCHGEAR")
        Me.eDDeviceLibraryImgList.Images.SetKeyName(1, "RELAY")
        Me.eDDeviceLibraryImgList.Images.SetKeyName(2, "METER")
        Me.eDDeviceLibraryImgList.Images.SetKeyName(3, "MOTOR STARTER")
        Me.eDDeviceLibraryImgList.Images.SetKeyName(4, "ACCESSORIES")
        '
        'eDToolsImgList
        '
        Me.eDToolsImgList.ImageStream = CType(resources.GetObject("eDToolsImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDToolsImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.eDToolsImgList.Images.SetKeyName(0, "dradaRio")
        Me.eDToolsImgList.Images.SetKeyName(1, "Capacitor")
        Me.eDToolsImgList.Images.SetKeyName(2, "Circuit Wirng Loading & Volatage Drop")
        Me.eDToolsImgList.Images.SetKeyName(3, "Transformer Sizing")
        Me.eDToolsImgList.Images.SetKeyName(4, "Transformer Foundation Sizing")
        Me.eDToolsImgList.Images.SetKeyName(5, "Transformer Losses Capitalization")
        Me.eDToolsImgList.Images.SetKeyName(6, "DC Battery Sizing")
        Me.eDToolsImgList.Images.SetKeyName(7, "Relay Setting Calculation")
        Me.eDToolsImgList.Images.SetKeyName(8, "Lightning Protection Risk Assessment IEC:62305")
        Me.eDToolsImgList.Images.SetKeyName(9, "Lightning Protection Risk Assessment IS:2309")
        Me.eDToolsImgList.Images.SetKeyName(10, "Exhaust Fan Calculation")
        Me.eDToolsImgList.Images.SetKeyName(11, "Busbar Selection")
        Me.eDToolsImgList.Images.SetKeyName(12, "Busbar Trunking Calculations")
        Me.eDToolsImgList.Images.SetKeyName(13, "DG Set Exhaust Pipe Back Pressure")
        Me.eDToolsImgList.Images.SetKeyName(14, "DG Set Foundation Sizing")
        Me.eDToolsImgList.Images.SetKeyName(15, "DG Set Operating Cost Calculation")
        Me.eDToolsImgList.Images.SetKeyName(16, "Source Contributions")
        Me.eDToolsImgList.Images.SetKeyName(17, "Distribution Network Calculations")
        Me.eDToolsImgList.Images.SetKeyName(18, "Reactor Sizing")
        Me.eDToolsImgList.Images.SetKeyName(19, "Cable Selection - LV System")
        Me.eDToolsImgList.Images.SetKeyName(20, "Cable Selection - MV System")
        Me.eDToolsImgList.Images.SetKeyName(21, "DG Set")
        Me.eDToolsImgList.Images.SetKeyName(22, "Calculation of Cross Bonding of EHV Cable (IEC:60287)")
        Me.eDToolsImgList.Images.SetKeyName(23, "Conductor")
        Me.eDToolsImgList.Images.SetKeyName(24, "DC Calculation")
        Me.eDToolsImgList.Images.SetKeyName(25, "DG Set Sizing")
        Me.eDToolsImgList.Images.SetKeyName(26, "Protective Earthing Conductor Sizing IS:3043")
        Me.eDToolsImgList.Images.SetKeyName(27, "Protective Earthing Conductor Sizing IEE")
        Me.eDToolsImgList.Images.SetKeyName(28, "Protective Earthing Conductor Sizing BS:7430")
        Me.eDToolsImgList.Images.SetKeyName(29, "Protective Earthing Conductor Sizing IEC:60364")
        Me.eDToolsImgList.Images.SetKeyName(30, "Protective Earthing Conductor Sizing IEEE:80")
        Me.eDToolsImgList.Images.SetKeyName(31, "NGR Sizing")
        Me.eDToolsImgList.Images.SetKeyName(32, "Earth Resistivity Measurement Method")
        Me.eDToolsImgList.Images.SetKeyName(33, "Earthing System Resistance")
        Me.eDToolsImgList.Images.SetKeyName(34, "Grid Earthing Design IEEE 80-2013")
        Me.eDToolsImgList.Images.SetKeyName(35, "Earthing Conductor Costing")
        Me.eDToolsImgList.Images.SetKeyName(36, "Earthing Network Calculation")
        Me.eDToolsImgList.Images.SetKeyName(37, "Earthing Sizing Calculations")
        Me.eDToolsImgList.Images.SetKeyName(38, "Panel Estimation")
        Me.eDToolsImgList.Images.SetKeyName(39, "Panel Busbar Sizing Calculations - CBIP")
        Me.eDToolsImgList.Images.SetKeyName(40, "Panel Heat Load Calculations")
        Me.eDToolsImgList.Images.SetKeyName(41, "Panel Busbar Sizing Calculations - AL")
        Me.eDToolsImgList.Images.SetKeyName(42, "Electrical Panels")
        Me.eDToolsImgList.Images.SetKeyName(43, "Large Motor Starting")
        Me.eDToolsImgList.Images.SetKeyName(44, "Harmonics K Factor Calculations")
        Me.eDToolsImgList.Images.SetKeyName(45, "Power Calculator")
        Me.eDToolsImgList.Images.SetKeyName(46, "Equipment Foundation Sizing")
        Me.eDToolsImgList.Images.SetKeyName(47, "Street Light Cable Selection")
        Me.eDToolsImgList.Images.SetKeyName(48, "Distribution Network Short Circuit Calculations")
        Me.eDToolsImgList.Images.SetKeyName(49, "Area Exhaust Fan Calculation")
        Me.eDToolsImgList.Images.SetKeyName(50, "Transformer Tapping")
        Me.eDToolsImgList.Images.SetKeyName(51, "Transformer")
        Me.eDToolsImgList.Images.SetKeyName(52, "Lightning Protection")
        Me.eDToolsImgList.Images.SetKeyName(53, "Motor")
        Me.eDToolsImgList.Images.SetKeyName(54, "Pump Motor Sizing")
        Me.eDToolsImgList.Images.SetKeyName(55, "Short Circuit Calculations")
        Me.eDToolsImgList.Images.SetKeyName(56, "Source Short Circuit Calculation")
        Me.eDToolsImgList.Images.SetKeyName(57, "Transformer Calculations")
        Me.eDToolsImgList.Images.SetKeyName(58, "Earthing")
        Me.eDToolsImgList.Images.SetKeyName(59, "Help16.ico")
        Me.eDToolsImgList.Images.SetKeyName(60, "Panel Busbar Sizing Calculations - CU")
        Me.eDToolsImgList.Images.SetKeyName(61, "Battery")
        Me.eDToolsImgList.Images.SetKeyName(62, "Battery Sizing-BackUp")
        Me.eDToolsImgList.Images.SetKeyName(63, "Conductors")
        Me.eDToolsImgList.Images.SetKeyName(64, "DC Cable Sizing Calculation")
        Me.eDToolsImgList.Images.SetKeyName(65, "Circuit Wiring Loading & Volatage Drop")
        Me.eDToolsImgList.Images.SetKeyName(66, "Parallel Operation Of Cables")
        Me.eDToolsImgList.Images.SetKeyName(67, "Capacitor Sizing")
        Me.eDToolsImgList.Images.SetKeyName(68, "Short Circuit")
        Me.eDToolsImgList.Images.SetKeyName(69, "Panel Busbar Sizing Calculations - AL")
        Me.eDToolsImgList.Images.SetKeyName(70, "Relay")
        Me.eDToolsImgList.Images.SetKeyName(71, "Neutral Earthing Conductor Sizing IS:3043")
        '
        'eDMsgBoxIcon
        '
        Me.eDMsgBoxIcon.ImageStream = CType(resources.GetObject("eDMsgBoxIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDMsgBoxIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.eDMsgBoxIcon.Images.SetKeyName(0, "dradaRio16")
        Me.eDMsgBoxIcon.Images.SetKeyName(1, "Asterisk.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(2, "Error.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(3, "Exclamation.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(4, "Hand.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(5, "Information.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(6, "Question.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(7, "Stop.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(8, "Warning.ico")
        '
        'eDMainF
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1244, 733)
        Me.Controls.Add(Me.eDMainNavigator)
        Me.Controls.Add(Me.eDBarStatus)
        Me.Controls.Add(Me.eDKRibbon)
        Me.eDAnimator.SetDecoration(Me, AnimatorNS.DecorationType.None)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "eDMainF"
        Me.StateActive.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottomLeftRight
        Me.StateActive.Border.Rounding = 0
        Me.StateActive.Border.Width = 1
        Me.StateActive.Header.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottomLeftRight
        Me.StateActive.Header.Border.Rounding = 0
        Me.StateActive.Header.Border.Width = 1
        Me.StateActive.Header.Content.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateActive.Header.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateCommon.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottomLeftRight
        Me.StateCommon.Border.Rounding = 0
        Me.StateCommon.Border.Width = 1
        Me.StateCommon.Header.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottomLeftRight
        Me.StateCommon.Header.Border.Rounding = 0
        Me.StateCommon.Header.Border.Width = 1
        Me.StateCommon.Header.Content.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateCommon.Header.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateInactive.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottomLeftRight
        Me.StateInactive.Border.Rounding = 0
        Me.StateInactive.Border.Width = 1
        Me.StateInactive.Header.Border.DrawBorders = ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.TopBottomLeftRight
        Me.StateInactive.Header.Border.Rounding = 0
        Me.StateInactive.Header.Border.Width = 1
        Me.StateInactive.Header.Content.LongText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StateInactive.Header.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tag = "Data Modified"
        Me.Text = "dradaRio : Panel GA"
        Me.TextExtra = ""
        CType(Me.eDKRibbon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKCMNOpenProject.ResumeLayout(False)
        CType(Me.eDMainNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDMainNavigator.ResumeLayout(False)
        CType(Me.eDMainPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDMainPanel.ResumeLayout(False)
        Me.eDMainPanel.PerformLayout()
        CType(Me.ePMAkeInIndia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eDKToolsShortCut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKToolsShortCut.ResumeLayout(False)
        CType(Me.eDKCalculator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKCalculator.ResumeLayout(False)
        Me.eDKCalculator.PerformLayout()
        CType(Me.eDKNPowerCalculator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKNPowerCalculator.ResumeLayout(False)
        CType(Me.eDKP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDFlyPanel.ResumeLayout(False)
        Me.eDFlyPanel.PerformLayout()
        Me.eDCMOpenScratchProject.ResumeLayout(False)
        Me.eDKCMNewProject.ResumeLayout(False)
        Me.eDKCMTray.ResumeLayout(False)
        Me.eDBarStatus.ResumeLayout(False)
        Me.eDBarStatus.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
