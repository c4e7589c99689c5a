''' <summary>
''' The modal pop-up that shows a panel of another form (the Panel GA form puts its cubicle scale
''' panel here). It takes the size of the panel it holds.
''' </summary>
Public Class eDPopUpF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Public Sub New()
        Name = "eDPopUpF"
        Text = "dradaRio - PanelGA"
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterParent
        ShowInTaskbar = False
    End Sub

    Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
        MyBase.OnControlAdded(e)
        e.Control.Location = Point.Empty
        ClientSize = e.Control.Size
    End Sub

End Class
