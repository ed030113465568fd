' Shows a table of air properties in US or metric units, read from the PropAir table through an
' AdoceNet recordset on con. Choosing an entry in lstProperty sets the row filter, relabels the
' value columns and reloads cboval0 to cboval7 with one item per row. Picking a value in any of
' cboval0 to cboval4 stores its index in objRowIndex, and cbSelectRow moves the other four boxes
' to the same index, so the five boxes show one row together. cbitemselect is the public path for
' filling the boxes from a single looked-up row instead, after cbValidBlank has blanked them.
Partial Public Class frmAirProperties

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Holds the PID filter used in the load query. It is a String, so the numbers assigned to it
    ''' are stored as text: 0 becomes "0", and 1 becomes "1" in the SQL.
    ''' </summary>
    Dim bytSelectItem As String
    ''' <summary>
    ''' Row index shared between the SelectedIndexChanged handlers and cbSelectRow; it is set just
    ''' before each call.
    ''' </summary>
    Dim objRowIndex As Object

    ''' <summary>
    ''' Each assignment here can raise that box's own SelectedIndexChanged handler, which stores the
    ''' same index and calls back in. The boxes only stay in step if every box holds the same number
    ''' of items in the same row order.
    ''' </summary>
    Private Sub cbSelectRow()
        cboval0.SelectedIndex = objRowIndex
        cboval1.SelectedIndex = objRowIndex
        cboval2.SelectedIndex = objRowIndex
        cboval3.SelectedIndex = objRowIndex
        cboval4.SelectedIndex = objRowIndex
    End Sub

    Private Sub frmAirProperties_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Nothing is queried here: the boxes stay empty until an entry in lstProperty is chosen.
        bytSelectItem = 0
        ' The order of these two items matters, since SelectedIndex 0 maps to PID 1 and
        ' SelectedIndex 1 maps to PID 2 below.
        lstProperty.Items.Add("Air (US)")
        lstProperty.Items.Add("Air (Metric)")
    End Sub

    Private Sub lstProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProperty.SelectedIndexChanged
        ' If neither index matches, for example -1 when the selection is cleared, the labels stay
        ' as they were and the query below reuses the previous bytSelectItem.
        If lstProperty.SelectedIndex = 0 Then
            bytSelectItem = 1
            lblval0.Text = "Temp. (degF)"
            lblval1.Text = "Abs. Temp. Ratio"
            lblval2.Text = "Specific Heat (btu/lb/F)"
            lblval3.Text = "Density (lbs/cuft)"
            lblval4.Text = "Abs.Viscosity(lb/ft/hr)"

            cboval5.Visible = False
            cboval6.Visible = False
            cboval7.Visible = False

        ElseIf lstProperty.SelectedIndex = 1 Then
            bytSelectItem = 2
            lblval0.Text = "Temp. (degC)"
            lblval1.Text = "Abs. Temp. Ratio"
            lblval2.Text = "Sp. Heat (J/kg/K)"
            lblval3.Text = "Density (kg/m3)"
            lblval4.Text = "Abs.Viscosity(mPa/s)"

            cboval5.Visible = False
            cboval6.Visible = False
            cboval7.Visible = False

        End If
        ' Only the first five boxes are emptied, and only when visible, before the new rows are
        ' appended.
        Call cbClearLists()
        rec1 = New InTheHand.AdoceNet.Recordset
        ' Choosing "Air (Metric)" gives select * from PropAir where PID= '2'.
        rec1.Open("select * from PropAir where PID= '" & bytSelectItem & "'", con)
        ' Each row adds exactly one item to every box, so the third row lands at index 2 in
        ' cboval0 through cboval7 alike.
        Do While rec1.EOF = False

            ' Field 0 is skipped, and fields 1 to 8 go to cboval0 to cboval7 in order. Changing
            ' this mapping breaks the index alignment that cbSelectRow relies on.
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
        rec1.Close()

    End Sub

    Private Sub cboval0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval0.Click
    End Sub

    Private Sub cboval0_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval0.GotFocus
    End Sub

    Private Sub cboval1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval1.Click
    End Sub

    Private Sub cboval1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval1.GotFocus
    End Sub

    Private Sub cboval2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval2.Click
    End Sub

    Private Sub cboval2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval2.GotFocus
    End Sub

    Private Sub cboval3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval3.Click
    End Sub

    Private Sub cboval3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval3.GotFocus
    End Sub

    Private Sub cboval4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval4.Click
    End Sub

    Private Sub cboval4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval4.GotFocus
    End Sub

    Private Sub cboval5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval5.Click
    End Sub

    Private Sub cboval5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval5.GotFocus
    End Sub

    Private Sub cboval6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval6.Click
    End Sub

    Private Sub cboval6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval6.GotFocus
    End Sub

    Private Sub cboval7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval7.Click
    End Sub

    Private Sub cboval7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval7.GotFocus
    End Sub

    ''' <summary>
    ''' Empties the item lists, unlike cbValidBlank, which blanks only the displayed text.
    ''' </summary>
    Sub cbClearLists()
        If cboval0.Visible = True Then cboval0.Items.Clear()
        If cboval1.Visible = True Then cboval1.Items.Clear()
        If cboval2.Visible = True Then cboval2.Items.Clear()
        If cboval3.Visible = True Then cboval3.Items.Clear()
        If cboval4.Visible = True Then cboval4.Items.Clear()

    End Sub

    ''' <summary>
    ''' Looks up a single row where column FldName equals intid and val1 equals x. Each visible box
    ''' then shows that row's value, and a blank field leaves the box empty.
    ''' </summary>
    Public Sub cbitemselect(ByVal FldName As String, ByVal x As Integer, ByVal intid As String)
        ' Any error, such as no matching row when Fields is read, skips only the failing statement
        ' and runs on to the next, so the boxes keep whatever state they had reached.
        On Error Resume Next
        cbValidBlank()
        rec1 = New InTheHand.AdoceNet.Recordset
        ' FldName goes into the SQL as given. intid has each apostrophe doubled, so 3'4 becomes
        ' '3''4'.
        rec1.Open("select * from PropAir where " & FldName & " = '" & Replace(intid, "'", "''") & "' and val1 = " & x, con)

        If cboval0.Visible = True Then

            ' Trim and Len treat a value made only of spaces as blank, so that box keeps the empty
            ' text set by cbValidBlank.
            If Len(Trim(rec1.Fields(1).Value)) > 0 Then
                cboval0.Text = rec1.Fields(1).Value
            End If
        End If
        If cboval1.Visible = True Then

            If Len(Trim(rec1.Fields(2).Value)) > 0 Then
                cboval1.Text = rec1.Fields(2).Value
            End If
        End If
        If cboval2.Visible = True Then

            If Len(Trim(rec1.Fields(3).Value)) > 0 Then
                cboval2.Text = rec1.Fields(3).Value
            End If
        End If
        If cboval3.Visible = True Then

            If Len(Trim(rec1.Fields(4).Value)) > 0 Then
                cboval3.Text = rec1.Fields(4).Value
            End If
        End If
        If cboval4.Visible = True Then

            If Len(Trim(rec1.Fields(5).Value)) > 0 Then
                cboval4.Text = rec1.Fields(5).Value
            End If
        End If
        If cboval5.Visible = True Then

            If Len(Trim(rec1.Fields(6).Value)) > 0 Then
                cboval5.Text = rec1.Fields(6).Value
            End If
        End If
        If cboval6.Visible = True Then

            If Len(Trim(rec1.Fields(7).Value)) > 0 Then
                cboval6.Text = rec1.Fields(7).Value
            End If
        End If
        If cboval7.Visible = True Then

            If Len(Trim(rec1.Fields(8).Value)) > 0 Then
                cboval7.Text = rec1.Fields(8).Value
            End If
        End If
        rec1.Close()
    End Sub

    Public Sub cbFocusVal(ByVal FldName As String)

    End Sub
    ''' <summary>
    ''' Called first by cbitemselect, so a field skipped as blank shows nothing rather than an older
    ''' value.
    ''' </summary>
    Public Sub cbValidBlank()
        If cboval0.Visible = True Then cboval0.Text = ""
        If cboval1.Visible = True Then cboval1.Text = ""
        If cboval2.Visible = True Then cboval2.Text = ""
        If cboval3.Visible = True Then cboval3.Text = ""
        If cboval4.Visible = True Then cboval4.Text = ""
        If cboval5.Visible = True Then cboval5.Text = ""
        If cboval6.Visible = True Then cboval6.Text = ""
        If cboval7.Visible = True Then cboval7.Text = ""
    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, and a new frmMain instance is created on each click.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Me.Hide()
        Dim va As New frmMain
        va.Show()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' The shared strformName is set before the help form is created and shown.
        strformName = "PA"
        Dim va As New frmHelp
        va.LblTitle.Text = "Air Properties"
        va.Show()
    End Sub

    Private Sub cboval0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        ' If another box has fewer items than this index, the assignment in cbSelectRow fails
        ' there. The empty Catch discards the error, and the boxes after the failing one keep
        ' their old selection.
        Try
            objRowIndex = cboval0.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' cboval5 to cboval7 take no part in row syncing; their handlers do nothing and cbSelectRow
    ''' never sets them.
    ''' </summary>
    Private Sub cboval7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval7.SelectedIndexChanged
    End Sub

    Private Sub cboval6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval6.SelectedIndexChanged
    End Sub

    Private Sub cboval5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval5.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Same row sync as cboval0, started from cboval1.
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

    ''' <summary>
    ''' Nothing runs when the form loses activation, so its lists and selections survive being
    ''' hidden.
    ''' </summary>
    Private Sub frmAirProperties_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate

    End Sub
End Class
