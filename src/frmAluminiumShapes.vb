''' <summary>
''' Shows section properties for five families of aluminium shapes, read from the PropALUShapes
''' table through the recordset rec1 and connection con. Load fills lstProperty with the family
''' names. Picking a family sets the eight captions, shows or hides cboval7, clears the lists and
''' loads one item per row into each list. Picking an item in any list stores its index in
''' objRowIndex, and cbSelectRow copies it to all lists so one row reads across. cbitemselect
''' instead fetches one row by a named field and val1 and writes its values into the visible lists'
''' text. The form closes as soon as it is deactivated.
''' </summary>
Public Class frmAluminiumShapes
    ''' <summary>
    ''' Holds the PID of the chosen family. Because it is a String, the numbers assigned to it are
    ''' stored as text, so 3 becomes "3" when placed in the query.
    ''' </summary>
    Dim bytSelectItem As String
    ''' <summary>
    ''' Index shared by all eight lists during a sync; -1 means no row is selected.
    ''' </summary>
    Dim objRowIndex As Object

    ''' <summary>
    ''' Copies the shared index in objRowIndex to all eight lists. Each assignment raises that
    ''' list's SelectedIndexChanged, which calls back here with the same index. The nesting stops
    ''' because a list already at that index raises no further event. A value of -1 clears every
    ''' selection.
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
    Private Sub frmAluminiumShapes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblTitle.BackColor = Color.Orchid
        ' Stored as "0" until a family is picked.
        bytSelectItem = 0

        ' The order of these items fixes the indices tested in lstProperty_SelectedIndexChanged,
        ' where index n maps to PID n+1, so reordering them would pair names with the wrong
        ' captions and rows.
        lstProperty.Items.Add("Aluminum Association Channels")
        lstProperty.Items.Add("Aluminum Association I-Beams")
        lstProperty.Items.Add("Aluminum Standard W-Beams")
        lstProperty.Items.Add("Aluminum Std. Channels (US)")
        lstProperty.Items.Add("Aluminum Std. Channels (Metric)")
    End Sub

    Private Sub cboval0_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.SelectedIndexChanged
        ' The empty Catch drops any exception raised during the sync, including ones from nested
        ' handlers. Lists after the failing assignment in cbSelectRow then keep their old
        ' selection.
        Try
            objRowIndex = cboval0.SelectedIndex
            cbSelectRow()

        Catch
        End Try
    End Sub

    Private Sub cboval0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval0.GotFocus


    End Sub
    Private Sub cboval1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.SelectedIndexChanged

        Try
            ' Same pattern as cboval0: any list can start the sync.
            objRowIndex = cboval1.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval1.GotFocus


    End Sub
    Private Sub cboval2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.SelectedIndexChanged

        Try
            ' Same sync as the other lists.
            objRowIndex = cboval2.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval2.GotFocus


    End Sub
    Private Sub cboval3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.SelectedIndexChanged

        Try
            ' Same sync as the other lists.
            objRowIndex = cboval3.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval3.GotFocus


    End Sub
    Private Sub cboval4_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.SelectedIndexChanged

        Try
            ' Same sync as the other lists.
            objRowIndex = cboval4.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval4.GotFocus


    End Sub
    Private Sub cboval5_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.SelectedIndexChanged

        Try
            ' Same sync as the other lists.
            objRowIndex = cboval5.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval5.GotFocus


    End Sub
    Private Sub cboval6_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.SelectedIndexChanged


        Try
            ' Same sync as the other lists.
            objRowIndex = cboval6.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval6.GotFocus


    End Sub
    Private Sub cboval7_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.SelectedIndexChanged

        Try
            ' Fires even while cboval7 is hidden, because it still holds items.
            objRowIndex = cboval7.SelectedIndex
            cbSelectRow()
        Catch
        End Try
    End Sub

    Private Sub cboval7_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboval7.GotFocus


    End Sub

    Private Sub lstProperty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProperty.Click

    End Sub
    Sub cbClearLists()
        ' With Resume Next, a failure on one list does not stop the rest from being cleared. Each
        ' list ends with no items and empty text, whatever the order of the two calls.
        On Error Resume Next
        cboval0.Items.Clear() : cboval0.Text = ""
        cboval1.Text = "" : cboval1.Items.Clear()
        cboval2.Text = "" : cboval2.Items.Clear()

        cboval3.Items.Clear() : cboval3.Text = ""
        cboval4.Items.Clear() : cboval4.Text = ""
        cboval5.Items.Clear() : cboval5.Text = ""
        cboval6.Text = "" : cboval6.Items.Clear()
        cboval7.Items.Clear() : cboval7.Text = ""
    End Sub

    ''' <summary>
    ''' FldName is placed in the SQL unquoted as a column name. intid is quoted, with each
    ''' apostrophe doubled, so 4'x2 becomes '4''x2'. x is compared numerically to val1. Only the
    ''' first matching row is read.
    ''' </summary>
    Sub cbitemselect(ByVal FldName As String, ByVal x As Integer, ByVal intid As String)
        ' Errors are skipped one statement at a time, so a missing or null field does not stop the
        ' remaining lists from being tried.
        On Error Resume Next
        rec1 = New InTheHand.AdoceNet.Recordset
        rec1.Open("select * from PropALUShapes where " & FldName & " = '" & Replace(intid, "'", "''") & "' and val1 = " & x, con)

        ' Blanks every text first, so a field that is empty in the new row does not keep the
        ' previous row's value.
        cbValidBlank()

        ' Field n+1 goes to cboval n, so field 0 is never shown. A value that is empty or only
        ' spaces leaves the list blank.
        If cboval0.Visible = True Then
            If Len((Trim(rec1.Fields(1).Value))) > 0 Then
                cboval0.Text = ((rec1.Fields(1).Value))
            End If
        End If
        If cboval1.Visible = True Then
            If Len((Trim(rec1.Fields(2).Value))) > 0 Then
                cboval1.Text = (rec1.Fields(2).Value)
            End If
        End If
        If cboval2.Visible = True Then
            If Len((Trim(rec1.Fields(3).Value))) > 0 Then
                cboval2.Text = (rec1.Fields(3).Value)
            End If
        End If
        If cboval3.Visible = True Then
            If Len((Trim(rec1.Fields(4).Value))) > 0 Then
                cboval3.Text = (rec1.Fields(4).Value)
            End If
        End If
        If cboval4.Visible = True Then
            If Len((Trim(rec1.Fields(5).Value))) > 0 Then
                cboval4.Text = (rec1.Fields(5).Value)
            End If
        End If
        If cboval5.Visible = True Then
            If Len((Trim(rec1.Fields(6).Value))) > 0 Then
                cboval5.Text = (rec1.Fields(6).Value)
            End If
        End If
        If cboval6.Visible = True Then
            If Len((Trim(rec1.Fields(7).Value))) > 0 Then
                cboval6.Text = (rec1.Fields(7).Value)
            End If
        End If
        ' A hidden cboval7, as for I-beams, is left blank.
        If cboval7.Visible = True Then
            If Len((Trim(rec1.Fields(8).Value))) > 0 Then
                cboval7.Text = (rec1.Fields(8).Value)
            End If
        End If
        rec1.Close()
    End Sub

    Sub cbFocusVal(ByVal FldName As String)

    End Sub
    ''' <summary>
    ''' Unlike cbClearLists, this clears only the displayed text and keeps the loaded items.
    ''' </summary>
    Sub cbValidBlank()
        cboval0.Text = ""
        cboval1.Text = ""
        cboval2.Text = ""
        cboval3.Text = ""
        cboval4.Text = ""
        cboval5.Text = ""
        cboval6.Text = ""
        cboval7.Text = ""


    End Sub

    Private Sub lstProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstProperty.SelectedIndexChanged
        rec1 = New InTheHand.AdoceNet.Recordset
        ' Any index outside 0 to 4, such as -1, leaves the captions and bytSelectItem unchanged,
        ' so the previous family's rows are reloaded.
        If lstProperty.SelectedIndex = 0 Then 'Al. Assoc.
            ' PID is the list index plus one. For example, "Aluminum Standard W-Beams" at index 2
            ' loads PID '3'.
            bytSelectItem = 1

            lblval0.Text = "Ch.Section(h(in) X w(in))"
            lblval1.Text = "Weight (lb/ft)"
            lblval2.Text = "Web Thickness(in)"
            lblval3.Text = "Flange Thickness(in)"
            lblval4.Text = "Area(in2)"
            lblval5.Text = "I x-x (in4)"
            lblval6.Text = "I y-y (in4)"
            lblval7.Text = "x (in)"
            cboval7.Visible = True

        ElseIf lstProperty.SelectedIndex = 1 Then 'Al. Assoc.
            bytSelectItem = 2

            lblval0.Text = "Designation(D(in)X FW(in))"
            lblval1.Text = "Weight (lb/ft)"
            lblval2.Text = "Web Thickness(in)"
            lblval3.Text = "Flange Thickness(in)"
            lblval4.Text = "Area(in2)"
            lblval5.Text = "I x-x (in4)"
            lblval6.Text = "I y-y (in4)"
            ' I-beams have only seven shown values, so the eighth caption is blanked and its list
            ' hidden.
            lblval7.Text = ""
            cboval7.Visible = False

        ElseIf lstProperty.SelectedIndex = 2 Then
            bytSelectItem = 3

            ' This family is metric and adds Flange Width as the third value, which moves Area and
            ' the moments one list along. Captions must match the column order stored for each
            ' PID.
            lblval0.Text = "Designation"

            lblval1.Text = "Weight(kg/m)"
            lblval2.Text = "Web Thickness(mm)"
            lblval3.Text = "Flange Width(mm)"
            lblval4.Text = "Flange Thickness(mm)"
            lblval5.Text = "Area(mm2)"
            lblval6.Text = "I x-x (mm4)"
            lblval7.Text = "I y-y (mm4)"
            cboval7.Visible = True

        ElseIf lstProperty.SelectedIndex = 3 Then
            bytSelectItem = 4

            lblval0.Text = "Ch.Section(H(in)X F(in))"
            lblval1.Text = "Weight (lb/ft)"
            lblval2.Text = "Web Thickness (in)"
            lblval3.Text = "Flange Thickness(in)"
            lblval4.Text = "Area(in2)"
            lblval5.Text = "I x-x (in4)"
            lblval6.Text = "I y-y (in4)"
            lblval7.Text = "x(in)"
            cboval7.Visible = True

        ElseIf lstProperty.SelectedIndex = 4 Then
            bytSelectItem = 5

            lblval0.Text = "Ch.Section(H(in)X F(in))"
            lblval1.Text = "Weight (kg/m)"
            lblval2.Text = "Web Thickness (mm)"
            lblval3.Text = "Flange Thickness(mm)"
            lblval4.Text = "Area(mm2)"
            lblval5.Text = "I x-x (mm4)"
            lblval6.Text = "I y-y (mm4)"
            lblval7.Text = "x(mm)"
            cboval7.Visible = True

        End If

        ' Clearing first stops rows from the previous family being appended to the new ones.
        cbClearLists()
        ' PID is matched as a quoted string, taken from the text held in bytSelectItem.
        rec1.Open("select * from PropALUShapes where PID= '" & bytSelectItem & "'", con)

        ' Each row adds one item to every list, including cboval7 when it is hidden, so item n in
        ' any list belongs to the same section row. The index sync in cbSelectRow depends on this.
        Do While Not rec1.EOF
            cboval0.Items.Add((rec1.Fields(1).Value))
            cboval1.Items.Add((rec1.Fields(2).Value))
            cboval2.Items.Add((rec1.Fields(3).Value))
            cboval3.Items.Add((rec1.Fields(4).Value))
            cboval4.Items.Add((rec1.Fields(5).Value))
            cboval5.Items.Add((rec1.Fields(6).Value))
            cboval6.Items.Add((rec1.Fields(7).Value))
            cboval7.Items.Add((rec1.Fields(8).Value))
            rec1.MoveNext()
        Loop
        rec1.Close()

    End Sub

    Private Sub cboval7_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cboval7.MouseDown

    End Sub

    Private Sub frmAluminiumShapes_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' Any switch to another window closes this form, so its selection and loaded lists are not
        ' kept.
        Me.Close()
    End Sub

End Class
