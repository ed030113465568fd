' Lets the user pick one of six steel shape tables, then loads that table's rows from PropSteel
' into eight drop-down lists and keeps them showing the same row. Picking a shape sets eight
' column captions and a PID value, clears the lists, and fills them from fields 1 to 8 of each
' record through rec1 and the connection con. Every list gets one item per record, in the same
' order, so item i of each list belongs to the same record. Picking an item in any list passes its
' index through objRowIndex to cbSelectRow, which moves all eight lists to that index.
Imports InTheHand.AdoceNet
Partial Public Class FrmSteelShape
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent creates the controls that FrmSteelShape_Load and the handlers use, so
    ''' control setup code belongs after it.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' objRowIndex holds a SelectedIndex as text. It is converted back to an integer when
    ''' cbSelectRow assigns it.
    ''' </summary>
    Private bytSelectItem, objRowIndex As String
    ''' <summary>
    ''' The nested handler calls end because SelectedIndexChanged is raised only when the index
    ''' actually changes, so each list changes at most once per pick.
    ''' </summary>
    Private Sub cbSelectRow()
        ' A change of index here raises that list's own SelectedIndexChanged handler, which calls
        ' cbSelectRow again with the same index.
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
    ''' The order of these entries is what lstProperty_SelectedIndexChanged maps to a PID, so adding
    ''' or reordering entries changes which rows load.
    ''' </summary>
    Private Sub FrmSteelShape_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bytSelectItem = 0
        lstProperty.Items.Add("Steel Channels (US)")
        lstProperty.Items.Add("Steel Channels (Met)")
        lstProperty.Items.Add("Steel I-Beams(S Sections)(US)")
        lstProperty.Items.Add("Steel I-Beams(S Sections)(MET)")
        lstProperty.Items.Add("Steel I-Beams(W Sections)(MET)")
        lstProperty.Items.Add("Steel I-Beams(W Sections)(US)")

    End Sub

    ''' <summary>
    ''' The captions differ per shape, so one list can hold different quantities: cboval1 holds web
    ''' thickness for index 0 but weight for index 1.
    ''' </summary>
    Private Sub lstProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProperty.SelectedIndexChanged
        If lstProperty.SelectedIndex = 0 Then
            ' Example: index 0 gives PID 1 and index 5 gives PID 6. With no selection, no branch
            ' runs and bytSelectItem keeps its last value, which is 0 on first load.
            bytSelectItem = 1
            lblval0.Text = "Ch.Section(h(in) X w(in))"
            lblval1.Text = "Web Thickness(in)"
            lblval2.Text = "Flange Width(in)"
            lblval3.Text = "Flange Thickness(in)"
            lblval4.Text = "Area(in2)"
            lblval5.Text = "I x-x (in4)"
            lblval6.Text = "I y-y (in4)"
            lblval7.Text = "x (in)"
        ElseIf lstProperty.SelectedIndex = 1 Then
            bytSelectItem = 2
            lblval0.Text = "Ch. Section"
            lblval1.Text = "Weight (kg/m)"
            lblval2.Text = "Web Thickness(mm)"
            lblval3.Text = "Flange Thickness(mm)"
            lblval4.Text = "Area(mm2)"
            lblval5.Text = "I x-x (mm4)"
            lblval6.Text = "I y-y (mm4)"
            lblval7.Text = "x(mm)"
        ElseIf lstProperty.SelectedIndex = 2 Then
            bytSelectItem = 3
            lblval0.Text = "Designation(D(in)X FW(in)"
            lblval1.Text = "Weight(lb/ft)"
            lblval2.Text = "Depth (in)"
            lblval3.Text = "Web Thickness(in)"
            lblval4.Text = "Flange Thickness(in)"
            lblval5.Text = "Area(in2)"
            lblval6.Text = "I x-x (in4)"
            lblval7.Text = "I y-y (in4)"

        ElseIf lstProperty.SelectedIndex = 3 Then
            bytSelectItem = 4
            lblval0.Text = "I-Beam Section"
            lblval1.Text = "Weight (kg/m)"
            lblval2.Text = "Web Thickness (mm)"
            lblval3.Text = "Flange Width(mm)"
            lblval4.Text = "Flange Thickness (mm)"
            lblval5.Text = "Area(mm2)"
            lblval6.Text = "I x-x (mm4)"
            lblval7.Text = "I y-y (mm4)"
        ElseIf lstProperty.SelectedIndex = 4 Then
            bytSelectItem = 5
            lblval0.Text = "I-Beam Section"
            lblval1.Text = "Depth(mm)"
            lblval2.Text = "Web Thickness (mm)"
            lblval3.Text = "Flange Width(mm)"
            lblval4.Text = "Flange Thickness (mm)"
            lblval5.Text = "Area(mm2)"
            lblval6.Text = "I x-x (mm4)"
            lblval7.Text = "I y-y (mm4)"

        ElseIf lstProperty.SelectedIndex = 5 Then
            bytSelectItem = 6
            lblval0.Text = "Designation(D(in)X FW(in))"
            lblval1.Text = "Nominal Depth (in)"
            lblval2.Text = "Weight(lb/ft)"
            lblval3.Text = "Depth (in)"
            lblval4.Text = "Web Thickness(in)"
            lblval5.Text = "Flange Width(in)"
            lblval6.Text = "Flange Thickness(in)"
            lblval7.Text = "Area(in2)"

        End If
        ' Without clearing, rows of the previous shape would stay in the lists ahead of the new
        ' rows.
        cbClearLists()
        rec1 = New Recordset()
        ' PID is compared as quoted text, so bytSelectItem is written into the query as a string
        ' such as '3'.
        rec1.Open("select * from PropSteel where PID='" & bytSelectItem & "'", con)
        ' Each pass appends one value to every list, so the k-th record becomes item k-1 in all
        ' eight lists. Field 0 is never read. With no matching rows the loop does not run and the
        ' lists stay empty.
        Do Until rec1.EOF = True
            cboval0.Items.Add(rec1.Fields(1).Value)
            cboval1.Items.Add(rec1.Fields(2).Value)
            cboval2.Items.Add(rec1.Fields(3).Value)
            cboval3.Items.Add(rec1.Fields(4).Value)
            cboval4.Items.Add(rec1.Fields(5).Value)
            cboval5.Items.Add(rec1.Fields(6).Value)
            cboval6.Items.Add(rec1.Fields(7).Value)
            cboval7.Items.Add(rec1.Fields(8).Value)
            rec1.MoveNext()
        Loop
        ' rec1 is replaced with a new Recordset on the next shape selection.
        rec1.Close()
    End Sub

    ''' <summary>
    ''' This is the only place the lists are emptied, and it runs before every refill.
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
    ''' The Integer index is stored as text, so picking the third item stores "2" and cbSelectRow
    ''' moves every list to 2. Any exception here is caught and ignored, which leaves the lists as
    ''' they are.
    ''' </summary>
    Private Sub cboval0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        Try
            objRowIndex = cboval0.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Same sync as cboval0, with cboval1 as the source of the index.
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

    ''' <summary>
    ''' Same sync, with cboval3 as the source. Any of the eight lists can drive the row.
    ''' </summary>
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

    ''' <summary>
    ''' Same sync, with cboval5 as the source. An exception is swallowed here as in the other
    ''' handlers.
    ''' </summary>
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
    ''' Same sync, with cboval7 as the source. This list holds field 8, the last column read from
    ''' each record.
    ''' </summary>
    Private Sub cboval7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval7.SelectedIndexChanged
        Try

            objRowIndex = cboval7.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

End Class
