''' <summary>
''' Looks up steel section properties: picking a shape family in lstProperty relabels eight columns
''' and loads that family's PropSteel rows into eight parallel combo boxes, one per column. The
''' boxes stay row-aligned, since item n in every box comes from the same record. Choosing an item
''' in any box stores its index in the shared objRowIndex, and cbSelectRow then moves every box to
''' that index. The load handler must fill lstProperty first, because the family branches are keyed
''' to the order of its items.
''' </summary>
Public Class frmSteelShapes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row index last chosen in any combo box; typed Object, so assigning it to SelectedIndex
    ''' relies on late-bound conversion to Integer, and a value of -1 clears the selection in every
    ''' box.
    ''' </summary>
    Dim objRowIndex As Object

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Setting each SelectedIndex raises that box's own SelectedIndexChanged, which stores the same
    ''' index and calls back here; the cycle stops because setting an index a box already has raises
    ''' no event. A box with fewer items throws, and the handlers' empty Catch swallows it.
    ''' </summary>
    Private Sub cbSelectRow()
        cboval0.SelectedIndex = objRowIndex
        cboval1.SelectedIndex = objRowIndex
        cboval2.SelectedIndex = objRowIndex
        cboval3.SelectedIndex = objRowIndex
        cboval4.SelectedIndex = objRowIndex
        cboval5.SelectedIndex = objRowIndex
        cboval6.SelectedIndex = objRowIndex
        cboval7.SelectedIndex = objRowIndex
    End Sub

    ''' <summary>
    ''' Empties all eight lists, so a newly loaded family does not append to the previous rows and
    ''' shift the shared row indexes.
    ''' </summary>
    Public Sub cbClearLists()
        cboval0.Items.Clear()
        cboval1.Items.Clear()
        cboval2.Items.Clear()
        cboval3.Items.Clear()
        cboval4.Items.Clear()
        cboval5.Items.Clear()
        cboval6.Items.Clear()
        cboval7.Items.Clear()
    End Sub

    ''' <summary>
    ''' Maps list positions 0 to 5 to PID 1 to 6 and relabels the columns, whose meaning varies by
    ''' family. For example, position 0 puts Web Thickness in column 1, while position 2 puts Weight
    ''' there. With no selection (-1), bytselectitem and the labels keep their previous values.
    ''' </summary>
    Private Sub lstProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProperty.SelectedIndexChanged
        If lstProperty.SelectedIndex = 0 Then
            bytselectitem = 1
            lblVal0.Text = "Ch.Section(h(in) X w(in))"
            lblVal1.Text = "Web Thickness(in)"
            lblVal2.Text = "Flange Width(in)"
            lblVal3.Text = "Flange Thickness(in)"
            lblVal4.Text = "Area(in2)"
            lblVal5.Text = "I x-x (in4)"
            lblVal6.Text = "I y-y (in4)"
            lblVal7.Text = "x (in)"
        ElseIf lstProperty.SelectedIndex = 1 Then
            bytselectitem = 2
            lblVal0.Text = "Ch. Section"
            lblVal1.Text = "Weight (kg/m)"
            lblVal2.Text = "Web Thickness(mm)"
            lblVal3.Text = "Flange Thickness(mm)"
            lblVal4.Text = "Area(mm2)"
            lblVal5.Text = "I x-x (mm4)"
            lblVal6.Text = "I y-y (mm4)"
            lblVal7.Text = "x(mm)"
        ElseIf lstProperty.SelectedIndex = 2 Then
            bytselectitem = 3
            lblVal0.Text = "Designation(D(in)X FW(in)"
            lblVal1.Text = "Weight(lb/ft)"
            lblVal2.Text = "Depth (in)"
            lblVal3.Text = "Web Thickness(in)"
            lblVal4.Text = "Flange Thickness(in)"
            lblVal5.Text = "Area(in2)"
            lblVal6.Text = "I x-x (in4)"
            lblVal7.Text = "I y-y (in4)"
        ElseIf lstProperty.SelectedIndex = 3 Then
            bytselectitem = 4
            lblVal0.Text = "I-Beam Section"
            lblVal1.Text = "Weight (kg/m)"
            lblVal2.Text = "Web Thickness (mm)"
            lblVal3.Text = "Flange Width(mm)"
            lblVal4.Text = "Flange Thickness (mm)"
            lblVal5.Text = "Area(mm2)"
            lblVal6.Text = "I x-x (mm4)"
            lblVal7.Text = "I y-y (mm4)"
        ElseIf lstProperty.SelectedIndex = 4 Then
            bytselectitem = 5
            lblVal0.Text = "I-Beam Section"
            lblVal1.Text = "Depth(mm)"
            lblVal2.Text = "Web Thickness (mm)"
            lblVal3.Text = "Flange Width(mm)"
            lblVal4.Text = "Flange Thickness (mm)"
            lblVal5.Text = "Area(mm2)"
            lblVal6.Text = "I x-x (mm4)"
            lblVal7.Text = "I y-y (mm4)"
        ElseIf lstProperty.SelectedIndex = 5 Then
            bytselectitem = 6
            lblVal0.Text = "Designation(D(in)X FW(in))"
            lblVal1.Text = "Nominal Depth (in)"
            lblVal2.Text = "Weight(lb/ft)"
            lblVal3.Text = "Depth (in)"
            lblVal4.Text = "Web Thickness(in)"
            lblVal5.Text = "Flange Width(in)"
            lblVal6.Text = "Flange Thickness(in)"
            lblVal7.Text = "Area(in2)"
        End If

        cbClearLists()

        rec1 = New InTheHand.AdoceNet.Recordset
        ' PID is compared as a quoted string; picking "Steel Channels (Met)" (position 1) gives
        ' PID='2'. Fields 1 to 8 feed boxes 0 to 7, and field 0 is never read.
        rec1.Open("select * from PropSteel where PID='" & bytselectitem & "'", con)
        ' Adds one value per box for each record, so item n of every box describes record n.
        While rec1.EOF = False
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
        rec1.Close()
    End Sub

    ''' <summary>
    ''' Any change here, by the user or by cbSelectRow, copies this box's index to objRowIndex and
    ''' synchronizes the other seven boxes.
    ''' </summary>
    Private Sub cboval0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        Try
            objRowIndex = cboval0.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same synchronization, driven from column 1.
    ''' </summary>
    Private Sub cboval1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval1.SelectedIndexChanged
        Try
            objRowIndex = cboval1.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval2.SelectedIndexChanged
        Try
            objRowIndex = cboval2.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval3.SelectedIndexChanged
        Try
            objRowIndex = cboval3.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval4.SelectedIndexChanged
        Try
            objRowIndex = cboval4.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval5.SelectedIndexChanged
        Try
            objRowIndex = cboval5.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval6.SelectedIndexChanged
        Try
            objRowIndex = cboval6.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same synchronization, driven from the last column.
    ''' </summary>
    Private Sub cboval7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval7.SelectedIndexChanged
        Try
            objRowIndex = cboval7.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Resets bytselectitem and adds the six families in the exact order the SelectedIndex branches
    ''' expect; reordering these items would pair labels and PIDs with the wrong family.
    ''' </summary>
    Private Sub frmSteelShapes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bytselectitem = 0
        lstProperty.Items.Add("Steel Channels (US)")
        lstProperty.Items.Add("Steel Channels (Met)")
        lstProperty.Items.Add("Steel I-Beams(S Sections)(US)")
        lstProperty.Items.Add("Steel I-Beams(S Sections)(MET)")
        lstProperty.Items.Add("Steel I-Beams(W Sections)(MET)")
        lstProperty.Items.Add("Steel I-Beams(W Sections)(US)")
    End Sub
End Class
