' Shows pipe sizing tables for air, gas and water flow as sixteen combo boxes side by side, each
' holding one column of the chosen table. Choosing an item in lstProperties relabels the columns,
' shows or hides the last three combos, empties the visible combos and fills them from the
' PropFlow rows whose PID matches the choice, one row per combo item. Picking an entry in any
' combo stores its index in objRowIndex, and cbSelectRow then moves every combo to that same
' index. Together the boxes show one table row, with one pipe size under each heading.
Imports InTheHand.AdoceNet

Partial Public Class frmPipeSizingProp

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Holds the PID used in the PropFlow query. It is 0 after load, then 1, 2 or 3 for the first,
    ''' second or third list item. It keeps its last value when the list has no selection, because
    ''' no branch in lstProperties_SelectedIndexChanged changes it then.
    ''' </summary>
    Dim bytSelectItem As Integer
    ''' <summary>
    ''' Row index shared between the combo handlers and cbSelectRow. It is Object, so it is
    ''' converted when assigned back to SelectedIndex.
    ''' </summary>
    Dim objRowIndex As Object


    ''' <summary>
    ''' Sets all sixteen combos to the index in objRowIndex, so they show the same record's values
    ''' side by side. Setting a combo's SelectedIndex raises that combo's own SelectedIndexChanged,
    ''' which stores the same index and calls back into this method. An index past the end of a
    ''' combo's items throws, and the calling handler's Catch ends the work. For example, index 5 in
    ''' a combo of four items stops the alignment at that combo, and the later combos keep their old
    ''' selection.
    ''' </summary>
    Private Sub cbSelectRow()
        cboval0.selectedindex = objRowIndex
        cboval1.selectedindex = objRowIndex
        cboval2.selectedindex = objRowIndex
        cboval3.selectedindex = objRowIndex
        cboval4.selectedindex = objRowIndex
        cboval5.selectedindex = objRowIndex
        cboval6.selectedindex = objRowIndex
        cboval7.selectedindex = objRowIndex
        cboval8.selectedindex = objRowIndex
        cboval9.selectedindex = objRowIndex
        cboval10.selectedindex = objRowIndex
        cboval11.selectedindex = objRowIndex
        cboval12.selectedindex = objRowIndex
        cboval13.selectedindex = objRowIndex
        cboval14.selectedindex = objRowIndex
        cboval15.selectedindex = objRowIndex

    End Sub

''' <summary>
''' Each cbovalN_SelectedIndexChanged handler works the same way: it records the new index of its
''' own combo, then aligns every other combo to it.
''' </summary>
Private Sub cboval0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval0.selectedindexchanged
        Try
            ' The index is held in an Object field and converted back to an integer when assigned
            ' to SelectedIndex in cbSelectRow.
            objRowIndex = cboval0.selectedindex
            Call cbSelectRow()
        Catch
            ' Any exception from the conversion or from an out-of-range index in cbSelectRow is
            ' swallowed here. Combos that were already moved keep the new index.
            Exit Sub
        End Try


    End Sub

Private Sub cboval0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.GotFocus

    End Sub

Private Sub cboval1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval1.selectedindexchanged
        Try
            objRowIndex = cboval1.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.GotFocus

    End Sub

Private Sub cboval2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval2.selectedindexchanged
        Try
            objRowIndex = cboval2.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.GotFocus

    End Sub

Private Sub cboval3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval3.selectedindexchanged
        Try
            objRowIndex = cboval3.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.GotFocus

    End Sub

Private Sub cboval4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval4.selectedindexchanged
        Try
            objRowIndex = cboval4.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.GotFocus

    End Sub

Private Sub cboval5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval5.selectedindexchanged
        Try
            objRowIndex = cboval5.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.GotFocus

    End Sub

Private Sub cboval6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval6.selectedindexchanged
        Try
            objRowIndex = cboval6.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.GotFocus

    End Sub

Private Sub cboval7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval7.selectedindexchanged
        Try
            objRowIndex = cboval7.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.GotFocus

    End Sub

Private Sub cboval8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval8.selectedindexchanged
        Try
            objRowIndex = cboval8.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval8_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval8.GotFocus

    End Sub

Private Sub cboval9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval9.selectedindexchanged
        Try
            objRowIndex = cboval9.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval9.GotFocus

    End Sub

Private Sub cboval10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval10.selectedindexchanged
        Try
            objRowIndex = cboval10.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval10_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval10.GotFocus

    End Sub

Private Sub cboval11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval11.selectedindexchanged
        Try
            objRowIndex = cboval11.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval11_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval11.GotFocus

    End Sub

Private Sub cboval12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval12.selectedindexchanged
        Try
            objRowIndex = cboval12.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval12_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval12.GotFocus

    End Sub

Private Sub cboval13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval13.selectedindexchanged
        Try
            objRowIndex = cboval13.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval13_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval13.GotFocus

    End Sub

Private Sub cboval14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval14.selectedindexchanged
        Try
            objRowIndex = cboval14.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

Private Sub cboval14_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval14.GotFocus

    End Sub

''' <summary>
''' cboval15 is filled only from field 16 and is hidden for the first two list items, but a
''' selection in it still drives all sixteen combos.
''' </summary>
Private Sub cboval15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboval15.selectedindexchanged
        Try
            objRowIndex = cboval15.selectedindex
            Call cbSelectRow()
        Catch
            Exit Sub
        End Try
    End Sub

    
Private Sub lstProperties_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

End Sub
''' <summary>
''' Fills lstProperties with the three table choices. Their order fixes the SelectedIndex values 0,
''' 1 and 2, which lstProperties_SelectedIndexChanged maps to PID 1, 2 and 3.
''' </summary>
Private Sub frmPipeSizingProp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Resets the PID before any list item has been chosen.
        bytSelectItem = 0
        lstProperties.Items.Add("Air Flow")
        lstProperties.Items.Add("Gas Flow")
        lstProperties.Items.Add("Water Flow")
End Sub
    ''' <summary>
    ''' Empties both the items and the text of each visible combo, while hidden combos keep their
    ''' contents. Unlike cbValidBlank, it also blanks Text, so any value shown in the edit part
    ''' disappears too.
    ''' </summary>
    Sub cbClearLists()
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
        If cboval8.Visible = True Then
            cboval8.Items.Clear()
            cboval8.Text = ""
        End If
        If cboval9.Visible = True Then
            cboval9.Items.Clear()
            cboval9.Text = ""
        End If
        If cboval10.Visible = True Then
            cboval10.Items.Clear()
            cboval10.Text = ""
        End If
        If cboval11.Visible = True Then
            cboval11.Items.Clear()
            cboval11.Text = ""
        End If
        If cboval12.Visible = True Then
            cboval12.Items.Clear()
            cboval12.Text = ""
        End If
        If cboval13.Visible = True Then
            cboval13.Items.Clear()
            cboval13.Text = ""
        End If
        If cboval14.Visible = True Then
            cboval14.Items.Clear()
            cboval14.Text = ""
        End If
        If cboval15.Visible = True Then
            cboval15.Items.Clear()
            cboval15.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' Removes the items of each combo that is visible at the time of the call and leaves Text
    ''' untouched. The next fill therefore starts from an empty list only in those combos.
    ''' </summary>
    Private Sub cbValidBlank()

        If cboval0.Visible = True Then
            cboval0.Items.Clear()
        End If

        If cboval1.Visible = True Then
            cboval1.Items.Clear()
        End If

        If cboval2.Visible = True Then
            cboval2.Items.Clear()
        End If

        If cboval3.Visible = True Then
            cboval3.Items.Clear()
        End If

        If cboval4.Visible = True Then
            cboval4.Items.Clear()
        End If

        If cboval5.Visible = True Then
            cboval5.Items.Clear()
        End If

        If cboval6.Visible = True Then
            cboval6.Items.Clear()
        End If

        If cboval7.Visible = True Then
            cboval7.Items.Clear()
        End If
        If cboval8.Visible = True Then
            cboval8.Items.Clear()
        End If
        If cboval9.Visible = True Then
            cboval9.Items.Clear()
        End If
        If cboval10.Visible = True Then
            cboval10.Items.Clear()
        End If
        If cboval11.Visible = True Then
            cboval11.Items.Clear()
        End If
        If cboval12.Visible = True Then
            cboval12.Items.Clear()
        End If
        If cboval13.Visible = True Then
            cboval13.Items.Clear()
        End If
        If cboval14.Visible = True Then
            cboval14.Items.Clear()
        End If
        If cboval15.Visible = True Then
            cboval15.Items.Clear()
        End If

    End Sub
''' <summary>
''' Rebuilds the grid for the chosen table. It sets the PID and column headings, adjusts which
''' combos are visible, clears them, then appends one item per PropFlow row to each combo. The order
''' of these steps matters because cbValidBlank acts only on combos that are visible when it runs.
''' </summary>
Private Sub lstProperties_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProperties.SelectedIndexChanged
        ' A new Recordset is created on every selection change and closed at the end, so rows from
        ' a previous choice are not read again.
        rec1 = New Recordset

        ' Index 0 (Air Flow) gives PID 1, a CFM column and twelve pipe sizes from 1/8 in to 4 in.
        If lstProperties.SelectedIndex = 0 Then

            '        CFM     SCFH    GPM
            bytselectitem = 1
            lblval0.Text = "CFM"
            lblval1.Text = "1/8 in"
            lblval2.Text = "1/4 in"
            lblval3.Text = "3/8 in"
            lblval4.Text = "1/2 in"
            lblval5.Text = "3/4 in"
            lblval6.Text = "1 in"
            lblval7.Text = "1.5 in"
            lblval8.Text = "2 in"
            lblval9.Text = "2.5 in"
            lblval10.Text = "3 in"
            lblval11.Text = "3.5 in"
            lblval12.Text = "4 in"
            ' The air table uses only columns 0 to 12, so the last three combos are hidden and
            ' their headings are emptied.
            cboval13.Visible = False
            cboval14.Visible = False
            cboval15.Visible = False
            lblval13.Text = ""
            lblval14.Text = ""
            lblval15.Text = ""
        ElseIf lstProperties.SelectedIndex = 1 Then
            ' Index 1 (Gas Flow) gives PID 2, an SCFH column and twelve sizes from 3/8 in to 8 in.
            ' The last three combos are hidden, as for air.
            bytselectitem = 2
            lblval0.Text = "SCFH"
            lblval1.Text = "3/8 in"
            lblval2.Text = "1/2 in"
            lblval3.Text = "3/4 in"
            lblval4.Text = "1 in"
            lblval5.Text = "1.25 in"
            lblval6.Text = "1.5 in"
            lblval7.Text = "2 in"
            lblval8.Text = "2.5 in"
            lblval9.Text = "3 in"
            lblval10.Text = "4 in"
            lblval11.Text = "6 in"
            lblval12.Text = "8 in"
            cboval13.Visible = False
            cboval14.Visible = False
            cboval15.Visible = False
            lblval13.Text = ""
            lblval14.Text = ""
            lblval15.Text = ""

        ElseIf lstProperties.SelectedIndex = 2 Then
            ' Index 2 (Water Flow) gives PID 3, a GPM column and fifteen sizes up to 8 in, so all
            ' sixteen combos are used.
            bytselectitem = 3
            lblval0.Text = "GPM"
            lblval1.Text = "1/8 in"
            lblval2.Text = "1/4 in"
            lblval3.Text = "3/8 in"
            lblval4.Text = "1/2 in"
            lblval5.Text = "3/4 in"
            lblval6.Text = "1 in"
            lblval7.Text = "1.5 in"
            lblval8.Text = "2 in"
            lblval9.Text = "2.5 in"
            lblval10.Text = "3 in"
            lblval11.Text = "3.5 in"
            lblval12.Text = "4 in"
            lblval13.Text = "5 in"
            lblval14.Text = "6 in"
            lblval15.Text = "8 in"
            ' These combos are made visible before cbValidBlank runs, so they are cleared along
            ' with the rest.
            cboval13.Visible = True
            cboval14.Visible = True
            cboval15.Visible = True

        End If
        call cbvalidblank()
        ' The PID is compared as text. For example, choosing Gas Flow builds the query select *
        ' from PropFlow where PID='2'. Field 0 of each row is not loaded; fields 1 to 16 go to
        ' cboval0 to cboval15.
        rec1.Open("select * from PropFlow where PID='" & CStr(bytSelectItem) & "'", con)


        ' Records are appended in the order the recordset returns them. That order sets the row
        ' index that cbSelectRow uses to align the columns.
        Do While Not rec1.EOF

            ' Every row must have at least 17 fields, since Fields(16) is read for each row even
            ' when cboval13 to cboval15 are hidden. Each combo gains exactly one item per row, so
            ' one index refers to the same record in every combo.
            cboval0.Items.Add(rec1.Fields(1).Value)
            cboval1.Items.Add(rec1.Fields(2).Value)
            cboval2.Items.Add(rec1.Fields(3).Value)
            cboval3.Items.Add(rec1.Fields(4).Value)
            cboval4.Items.Add(rec1.Fields(5).Value)
            cboval5.Items.Add(rec1.Fields(6).Value)
            cboval6.Items.Add(rec1.Fields(7).Value)
            cboval7.Items.Add(rec1.Fields(8).Value)
            cboval8.Items.Add(rec1.Fields(9).Value)
            cboval9.Items.Add(rec1.Fields(10).Value)
            cboval10.Items.Add(rec1.Fields(11).Value)
            cboval11.Items.Add(rec1.Fields(12).Value)
            cboval12.Items.Add(rec1.Fields(13).Value)
            cboval13.Items.Add(rec1.Fields(14).Value)
            cboval14.Items.Add(rec1.Fields(15).Value)
            cboval15.Items.Add(rec1.Fields(16).Value)


            ' Advances to the next record; without this step the loop would never reach EOF.
            rec1.MoveNext()
        Loop
        ' Closing here ends the read before the next selection opens a fresh recordset in rec1.
        rec1.Close()
    End Sub

''' <summary>
''' Closes the form as soon as it stops being the active window, so switching away discards the
''' chosen table and row.
''' </summary>
Private Sub frmPipeSizingProp_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate

    Me.Close()

    End Sub

End Class
