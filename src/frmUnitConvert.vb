' Converts a number typed on an on-screen keypad from one unit to another, for a property picked
' from a combo box bound to tbProperty. Picking a property fills both unit lists from the tbUnits
' rows under that property's SID-mapped ID. Calculate then checks the input and both selections.
' It either applies fixed offset formulas for four listed property IDs or calls DoConvert, which
' scales by factors stored in tbUnits. The recordsets rec1 and rec2 and the connections con and
' con1 are shared module-level state that each lookup reopens, so a property must be selected
' before any handler that reads cbProperty.SelectedValue runs.
Imports InTheHand.Data.Adoce
Imports InTheHand.AdoceNet

Public Class frmUnitConvert

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fires on both index change and commit, so any property choice reloads the lists. Both lists
    ''' get the same names, so the user can pick From and To in either order. SelectedValue.ToString
    ''' throws if nothing is selected.
    ''' </summary>
    Private Sub cbProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProperty.SelectedIndexChanged, cbProperty.SelectionChangeCommitted
        Dim strPropID As String
        strPropID = cbProperty.SelectedValue.ToString
        Module2.rec1 = New InTheHand.AdoceNet.Recordset
        Module2.rec2 = New InTheHand.AdoceNet.Recordset
        ' The unit list is loaded under SID(strPropID), so properties that share rows show the
        ' same units.
        Module2.rec1.Open("select * from tbUnits where PropId= '" & Replace(SID(strPropID), "'", "''") & "'", Module2.con)
        ' Both lists are cleared before the loop so units from a previously chosen property don't
        ' linger.
        lstUnitFrm.Items.Clear()
        lstUnitTo.Items.Clear()
        Do While Not rec1.EOF()

            ' Only rows whose column 4 is "0" are listed. The name from column 1 is what later
            ' lookups match against UName.
            If rec1.Fields(4).Value = "0" Then
                lstUnitFrm.Items.Add(rec1.Fields(1).Value) 'Name 
                lstUnitTo.Items.Add(rec1.Fields(1).Value)
            End If
            rec1.MoveNext()

        Loop
        ' An empty list means the property has no listed units, so the user is pointed to the
        ' add-unit screen instead.
        If lstUnitFrm.Items.Count = 0 Then
            MsgBox("No unit available for this property. To add new unit for this property go to 'Tools' -> 'New'.")
        Else
            rec1.Close()

        End If

    End Sub
    ''' <summary>
    ''' Maps several property IDs to another ID whose tbUnits rows they share; for example, "1023"
    ''' and "1141" both give "1021". Any other ID, including an unknown one, comes back unchanged.
    ''' Every tbUnits query here filters on this result.
    ''' </summary>
    Public Function SID(ByVal strUID As String) As String
        If strUID = "1040" Or strUID = "1111" Then
            Return "1015"
        ElseIf strUID = "1109" Or strUID = "1020" Then
            Return "1012"
        ElseIf strUID = "1023" Or strUID = "1024" Or strUID = "1056" Or strUID = "1064" Or strUID = "1141" Then
            Return "1021"
        ElseIf strUID = "1127" Then
            Return "1114"
        ElseIf strUID = "1090" Then
            Return "1022"
        Else
            Return strUID
        End If
    End Function
    ''' <summary>
    ''' Sets strformName to "f" as the form load does, then opens a help window titled for this
    ''' form. Each click creates a new instance.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        strformName = "f"
        Dim frmHelp1 As New frmHelp()
        frmHelp1.LblTitle.Text = "Unit Converter"
        frmHelp1.Show()
    End Sub

    ''' <summary>
    ''' Runs the same input check as cmdCalc_Click before the selections move, so an invalid number
    ''' is rejected without swapping.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        If Len(Trim(txtInput.Text)) = 0 Or IsNumeric(txtInput.Text) = False Then
            MsgBox("Invalid Input", MsgBoxStyle.Exclamation, "EngCalc1.1-CYVELOR Technologies")
            Exit Sub
        End If
        SwapUnits(lstUnitTo.SelectedIndex, lstUnitFrm.SelectedIndex)
        cmdCalc_Click(sender, e)
    End Sub
    ''' <summary>
    ''' Callers pass the To index as a and the From index as b, so From=2, To=5 becomes From=5,
    ''' To=2. Each assignment raises that list's SelectedIndexChanged, which blanks txtOutput until
    ''' the recalculation fills it again.
    ''' </summary>
    Private Sub SwapUnits(ByVal a As Integer, ByVal b As Integer)


        lstUnitTo.SelectedIndex = b
        lstUnitFrm.SelectedIndex = a

    End Sub
    ''' <summary>
    ''' Checks run in order: numeric input, then From unit, then To unit. Each failure shows a
    ''' message and returns without touching txtOutput.
    ''' </summary>
    Private Sub cmdCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCalc.Click
        Dim Uunit1, Uunit2, FromT, ToT As String
        Dim strPropID As String

        strPropID = cbProperty.SelectedValue.ToString
        If Len(Trim(txtInput.Text)) = 0 Or IsNumeric(txtInput.Text) = False Then
            MsgBox("Invalid Input", MsgBoxStyle.Exclamation, "EngCalc1.1-CYVELOR Technologies")
            Exit Sub
        End If
        ' Len of Nothing is 0, so an unselected list fails this test.
        If Len(lstUnitFrm.SelectedItem) <= 0 Then
            MsgBox("Select Unit From", MsgBoxStyle.Exclamation, "EngCalc1.1-CYVELOR Technologies")
            Exit Sub
        End If

        FromT = lstUnitFrm.SelectedItem
        If Len(lstUnitTo.SelectedItem) <= 0 Then
            MsgBox("Select Unit To", MsgBoxStyle.Exclamation, "EngCalc1.1-CYVELOR Technologies")
            Exit Sub
        End If

        ToT = lstUnitTo.SelectedItem.ToString

        Module2.rec1 = New InTheHand.AdoceNet.Recordset
        ' The units were listed under SID(strPropID), so they are looked up there too.
        Module2.rec1.Open("select * from tbUnits where UName='" & Replace(FromT, "'", "''") & "' and  PropID ='" & Replace(SID(strPropID), "'", "''") & "'", Module2.con)

        ' Reads the first row without an EOF check, so a matching unit row must exist. Column 1
        ' gives the stored name that DoConvert looks up again.
        Uunit1 = rec1.Fields(1).Value
        rec1.Close()
        Module2.rec2 = New InTheHand.AdoceNet.Recordset
        Module2.rec2.Open("select * from tbUnits where UName='" & Replace(ToT, "'", "''") & "' and  PropID ='" & Replace(SID(strPropID), "'", "''") & "'", Module2.con)
        Uunit2 = rec2.Fields(1).Value
        rec2.Close()

        ' The raw property ID, not its SID mapping, chooses this formula branch, and units are
        ' matched by displayed text in long or symbol form. An unmatched pair leaves txtOutput
        ' unchanged.
        If strPropID = "1021" Or strPropID = "1015" Or strPropID = "1017" Or strPropID = "1020" Then

            ' special conversion for temperature
            If lstUnitFrm.Text = "Fahrenheit" Or lstUnitFrm.Text = "ºF" Then
                If lstUnitTo.Text = "Fahrenheit" Or lstUnitTo.Text = "ºF" Then
                    txtOutput.Text = txtInput.Text
                ElseIf lstUnitTo.Text = "Celsius" Or lstUnitTo.Text = "ºC" Then
                    ' For example, 212 ºF gives (212 - 32) / 1.8 = 100 ºC.
                    txtOutput.Text = (CDbl(Trim(txtInput.Text)) - 32) / 1.8
                ElseIf lstUnitTo.Text = "Rankine" Or lstUnitTo.Text = "ºR" Then
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) + 459.67
                ElseIf lstUnitTo.Text = "Kelvin" Or lstUnitTo.Text = "ºK" Then
                    ' Goes through Rankine: 32 ºF gives (32 + 459.67) / 1.8 = 273.15 K.
                    txtOutput.Text = (CDbl(Trim(txtInput.Text)) + 459.67) / 1.8
                End If

            ElseIf lstUnitFrm.Text = "Celsius" Or lstUnitFrm.Text = "ºC" Then
                If lstUnitTo.Text = "Celsius" Or lstUnitTo.Text = "ºC" Then
                    txtOutput.Text = txtInput.Text
                ElseIf lstUnitTo.Text = "Fahrenheit" Or lstUnitTo.Text = "ºF" Then
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) * 1.8 + 32

                ElseIf lstUnitTo.Text = "Rankine" Or lstUnitTo.Text = "ºR" Then
                    ' For example, 100 ºC gives 100 * 1.8 + 491.67 = 671.67 ºR.
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) * 1.8 + 491.67
                ElseIf lstUnitTo.Text = "Kelvin" Or lstUnitTo.Text = "ºK" Then
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) + 273.15
                End If

            ElseIf lstUnitFrm.Text = "Rankine" Or lstUnitFrm.Text = "ºR" Then
                If lstUnitTo.Text = "Rankine" Or lstUnitTo.Text = "ºR" Then
                    txtOutput.Text = Trim(txtInput.Text)
                ElseIf lstUnitTo.Text = "Fahrenheit" Or lstUnitTo.Text = "ºF" Then
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) - 459.67
                ElseIf lstUnitTo.Text = "Celsius" Or lstUnitTo.Text = "ºC" Then
                    ' For example, 671.67 ºR gives (671.67 - 491.67) / 1.8 = 100 ºC.
                    txtOutput.Text = (CDbl(Trim(txtInput.Text)) - 491.67) / 1.8
                ElseIf lstUnitTo.Text = "Kelvin" Or lstUnitTo.Text = "ºK" Then
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) / 1.8
                End If
            ElseIf lstUnitFrm.Text = "Kelvin" Or lstUnitFrm.Text = "ºK" Then
                If lstUnitTo.Text = "Kelvin" Or lstUnitTo.Text = "ºK" Then
                    txtOutput.Text = Trim(txtInput.Text)
                ElseIf lstUnitTo.Text = "Fahrenheit" Or lstUnitTo.Text = "ºF" Then
                    ' For example, 273.15 K gives 273.15 * 1.8 - 459.67 = 32 ºF.
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) * 1.8 - 459.67
                ElseIf lstUnitTo.Text = "Celsius" Or lstUnitTo.Text = "ºC" Then
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) - 273.15
                ElseIf lstUnitTo.Text = "Rankine" Or lstUnitTo.Text = "ºR" Then
                    txtOutput.Text = CDbl(Trim(txtInput.Text)) * 1.8
                End If

            End If

        Else
            ' The text is converted implicitly to Single on the way in, so digits beyond Single
            ' precision are lost.
            txtOutput.Text = DoConvert(txtInput.Text, Uunit1, Uunit2)
        End If
    End Sub


    ''' <summary>
    ''' Acts as backspace by dropping the last character. Empty text stays empty.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        If Len(txtInput.Text) > 0 Then
            txtInput.Text = Mid(txtInput.Text, 1, Len(txtInput.Text) - 1)
        End If
    End Sub

    ''' <summary>
    ''' Only the displayed text of cbProperty is replaced; its bound items stay in place.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        cbProperty.Text = "Select a Property"

        txtInput.Text = ""
        txtOutput.Text = ""
        lstUnitFrm.Items.Clear()
        lstUnitTo.Items.Clear()
    End Sub

    ''' <summary>
    ''' Each digit button appends its own caption, so the button text decides which digit is added.
    ''' </summary>
    Private Sub cmdNumPad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad1.Click
        txtInput.Text = txtInput.Text + cmdNumPad1.Text
    End Sub

    Private Sub cmdNumPad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad2.Click
        txtInput.Text = txtInput.Text + cmdNumPad2.Text
    End Sub

    Private Sub cmdNumPad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad3.Click
        txtInput.Text = txtInput.Text + cmdNumPad3.Text
    End Sub

    Private Sub cmdNumPad4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad4.Click
        txtInput.Text = txtInput.Text + cmdNumPad4.Text
    End Sub

    Private Sub cmdNumPad5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad5.Click
        txtInput.Text = txtInput.Text + cmdNumPad5.Text
    End Sub

    Private Sub cmdNumPad6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad6.Click
        txtInput.Text = txtInput.Text + cmdNumPad6.Text
    End Sub

    Private Sub cmdNumPad7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad7.Click
        txtInput.Text = txtInput.Text + cmdNumPad7.Text
    End Sub

    Private Sub cmdNumPad8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad8.Click
        txtInput.Text = txtInput.Text + cmdNumPad8.Text
    End Sub

    Private Sub cmdNumPad9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad9.Click
        txtInput.Text = txtInput.Text + cmdNumPad9.Text
    End Sub

    Private Sub cmdNumPad0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad0.Click
        txtInput.Text = txtInput.Text + cmdNumPad0.Text
    End Sub

    ''' <summary>
    ''' Appends without checking for an existing point. cmdCalc_Click's IsNumeric check rejects a
    ''' result such as "1.2.3".
    ''' </summary>
    Private Sub cmdNumPadDot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPadDot.Click
        txtInput.Text = txtInput.Text + "."
    End Sub

    ''' <summary>
    ''' Runs alongside frmUnitConvert_GotFocus, which also handles Load and binds cbProperty.
    ''' </summary>
    Private Sub frmUnitConvert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strformName = "f"
        cbProperty.Text = "Select a Property"
    End Sub
    ''' <summary>
    ''' The result is InData * TypeTo / TypeFrom, using the column 2 factors of both unit rows. With
    ''' a From factor of 1 and a To factor of 1000, 2.5 becomes 2500. A zero From factor gives
    ''' infinity or NaN from Single division, not an exception.
    ''' </summary>
    Public Function DoConvert(ByVal InData As Single, ByVal FromUnit As String, ByVal ToUnit As String) As Single
        Dim TypeFrom, TypeTo, ToValue As Single
        Dim strPropID As String
        strPropID = cbProperty.SelectedValue.ToString
        Module2.rec1 = New InTheHand.AdoceNet.Recordset
        Module2.rec2 = New InTheHand.AdoceNet.Recordset
        ' Both rows are read before either recordset closes. As in cmdCalc_Click, there is no EOF
        ' check, so each unit name must exist under the mapped ID.
        Module2.rec1.Open("select * from tbUnits where UName = '" & Replace(FromUnit, "'", "''") & "' and  PropID ='" & Replace(SID(strPropID), "'", "''") & "'", Module2.con)
        TypeFrom = rec1.Fields(2).Value
        Module2.rec2.Open("select * from tbUnits where UName = '" & Replace(ToUnit, "'", "''") & "' and  PropID ='" & Replace(SID(strPropID), "'", "''") & "'", Module2.con)
        TypeTo = rec2.Fields(2).Value
        ToValue = InData * TypeTo / TypeFrom
        ' The rounding to 15 digits happens in Double, but the value is stored back into a Single,
        ' so it keeps only Single precision.
        ToValue = Math.Round(ToValue, 15)
        DoConvert = ToValue


        Module2.rec1.Close()
        Module2.rec2.Close()
    End Function

    ''' <summary>
    ''' Clearing the output whenever either unit changes keeps a stale result from showing against
    ''' new units.
    ''' </summary>
    Private Sub lstUnitTo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstUnitTo.SelectedIndexChanged
        txtOutput.Text = ""
    End Sub

    Private Sub txtOutput_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutput.TextChanged

    End Sub

    Private Sub lstUnitFrm_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstUnitFrm.SelectedIndexChanged
        txtOutput.Text = ""
    End Sub

    Private Sub cmdCalc_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdCalc.KeyUp

    End Sub

    Private Sub frmUnitConvert_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated

    End Sub

    ''' <summary>
    ''' Binds the property list from tbProperty when the form loads, and again each time the form
    ''' gets focus (on the desktop the focus goes to one of its controls instead). SelectedValue
    ''' then returns PropId, which every lookup uses as strPropID.
    ''' </summary>
    Private Sub frmUnitConvert_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.GotFocus, MyBase.Load

        ' Rebuilds the dataset on each call through con1, not the con used by the unit queries.
        ' DisplayMember and ValueMember are set before DataSource so that SelectedValue yields
        ' PropId once the table is attached.
        Dim dp As AdoceDataAdapter
        Dim cds As DataSet = New DataSet("tbl_Category")
        dp = New AdoceDataAdapter("select * from tbProperty", con1)
        dp.Fill(cds, "tbl_Category")
        Me.cbProperty.DisplayMember = "TypeName"
        Me.cbProperty.ValueMember = "PropId"
        Me.cbProperty.DataSource = cds.Tables("tbl_Category")

    End Sub

    Private Sub cbProperty_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProperty.GotFocus

    End Sub


End Class
