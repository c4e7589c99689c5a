Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Toolkit

Partial Class eDMainF
	Inherits KryptonForm

    Friend WithEvents eDKQASave As ComponentFactory.Krypton.Ribbon.KryptonRibbonQATButton
    Friend WithEvents eDKCMS1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents eDKQANew As ComponentFactory.Krypton.Ribbon.KryptonRibbonQATButton
    Friend WithEvents eDKQAOpen As ComponentFactory.Krypton.Ribbon.KryptonRibbonQATButton
    Friend WithEvents eDKQAClose As ComponentFactory.Krypton.Ribbon.KryptonRibbonQATButton
    Friend WithEvents eDKCMS2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents eDKCMS3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Private WithEvents eDKRTProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonTab
    Private WithEvents eDKRTSetting As ComponentFactory.Krypton.Ribbon.KryptonRibbonTab
    Private WithEvents eDKRTSupport As ComponentFactory.Krypton.Ribbon.KryptonRibbonTab
    Private WithEvents eDKryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager
    Private WithEvents eDKCMNew As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents eDKCMOpen As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents eDKCMSave As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents eDKCMSaveAs As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents eDKCMClose As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents eDKRGGeneralSetting As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Private WithEvents eDKRGProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Private WithEvents eDKRGBProject1 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple
    Private WithEvents eDKRGBNewProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKRGBOpenProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKRGPrint As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Private WithEvents eDKRGBProject3 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple
    Private WithEvents eDKRGBPageSetup As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKRGBSaveProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKRGBSaveAsProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKRGBCloseProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKRGBProjectSeparator1 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupSeparator
    Private WithEvents eDKRGBProject2 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple
    Private WithEvents eDKRGSupport As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Private WithEvents eDKRGBSupport1 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple
    Private WithEvents eDKRGBSupport As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKRGBAbout As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKCMPageSetup As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents eDKCMExit As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Private WithEvents eDKRGBSetting2 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple
    Private WithEvents eDKRGBOptionB As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Private WithEvents eDKRGBLogInManagerB As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKDockingManager As KryptonDockingManager
    Friend WithEvents eDKRGAppearance As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Friend WithEvents eDKRGBSetting1 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupLines
    Friend WithEvents eDKRGBStyleWin10Light As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGBStyleWin10Dark As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKBAbout As ButtonSpecAny
    Friend WithEvents eDKRGCalculators As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Friend WithEvents eDKRGBSetting3 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupLines
    Friend WithEvents eDKRGBCalculatorShow As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGBPowerCalculatorShow As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDActivityTimer As Timer
    Friend WithEvents eDLibraryImgList As ImageList
    Friend WithEvents eDMainNavigator As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDMainPanel As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKCMNOpenProject As ContextMenuStrip
    Friend WithEvents eDKOpenPanelGA As ToolStripMenuItem
    Friend WithEvents eDKCMNewProject As ContextMenuStrip

End Class
