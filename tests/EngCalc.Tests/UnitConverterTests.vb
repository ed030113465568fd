Public Class UnitConverterTests
    Inherits WindowTest

    Private Function Convert(ByVal prop As Long, ByVal input As String, ByVal unitFrom As String, ByVal unitTo As String) As frmUnitConvert
        StartTrial().MenuItem11.PerformClick()
        Dim conv As frmUnitConvert = Shown(Of frmUnitConvert)()
        conv.cbProperty.SelectedValue = prop
        conv.lstUnitFrm.SelectedItem = unitFrom
        conv.lstUnitTo.SelectedItem = unitTo
        conv.txtInput.Text = input
        conv.cmdCalc.PerformClick()
        Return conv
    End Function

    <Fact>
    Public Sub TemperatureConvertsFromTheFromUnitToTheToUnit()
        Assert.Equal(212.0, CDbl(Convert(1021, "100", "Celsius", "Fahrenheit").txtOutput.Text), 6)
        Assert.Equal(273.15, CDbl(Convert(1021, "0", "Celsius", "Kelvin").txtOutput.Text), 6)
        Assert.Equal(-40.0, CDbl(Convert(1021, "233.15", "Kelvin", "Fahrenheit").txtOutput.Text), 6)
    End Sub

    <Fact>
    Public Sub FactorUnitsConvertBothWaysAndInputMustBeANumber()
        Assert.Equal({"Invalid Input"}, Messages(Sub() Convert(1002, "2.5.", "Hectare", "Square meter")))
        Dim conv As frmUnitConvert = Convert(1002, "2.5", "Hectare", "Square meter")
        Assert.Equal(25000.0, CDbl(conv.txtOutput.Text), 3)
        conv.MenuItem2.PerformClick()
        Assert.Equal("Square meter", conv.lstUnitFrm.SelectedItem)
        Assert.Equal(0.00025, CDbl(conv.txtOutput.Text), 8)
    End Sub
End Class
