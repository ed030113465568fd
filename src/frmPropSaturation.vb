' Shows saturation property tables: the user picks one of twelve listings in lstProperty, the
' eight value labels are retitled for that listing, and the matching PropSaturation rows are read
' through an InTheHand.AdoceNet Recordset into eight combo boxes, one column per box. Row
' selection is shared, so picking an entry in any box moves the other seven to the same index and
' the boxes read across as one table row. The Load handler fills the listing names, lstProperty's
' handler clears, relabels and reloads the boxes, and the cbval handlers keep their rows in step
' through objRowIndex and cbSelectRow. The form closes itself when it loses activation.
Imports InTheHand.AdoceNet

Partial Public Class frmPropSaturation

    ''' <summary>
    ''' Calls the designer's InitializeComponent first, so every control exists before any handler
    ''' below can run.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region "Global Declarations"
    ''' <summary>
    ''' Holds the number of the chosen listing, which ends up as text because the field is a String.
    ''' Load sets it to 0, and lstProperty's handler sets 1 to 12 and puts it in quotes in the
    ''' query, so PID is matched as text such as '5'.
    ''' </summary>
    Private bytSelectItem As String
    ''' <summary>
    ''' Last row index picked in any box; cbSelectRow copies it to all eight.
    ''' </summary>
    Private objRowIndex As Object
#End Region
    ''' <summary>
    ''' Moves every box to row objRowIndex. Each assignment raises that box's SelectedIndexChanged,
    ''' which calls back here. The chain ends once every box already sits on that row, because the
    ''' index no longer changes.
    ''' </summary>
    Private Sub cbSelectRow()
        ' objRowIndex is an Object, so each assignment converts it to an Integer. A value of -1 is
        ' a legal SelectedIndex and clears the selection in that box.
        cbval0.SelectedIndex = objRowIndex
        cbval1.SelectedIndex = objRowIndex
        cbval2.SelectedIndex = objRowIndex
        cbval3.SelectedIndex = objRowIndex
        cbval4.SelectedIndex = objRowIndex
        cbval5.SelectedIndex = objRowIndex
        cbval6.SelectedIndex = objRowIndex
        cbval7.SelectedIndex = objRowIndex
    End Sub
    Private Sub cbval0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval0.SelectedIndexChanged
        ' The empty Catch drops any error from cbSelectRow, such as a row index a box cannot take.
        ' Boxes after the failing one keep their old row.
        Try
            ' Worked example: picking the fourth entry here sets objRowIndex to 3. cbSelectRow
            ' leaves cbval0 unchanged, so it raises no event, then sets cbval1 to 3, whose handler
            ' runs cbSelectRow again and moves cbval2, and so on. The nesting is at most eight
            ' deep, and the outer calls then reassign only indices already equal to 3.
            objRowIndex = cbval0.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Works the same as cbval0's handler, so a pick in any box starts the same row sync.
    ''' </summary>
    Private Sub cbval1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval1.SelectedIndexChanged
        Try
            objRowIndex = cbval1.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
    Private Sub cbval2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval2.SelectedIndexChanged
        Try
            objRowIndex = cbval2.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
    Private Sub cbval3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval3.SelectedIndexChanged
        Try
            objRowIndex = cbval3.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
    Private Sub cbval4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval4.SelectedIndexChanged
        Try
            objRowIndex = cbval4.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
    Private Sub cbval5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval5.SelectedIndexChanged
        Try
            objRowIndex = cbval5.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
    Private Sub cbval6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval6.SelectedIndexChanged
        Try
            objRowIndex = cbval6.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
    Private Sub cbval7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbval7.SelectedIndexChanged
        Try
            objRowIndex = cbval7.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub lstProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProperty.SelectedIndexChanged
        ' A new Recordset is made for each selection and closed at the end of this handler, after
        ' the boxes are filled.
        rec1 = New Recordset
        ' This runs before cbval7's visibility is changed below, and cbValidBlank clears only
        ' visible boxes. On a switch from listings 4 to 11 to listings 0 to 3, cbval7 is cleared
        ' here while it is still visible. On a switch the other way, the second call after the
        ' labels clears it once it has been made visible.
        cbValidBlank()
        ' Each branch sets bytSelectItem to SelectedIndex + 1. Even indices get Fahrenheit and
        ' imperial titles, and odd indices, the "(M)" entries, get Celsius and metric titles.
        ' Indices 0 to 3 show seven columns and hide cbval7, while 4 to 11 show all eight. If
        ' nothing is selected (-1), no branch runs, and the labels and bytSelectItem keep their
        ' previous values.
        If lstProperty.SelectedIndex = 0 Then
            bytSelectItem = 1 'identifies the selection
            lblVal0.Text = "Temp(F)"
            lblVal1.Text = "Absolute Pressure(psia)"
            lblVal2.Text = "Gauge Pressure(psig)"
            lblVal3.Text = "Specific Volume(ft3/lbm)"
            lblVal4.Text = "Vapor Enthalpy(BTU/lbm)"
            lblVal5.Text = "Liquid Enthalpy(BTU/lbm)"
            lblVal6.Text = "HeatVaporization(BTU/lbm)"
            lblVal7.Text = ""
            cbval7.Visible = False
        ElseIf lstProperty.SelectedIndex = 1 Then
            bytSelectItem = 2
            lblVal0.Text = "Temp(C)"
            lblVal1.Text = "Absolute Pressure(MPa)"
            lblVal2.Text = "Gauge Pressure(MPa)"
            lblVal3.Text = "Specific Volume(m3/kg)"
            lblVal4.Text = "Vapor Enthalpy(kJ/kg)"
            lblVal5.Text = "Liquid Enthalpy(kJ/kg)"
            lblVal6.Text = "HeatVaporization(kJ/kg)"
            lblVal7.Text = ""
            cbval7.Visible = False
        ElseIf lstProperty.SelectedIndex = 2 Then
            bytSelectItem = 3
            lblVal0.Text = "Temp(F)"
            lblVal1.Text = "Absolute Pressure(psia)"
            lblVal2.Text = "Gauge Pressure(psig)"
            lblVal3.Text = "Specific Volume(ft3/lbm)"
            lblVal4.Text = "Vapor Enthalpy(BTU/lbm)"
            lblVal5.Text = "Liquid Enthalpy(BTU/lbm)"
            lblVal6.Text = "HeatVaporization(BTU/lbm)"
            lblVal7.Text = ""
            cbval7.Visible = False
        ElseIf lstProperty.SelectedIndex = 3 Then
            bytSelectItem = 4
            lblVal0.Text = "Temp(C)"
            lblVal1.Text = "Absolute Pressure(MPa)"
            lblVal2.Text = "Gauge Pressure(MPa)"
            lblVal3.Text = "Specific Volume(m3/kg)"
            lblVal4.Text = "Vapor Enthalpy(kJ/kg)"
            lblVal5.Text = "Liquid Enthalpy(kJ/kg)"
            lblVal6.Text = "HeatVaporization(kJ/kg)"
            lblVal7.Text = ""
            cbval7.Visible = False
        ElseIf lstProperty.SelectedIndex = 4 Then
            bytSelectItem = 5
            lblVal0.Text = "Temp(F)"
            lblVal1.Text = "Pressure(psia)"
            lblVal2.Text = "Density(lbm/ft3)"
            lblVal3.Text = "Volume(ft3/lbm)"
            lblVal4.Text = "Enthalpy(BTU/lbm)"
            lblVal5.Text = "Entropy(BTU/lbm*R)"
            lblVal6.Text = "Cv(BTU/lbm*R)"
            lblVal7.Text = "Cp(BTU/lbm*R)"
            cbval7.Visible = True
        ElseIf lstProperty.SelectedIndex = 5 Then
            bytSelectItem = 6
            lblVal0.Text = "Temp(C)"
            lblVal1.Text = "Pressure(MPa)"
            lblVal2.Text = "Density(kg/m3)"
            lblVal3.Text = "Volume(m3/kg)"
            lblVal4.Text = "Enthalpy(kJ/kg)"
            lblVal5.Text = "Entropy(J/g*K)"
            lblVal6.Text = "Cv(J/g*K)"
            lblVal7.Text = "Cp(J/g*K)"
            cbval7.Visible = True
        ElseIf lstProperty.SelectedIndex = 6 Then
            bytSelectItem = 7
            lblVal0.Text = "Temp(F)"
            lblVal1.Text = "Pressure(psia)"
            lblVal2.Text = "Density(lbm/ft3)"
            lblVal3.Text = "Volume(ft3/lbm)"
            lblVal4.Text = "Enthalpy(BTU/lbm)"
            lblVal5.Text = "Entropy(BTU/lbm*R)"
            lblVal6.Text = "Cv(BTU/lbm*R)"
            lblVal7.Text = "Cp(BTU/lbm*R)"
            cbval7.Visible = True
        ElseIf lstProperty.SelectedIndex = 7 Then
            bytSelectItem = 8
            lblVal0.Text = "Temp(C)"
            lblVal1.Text = "Pressure(MPa)"
            lblVal2.Text = "Density(kg/m3)"
            lblVal3.Text = "Volume(m3/kg)"
            lblVal4.Text = "Enthalpy(kJ/kg)"
            lblVal5.Text = "Entropy(J/g*K)"
            lblVal6.Text = "Cv(J/g*K)"
            lblVal7.Text = "Cp(J/g*K)"
            cbval7.Visible = True
        ElseIf lstProperty.SelectedIndex = 8 Then
            bytSelectItem = 9
            lblVal0.Text = "Temp(F)"
            lblVal1.Text = "Pressure(psia)"
            lblVal2.Text = "Density(lbm/ft3)"
            lblVal3.Text = "Volume(ft3/lbm)"
            lblVal4.Text = "Enthalpy(BTU/lbm)"
            lblVal5.Text = "Entropy(BTU/lbm*R)"
            lblVal6.Text = "Cv(BTU/lbm*R)"
            lblVal7.Text = "Cp(BTU/lbm*R)"
            cbval7.Visible = True
        ElseIf lstProperty.SelectedIndex = 9 Then
            bytSelectItem = 10
            lblVal0.Text = "Temp(C)"
            lblVal1.Text = "Pressure(MPa)"
            lblVal2.Text = "Density(kg/m3)"
            lblVal3.Text = "Volume(m3/kg)"
            lblVal4.Text = "Enthalpy(kJ/kg)"
            lblVal5.Text = "Entropy(J/g*K)"
            lblVal6.Text = "Cv(J/g*K)"
            lblVal7.Text = "Cp(J/g*K)"
            cbval7.Visible = True
        ElseIf lstProperty.SelectedIndex = 10 Then
            bytSelectItem = 11
            lblVal0.Text = "Temp(F)"
            lblVal1.Text = "Pressure(psia)"
            lblVal2.Text = "Density(lbm/ft3)"
            lblVal3.Text = "Volume(ft3/lbm)"
            lblVal4.Text = "Enthalpy(BTU/lbm)"
            lblVal5.Text = "Entropy(BTU/lbm*R)"
            lblVal6.Text = "Cv(BTU/lbm*R)"
            lblVal7.Text = "Cp(BTU/lbm*R)"
            cbval7.Visible = True
        ElseIf lstProperty.SelectedIndex = 11 Then
            bytSelectItem = 12
            lblVal0.Text = "Temp(C)"
            lblVal1.Text = "Pressure(MPa)"
            lblVal2.Text = "Density(kg/m3)"
            lblVal3.Text = "Volume(m3/kg)"
            lblVal4.Text = "Enthalpy(kJ/kg)"
            lblVal5.Text = "Entropy(J/g*K)"
            lblVal6.Text = "Cv(J/g*K)"
            lblVal7.Text = "Cp(J/g*K)"
            cbval7.Visible = True
        End If
        'change the height of label if multiline users are instructed use the return key
        If Len(lblVal0.Text) > 25 And Len(lblVal0.Text) < 50 Then
            lblVal0.Height = 510
        ElseIf Len(lblVal0.Text) > 50 Then
            lblVal0.Height = 600
        End If
        If Len(lblVal1.Text) > 25 And Len(lblVal1.Text) < 50 Then
            lblVal1.Height = 510
        ElseIf Len(lblVal1.Text) > 50 Then
            lblVal1.Height = 600
        End If
        If Len(lblVal2.Text) > 25 And Len(lblVal2.Text) < 50 Then
            lblVal2.Height = 510
        ElseIf Len(lblVal2.Text) > 50 Then
            lblVal2.Height = 600
        End If
        If Len(lblVal3.Text) > 25 And Len(lblVal3.Text) < 50 Then
            lblVal3.Height = 510
        ElseIf Len(lblVal3.Text) > 50 Then
            lblVal3.Height = 600
        End If
        If Len(lblVal4.Text) > 25 And Len(lblVal4.Text) < 50 Then
            lblVal4.Height = 510
        ElseIf Len(lblVal4.Text) > 50 Then
            lblVal4.Height = 600
        End If
        If Len(lblVal5.Text) > 25 And Len(lblVal5.Text) < 50 Then
            lblVal5.Height = 510
        ElseIf Len(lblVal5.Text) > 50 Then
            lblVal5.Height = 600
        End If
        If Len(lblVal6.Text) > 25 And Len(lblVal6.Text) < 50 Then
            lblVal6.Height = 510
        ElseIf Len(lblVal6.Text) > 50 Then
            lblVal6.Height = 600
        End If
        If Len(lblVal7.Text) > 25 And Len(lblVal7.Text) < 50 Then
            lblVal7.Height = 510
        ElseIf Len(lblVal7.Text) > 50 Then
            lblVal7.Height = 600
        End If

        ' The second clear acts on the visibility just set, and together with the first call it
        ' covers cbval7 whichever way it changed.
        cbValidBlank()

        ' The query has no ORDER BY, so the boxes list rows in the order the recordset returns
        ' them. That order becomes the shared index used by cbSelectRow. Listing 1, for example,
        ' queries PID = '1'.
        rec1.Open("select * from PropSaturation where PID= '" & bytSelectItem & "'", con) 'display prop from database
        While Not rec1.EOF  'move to the end of record
            ' Every box gets exactly one item per record, in the same order, so index i means the
            ' same table row in all eight boxes; cbSelectRow depends on this. Column 0 is not shown,
            ' and columns 1 to 8 feed cbval0 to cbval7. cbval7 is filled even while hidden, which
            ' keeps its count equal to the others.
            cbval0.Items.Add(rec1.Fields(1).Value) 'add the record to combo box
            cbval1.Items.Add(rec1.Fields(2).Value) 'add the record to combo box
            cbval2.Items.Add(rec1.Fields(3).Value) 'add the record to combo box
            cbval3.Items.Add(rec1.Fields(4).Value) 'add the record to combo box
            cbval4.Items.Add(rec1.Fields(5).Value) 'add the record to combo box
            cbval5.Items.Add(rec1.Fields(6).Value) 'add the record to combo box
            cbval6.Items.Add(rec1.Fields(7).Value) 'add the record to combo box
            cbval7.Items.Add(rec1.Fields(8).Value) 'add the record to combo box
            rec1.MoveNext() 'this will move the record pointer one  record down
        End While
        ' Closing here releases the recordset, and the next selection replaces rec1 with a new
        ' one.
        rec1.Close()
    End Sub

    ''' <summary>
    ''' The order of these entries matters: position i makes lstProperty's handler use PID i+1 and
    ''' the matching labels. Inserting or moving an entry shifts which rows and which unit titles go
    ''' with each name. The entries alternate a plain and an "(M)" entry to match the Fahrenheit and
    ''' Celsius branches.
    ''' </summary>
    Private Sub frmPropSaturation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bytSelectItem = 0
        lstProperty.Items.Add("Steam pressure increments")
        lstProperty.Items.Add("Steam pressure increments(M)")
        lstProperty.Items.Add("Steam Temp increments")
        lstProperty.Items.Add("Steam Temp increments(M)")
        lstProperty.Items.Add("Vapor pressure increments")
        lstProperty.Items.Add("Vapor pressure increments(M)")
        lstProperty.Items.Add("Vapor Temp increments")
        lstProperty.Items.Add("Vapor Temp increments(M)")
        lstProperty.Items.Add("water Liquid pressure increments")
        lstProperty.Items.Add("water Liquid pressure increments(M)")
        lstProperty.Items.Add("water Liquid Temp increments")
        lstProperty.Items.Add("water Liquid Temp increments(M)")
    End Sub
    ''' <summary>
    ''' Only visible boxes are emptied, and a hidden cbval7 keeps its items. Setting Text to "" also
    ''' clears any text still shown in the edit field. Because visibility decides what is cleared,
    ''' callers must order this against changes to cbval7.Visible, as lstProperty's handler does.
    ''' </summary>
    Private Sub cbValidBlank()
        If cbval0.Visible = True Then
            cbval0.Items.Clear()
            cbval0.Text = ""
        End If
        If cbval1.Visible = True Then
            cbval1.Items.Clear()
            cbval1.Text = ""
        End If
        If cbval2.Visible = True Then
            cbval2.Items.Clear()
            cbval2.Text = ""
        End If
        If cbval3.Visible = True Then
            cbval3.Items.Clear()
            cbval3.Text = ""
        End If
        If cbval4.Visible = True Then
            cbval4.Items.Clear()
            cbval4.Text = ""

        End If
        If cbval5.Visible = True Then
            cbval5.Items.Clear()
            cbval5.Text = ""

        End If
        If cbval6.Visible = True Then
            cbval6.Items.Clear()
            cbval6.Text = ""

        End If
        If cbval7.Visible = True Then
            cbval7.Items.Clear()
            cbval7.Text = ""

        End If

    End Sub

    ''' <summary>
    ''' Closing whenever another window becomes active keeps this form from staying open in the
    ''' background.
    ''' </summary>
    Private Sub frmPropSaturation_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
    End Sub
End Class
