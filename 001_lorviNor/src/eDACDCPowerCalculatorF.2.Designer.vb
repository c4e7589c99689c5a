Partial Class eDACDCPowerCalculatorF
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

End Class
