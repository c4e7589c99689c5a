<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eDOptions
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.eDProgramL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDProgramT = New System.Windows.Forms.TextBox()
        Me.eDProgramB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDLibraryL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDLibraryT = New System.Windows.Forms.TextBox()
        Me.eDLibraryB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDProjectL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDProjectT = New System.Windows.Forms.TextBox()
        Me.eDProjectB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDReportL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDReportT = New System.Windows.Forms.TextBox()
        Me.eDReportB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDBackUpL = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDBackUpT = New System.Windows.Forms.TextBox()
        Me.eDBackUpB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDOptionsSaveB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDOptionsCancelB = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.eDFolderDlg = New System.Windows.Forms.FolderBrowserDialog()
        Me.SuspendLayout()
        '
        'eDProgramL
        '
        Me.eDProgramL.Location = New System.Drawing.Point(12, 15)
        Me.eDProgramL.Name = "eDProgramL"
        Me.eDProgramL.Size = New System.Drawing.Size(170, 22)
        Me.eDProgramL.Text = "Default Program Directory :"
        '
        'eDProgramT
        '
        Me.eDProgramT.Location = New System.Drawing.Point(188, 15)
        Me.eDProgramT.Name = "eDProgramT"
        Me.eDProgramT.ReadOnly = True
        Me.eDProgramT.Size = New System.Drawing.Size(330, 21)
        '
        'eDProgramB
        '
        Me.eDProgramB.Enabled = False
        Me.eDProgramB.Location = New System.Drawing.Point(524, 13)
        Me.eDProgramB.Name = "eDProgramB"
        Me.eDProgramB.Size = New System.Drawing.Size(34, 25)
        Me.eDProgramB.Text = "..."
        '
        'eDLibraryL
        '
        Me.eDLibraryL.Location = New System.Drawing.Point(12, 49)
        Me.eDLibraryL.Name = "eDLibraryL"
        Me.eDLibraryL.Size = New System.Drawing.Size(170, 22)
        Me.eDLibraryL.Text = "Default Library Directory :"
        '
        'eDLibraryT
        '
        Me.eDLibraryT.Location = New System.Drawing.Point(188, 49)
        Me.eDLibraryT.Name = "eDLibraryT"
        Me.eDLibraryT.Size = New System.Drawing.Size(330, 21)
        '
        'eDLibraryB
        '
        Me.eDLibraryB.Enabled = True
        Me.eDLibraryB.Location = New System.Drawing.Point(524, 47)
        Me.eDLibraryB.Name = "eDLibraryB"
        Me.eDLibraryB.Size = New System.Drawing.Size(34, 25)
        Me.eDLibraryB.Text = "..."
        '
        'eDProjectL
        '
        Me.eDProjectL.Location = New System.Drawing.Point(12, 83)
        Me.eDProjectL.Name = "eDProjectL"
        Me.eDProjectL.Size = New System.Drawing.Size(170, 22)
        Me.eDProjectL.Text = "Default Project Directory :"
        '
        'eDProjectT
        '
        Me.eDProjectT.Location = New System.Drawing.Point(188, 83)
        Me.eDProjectT.Name = "eDProjectT"
        Me.eDProjectT.Size = New System.Drawing.Size(330, 21)
        '
        'eDProjectB
        '
        Me.eDProjectB.Enabled = True
        Me.eDProjectB.Location = New System.Drawing.Point(524, 81)
        Me.eDProjectB.Name = "eDProjectB"
        Me.eDProjectB.Size = New System.Drawing.Size(34, 25)
        Me.eDProjectB.Text = "..."
        '
        'eDReportL
        '
        Me.eDReportL.Location = New System.Drawing.Point(12, 117)
        Me.eDReportL.Name = "eDReportL"
        Me.eDReportL.Size = New System.Drawing.Size(170, 22)
        Me.eDReportL.Text = "Default Report Directory :"
        '
        'eDReportT
        '
        Me.eDReportT.Location = New System.Drawing.Point(188, 117)
        Me.eDReportT.Name = "eDReportT"
        Me.eDReportT.Size = New System.Drawing.Size(330, 21)
        '
        'eDReportB
        '
        Me.eDReportB.Enabled = True
        Me.eDReportB.Location = New System.Drawing.Point(524, 115)
        Me.eDReportB.Name = "eDReportB"
        Me.eDReportB.Size = New System.Drawing.Size(34, 25)
        Me.eDReportB.Text = "..."
        '
        'eDBackUpL
        '
        Me.eDBackUpL.Location = New System.Drawing.Point(12, 151)
        Me.eDBackUpL.Name = "eDBackUpL"
        Me.eDBackUpL.Size = New System.Drawing.Size(170, 22)
        Me.eDBackUpL.Text = "Default BackUp Location :"
        '
        'eDBackUpT
        '
        Me.eDBackUpT.Location = New System.Drawing.Point(188, 151)
        Me.eDBackUpT.Name = "eDBackUpT"
        Me.eDBackUpT.Size = New System.Drawing.Size(330, 21)
        '
        'eDBackUpB
        '
        Me.eDBackUpB.Enabled = True
        Me.eDBackUpB.Location = New System.Drawing.Point(524, 149)
        Me.eDBackUpB.Name = "eDBackUpB"
        Me.eDBackUpB.Size = New System.Drawing.Size(34, 25)
        Me.eDBackUpB.Text = "..."
        '
        'eDOptionsSaveB
        '
        Me.eDOptionsSaveB.Location = New System.Drawing.Point(382, 188)
        Me.eDOptionsSaveB.Name = "eDOptionsSaveB"
        Me.eDOptionsSaveB.Size = New System.Drawing.Size(85, 27)
        Me.eDOptionsSaveB.Text = "Save"
        '
        'eDOptionsCancelB
        '
        Me.eDOptionsCancelB.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.eDOptionsCancelB.Location = New System.Drawing.Point(473, 188)
        Me.eDOptionsCancelB.Name = "eDOptionsCancelB"
        Me.eDOptionsCancelB.Size = New System.Drawing.Size(85, 27)
        Me.eDOptionsCancelB.Text = "Cancel"
        '
        'eDOptions
        '
        Me.CancelButton = Me.eDOptionsCancelB
        Me.ClientSize = New System.Drawing.Size(570, 227)
        Me.Controls.Add(Me.eDProgramL)
        Me.Controls.Add(Me.eDProgramT)
        Me.Controls.Add(Me.eDProgramB)
        Me.Controls.Add(Me.eDLibraryL)
        Me.Controls.Add(Me.eDLibraryT)
        Me.Controls.Add(Me.eDLibraryB)
        Me.Controls.Add(Me.eDProjectL)
        Me.Controls.Add(Me.eDProjectT)
        Me.Controls.Add(Me.eDProjectB)
        Me.Controls.Add(Me.eDReportL)
        Me.Controls.Add(Me.eDReportT)
        Me.Controls.Add(Me.eDReportB)
        Me.Controls.Add(Me.eDBackUpL)
        Me.Controls.Add(Me.eDBackUpT)
        Me.Controls.Add(Me.eDBackUpB)
        Me.Controls.Add(Me.eDOptionsSaveB)
        Me.Controls.Add(Me.eDOptionsCancelB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "eDOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "dradaRio Software Options"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents eDProgramL As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDProgramT As System.Windows.Forms.TextBox
    Friend WithEvents eDProgramB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDLibraryL As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDLibraryT As System.Windows.Forms.TextBox
    Friend WithEvents eDLibraryB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDProjectL As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDProjectT As System.Windows.Forms.TextBox
    Friend WithEvents eDProjectB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDReportL As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDReportT As System.Windows.Forms.TextBox
    Friend WithEvents eDReportB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDBackUpL As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDBackUpT As System.Windows.Forms.TextBox
    Friend WithEvents eDBackUpB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDOptionsSaveB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDOptionsCancelB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDFolderDlg As System.Windows.Forms.FolderBrowserDialog

End Class
