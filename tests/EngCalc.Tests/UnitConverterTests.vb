''' <summary>
''' Tests the unit converter window by starting a trial, opening the converter from the main
''' screen's MenuItem11, choosing a property and units, typing the input and pressing Calculate.
''' Each test then reads the output box or the message box texts, and WindowTest closes every window
''' afterwards.
''' </summary>
Public Class UnitConverterTests
    Inherits WindowTest

    Private Function Convert(ByVal prop As Long, ByVal input As String, ByVal unitFrom As String, ByVal unitTo As String) As frmUnitConvert
        ' StartTrial deletes the registry key first, so each conversion starts from a fresh
        ' licence screen and a new main window.
        StartTrial().MenuItem11.PerformClick()
        Dim conv As frmUnitConvert = Shown(Of frmUnitConvert)()
        conv.cbProperty.SelectedValue = prop
        ' The user's pick from the list also commits it, even when it is the selected entry already.
        GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(conv.cbProperty, {EventArgs.Empty})
        ' Units are picked by their list text, so these strings must match the list entries
        ' exactly.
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
        ' 233.15 K is -40 °C, where Celsius and Fahrenheit read the same, so the expected value is
        ' -40.
        Assert.Equal(-40.0, CDbl(Convert(1021, "233.15", "Kelvin", "Fahrenheit").txtOutput.Text), 6)
    End Sub

    <Fact>
    Public Sub FactorUnitsConvertBothWaysAndInputMustBeANumber()
        ' The second decimal point makes "26.2." not a number, so the single message expected is
        ' "Invalid Input".
        Assert.Equal({"Invalid Input"}, Messages(Sub() Convert(1001, "26.2.", "Mile", "Kilometer")))
        Dim conv As frmUnitConvert = Nothing
        Assert.Empty(Messages(Sub() conv = Convert(1001, "26.2", "Mile", "Kilometer")))
        Assert.Equal(42.16481, CDbl(conv.txtOutput.Text), 4)
        ' Going by the assertions below, MenuItem2 swaps the two units and converts the input
        ' again. So 26.2 is now read as kilometres, which gives about 16.28 miles, and the earlier
        ' output is not reused.
        conv.MenuItem2.PerformClick()
        Assert.Equal("Kilometer", conv.lstUnitFrm.SelectedItem)
        Assert.Equal(16.27993, CDbl(conv.txtOutput.Text), 4)
    End Sub
End Class
