''' <summary>
''' Checks the New window, which adds a unit or a property, and the options window, which moves
''' groups between a Show list and a Hide list. Each addition is checked where it is used: in the
''' unit converter, or in the database through con. The options tests depend on which list was
''' clicked last, which Tap sets before Show Sel or Hide Sel is pressed.
''' </summary>
Public Class NewAndOptionsTests
    Inherits WindowTest

    <Fact>
    Public Sub NewUnitByFactorJoinsItsPropertyInTheConverter()
        Dim main As frmMain = StartTrial()
        main.MenuItem9.PerformClick()
        Dim add As frmNew = Shown(Of frmNew)()
        add.rbutUnit.Checked = True
        add.cbProperty.SelectedValue = 1006L
        add.cbUnit.SelectedIndex = -1
        add.txtValue.Text = "Hectopascal"
        add.txtUnitValue.Text = "100"
        ' With no base unit chosen, the new unit is refused with a message.
        Assert.Equal({"Select a Unit from the list Below"}, Messages(Sub() add.MenuItem1.PerformClick()))
        add.cbUnit.SelectedValue = 2034L
        add.MenuItem1.PerformClick()
        main.MenuItem11.PerformClick()
        Dim conv As frmUnitConvert = Shown(Of frmUnitConvert)()
        conv.cbProperty.SelectedValue = 1006L
        conv.lstUnitFrm.SelectedItem = "Hectopascal"
        conv.lstUnitTo.SelectedItem = "Pascal"
        conv.txtInput.Text = "5"
        conv.cmdCalc.PerformClick()
        ' 5 hectopascal at the entered factor of 100 is 500 pascal.
        Assert.Equal(500.0, CDbl(conv.txtOutput.Text), 3)
    End Sub

    <Fact>
    Public Sub NewPropertyNeedsABaseUnitNameAndThenGetsIt()
        Dim main As frmMain = StartTrial()
        main.MenuItem9.PerformClick()
        Dim add As frmNew = Shown(Of frmNew)()
        add.txtValue.Text = "Luminous Flux"
        add.txtUnitValue.Text = "42"
        ' A number is refused as the name of the base unit.
        Assert.Equal({"Invalid Base Unit"}, Messages(Sub() add.MenuItem1.PerformClick()))
        add.txtUnitValue.Text = "Lumen"
        add.MenuItem1.PerformClick()
        Dim units As New InTheHand.AdoceNet.Recordset
        ' Reads the new property's units straight from the database.
        units.Open("select tbUnits.UName, tbUnits.Factor from tbUnits, tbProperty where tbUnits.PropID = tbProperty.PropID and TypeName = 'Luminous Flux'", con)
        Assert.Equal("Lumen", units.Fields(0).Value)
        ' The base unit gets a factor of 1.
        Assert.Equal(1.0, CDbl(units.Fields(1).Value))
    End Sub

    <Fact>
    Public Sub HidingAGroupMovesItToTheHiddenListAndOffTheMainScreen()
        Dim main As frmMain = StartTrial()
        main.MenuItem10.PerformClick()
        Dim opts As frmoption = Shown(Of frmoption)()
        opts.lst1.SelectedValue = 2L
        opts.cmdHideSel.PerformClick()
        Assert.Contains("Fluids and Thermal", opts.lst2.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("GrpName"))))
        ' A new main screen loads the groups afresh, so the hidden group must be missing from its
        ' list.
        Dim reopened As New frmMain
        reopened.Show()
        Assert.DoesNotContain("Fluids and Thermal", reopened.cbGroup.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("GrpName"))))
        opts.lst2.SelectedValue = 2L
        ' Clicking the Hide list first makes Show Sel move from that list.
        Tap(opts.lst2)
        opts.cmdShowSel.PerformClick()
        Assert.Contains("Fluids and Thermal", opts.lst1.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("GrpName"))))
    End Sub

    <Fact>
    Public Sub HideAllAndShowAllMoveEveryGroupWhicheverListWasClickedLast()
        StartTrial().MenuItem10.PerformClick()
        Dim opts As frmoption = Shown(Of frmoption)()
        ' No list clicked yet: the buttons act as after a click in the Show list.
        opts.cmdHideAll.PerformClick()
        ' Hide All empties the Show list, and Show All then empties the Hide list.
        Assert.Equal(0, opts.lst1.Items.Count)
        opts.cmdShowAll.PerformClick()
        Assert.Equal(0, opts.lst2.Items.Count)
        ' The Hide list is empty now; with it clicked, Hide Sel has nothing to move.
        Tap(opts.lst2)
        opts.cmdHideSel.PerformClick()
        opts.cmdHideAll.PerformClick()
        ' Hide All still empties the Show list when the Hide list was the last one clicked.
        Assert.Equal(0, opts.lst1.Items.Count)
        opts.cmdShowAll.PerformClick()
        Assert.Equal(0, opts.lst2.Items.Count)
        ' Structural goes back to the Hide list, where the shipped database has it.
        opts.lst1.SelectedValue = 3L
        Tap(opts.lst1)
        opts.cmdHideSel.PerformClick()
        ' Only Structural is hidden, because Show All left the Hide list empty.
        Assert.Equal({"Structural"}, opts.lst2.Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("GrpName"))))
    End Sub
End Class
