<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eDAboutF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.eDProductL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDVersionL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDLicenseeL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDAboutOkB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SuspendLayout()
        '
        'eDProductL
        '
        Me.eDProductL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.eDProductL.Location = New System.Drawing.Point(12, 12)
        Me.eDProductL.Name = "eDProductL"
        Me.eDProductL.Size = New System.Drawing.Size(376, 26)
        Me.eDProductL.Text = "dradaRio - PanelGA (lorviNor)"
        '
        'eDVersionL
        '
        Me.eDVersionL.Location = New System.Drawing.Point(12, 44)
        Me.eDVersionL.Name = "eDVersionL"
        Me.eDVersionL.Size = New System.Drawing.Size(376, 22)
        '
        'eDLicenseeL
        '
        Me.eDLicenseeL.Location = New System.Drawing.Point(12, 72)
        Me.eDLicenseeL.Name = "eDLicenseeL"
        Me.eDLicenseeL.Size = New System.Drawing.Size(376, 66)
        '
        'eDAboutOkB
        '
        Me.eDAboutOkB.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.eDAboutOkB.Location = New System.Drawing.Point(303, 146)
        Me.eDAboutOkB.Name = "eDAboutOkB"
        Me.eDAboutOkB.Size = New System.Drawing.Size(85, 27)
        Me.eDAboutOkB.Text = "OK"
        '
        'eDAboutF
        '
        Me.AcceptButton = Me.eDAboutOkB
        Me.CancelButton = Me.eDAboutOkB
        Me.ClientSize = New System.Drawing.Size(400, 185)
        Me.Controls.Add(Me.eDProductL)
        Me.Controls.Add(Me.eDVersionL)
        Me.Controls.Add(Me.eDLicenseeL)
        Me.Controls.Add(Me.eDAboutOkB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "eDAboutF"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About dradaRio - PanelGA"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents eDProductL As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDVersionL As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDLicenseeL As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDAboutOkB As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
