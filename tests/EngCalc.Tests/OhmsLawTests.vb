''' <summary>
''' Checks the Ohm's law window, which needs two of its four values and fills in the other two.
''' MenuItem1 calculates and MenuItem2 saves a report to the documents folder. Each box accepts
''' digit keys and refuses letters, and text that is not a number counts as an empty box.
''' </summary>
Public Class OhmsLawTests
    Inherits WindowTest

    <Fact>
    Public Sub TwoValuesGiveTheOtherTwoAndSaveWritesThem()
        Launch(StartTrial(), 1, 231)
        Dim ohm As frmOhmsLaw = Shown(Of frmOhmsLaw)()
        ohm.txtValues1.Text = "12"
        Assert.Equal({"You need atleast two inputs"}, Messages(Sub() ohm.MenuItem1.PerformClick()))
        ohm.txtValues2.Text = "2"
        ohm.MenuItem1.PerformClick()
        ' From 12 and 2 the results are 12/2 = 6 and 12·2 = 24.
        Assert.Equal("6", ohm.txtValues3.Text)
        Assert.Equal("24", ohm.txtValues4.Text)
        Dim file As String = Messages(Sub() ohm.MenuItem2.PerformClick()).Single().Substring("File Saved As ".Length)
        Try
            Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), IO.Path.GetDirectoryName(file))
            Assert.Contains(ohm.lblvalues3.Text & " = 6", IO.File.ReadAllText(file))
        Finally
            IO.File.Delete(file)
        End Try
    End Sub

    <Fact>
    Public Sub LettersAreRefusedAndAreLeftOutOfTheCalculation()
        Launch(StartTrial(), 1, 231)
        Dim ohm As frmOhmsLaw = Shown(Of frmOhmsLaw)()
        For Each box In {ohm.txtValues1, ohm.txtValues2, ohm.txtValues3, ohm.txtValues4}
            ' KeyPress returns True when the key is marked handled, meaning refused.
            Assert.True(KeyPress(box, "a"c))
            Assert.False(KeyPress(box, "7"c))
        Next
        ohm.txtValues1.Text = "12"
        ohm.txtValues2.Text = "2"
        ohm.txtValues3.Text = "abc"
        ohm.MenuItem1.PerformClick()
        ' "abc" was not counted as a third input and is overwritten by the result.
        Assert.Equal("6", ohm.txtValues3.Text)
        Assert.Equal("24", ohm.txtValues4.Text)
    End Sub
End Class
