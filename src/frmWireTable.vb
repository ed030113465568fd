' Shows a table of bare wire properties from the PropWire table, one column per combo box. Picking
' a wire kind in lstProperty relabels the eight columns and refills boxes cboval0 to cboval7 from
' the rows whose PID matches that kind, adding each record's fields to the boxes in the same
' order. Item i in every box therefore belongs to the same record. Picking an entry in any box
' stores its index in objRowIndex, and cbSelectRow applies that index to all eight boxes so they
' show one whole row together.
Imports InTheHand.AdoceNet

Partial Public Class frmWireTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Holds the row index picked in any box until cbSelectRow applies it to all eight.
    ''' </summary>
    Dim objRowIndex As Object
    ''' <summary>
    ''' Each assignment that changes a box's index raises that box's SelectedIndexChanged handler,
    ''' which stores the same index and calls back in here; the nesting stops once every box already
    ''' holds that index. For example, picking the third entry in cboval3 gives index 2, and all
    ''' eight boxes then show fields from the third record. An index a box cannot hold throws, and
    ''' the calling handler's empty Catch swallows it, so the boxes after it are not updated.
    ''' </summary>
    Private Sub cbSelectRow()
        cboval0.SelectedIndex = CInt(objRowIndex)
        cboval1.SelectedIndex = CInt(objRowIndex)
        cboval2.SelectedIndex = CInt(objRowIndex)
        cboval3.SelectedIndex = CInt(objRowIndex)
        cboval4.SelectedIndex = CInt(objRowIndex)
        cboval5.SelectedIndex = CInt(objRowIndex)
        cboval6.SelectedIndex = CInt(objRowIndex)
        cboval7.SelectedIndex = CInt(objRowIndex)
    End Sub
    ''' <summary>
    ''' The order of these four items fixes the list indices 0 to 3 that
    ''' lstProperty_SelectedIndexChanged maps to PID values 1 to 4, so the two must be kept in step.
    ''' </summary>
    Private Sub frmWireTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lstProperty.Items.Add("Bare Aluminum Wire(US)")
        lstProperty.Items.Add("Bare Aluminum Wire(Metric)")
        lstProperty.Items.Add("Bare Copper Wire(US)")
        lstProperty.Items.Add("Bare Copper Wire(Metric)")
    End Sub
    ''' <summary>
    ''' Only boxes that are visible are cleared, and hidden boxes keep their old items. Clearing
    ''' Text as well as Items leaves no stale value in a box's edit area.
    ''' </summary>
    Public Sub cbClearLists()
        If cboval0.Visible = True Then
            cboval0.Items.Clear()
            cboval0.Text = ""

        End If

        If cboval1.Visible = True Then
            cboval1.Items.Clear()
            cboval1.Text = ""
        End If
        If cboval2.Visible = True Then
            cboval2.Items.Clear()
            cboval2.Text = ""
        End If
        If cboval3.Visible = True Then
            cboval3.Items.Clear()
            cboval3.Text = ""
        End If
        If cboval4.Visible = True Then
            cboval4.Items.Clear()
            cboval4.Text = ""
        End If
        If cboval5.Visible = True Then
            cboval5.Items.Clear()
            cboval5.Text = ""
        End If
        If cboval6.Visible = True Then
            cboval6.Items.Clear()
            cboval6.Text = ""
        End If

        If cboval7.Visible = True Then
            cboval7.Items.Clear()
            cboval7.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Blanks the shown text of each visible box but keeps its items, so a row can still be picked
    ''' afterwards.
    ''' </summary>
    Private Sub cbValidBlank()

        If cboval0.Visible = True Then
            cboval0.Text = ""
        End If
        If cboval1.Visible = True Then
            cboval1.Text = ""
        End If
        If cboval2.Visible = True Then
            cboval2.Text = ""
        End If
        If cboval3.Visible = True Then
            cboval3.Text = ""
        End If
        If cboval4.Visible = True Then
            cboval4.Text = ""
        End If
        If cboval5.Visible = True Then
            cboval5.Text = ""
        End If
        If cboval6.Visible = True Then
            cboval6.Text = ""
        End If
        If cboval7.Visible = True Then
            cboval7.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' List index 0, 1, 2 or 3 sets PID 1, 2, 3 or 4 and the units in the labels. For example, Bare
    ''' Copper Wire(Metric) at index 3 queries PID '4' and labels the diameter in mm. With no
    ''' selection (index -1) no branch runs, so the query reuses the previous value of
    ''' bytSelectItem.
    ''' </summary>
    Private Sub lstProperty_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstProperty.SelectedIndexChanged
        If lstProperty.SelectedIndex = 0 Then
            bytSelectItem = 1
            lblVal0.Text = "Wire Gauge (AWG)"
            lblVal1.Text = "Nom Diameter (in)"
            lblVal2.Text = "Area (Circ Mils)"
            lblVal3.Text = "Weight (Lbs/1000ft)"
            lblVal4.Text = "Length (ft/pound)"
            lblVal5.Text = "Resistance(Ohms/1000ft)"
            lblVal6.Text = "Length(ft/Ohm)"
            lblVal7.Text = "Resistance(Ohms/Pound)"
            cboval7.Visible = True


        ElseIf lstProperty.SelectedIndex = 1 Then
            bytSelectItem = 2
            lblVal0.Text = "Wire Gauge(AWG)"
            lblVal1.Text = "Nom dia(in)"
            lblVal2.Text = "Area ( mm2)"
            lblVal3.Text = "Weight (kg/1000m)"
            lblVal4.Text = "Length (m/kg)"
            lblVal5.Text = "Resistance (ohms/km)"
            lblVal6.Text = "Length (m/ohm)"
            lblVal7.Text = "Resistance (ohms/kg)"
            cboval7.Visible = True

        ElseIf lstProperty.SelectedIndex = 2 Then
            bytSelectItem = 3
            lblVal0.Text = "Wire Gauge(AWG)"
            lblVal1.Text = "Nom dia(in)"
            lblVal2.Text = "Area (Circ Mils)"
            lblVal3.Text = "Weight (Lbs/1000ft)"
            lblVal4.Text = "Length (ft/pound)"
            lblVal5.Text = "Resistance(Ohms/1000ft)"
            lblVal6.Text = "Length(ft/Ohm)"
            lblVal7.Text = "Resistance(Ohms/Pound)"
            cboval7.Visible = True

        ElseIf lstProperty.SelectedIndex = 3 Then
            bytSelectItem = 4
            lblVal0.Text = "Wire Gauge(AWG)"
            lblVal1.Text = "Nom dia(mm)"
            lblVal2.Text = "Area (mm2)"
            lblVal3.Text = "Weight (kg/1000m)"
            lblVal4.Text = "Length (m/kg)"
            lblVal5.Text = "Resistance (ohms/km)"
            lblVal6.Text = "Length (m/ohm)"
            lblVal7.Text = "Resistance (ohms/kg)"
            cboval7.Visible = True
        End If
        ' The boxes are emptied first so that rows of the previous wire kind do not mix with the
        ' new ones and break the shared row index.
        cbClearLists()
        rec1 = New Recordset
        rec2 = New Recordset
        ' PID is compared as quoted text, so the number is joined into the SQL string between
        ' single quotes.
        rec1.Open("select * from PropWire  where PID='" & bytSelectItem & "'", con)
        While Not rec1.EOF
            ' Fields 1 to 8 go to boxes 0 to 7 in order, and field 0 is not shown. Every box gets
            ' one item per record, which keeps the item indices aligned across the boxes.
            cboval0.Items.Add(rec1.Fields(1).Value)
            cboval1.Items.Add(rec1.Fields(2).Value)
            cboval2.Items.Add(rec1.Fields(3).Value)
            cboval3.Items.Add(rec1.Fields(4).Value)
            cboval4.Items.Add(rec1.Fields(5).Value)
            cboval5.Items.Add(rec1.Fields(6).Value)
            cboval6.Items.Add(rec1.Fields(7).Value)
            cboval7.Items.Add(rec1.Fields(8).Value)

            rec1.MoveNext()
        End While
        ' The recordset is closed once all rows are read, and the next selection opens a new one.
        rec1.Close()
    End Sub

    Private Sub cboval0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        Try
            ' An emptied box can report -1, which cbSelectRow passes on to clear the selection in
            ' every box.
            objRowIndex = cboval0.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like the cboval0 handler: whichever box the user changes, its index becomes the row
    ''' index for all eight.
    ''' </summary>
    Private Sub cboval1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.SelectedIndexChanged
        Try
            objRowIndex = cboval1.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.SelectedIndexChanged
        Try
            objRowIndex = cboval2.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.SelectedIndexChanged
        Try
            objRowIndex = cboval3.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.SelectedIndexChanged
        Try
            objRowIndex = cboval4.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.SelectedIndexChanged
        Try
            objRowIndex = cboval5.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.SelectedIndexChanged
        Try
            objRowIndex = cboval6.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.SelectedIndexChanged
        Try
            objRowIndex = cboval7.SelectedIndex
            cbSelectRow()

        Catch
        End Try
    End Sub

    Private Sub lblVal1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblVal1.ParentChanged

    End Sub

    ''' <summary>
    ''' The form closes as soon as it loses activation, so it is not left open behind another
    ''' window.
    ''' </summary>
    Private Sub frmWireTable_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
    End Sub
End Class
