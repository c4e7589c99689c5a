' Calculates one electrical quantity from the inputs on whichever calculator page is open and
' writes it to the result box eDKP, with a caption in eDAnswerT. The click handler first picks a
' branch by the name of the outer navigator's selected page, and for the AC and DC pages also by
' the inner navigator's page. Each branch checks its page's inputs with InputValidityCheck before
' computing anything. Unit selections are converted to volts, watts or kilowatts before the
' eDPanelGlobal helper is called, and results are scaled back for display. The neutral-current and
' transformer branches compute their results inline instead.
Partial Public Class eDACDCPowerCalculatorF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub eDCalculateB_Click(sender As Object, e As EventArgs) Handles eDCalculateB.Click
        ' Resets the result to 0 first, so any unit combination that matches no branch below
        ' leaves 0 showing. The Integer is turned into the text "0" by implicit conversion, which
        ' needs Option Strict Off.
        eDKP.Text = 0
        eDAnswerT.Text = "Calculating..."
        ' Branch names must match the page Name properties exactly. A page with any other name
        ' falls through and leaves "Calculating..." with 0.
        Select Case eDKNACDCPowerCalculator.SelectedPage.Name
            Case "eDKPACPower"
                Select Case eDKNACPower().SelectedPage.Name
                    Case "eDACPowerTT"
                        ' Validates only the inner AC page that is open, not the whole outer page.
                        ' Failure stops before any helper is called.
                        If Not InputValidityCheck(eDKNACPower.SelectedPage) Then
                            eDAnswerT.Text = "#Input Error"
                            eDKP.Text = 0
                            Exit Sub
                        End If
                        If ACP_V_Unit.Text = "kV" Then
                            ' The kV value is scaled to volts, so the helper returns watts. The
                            ' format gives at most three decimals and at least one integer digit,
                            ' so 12.34567 becomes "12.346".
                            eDKP.Text = (eDPanelGlobal.dradaRioACPower(ACP_PH.Text, ACP_V.Value * 1000, ACP_I.Value, ACP_PF.Value)).ToString("########0.###")
                            ' The text is converted to a number, divided and stored back as text,
                            ' so "2500" becomes "2.5", shown as kW.
                            eDKP.Text /= 1000
                            eDAnswerT.Text = "AC Power (KW) = "
                        Else
                            eDKP.Text = (eDPanelGlobal.dradaRioACPower(ACP_PH.Text, ACP_V.Value, ACP_I.Value, ACP_PF.Value)).ToString("########0.###")
                            eDAnswerT.Text = "AC Power (Watt) = "
                        End If

                    Case "eDKPACCurrentT"
                        If Not InputValidityCheck(eDKNACPower.SelectedPage) Then
                            eDAnswerT.Text = "#Input Error"
                            eDKP.Text = 0
                            Exit Sub
                        End If
                        eDAnswerT.Text = "AC Current (Amp) = "
                        ' All four unit pairs pass power in kilowatts with the "KW" flag and
                        ' voltage in volts.
                        If ACI_V_Unit.Text = "kV" And ACI_P_Unit.Text = "kW" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioACCurrent("KW", ACI_P.Value, ACI_PH.Text, ACI_V.Value * 1000, ACI_PF.Value)).ToString("########0.###")
                        ElseIf ACI_V_Unit.Text = "Volt" And ACI_P_Unit.Text = "kW" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioACCurrent("KW", ACI_P.Value, ACI_PH.Text, ACI_V.Value, ACI_PF.Value)).ToString("########0.###")
                        ElseIf ACI_V_Unit.Text = "kV" And ACI_P_Unit.Text = "Watt" Then
                            ' Watt input is divided down to kW, so 500 W is passed as 0.5.
                            eDKP.Text = (eDPanelGlobal.dradaRioACCurrent("KW", ACI_P.Value / 1000, ACI_PH.Text, ACI_V.Value * 1000, ACI_PF.Value)).ToString("########0.###")
                        ElseIf ACI_V_Unit.Text = "Volt" And ACI_P_Unit.Text = "Watt" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioACCurrent("KW", ACI_P.Value / 1000, ACI_PH.Text, ACI_V.Value, ACI_PF.Value)).ToString("########0.###")
                        End If

                    Case "eDKPACPFT"

                        If Not InputValidityCheck(eDKNACPower.SelectedPage) Then
                            eDAnswerT.Text = "#Input Error"
                            eDKP.Text = 0
                            Exit Sub
                        End If
                        eDAnswerT.Text = "AC PF = "
                        If ACPF_V_Unit.Text = "kV" And ACPF_P_Unit.Text = "kW" Then
                            ' The power factor helper gets volts and watts, so each kV or kW input
                            ' is multiplied by 1000.
                            eDKP.Text = (eDPanelGlobal.dradaRioACPowerFactor(ACPF_PH.Text, ACPF_V.Value * 1000, ACPF_I.Value, ACPF_P.Value * 1000)).ToString("########0.###")
                        ElseIf ACPF_V_Unit.Text = "Volt" And ACPF_P_Unit.Text = "kW" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioACPowerFactor(ACPF_PH.Text, ACPF_V.Value, ACPF_I.Value, ACPF_P.Value * 1000)).ToString("########0.###")
                        ElseIf ACPF_V_Unit.Text = "kV" And ACPF_P_Unit.Text = "Watt" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioACPowerFactor(ACPF_PH.Text, ACPF_V.Value * 1000, ACPF_I.Value, ACPF_P.Value)).ToString("########0.###")
                        ElseIf ACPF_V_Unit.Text = "Volt" And ACPF_P_Unit.Text = "Watt" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioACPowerFactor(ACPF_PH.Text, ACPF_V.Value, ACPF_I.Value, ACPF_P.Value)).ToString("########0.###")
                        End If

                    Case "eDKPACVoltageT"
                        If Not InputValidityCheck(eDKNACPower.SelectedPage) Then
                            eDAnswerT.Text = "#Input Error"
                            eDKP.Text = 0
                            Exit Sub
                        End If
                        If ACV_P_Unit.Text = "Watt" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioACVoltage(ACV_PH.Text, ACV_P.Value, ACV_I.Value, ACV_PF.Value)).ToString("########0.###")
                            eDAnswerT.Text = "AC Voltage (Volt) = "
                        Else
                            ' Power is converted to watts, so the helper returns volts, which the
                            ' next line turns into kV. For example, 10 kW is passed as 10000.
                            eDKP.Text = (eDPanelGlobal.dradaRioACVoltage(ACV_PH.Text, ACV_P.Value * 1000, ACV_I.Value, ACV_PF.Value)).ToString("########0.###")
                            eDKP.Text /= 1000
                            eDAnswerT.Text = "AC Voltage (kV) = "
                        End If
                End Select

            Case "eDKPNeutralCurrent"
                ' Checks the whole outer page, since the neutral calculator has no inner
                ' navigator.
                If Not InputValidityCheck(eDKNACDCPowerCalculator.SelectedPage) Then
                    eDAnswerT.Text = "#Input Error"
                    eDKP.Text = 0
                    Exit Sub
                End If
                eDAnswerT.Text = "Neutral Current (Amp) = "
                If PFT.Checked = False Then
                    ' Magnitude of three currents 120° apart, treated as in phase with their
                    ' voltages. For example, 10, 10, 10 gives sqrt(300 - 300) = 0, and 10, 10, 0
                    ' gives sqrt(200 - 100) = 10.
                    NeutralA.Value = Math.Sqrt(RPhA.Value * RPhA.Value + YPhA.Value * YPhA.Value + BPhA.Value * BPhA.Value - RPhA.Value * YPhA.Value - YPhA.Value * BPhA.Value - RPhA.Value * BPhA.Value)
                    eDKP.Text = (NeutralA.Value).ToString("########0.##")
                Else
                    ' Each phase angle is acos(PF) in degrees plus that phase's offset. With all
                    ' PFs at 1 the angles are 0°, 120° and -120°.
                    RPhPFAngle.Value = (Math.Acos(RPhPF.Value) * 180 / Math.PI + 0)
                    YPhPFAngle.Value = (Math.Acos(YPhPF.Value) * 180 / Math.PI + 120)
                    BPhPFAngle.Value = (Math.Acos(BPhPF.Value) * 180 / Math.PI - 120)
                    ' Sums the cosine (real) parts of the three phase currents into NeutralA.
                    NeutralA.Value = RPhA.Value * Math.Cos(RPhPFAngle.Value * Math.PI / 180) + YPhA.Value * Math.Cos(YPhPFAngle.Value * Math.PI / 180) + BPhA.Value * Math.Cos(BPhPFAngle.Value * Math.PI / 180)
                    ' NPF temporarily holds the sum of the sine (imaginary) parts until the next
                    ' line replaces it with the PF.
                    NPF.Value = RPhA.Value * Math.Sin(RPhPFAngle.Value * Math.PI / 180) + YPhA.Value * Math.Sin(YPhPFAngle.Value * Math.PI / 180) + BPhA.Value * Math.Sin(BPhPFAngle.Value * Math.PI / 180)
                    ' The PF is the cosine of the neutral current's angle (in radians), and the
                    ' magnitude is its in-phase part divided by that PF.
                    NPF.Value = Math.Cos(Math.Atan(NPF.Value / NeutralA.Value))
                    ' Dividing the real part by cos(atan(imag/real)) gives sqrt(real² + imag²).
                    ' For example, real 3 and imag 4 give PF 0.6 and magnitude 3 / 0.6 = 5.
                    NeutralA.Value = Math.Abs(NeutralA.Value) / NPF.Value
                    ' Magnitude and PF are joined into one label-style string, so the result box
                    ' does not hold a plain number on this path.
                    eDKP.Text = "Magnitude: " & (NeutralA.Value).ToString("#######0.##") & " PF:" & (NPF.Value).ToString("#0.###")
                End If

            Case "eDKPDCTR"
                If Not InputValidityCheck(eDKNACDCPowerCalculator.SelectedPage) Then
                    eDAnswerT.Text = "#Input Error"
                    eDKP.Text = 0
                    Exit Sub
                End If
                eDAnswerT.Text = "Short Circuit Current (kA) = "
                ' With unit index 0 the voltage is used as entered. Any other index divides it by
                ' 1000 first.
                If TR_V_Unit.SelectedIndex = 0 Then
                    ' TR_PH text is converted to a number implicitly for Math.Sqrt. The impedance
                    ' percentage is turned into a fraction by dividing by 100.
                    eDKP.Text = ((TR_KVA.Value / (Math.Sqrt(TR_PH.Text) * TR_V.Value * (TR_IMP.Value / 100))) / 1000).ToString("#######0.##")
                Else
                    ' For example, 1000 kVA, 3 phases, 415 and 5 % give 1000 / (1.732 × 0.415 ×
                    ' 0.05) ≈ 27824. Divided by 1000, that displays as 27.82.
                    eDKP.Text = ((TR_KVA.Value / (Math.Sqrt(TR_PH.Text) * (TR_V.Value / 1000) * (TR_IMP.Value / 100))) / 1000).ToString("#######0.##")
                End If
            Case "eDKPDCPower"
                Select Case eDKNDCPower().SelectedPage.Name
                    Case "eDKPDCPowerT"
                        ' Validates the open inner DC page only.
                        If Not InputValidityCheck(eDKNDCPower.SelectedPage) Then
                            eDAnswerT.Text = "#Input Error"
                            eDKP.Text = 0
                            Exit Sub
                        End If
                        If DCP_V_Unit.Text = "Volt" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioDCPower(DCP_V.Value, DCP_I.Value)).ToString("########0.###")
                            eDAnswerT.Text = "DC Power (Watt) = "
                        Else
                            ' The kV value is scaled to volts. The wattage is then divided back to
                            ' kW on the next line, so 2 kV × 5 A gives "10".
                            eDKP.Text = (eDPanelGlobal.dradaRioDCPower(DCP_V.Value * 1000, DCP_I.Value)).ToString("########0.###")
                            eDKP.Text /= 1000
                            eDAnswerT.Text = "DC Power (KW) = "
                        End If

                    Case "eDKPDCCurrentT" 'DC Current
                        If Not InputValidityCheck(eDKNDCPower.SelectedPage) Then
                            eDAnswerT.Text = "#Input Error"
                            eDKP.Text = 0
                            Exit Sub
                        End If
                        eDAnswerT.Text = "DC Current (Amp) = "
                        If DCI_V_Unit.Text = "kV" And DCI_P_Unit.Text = "kW" Then
                            ' Every unit pair passes power in watts and voltage in volts with the
                            ' "WATT" flag, so kW and kV inputs are multiplied by 1000.
                            eDKP.Text = (eDPanelGlobal.dradaRioDCCurrent(DCI_P.Value * 1000, DCI_V.Value * 1000, "WATT")).ToString("########0.###")
                        ElseIf DCI_V_Unit.Text = "Volt" And DCI_P_Unit.Text = "kW" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioDCCurrent(DCI_P.Value * 1000, DCI_V.Value, "WATT")).ToString("########0.###")
                        ElseIf DCI_V_Unit.Text = "kV" And DCI_P_Unit.Text = "Watt" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioDCCurrent(DCI_P.Value, DCI_V.Value * 1000, "WATT")).ToString("########0.###")
                        ElseIf DCI_V_Unit.Text = "Volt" And DCI_P_Unit.Text = "Watt" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioDCCurrent(DCI_P.Value, DCI_V.Value, "WATT")).ToString("########0.###")
                        End If

                    Case "eDKPDCVoltageT"
                        If Not InputValidityCheck(eDKNDCPower.SelectedPage) Then
                            eDAnswerT.Text = "#Input Error"
                            eDKP.Text = 0
                            Exit Sub
                        End If
                        eDAnswerT.Text = "DC Voltage = "
                        ' The generic caption set just above is replaced here by one that names
                        ' the unit.
                        If DCV_P_Unit.Text = "Watt" Then
                            eDKP.Text = (eDPanelGlobal.dradaRioDCVoltage(DCV_P.Value, DCV_I.Value)).ToString("########0.###")
                            eDAnswerT.Text = "DC Voltage (Volt) = "
                        Else
                            eDKP.Text = (eDPanelGlobal.dradaRioDCVoltage(DCV_P.Value * 1000, DCV_I.Value)).ToString("########0.###")
                            ' Voltage computed from watts is shown in kV, so 10000 W at 2 A gives
                            ' 5000 V, displayed as "5".
                            eDKP.Text /= 1000
                            eDAnswerT.Text = "DC Voltage (kV) = "
                        End If
                End Select
        End Select
    End Sub

End Class
