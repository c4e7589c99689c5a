' Declares the designer half of a Krypton-styled form: the controls it holds and the working state
' that the rest of the class shares. Field initializers create two drawing pads and a memory
' stream when the form is constructed, and the constructor then calls InitializeComponent so the
' designer-declared controls are built before the form is used. Dispose releases the designer's
' component container and then hands off to the base form. The controls come from several
' libraries: Krypton for menus, ribbon and navigator, DotNetBar for combo boxes, grids and
' flyouts, Aga for tree columns and node editors, and ReoGrid for two spreadsheets.
Imports ComponentFactory.Krypton.Toolkit
Imports System.ComponentModel
Imports System.Windows
Imports System.Data
Imports System.IO
Imports DevComponents.DotNetBar
Imports Aga.Controls.Tree
Imports Aga.Controls.Tree.NodeControls
Imports unvell.ReoGrid
Imports Aga.Controls


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class eDCubicleLibraryF
    Inherits KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures MyBase.Dispose runs even if disposing the component container
        ' throws, so the base form still releases its window handle and child controls.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The container is also Nothing when the designer registered no
            ' components in it, hence the check.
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
    ''' WithEvents lets event handlers elsewhere in the class attach to these controls through
    ''' Handles clauses. Reassigning one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents eDKCMS1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents eDKCMS2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents eDKCMS3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents eDKCMNew As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMOpen As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMSave As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMSaveAs As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMClose As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    ''' <summary>
    ''' These ribbon group buttons are declared alongside the context-menu items above. The
    ''' declaration alone does not link them to each other.
    ''' </summary>
    Friend WithEvents eDKRGBSaveProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGBSaveAsProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGBCloseProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKCMPageSetup As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMExit As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' These are the tree view column headers. The node controls declared below render and edit
    ''' cell values inside the columns they are bound to during initialization.
    ''' </summary>
    Friend WithEvents eDPIDTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDIDTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDFeederIDTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDFeederRatingTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDFeederNameTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDDeviceSpecificationTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDDeviceMakeTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDDeviceCatNoTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDQtyTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDPriceTC As Aga.Controls.Tree.TreeColumn
    ''' <summary>
    ''' NodeIntegerTextBox restricts in-place editing to whole numbers, so the ID, quantity and
    ''' price cells that use it accept no fractional input. The remaining columns use plain text
    ''' editors.
    ''' </summary>
    Friend WithEvents eDPIDNode As Aga.Controls.Tree.NodeControls.NodeIntegerTextBox
    Friend WithEvents eDIDNode As Aga.Controls.Tree.NodeControls.NodeIntegerTextBox
    Friend WithEvents eDFeederIDNode As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents eDFeederRatingNode As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents eDFeederNameNode As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents eDFeederSpecificationNode As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents eDFeederMakeNode As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents eDFeederCatNoNode As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents eDQtyNode As Aga.Controls.Tree.NodeControls.NodeIntegerTextBox
    Friend WithEvents eDPriceNode As Aga.Controls.Tree.NodeControls.NodeIntegerTextBox
    Friend WithEvents eDFeederParentNameTC As Aga.Controls.Tree.TreeColumn
    Friend WithEvents eDFeederParentNameNode As Aga.Controls.Tree.NodeControls.NodeTextBox
    Friend WithEvents T2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents eDCubicleTable As DevComponents.DotNetBar.PanelEx
    Friend WithEvents eDCubicleFlyout As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents eDCubiclePanel As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents eDBOM As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDCubicleCategoryT As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' This ReoGrid control and eDSpreadSheetShow are separate instances, so each keeps its own
    ''' workbook and worksheets.
    ''' </summary>
    Friend WithEvents eDSpreadSheet As unvell.ReoGrid.ReoGridControl
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDCubicleNameT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents eDCubicleNameListDG As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents eDCubicleNameGD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eDBOMFlyPanelAddRows As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents eDKCMSpreadSheet As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents eDBOMAddRows As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A text box hosted inside the spreadsheet context menu. Anything typed into it arrives as a
    ''' string and must be parsed before it can be used as a row count.
    ''' </summary>
    Friend WithEvents eDBOMAddRowsValue As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents DummyB As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents eDCubicleOpenBSB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents eDBOMFlyPanelDeleteRows As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents eDBOMDeleteRows As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This navigator hosts the three KryptonPage fields below, and the ButtonSpecNavigator fields
    ''' add buttons to its header.
    ''' </summary>
    Friend WithEvents eDKDWCubicleGA As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDCubicleCloseB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDCubicleNewB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDCubicleDeleteB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDCubicleSaveB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDDRGB As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDBOMB As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDSHOWB As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDImgList As System.Windows.Forms.ImageList
    Friend WithEvents eDCubicleOpenB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDDummy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents eDDrawingPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents eDDrawingPanelShow As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents eDSuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents eDCubicleName As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDCubicleCopyB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDKCMCubicleList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents eDCubicleNewCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDCubicleDeleteCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDCubicleOpenCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDCubicleCopyCM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDSpreadSheetShow As unvell.ReoGrid.ReoGridControl

    ''' <summary>
    ''' These are created as field initializers, so both pads exist before InitializeComponent runs.
    ''' They are two independent instances, and changing one does not affect the other.
    ''' </summary>
    Public eDDrawingPad As New eDDrgPad
    Public eDDrawingPadShow As New eDDrgPad

    ''' <summary>
    ''' Working state shared by the class's methods rather than passed between them. Any method that
    ''' uses these fields sees whatever an earlier call left in them.
    ''' </summary>
    Dim eDRecordNo As Integer
    Dim eDi As Integer
    ''' <summary>
    ''' This stream is allocated once for each form instance and is not reset here. Code that reuses
    ''' it must rewind or clear it first.
    ''' </summary>
    Dim eDMemoryStream As New System.IO.MemoryStream
    Dim eDFileStream As Stream
    Dim eDDrawingData() As Byte
    Dim eDRow As DataRow
    Dim eDWorkSheet As Worksheet

    ''' <summary>
    ''' InitializeComponent must run first, because until it does the WithEvents control fields
    ''' above hold Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
