''' <summary>
''' Fills eight drop-down lists from the PropMotorRating table, one column per list, so each list
''' shows one column of the table. Picking a value in any list selects the same row in the other
''' lists. Each SelectedIndexChanged handler writes the chosen position into the shared objRowIndex
''' and calls cbSelectRow, which moves every list to that position. The form closes as soon as it is
''' deactivated. Its menu item opens a help form titled for this table.
''' </summary>
Public Class frmMotorAmpRatingTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Untyped field shared by all eight change handlers and cbSelectRow. It holds the row position
    ''' most recently picked, and nested handler calls only rewrite it with the same value.
    ''' </summary>
    Dim objRowIndex

    ''' <summary>
    ''' Moves every list to row objRowIndex. Each assignment that changes an index raises that
    ''' list's SelectedIndexChanged, which calls back here with the same value; the calls stop once
    ''' every list already shows that row.
    ''' </summary>
    Private Sub cbSelectRow()
        cboval7.SelectedIndex = objRowIndex
        cboval0.SelectedIndex = objRowIndex
        cboval1.SelectedIndex = objRowIndex
        cboval2.SelectedIndex = objRowIndex
        cboval3.SelectedIndex = objRowIndex
        cboval4.SelectedIndex = objRowIndex
        cboval5.SelectedIndex = objRowIndex
        cboval6.SelectedIndex = objRowIndex
    End Sub

 
    ''' <summary>
    ''' Any exception raised while the lists are moved is discarded, for example an index beyond a
    ''' shorter list. Lists not yet reached then keep their earlier selection.
    ''' </summary>
    Private Sub cboval0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        Try
            ' Picking the third entry here gives objRowIndex 2, and every other list is then set
            ' to its third entry.
            objRowIndex = cboval0.SelectedIndex
            cbSelectRow()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Each record adds one item to every list, so item i in all eight lists comes from the same
    ''' row; cbSelectRow relies on this alignment.
    ''' </summary>
    Private Sub frmMotorAmpRatingTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The query runs on con, which is set up outside this class and must be usable when the
        ' form loads.
        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from PropMotorRating", con)

        Do While Not rec1.EOF
            ' Fields 1 through 8 map in order to cboval0 through cboval7. Field 0 is read into no
            ' list.
            cboval0.Items.Add(rec1.Fields(1).Value)
            cboval1.Items.Add(rec1.Fields(2).Value)
            cboval2.Items.Add(rec1.Fields(3).Value)
            cboval3.Items.Add(rec1.Fields(4).Value)
            cboval4.Items.Add(rec1.Fields(5).Value)
            cboval5.Items.Add(rec1.Fields(6).Value)
            cboval6.Items.Add(rec1.Fields(7).Value)
            cboval7.Items.Add(rec1.Fields(8).Value)
            ' Without MoveNext the loop would never reach EOF. An empty table leaves all lists
            ' empty.
            rec1.MoveNext()
        Loop
        ' The recordset is closed once every row has been copied. The lists keep their items, so
        ' later selections need no database access.
        rec1.Close()
    End Sub
    ''' <summary>
    ''' This GotFocus handler and the ones for the other lists have empty bodies.
    ''' </summary>
    Private Sub cboval0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.GotFocus
    End Sub

    Private Sub cboval1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.SelectedIndexChanged
        Try
            objRowIndex = cboval1.SelectedIndex
            cbSelectRow()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboval1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.GotFocus
    End Sub
    Private Sub cboval2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.SelectedIndexChanged
        Try
            objRowIndex = cboval2.SelectedIndex
            cbSelectRow()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboval2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.GotFocus
    End Sub
    Private Sub cboval3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.SelectedIndexChanged
        Try
            objRowIndex = cboval3.SelectedIndex
            cbSelectRow()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboval3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.GotFocus
    End Sub
    Private Sub cboval4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.SelectedIndexChanged
        Try
            objRowIndex = cboval4.SelectedIndex
            cbSelectRow()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboval4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.GotFocus
    End Sub
    Private Sub cboval5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.SelectedIndexChanged
        Try
            objRowIndex = cboval5.SelectedIndex
            cbSelectRow()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboval5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.GotFocus
    End Sub
    Private Sub cboval6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.SelectedIndexChanged
        Try
            objRowIndex = cboval6.SelectedIndex
            cbSelectRow()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboval6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.GotFocus
    End Sub
    
    Private Sub cboval7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.SelectedIndexChanged
        Try
            objRowIndex = cboval7.SelectedIndex
            cbSelectRow()
        Catch ex As Exception
        End Try
    End Sub
    Private Sub cboval7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.GotFocus
    End Sub
    
    ''' <summary>
    ''' Empties all eight lists together. Refilling them afterwards keeps item i aligned only if
    ''' every list gets one item per row again.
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
    Public Sub cbFocusVal(ByVal FldName As String)

    End Sub
    
    ''' <summary>
    ''' Blanks the displayed text of each visible list from cboval0 to cboval6. Hidden lists and
    ''' cboval7 keep their text, and no list's items are removed.
    ''' </summary>
    Private Sub cbValidBlank()
        If cboval0.Visible = True Then cboval0.Text = ""
        If cboval1.Visible = True Then cboval1.Text = ""
        If cboval2.Visible = True Then cboval2.Text = ""
        If cboval3.Visible = True Then cboval3.Text = ""
        If cboval4.Visible = True Then cboval4.Text = ""
        If cboval5.Visible = True Then cboval5.Text = ""
        If cboval6.Visible = True Then cboval6.Text = ""
    End Sub
    Private Sub frmMotorAmpRatingTable_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        ' Closing on Deactivate means this form does not stay open once another form, such as the
        ' help form, takes activation.
        Me.Close()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click

        ' The shared strformName is set before frmHelp is created, so the value is already in
        ' place when that form is built and shown.
        strformName = "PMR"
        Dim frmH As New frmHelp
        frmH.LblTitle.Text = "Motor Ampere Rating Table"
        frmH.Show()
    End Sub

End Class
