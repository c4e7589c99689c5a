''' <summary>
''' The first-run welcome window: DesktopAlert.Show takes it as the owner of the first-run alerts.
''' </summary>
Public Class eDWelcomeF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Public Sub New()
        Me.Name = "eDWelcomeF"
        Me.Text = "dradaRio - Welcome"
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

End Class
