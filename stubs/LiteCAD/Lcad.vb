' Stand-in for the LiteCAD API class Lcad, which no package registry serves: only the calls lorviNor
' makes, written from its callers; no CAD engine. A drawing holds named blocks (a width and a height)
' and inserts of them, standing side by side on one floor line. Files are a plain text format of this
' stand-in, not DWG. A window shows each insert as a rectangle with its block name; a click selects
' one and the Delete key erases it, which raises BlockDeleted.
Imports System.Globalization
Imports System.IO

Public NotInheritable Class Lcad

    Private Class Blk
        Public Hd As IntPtr, Name As String, L As Double, H As Double
    End Class

    Private Class Ins
        Public B As Blk, X As Double
    End Class

    Private Class Drw
        Public Hd As IntPtr
        Public Blocks As New List(Of Blk), Inserts As New List(Of Ins)
    End Class

    Private Shared ReadOnly Objs As New Dictionary(Of IntPtr, Object)
    Private Shared ReadOnly Props As New Dictionary(Of String, Object)
    Private Const Magic = "LCAD-STANDIN 1"

    ''' <summary>An insert was erased in window hWnd with the Delete key; blockName is its block's name.</summary>
    Public Shared Event BlockDeleted(hWnd As IntPtr, blockName As String)

    Private Shared Function NewHandle(o As Object) As IntPtr
        Dim h As New IntPtr(Objs.Count + 1)
        Objs(h) = o
        Return h
    End Function

    Private Shared Function Obj(h As IntPtr) As Object
        Dim o As Object = Nothing
        Objs.TryGetValue(h, o)
        Return o
    End Function

    Public Shared Function CreateDrawing() As IntPtr
        Dim d As New Drw
        d.Hd = NewHandle(d)
        Return d.Hd
    End Function

    ''' <summary>A drawing window filling parent, showing drawing hDrw (which DrwNew/DrwLoad may change).</summary>
    Public Shared Function CreateWindow(parent As Control, hDrw As IntPtr) As IntPtr
        Dim v As New View With {.D = TryCast(Obj(hDrw), Drw)}
        v.Hd = NewHandle(v)
        parent.Controls.Add(v)
        Return v.Hd
    End Function

    ''' <summary>Empties drawing hDrw and shows it in window hWnd.</summary>
    Public Shared Function DrwNew(hDrw As IntPtr, name As String, hWnd As IntPtr) As Boolean
        Dim d = TryCast(Obj(hDrw), Drw)
        If d Is Nothing Then Return False
        d.Blocks.Clear()
        d.Inserts.Clear()
        Dim v = TryCast(Obj(hWnd), View)
        If v IsNot Nothing Then v.D = d : v.Sel = Nothing : v.Invalidate()
        Return True
    End Function

    ''' <summary>Reads a file this stand-in saved into drawing hDrw (anything else leaves it empty).</summary>
    Public Shared Function DrwLoad(hDrw As IntPtr, path As String, hWnd As IntPtr) As Boolean
        If Not DrwNew(hDrw, path, hWnd) Then Return False
        Dim d = DirectCast(Obj(hDrw), Drw)
        If Not File.Exists(path) Then Return False
        Dim lines = File.ReadAllLines(path)
        If lines.Length = 0 OrElse lines(0) <> Magic Then Return False
        For Each line In lines.Skip(1)
            Dim f = line.Split(ControlChars.Tab)
            Dim b = d.Blocks.Find(Function(x) x.Name = f(1))
            If f(0) = "B" Then
                b = New Blk With {.Name = f(1), .L = Num(f(2)), .H = Num(f(3))}
                b.Hd = NewHandle(b)
                d.Blocks.Add(b)
            ElseIf f(0) = "I" AndAlso b IsNot Nothing Then
                d.Inserts.Add(New Ins With {.B = b, .X = Num(f(2))})
            End If
        Next
        TryCast(Obj(hWnd), View)?.Invalidate()
        Return True
    End Function

    Public Shared Function DrwSave(hDrw As IntPtr, path As String, flag As Integer, hWnd As IntPtr) As Boolean
        Dim d = DirectCast(Obj(hDrw), Drw)
        Dim lines As New List(Of String) From {Magic}
        lines.AddRange(d.Blocks.Select(Function(b) String.Join(ControlChars.Tab, "B", b.Name, Str(b.L), Str(b.H))))
        lines.AddRange(d.Inserts.Select(Function(i) String.Join(ControlChars.Tab, "I", i.B.Name, Str(i.X))))
        File.WriteAllLines(path, lines)
        Return True
    End Function

    ''' <summary>Adds (or redefines) block name in drawing hDrw, as wide and high as the inserts of the
    ''' drawing in file path; a file with none (or not of this stand-in) gives an 800 x 2000 block.</summary>
    Public Shared Function DrwAddBlockFile(hDrw As IntPtr, name As String, path As String, a As Integer, b As Integer) As IntPtr
        Dim d = DirectCast(Obj(hDrw), Drw)
        Dim src = DirectCast(Obj(CreateDrawing()), Drw)
        DrwLoad(src.Hd, path, IntPtr.Zero)
        Dim blk = d.Blocks.Find(Function(x) x.Name = name)
        If blk Is Nothing Then
            blk = New Blk With {.Name = name}
            blk.Hd = NewHandle(blk)
            d.Blocks.Add(blk)
        End If
        blk.L = If(src.Inserts.Count = 0, 800, src.Inserts.Max(Function(i) i.X + i.B.L) - src.Inserts.Min(Function(i) i.X))
        blk.H = If(src.Inserts.Count = 0, 2000, src.Inserts.Max(Function(i) i.B.H))
        Return blk.Hd
    End Function

    ''' <summary>The block called name in drawing hDrw (type 10), or IntPtr.Zero.</summary>
    Public Shared Function DrwGetObjectByName(hDrw As IntPtr, type As Integer, name As String) As IntPtr
        Dim b = DirectCast(Obj(hDrw), Drw).Blocks.Find(Function(x) x.Name = name)
        Return If(b Is Nothing, IntPtr.Zero, b.Hd)
    End Function

    ''' <summary>Nothing to select inside a block of this stand-in.</summary>
    Public Shared Function BlockSelectEnt(hBlock As IntPtr, hEnt As IntPtr, flag As Integer) As Boolean
        Return True
    End Function

    ''' <summary>Scales block hBlock by factor (its width and height; x, y is the base point).</summary>
    Public Shared Function BlockScale(hBlock As IntPtr, x As Double, y As Double, factor As Double, flag As Integer) As Boolean
        Dim b = DirectCast(Obj(hBlock), Blk)
        b.L *= factor
        b.H *= factor
        For Each v In Objs.Values.OfType(Of View)()
            v.Invalidate()
        Next
        Return True
    End Function

    ''' <summary>Command 216: inserts the block held in property 5531 right of the last insert.</summary>
    Public Shared Function WndExeCommand(hWnd As IntPtr, command As Integer, flag As Integer) As Boolean
        Dim v = DirectCast(Obj(hWnd), View)
        Dim b = TryCast(Obj(PropGetHandle(IntPtr.Zero, 5531)), Blk)
        If command <> 216 OrElse b Is Nothing OrElse v.D Is Nothing Then Return False
        v.D.Inserts.Add(New Ins With {.B = b, .X = If(v.D.Inserts.Count = 0, 0, v.D.Inserts.Max(Function(i) i.X + i.B.L))})
        v.Invalidate()
        Return True
    End Function

    Public Shared Sub WndSetFocus(hWnd As IntPtr)
        TryCast(Obj(hWnd), View)?.Focus()
    End Sub

    Public Shared Sub PropPutBool(h As IntPtr, id As Integer, value As Boolean)
        Props(h.ToString() & "/" & id) = value
    End Sub

    Public Shared Sub PropPutHandle(h As IntPtr, id As Integer, value As IntPtr)
        Props(h.ToString() & "/" & id) = value
    End Sub

    ''' <summary>324 of a window is the drawing it shows; else what PropPutHandle stored.</summary>
    Public Shared Function PropGetHandle(h As IntPtr, id As Integer) As IntPtr
        Dim v = TryCast(Obj(h), View)
        If id = 324 AndAlso v IsNot Nothing Then Return If(v.D Is Nothing, IntPtr.Zero, v.D.Hd)
        Dim o As Object = Nothing
        Return If(Props.TryGetValue(h.ToString() & "/" & id, o), CType(o, IntPtr), IntPtr.Zero)
    End Function

    ''' <summary>4837 and 4838 of a block are its width and height; else a stored value or 0.</summary>
    Public Shared Function PropGetFloat(h As IntPtr, id As Integer) As Double
        Dim b = TryCast(Obj(h), Blk)
        If b IsNot Nothing AndAlso id = 4837 Then Return b.L
        If b IsNot Nothing AndAlso id = 4838 Then Return b.H
        Dim o As Object = Nothing
        Return If(Props.TryGetValue(h.ToString() & "/" & id, o), CDbl(o), 0)
    End Function

    Private Shared Function Num(s As String) As Double
        Return Double.Parse(s, CultureInfo.InvariantCulture)
    End Function

    Private Shared Function Str(d As Double) As String
        Return d.ToString("R", CultureInfo.InvariantCulture)
    End Function

    Private Shared Sub Deleted(v As View, name As String)
        RaiseEvent BlockDeleted(v.Hd, name)
    End Sub

    ''' <summary>The drawing window: the whole drawing scaled to fit, one rectangle per insert.</summary>
    Private Class View
        Inherits Control
        Public Hd As IntPtr, D As Drw, Sel As Ins

        Public Sub New()
            Dock = DockStyle.Fill
            BackColor = Color.White
            DoubleBuffered = True
            ResizeRedraw = True
            SetStyle(ControlStyles.Selectable, True)
        End Sub

        Private Function Rect(i As Ins) As RectangleF
            Dim w = Math.Max(1, D.Inserts.Max(Function(x) x.X + x.B.L)), h = Math.Max(1, D.Inserts.Max(Function(x) x.B.H))
            Dim s = Math.Min((Width - 20) / w, (Height - 20) / h)
            Return New RectangleF(CSng(10 + i.X * s), CSng(Height - 10 - i.B.H * s), CSng(i.B.L * s), CSng(i.B.H * s))
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If D Is Nothing Then Return
            Using sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                For Each i In D.Inserts
                    Dim r = Rect(i)
                    If i Is Sel Then e.Graphics.FillRectangle(Brushes.LightSkyBlue, r)
                    e.Graphics.DrawRectangle(Pens.Black, r.X, r.Y, r.Width, r.Height)
                    e.Graphics.DrawString(i.B.Name, Font, Brushes.Black, r, sf)
                Next
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            If D IsNot Nothing Then Sel = D.Inserts.LastOrDefault(Function(i) Rect(i).Contains(e.Location))
            Invalidate()
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.KeyCode <> Keys.Delete OrElse Sel Is Nothing Then Return
            Dim name = Sel.B.Name
            D.Inserts.Remove(Sel)
            Sel = Nothing
            Invalidate()
            Deleted(Me, name)
        End Sub
    End Class

End Class
