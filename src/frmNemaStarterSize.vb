''' <summary>
''' Shows the PropNema table as seven linked drop-down lists, one per column, so that picking a
''' value in any list shows the other values from the same record. The Load handler reads the
''' records in val1 order through the shared recordset rec1 and connection con. Each list gets one
''' item per record, so item positions line up across all seven. Every SelectedIndexChanged handler
''' stores the chosen position in objRowIndex and then calls cbSelectRow to move the other lists to
''' it.
''' </summary>
Public Class frmNemaStarterSize
    Inherits System.Windows.Forms.Form
    Dim strValue As String

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the position shared by all lists. A cleared selection stores -1, and cbSelectRow then
    ''' clears every list.
    ''' </summary>
    Dim objRowIndex As Object
    ''' <summary>
    ''' Sets every column to the row held in objRowIndex. Each changed index raises that combo's
    ''' SelectedIndexChanged, which calls back here with the same row. The nesting stops because
    ''' assigning an unchanged index raises no event.
    ''' </summary>
    Private Sub cbSelectRow()
        cboval0.SelectedIndex = objRowIndex
        cboval1.SelectedIndex = objRowIndex
        cboval2.SelectedIndex = objRowIndex
        cboval3.SelectedIndex = objRowIndex
        cboval4.SelectedIndex = objRowIndex
        cboval5.SelectedIndex = objRowIndex
        cboval6.SelectedIndex = objRowIndex

    End Sub
    Private Sub cboval0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        ' Any error raised while syncing is discarded. The lists set before the failure keep their
        ' new position.
        Try
            objRowIndex = cboval0.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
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
    Private Sub frmNemaStarterSize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rec1 = New InTheHand.AdoceNet.Recordset
        ' The whole table is read once on load. Field 0 is not shown, and fields 1 to 7 go to
        ' cboval0 to cboval6. For example, the third record in val1 order becomes index 2 in every
        ' list.
        rec1.Open("select * from PropNema order by val1 ", con)
        Do While Not rec1.EOF


            cboval0.Items.Add(rec1.Fields(1).Value)
            cboval1.Items.Add(rec1.Fields(2).Value)
            cboval2.Items.Add(rec1.Fields(3).Value)
            cboval3.Items.Add(rec1.Fields(4).Value)
            cboval4.Items.Add(rec1.Fields(5).Value)
            cboval5.Items.Add(rec1.Fields(6).Value)
            cboval6.Items.Add(rec1.Fields(7).Value)

            rec1.MoveNext()
        Loop
        rec1.Close()
    End Sub

    Private Sub frmNemaStarterSize_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        ' The form closes as soon as it stops being the active window, so a selection is not kept
        ' after switching away.
        Me.Close()
    End Sub
End Class
