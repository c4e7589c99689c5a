' Stand-in for unvell.ReoGrid (ReoGrid spreadsheet control), which no package registry serves: only the
' members lorviNor calls or its designers set, written from its callers. The sheet is a DataGridView
' (columns A, B, ..., rows 1, 2, ...); .xlsx files are read and written by MiniExcel.

Namespace unvell.ReoGrid.IO

    Public Enum FileFormat
        Excel2007
    End Enum

End Namespace

Namespace unvell.ReoGrid

    Public Class ReoGridControl
        Inherits DataGridView

        Public ReadOnly Property CurrentWorksheet As Worksheet
        Public Property ColumnHeaderContextMenuStrip As ContextMenuStrip
        Public Property LeadHeaderContextMenuStrip As ContextMenuStrip
        Public Property RowHeaderContextMenuStrip As ContextMenuStrip
        Public Property SheetTabContextMenuStrip As ContextMenuStrip
        Public Property Script As Object
        Public Property SheetTabNewButtonVisible As Boolean
        Public Property SheetTabVisible As Boolean
        Public Property SheetTabWidth As Integer
        Public Property ShowScrollEndSpacing As Boolean

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            RowHeadersWidth = 50
            BackgroundColor = Color.White
            CurrentWorksheet = New Worksheet(Me)
            CurrentWorksheet.Columns = 26
            CurrentWorksheet.Rows = 100
        End Sub

        ''' <summary>Replaces the sheet with the first sheet of the workbook: its cells from A1 on, sized to its used range.</summary>
        Public Sub Load(path As String, format As IO.FileFormat)
            ' The format argument is not read: MiniExcel always opens the file as an .xlsx
            ' workbook, while ReoGrid picks its reader by the format passed.
            Dim data = MiniExcelLibs.MiniExcel.Query(path).Cast(Of IDictionary(Of String, Object))().ToList()
            Dim cols = If(data.Count = 0, 1, data.Max(Function(r) r.Keys.Max(Function(k) Worksheet.ColumnIndex(k) + 1)))
            CurrentWorksheet.Rows = 0
            CurrentWorksheet.Columns = Math.Max(cols, 1)
            CurrentWorksheet.Rows = Math.Max(data.Count, 1)
            For r = 0 To data.Count - 1
                For Each kv In data(r)
                    MyBase.Rows(r).Cells(Worksheet.ColumnIndex(kv.Key)).Value = kv.Value
                Next
            Next
        End Sub

        ''' <summary>Writes the sheet from A1 to its last filled row and column as the workbook's one sheet.</summary>
        Public Sub Save(path As String, format As IO.FileFormat)
            Dim lastRow = 0, lastCol = 0
            For r = 0 To RowCount - 1
                For c = 0 To ColumnCount - 1
                    If Worksheet.Clean(MyBase.Rows(r).Cells(c).Value) IsNot Nothing Then lastRow = r + 1 : lastCol = Math.Max(lastCol, c + 1)
                Next
            Next
            Dim data As New List(Of Dictionary(Of String, Object))
            For r = 0 To Math.Max(lastRow, 1) - 1
                Dim row As New Dictionary(Of String, Object)
                For c = 0 To Math.Max(lastCol, 1) - 1
                    row(Worksheet.ColumnName(c)) = If(r < RowCount AndAlso c < ColumnCount, Worksheet.Clean(MyBase.Rows(r).Cells(c).Value), Nothing)
                Next
                data.Add(row)
            Next
            ' Only cell values are written, with no header line, and format is not read. ReoGrid
            ' also saves styles, borders and column widths, which this sheet does not keep.
            MiniExcelLibs.MiniExcel.SaveAs(path, data, printHeader:=False, overwriteFile:=True,
                configuration:=New MiniExcelLibs.OpenXml.OpenXmlConfiguration With {.AutoFilter = False, .FreezeRowCount = 0})
        End Sub
    End Class

    ''' <summary>The sheet of a ReoGridControl: Rows and Columns are its size, Cells("B3") a cell.</summary>
    Public Class Worksheet
        Private ReadOnly Grid As DataGridView

        Friend Sub New(grid As DataGridView)
            Me.Grid = grid
        End Sub

        Public Property Rows As Integer
            Get
                Return Grid.RowCount
            End Get
            Set(value As Integer)
                Dim old = Grid.RowCount
                Grid.RowCount = value
                For r = old To value - 1
                    Grid.Rows(r).HeaderCell.Value = (r + 1).ToString()
                Next
            End Set
        End Property

        Public Property Columns As Integer
            Get
                Return Grid.ColumnCount
            End Get
            Set(value As Integer)
                Grid.ColumnCount = value
                For Each c As DataGridViewColumn In Grid.Columns
                    c.HeaderText = ColumnName(c.Index)
                    c.SortMode = DataGridViewColumnSortMode.NotSortable
                Next
            End Set
        End Property

        ''' <summary>The cell at an address such as "A2"; writing past the sheet's size grows the sheet.</summary>
        Public ReadOnly Property Cells(address As String) As Cell
            Get
                Dim letters = New String(address.ToUpper().TakeWhile(AddressOf Char.IsLetter).ToArray())
                Return New Cell(Me, CInt(address.Substring(letters.Length)) - 1, ColumnIndex(letters))
            End Get
        End Property

        Friend Function Value(row As Integer, col As Integer) As Object
            If row >= Rows OrElse col >= Columns Then Return Nothing
            Return Clean(Grid.Rows(row).Cells(col).Value)
        End Function

        Friend Sub SetValue(row As Integer, col As Integer, v As Object)
            If col >= Columns Then Columns = col + 1
            If row >= Rows Then Rows = row + 1
            Grid.Rows(row).Cells(col).Value = v
        End Sub

        ''' <summary>An emptied cell reads as Nothing, as an untouched one does.</summary>
        Friend Shared Function Clean(v As Object) As Object
            Return If(IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = ""), Nothing, v)
        End Function

        Friend Shared Function ColumnIndex(letters As String) As Integer
            Dim n = 0
            For Each ch In letters.ToUpper()
                n = n * 26 + AscW(ch) - 64
            Next
            Return n - 1
        End Function

        Friend Shared Function ColumnName(index As Integer) As String
            Return If(index >= 26, ColumnName(index \ 26 - 1), "") & ChrW(65 + index Mod 26)
        End Function
    End Class

    Public Class Cell
        Private ReadOnly Sheet As Worksheet, Row As Integer, Col As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, col As Integer)
            Me.Sheet = sheet
            Me.Row = row
            Me.Col = col
        End Sub

        Public Property Data As Object
            Get
                Return Sheet.Value(Row, Col)
            End Get
            Set(value As Object)
                Sheet.SetValue(Row, Col, value)
            End Set
        End Property
    End Class

End Namespace
