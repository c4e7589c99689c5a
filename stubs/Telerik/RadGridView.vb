' Stand-in for Telerik.WinControls (Telerik UI for WinForms: RadGridView), which no package registry
' serves: only the members lorviNor calls or its designers set, written from its callers. The grid is
' a DataGridView, so a user sees, selects and (where the template allows it) edits the cells.

Namespace Telerik.WinControls

    Public Enum GradientStyles
        Solid
    End Enum

    ''' <summary>The look a ViewCellFormatting handler sets; BackColor, ForeColor and Font reach the cell.</summary>
    Public Class VisualElement
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
    End Class

End Namespace

Namespace Telerik.WinControls.Data

    Public Class SortDescriptor
        Public Property PropertyName As String
    End Class

    ''' <summary>Kept as set; the stand-in grid shows no group rows.</summary>
    Public Class GroupDescriptor
        Public ReadOnly Property GroupNames As New List(Of SortDescriptor)
    End Class

End Namespace

Namespace Telerik.WinControls.UI

    Public Enum GridExpandAnimationType
        None
        Fade
    End Enum

    Public Enum SystemRowPosition
        Top
        Bottom
    End Enum

    Public Enum GridViewAutoSizeColumnsMode
        None
        Fill
    End Enum

    Public Enum GridViewClipboardCopyMode
        Disable
        EnableAlwaysIncludeHeaderText
    End Enum

    Public Enum GridViewClipboardCutMode
        Disable
        EnableWithNotifications
    End Enum

    Public Enum GridViewClipboardPasteMode
        Disable
        EnableWithNotifications
    End Enum

    Public Class TableViewDefinition
    End Class

    Public Class LightVisualElement
        Inherits Telerik.WinControls.VisualElement
        ''' <summary>
        ''' DrawFill, DrawBorder and GradientStyle are only kept here: a BackColor the handler sets
        ''' fills the cell whatever they hold. In Telerik, a LightVisualElement paints its BackColor
        ''' only when DrawFill is True.
        ''' </summary>
        Public Property DrawBorder As Boolean
        Public Property DrawFill As Boolean
        Public Property GradientStyle As Telerik.WinControls.GradientStyles
    End Class

    Public Class GridCellElement
        Inherits LightVisualElement
    End Class

    Public Class GridHeaderCellElement
        Inherits GridCellElement
    End Class

    Public Class CellFormattingEventArgs
        Inherits EventArgs
        Public Sub New(element As GridCellElement)
            CellElement = element
        End Sub
        Public ReadOnly Property CellElement As GridCellElement
    End Class

    Public Class GridViewDataColumn
        Inherits DataGridViewTextBoxColumn

        Public Sub New()
            CellTemplate = New GridViewCell
        End Sub

        Public Property MinWidth As Integer
            Get
                Return MinimumWidth
            End Get
            Set(value As Integer)
                ' DataGridView throws for a minimum width under 2, so a smaller value, which
                ' Telerik takes as set, becomes 2 here.
                MinimumWidth = Math.Max(value, 2)
            End Set
        End Property

        Private MaxW As Integer

        ''' <summary>A column with a maximum keeps its own width; the others share the rest in Fill mode.</summary>
        Public Property MaxWidth As Integer
            Get
                Return MaxW
            End Get
            Set(value As Integer)
                ' MaxWidth is no cap here: the column only leaves Fill sizing and keeps its
                ' current width. Telerik never lets a column grow past it.
                MaxW = value
                AutoSizeMode = If(value > 0, DataGridViewAutoSizeColumnMode.None, DataGridViewAutoSizeColumnMode.NotSet)
            End Set
        End Property

        Public Property WrapText As Boolean
            Get
                Return DefaultCellStyle.WrapMode = DataGridViewTriState.True
            End Get
            Set(value As Boolean)
                DefaultCellStyle.WrapMode = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property
    End Class

    Public Class GridViewTextBoxColumn
        Inherits GridViewDataColumn
    End Class

    ''' <summary>A cell that, as the grid's do, starts no edit on a Ctrl chord (Mono's text cell does, and
    ''' its editor then takes the keys, Ctrl+V too), so the chord reaches the grid's KeyDown.</summary>
    Friend Class GridViewCell
        Inherits DataGridViewTextBoxCell

        Public Overrides Function KeyEntersEditMode(e As KeyEventArgs) As Boolean
            Return Not e.Control AndAlso MyBase.KeyEntersEditMode(e)
        End Function
    End Class

    ''' <summary>A row of the grid; Cells("column name") or Cells(index) is the DataGridView cell, whose Value is read and written.</summary>
    Public Class GridViewRowInfo
        Friend ReadOnly Row As DataGridViewRow
        Private ReadOnly Grid As DataGridView

        Friend Sub New(row As DataGridViewRow, grid As DataGridView)
            Me.Row = row
            Me.Grid = grid
        End Sub

        Public ReadOnly Property Cells(name As String) As DataGridViewCell
            Get
                Return Row.Cells(Grid.Columns(name).Index)
            End Get
        End Property

        Public ReadOnly Property Cells(index As Integer) As DataGridViewCell
            Get
                Return Row.Cells(index)
            End Get
        End Property
    End Class

    Public Class GridViewDataRowInfo
        Inherits GridViewRowInfo
        Friend Sub New(row As DataGridViewRow, grid As DataGridView)
            MyBase.New(row, grid)
        End Sub
    End Class

    Public Class GridViewRowCollection
        Private ReadOnly Grid As DataGridView

        Friend Sub New(grid As DataGridView)
            Me.Grid = grid
        End Sub

        ''' <summary>A row with the grid's cells, not yet in the grid: Add puts it there.</summary>
        Public Function NewRow() As GridViewDataRowInfo
            Dim r As New DataGridViewRow
            r.CreateCells(Grid)
            Return New GridViewDataRowInfo(r, Grid)
        End Function

        Public Sub Add(row As GridViewRowInfo)
            Grid.Rows.Add(row.Row)
        End Sub

        Public Sub Remove(row As GridViewRowInfo)
            Grid.Rows.Remove(row.Row)
        End Sub

        Public Sub RemoveAt(index As Integer)
            Grid.Rows.RemoveAt(index)
        End Sub

        Public Sub Clear()
            Grid.Rows.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return Grid.Rows.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As GridViewRowInfo
            Get
                ' Each read wraps the row anew, so two reads of one index give different objects.
                ' Telerik's collection holds one row object per row.
                Return New GridViewDataRowInfo(Grid.Rows(index), Grid)
            End Get
        End Property
    End Class

    ''' <summary>The settings the designer puts on MasterTemplate; those a DataGridView has act on the grid.</summary>
    Public Class GridViewTemplate
        Implements ISupportInitialize
        Private ReadOnly Grid As DataGridView

        Friend Sub New(grid As DataGridView)
            Me.Grid = grid
        End Sub

        ''' <summary>
        ''' The settings down to ViewDefinition are only kept here. In Telerik they show a search
        ''' row, move the new row and change clipboard handling.
        ''' </summary>
        Public Property AddNewRowPosition As SystemRowPosition
        Public Property AllowCellContextMenu As Boolean
        Public Property AllowSearchRow As Boolean
        Public Property ClipboardCopyMode As GridViewClipboardCopyMode
        Public Property ClipboardCutMode As GridViewClipboardCutMode
        Public Property ClipboardPasteMode As GridViewClipboardPasteMode
        Public Property EnableCustomSorting As Boolean
        Public Property ViewDefinition As TableViewDefinition
        Public ReadOnly Property GroupDescriptors As New List(Of Telerik.WinControls.Data.GroupDescriptor)

        Public ReadOnly Property Columns As DataGridViewColumnCollection
            Get
                Return Grid.Columns
            End Get
        End Property

        Public Property AllowAddNewRow As Boolean
            Get
                Return Grid.AllowUserToAddRows
            End Get
            Set(value As Boolean)
                Grid.AllowUserToAddRows = value
            End Set
        End Property

        Public Property AllowDeleteRow As Boolean
            Get
                Return Grid.AllowUserToDeleteRows
            End Get
            Set(value As Boolean)
                Grid.AllowUserToDeleteRows = value
            End Set
        End Property

        Public Property AllowEditRow As Boolean
            Get
                Return Not Grid.ReadOnly
            End Get
            Set(value As Boolean)
                Grid.ReadOnly = Not value
            End Set
        End Property

        Public Property AutoSizeColumnsMode As GridViewAutoSizeColumnsMode
            Get
                Return If(Grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill, GridViewAutoSizeColumnsMode.Fill, GridViewAutoSizeColumnsMode.None)
            End Get
            Set(value As GridViewAutoSizeColumnsMode)
                Grid.AutoSizeColumnsMode = If(value = GridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property

        Public Property MultiSelect As Boolean
            Get
                Return Grid.MultiSelect
            End Get
            Set(value As Boolean)
                Grid.MultiSelect = value
            End Set
        End Property

        Public Property ShowRowHeaderColumn As Boolean
            Get
                Return Grid.RowHeadersVisible
            End Get
            Set(value As Boolean)
                Grid.RowHeadersVisible = value
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RadGridView
        Inherits DataGridView

        Public ReadOnly Property MasterTemplate As GridViewTemplate
        Public Shadows ReadOnly Property Rows As GridViewRowCollection
        Public Property EnableCustomSorting As Boolean
        Public Property GroupExpandAnimationType As GridExpandAnimationType
        Public Property ShowGroupPanel As Boolean
        Public Property ThemeName As String

        ''' <summary>Raised for each column header once the grid is shown and for each data cell as it is drawn.</summary>
        Public Event ViewCellFormatting(sender As Object, e As CellFormattingEventArgs)

        Public Sub New()
            MasterTemplate = New GridViewTemplate(Me)
            Rows = New GridViewRowCollection(Me)
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
            EnableHeadersVisualStyles = False
            BackgroundColor = Color.White
        End Sub

        ''' <summary>The selected rows, top to bottom.</summary>
        Public Shadows ReadOnly Property SelectedRows As List(Of GridViewDataRowInfo)
            Get
                Return (From r In MyBase.Rows.Cast(Of DataGridViewRow)() Where r.Selected Select New GridViewDataRowInfo(r, Me)).ToList()
            End Get
        End Property

        Private Sub Format(element As GridCellElement, style As DataGridViewCellStyle)
            ' Each call gets a fresh element, so a colour or font the handler leaves unset keeps
            ' the style. Telerik reuses cell elements, whose earlier settings stay until reset.
            RaiseEvent ViewCellFormatting(Me, New CellFormattingEventArgs(element))
            If Not element.BackColor.IsEmpty Then style.BackColor = element.BackColor
            If Not element.ForeColor.IsEmpty Then style.ForeColor = element.ForeColor
            If element.Font IsNot Nothing Then style.Font = element.Font
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' Only the columns present when the handle is made get header formatting, and only
            ' once. Telerik raises ViewCellFormatting for header cells each time they are
            ' formatted.
            For Each c As DataGridViewColumn In Columns
                Format(New GridHeaderCellElement, c.HeaderCell.Style)
            Next
        End Sub

        ''' <summary>A key's release starts no edit (Mono's grid starts one there): it raises KeyUp only.</summary>
        Protected Overrides Function ProcessKeyEventArgs(ByRef m As Message) As Boolean
            If m.Msg <> &H101 Then Return MyBase.ProcessKeyEventArgs(m)
            Dim e As New KeyEventArgs(CType(m.WParam.ToInt32(), Keys) Or ModifierKeys)
            OnKeyUp(e)
            Return e.Handled
        End Function

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            MyBase.OnCellFormatting(e)
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then Format(New GridCellElement, e.CellStyle)
        End Sub
    End Class

End Namespace
