<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eDSMainSetup
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eDSMainSetup))
        Me.eDPages = New ComponentFactory.Krypton.Navigator.KryptonNavigator
        Me.PreviousB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
        Me.NextB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
        Me.LoginPT = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.eDSoftwareIDT = New DevComponents.DotNetBar.Controls.ComboBoxEx
        Me.ComboItem1 = New DevComponents.Editors.ComboItem
        Me.ComboItem2 = New DevComponents.Editors.ComboItem
        Me.ComboItem3 = New DevComponents.Editors.ComboItem
        Me.Label7 = New System.Windows.Forms.Label
        Me.LicenseKeyT = New ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.LicenseeDetailsPT = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.eDEmailIDT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.eDContactNoT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.eDCityT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.eDLicenseAddressT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.Label11 = New System.Windows.Forms.Label
        Me.eDLicenseeT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.eDSrNoT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.SelectInstallDirPT = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.eDInstallLocationT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.eDBackUpLocationT = New DevComponents.DotNetBar.Controls.TextBoxX
        Me.CBStartMenuPrograms = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.Label1 = New System.Windows.Forms.Label
        Me.CBDeskTopShortCut = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.InstallationPT = New ComponentFactory.Krypton.Navigator.KryptonPage
        Me.eDInstallProcessMsg = New ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
        Me.InstallDotNetFrameworkCB = New DevComponents.DotNetBar.Controls.CheckBoxX
        Me.eDInstallB = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.eDExitB = New ComponentFactory.Krypton.Toolkit.KryptonButton
        Me.eDPanelImgList = New System.Windows.Forms.ImageList(Me.components)
        Me.eDOpenFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.eDProgressTimer = New System.Windows.Forms.Timer(Me.components)
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel
        Me.eDMsgBoxIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.eDKryptonManager = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        CType(Me.eDPages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDPages.SuspendLayout()
        CType(Me.LoginPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LoginPT.SuspendLayout()
        CType(Me.LicenseeDetailsPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LicenseeDetailsPT.SuspendLayout()
        CType(Me.SelectInstallDirPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SelectInstallDirPT.SuspendLayout()
        CType(Me.InstallationPT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InstallationPT.SuspendLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'eDPages
        '
        Me.eDPages.AllowPageReorder = False
        Me.eDPages.Bar.TabBorderStyle = ComponentFactory.Krypton.Toolkit.TabBorderStyle.SlantOutsizeBoth
        Me.eDPages.Button.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator() {Me.PreviousB, Me.NextB})
        Me.eDPages.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDPages.Button.ContextButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDPages.Button.NextButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDPages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDPages.Header.HeaderVisibleSecondary = False
        Me.eDPages.Location = New System.Drawing.Point(0, 0)
        Me.eDPages.Name = "eDPages"
        Me.eDPages.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderGroup
        Me.eDPages.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.LoginPT, Me.LicenseeDetailsPT, Me.SelectInstallDirPT, Me.InstallationPT})
        Me.eDPages.SelectedIndex = 0
        Me.eDPages.Size = New System.Drawing.Size(584, 311)
        Me.eDPages.TabIndex = 0
        '
        'PreviousB
        '
        Me.PreviousB.Image = CType(resources.GetObject("PreviousB.Image"), System.Drawing.Image)
        Me.PreviousB.UniqueName = "45389564AC044697F6AFF537007A3172"
        Me.PreviousB.Visible = False
        '
        'NextB
        '
        Me.NextB.Image = CType(resources.GetObject("NextB.Image"), System.Drawing.Image)
        Me.NextB.UniqueName = "8A98ADD053F246C90BAD0334159E410C"
        '
        'LoginPT
        '
        Me.LoginPT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.LoginPT.Controls.Add(Me.eDSoftwareIDT)
        Me.LoginPT.Controls.Add(Me.Label7)
        Me.LoginPT.Controls.Add(Me.LicenseKeyT)
        Me.LoginPT.Controls.Add(Me.Label4)
        Me.LoginPT.Flags = 65534
        Me.LoginPT.LastVisibleSet = True
        Me.LoginPT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.LoginPT.Name = "LoginPT"
        Me.LoginPT.Size = New System.Drawing.Size(582, 279)
        Me.LoginPT.Text = ""
        Me.LoginPT.TextDescription = ""
        Me.LoginPT.TextTitle = "LogIn Details"
        Me.LoginPT.ToolTipTitle = "Page ToolTip"
        Me.LoginPT.UniqueName = "786DC17D294F42F97EA47E87AA86CF4C"
        '
        'eDSoftwareIDT
        '
        Me.eDSoftwareIDT.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.eDSoftwareIDT.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.eDSoftwareIDT.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.eDSoftwareIDT.DisplayMember = "Text"
        Me.eDSoftwareIDT.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.eDSoftwareIDT.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.eDSoftwareIDT.FocusHighlightColor = System.Drawing.SystemColors.Highlight
        Me.eDSoftwareIDT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDSoftwareIDT.ForeColor = System.Drawing.Color.Blue
        Me.eDSoftwareIDT.FormatString = "N0"
        Me.eDSoftwareIDT.FormattingEnabled = True
        Me.eDSoftwareIDT.ItemHeight = 16
        Me.eDSoftwareIDT.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3})
        Me.eDSoftwareIDT.Location = New System.Drawing.Point(100, 20)
        Me.eDSoftwareIDT.Name = "eDSoftwareIDT"
        Me.eDSoftwareIDT.Size = New System.Drawing.Size(190, 22)
        Me.eDSoftwareIDT.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.eDSoftwareIDT.TabIndex = 132
        Me.eDSoftwareIDT.WatermarkColor = System.Drawing.Color.DarkGray
        Me.eDSoftwareIDT.WatermarkFont = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "dradaRio (Panel GA)"
        Me.ComboItem1.Value = "12"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "dradaRio (Tools)"
        Me.ComboItem2.Value = "14"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "dradaRio (SLD)"
        Me.ComboItem3.Value = "13"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(10, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 17)
        Me.Label7.TabIndex = 131
        Me.Label7.Text = "Software"
        '
        'LicenseKeyT
        '
        Me.LicenseKeyT.Location = New System.Drawing.Point(100, 50)
        Me.LicenseKeyT.Mask = "####-####-####-####-####"
        Me.LicenseKeyT.Name = "LicenseKeyT"
        Me.LicenseKeyT.Size = New System.Drawing.Size(190, 20)
        Me.LicenseKeyT.StateCommon.Content.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LicenseKeyT.TabIndex = 129
        Me.LicenseKeyT.Text = "0000-0000-0000-0000-0000"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(10, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(79, 17)
        Me.Label4.TabIndex = 127
        Me.Label4.Text = "License Key"
        '
        'LicenseeDetailsPT
        '
        Me.LicenseeDetailsPT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.LicenseeDetailsPT.Controls.Add(Me.eDEmailIDT)
        Me.LicenseeDetailsPT.Controls.Add(Me.Label13)
        Me.LicenseeDetailsPT.Controls.Add(Me.Label2)
        Me.LicenseeDetailsPT.Controls.Add(Me.eDContactNoT)
        Me.LicenseeDetailsPT.Controls.Add(Me.Label5)
        Me.LicenseeDetailsPT.Controls.Add(Me.Label12)
        Me.LicenseeDetailsPT.Controls.Add(Me.Label6)
        Me.LicenseeDetailsPT.Controls.Add(Me.eDCityT)
        Me.LicenseeDetailsPT.Controls.Add(Me.eDLicenseAddressT)
        Me.LicenseeDetailsPT.Controls.Add(Me.Label11)
        Me.LicenseeDetailsPT.Controls.Add(Me.eDLicenseeT)
        Me.LicenseeDetailsPT.Controls.Add(Me.eDSrNoT)
        Me.LicenseeDetailsPT.Flags = 65534
        Me.LicenseeDetailsPT.LastVisibleSet = True
        Me.LicenseeDetailsPT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.LicenseeDetailsPT.Name = "LicenseeDetailsPT"
        Me.LicenseeDetailsPT.Size = New System.Drawing.Size(582, 279)
        Me.LicenseeDetailsPT.Text = ""
        Me.LicenseeDetailsPT.TextDescription = ""
        Me.LicenseeDetailsPT.TextTitle = "Licensee Details"
        Me.LicenseeDetailsPT.ToolTipTitle = "Page ToolTip"
        Me.LicenseeDetailsPT.UniqueName = "0D90E089138F4BB9248850E79F13EA0C"
        '
        'eDEmailIDT
        '
        Me.eDEmailIDT.BackColor = System.Drawing.Color.White
        Me.eDEmailIDT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDEmailIDT.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDEmailIDT.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.eDEmailIDT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDEmailIDT.Border.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDEmailIDT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDEmailIDT.Border.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDEmailIDT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDEmailIDT.Border.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDEmailIDT.Border.Class = "TextBoxBorder"
        Me.eDEmailIDT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDEmailIDT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDEmailIDT.ForeColor = System.Drawing.Color.Blue
        Me.eDEmailIDT.Location = New System.Drawing.Point(130, 190)
        Me.eDEmailIDT.Multiline = True
        Me.eDEmailIDT.Name = "eDEmailIDT"
        Me.eDEmailIDT.PreventEnterBeep = True
        Me.eDEmailIDT.Size = New System.Drawing.Size(440, 25)
        Me.eDEmailIDT.TabIndex = 116
        Me.eDEmailIDT.Text = "contact@velmenia.example"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(10, 190)
        Me.Label13.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 17)
        Me.Label13.TabIndex = 121
        Me.Label13.Text = "Email ID :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(10, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 111
        Me.Label2.Text = "License To :"
        '
        'eDContactNoT
        '
        Me.eDContactNoT.BackColor = System.Drawing.Color.White
        Me.eDContactNoT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDContactNoT.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDContactNoT.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.eDContactNoT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDContactNoT.Border.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDContactNoT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDContactNoT.Border.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDContactNoT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDContactNoT.Border.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDContactNoT.Border.Class = "TextBoxBorder"
        Me.eDContactNoT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDContactNoT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDContactNoT.ForeColor = System.Drawing.Color.Blue
        Me.eDContactNoT.Location = New System.Drawing.Point(130, 160)
        Me.eDContactNoT.Multiline = True
        Me.eDContactNoT.Name = "eDContactNoT"
        Me.eDContactNoT.PreventEnterBeep = True
        Me.eDContactNoT.Size = New System.Drawing.Size(440, 25)
        Me.eDContactNoT.TabIndex = 115
        Me.eDContactNoT.Text = "5550100"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(10, 40)
        Me.Label5.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 17)
        Me.Label5.TabIndex = 112
        Me.Label5.Text = "Sr No :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(10, 160)
        Me.Label12.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 17)
        Me.Label12.TabIndex = 119
        Me.Label12.Text = "Contact No :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(10, 70)
        Me.Label6.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 17)
        Me.Label6.TabIndex = 113
        Me.Label6.Text = "Licensee Address :"
        '
        'eDCityT
        '
        Me.eDCityT.BackColor = System.Drawing.Color.White
        Me.eDCityT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDCityT.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDCityT.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.eDCityT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDCityT.Border.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDCityT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDCityT.Border.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDCityT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDCityT.Border.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDCityT.Border.Class = "TextBoxBorder"
        Me.eDCityT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDCityT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDCityT.ForeColor = System.Drawing.Color.Blue
        Me.eDCityT.Location = New System.Drawing.Point(130, 130)
        Me.eDCityT.Multiline = True
        Me.eDCityT.Name = "eDCityT"
        Me.eDCityT.PreventEnterBeep = True
        Me.eDCityT.Size = New System.Drawing.Size(440, 25)
        Me.eDCityT.TabIndex = 114
        Me.eDCityT.Text = "SAMPLE CITY"
        '
        'eDLicenseAddressT
        '
        Me.eDLicenseAddressT.BackColor = System.Drawing.Color.White
        Me.eDLicenseAddressT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDLicenseAddressT.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDLicenseAddressT.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.eDLicenseAddressT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDLicenseAddressT.Border.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDLicenseAddressT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDLicenseAddressT.Border.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDLicenseAddressT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDLicenseAddressT.Border.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDLicenseAddressT.Border.Class = "TextBoxBorder"
        Me.eDLicenseAddressT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDLicenseAddressT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDLicenseAddressT.ForeColor = System.Drawing.Color.Blue
        Me.eDLicenseAddressT.Location = New System.Drawing.Point(130, 70)
        Me.eDLicenseAddressT.Multiline = True
        Me.eDLicenseAddressT.Name = "eDLicenseAddressT"
        Me.eDLicenseAddressT.PreventEnterBeep = True
        Me.eDLicenseAddressT.Size = New System.Drawing.Size(440, 50)
        Me.eDLicenseAddressT.TabIndex = 113
        Me.eDLicenseAddressT.Text = "12, SAMPLE PLAZA, NR. MAIN CROSS ROADS," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SAMPLE AREA, SAMPLE CITY-000000"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(10, 130)
        Me.Label11.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 17)
        Me.Label11.TabIndex = 117
        Me.Label11.Text = "City :"
        '
        'eDLicenseeT
        '
        Me.eDLicenseeT.BackColor = System.Drawing.Color.White
        Me.eDLicenseeT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDLicenseeT.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDLicenseeT.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.eDLicenseeT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDLicenseeT.Border.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDLicenseeT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDLicenseeT.Border.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDLicenseeT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDLicenseeT.Border.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDLicenseeT.Border.Class = "TextBoxBorder"
        Me.eDLicenseeT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDLicenseeT.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDLicenseeT.ForeColor = System.Drawing.Color.Blue
        Me.eDLicenseeT.Location = New System.Drawing.Point(130, 10)
        Me.eDLicenseeT.Multiline = True
        Me.eDLicenseeT.Name = "eDLicenseeT"
        Me.eDLicenseeT.PreventEnterBeep = True
        Me.eDLicenseeT.ReadOnly = True
        Me.eDLicenseeT.Size = New System.Drawing.Size(440, 25)
        Me.eDLicenseeT.TabIndex = 111
        Me.eDLicenseeT.Text = "VELMENIA"
        '
        'eDSrNoT
        '
        Me.eDSrNoT.BackColor = System.Drawing.SystemColors.Control
        Me.eDSrNoT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDSrNoT.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDSrNoT.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.eDSrNoT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDSrNoT.Border.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDSrNoT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDSrNoT.Border.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDSrNoT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDSrNoT.Border.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDSrNoT.Border.Class = "TextBoxBorder"
        Me.eDSrNoT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDSrNoT.Enabled = False
        Me.eDSrNoT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDSrNoT.ForeColor = System.Drawing.Color.Blue
        Me.eDSrNoT.Location = New System.Drawing.Point(130, 40)
        Me.eDSrNoT.Multiline = True
        Me.eDSrNoT.Name = "eDSrNoT"
        Me.eDSrNoT.PreventEnterBeep = True
        Me.eDSrNoT.ReadOnly = True
        Me.eDSrNoT.Size = New System.Drawing.Size(440, 25)
        Me.eDSrNoT.TabIndex = 112
        Me.eDSrNoT.Text = "000-000-001"
        '
        'SelectInstallDirPT
        '
        Me.SelectInstallDirPT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.SelectInstallDirPT.Controls.Add(Me.Label8)
        Me.SelectInstallDirPT.Controls.Add(Me.eDInstallLocationT)
        Me.SelectInstallDirPT.Controls.Add(Me.eDBackUpLocationT)
        Me.SelectInstallDirPT.Controls.Add(Me.CBStartMenuPrograms)
        Me.SelectInstallDirPT.Controls.Add(Me.Label1)
        Me.SelectInstallDirPT.Controls.Add(Me.CBDeskTopShortCut)
        Me.SelectInstallDirPT.Flags = 65534
        Me.SelectInstallDirPT.LastVisibleSet = True
        Me.SelectInstallDirPT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.SelectInstallDirPT.Name = "SelectInstallDirPT"
        Me.SelectInstallDirPT.Size = New System.Drawing.Size(582, 279)
        Me.SelectInstallDirPT.Text = ""
        Me.SelectInstallDirPT.TextDescription = ""
        Me.SelectInstallDirPT.TextTitle = "Installation Configuration"
        Me.SelectInstallDirPT.ToolTipTitle = "Page ToolTip"
        Me.SelectInstallDirPT.UniqueName = "E507B4AD21CD48E1EBA3B503F8F08F60"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(10, 50)
        Me.Label8.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 17)
        Me.Label8.TabIndex = 129
        Me.Label8.Text = "BackUp Location:"
        '
        'eDInstallLocationT
        '
        Me.eDInstallLocationT.BackColor = System.Drawing.SystemColors.Control
        Me.eDInstallLocationT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDInstallLocationT.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDInstallLocationT.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDInstallLocationT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDInstallLocationT.Border.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDInstallLocationT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDInstallLocationT.Border.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDInstallLocationT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDInstallLocationT.Border.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDInstallLocationT.Border.Class = "TextBoxBorder"
        Me.eDInstallLocationT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDInstallLocationT.ButtonCustom.Visible = True
        Me.eDInstallLocationT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDInstallLocationT.ForeColor = System.Drawing.Color.Blue
        Me.eDInstallLocationT.Location = New System.Drawing.Point(140, 10)
        Me.eDInstallLocationT.Multiline = True
        Me.eDInstallLocationT.Name = "eDInstallLocationT"
        Me.eDInstallLocationT.PreventEnterBeep = True
        Me.eDInstallLocationT.ReadOnly = True
        Me.eDInstallLocationT.Size = New System.Drawing.Size(430, 25)
        Me.eDInstallLocationT.TabIndex = 123
        '
        'eDBackUpLocationT
        '
        Me.eDBackUpLocationT.BackColor = System.Drawing.SystemColors.Control
        Me.eDBackUpLocationT.Border.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDBackUpLocationT.Border.BorderBottomColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDBackUpLocationT.Border.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDBackUpLocationT.Border.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDBackUpLocationT.Border.BorderLeftColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDBackUpLocationT.Border.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDBackUpLocationT.Border.BorderRightColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDBackUpLocationT.Border.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.eDBackUpLocationT.Border.BorderTopColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(198, Byte), Integer))
        Me.eDBackUpLocationT.Border.Class = "TextBoxBorder"
        Me.eDBackUpLocationT.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.eDBackUpLocationT.ButtonCustom.Visible = True
        Me.eDBackUpLocationT.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDBackUpLocationT.ForeColor = System.Drawing.Color.Blue
        Me.eDBackUpLocationT.Location = New System.Drawing.Point(140, 50)
        Me.eDBackUpLocationT.Multiline = True
        Me.eDBackUpLocationT.Name = "eDBackUpLocationT"
        Me.eDBackUpLocationT.PreventEnterBeep = True
        Me.eDBackUpLocationT.ReadOnly = True
        Me.eDBackUpLocationT.Size = New System.Drawing.Size(430, 25)
        Me.eDBackUpLocationT.TabIndex = 128
        '
        'CBStartMenuPrograms
        '
        Me.CBStartMenuPrograms.AutoSize = True
        Me.CBStartMenuPrograms.BackColor = System.Drawing.Color.Transparent
        Me.CBStartMenuPrograms.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CBStartMenuPrograms.Checked = True
        Me.CBStartMenuPrograms.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBStartMenuPrograms.CheckValue = "Y"
        Me.CBStartMenuPrograms.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBStartMenuPrograms.Location = New System.Drawing.Point(10, 120)
        Me.CBStartMenuPrograms.Name = "CBStartMenuPrograms"
        Me.CBStartMenuPrograms.Size = New System.Drawing.Size(261, 19)
        Me.CBStartMenuPrograms.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CBStartMenuPrograms.TabIndex = 127
        Me.CBStartMenuPrograms.Text = "Create ShortCut In Start Menu Programs"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 17)
        Me.Label1.TabIndex = 124
        Me.Label1.Text = "Installation Location:"
        '
        'CBDeskTopShortCut
        '
        Me.CBDeskTopShortCut.AutoSize = True
        Me.CBDeskTopShortCut.BackColor = System.Drawing.Color.Transparent
        Me.CBDeskTopShortCut.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.CBDeskTopShortCut.Checked = True
        Me.CBDeskTopShortCut.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBDeskTopShortCut.CheckValue = "Y"
        Me.CBDeskTopShortCut.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CBDeskTopShortCut.Location = New System.Drawing.Point(10, 90)
        Me.CBDeskTopShortCut.Name = "CBDeskTopShortCut"
        Me.CBDeskTopShortCut.Size = New System.Drawing.Size(171, 19)
        Me.CBDeskTopShortCut.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.CBDeskTopShortCut.TabIndex = 125
        Me.CBDeskTopShortCut.Text = "Create DeskTop ShortCut"
        '
        'InstallationPT
        '
        Me.InstallationPT.AutoHiddenSlideSize = New System.Drawing.Size(200, 200)
        Me.InstallationPT.AutoScroll = True
        Me.InstallationPT.Controls.Add(Me.eDInstallProcessMsg)
        Me.InstallationPT.Controls.Add(Me.InstallDotNetFrameworkCB)
        Me.InstallationPT.Controls.Add(Me.eDInstallB)
        Me.InstallationPT.Controls.Add(Me.eDExitB)
        Me.InstallationPT.Flags = 65534
        Me.InstallationPT.LastVisibleSet = True
        Me.InstallationPT.MinimumSize = New System.Drawing.Size(50, 50)
        Me.InstallationPT.Name = "InstallationPT"
        Me.InstallationPT.Size = New System.Drawing.Size(582, 279)
        Me.InstallationPT.Text = ""
        Me.InstallationPT.TextDescription = ""
        Me.InstallationPT.TextTitle = "Installations Progress"
        Me.InstallationPT.ToolTipTitle = "Page ToolTip"
        Me.InstallationPT.UniqueName = "C12CEF69BDB04F94658266753050521E"
        '
        'eDInstallProcessMsg
        '
        Me.eDInstallProcessMsg.Dock = System.Windows.Forms.DockStyle.Top
        Me.eDInstallProcessMsg.Location = New System.Drawing.Point(0, 0)
        Me.eDInstallProcessMsg.Name = "eDInstallProcessMsg"
        Me.eDInstallProcessMsg.Size = New System.Drawing.Size(582, 230)
        Me.eDInstallProcessMsg.TabIndex = 130
        Me.eDInstallProcessMsg.Text = ""
        '
        'InstallDotNetFrameworkCB
        '
        Me.InstallDotNetFrameworkCB.AutoSize = True
        Me.InstallDotNetFrameworkCB.BackColor = System.Drawing.Color.Transparent
        Me.InstallDotNetFrameworkCB.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.InstallDotNetFrameworkCB.Enabled = False
        Me.InstallDotNetFrameworkCB.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InstallDotNetFrameworkCB.Location = New System.Drawing.Point(10, 240)
        Me.InstallDotNetFrameworkCB.Name = "InstallDotNetFrameworkCB"
        Me.InstallDotNetFrameworkCB.Size = New System.Drawing.Size(179, 19)
        Me.InstallDotNetFrameworkCB.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.InstallDotNetFrameworkCB.TabIndex = 129
        Me.InstallDotNetFrameworkCB.Text = "Install .Net Framework 4.5"
        Me.InstallDotNetFrameworkCB.Visible = False
        '
        'eDInstallB
        '
        Me.eDInstallB.Location = New System.Drawing.Point(400, 240)
        Me.eDInstallB.Name = "eDInstallB"
        Me.eDInstallB.Size = New System.Drawing.Size(80, 23)
        Me.eDInstallB.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.eDInstallB.StateCommon.Border.Rounding = 0
        Me.eDInstallB.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDInstallB.TabIndex = 119
        Me.eDInstallB.Values.Text = "Install"
        '
        'eDExitB
        '
        Me.eDExitB.Enabled = False
        Me.eDExitB.Location = New System.Drawing.Point(490, 240)
        Me.eDExitB.Name = "eDExitB"
        Me.eDExitB.Size = New System.Drawing.Size(80, 23)
        Me.eDExitB.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.eDExitB.StateCommon.Border.Rounding = 0
        Me.eDExitB.StateCommon.Content.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eDExitB.TabIndex = 3
        Me.eDExitB.Values.Text = "Exit"
        '
        'eDPanelImgList
        '
        Me.eDPanelImgList.ImageStream = CType(resources.GetObject("eDPanelImgList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDPanelImgList.TransparentColor = System.Drawing.Color.Transparent
        Me.eDPanelImgList.Images.SetKeyName(0, "dradaRio")
        Me.eDPanelImgList.Images.SetKeyName(1, "Capacitor")
        Me.eDPanelImgList.Images.SetKeyName(2, "Circuit Wirng Loading & Volatage Drop")
        Me.eDPanelImgList.Images.SetKeyName(3, "Transformer Sizing")
        Me.eDPanelImgList.Images.SetKeyName(4, "Transformer Foundation Sizing")
        Me.eDPanelImgList.Images.SetKeyName(5, "Transformer Losses Capitalization")
        Me.eDPanelImgList.Images.SetKeyName(6, "DC Battery Sizing")
        Me.eDPanelImgList.Images.SetKeyName(7, "Relay Setting Calculation")
        Me.eDPanelImgList.Images.SetKeyName(8, "Lightning Protection Risk Assessment IEC:62305")
        Me.eDPanelImgList.Images.SetKeyName(9, "Lightning Protection Risk Assessment IS:2309")
        Me.eDPanelImgList.Images.SetKeyName(10, "Exhaust Fan Calculation")
        Me.eDPanelImgList.Images.SetKeyName(11, "Busbar Selection")
        Me.eDPanelImgList.Images.SetKeyName(12, "Busbar Trunking Calculations")
        Me.eDPanelImgList.Images.SetKeyName(13, "DG Set Exhaust Pipe Back Pressure")
        Me.eDPanelImgList.Images.SetKeyName(14, "DG Set Foundation Sizing")
        Me.eDPanelImgList.Images.SetKeyName(15, "DG Set Operating Cost Calculation")
        Me.eDPanelImgList.Images.SetKeyName(16, "Source Contributions")
        Me.eDPanelImgList.Images.SetKeyName(17, "Distribution Network Calculations")
        Me.eDPanelImgList.Images.SetKeyName(18, "Reactor Sizing")
        Me.eDPanelImgList.Images.SetKeyName(19, "Cable Selection - LV System")
        Me.eDPanelImgList.Images.SetKeyName(20, "Cable Selection - MV System")
        Me.eDPanelImgList.Images.SetKeyName(21, "DG Set")
        Me.eDPanelImgList.Images.SetKeyName(22, "Calculation of Cross Bonding of EHV Cable (IEC:60287)")
        Me.eDPanelImgList.Images.SetKeyName(23, "Conductor")
        Me.eDPanelImgList.Images.SetKeyName(24, "DC Calculation")
        Me.eDPanelImgList.Images.SetKeyName(25, "DG Set Sizing")
        Me.eDPanelImgList.Images.SetKeyName(26, "Protective Earthing Conductor Sizing IS:3043")
        Me.eDPanelImgList.Images.SetKeyName(27, "Protective Earthing Conductor Sizing IEE")
        Me.eDPanelImgList.Images.SetKeyName(28, "Protective Earthing Conductor Sizing BS:7430")
        Me.eDPanelImgList.Images.SetKeyName(29, "Protective Earthing Conductor Sizing IEC:60364")
        Me.eDPanelImgList.Images.SetKeyName(30, "Protective Earthing Conductor Sizing IEEE:80")
        Me.eDPanelImgList.Images.SetKeyName(31, "NGR Sizing")
        Me.eDPanelImgList.Images.SetKeyName(32, "Earth Resistivity Measurement Method")
        Me.eDPanelImgList.Images.SetKeyName(33, "Earthing System Resistance")
        Me.eDPanelImgList.Images.SetKeyName(34, "Grid Earthing Design IEEE 80-2000 Method")
        Me.eDPanelImgList.Images.SetKeyName(35, "Earthing Conductor Costing")
        Me.eDPanelImgList.Images.SetKeyName(36, "Earthing Network Calculation")
        Me.eDPanelImgList.Images.SetKeyName(37, "Earthing Sizing Calculations")
        Me.eDPanelImgList.Images.SetKeyName(38, "Panel Estimation")
        Me.eDPanelImgList.Images.SetKeyName(39, "Panel Busbar Sizing Calculations - CBIP")
        Me.eDPanelImgList.Images.SetKeyName(40, "Panel Heat Load Calculations")
        Me.eDPanelImgList.Images.SetKeyName(41, "Panel Busbar Sizing Calculations - Thomas & Rata")
        Me.eDPanelImgList.Images.SetKeyName(42, "Electrical Panels")
        Me.eDPanelImgList.Images.SetKeyName(43, "Motor Starting")
        Me.eDPanelImgList.Images.SetKeyName(44, "Pump Motor Sizing")
        Me.eDPanelImgList.Images.SetKeyName(45, "Power Calculator")
        Me.eDPanelImgList.Images.SetKeyName(46, "Equipment Foundation Sizing")
        Me.eDPanelImgList.Images.SetKeyName(47, "Street Light Cable Selection")
        Me.eDPanelImgList.Images.SetKeyName(48, "Distribution Network Short Circuit Calculations")
        Me.eDPanelImgList.Images.SetKeyName(49, "Area Exhaust Fan Calculation")
        Me.eDPanelImgList.Images.SetKeyName(50, "Transformer Tapping")
        Me.eDPanelImgList.Images.SetKeyName(51, "Transformer")
        Me.eDPanelImgList.Images.SetKeyName(52, "Lightning Protection")
        Me.eDPanelImgList.Images.SetKeyName(53, "Motor")
        Me.eDPanelImgList.Images.SetKeyName(54, "Pump Size Calculation")
        Me.eDPanelImgList.Images.SetKeyName(55, "Short Circuit Calculations")
        Me.eDPanelImgList.Images.SetKeyName(56, "Source Short Circuit Calculation")
        Me.eDPanelImgList.Images.SetKeyName(57, "Transformer Calculations")
        Me.eDPanelImgList.Images.SetKeyName(58, "Earthing")
        Me.eDPanelImgList.Images.SetKeyName(59, "Help16.ico")
        Me.eDPanelImgList.Images.SetKeyName(60, "Panel Busbar Sizing Calculations - CU")
        Me.eDPanelImgList.Images.SetKeyName(61, "Battery")
        Me.eDPanelImgList.Images.SetKeyName(62, "Battery Sizing-BackUp")
        Me.eDPanelImgList.Images.SetKeyName(63, "Conductors")
        Me.eDPanelImgList.Images.SetKeyName(64, "DC Cable Sizing Calculation")
        Me.eDPanelImgList.Images.SetKeyName(65, "Circuit Wiring Loading & Volatage Drop")
        Me.eDPanelImgList.Images.SetKeyName(66, "Parallel Operation Of Cables")
        Me.eDPanelImgList.Images.SetKeyName(67, "Capacitor Sizing")
        Me.eDPanelImgList.Images.SetKeyName(68, "Short Circuit")
        Me.eDPanelImgList.Images.SetKeyName(69, "Panel Busbar Sizing Calculations - AL")
        Me.eDPanelImgList.Images.SetKeyName(70, "Relay")
        Me.eDPanelImgList.Images.SetKeyName(71, "Neutral Earthing Conductor Sizing IS:3043")
        Me.eDPanelImgList.Images.SetKeyName(72, "Harmonics K Factor Calculations")
        '
        'eDProgressTimer
        '
        Me.eDProgressTimer.Interval = 10
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.PictureBox2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel4)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 311)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(584, 50)
        Me.KryptonPanel1.TabIndex = 2
        '
        'PictureBox2
        '
        Me.PictureBox2.Dock = System.Windows.Forms.DockStyle.Right
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(534, 0)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(335, 30)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(205, 18)
        Me.KryptonLabel4.StateCommon.ShortText.Color1 = System.Drawing.Color.Blue
        Me.KryptonLabel4.StateCommon.ShortText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KryptonLabel4.TabIndex = 18
        Me.KryptonLabel4.Values.Text = "Developed By: VELMENIA"
        '
        'eDMsgBoxIcon
        '
        Me.eDMsgBoxIcon.ImageStream = CType(resources.GetObject("eDMsgBoxIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.eDMsgBoxIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.eDMsgBoxIcon.Images.SetKeyName(0, "dradaRio16")
        Me.eDMsgBoxIcon.Images.SetKeyName(1, "Asterisk.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(2, "Error.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(3, "Exclamation.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(4, "Hand.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(5, "Information.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(6, "Question.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(7, "Stop.ico")
        Me.eDMsgBoxIcon.Images.SetKeyName(8, "Warning.ico")
        '
        'eDKryptonManager
        '
        Me.eDKryptonManager.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
        '
        'eDSMainSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(194, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 361)
        Me.Controls.Add(Me.eDPages)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "eDSMainSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.StateCommon.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
                    Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.StateCommon.Border.Rounding = 0
        Me.Text = "dradaRio - Setup"
        CType(Me.eDPages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDPages.ResumeLayout(False)
        CType(Me.LoginPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LoginPT.ResumeLayout(False)
        Me.LoginPT.PerformLayout()
        CType(Me.LicenseeDetailsPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LicenseeDetailsPT.ResumeLayout(False)
        Me.LicenseeDetailsPT.PerformLayout()
        CType(Me.SelectInstallDirPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectInstallDirPT.ResumeLayout(False)
        Me.SelectInstallDirPT.PerformLayout()
        CType(Me.InstallationPT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InstallationPT.ResumeLayout(False)
        Me.InstallationPT.PerformLayout()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents eDPages As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents LoginPT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents LicenseeDetailsPT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents SelectInstallDirPT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents InstallationPT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents eDExitB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents eDEmailIDT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents eDContactNoT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents eDCityT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents eDSrNoT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents eDLicenseeT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents eDLicenseAddressT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CBStartMenuPrograms As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents CBDeskTopShortCut As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents eDInstallLocationT As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents eDProgressTimer As System.Windows.Forms.Timer
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents PreviousB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents NextB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDInstallB As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents LicenseKeyT As ComponentFactory.Krypton.Toolkit.KryptonMaskedTextBox
    Friend WithEvents eDPanelImgList As System.Windows.Forms.ImageList
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents eDSoftwareIDT As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Public WithEvents eDOpenFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents InstallDotNetFrameworkCB As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents eDInstallProcessMsg As ComponentFactory.Krypton.Toolkit.KryptonRichTextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents eDBackUpLocationT As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents eDMsgBoxIcon As System.Windows.Forms.ImageList
    Private WithEvents eDKryptonManager As ComponentFactory.Krypton.Toolkit.KryptonManager

End Class
