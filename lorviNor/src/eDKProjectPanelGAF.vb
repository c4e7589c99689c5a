Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports unvell.ReoGrid
Imports DevComponents.DotNetBar.Controls
Imports Telerik.WinControls.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class eDKProjectPanelGAF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' InitializeComponent must run before any WithEvents control is used. Until then those fields
    ''' are Nothing and handlers bound with Handles are not attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from finalization, and managed components
            ' must not be touched then. components stays Nothing if the designer added no
            ' non-control components, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                ' Container.Dispose disposes each component registered in the container and then
                ' empties it. Components the designer placed there are released with the form,
                ' while controls go through MyBase.Dispose.
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base form still releases its window handle and child controls
            ' even when disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a WithEvents field detaches Handles-bound handlers from the old object and
    ''' attaches them to the new one. Replacing a control at run time therefore keeps its handlers
    ''' wired, and setting the field to Nothing silently unhooks them.
    ''' </summary>
    Friend WithEvents eDKCMS1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents eDKCMS2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents eDKCMS3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuSeparator
    Friend WithEvents eDKCMNew As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMOpen As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMSave As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMSaveAs As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMClose As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKRGBSaveProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGBSaveAsProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKRGBCloseProject As ComponentFactory.Krypton.Ribbon.KryptonRibbonGroupButton
    Friend WithEvents eDKCMPageSetup As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents eDKCMExit As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItems1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItems2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuLinkLabel1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuLinkLabel
    Friend WithEvents KryptonDockableNavigator1 As ComponentFactory.Krypton.Docking.KryptonDockableNavigator
    Friend WithEvents KryptonContextMenuItems11 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuLinkLabel2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuLinkLabel
    Friend WithEvents KryptonContextMenuItems12 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuLinkLabel3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuLinkLabel
    Friend WithEvents KryptonContextMenuItems3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents KryptonContextMenuItem1 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonContextMenuItem3 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' eDKWPanel_Load replaces RowStyles(4) on the first load only, so this table needs at least
    ''' five row styles, or that indexing fails. Removing a row or changing the row count moves
    ''' which row takes the spare height.
    ''' </summary>
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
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
    Friend WithEvents eDKLRemarks As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDKLEquipmentID As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDKLDesignedBy As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDKLRevisionNo As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' Eleven revision items, R0 through R10.
    ''' </summary>
    Friend WithEvents eDRevisionR0 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR1 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR2 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR3 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR4 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR5 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR6 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR7 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR8 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR9 As DevComponents.Editors.ComboItem
    Friend WithEvents eDRevisionR10 As DevComponents.Editors.ComboItem
    Friend WithEvents eDKLRevisionDate As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    ''' <summary>
    ''' eDProjectPanelListRetrieve clears and refills this grid from dradaRioProjectPanelGATable
    ''' after each load and each new panel. Each row is added with four values in the order Panel
    ''' ID, Design By, Revision No, Revision Date, and they fill the columns by index. Reordering
    ''' the four column fields in the designer therefore shifts the values into the wrong headings.
    ''' </summary>
    Friend WithEvents ProjectPanelListDG As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents T2 As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' Its text goes into the new row's Remarks column, which the panel list grid never shows.
    ''' </summary>
    Friend WithEvents RemarksT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DesignByT As DevComponents.DotNetBar.Controls.TextBoxX
    ''' <summary>
    ''' The control's Value, not its text, is written to Revision Date. The stored column type has
    ''' to accept what Value returns.
    ''' </summary>
    Friend WithEvents RevisionDateT As DevComponents.Editors.DateTimeAdv.DateTimeInput
    ''' <summary>
    ''' Its Text is stored as Revision No, so a typed value that matches none of the R0 to R10 items
    ''' is stored as typed.
    ''' </summary>
    Friend WithEvents RevisionNoT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents eDCubicleTable As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' Closed when the view returns to the panel list and when eDKDWPanelGA ends up with no parent.
    ''' Either route leaves no cubicle flyout open without a panel.
    ''' </summary>
    Friend WithEvents eDCubicleFlyout As DevComponents.DotNetBar.Controls.Flyout
    ''' <summary>
    ''' Shown by eDPanelCloseScene and closed by eDPanelEditingScene, so it is open while no panel
    ''' is being edited. It is also closed when the view leaves the main window.
    ''' </summary>
    Friend WithEvents eDPanelListFlyout As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents eDPanelListFlyPanel As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents OpenPanelB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents DeletePanelB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ExportToDWGPanelB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents ExportToExcelPanelB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents eDCancelPanelB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents eDCubicleFlyPanel As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents eDCubicleFlyPanelClose As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents eDInsertCubicleB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents eDBOM As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    ''' <summary>
    ''' eDArrangeExcel hands this control to dradaRioArrangeExcel together with a row count and a
    ''' kind string.
    ''' </summary>
    Friend WithEvents eDSpreadSheet As unvell.ReoGrid.ReoGridControl
    ''' <summary>
    ''' Its Click handler first rejects an empty Panel ID, then any ID already in the table. Single
    ''' quotes are doubled for the Select filter, so an ID typed as A'1 is looked up as [Panel ID] =
    ''' 'A''1'. Only then is the row added, stored, the table read back and the list refilled.
    ''' </summary>
    Friend WithEvents NewPanelB As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents PanelIDGD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesignByDG As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RevisionNoGD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RevisionDateGD As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Its Tag works as an unsaved flag: eDPanelCloseScene sets it to "", and FormClosing asks
    ''' before closing only when it is "*". The view is moved between parents at run time, and its
    ''' ParentChanged handler closes both flyouts once it is left with no parent.
    ''' </summary>
    Friend WithEvents eDKDWPanelGA As ComponentFactory.Krypton.Navigator.KryptonNavigator
    ''' <summary>
    ''' Visible only between eDPanelEditingScene and the next eDPanelCloseScene, the same as
    ''' eDPanelSaveB and eDPanelEditCancelB.
    ''' </summary>
    Friend WithEvents eDCubicleLibraryB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDTitleB As ComponentFactory.Krypton.Navigator.KryptonPage
    ''' <summary>
    ''' Both the editing and the close scene select this page, so opening or closing a panel always
    ''' ends on the drawing page.
    ''' </summary>
    Friend WithEvents eDDRGB As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDBOMB As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDImgList As System.Windows.Forms.ImageList
    Friend WithEvents eDSuperTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents eDPanelOpenB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    ''' <summary>
    ''' eDDrawingPad is added here on the first load only. The Contains check also keeps the
    ''' eDBlockDeleted handler from being attached a second time.
    ''' </summary>
    Friend WithEvents eDDrawingPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents eDDummy As DevComponents.DotNetBar.ButtonX
    Friend WithEvents eDBOMPanel As ComponentFactory.Krypton.Toolkit.KryptonPanel
    ''' <summary>
    ''' Its ExtraText reads "None" after eDPanelCloseScene. The same text is shown in the prompt
    ''' when the form closes with unsaved changes.
    ''' </summary>
    Friend WithEvents eDPanelName As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    ''' <summary>
    ''' Emptied on every eDKWPanel_Load along with the category list, so no cubicle names carry over
    ''' from a previous project.
    ''' </summary>
    Friend WithEvents eDCubicleNameListDG As DevComponents.DotNetBar.Controls.DataGridViewX
    Friend WithEvents eDCubicleNameGD As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents eDPanelEditCancelB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDPanelSaveB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    ''' <summary>
    ''' On the first load this panel is added to eDPopUpForm. Adding a control to another container
    ''' removes it from the one it had, so it no longer sits on this form.
    ''' </summary>
    Friend WithEvents eDCubicleScalePanel As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents eDCloseCD As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' Gets the same RowStyles(4) replacement as TableLayoutPanel1, so it too needs at least five
    ''' row styles.
    ''' </summary>
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDCDNewH As DevComponents.Editors.DoubleInput
    Friend WithEvents eDCDExistingL As DevComponents.Editors.DoubleInput
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDCDExistingH As DevComponents.Editors.DoubleInput
    Friend WithEvents eDCDNewL As DevComponents.Editors.DoubleInput
    Friend WithEvents eDSelectCD As ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup
    Friend WithEvents eDKCMSpreadSheet As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents eDBOMAddRowsValue As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents eDBOMAddRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDBOMDeleteAllRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDSS1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eDBOMDeleteSelectedRows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDSS2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eDBOMInsertRow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents eDSS3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eDSS4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents eDBOMPasteFromExcel As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its rows are cleared in eDPanelCloseScene, so nothing from the closed panel remains when
    ''' another is opened.
    ''' </summary>
    Friend WithEvents eDPanelBOMDG As Telerik.WinControls.UI.RadGridView

    ''' <summary>
    ''' Field initializers like this one run in the constructor before InitializeComponent, so the
    ''' drawing pad, memory stream, popup form and group descriptor already exist by the time
    ''' designer code or early events could reach them.
    ''' </summary>
    Public eDDrawingPad As New eDDrgPad
    Dim eDTableName As String
    ''' <summary>
    ''' Holds 0 until first assigned and keeps its last value between calls.
    ''' </summary>
    Dim eDRecordNo As Integer
    ''' <summary>
    ''' eDFileStream has no initializer and is Nothing until assigned, unlike eDMemoryStream, which
    ''' exists from construction.
    ''' </summary>
    Dim eDFileStream As Stream
    ''' <summary>
    ''' A single MemoryStream shared by the whole form. Position and Length stay where the last use
    ''' left them unless reset before the next read or write.
    ''' </summary>
    Dim eDMemoryStream As New MemoryStream
    Dim eDCodeString As String
    Dim eDCommandSesc As String
    ''' <summary>
    ''' Nothing until assigned, as is eDSpreadsheetByteData below. Reading Length before assignment
    ''' throws NullReferenceException.
    ''' </summary>
    Dim eDDrawingByteData As Byte()
    Dim eDSpreadsheetByteData As Byte()
    ''' <summary>
    ''' Nothing until assigned. Members used through it before then throw NullReferenceException.
    ''' </summary>
    Dim eDWorkSheet As Worksheet
    ''' <summary>
    ''' One pop-up form for the form's life. eDCubicleScalePanel is placed in it on the first load
    ''' and stays there across projects.
    ''' </summary>
    Dim eDPopUpForm As New eDPopUpF
    ''' <summary>
    ''' Starts False for every new instance of the form.
    ''' </summary>
    Dim eDCubicleDimensionChange As Boolean = False
    ''' <summary>
    ''' One descriptor object for the form's lifetime. Each place it is used refers to this same
    ''' object rather than a copy, so changing its properties changes every use.
    ''' </summary>
    Dim eDGroup As New Telerik.WinControls.Data.GroupDescriptor
    ''' <summary>
    ''' Holds a reference to a row object, not a copy of its values. It is Nothing until assigned.
    ''' </summary>
    Dim eDRowInfo As GridViewRowInfo
    ''' <summary>
    ''' These Temp fields live at class level, so a value stays from one call to the next until it
    ''' is overwritten. Read before first assignment, the Double fields hold 0 and the String fields
    ''' hold Nothing.
    ''' </summary>
    Dim eDTempPID As Double
    Dim eDTempID As Double
    Dim eDTempQty As Double
    Dim eDTempPrice As Double
    ''' <summary>
    ''' With VB's = operator, a String that is still Nothing compares equal to "", so these fields
    ''' test as empty before their first assignment.
    ''' </summary>
    Dim eDTempFeederID As String
    Dim eDTempFeederRating As String
    Dim eDTempFeederName As String
    Dim eDTempFeederSpecification As String
    Dim eDTempFeederMake As String
    Dim eDTempFeederCatNo As String
    Dim eDTempFeederParentName As String
End Class
