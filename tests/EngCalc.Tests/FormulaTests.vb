''' <summary>
''' Checks a formula calculator opened from the main screen. Its title and labels must come from its
''' stored row, Calculate must fill the outputs, bad input must be refused, and Save must write a
''' report to the documents folder. Each test opens the same three-phase power calculator through
''' OpenThreePhasePower. MenuItem1 calculates and MenuItem2 saves.
''' </summary>
Public Class FormulaTests
    Inherits WindowTest

    Private Function OpenThreePhasePower() As frmFormulaDisp1
        Launch(StartTrial(), 1, 303)
        Return Shown(Of frmFormulaDisp1)()
    End Function

    <Fact>
    Public Sub CalculatorIsLabelledFromItsRowAndCalculates()
        Dim calc As frmFormulaDisp1 = OpenThreePhasePower()
        Assert.Equal("Three-Phase Power", calc.lblTitle.Text)
        Assert.Equal("Line Voltage (Volt)", calc.lblValues1.Text)
        Assert.Equal("Power Factor ()", calc.lblValues3.Text)
        Assert.Equal("Real Power (Kilowatt)", calc.lblValO1.Text)
        Assert.Equal("Apparent Power (Kilovolt-ampere)", calc.lblValO2.Text)
        ' The fourth input and third output are hidden, since this calculator has three inputs and
        ' two outputs.
        Assert.False(calc.lblValues4.Visible Or calc.lblValO3.Visible)
        calc.txtValues1.Text = "400"
        calc.txtValues2.Text = "10"
        calc.txtValues3.Text = ".8"
        Messages(Sub() calc.MenuItem1.PerformClick())
        ' √3·400·10·0.8/1000 = 5.5425626 kilowatt and √3·400·10/1000 = 6.9282032 kilovolt-ampere,
        ' each compared to six places.
        Assert.Equal(5.5425626, CDbl(calc.txtValOP1.Text), 6)
        Assert.Equal(6.9282032, CDbl(calc.txtValOP2.Text), 6)
    End Sub

    <Fact>
    Public Sub CalculateRefusesAMissingInput()
        Dim calc As frmFormulaDisp1 = OpenThreePhasePower()
        calc.txtValues1.Text = "400"
        calc.txtValues2.Text = "ten"
        ' A non-numeric input gives one message and leaves the first output empty.
        Assert.Equal({"Invalid Input"}, Messages(Sub() calc.MenuItem1.PerformClick()))
        Assert.Equal("", calc.txtValOP1.Text)
    End Sub

    <Fact>
    Public Sub SaveWritesTheReportToTheDocumentsFolder()
        Dim calc As frmFormulaDisp1 = OpenThreePhasePower()
        calc.txtValues1.Text = "400"
        calc.txtValues2.Text = "10"
        calc.txtValues3.Text = "0.8"
        Messages(Sub() calc.MenuItem1.PerformClick())
        Dim saved As String = Messages(Sub() calc.MenuItem2.PerformClick()).Single()
        ' The saved path is the rest of the message after its fixed prefix.
        Dim file As String = saved.Substring("File Saved As ".Length)
        Try
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), IO.Path.GetDirectoryName(file))
            Dim report As String = IO.File.ReadAllText(file)
            Assert.Contains("Three-Phase Power", report)
            Assert.Contains("Line Current (Ampere) = 10", report)
            Assert.Contains("Real Power (Kilowatt) = " & calc.txtValOP1.Text, report)
        Finally
            ' The file is deleted in Finally, so a failed assertion leaves no file behind.
            IO.File.Delete(file)
        End Try
    End Sub
End Class
