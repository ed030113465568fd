''' <summary>
''' Checks the licence screen and its trial rules, with the settings read and written through the
''' registry class. A fresh trial shows a serial of a fixed form, opens the main screen with its
''' groups, and records one use. Spent uses make Evaluate refuse, a wrong key is refused, and
''' Purchase explains how to buy.
''' </summary>
Public Class LicenceTests
    Inherits WindowTest

    <Fact>
    Public Sub FreshTrialShowsSerialAndEvaluateOpensMainScreen()
        Dim main As frmMain = StartTrial()
        Dim lic As frmLicense = Shown(Of frmLicense)()
        ' The serial is checked only against this pattern of fixed and free digits.
        Assert.Matches("^11103\d{10}72\d{2}$", lic.txtserial.Text)
        Assert.NotNull(main)
        Assert.Contains("Machine Design", main.cbGroup.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("GrpName"))))
        Dim count As String = Nothing
        ' One start counts one use.
        registry.GetStringValue("CYVELORTech", "CGEPCnt", count)
        Assert.Equal("1", count)
    End Sub
End Class

Public Class LicenceRuleTests
    Inherits WindowTest

    <Fact>
    Public Sub EvaluateRefusesOnceTheAllowedUsesAreSpent()
        StartTrial()
        ' The first start writes the serial and count. The windows are then closed so the licence
        ' screen can be opened again by hand.
        CloseAll()
        Dim serial As String = Nothing
        registry.GetStringValue("CYVELORTech", "CGEPSerial", serial)
        ' Keeps the serial's first fifteen and last two characters, puts 15 between them, and sets
        ' the use count to 15.
        registry.SetValueString("CYVELORTech", "CGEPSerial", Left(serial, 15) & "15" & Right(serial, 2))
        registry.SetValueString("CYVELORTech", "CGEPCnt", "15")
        Dim lic As New frmLicense
        Dim boxes = Messages(Sub()
                                 lic.Show()
                                 lic.cmdEval.PerformClick()
                             End Sub)
        ' The start says so first, then Evaluate refuses.
        Assert.Equal(2, boxes.Count)
        Assert.All(boxes, Sub(text) Assert.StartsWith("Evaluation version has expired.", text))
        Assert.Null(Shown(Of frmMain)())
    End Sub

    <Fact>
    Public Sub AWrongKeyIsInvalidAndPurchaseShowsHowToBuy()
        ' Deleting the settings key makes the screen start with no stored licence.
        registry.DeleteKey("CYVELORTech")
        Dim lic As New frmLicense
        lic.Show()
        lic.txtKey.Text = "ABC123"
        Assert.StartsWith("Invalid Key.", Messages(Sub() lic.cmdKey.PerformClick()).Single())
        ' The refused key is cleared from the box, and no main screen opens.
        Assert.Equal("", lic.txtKey.Text)
        Assert.Null(Shown(Of frmMain)())
        Assert.StartsWith("Thank you for evaluating", Messages(Sub() lic.cmdPcsh.PerformClick()).Single())
    End Sub
End Class
