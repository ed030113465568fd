' Lets the user add a new property with its base unit, or a new unit of an existing property, to
' the tbProperty, tbUserProperty, tbUnits and tbUserUnits tables. Three radio buttons choose the
' mode, and their handlers show or hide controls and load properties into cbProperty; choosing a
' property then loads its units into cbUnit, with the id first mapped through SID. An on-screen
' keypad builds the text in txtUnitValue one character at a time. MenuItem1 checks the inputs,
' stops if the name is already stored, and writes each new row twice, once to the base table and
' once to its user table under the same id. Lists are filled through an adapter on con1, while
' saving uses recordsets on con held in the shared rec1 to rec5 variables, and in Group mode
' nothing is saved.
Imports InTheHand.Data.Adoce
Imports InTheHand.AdoceNet


Public Class frmNew

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim strPropID As String
    ''' <summary>
    ''' Holds the factor computed in Unit mode so that the same value goes into both the tbUnits row
    ''' and the tbUserUnits row.
    ''' </summary>
    Dim dblUnitVal As Double

    ''' <summary>
    ''' Group mode shows only the name box, so every unit, factor and keypad control is hidden.
    ''' </summary>
    Private Sub rbutGroup_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbutGroup.CheckedChanged
        Label5.Text = "Group Name"
        cbUnit.Visible = False
        Label1.Visible = False
        txtUnitValue.Visible = False
        cbProperty.Visible = False
        cmdNumPad0.Visible = False
        cmdNumPad1.Visible = False
        cmdNumPad2.Visible = False
        cmdNumPad3.Visible = False
        cmdNumPad4.Visible = False
        cmdNumPad5.Visible = False
        cmdNumPad6.Visible = False
        cmdNumPad7.Visible = False
        cmdNumPad8.Visible = False
        cmdNumPad9.Visible = False
        cmdNumPadDot.Visible = False
        cmdBackspc.Visible = False
    End Sub

    ''' <summary>
    ''' Property mode shows txtUnitValue relabelled as the base unit name and hides the keypad,
    ''' because that name is typed as text rather than built from digits.
    ''' </summary>
    Private Sub rButProperty_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rButProperty.CheckedChanged
        Label5.Text = "Property Name"
        cbUnit.Visible = False
        txtUnitValue.Visible = True
        Label1.Visible = True
        Label1.Text = "Base Unit"
        cbProperty.Visible = False
        cmdNumPad0.Visible = False
        cmdNumPad1.Visible = False
        cmdNumPad2.Visible = False
        cmdNumPad3.Visible = False
        cmdNumPad4.Visible = False
        cmdNumPad5.Visible = False
        cmdNumPad6.Visible = False
        cmdNumPad7.Visible = False
        cmdNumPad8.Visible = False
        cmdNumPad9.Visible = False
        cmdNumPadDot.Visible = False
        cmdBackspc.Visible = False
    End Sub

    ''' <summary>
    ''' Unit mode needs the property list, the unit list and the keypad, because txtUnitValue here
    ''' holds a numeric factor.
    ''' </summary>
    Private Sub rbutUnit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbutUnit.CheckedChanged
        Label5.Text = "Unit Name"
        cbUnit.Visible = True
        cbProperty.Visible = True
        txtUnitValue.Visible = True
        Label5.Visible = True
        Label1.Visible = True
        Label1.Text = "Factor"
        ' Every row of tbProperty is read on each switch into this mode, so the list reflects
        ' properties added earlier in the same session.
        Dim dadUnit As New AdoceDataAdapter("select * from tbProperty ", con1)
        Dim ds As New DataSet("tbl_Category")
        dadUnit.Fill(ds, "tbl_Category")
        Me.cbProperty.DisplayMember = "TypeName"
        Me.cbProperty.ValueMember = "PropId"
        Me.cbProperty.DataSource = ds.Tables("tbl_Category")


        cmdNumPad0.Visible = True
        cmdNumPad1.Visible = True
        cmdNumPad2.Visible = True
        cmdNumPad3.Visible = True
        cmdNumPad4.Visible = True
        cmdNumPad5.Visible = True
        cmdNumPad6.Visible = True
        cmdNumPad7.Visible = True
        cmdNumPad8.Visible = True
        cmdNumPad9.Visible = True
        cmdNumPadDot.Visible = True
        cmdBackspc.Visible = True
    End Sub
    Private Sub cbProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbProperty.SelectedIndexChanged
        ' The selected property id is passed through SID before the lookup, and single quotes are
        ' doubled to keep the SQL literal intact. For example, a selected id of "1111" lists the
        ' units stored under "1015", while "1200" lists its own.
        Dim dadUnit2 As New AdoceDataAdapter("select * from tbUnits where PropID='" & Replace(SID(Me.cbProperty.SelectedValue.ToString), "'", "''") & "'", con1)
        Dim ds As New DataSet("tbl_Category")
        dadUnit2.Fill(ds, "tbl_Category")
        ' cbUnit is rebound to a fresh table each time, so its old units are replaced rather than
        ' added to.
        Me.cbUnit.DataSource = ds.Tables("tbl_Category")
        Me.cbUnit.DisplayMember = "UName"
        Me.cbUnit.ValueMember = "UID"
    End Sub

    Private Sub cmdNumPad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad1.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad1.Text
    End Sub

    Private Sub cmdNumPad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad2.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad2.Text
    End Sub

    Private Sub cmdNumPad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad3.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad3.Text
    End Sub

    Private Sub cmdNumPad4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad4.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad4.Text
    End Sub

    Private Sub cmdNumPad5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad5.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad5.Text
    End Sub

    Private Sub cmdNumPad6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad6.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad6.Text
    End Sub

    Private Sub cmdNumPad7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad7.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad7.Text
    End Sub

    Private Sub cmdNumPad8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad8.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad8.Text
    End Sub

    Private Sub cmdNumPad9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad9.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad9.Text
    End Sub

    Private Sub cmdNumPadDot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPadDot.Click
        ' A literal dot is appended, so more than one can be entered; the IsNumeric check at save
        ' time is what rejects such text in Unit mode.
        txtUnitValue.Text = txtUnitValue.Text & "."
    End Sub

    Private Sub cmdNumPad0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad0.Click
        txtUnitValue.Text = txtUnitValue.Text & cmdNumPad0.Text
    End Sub

    Private Sub cmdBackspc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackspc.Click
        ' Without this guard an empty box would give Mid a length of -1, which raises an error.
        If Len(txtUnitValue.Text) > 0 Then
            txtUnitValue.Text = Mid(txtUnitValue.Text, 1, Len(txtUnitValue.Text) - 1)
        End If
    End Sub

    Private Sub frmNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        strformName = "d"

        ' Setting Checked raises CheckedChanged only when the value changes, so the handler is
        ' also called directly to lay out the form when the button is already checked.
        rButProperty.Checked = True
        rButProperty_CheckedChanged(sender, e)


    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        strformName = "d"
        ' The help form is shown without waiting, titled for this screen.
        Dim frm3 As New frmHelp
        frm3.LblTitle.Text = "New Values"
        frm3.Show()
    End Sub
    ''' <summary>
    ''' Maps each id in the listed groups to a single shared id and returns any other id unchanged;
    ''' only cbProperty_SelectedIndexChanged uses it.
    ''' </summary>
    Function SID(ByVal strUID As String) As String
        'subroutine to return pointer property id -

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
    
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        If rButProperty.Checked = True Then
            ' In Property mode this box holds the base unit name, so it must be non-blank text
            ' that is not a number.
            If Len(Trim(txtUnitValue.Text)) = 0 Or IsNumeric(txtUnitValue.Text) = True Then
                MsgBox("Invalid Base Unit", MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
                txtUnitValue.Focus()
                Exit Sub
            End If

            If Len(Trim(txtValue.Text)) = 0 Or IsNumeric(txtValue.Text) = True Then
                MsgBox("Invalid Property Name", MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
                txtValue.Focus()
                Exit Sub
            End If

            ' When no property has this name, reading the field of the empty recordset fails and
            ' the empty Catch lets the save go on; only an exact match with the trimmed text stops
            ' it.
            Try
                rec3 = New Recordset
                rec3.Open("select * from tbProperty where TypeName ='" & Replace(Me.txtValue.Text, "'", "''") & "'", con)
                If rec3.Fields(1).Value = Trim(txtValue.Text) Then
                    MsgBox("Property already exsists", MsgBoxStyle.Exclamation, "EngCalc - CYVELOR Tech")
                    Me.txtValue.Focus()
                    Exit Sub
                End If
            Catch
            End Try
            'Add to TbProperty Table
            rec1 = New Recordset
            ' Fields are set by position: 0 is the id, 1 the property name, 2 the text "0".
            rec1.Open("Select * from tbProperty", con, LockType.Optimistic, CommandType.Text)
            rec1.AddNew()
            ' The id is built from four two-digit parts: day+10, minute+10, hour+10 and second+13,
            ' which always gives eight digits. On day 5 at 14:07:20 it is "15" "17" "24" "33", so
            ' "15172433".
            rec1.Fields(0).Value = CStr(Day(Date.Today) + 10) & CStr(Minute(DateTime.Now) + 10) & CStr(Hour(DateTime.Now) + 10) & CStr(Second(DateTime.Now) + 13)
            rec1.Fields(1).Value = txtValue.Text
            rec1.Fields(2).Value = "0"
            rec1.Update()

            'Add to TbUserProperty Table
            rec2 = New Recordset
            ' The user table gets a copy of the property row under the same id.
            rec2.Open("Select * from tbUserProperty", con, LockType.Optimistic, CommandType.Text)
            rec2.AddNew()
            ' The same id as the tbProperty row, even if the clock has moved on since.
            rec2.Fields(0).Value = rec1.Fields(0).Value
            rec2.Fields(1).Value = txtValue.Text
            rec2.Fields(2).Value = "0"
            rec2.Update()

            ' Each new property gets its base unit in tbUnits: field 1 the name, 2 the factor, 3
            ' the owning property id, 4 the text "0".
            rec4 = New Recordset
            rec4.Open("Select * from tbUnits", con, LockType.Optimistic, CommandType.Text)
            rec4.AddNew()
            ' Seconds are offset by 10 here, not 13, so at the same instant this id differs from
            ' the property id; at second 20 it ends in "30" instead of "33".
            rec4.Fields(0).Value = CStr(Day(Date.Today) + 10) & CStr(Minute(DateTime.Now) + 10) & CStr(Hour(DateTime.Now) + 10) & CStr(Second(DateTime.Now) + 10)
            rec4.Fields(1).Value = txtUnitValue.Text
            rec4.Fields(4).Value = "0"
            ' The base unit belongs to the property just added.
            rec4.Fields(3).Value = rec1.Fields(0).Value
            ' A factor of 1 marks this unit as the base against which factors entered in Unit mode
            ' are scaled.
            rec4.Fields(2).Value = 1
            rec4.Update()

            rec5 = New Recordset
            rec5.Open("Select * from tbUserUnits", con, LockType.Optimistic, CommandType.Text)
            rec5.AddNew()
            ' The user copy of the unit reuses the tbUnits id, name, property id and factor.
            rec5.Fields(0).Value = rec4.Fields(0).Value
            rec5.Fields(1).Value = txtUnitValue.Text
            rec5.Fields(4).Value = "0"
            rec5.Fields(3).Value = rec1.Fields(0).Value
            rec5.Fields(2).Value = 1
            rec5.Update()

            ' All five recordsets are closed only after every insert has run.
            rec1.Close()
            rec2.Close()
            rec3.Close()
            rec4.Close()
            rec5.Close()

            txtValue.Text = ""
            txtUnitValue.Text = ""
            cbProperty.Text = ""
            cbUnit.Text = ""
        End If

        
        ' After a property save this test is false, so at most one of the two branches runs on
        ' each click.
        If rbutUnit.Checked = True Then
            ' In Unit mode the same box holds the factor, so here it must be a number other than 0.
            If Len(Trim(txtUnitValue.Text)) = 0 Or IsNumeric(txtUnitValue.Text) = False Or Val(txtUnitValue.Text) = 0 Then
                MsgBox("Invalid Base Unit", MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
                txtUnitValue.Focus()
                Exit Sub
            End If

            ' The new unit's name must be non-blank text that is not a number.
            If Len(Trim(txtValue.Text)) = 0 Or IsNumeric(txtValue.Text) = True Then
                MsgBox("Invalid Unit Name", MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
                txtValue.Focus()
                Exit Sub
            End If

            ' The duplicate check works like the one for properties: an empty result fails inside
            ' the Try and the save continues.
            Try
                rec3 = New Recordset
                rec3.Open("select * from tbUnits where UName='" & Replace(Me.txtValue.Text, "'", "''") & "'", con)
                If rec3.Fields(1).Value = Trim(txtValue.Text) Then
                    MsgBox("Unit already exists", MsgBoxStyle.Exclamation, "EngCalc - CYVELOR Tech")
                    Me.txtValue.Focus()
                    Exit Sub
                End If
            Catch
            End Try

            rec1 = New Recordset
            rec1.Open("Select * from tbUnits", con, LockType.Optimistic, CommandType.Text)
            rec1.AddNew()
            ' Same eight-digit id scheme as for units in Property mode, with seconds offset by 10.
            rec1.Fields(0).Value = CStr(Day(Date.Today) + 10) & CStr(Minute(DateTime.Now) + 10) & CStr(Hour(DateTime.Now) + 10) & CStr(Second(DateTime.Now) + 10)
            rec1.Fields(1).Value = txtValue.Text
            rec1.Fields(4).Value = "0"
            ' Stores the id of the selected property.
            rec1.Fields(3).Value = CStr(cbProperty.SelectedValue)
            Dim strFactor As String
            ' With no unit selected the value is Nothing. Leaving here drops the tbUnits row started
            ' above unsaved, and keeps the inputs.
            If Len(Trim(CStr(Me.cbUnit.SelectedValue))) = 0 Then
                MsgBox("Select a Unit from the list Below", MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
                ' Only rec1 and rec3 are open at this point, so only they are closed.
                rec1.Close()
                rec3.Close()
                Exit Sub
            Else
                rec2 = New Recordset
                ' The chosen unit's row is read again by its UID to get its stored factor from
                ' field 2.
                rec2.Open("select * from tbUnits where UID ='" & Replace(Me.cbUnit.SelectedValue.ToString, "'", "''") & "'", con, LockType.Optimistic, CommandType.Text)
                strFactor = rec2.Fields(2).Value
                ' The new factor is the chosen unit's stored factor divided by the entered value.
                ' With a stored factor of 1 and 1000 entered, 0.001 is saved as text.
                dblUnitVal = CDbl(strFactor) / CDbl(txtUnitValue.Text)
                ' The factor is stored as text, in the form the Double gives back through
                ' ToString.
                rec1.Fields(2).Value = dblUnitVal.ToString
                rec1.Update()

                rec4 = New Recordset
                ' The new unit is copied into tbUserUnits with the same id and factor as the
                ' tbUnits row.
                rec4.Open("Select * from tbUserUnits", con, LockType.Optimistic, CommandType.Text)
                rec4.AddNew()
                rec4.Fields(0).Value = rec1.Fields(0).Value
                rec4.Fields(1).Value = txtValue.Text
                rec4.Fields(4).Value = "0"
                rec4.Fields(3).Value = CStr(cbProperty.SelectedValue)
                rec4.Fields(2).Value = dblUnitVal.ToString
                rec4.Update()

            End If
            cbProperty.Text = "Select a Property"
            txtUnitValue.Text = ""
            txtValue.Text = ""
            cbUnit.Text = "Select Base Unit"

            rec1.Close()
            rec2.Close()
            rec3.Close()
            rec4.Close()
        End If
        ' These run after either branch, and also in Group mode, so the inputs are always emptied
        ' after a save attempt that was not stopped by a check.
        txtValue.Text = ""
        txtUnitValue.Text = ""
        cbProperty.Text = ""
        cbUnit.Text = ""
    End Sub


    Private Sub frmNew_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Validated

    End Sub

    Private Sub frmNew_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

    End Sub

    ''' <summary>
    ''' The form closes whenever it stops being the active window, so it does not stay open behind
    ''' another one.
    ''' </summary>
    Private Sub frmNew_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every click on the Unit button prompts the user to pick a property before entering a unit.
    ''' </summary>
    Private Sub rbutUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbutUnit.Click
        MsgBox("Select a Property from the list Below", MsgBoxStyle.Exclamation, "MxCalc - CYVELOR Tech")
    End Sub
End Class
