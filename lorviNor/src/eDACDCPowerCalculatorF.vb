Imports DevComponents.DotNetBar.Controls
Imports DevComponents.Editors

Partial Public Class eDACDCPowerCalculatorF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub eDKNPowerCalculator_Initialized(sender As Object, e As EventArgs) Handles eDKNPowerCalculator.Initialized
        ' The navigator stays hidden until the combo boxes are reset and the first page is
        ' selected.
        eDKNACDCPowerCalculator.Visible = False
        ' Every ComboBoxEx in the list returned for eDKNPowerCalculator starts on its first item,
        ' so the SelectedIndex check in InputValidityCheck passes until a user clears a selection.
        For Each ctl As Control In eDPanelGlobal.dradaRioPopulateChildControlList(eDKNPowerCalculator)
            If TypeOf ctl Is DevComponents.DotNetBar.Controls.ComboBoxEx Then
                DirectCast(ctl, ComboBoxEx).SelectedIndex = 0
            End If
        Next
        Me.Text = "dradaRio - Power Calculator [" & eDPanelGlobal.dradaRioProjectName & "]"
        eDKNACDCPowerCalculator.SelectedIndex = 0
        eDKNACDCPowerCalculator.Visible = True
    End Sub


    Private Sub CloseBB_Click(sender As Object, e As EventArgs)
        ' Once disposed, the form cannot be shown or read again, so callers must create a new
        ' instance.
        Me.Close() : Me.Dispose()
    End Sub
    Private Function InputValidityCheck(ByVal eDPage As ComponentFactory.Krypton.Navigator.KryptonPage) As Boolean

        ' Only direct children of the page are checked, so inputs nested inside a panel or group
        ' on the page are never validated here.
        For Each eDD As DoubleInput In eDPage.Controls.OfType(Of DoubleInput)
            ' Disabled inputs are skipped, so power factor fields switched off by PFT pass even
            ' when they hold zero; zero counts as invalid, not just negatives, except on the neutral
            ' current page, where a phase may carry no current (an empty input still fails there).
            If eDD.Enabled And (eDD.Value < 0 Or eDD.Value = 0 And (eDPage IsNot eDKPNeutralCurrent Or eDD.Text = "")) Then
                Return False
            End If
        Next

        ' Combo boxes are checked whether or not they are enabled, and an index of -1 means
        ' nothing is selected.
        For Each eDC As ComboBoxEx In eDPage.Controls.OfType(Of ComboBoxEx)
            If eDC.SelectedIndex < 0 Then
                Return False
            End If
        Next

        ' A page with no DoubleInput or ComboBoxEx children passes, and the first failing control
        ' stops the check.
        Return True

    End Function

    Private Sub PFT_CheckedChanged(sender As Object, e As EventArgs) Handles PFT.CheckedChanged
        ' Only the three per-phase power factor inputs are toggled; RPhPFAngle, YPhPFAngle and
        ' BPhPFAngle keep their own enabled state.
        If PFT.Checked = True Then
            RPhPF.Enabled = True
            YPhPF.Enabled = True
            BPhPF.Enabled = True
        ElseIf PFT.Checked = False Then
            RPhPF.Enabled = False
            YPhPF.Enabled = False
            BPhPF.Enabled = False
        End If

    End Sub

End Class
