''' <summary>
''' The program's drawing pad: a LiteCAD drawing shown in a window that fills this control.
''' eDBDraw and eDBWind are the drawing and window handles the Lcad calls take, and eDBBlock holds
''' the block last looked up. When a user deletes an insert on the pad, eDDeletedBlockName takes
''' its block name and eDBlockDeleted is raised.
''' </summary>
Public Class eDDrgPad
    Inherits UserControl

    Public eDBDraw As IntPtr
    Public eDBWind As IntPtr
    Public eDBBlock As IntPtr
    Public eDDeletedBlockName As String = ""
    Public Event eDBlockDeleted()

    Public Sub New()
        Dock = DockStyle.Fill
        eDBDraw = Lcad.CreateDrawing()
        eDBWind = Lcad.CreateWindow(Me, eDBDraw)
        AddHandler Lcad.BlockDeleted, AddressOf eDLcadBlockDeleted
    End Sub

    Private Sub eDLcadBlockDeleted(eDWind As IntPtr, eDBlockName As String)
        If eDWind <> eDBWind Then Exit Sub
        eDDeletedBlockName = eDBlockName
        RaiseEvent eDBlockDeleted()
    End Sub

End Class
