''' <summary>
''' Checks the reference screens, which show stored tables rather than a formula. One test launches
''' each screen by its id and checks that the right form opens with no formula form and no message.
''' The other picks entries in several screens and checks the headings and rows that fill the
''' columns.
''' </summary>
Public Class ReferenceTests
    Inherits WindowTest

    <Fact>
    Public Sub LaunchOpensEachReferenceScreenByItsId()
        Dim main As frmMain = StartTrial()
        ' Maps each reference screen id to the form it should open.
        Dim screens As New Dictionary(Of Long, Type) From {
            {101, GetType(PropNEMAStandard)}, {230, GetType(frmWireTable)}, {231, GetType(frmOhmsLaw)},
            {232, GetType(frmPropertyACMotors)}, {233, GetType(frmMotorAmpRatingTable)}, {234, GetType(frmIECFrame)},
            {235, GetType(frmNemaStarterSize)}, {220, GetType(frmPropSaturation)}, {221, GetType(frmPipeSizingProp)},
            {222, GetType(frmAirProperties)}, {223, GetType(frmSolarRadiation)}, {210, GetType(frmAluminiumShapes)},
            {211, GetType(FrmSteelShape)}}
        For Each screen In screens
            ' The group comes from the id: 220 to 229 give group 2, 230 and above or 101 give
            ' group 1, and the rest give group 8. For example, 223 gives 2, 235 gives 1 and 211
            ' gives 8.
            Dim gid As Long = If(screen.Key >= 220 And screen.Key < 230, 2, If(screen.Key >= 230 Or screen.Key = 101, 1, 8))
            ' Only the screen opens: no formula form is built after it, and no error is shown.
            Assert.Empty(Messages(Sub() Launch(main, gid, screen.Key)))
            Assert.Null(Shown(Of frmFormulaDisp1)())
            ' The newest open form is last in OpenForms. It is disposed so the next pass finds its
            ' own screen last.
            Dim opened As Form = Application.OpenForms(Application.OpenForms.Count - 1)
            Assert.IsType(screen.Value, opened)
            opened.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub PickingAnEntryFillsTheColumnsWithItsRows()
        Dim main As frmMain = StartTrial()
        Launch(main, 8, 211)
        Dim steel As FrmSteelShape = Shown(Of FrmSteelShape)()
        ' Index 2 picks an entry with five rows whose lblval2 heading is Depth (in).
        steel.lstProperty.SelectedIndex = 2
        Assert.Equal("Depth (in)", steel.lblval2.Text)
        Assert.Equal(5, steel.cboval0.Items.Count)
        steel.cboval0.SelectedIndex = 1
        ' Picking a row fills the other columns from it.
        Assert.Equal("S4 x 7.7", steel.cboval0.Text)
        Assert.Equal("0.764", steel.cboval7.Text)
        ' Each W-section entry gets the units of the rows it lists.
        steel.lstProperty.SelectedItem = "Steel I-Beams(W Sections)(US)"
        Assert.Equal("Nominal Depth (in)", steel.lblval1.Text)
        Assert.Equal("W6 x 15", steel.cboval0.Items(0))
        steel.lstProperty.SelectedItem = "Steel I-Beams(W Sections)(MET)"
        Assert.Equal("Depth(mm)", steel.lblval1.Text)
        Assert.Equal("W152 x 22.3", steel.cboval0.Items(0))
        ' The US copper wire table is in US units, headings and figures alike.
        Launch(main, 1, 230)
        Dim wire As frmWireTable = Shown(Of frmWireTable)()
        wire.lstProperty.SelectedItem = "Bare Copper Wire(US)"
        Assert.Equal("Weight (Lbs/1000ft)", wire.lblVal3.Text)
        Assert.Equal("126.3", wire.cboval3.Items(0))
        Launch(main, 2, 220)
        Dim sat As frmPropSaturation = Shown(Of frmPropSaturation)()
        sat.lstProperty.SelectedIndex = 1
        ' The saturation rows come in ascending order.
        Assert.Equal({"99.97", "120.2", "151.8", "179.9"}, sat.cbval0.Items.Cast(Of Object)().Select(Function(v) CStr(v)))
        ' Starter sizes are listed by horsepower, in numeric order.
        Launch(main, 1, 235)
        Dim starters As frmNemaStarterSize = Shown(Of frmNemaStarterSize)()
        ' Numeric order puts 0.33 first and 100 last, where text order would put 10 before 2.
        Assert.Equal({0.33, 1, 2, 3, 5, 7.5, 10, 15, 25, 50, 100}, starters.cboval0.Items.Cast(Of Object)().Select(Function(v) CDbl(v)))
    End Sub
End Class
