<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eDACDCPowerCalculatorF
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

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.eDHighlighter = New DevComponents.DotNetBar.Validator.Highlighter()
        Me.eDTooltip = New DevComponents.DotNetBar.SuperTooltip()
        Me.ACV_P = New DevComponents.Editors.DoubleInput()
        Me.eDL20 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACV_PF = New DevComponents.Editors.DoubleInput()
        Me.eDL19 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACV_I = New DevComponents.Editors.DoubleInput()
        Me.eDL18 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACV_PH = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.eDL16 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDKNACDCPowerCalculator = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDKPACPower = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKNACPower = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDACPowerTT = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKPACCurrentT = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKPACPFT = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKPACVoltageT = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKPDCPower = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKNDCPower = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDKPDCPowerT = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKPDCCurrentT = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKPDCVoltageT = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDL1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDL2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACP_V = New DevComponents.Editors.DoubleInput()
        Me.ACP_PH = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.eDL3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACP_I = New DevComponents.Editors.DoubleInput()
        Me.eDL4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACP_PF = New DevComponents.Editors.DoubleInput()
        Me.eDL6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDL7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACI_V = New DevComponents.Editors.DoubleInput()
        Me.ACI_PH = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ACI_P = New DevComponents.Editors.DoubleInput()
        Me.eDL10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDL9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACI_PF = New DevComponents.Editors.DoubleInput()
        Me.eDL11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDL12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACPF_V = New DevComponents.Editors.DoubleInput()
        Me.eDL38 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACPF_PH = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.eDL13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACPF_P = New DevComponents.Editors.DoubleInput()
        Me.ACPF_I = New DevComponents.Editors.DoubleInput()
        Me.eDL15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACPPh3 = New DevComponents.Editors.ComboItem()
        Me.ACPPh1 = New DevComponents.Editors.ComboItem()
        Me.ACIPh3 = New DevComponents.Editors.ComboItem()
        Me.ACIPh1 = New DevComponents.Editors.ComboItem()
        Me.ACPFPh3 = New DevComponents.Editors.ComboItem()
        Me.ACPFPh1 = New DevComponents.Editors.ComboItem()
        Me.ACVPh1 = New DevComponents.Editors.ComboItem()
        Me.ACVPh3 = New DevComponents.Editors.ComboItem()
        Me.eDKNPowerCalculator = New ComponentFactory.Krypton.Navigator.KryptonNavigator()
        Me.eDKP = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.eDKPNeutralCurrent = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.RPhA = New DevComponents.Editors.DoubleInput()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.YPhA = New DevComponents.Editors.DoubleInput()
        Me.BPhPF = New DevComponents.Editors.DoubleInput()
        Me.RPhPF = New DevComponents.Editors.DoubleInput()
        Me.YPhPF = New DevComponents.Editors.DoubleInput()
        Me.BPhA = New DevComponents.Editors.DoubleInput()
        Me.PFT = New ComponentFactory.Krypton.Toolkit.KryptonCheckBox()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel6 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDCalculateB = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.NPF = New DevComponents.Editors.DoubleInput()
        Me.NeutralA = New DevComponents.Editors.DoubleInput()
        Me.KryptonLabel7 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel8 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACI_V_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ACI_P_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ACP_V_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.eDL32 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ACPF_P_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ACPF_V_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ACV_P_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.eDL41 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.BPhPFAngle = New DevComponents.Editors.DoubleInput()
        Me.YPhPFAngle = New DevComponents.Editors.DoubleInput()
        Me.RPhPFAngle = New DevComponents.Editors.DoubleInput()
        Me.eDAnswerT = New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator()
        Me.eDKPDCTR = New ComponentFactory.Krypton.Navigator.KryptonPage()
        Me.KryptonLabel9 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TR_V_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.TR_V = New DevComponents.Editors.DoubleInput()
        Me.KryptonLabel10 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel11 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TR_PH = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.KryptonLabel12 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.TR_IMP = New DevComponents.Editors.DoubleInput()
        Me.TR_KVA = New DevComponents.Editors.DoubleInput()
        Me.KryptonLabel13 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DCP_V_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem21 = New DevComponents.Editors.ComboItem()
        Me.ComboItem22 = New DevComponents.Editors.ComboItem()
        Me.eDL21 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DCP_V = New DevComponents.Editors.DoubleInput()
        Me.eDL22 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDL44 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DCP_I = New DevComponents.Editors.DoubleInput()
        Me.DCI_P_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.DCI_V_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.eDL24 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DCI_V = New DevComponents.Editors.DoubleInput()
        Me.eDL26 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DCI_P = New DevComponents.Editors.DoubleInput()
        Me.DCV_P_Unit = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.ComboItem23 = New DevComponents.Editors.ComboItem()
        Me.ComboItem24 = New DevComponents.Editors.ComboItem()
        Me.eDL28 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.eDL50 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DCV_I = New DevComponents.Editors.DoubleInput()
        Me.eDL29 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.DCV_P = New DevComponents.Editors.DoubleInput()
        Me.KryptonLabel15 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        CType(Me.eDKNPowerCalculator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKNPowerCalculator.SuspendLayout()
        CType(Me.eDKNACDCPowerCalculator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKNACDCPowerCalculator.SuspendLayout()
        CType(Me.eDKNACPower, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKNACPower.SuspendLayout()
        CType(Me.eDKNDCPower, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.eDKNDCPower.SuspendLayout()
        Me.SuspendLayout()
        '
        'ACV_P
        '
        Me.ACV_P.Location = New System.Drawing.Point(100, 30)
        Me.ACV_P.Name = "ACV_P"
        Me.ACV_P.Size = New System.Drawing.Size(100, 20)
        '
        'eDL20
        '
        Me.eDL20.Location = New System.Drawing.Point(4, 32)
        Me.eDL20.Name = "eDL20"
        Me.eDL20.Values.Text = "Power"
        '
        'ACV_PF
        '
        Me.ACV_PF.Location = New System.Drawing.Point(100, 82)
        Me.ACV_PF.Name = "ACV_PF"
        Me.ACV_PF.Size = New System.Drawing.Size(100, 20)
        '
        'eDL19
        '
        Me.eDL19.Location = New System.Drawing.Point(4, 84)
        Me.eDL19.Name = "eDL19"
        Me.eDL19.Values.Text = "Power factor"
        '
        'ACV_I
        '
        Me.ACV_I.Location = New System.Drawing.Point(100, 56)
        Me.ACV_I.Name = "ACV_I"
        Me.ACV_I.Size = New System.Drawing.Size(100, 20)
        '
        'eDL18
        '
        Me.eDL18.Location = New System.Drawing.Point(4, 58)
        Me.eDL18.Name = "eDL18"
        Me.eDL18.Values.Text = "Current"
        '
        'ACV_PH
        '
        Me.ACV_PH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACV_PH.Items.AddRange(New Object() {Me.ACVPh1, Me.ACVPh3})
        Me.ACV_PH.Location = New System.Drawing.Point(100, 4)
        Me.ACV_PH.Name = "ACV_PH"
        Me.ACV_PH.Size = New System.Drawing.Size(60, 21)
        '
        'eDL16
        '
        Me.eDL16.Location = New System.Drawing.Point(4, 6)
        Me.eDL16.Name = "eDL16"
        Me.eDL16.Values.Text = "Phase"
        '
        'eDKNACDCPowerCalculator
        '
        Me.eDKNACDCPowerCalculator.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.eDKNACDCPowerCalculator.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKNACDCPowerCalculator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDKNACDCPowerCalculator.Name = "eDKNACDCPowerCalculator"
        Me.eDKNACDCPowerCalculator.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarCheckButtonGroupOutside
        Me.eDKNACDCPowerCalculator.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDKPACPower, Me.eDKPNeutralCurrent, Me.eDKPDCTR, Me.eDKPDCPower})
        Me.eDKNACDCPowerCalculator.SelectedIndex = 0
        '
        'eDKPACPower
        '
        Me.eDKPACPower.Controls.Add(Me.eDKNACPower)
        Me.eDKPACPower.Name = "eDKPACPower"
        Me.eDKPACPower.Text = "AC"
        '
        'eDKNACPower
        '
        Me.eDKNACPower.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.eDKNACPower.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKNACPower.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDKNACPower.Name = "eDKNACPower"
        Me.eDKNACPower.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarCheckButtonGroupOutside
        Me.eDKNACPower.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDACPowerTT, Me.eDKPACCurrentT, Me.eDKPACPFT, Me.eDKPACVoltageT})
        Me.eDKNACPower.SelectedIndex = 0
        '
        'eDACPowerTT
        '
        Me.eDACPowerTT.Controls.Add(Me.eDL1)
        Me.eDACPowerTT.Controls.Add(Me.ACP_PH)
        Me.eDACPowerTT.Controls.Add(Me.eDL2)
        Me.eDACPowerTT.Controls.Add(Me.ACP_V)
        Me.eDACPowerTT.Controls.Add(Me.ACP_V_Unit)
        Me.eDACPowerTT.Controls.Add(Me.eDL3)
        Me.eDACPowerTT.Controls.Add(Me.ACP_I)
        Me.eDACPowerTT.Controls.Add(Me.eDL32)
        Me.eDACPowerTT.Controls.Add(Me.eDL4)
        Me.eDACPowerTT.Controls.Add(Me.ACP_PF)
        Me.eDACPowerTT.Name = "eDACPowerTT"
        Me.eDACPowerTT.Text = "Power"
        '
        'eDKPACCurrentT
        '
        Me.eDKPACCurrentT.Controls.Add(Me.eDL6)
        Me.eDKPACCurrentT.Controls.Add(Me.ACI_PH)
        Me.eDKPACCurrentT.Controls.Add(Me.eDL7)
        Me.eDKPACCurrentT.Controls.Add(Me.ACI_V)
        Me.eDKPACCurrentT.Controls.Add(Me.ACI_V_Unit)
        Me.eDKPACCurrentT.Controls.Add(Me.eDL9)
        Me.eDKPACCurrentT.Controls.Add(Me.ACI_P)
        Me.eDKPACCurrentT.Controls.Add(Me.ACI_P_Unit)
        Me.eDKPACCurrentT.Controls.Add(Me.eDL10)
        Me.eDKPACCurrentT.Controls.Add(Me.ACI_PF)
        Me.eDKPACCurrentT.Name = "eDKPACCurrentT"
        Me.eDKPACCurrentT.Text = "Current"
        '
        'eDKPACPFT
        '
        Me.eDKPACPFT.Controls.Add(Me.eDL11)
        Me.eDKPACPFT.Controls.Add(Me.ACPF_PH)
        Me.eDKPACPFT.Controls.Add(Me.eDL12)
        Me.eDKPACPFT.Controls.Add(Me.ACPF_V)
        Me.eDKPACPFT.Controls.Add(Me.ACPF_V_Unit)
        Me.eDKPACPFT.Controls.Add(Me.eDL13)
        Me.eDKPACPFT.Controls.Add(Me.ACPF_I)
        Me.eDKPACPFT.Controls.Add(Me.eDL38)
        Me.eDKPACPFT.Controls.Add(Me.eDL15)
        Me.eDKPACPFT.Controls.Add(Me.ACPF_P)
        Me.eDKPACPFT.Controls.Add(Me.ACPF_P_Unit)
        Me.eDKPACPFT.Name = "eDKPACPFT"
        Me.eDKPACPFT.Text = "PF"
        '
        'eDKPACVoltageT
        '
        Me.eDKPACVoltageT.Controls.Add(Me.eDL16)
        Me.eDKPACVoltageT.Controls.Add(Me.ACV_PH)
        Me.eDKPACVoltageT.Controls.Add(Me.eDL20)
        Me.eDKPACVoltageT.Controls.Add(Me.ACV_P)
        Me.eDKPACVoltageT.Controls.Add(Me.ACV_P_Unit)
        Me.eDKPACVoltageT.Controls.Add(Me.eDL18)
        Me.eDKPACVoltageT.Controls.Add(Me.ACV_I)
        Me.eDKPACVoltageT.Controls.Add(Me.eDL41)
        Me.eDKPACVoltageT.Controls.Add(Me.eDL19)
        Me.eDKPACVoltageT.Controls.Add(Me.ACV_PF)
        Me.eDKPACVoltageT.Name = "eDKPACVoltageT"
        Me.eDKPACVoltageT.Text = "Voltage"
        '
        'eDKPDCPower
        '
        Me.eDKPDCPower.Controls.Add(Me.eDKNDCPower)
        Me.eDKPDCPower.Name = "eDKPDCPower"
        Me.eDKPDCPower.Text = "DC"
        '
        'eDKNDCPower
        '
        Me.eDKNDCPower.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.eDKNDCPower.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKNDCPower.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDKNDCPower.Name = "eDKNDCPower"
        Me.eDKNDCPower.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.BarCheckButtonGroupOutside
        Me.eDKNDCPower.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDKPDCPowerT, Me.eDKPDCCurrentT, Me.eDKPDCVoltageT})
        Me.eDKNDCPower.SelectedIndex = 0
        '
        'eDKPDCPowerT
        '
        Me.eDKPDCPowerT.Controls.Add(Me.eDL21)
        Me.eDKPDCPowerT.Controls.Add(Me.DCP_V)
        Me.eDKPDCPowerT.Controls.Add(Me.DCP_V_Unit)
        Me.eDKPDCPowerT.Controls.Add(Me.eDL22)
        Me.eDKPDCPowerT.Controls.Add(Me.DCP_I)
        Me.eDKPDCPowerT.Controls.Add(Me.eDL44)
        Me.eDKPDCPowerT.Controls.Add(Me.KryptonLabel14)
        Me.eDKPDCPowerT.Name = "eDKPDCPowerT"
        Me.eDKPDCPowerT.Text = "Power"
        '
        'eDKPDCCurrentT
        '
        Me.eDKPDCCurrentT.Controls.Add(Me.eDL24)
        Me.eDKPDCCurrentT.Controls.Add(Me.DCI_V)
        Me.eDKPDCCurrentT.Controls.Add(Me.DCI_V_Unit)
        Me.eDKPDCCurrentT.Controls.Add(Me.eDL26)
        Me.eDKPDCCurrentT.Controls.Add(Me.DCI_P)
        Me.eDKPDCCurrentT.Controls.Add(Me.DCI_P_Unit)
        Me.eDKPDCCurrentT.Name = "eDKPDCCurrentT"
        Me.eDKPDCCurrentT.Text = "Current"
        '
        'eDKPDCVoltageT
        '
        Me.eDKPDCVoltageT.Controls.Add(Me.eDL29)
        Me.eDKPDCVoltageT.Controls.Add(Me.DCV_P)
        Me.eDKPDCVoltageT.Controls.Add(Me.DCV_P_Unit)
        Me.eDKPDCVoltageT.Controls.Add(Me.eDL28)
        Me.eDKPDCVoltageT.Controls.Add(Me.DCV_I)
        Me.eDKPDCVoltageT.Controls.Add(Me.eDL50)
        Me.eDKPDCVoltageT.Controls.Add(Me.KryptonLabel15)
        Me.eDKPDCVoltageT.Name = "eDKPDCVoltageT"
        Me.eDKPDCVoltageT.Text = "Voltage"
        '
        'eDL1
        '
        Me.eDL1.Location = New System.Drawing.Point(4, 6)
        Me.eDL1.Name = "eDL1"
        Me.eDL1.Values.Text = "Phase"
        '
        'eDL2
        '
        Me.eDL2.Location = New System.Drawing.Point(4, 32)
        Me.eDL2.Name = "eDL2"
        Me.eDL2.Values.Text = "Voltage"
        '
        'ACP_V
        '
        Me.ACP_V.Location = New System.Drawing.Point(100, 30)
        Me.ACP_V.Name = "ACP_V"
        Me.ACP_V.Size = New System.Drawing.Size(100, 20)
        '
        'ACP_PH
        '
        Me.ACP_PH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACP_PH.Items.AddRange(New Object() {Me.ACPPh1, Me.ACPPh3})
        Me.ACP_PH.Location = New System.Drawing.Point(100, 4)
        Me.ACP_PH.Name = "ACP_PH"
        Me.ACP_PH.Size = New System.Drawing.Size(60, 21)
        '
        'eDL3
        '
        Me.eDL3.Location = New System.Drawing.Point(4, 58)
        Me.eDL3.Name = "eDL3"
        Me.eDL3.Values.Text = "Current"
        '
        'ACP_I
        '
        Me.ACP_I.Location = New System.Drawing.Point(100, 56)
        Me.ACP_I.Name = "ACP_I"
        Me.ACP_I.Size = New System.Drawing.Size(100, 20)
        '
        'eDL4
        '
        Me.eDL4.Location = New System.Drawing.Point(4, 84)
        Me.eDL4.Name = "eDL4"
        Me.eDL4.Values.Text = "Power factor"
        '
        'ACP_PF
        '
        Me.ACP_PF.Location = New System.Drawing.Point(100, 82)
        Me.ACP_PF.Name = "ACP_PF"
        Me.ACP_PF.Size = New System.Drawing.Size(100, 20)
        '
        'eDL6
        '
        Me.eDL6.Location = New System.Drawing.Point(4, 6)
        Me.eDL6.Name = "eDL6"
        Me.eDL6.Values.Text = "Phase"
        '
        'eDL7
        '
        Me.eDL7.Location = New System.Drawing.Point(4, 32)
        Me.eDL7.Name = "eDL7"
        Me.eDL7.Values.Text = "Voltage"
        '
        'ACI_V
        '
        Me.ACI_V.Location = New System.Drawing.Point(100, 30)
        Me.ACI_V.Name = "ACI_V"
        Me.ACI_V.Size = New System.Drawing.Size(100, 20)
        '
        'ACI_PH
        '
        Me.ACI_PH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACI_PH.Items.AddRange(New Object() {Me.ACIPh1, Me.ACIPh3})
        Me.ACI_PH.Location = New System.Drawing.Point(100, 4)
        Me.ACI_PH.Name = "ACI_PH"
        Me.ACI_PH.Size = New System.Drawing.Size(60, 21)
        '
        'ACI_P
        '
        Me.ACI_P.Location = New System.Drawing.Point(100, 56)
        Me.ACI_P.Name = "ACI_P"
        Me.ACI_P.Size = New System.Drawing.Size(100, 20)
        '
        'eDL10
        '
        Me.eDL10.Location = New System.Drawing.Point(4, 84)
        Me.eDL10.Name = "eDL10"
        Me.eDL10.Values.Text = "Power factor"
        '
        'eDL9
        '
        Me.eDL9.Location = New System.Drawing.Point(4, 58)
        Me.eDL9.Name = "eDL9"
        Me.eDL9.Values.Text = "Power"
        '
        'ACI_PF
        '
        Me.ACI_PF.Location = New System.Drawing.Point(100, 82)
        Me.ACI_PF.Name = "ACI_PF"
        Me.ACI_PF.Size = New System.Drawing.Size(100, 20)
        '
        'eDL11
        '
        Me.eDL11.Location = New System.Drawing.Point(4, 6)
        Me.eDL11.Name = "eDL11"
        Me.eDL11.Values.Text = "Phase"
        '
        'eDL12
        '
        Me.eDL12.Location = New System.Drawing.Point(4, 32)
        Me.eDL12.Name = "eDL12"
        Me.eDL12.Values.Text = "Voltage"
        '
        'ACPF_V
        '
        Me.ACPF_V.Location = New System.Drawing.Point(100, 30)
        Me.ACPF_V.Name = "ACPF_V"
        Me.ACPF_V.Size = New System.Drawing.Size(100, 20)
        '
        'eDL38
        '
        Me.eDL38.Location = New System.Drawing.Point(205, 58)
        Me.eDL38.Name = "eDL38"
        Me.eDL38.Values.Text = "A"
        '
        'ACPF_PH
        '
        Me.ACPF_PH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACPF_PH.Items.AddRange(New Object() {Me.ACPFPh1, Me.ACPFPh3})
        Me.ACPF_PH.Location = New System.Drawing.Point(100, 4)
        Me.ACPF_PH.Name = "ACPF_PH"
        Me.ACPF_PH.Size = New System.Drawing.Size(60, 21)
        '
        'eDL13
        '
        Me.eDL13.Location = New System.Drawing.Point(4, 58)
        Me.eDL13.Name = "eDL13"
        Me.eDL13.Values.Text = "Current"
        '
        'ACPF_P
        '
        Me.ACPF_P.Location = New System.Drawing.Point(100, 82)
        Me.ACPF_P.Name = "ACPF_P"
        Me.ACPF_P.Size = New System.Drawing.Size(100, 20)
        '
        'ACPF_I
        '
        Me.ACPF_I.Location = New System.Drawing.Point(100, 56)
        Me.ACPF_I.Name = "ACPF_I"
        Me.ACPF_I.Size = New System.Drawing.Size(100, 20)
        '
        'eDL15
        '
        Me.eDL15.Location = New System.Drawing.Point(4, 84)
        Me.eDL15.Name = "eDL15"
        Me.eDL15.Values.Text = "Power"
        '
        'ACPPh3
        '
        Me.ACPPh3.Text = "3"
        '
        'ACPPh1
        '
        Me.ACPPh1.Text = "1"
        '
        'ACIPh3
        '
        Me.ACIPh3.Text = "3"
        '
        'ACIPh1
        '
        Me.ACIPh1.Text = "1"
        '
        'ACPFPh3
        '
        Me.ACPFPh3.Text = "3"
        '
        'ACPFPh1
        '
        Me.ACPFPh1.Text = "1"
        '
        'ACVPh1
        '
        Me.ACVPh1.Text = "1"
        '
        'ACVPh3
        '
        Me.ACVPh3.Text = "3"
        '
        'eDKNPowerCalculator
        '
        Me.eDKNPowerCalculator.Button.ButtonDisplayLogic = ComponentFactory.Krypton.Navigator.ButtonDisplayLogic.None
        Me.eDKNPowerCalculator.Button.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Navigator.ButtonSpecNavigator() {Me.eDAnswerT, Me.eDCalculateB})
        Me.eDKNPowerCalculator.Button.CloseButtonDisplay = ComponentFactory.Krypton.Navigator.ButtonDisplay.Hide
        Me.eDKNPowerCalculator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.eDKNPowerCalculator.Name = "eDKNPowerCalculator"
        Me.eDKNPowerCalculator.NavigatorMode = ComponentFactory.Krypton.Navigator.NavigatorMode.HeaderGroup
        Me.eDKNPowerCalculator.Pages.AddRange(New ComponentFactory.Krypton.Navigator.KryptonPage() {Me.eDKP})
        Me.eDKNPowerCalculator.SelectedIndex = 0
        '
        'eDKP
        '
        Me.eDKP.Controls.Add(Me.eDKNACDCPowerCalculator)
        Me.eDKP.Name = "eDKP"
        Me.eDKP.Text = "0"
        '
        'eDKPNeutralCurrent
        '
        Me.eDKPNeutralCurrent.Controls.Add(Me.PFT)
        Me.eDKPNeutralCurrent.Controls.Add(Me.KryptonLabel4)
        Me.eDKPNeutralCurrent.Controls.Add(Me.KryptonLabel5)
        Me.eDKPNeutralCurrent.Controls.Add(Me.KryptonLabel6)
        Me.eDKPNeutralCurrent.Controls.Add(Me.KryptonLabel1)
        Me.eDKPNeutralCurrent.Controls.Add(Me.RPhA)
        Me.eDKPNeutralCurrent.Controls.Add(Me.RPhPF)
        Me.eDKPNeutralCurrent.Controls.Add(Me.RPhPFAngle)
        Me.eDKPNeutralCurrent.Controls.Add(Me.KryptonLabel2)
        Me.eDKPNeutralCurrent.Controls.Add(Me.YPhA)
        Me.eDKPNeutralCurrent.Controls.Add(Me.YPhPF)
        Me.eDKPNeutralCurrent.Controls.Add(Me.YPhPFAngle)
        Me.eDKPNeutralCurrent.Controls.Add(Me.KryptonLabel3)
        Me.eDKPNeutralCurrent.Controls.Add(Me.BPhA)
        Me.eDKPNeutralCurrent.Controls.Add(Me.BPhPF)
        Me.eDKPNeutralCurrent.Controls.Add(Me.BPhPFAngle)
        Me.eDKPNeutralCurrent.Controls.Add(Me.KryptonLabel7)
        Me.eDKPNeutralCurrent.Controls.Add(Me.NeutralA)
        Me.eDKPNeutralCurrent.Controls.Add(Me.KryptonLabel8)
        Me.eDKPNeutralCurrent.Controls.Add(Me.NPF)
        Me.eDKPNeutralCurrent.Name = "eDKPNeutralCurrent"
        Me.eDKPNeutralCurrent.Text = "Neutral"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(4, 32)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Values.Text = "R"
        '
        'RPhA
        '
        Me.RPhA.Location = New System.Drawing.Point(80, 30)
        Me.RPhA.Name = "RPhA"
        Me.RPhA.Size = New System.Drawing.Size(75, 20)
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(4, 58)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Values.Text = "Y"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(4, 84)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Values.Text = "B"
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(80, 6)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Values.Text = "Current (A)"
        '
        'YPhA
        '
        Me.YPhA.Location = New System.Drawing.Point(80, 56)
        Me.YPhA.Name = "YPhA"
        Me.YPhA.Size = New System.Drawing.Size(75, 20)
        '
        'BPhPF
        '
        Me.BPhPF.Enabled = False
        Me.BPhPF.Location = New System.Drawing.Point(160, 82)
        Me.BPhPF.Name = "BPhPF"
        Me.BPhPF.Size = New System.Drawing.Size(75, 20)
        '
        'RPhPF
        '
        Me.RPhPF.Enabled = False
        Me.RPhPF.Location = New System.Drawing.Point(160, 30)
        Me.RPhPF.Name = "RPhPF"
        Me.RPhPF.Size = New System.Drawing.Size(75, 20)
        '
        'YPhPF
        '
        Me.YPhPF.Enabled = False
        Me.YPhPF.Location = New System.Drawing.Point(160, 56)
        Me.YPhPF.Name = "YPhPF"
        Me.YPhPF.Size = New System.Drawing.Size(75, 20)
        '
        'BPhA
        '
        Me.BPhA.Location = New System.Drawing.Point(80, 82)
        Me.BPhA.Name = "BPhA"
        Me.BPhA.Size = New System.Drawing.Size(75, 20)
        '
        'PFT
        '
        Me.PFT.Location = New System.Drawing.Point(4, 4)
        Me.PFT.Name = "PFT"
        Me.PFT.Values.Text = "With PF"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(160, 6)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Values.Text = "PF"
        '
        'KryptonLabel6
        '
        Me.KryptonLabel6.Location = New System.Drawing.Point(240, 6)
        Me.KryptonLabel6.Name = "KryptonLabel6"
        Me.KryptonLabel6.Values.Text = "PF angle (°)"
        '
        'eDCalculateB
        '
        Me.eDCalculateB.Text = "Calculate"
        '
        'NPF
        '
        Me.NPF.Enabled = False
        Me.NPF.Location = New System.Drawing.Point(240, 108)
        Me.NPF.Name = "NPF"
        Me.NPF.Size = New System.Drawing.Size(75, 20)
        '
        'NeutralA
        '
        Me.NeutralA.Enabled = False
        Me.NeutralA.Location = New System.Drawing.Point(80, 108)
        Me.NeutralA.Name = "NeutralA"
        Me.NeutralA.Size = New System.Drawing.Size(75, 20)
        '
        'KryptonLabel7
        '
        Me.KryptonLabel7.Location = New System.Drawing.Point(4, 110)
        Me.KryptonLabel7.Name = "KryptonLabel7"
        Me.KryptonLabel7.Values.Text = "Neutral (A)"
        '
        'KryptonLabel8
        '
        Me.KryptonLabel8.Location = New System.Drawing.Point(160, 110)
        Me.KryptonLabel8.Name = "KryptonLabel8"
        Me.KryptonLabel8.Values.Text = "Neutral PF"
        '
        'ACI_V_Unit
        '
        Me.ACI_V_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACI_V_Unit.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2})
        Me.ACI_V_Unit.Location = New System.Drawing.Point(205, 30)
        Me.ACI_V_Unit.Name = "ACI_V_Unit"
        Me.ACI_V_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "kV"
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Volt"
        '
        'ACI_P_Unit
        '
        Me.ACI_P_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACI_P_Unit.Items.AddRange(New Object() {Me.ComboItem3, Me.ComboItem4})
        Me.ACI_P_Unit.Location = New System.Drawing.Point(205, 56)
        Me.ACI_P_Unit.Name = "ACI_P_Unit"
        Me.ACI_P_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "kW"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Watt"
        '
        'ACP_V_Unit
        '
        Me.ACP_V_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACP_V_Unit.Items.AddRange(New Object() {Me.ComboItem7, Me.ComboItem8})
        Me.ACP_V_Unit.Location = New System.Drawing.Point(205, 30)
        Me.ACP_V_Unit.Name = "ACP_V_Unit"
        Me.ACP_V_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Volt"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "kV"
        '
        'eDL32
        '
        Me.eDL32.Location = New System.Drawing.Point(205, 58)
        Me.eDL32.Name = "eDL32"
        Me.eDL32.Values.Text = "A"
        '
        'ACPF_P_Unit
        '
        Me.ACPF_P_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACPF_P_Unit.Items.AddRange(New Object() {Me.ComboItem5, Me.ComboItem6})
        Me.ACPF_P_Unit.Location = New System.Drawing.Point(205, 82)
        Me.ACPF_P_Unit.Name = "ACPF_P_Unit"
        Me.ACPF_P_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Watt"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "kW"
        '
        'ACPF_V_Unit
        '
        Me.ACPF_V_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACPF_V_Unit.Items.AddRange(New Object() {Me.ComboItem9, Me.ComboItem10})
        Me.ACPF_V_Unit.Location = New System.Drawing.Point(205, 30)
        Me.ACPF_V_Unit.Name = "ACPF_V_Unit"
        Me.ACPF_V_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "Volt"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "kV"
        '
        'ACV_P_Unit
        '
        Me.ACV_P_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ACV_P_Unit.Items.AddRange(New Object() {Me.ComboItem11, Me.ComboItem12})
        Me.ACV_P_Unit.Location = New System.Drawing.Point(205, 30)
        Me.ACV_P_Unit.Name = "ACV_P_Unit"
        Me.ACV_P_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "Watt"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "kW"
        '
        'eDL41
        '
        Me.eDL41.Location = New System.Drawing.Point(205, 58)
        Me.eDL41.Name = "eDL41"
        Me.eDL41.Values.Text = "A"
        '
        'BPhPFAngle
        '
        Me.BPhPFAngle.Enabled = False
        Me.BPhPFAngle.Location = New System.Drawing.Point(240, 82)
        Me.BPhPFAngle.Name = "BPhPFAngle"
        Me.BPhPFAngle.Size = New System.Drawing.Size(75, 20)
        '
        'YPhPFAngle
        '
        Me.YPhPFAngle.Enabled = False
        Me.YPhPFAngle.Location = New System.Drawing.Point(240, 56)
        Me.YPhPFAngle.Name = "YPhPFAngle"
        Me.YPhPFAngle.Size = New System.Drawing.Size(75, 20)
        '
        'RPhPFAngle
        '
        Me.RPhPFAngle.Enabled = False
        Me.RPhPFAngle.Location = New System.Drawing.Point(240, 30)
        Me.RPhPFAngle.Name = "RPhPFAngle"
        Me.RPhPFAngle.Size = New System.Drawing.Size(75, 20)
        '
        'eDAnswerT
        '
        Me.eDAnswerT.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.eDAnswerT.Text = "Result = "
        '
        'eDKPDCTR
        '
        Me.eDKPDCTR.Controls.Add(Me.KryptonLabel9)
        Me.eDKPDCTR.Controls.Add(Me.TR_KVA)
        Me.eDKPDCTR.Controls.Add(Me.KryptonLabel13)
        Me.eDKPDCTR.Controls.Add(Me.KryptonLabel10)
        Me.eDKPDCTR.Controls.Add(Me.TR_V)
        Me.eDKPDCTR.Controls.Add(Me.TR_V_Unit)
        Me.eDKPDCTR.Controls.Add(Me.KryptonLabel11)
        Me.eDKPDCTR.Controls.Add(Me.TR_PH)
        Me.eDKPDCTR.Controls.Add(Me.KryptonLabel12)
        Me.eDKPDCTR.Controls.Add(Me.TR_IMP)
        Me.eDKPDCTR.Name = "eDKPDCTR"
        Me.eDKPDCTR.Text = "Transformer"
        '
        'KryptonLabel9
        '
        Me.KryptonLabel9.Location = New System.Drawing.Point(4, 6)
        Me.KryptonLabel9.Name = "KryptonLabel9"
        Me.KryptonLabel9.Values.Text = "Rating"
        '
        'TR_V_Unit
        '
        Me.TR_V_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TR_V_Unit.Items.AddRange(New Object() {Me.ComboItem13, Me.ComboItem14})
        Me.TR_V_Unit.Location = New System.Drawing.Point(205, 30)
        Me.TR_V_Unit.Name = "TR_V_Unit"
        Me.TR_V_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "kV"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "Volt"
        '
        'TR_V
        '
        Me.TR_V.Location = New System.Drawing.Point(100, 30)
        Me.TR_V.Name = "TR_V"
        Me.TR_V.Size = New System.Drawing.Size(100, 20)
        '
        'KryptonLabel10
        '
        Me.KryptonLabel10.Location = New System.Drawing.Point(4, 32)
        Me.KryptonLabel10.Name = "KryptonLabel10"
        Me.KryptonLabel10.Values.Text = "Voltage"
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Location = New System.Drawing.Point(4, 58)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Values.Text = "Phase"
        '
        'TR_PH
        '
        Me.TR_PH.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TR_PH.Items.AddRange(New Object() {Me.ComboItem15, Me.ComboItem16})
        Me.TR_PH.Location = New System.Drawing.Point(100, 56)
        Me.TR_PH.Name = "TR_PH"
        Me.TR_PH.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "1"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "3"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Location = New System.Drawing.Point(4, 84)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Values.Text = "Impedance (%)"
        '
        'TR_IMP
        '
        Me.TR_IMP.Location = New System.Drawing.Point(100, 82)
        Me.TR_IMP.Name = "TR_IMP"
        Me.TR_IMP.Size = New System.Drawing.Size(100, 20)
        '
        'TR_KVA
        '
        Me.TR_KVA.Location = New System.Drawing.Point(100, 4)
        Me.TR_KVA.Name = "TR_KVA"
        Me.TR_KVA.Size = New System.Drawing.Size(100, 20)
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Location = New System.Drawing.Point(205, 6)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Values.Text = "kVA"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Location = New System.Drawing.Point(4, 58)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Values.Text = "P = V × I"
        '
        'DCP_V_Unit
        '
        Me.DCP_V_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DCP_V_Unit.Items.AddRange(New Object() {Me.ComboItem21, Me.ComboItem22})
        Me.DCP_V_Unit.Location = New System.Drawing.Point(205, 4)
        Me.DCP_V_Unit.Name = "DCP_V_Unit"
        Me.DCP_V_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem21
        '
        Me.ComboItem21.Text = "Volt"
        '
        'ComboItem22
        '
        Me.ComboItem22.Text = "kV"
        '
        'eDL21
        '
        Me.eDL21.Location = New System.Drawing.Point(4, 6)
        Me.eDL21.Name = "eDL21"
        Me.eDL21.Values.Text = "Voltage"
        '
        'DCP_V
        '
        Me.DCP_V.Location = New System.Drawing.Point(100, 4)
        Me.DCP_V.Name = "DCP_V"
        Me.DCP_V.Size = New System.Drawing.Size(100, 20)
        '
        'eDL22
        '
        Me.eDL22.Location = New System.Drawing.Point(4, 32)
        Me.eDL22.Name = "eDL22"
        Me.eDL22.Values.Text = "Current"
        '
        'eDL44
        '
        Me.eDL44.Location = New System.Drawing.Point(205, 32)
        Me.eDL44.Name = "eDL44"
        Me.eDL44.Values.Text = "A"
        '
        'DCP_I
        '
        Me.DCP_I.Location = New System.Drawing.Point(100, 30)
        Me.DCP_I.Name = "DCP_I"
        Me.DCP_I.Size = New System.Drawing.Size(100, 20)
        '
        'DCI_P_Unit
        '
        Me.DCI_P_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DCI_P_Unit.Items.AddRange(New Object() {Me.ComboItem17, Me.ComboItem18})
        Me.DCI_P_Unit.Location = New System.Drawing.Point(205, 30)
        Me.DCI_P_Unit.Name = "DCI_P_Unit"
        Me.DCI_P_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "Watt"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "kW"
        '
        'DCI_V_Unit
        '
        Me.DCI_V_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DCI_V_Unit.Items.AddRange(New Object() {Me.ComboItem19, Me.ComboItem20})
        Me.DCI_V_Unit.Location = New System.Drawing.Point(205, 4)
        Me.DCI_V_Unit.Name = "DCI_V_Unit"
        Me.DCI_V_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "Volt"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "kV"
        '
        'eDL24
        '
        Me.eDL24.Location = New System.Drawing.Point(4, 6)
        Me.eDL24.Name = "eDL24"
        Me.eDL24.Values.Text = "Voltage"
        '
        'DCI_V
        '
        Me.DCI_V.Location = New System.Drawing.Point(100, 4)
        Me.DCI_V.Name = "DCI_V"
        Me.DCI_V.Size = New System.Drawing.Size(100, 20)
        '
        'eDL26
        '
        Me.eDL26.Location = New System.Drawing.Point(4, 32)
        Me.eDL26.Name = "eDL26"
        Me.eDL26.Values.Text = "Power"
        '
        'DCI_P
        '
        Me.DCI_P.Location = New System.Drawing.Point(100, 30)
        Me.DCI_P.Name = "DCI_P"
        Me.DCI_P.Size = New System.Drawing.Size(100, 20)
        '
        'DCV_P_Unit
        '
        Me.DCV_P_Unit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DCV_P_Unit.Items.AddRange(New Object() {Me.ComboItem23, Me.ComboItem24})
        Me.DCV_P_Unit.Location = New System.Drawing.Point(205, 4)
        Me.DCV_P_Unit.Name = "DCV_P_Unit"
        Me.DCV_P_Unit.Size = New System.Drawing.Size(60, 21)
        '
        'ComboItem23
        '
        Me.ComboItem23.Text = "Watt"
        '
        'ComboItem24
        '
        Me.ComboItem24.Text = "kW"
        '
        'eDL28
        '
        Me.eDL28.Location = New System.Drawing.Point(4, 32)
        Me.eDL28.Name = "eDL28"
        Me.eDL28.Values.Text = "Current"
        '
        'eDL50
        '
        Me.eDL50.Location = New System.Drawing.Point(205, 32)
        Me.eDL50.Name = "eDL50"
        Me.eDL50.Values.Text = "A"
        '
        'DCV_I
        '
        Me.DCV_I.Location = New System.Drawing.Point(100, 30)
        Me.DCV_I.Name = "DCV_I"
        Me.DCV_I.Size = New System.Drawing.Size(100, 20)
        '
        'eDL29
        '
        Me.eDL29.Location = New System.Drawing.Point(4, 6)
        Me.eDL29.Name = "eDL29"
        Me.eDL29.Values.Text = "Power"
        '
        'DCV_P
        '
        Me.DCV_P.Location = New System.Drawing.Point(100, 4)
        Me.DCV_P.Name = "DCV_P"
        Me.DCV_P.Size = New System.Drawing.Size(100, 20)
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.Location = New System.Drawing.Point(4, 58)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Values.Text = "V = P ÷ I"
        '
        'eDACDCPowerCalculatorF
        '
        Me.ClientSize = New System.Drawing.Size(330, 210)
        Me.Controls.Add(Me.eDKNPowerCalculator)
        Me.Name = "eDACDCPowerCalculatorF"
        Me.Text = "dradaRio - Power Calculator"
        CType(Me.eDKNPowerCalculator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKNPowerCalculator.ResumeLayout(False)
        CType(Me.eDKNACDCPowerCalculator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKNACDCPowerCalculator.ResumeLayout(False)
        CType(Me.eDKNACPower, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKNACPower.ResumeLayout(False)
        CType(Me.eDKNDCPower, System.ComponentModel.ISupportInitialize).EndInit()
        Me.eDKNDCPower.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents eDHighlighter As DevComponents.DotNetBar.Validator.Highlighter
    Friend WithEvents eDTooltip As DevComponents.DotNetBar.SuperTooltip
    Friend WithEvents ACV_P As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL20 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACV_PF As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL19 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACV_I As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL18 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACV_PH As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents eDL16 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDKNACDCPowerCalculator As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDKPACPower As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKNACPower As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDACPowerTT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPACCurrentT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPACPFT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPACVoltageT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPDCPower As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKNDCPower As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDKPDCPowerT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPDCCurrentT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPDCVoltageT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDL1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDL2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACP_V As DevComponents.Editors.DoubleInput
    Friend WithEvents ACP_PH As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents eDL3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACP_I As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACP_PF As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDL7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACI_V As DevComponents.Editors.DoubleInput
    Friend WithEvents ACI_PH As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ACI_P As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDL9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACI_PF As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDL12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACPF_V As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL38 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACPF_PH As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents eDL13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACPF_P As DevComponents.Editors.DoubleInput
    Friend WithEvents ACPF_I As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACPPh3 As DevComponents.Editors.ComboItem
    Friend WithEvents ACPPh1 As DevComponents.Editors.ComboItem
    Friend WithEvents ACIPh3 As DevComponents.Editors.ComboItem
    Friend WithEvents ACIPh1 As DevComponents.Editors.ComboItem
    Friend WithEvents ACPFPh3 As DevComponents.Editors.ComboItem
    Friend WithEvents ACPFPh1 As DevComponents.Editors.ComboItem
    Friend WithEvents ACVPh1 As DevComponents.Editors.ComboItem
    Friend WithEvents ACVPh3 As DevComponents.Editors.ComboItem
    Friend WithEvents eDKNPowerCalculator As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDKP As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPNeutralCurrent As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents RPhA As DevComponents.Editors.DoubleInput
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents YPhA As DevComponents.Editors.DoubleInput
    Friend WithEvents BPhPF As DevComponents.Editors.DoubleInput
    Friend WithEvents RPhPF As DevComponents.Editors.DoubleInput
    Friend WithEvents YPhPF As DevComponents.Editors.DoubleInput
    Friend WithEvents BPhA As DevComponents.Editors.DoubleInput
    Friend WithEvents PFT As ComponentFactory.Krypton.Toolkit.KryptonCheckBox
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDCalculateB As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents NPF As DevComponents.Editors.DoubleInput
    Friend WithEvents NeutralA As DevComponents.Editors.DoubleInput
    Friend WithEvents KryptonLabel7 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACI_V_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ACI_P_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ACP_V_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents eDL32 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ACPF_P_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ACPF_V_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ACV_P_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents eDL41 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents BPhPFAngle As DevComponents.Editors.DoubleInput
    Friend WithEvents YPhPFAngle As DevComponents.Editors.DoubleInput
    Friend WithEvents RPhPFAngle As DevComponents.Editors.DoubleInput
    Friend WithEvents eDAnswerT As ComponentFactory.Krypton.Navigator.ButtonSpecNavigator
    Friend WithEvents eDKPDCTR As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents KryptonLabel9 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents TR_V_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents TR_V As DevComponents.Editors.DoubleInput
    Friend WithEvents KryptonLabel10 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel11 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents TR_PH As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents KryptonLabel12 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents TR_IMP As DevComponents.Editors.DoubleInput
    Friend WithEvents TR_KVA As DevComponents.Editors.DoubleInput
    Friend WithEvents KryptonLabel13 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel14 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DCP_V_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem21 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem22 As DevComponents.Editors.ComboItem
    Friend WithEvents eDL21 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DCP_V As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL22 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDL44 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DCP_I As DevComponents.Editors.DoubleInput
    Friend WithEvents DCI_P_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents DCI_V_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents eDL24 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DCI_V As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL26 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DCI_P As DevComponents.Editors.DoubleInput
    Friend WithEvents DCV_P_Unit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem23 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem24 As DevComponents.Editors.ComboItem
    Friend WithEvents eDL28 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents eDL50 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DCV_I As DevComponents.Editors.DoubleInput
    Friend WithEvents eDL29 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents DCV_P As DevComponents.Editors.DoubleInput
    Friend WithEvents KryptonLabel15 As ComponentFactory.Krypton.Toolkit.KryptonLabel
End Class
