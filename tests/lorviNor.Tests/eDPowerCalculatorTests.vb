Imports System.Reflection
Imports ComponentFactory.Krypton.Navigator
Imports DevComponents.Editors

''' <summary>
''' The power calculator: each job runs through eDCalculateB's own handler on the real
''' form, with the pages selected and the inputs filled as a user would.
''' </summary>
Public Class eDPowerCalculatorTests

    ''' <summary>Makes the form, selects the outer page (the inner ones start on their first), runs the body.</summary>
    Private Shared Sub OnPage(eDPage As Func(Of eDACDCPowerCalculatorF, KryptonPage), eDBody As Action(Of eDACDCPowerCalculatorF))
        OnUi(Sub()
                 ' Each test gets a fresh form, built on the UI thread and disposed when the body
                 ' ends, so every input starts from its default.
                 Using f As New eDACDCPowerCalculatorF
                     ' Only the outer page is chosen here; a body switches its inner navigator
                     ' itself before calculating on a later inner page.
                     f.eDKNACDCPowerCalculator.SelectedPage = eDPage(f)
                     eDBody(f)
                 End Using
             End Sub)
    End Sub

    ''' <summary>Types the values into the inputs, picks the combo items by index and clicks Calculate; returns caption and result.</summary>
    Private Shared Function Calc(f As eDACDCPowerCalculatorF, ParamArray eDSet() As Object) As String
        ' eDSet is read as control/value pairs: a DoubleInput takes the value as its Value, and
        ' any other control is cast to ComboBox and takes it as SelectedIndex.
        For i = 0 To eDSet.Length - 1 Step 2
            If TypeOf eDSet(i) Is DoubleInput Then DirectCast(eDSet(i), DoubleInput).Value = eDSet(i + 1) Else DirectCast(eDSet(i), ComboBox).SelectedIndex = eDSet(i + 1)
        Next
        ' The private click handler is found by reflection and called with the button as sender,
        ' so the calculation runs as a click would run it.
        GetType(eDACDCPowerCalculatorF).GetMethod("eDCalculateB_Click", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, {f.eDCalculateB, EventArgs.Empty})
        ' Caption and result are joined with nothing between, which is why an error is expected as
        ' "#Input Error0".
        Return f.eDAnswerT.Text & f.eDKP.Text
    End Function

    <Fact>
    Public Sub ACPowerCurrentPFAndVoltage()
        OnPage(Function(f) f.eDKPACPower,
               Sub(f)
                   ' With the phase choice the form starts with, 230 × 10 × 0.8 = 1840 W.
                   Assert.Equal("AC Power (Watt) = 1840", Calc(f, f.ACP_V, 230, f.ACP_I, 10, f.ACP_PF, 0.8))
                   ' Inputs carry over between calls, so I = 10 and PF = 0.8 remain; phase index 1
                   ' adds √3 and voltage unit 1 reads kV: √3 × 415 × 10 × 0.8 ≈ 5750.4 W, shown as
                   ' 5.750409 KW.
                   Assert.Equal("AC Power (KW) = 5.750409", Calc(f, f.ACP_PH, 1, f.ACP_V, 0.415, f.ACP_V_Unit, 1))
                   f.eDKNACPower.SelectedPage = f.eDKPACCurrentT
                   ' 10000 / (√3 × 415 × 0.8) ≈ 17.39 A; the next three calls change one unit at a
                   ' time (kV, then kW, then V again) and must give the same current.
                   Assert.Equal("AC Current (Amp) = 17.39", Calc(f, f.ACI_PH, 1, f.ACI_V, 415, f.ACI_P, 10000, f.ACI_PF, 0.8))
                   Assert.Equal("AC Current (Amp) = 17.39", Calc(f, f.ACI_V, 0.415, f.ACI_V_Unit, 1))
                   Assert.Equal("AC Current (Amp) = 17.39", Calc(f, f.ACI_P, 10, f.ACI_P_Unit, 1))
                   Assert.Equal("AC Current (Amp) = 17.39", Calc(f, f.ACI_V, 415, f.ACI_V_Unit, 0))
                   f.eDKNACPower.SelectedPage = f.eDKPACPFT
                   ' 5750 / (√3 × 415 × 10) ≈ 0.80, with the power given in kW by unit index 1.
                   Assert.Equal("AC PF = 0.8", Calc(f, f.ACPF_PH, 1, f.ACPF_V, 415, f.ACPF_I, 10, f.ACPF_P, 5.75, f.ACPF_P_Unit, 1))
                   f.eDKNACPower.SelectedPage = f.eDKPACVoltageT
                   ' 1840 / (10 × 0.8) = 230 V; the next call gives the power in kW, and the
                   ' answer's unit follows it to kV.
                   Assert.Equal("AC Voltage (Volt) = 230", Calc(f, f.ACV_P, 1840, f.ACV_I, 10, f.ACV_PF, 0.8))
                   Assert.Equal("AC Voltage (kV) = 0.23", Calc(f, f.ACV_P, 1.84, f.ACV_P_Unit, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub NeutralCurrentWithoutAndWithPowerFactors()
        OnPage(Function(f) f.eDKPNeutralCurrent,
               Sub(f)
                   ' Without power factors the currents are taken 120° apart, so 10 A and 10 A
                   ' with the third phase at zero sum to 10 A.
                   Assert.Equal("Neutral Current (Amp) = 10", Calc(f, f.RPhA, 10, f.YPhA, 10, f.BPhA, 0))
                   f.PFT.Checked = True
                   ' PF 0.8 turns each current by acos 0.8 ≈ 36.87°; equal turns keep the
                   ' magnitude at 10 and leave the sum near −96.87°, whose cosine is the 0.12
                   ' shown.
                   Assert.Equal("Neutral Current (Amp) = Magnitude: 10 PF:0.12", Calc(f, f.RPhPF, 0.8, f.YPhPF, 0.8, f.BPhPF, 0.8))
                   ' 120° plus 36.87°, compared to two decimal places.
                   Assert.Equal(156.87, f.YPhPFAngle.Value, 2)
               End Sub)
    End Sub

    <Fact>
    Public Sub TransformerShortCircuitCurrent()
        OnPage(Function(f) f.eDKPDCTR,
               Sub(f)
                   ' 1000 / (√3 × 0.415 × 0.05) ≈ 27824 A, shown as 27.82 kA; on this page unit
                   ' index 1 reads 415 as volts.
                   Assert.Equal("Short Circuit Current (kA) = 27.82", Calc(f, f.TR_KVA, 1000, f.TR_PH, 1, f.TR_V, 0.415, f.TR_IMP, 5))
                   Assert.Equal("Short Circuit Current (kA) = 27.82", Calc(f, f.TR_V, 415, f.TR_V_Unit, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub DCPowerCurrentAndVoltage()
        OnPage(Function(f) f.eDKPDCPower,
               Sub(f)
                   Assert.Equal("DC Power (Watt) = 120", Calc(f, f.DCP_V, 24, f.DCP_I, 5))
                   Assert.Equal("DC Power (KW) = 0.12", Calc(f, f.DCP_V, 0.024, f.DCP_V_Unit, 1))
                   f.eDKNDCPower.SelectedPage = f.eDKPDCCurrentT
                   ' 2000 / 220 ≈ 9.091 A, and each later call, whatever units it picks, must give
                   ' the same.
                   Assert.Equal("DC Current (Amp) = 9.091", Calc(f, f.DCI_V, 220, f.DCI_P, 2000))
                   Assert.Equal("DC Current (Amp) = 9.091", Calc(f, f.DCI_V, 0.22, f.DCI_V_Unit, 1))
                   Assert.Equal("DC Current (Amp) = 9.091", Calc(f, f.DCI_P, 2, f.DCI_P_Unit, 1))
                   Assert.Equal("DC Current (Amp) = 9.091", Calc(f, f.DCI_V, 220, f.DCI_V_Unit, 0))
                   f.eDKNDCPower.SelectedPage = f.eDKPDCVoltageT
                   Assert.Equal("DC Voltage (Volt) = 24", Calc(f, f.DCV_P, 120, f.DCV_I, 5))
                   Assert.Equal("DC Voltage (kV) = 0.024", Calc(f, f.DCV_P, 0.12, f.DCV_P_Unit, 1))
               End Sub)
    End Sub

    <Fact>
    Public Sub ZeroOrMissingInputShowsInputError()
        OnPage(Function(f) f.eDKPACPower,
               Sub(f)
                   ' Current is never set on this fresh form, so the input is refused and the
                   ' result field shows 0.
                   Assert.Equal("#Input Error0", Calc(f, f.ACP_V, 230, f.ACP_PF, 0.8))
                   ' Voltage and PF carry over and current is now 10, but phase index −1 leaves no
                   ' phase chosen, which is refused the same way.
                   Assert.Equal("#Input Error0", Calc(f, f.ACP_I, 10, f.ACP_PH, -1))
               End Sub)
    End Sub

    <Fact>
    Public Sub PFTSwitchesThePhasePowerFactorInputs()
        OnPage(Function(f) f.eDKPNeutralCurrent,
               Sub(f)
                   Dim eDPFs = {f.RPhPF, f.YPhPF, f.BPhPF}
                   Assert.All(eDPFs, Sub(d) Assert.False(d.Enabled))
                   f.PFT.Checked = True
                   Assert.All(eDPFs, Sub(d) Assert.True(d.Enabled))
                   ' Once PFT enables them, PF inputs left at zero make the calculation refuse its
                   ' input even with all three currents set.
                   Assert.Equal("#Input Error0", Calc(f, f.RPhA, 10, f.YPhA, 10, f.BPhA, 10))
                   f.PFT.Checked = False
                   Assert.All(eDPFs, Sub(d) Assert.False(d.Enabled))
               End Sub)
    End Sub

    <Fact>
    Public Sub UncalledRoutinesMatchTheirWorkedExamples()
        ' These routines are called directly, not through the form; a Double third argument is an
        ' absolute tolerance.
        Assert.Equal(22.02, dradaRioACVoltageDrop(240, 100, 0.1, 0.8, 0.05, 1), 0.005)
        ' 10 × (1 + 0.00393 × (70 − 20)) = 11.965, within 0.01 of 11.97.
        Assert.Equal(11.97, dradaRioResistanceTemperature(20, 70, 10, 0, 0.00393), 0.01)
        Assert.Equal(14.01, dradaRioEarthingSTRIPResistance(100, 10, 6, 1), 0.005)
        Assert.Equal(0.62, dradaRioEarthingSTRIPHeatDissArea(10, 25, 6, 1), 0.0005)
        Assert.Equal(31.4, dradaRioEarthingRODCABLEWIREResistance(100, 3, 16, 1), 0.05)
        Assert.Equal(0.151, dradaRioEarthingRODCABLEWIREHeatDissArea(16, 3, 1), 0.0005)
        Assert.Equal(52.2, dradaRioEarthingPlateResistance(100, 600, 600, 1), 0.05)
        ' Two faces of 0.6 × 0.6 m give 2 × 0.36 = 0.72 m².
        Assert.Equal(0.72, dradaRioEarthingPlateHeatDissArea(600, 600, 1), 0.0005)
        Assert.Equal(26.6, dradaRioEarthingPIPERODResistance(100, 3000, 40, 1), 0.05)
        Assert.Equal(0.339, dradaRioEarthingPIPERODHeatDissArea(40, 3000, 10, 1), 0.0005)
    End Sub

End Class
