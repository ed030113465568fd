Public Class LicenceTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub FreshTrialShowsSerialAndEvaluateOpensMainScreen()
        Dim main As frmMain = StartTrial()
        Dim lic As frmLicense = Shown(Of frmLicense)()
        Assert.Matches("^11103\d{10}72\d{2}$", lic.txtserial.Text)
        Assert.NotNull(main)
        Assert.Contains("Machine Design", main.cbGroup.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("GrpName"))))
        Dim count As String = Nothing
        registry.GetStringValue("CYVELORTech", "CGEPCnt", count)
        Assert.Equal("1", count)
    End Sub
End Class
