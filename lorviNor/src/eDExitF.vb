''' <summary>
''' Exit confirmation: OK closes the program, Cancel keeps it. The buttons' DialogResult is the
''' answer the callers read from ShowDialog.
''' </summary>
Public Class eDExitF

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
