''' <summary>
''' Product, version and licensee, as eDPanelGlobal holds them after the start.
''' </summary>
Public Class eDAboutF

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub eDAboutF_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        eDVersionL.Text = "Version " & dradaRioVersionNo & " (" & dradaRioVersionDate.ToString("dd-MM-yyyy") & ")"
        eDLicenseeL.Text = "Licensed To : " & dradaRioLicenseeName & vbCrLf & dradaRioAddress & " " & dradaRioCity & vbCrLf & dradaRioEmailID
    End Sub

End Class
