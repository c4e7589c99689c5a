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
    Friend WithEvents eDKPACCurentT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPACPFT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPACVoltageT As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKPDCPower As ComponentFactory.Krypton.Navigator.KryptonPage
    Friend WithEvents eDKNDCPower As ComponentFactory.Krypton.Navigator.KryptonNavigator
    Friend WithEvents eDKPDCVoltageTT As ComponentFactory.Krypton.Navigator.KryptonPage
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
