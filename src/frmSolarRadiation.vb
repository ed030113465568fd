' Fills six combo boxes from the PropSolar table so that item i in every box comes from the same
' record, then keeps the boxes in step. Picking an entry in any box stores its index in
' objRowIndex, and cbSelectRow moves all six boxes to that index. Load must fill every box first,
' because an index only points to the same record when the item lists line up. The form closes
' whenever it is deactivated.
Option Explicit On 
Imports InTheHand.AdoceNet

Partial Public Class frmSolarRadiation

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim a() As String
    ''' <summary>
    ''' Declared without a type, so it holds a boxed Integer: the row position shared by every
    ''' SelectedIndexChanged handler and read by cbSelectRow.
    ''' </summary>
    Dim objRowIndex
    Private Sub cbSelectRow()

        ' Each assignment can raise that box's own SelectedIndexChanged, which stores the same
        ' index and calls back here. An index past a box's item count throws, and the callers' Try
        ' blocks absorb it.
        cbo1.SelectedIndex = objRowIndex
        cbo2.SelectedIndex = objRowIndex
        cbo3.SelectedIndex = objRowIndex
        cbo4.SelectedIndex = objRowIndex
        cbo5.SelectedIndex = objRowIndex
        cbo6.SelectedIndex = objRowIndex

    End Sub

    Private Sub frmSolarRadiation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rec1 = New Recordset()
        ' Columns are read by position, not name, so the column order of PropSolar decides what
        ' lands in each box.
        rec1.Open("select * from PropSolar", con)
        ' Each record adds exactly one item to every box, so the third record becomes index 2 in
        ' all six.
        Do Until rec1.EOF
            ' The first box shows field 2, a comma, then field 1; values North and 12 give
            ' "North,12". Fields 3 to 7 go one each into boxes two to six.
            cbo1.Items.Add(rec1.Fields(2).Value & "," & rec1.Fields(1).Value)
            cbo2.Items.Add(rec1.Fields(3).Value)
            cbo3.Items.Add(rec1.Fields(4).Value)
            cbo4.Items.Add(rec1.Fields(5).Value)
            cbo5.Items.Add(rec1.Fields(6).Value)
            cbo6.Items.Add(rec1.Fields(7).Value)
            rec1.MoveNext()
        Loop
        rec1.Close()

    End Sub

    Private Sub cbo1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo1.SelectedIndexChanged

        ' With no selection the index is -1, so cbSelectRow clears all boxes and SelectedItem is
        ' Nothing; the catch swallows that error and the title keeps its old text.
        Try
            objRowIndex = cbo1.SelectedIndex
            cbSelectRow()
            lblTitle.Text = cbo1.SelectedItem.ToString

        Catch
        End Try

    End Sub

#Region "CLEAR ALL CONTROL METHOD"

    ''' <summary>
    ''' Empties the items and text of visible boxes only; a hidden box keeps both.
    ''' </summary>
    Public Sub cbClearLists()

        If cbo1.Visible = True Then
            cbo1.Items.Clear()
            cbo1.Text = ""
        End If
        If cbo2.Visible = True Then
            cbo2.Items.Clear()
            cbo2.Text = ""
        End If
        If cbo3.Visible = True Then
            cbo3.Items.Clear()
            cbo3.Text = ""
        End If
        If cbo4.Visible = True Then
            cbo4.Items.Clear()
            cbo4.Text = ""
        End If
        If cbo5.Visible = True Then
            cbo5.Items.Clear()
            cbo5.Text = ""
        End If
        If cbo6.Visible = True Then
            cbo6.Items.Clear()
            cbo6.Text = ""
        End If


    End Sub

#End Region

#Region "COMBOBOX METHODS"

    Public Sub cbitemselect(ByVal fieldname As String, ByVal x As Integer, ByVal intid As String)

    End Sub

    Public Sub cbFocusVal(ByVal flsname As String)

    End Sub
    ''' <summary>
    ''' Unlike cbClearLists, this blanks only the displayed text and keeps the items, so the row
    ''' alignment built in Load survives.
    ''' </summary>
    Private Sub cbClear()
        If cbo1.Visible = True Then cbo1.Text = ""
        If cbo2.Visible = True Then cbo2.Text = ""
        If cbo3.Visible = True Then cbo3.Text = ""
        If cbo4.Visible = True Then cbo4.Text = ""
        If cbo5.Visible = True Then cbo5.Text = ""
        If cbo6.Visible = True Then cbo6.Text = ""

    End Sub

    Private Sub cbo1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo1.GotFocus

    End Sub

    Private Sub cbo2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo2.SelectedIndexChanged

        Try
            ' The title still changes here, because cbSelectRow sets cbo1's index and that raises
            ' cbo1's handler, which updates lblTitle.
            objRowIndex = cbo2.SelectedIndex
            cbSelectRow()
        Catch
        End Try

    End Sub

    Private Sub cbo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cbo2.KeyDown

    End Sub

    Private Sub cbo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo2.GotFocus

    End Sub

    Private Sub cbo3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo3.SelectedIndexChanged
        Try
            objRowIndex = cbo3.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbo3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo3.GotFocus

    End Sub

    Private Sub cbo4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo4.SelectedIndexChanged
        Try
            objRowIndex = cbo4.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbo4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo4.GotFocus

    End Sub

    Private Sub Cbo5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo5.SelectedIndexChanged
        Try
            objRowIndex = cbo5.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbo5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo5.GotFocus

    End Sub

    Private Sub cbo6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo6.SelectedIndexChanged
        Try
            objRowIndex = cbo6.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cbo6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cbo6.MouseDown

    End Sub

    Private Sub cbo6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo6.GotFocus

    End Sub

    Private Sub cbo7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cbo7_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub cbo7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "FORM CONTROL METHODS"

    ''' <summary>
    ''' Deactivate fires when another window takes activation, so the form never stays open behind
    ''' another window.
    ''' </summary>
    Private Sub frmSolarRadiation_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
    End Sub


#End Region
End Class
