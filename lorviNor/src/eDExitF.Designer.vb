<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eDExitF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.eDExitMsg = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDExitOkB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDExitCancelB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.SuspendLayout()
        '
        'eDExitMsg
        '
        Me.eDExitMsg.Location = New System.Drawing.Point(12, 15)
        Me.eDExitMsg.Name = "eDExitMsg"
        Me.eDExitMsg.Size = New System.Drawing.Size(276, 24)
        Me.eDExitMsg.Text = "Exit dradaRio - PanelGA ?"
        '
        'eDExitOkB
        '
        Me.eDExitOkB.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.eDExitOkB.Location = New System.Drawing.Point(112, 52)
        Me.eDExitOkB.Name = "eDExitOkB"
        Me.eDExitOkB.Size = New System.Drawing.Size(85, 27)
        Me.eDExitOkB.Text = "OK"
        '
        'eDExitCancelB
        '
        Me.eDExitCancelB.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.eDExitCancelB.Location = New System.Drawing.Point(203, 52)
        Me.eDExitCancelB.Name = "eDExitCancelB"
        Me.eDExitCancelB.Size = New System.Drawing.Size(85, 27)
        Me.eDExitCancelB.Text = "Cancel"
        '
        'eDExitF
        '
        Me.AcceptButton = Me.eDExitOkB
        Me.CancelButton = Me.eDExitCancelB
        Me.ClientSize = New System.Drawing.Size(300, 91)
        Me.Controls.Add(Me.eDExitMsg)
        Me.Controls.Add(Me.eDExitOkB)
        Me.Controls.Add(Me.eDExitCancelB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "eDExitF"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "dradaRio - Exit"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents eDExitMsg As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDExitOkB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDExitCancelB As ComponentFactory.Krypton.Toolkit.KryptonButton

End Class
