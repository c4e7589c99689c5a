' Declares the designer-managed part of the eDMainF Krypton form: its constructor, its disposal,
' its private working state and the WithEvents fields for its controls. The constructor builds the
' designer's controls first and then registers a process-exit handler that hides the tray icon.
' Disposal releases the designer's component container before handing off to the base form. The
' private fields hold reusable ribbon pieces, data tables, a string list with a length limit and a
' flag string. Each WithEvents control field is what lets Handles clauses elsewhere in the partial
' class receive that control's events.
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Docking
Imports ComponentFactory.Krypton.Ribbon
Imports ComponentFactory.Krypton.Navigator
Imports eDCrypt
Imports System.Data.OleDb
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.TabStrip
Imports System.Runtime.InteropServices
Imports DevComponents.DotNetBar.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class eDMainF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Dim eDii As Integer = 0
    Dim eDItem As KryptonListItem
    Dim eDKForm As ComponentFactory.Krypton.Toolkit.KryptonForm
    ''' <summary>
    ''' Each of these three gets its own instance from the field initializers, before the
    ''' constructor body runs, so they exist even before InitializeComponent is called.
    ''' </summary>
    Dim eDKGroup As New KryptonRibbonGroup, eDKGroupTripple As New KryptonRibbonGroupTriple, eDKGroupButton As New KryptonRibbonGroupButton
    Private eDContextMenuStrip As New ContextMenuStrip
    Private eDListItem As New ListBoxItem
    Dim eDProjectRecDoc As New KryptonRibbonRecentDoc
    ''' <summary>
    ''' Declared as Long rather than Integer, so a running count kept here has a far larger range
    ''' before it overflows.
    ''' </summary>
    Dim eDProjectRecDocI As Long = 0
    Dim eDDataTable As DataTable
    Dim eDRibbonDataTable As DataTable
    Dim eDProjectDataTable As DataTable

    ''' <summary>
    ''' Starts as an empty list rather than Nothing, so it can be counted or enumerated without a
    ''' null check.
    ''' </summary>
    Dim eDMRU As New List(Of String)
    Dim eDMRUPath As String
    ''' <summary>
    ''' Holds 10 and nothing in this file changes it, so any limit applied to eDMRU through this
    ''' field is 10 entries.
    ''' </summary>
    Dim eDMRUMaxLength As Integer = 10

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so it can be compared or concatenated before
    ''' anything assigns it.
    ''' </summary>
    Dim eDPanelOrCubicleOpen As String = ""

    ''' <summary>
    ''' InitializeComponent runs first because the exit handler reads eDNIconTray, which only the
    ''' designer code creates. The handler is attached to the AppDomain and captures Me, so the form
    ''' stays reachable for the life of the process.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' End skips FormClosed, so the tray icon is hidden as the process exits, on the ending
        ' thread; left to the shutdown finalizer, Mono's X11 driver waits there forever.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() eDNIconTray.Visible = False
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even when components.Dispose throws, so the
        ' base form's handles are still released.
        Try
            ' When disposing is False the call comes from finalization, and other managed objects
            ' are left alone. components stays Nothing when the designer adds no container-owned
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-clause
    ''' handlers to the new control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents eDKNewPanelGA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDKLWhatsNew As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents eDKLVelmeNia As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDKLdradaRio As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDKLRecentProjects As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDKCMTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents eDTrayAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDTrayShow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDTrayExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDTrayS2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eDKRGToolsOptions As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Friend WithEvents eDKRGBSetting4 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupLines
    Friend WithEvents eDTabSelectionT As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupComboBox
    Friend WithEvents eDTabControlTextT As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupComboBox
    ''' <summary>
    ''' This is a Windows Forms timer, so its Tick runs on the UI thread and may touch the controls
    ''' below directly.
    ''' </summary>
    Friend WithEvents eDProcessTimer As System.Windows.Forms.Timer
    Friend WithEvents eDImageList As System.Windows.Forms.ImageList
    Friend WithEvents eDKRGBSetting5 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupLines
    Friend WithEvents eDKRGBShowToolTip As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGSaveSettings As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Friend WithEvents eDKRGT As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple
    Friend WithEvents eDKRGBSaveSetting As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDBarStatus As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents eDSpentTime As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents eDSBLogInDate As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents eDSBUserType As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents eDSBReady As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents eDSBProgress As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents eDSBUser As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents eDSBLogInTime As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents eDPanelCubicleLoading As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents eDWeb As System.Windows.Forms.WebBrowser
    Friend WithEvents eDFlyHeaderText As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDAnimator As AnimatorNS.Animator
    Friend WithEvents eDSuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents eDKNPowerCalculator As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDKP As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDCalculator As DevComponents.Editors.Calculator
    Friend WithEvents eDKToolsShortCut As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDBSNIndex As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDKCalculator As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDCMOpenScratchProject As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents eDOpenToolsB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDDeviceLibraryImgList As System.Windows.Forms.ImageList
    Friend WithEvents eDKBSupport As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents eDToolsImgList As System.Windows.Forms.ImageList
    ''' <summary>
    ''' These keep the designer's default names. Any Handles clause that binds to them must change
    ''' along with the field if one is renamed.
    ''' </summary>
    Friend WithEvents KryptonRibbonGroup1 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Friend WithEvents KryptonRibbonGroupTriple2 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple
    Friend WithEvents eDKRGBCreateBackup As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGBRestoreBackup As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGBFileRegistryB As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDWhatNew As ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
    Friend WithEvents ePMAkeInIndia As System.Windows.Forms.PictureBox
    Friend WithEvents eDTrayS3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eDProjectPanelGALoading As ComponentFactory.Krypton.Toolkit.KryptonHeader
    Friend WithEvents KryptonRibbonGroup3 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroup
    Friend WithEvents KryptonRibbonGroupTriple3 As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupTriple
    Friend WithEvents eDKRGBCubicleLibrary As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton

End Class
