''' <summary>
''' Checks the main screen. Choosing a group lists its calculators, choosing one shows its title,
''' Launch with nothing chosen says so, and the Help menu opens the help and about boxes.
''' </summary>
Public Class MainScreenTests
    Inherits WindowTest

    <Fact>
    Public Sub PickingAGroupListsItsCalculatorsAndPickingOneShowsItsTitle()
        Dim main As frmMain = StartTrial()
        ' Selected values are given as Long literals, because a boxed Integer would not equal a
        ' boxed Long key.
        main.cbGroup.SelectedValue = 8L
        Dim titles = main.lstMain.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("Title"))).ToList()
        Assert.Equal({"Aluminum Shapes", "Steel Shapes", "Shaft Torque from Power and Speed", "Cylinder Volume and Surface Area"}, titles)
        main.lstMain.SelectedValue = 302L
        Assert.Equal("Cylinder Volume and Surface Area", main.lblDisplay.Text)
    End Sub

    <Fact>
    Public Sub LaunchWithNothingSelectedSaysSo()
        Dim main As frmMain = StartTrial()
        ' The test uses an empty display label as the state of nothing selected.
        main.lblDisplay.Text = ""
        Assert.Equal({"No Items Selected"}, Messages(Sub() main.cmdLaunch.PerformClick()))
    End Sub

    <Fact>
    Public Sub HelpContentsAndAboutOpen()
        Dim main As frmMain = StartTrial()
        main.MenuItem5.PerformClick()
        Assert.StartsWith("Application Overview", Shown(Of frmHelp)().txtHelp.Text)
        main.MenuItem6.PerformClick()
        Assert.Contains("EngCalc Lite v 1.1", Shown(Of frmAbout)().Label1.Text)
    End Sub
End Class
