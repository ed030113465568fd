''' <summary>
''' Shows the rows of the PropIEC table as parallel combo boxes, one box per column, so that picking
''' a value in one box moves the others to the same row. The Load handler fills cboval0 to cboval6
''' from a recordset so that item i in every box comes from row i. The SelectedIndexChanged handlers
''' of cboval0 to cboval5 store the chosen index in objRowIndex and call cbSelectRow to align the
''' boxes. The menu item opens a help form, and losing activation closes this form.
''' </summary>
Public Class frmIECFrame

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Holds the last chosen row index, boxed as an Object, and is shared between the change
    ''' handlers and cbSelectRow. Late binding converts it back to Integer when it is assigned to
    ''' SelectedIndex.
    ''' </summary>
    Dim objRowIndex As Object
    ''' <summary>
    ''' Moves cboval0 to cboval5 to the row in objRowIndex, and cboval6 stays where it is. Each
    ''' assignment can raise that box's SelectedIndexChanged handler, which stores the same index
    ''' and calls back in. For example, if item 3 is chosen in cboval2, boxes 0 to 5 all end up
    ''' showing the fields of the fourth record.
    ''' </summary>
    Private Sub cbSelectRow()
        cboval0.SelectedIndex = objRowIndex
        cboval1.SelectedIndex = objRowIndex
        cboval2.SelectedIndex = objRowIndex
        cboval3.SelectedIndex = objRowIndex
        cboval4.SelectedIndex = objRowIndex
        cboval5.SelectedIndex = objRowIndex
    End Sub

    ''' <summary>
    ''' Column 0 of each record is skipped, and columns 1 to 7 go into cboval0 to cboval6 in the
    ''' order the recordset returns them. This keeps every box's item order identical, which row
    ''' matching depends on.
    ''' </summary>
    Private Sub frmIECFrame_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from PropIEC", con)

        While rec1.EOF = False
            cboval0.Items.Add(rec1.Fields(1).Value)
            cboval1.Items.Add(rec1.Fields(2).Value)
            cboval2.Items.Add(rec1.Fields(3).Value)
            cboval3.Items.Add(rec1.Fields(4).Value)
            cboval4.Items.Add(rec1.Fields(5).Value)
            cboval5.Items.Add(rec1.Fields(6).Value)
            cboval6.Items.Add(rec1.Fields(7).Value)
            rec1.MoveNext()
        End While
        rec1.Close()
    End Sub

    Private Sub cboval0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        ' An exception from cbSelectRow is swallowed, leaving whichever boxes were already moved.
        Try
            ' Reading the index before the call matters, because cbSelectRow reads only
            ' objRowIndex.
            objRowIndex = cboval0.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub
    Private Sub cboval0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.GotFocus
    End Sub
    ''' <summary>
    ''' Empties the item lists of cboval0 to cboval5. The items of cboval6 are kept.
    ''' </summary>
    Public Sub cbClearLists()
        cboval0.Items.Clear()
        cboval1.Items.Clear()
        cboval2.Items.Clear()
        cboval3.Items.Clear()
        cboval4.Items.Clear()
        cboval5.Items.Clear()
    End Sub
    Public Sub cbitemselect(ByVal FldName As String, ByVal x As String, ByVal intid As Integer)
    End Sub
    Public Sub cbFocusVal(ByVal FldName As String)
    End Sub
    ''' <summary>
    ''' Clears the displayed text of each visible box among cboval0 to cboval7. Hidden boxes and the
    ''' item lists are not touched.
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

    Private Sub cboval1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.SelectedIndexChanged
        Try
            objRowIndex = cboval1.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.GotFocus
    End Sub
    Private Sub cboval2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.SelectedIndexChanged
        Try
            objRowIndex = cboval2.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.GotFocus
    End Sub

    Private Sub cboval3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.SelectedIndexChanged
        Try
            objRowIndex = cboval3.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.GotFocus
    End Sub

    Private Sub cboval4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.SelectedIndexChanged
        Try
            objRowIndex = cboval4.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.GotFocus
    End Sub

    Private Sub cboval5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.SelectedIndexChanged
        Try
            objRowIndex = cboval5.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.GotFocus
    End Sub

    Private Sub cboval7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.SelectedIndexChanged
    End Sub

    Private Sub cboval7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.GotFocus
    End Sub

    Private Sub cboval6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.SelectedIndexChanged
    End Sub

    Private Sub cboval6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.GotFocus
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' strformName is set before the help form is created, so that form can see which screen
        ' asked for help.
        strformName = "PIEC"
        Dim F As New frmHelp
        F.LblTitle.Text = "IEC Frame Dimensions - AC Motors"
        F.Show()
    End Sub

    ''' <summary>
    ''' Closes the form whenever another window takes activation, including the help form opened
    ''' above.
    ''' </summary>
    Private Sub frmIECFrame_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
    End Sub
End Class
