' Shows full-load figures for AC motors from the PropACMotor table, with one column of values in
' each of eight combo boxes. Picking one of the three tables in lstProperty relabels the columns,
' sets which boxes are shown, clears them and refills every box from the records whose PID
' matches. Choosing a value in any box copies its index into objRowIndex, and cbSelectRow moves
' all eight boxes to that index, so together they display one record. The form closes itself as
' soon as it loses activation.
Partial Public Class frmPropertyACMotors

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Row index shared by all eight boxes; each SelectedIndexChanged handler writes it before
    ''' calling cbSelectRow, which reads it.
    ''' </summary>
    Dim objRowIndex

    ''' <summary>
    ''' Moves every box to objRowIndex. A box whose index actually changes raises its own handler,
    ''' which stores the same index and calls back here; the nesting stops once every box holds that
    ''' index. An index of -1 clears the selection in each box.
    ''' </summary>
    Private Sub cbSelectRow()
        cbval0.SelectedIndex = objRowIndex
        cbval1.SelectedIndex = objRowIndex
        cbval2.SelectedIndex = objRowIndex
        cbval3.SelectedIndex = objRowIndex
        cbval4.SelectedIndex = objRowIndex
        cbval5.SelectedIndex = objRowIndex
        cbval6.SelectedIndex = objRowIndex
        cbval7.SelectedIndex = objRowIndex
    End Sub

    Private Sub frmPropertyACMotors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Order matters: positions 0, 1 and 2 here are the indexes
        ' lstProperty_SelectedIndexChanged tests, and they map to PID values 1, 2 and 3.
        lstProperty.Items.Add("SinglePhaseAC Motors FLA")
        lstProperty.Items.Add("ThreePhaseAC Motors FLA")
        lstProperty.Items.Add("ThreePhaseAC Motors FLC")
    End Sub

    Private Sub cbval0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval0.SelectedIndexChanged
        ' Any exception from moving the other boxes is discarded, leaving the boxes already set
        ' where they are; the handlers for cbval1 to cbval7 follow the same pattern.
        Try
            objRowIndex = cbval0.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Empties the items and text of visible boxes only, so a hidden box keeps its items. It must
    ''' run before the reload so new records are not appended after old ones.
    ''' </summary>
    Public Sub cbClearLists()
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
    ''' Blanks the shown text of visible boxes but keeps their item lists, unlike cbClearLists.
    ''' </summary>
    Private Sub cbNoVal()
        If cbval0.Visible = True Then
            cbval0.Text = ""
        End If
        If cbval1.Visible = True Then
            cbval1.Text = ""
        End If
        If cbval2.Visible = True Then
            cbval2.Text = ""
        End If
        If cbval3.Visible = True Then
            cbval3.Text = ""
        End If
        If cbval4.Visible = True Then
            cbval4.Text = ""
        End If

        If cbval5.Visible = True Then
            cbval5.Text = ""
        End If

        If cbval6.Visible = True Then
            cbval6.Text = ""
        End If

        If cbval7.Visible = True Then
            cbval7.Text = ""
        End If


    End Sub

    Private Sub cbval1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval1.SelectedIndexChanged
        Try
            objRowIndex = cbval1.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbval2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval2.SelectedIndexChanged
        Try
            objRowIndex = cbval2.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbval3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval3.SelectedIndexChanged
        Try
            objRowIndex = cbval3.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbval4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval4.SelectedIndexChanged
        Try
            objRowIndex = cbval4.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbval5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval5.SelectedIndexChanged
        Try
            objRowIndex = cbval5.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbval6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval6.SelectedIndexChanged
        Try
            objRowIndex = cbval6.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbval7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbval7.SelectedIndexChanged
        Try
            objRowIndex = cbval7.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub lstProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProperty.SelectedIndexChanged
        ' A new Recordset is made on each selection and closed once all rows are loaded.
        rec1 = New InTheHand.AdoceNet.Recordset

        ' If nothing is selected (index -1), no branch runs: labels and visibility stay as they
        ' were, and the query uses whatever value bytSelectItem already holds.
        If lstProperty.SelectedIndex = 0 Then
            ' bytSelectItem is the PID of the chosen table: index 0 gives 1, so selecting
            ' "SinglePhaseAC Motors FLA" loads the rows with PID '1'.
            bytSelectItem = 1
            lblVal0.Text = "HP"
            lblVal1.Text = "115V"
            lblVal2.Text = "200V"
            lblVal3.Text = "208V"
            lblVal4.Text = "230V"
            lblVal5.Text = ""
            lblVal6.Text = ""
            lblVal7.Text = ""

            ' Hidden before cbClearLists runs, so these three boxes are not emptied for the
            ' single-phase table.
            cbval5.Visible = False
            cbval6.Visible = False
            cbval7.Visible = False

        ElseIf lstProperty.SelectedIndex = 1 Then
            bytSelectItem = 2
            lblVal0.Text = "HP"
            lblVal1.Text = "115V"
            lblVal2.Text = "200V"
            lblVal3.Text = "208V"
            lblVal4.Text = "230V"
            lblVal5.Text = "460V"
            lblVal6.Text = "575V"
            lblVal7.Text = "2300V"


            ' Made visible before cbClearLists so rows left from an earlier table are cleared before
            ' reloading.
            cbval5.Visible = True
            cbval6.Visible = True
            cbval7.Visible = True

        ElseIf lstProperty.SelectedIndex = 2 Then
            ' The third table labels its columns by rated power and by current at six voltages,
            ' instead of HP and supply voltages.
            bytSelectItem = 3
            lblVal0.Text = "Rated Power (kW)"
            lblVal1.Text = "Rated Power (hp)"
            lblVal2.Text = "Current at 220 V (A)"
            lblVal3.Text = "Current at 380 V (A)"
            lblVal4.Text = "Current at 440 V (A)"
            lblVal5.Text = "Current at 500 V (A)"
            lblVal6.Text = "Current at 660 V (A)"
            lblVal7.Text = "Current at 1000 V (A)"



            cbval5.Visible = True
            cbval6.Visible = True
            cbval7.Visible = True
        End If

        cbClearLists()

        ' The PID is concatenated inside quotes, so it is compared as text, for example PID='3'
        ' for the FLC table.
        rec1.Open("select * from PropACMotor where PID='" & bytSelectItem & "'", con)

        ' Each record adds one item to every box, so item n in any column belongs to the same
        ' record and the shared index in cbSelectRow stays aligned. Fields 1 to 8 are read for every
        ' row, whichever boxes are visible.
        Do While Not rec1.EOF
            ' Field 0 is never read; fields 1 to 8 go to cbval0 to cbval7 in order.
            cbval0.Items.Add(rec1.Fields(1).Value)
            cbval1.Items.Add(rec1.Fields(2).Value)
            cbval2.Items.Add(rec1.Fields(3).Value)
            cbval3.Items.Add(rec1.Fields(4).Value)
            cbval4.Items.Add(rec1.Fields(5).Value)
            cbval5.Items.Add(rec1.Fields(6).Value)
            cbval6.Items.Add(rec1.Fields(7).Value)
            cbval7.Items.Add(rec1.Fields(8).Value)
            rec1.MoveNext()
        Loop
        rec1.Close()
    End Sub

    Private Sub frmPropertyACMotors_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        ' Closing on Deactivate means that switching to any other window discards the form along
        ' with its loaded lists.
        Me.Close()
    End Sub


End Class
