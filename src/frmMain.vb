''' <summary>
''' Main launcher window for a set of engineering calculators. On load it fills a group combo from
''' tbGroup, and each group choice fills a list with that group's tbMain rows; picking a row shows
''' its title, and Launch opens either a dedicated form for a fixed set of IDs or a generic formula
''' form built from that row's labels and unit list. Menu handlers open helper forms. The
''' strKeepOpen flag is set before each Show, reset on Activated and checked on Deactivate, and it
''' decides whether leaving this window ends the program. Data also passes through shared variables
''' declared outside this class, such as value, z, x, arrUnitName, arrUnitID, strformName, con and
''' con1.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the text "0" or "1". It is assigned and compared with integers, and VB's loose
    ''' conversion turns those values into text and back.
    ''' </summary>
    Dim strKeepOpen As String = 0

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The flag is set before Show because showing frmMxCalc deactivates this form, and Deactivate
    ''' would otherwise exit.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        strKeepOpen = 1
        Dim f11 As New frmMxCalc
        f11.Show()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only groups whose GrpDF is '0' are listed. This adapter uses con1, while the recordsets
        ' below use con.
        Dim dac1 As New InTheHand.Data.Adoce.AdoceDataAdapter("Select * From tbGroup where GrpDF='0'", con1)
        Dim ds1 As New DataSet("tbl_Category")
        dac1.Fill(ds1, "tbl_Category")
        ' The members are set before the source, so the first group's GID is the value when
        ' binding selects it, and its calculators are listed at once. lstMain below likewise.
        cbGroup.DisplayMember = "GrpName"
        cbGroup.ValueMember = "GID"
        cbGroup.DataSource = ds1.Tables("tbl_Category")
    End Sub

    Private Sub cbGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroup.SelectedIndexChanged
        ' Runs on every group change, including the one raised when Load assigns the DataSource.
        ' Doubling single quotes keeps the ID inside the SQL string literal: a value a'b becomes
        ' 'a''b'.
        Dim dac As New InTheHand.Data.Adoce.AdoceDataAdapter("select * from tbMain where GID='" & Replace(cbGroup.SelectedValue.ToString, "'", "''") & "'", con1)
        Dim ds As New DataSet("tbl_Category")
        dac.Fill(ds, "tbl_Category")
        lstMain.DisplayMember = "Title"
        lstMain.ValueMember = "ID"
        lstMain.DataSource = ds.Tables("tbl_Category")
        cbGroup.Text = "Select a Group"
    End Sub

    Private Sub cmdLaunch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLaunch.Click
        strKeepOpen = 1

        Try
            ' lblDisplay is filled only when a list row is picked, so empty text means no
            ' calculator has been chosen yet.
            If Len(lblDisplay.Text) = 0 Then
                MsgBox("No Items Selected", MsgBoxStyle.OKOnly, "EngCalc - CYVELOR Tech")
                Exit Try
            End If
            ' value is shared and holds the chosen tbMain ID, which both row queries below use.
            value = lstMain.SelectedValue.ToString
            If Len(Trim(cbGroup.Text)) = 0 Then
                ' The box offers OK and Cancel, but either answer just ends the launch.
                MsgBox("Group is not Selected", MsgBoxStyle.OKCancel, "EngCalc - CYVELOR Tech")
                Exit Try
            End If

            '--- for AluminumINCLUDE---------------

            Select Case lstMain.SelectedValue.ToString
                ' Each ID in this Select opens its own form, and Exit Try skips the generic path.
                ' Any other ID falls through and gets the formula form built from its tbMain row.
                Case "210"
                    Dim f210 As New frmAluminiumShapes

                    f210.Show()
                    Exit Try

                Case "211"
                    Dim f13 As New FrmSteelShape

                    f13.Show()
                    Exit Try
                Case "220"
                    Dim f14 As New frmPropSaturation
                    f14.Show()
                    Exit Try
                Case "221"
                    Dim f15 As New frmPipeSizingProp
                    f15.Show()
                    Exit Try
                Case "222"
                    Dim f16 As New frmAirProperties
                    f16.Show()
                    Exit Try
                Case "223"
                    Dim f17 As New frmSolarRadiation
                    f17.Show()
                    Exit Try
                Case "230"
                    Dim f18 As New frmWireTable
                    f18.Show()
                    Exit Try
                Case "231"
                    Dim f19 As New frmOhmsLaw
                    f19.Show()
                    Exit Try
                Case "232"
                    Dim f20 As New frmPropertyACMotors
                    f20.Show()
                    Exit Try
                Case "233"
                    Dim f21 As New frmMotorAmpRatingTable
                    f21.Show()
                    Exit Try
                Case "234"
                    Dim f22 As New frmIECFrame
                    f22.Show()
                    Exit Try
                Case "235"
                    Dim f23 As New frmNemaStarterSize
                    f23.Show()
                    Exit Try
                Case "101"
                    Dim f1011 As New PropNEMAStandard
                    f1011.Show()
                    Exit Try
            End Select






            '------------ Dong action

            '--- Units------------------------------------------------

            strUnitsCSV = ""
            ' strformName is "a" while units are loaded, and it becomes "b" once the formula form
            ' is being filled.
            strformName = "a"


            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbMain where ID =  '" & Replace(value, "'", "''") & "'", con)

            ' Field 37 of the row is a comma-separated list of unit IDs, one entry per input and
            ' output slot in order.
            strUnitsCSV = rec1.Fields(37).Value
            rec1.Close()


            Dim intNextValue1 As Integer
            Dim strToken As String
            Dim strTemp1 As String

            intNextValue1 = 1
            z = 0

            ' The trailing comma lets the last token be finished by the same comma branch as the
            ' others. For example, "12,9999,7" becomes "12,9999,7,", which gives the tokens 12,
            ' 9999 and 7, and z ends at 3.
            strUnitsCSV = strUnitsCSV & ","

            ' The loop walks one character at a time, building strToken until a comma and then
            ' consuming the token into slot z.
            While intNextValue1 <= Len(Trim(strUnitsCSV))
                strTemp1 = Mid(strUnitsCSV, intNextValue1, 1)

                If strTemp1 = "," Then

                    ' The token 9999 marks a slot with no unit. z advances without a lookup, so
                    ' that slot keeps the Nothing left by the clearing at the end of the last
                    ' launch.
                    If strToken = "9999" Then
                        z += 1
                        intNextValue1 += 1
                        strToken = ""
                    Else

                        ' A non-numeric token throws here. The Catch below shows the error and no
                        ' formula form is shown.
                        arrUnitID(z) = CLng(strToken)

                        rec2 = New InTheHand.AdoceNet.Recordset
                        ' Column 1 of the result is UName. Its text becomes the unit shown in
                        ' parentheses next to the matching input or output label.
                        rec2.Open("Select UID,UName from tbUnits where UID = '" & Replace(strToken, "'", "''") & "' ", con)

                        arrUnitName(z) = rec2.Fields(1).Value
                        rec2.Close()

                        ' z is the shared slot index. Every token, 9999 or not, moves it on by
                        ' one, so slots stay aligned with list positions.
                        z += 1
                        intNextValue1 += 1
                        strToken = ""
                    End If

                Else
                    strToken = strToken & Mid(strUnitsCSV, intNextValue1, 1)
                    intNextValue1 = intNextValue1 + 1
                End If

            End While

            '---------------------------------------------------
            Dim f1 As New frmFormulaDisp1
            ' The form is shown first and then filled. Every slot is hidden and emptied, and only
            ' the slots the row names are shown again.
            f1.Show()

            Dim intUnitBasic As Integer

            rec3 = New InTheHand.AdoceNet.Recordset
            rec3.Open("Select * from tbMain where ID = '" & Replace(value, "'", "''") & "'", con)


            ' Field 3 is the index in arrUnitName where the output units begin. With a value of 4,
            ' output 1 uses arrUnitName(4) and output 3 uses arrUnitName(6); inputs always use
            ' indexes 0 to 7.
            intUnitBasic = rec3.Fields(3).Value

            strformName = "b"
            lngColNo = 0
            f1.lblTitle.Text = rec3.Fields(2).Value
            f1.Label1.Text = rec3.Fields(2).Value

            ' x becomes 351 when field 3 is at most 3 and 117 otherwise, since both later branches
            ' give the same value.
            If CInt(rec3.Fields(3).Value) <= 3 Then
                x = 351
            ElseIf CInt(rec3.Fields(3).Value) <= 6 Then
                x = 117
            Else
                x = 117
            End If

            ' All eight input pairs and eight output pairs start hidden, so slots with an empty
            ' label in the row never appear.
            f1.txtValues1.Visible = False
            f1.txtValues2.Visible = False
            f1.txtValues3.Visible = False
            f1.txtValues4.Visible = False
            f1.txtValues5.Visible = False
            f1.txtValues6.Visible = False
            f1.txtValues7.Visible = False
            f1.txtValues8.Visible = False
            f1.lblValues1.Visible = False
            f1.lblValues2.Visible = False
            f1.lblValues3.Visible = False
            f1.lblValues4.Visible = False
            f1.lblValues5.Visible = False
            f1.lblValues6.Visible = False
            f1.lblValues7.Visible = False
            f1.lblValues8.Visible = False

            f1.txtValOP1.Visible = False
            f1.txtValOP2.Visible = False
            f1.txtValOP3.Visible = False
            f1.txtValOP4.Visible = False
            f1.txtValOP5.Visible = False
            f1.txtValOP6.Visible = False
            f1.txtValOP7.Visible = False
            f1.txtValOP8.Visible = False
            f1.lblValO1.Visible = False
            f1.lblValO2.Visible = False
            f1.lblValO3.Visible = False
            f1.lblValO4.Visible = False
            f1.lblValO5.Visible = False
            f1.lblValO6.Visible = False
            f1.lblValO7.Visible = False
            f1.lblValO8.Visible = False

            f1.txtValues1.Text = ""
            f1.txtValues2.Text = ""
            f1.txtValues3.Text = ""
            f1.txtValues4.Text = ""
            f1.txtValues5.Text = ""
            f1.txtValues6.Text = ""
            f1.txtValues7.Text = ""
            f1.txtValues8.Text = ""
            f1.txtValOP1.Text = ""
            f1.txtValOP2.Text = ""
            f1.txtValOP3.Text = ""
            f1.txtValOP4.Text = ""
            f1.txtValOP5.Text = ""
            f1.txtValOP6.Text = ""
            f1.txtValOP7.Text = ""
            f1.txtValOP8.Text = ""
            f1.lblValO1.Text = ""
            f1.lblValO2.Text = ""
            f1.lblValO3.Text = ""
            f1.lblValO4.Text = ""
            f1.lblValO5.Text = ""
            f1.lblValO6.Text = ""
            f1.lblValO7.Text = ""
            f1.lblValO8.Text = ""
            f1.lblValues1.Text = ""
            f1.lblValues2.Text = ""
            f1.lblValues3.Text = ""
            f1.lblValues4.Text = ""
            f1.lblValues5.Text = ""
            f1.lblValues6.Text = ""
            f1.lblValues7.Text = ""
            f1.lblValues8.Text = ""

            I = 0


            ' Input labels come from fields 5 to 12 into slots 1 to 8. A null or empty field gives
            ' an empty ToString, which VB treats as equal to Nothing, so the GoTo skips that slot
            ' and leaves it hidden.
            If rec3.Fields(5).Value.ToString = Nothing Then GoTo ii

            ' Labels of 26 to 49 trimmed characters get height 28 so they can wrap. A 30-character
            ' label is made taller, while a 20- or 60-character label keeps its designer height.
            If Len(Trim(rec3.Fields(5).Value)) > 25 And Len(Trim(rec3.Fields(5).Value)) < 50 Then
                f1.lblValues1.Height = 28
            End If
            ' The unit name follows the label in parentheses, for example "Length (m)". A 9999
            ' slot shows empty parentheses.
            f1.lblValues1.Text = rec3.Fields(5).Value & " (" & arrUnitName(0) & ")"
            f1.lblValues1.Visible = True
            f1.txtValues1.Visible = True

ii:         If rec3.Fields(6).Value.ToString = Nothing Then GoTo ii1
            If Len(Trim(rec3.Fields(6).Value)) > 25 And Len(Trim(rec3.Fields(6).Value)) < 50 Then
                f1.lblValues2.Height = 28
            End If
            f1.lblValues2.Text = rec3.Fields(6).Value & " (" & arrUnitName(1) & ")"
            f1.lblValues2.Visible = True
            f1.txtValues2.Visible = True

ii1:        If rec3.Fields(7).Value.ToString = Nothing Then GoTo ii2
            If Len(Trim(rec3.Fields(7).Value)) > 25 And Len(Trim(rec3.Fields(7).Value)) < 50 Then
                f1.lblValues3.Height = 28
            End If
            f1.lblValues3.Text = rec3.Fields(7).Value & " (" & arrUnitName(2) & ")"
            f1.lblValues3.Visible = True
            f1.txtValues3.Visible = True

ii2:        If rec3.Fields(8).Value.ToString = Nothing Then GoTo ii3
            If Len(Trim(rec3.Fields(8).Value)) > 25 And Len(Trim(rec3.Fields(8).Value)) < 50 Then
                f1.lblValues4.Height = 28
            End If
            f1.lblValues4.Text = rec3.Fields(8).Value & " (" & arrUnitName(3) & ")"
            f1.lblValues4.Visible = True
            f1.txtValues4.Visible = True

ii3:        If rec3.Fields(9).Value.ToString = Nothing Then GoTo ii4
            If Len(Trim(rec3.Fields(9).Value)) > 25 And Len(Trim(rec3.Fields(9).Value)) < 50 Then
                f1.lblValues5.Height = 28
            End If
            f1.lblValues5.Text = rec3.Fields(9).Value & " (" & arrUnitName(4) & ")"
            f1.lblValues5.Visible = True
            f1.txtValues5.Visible = True

ii4:        If rec3.Fields(10).Value.ToString = Nothing Then GoTo ii5

            ' Unlike the other input slots, slot 6 keeps its height whatever the label length.
            f1.lblValues6.Text = rec3.Fields(10).Value & " (" & arrUnitName(5) & ")"
            f1.lblValues6.Visible = True
            f1.txtValues6.Visible = True

ii5:        If rec3.Fields(11).Value.ToString = Nothing Then GoTo ii6
            If Len(Trim(rec3.Fields(11).Value)) > 25 And Len(Trim(rec3.Fields(11).Value)) < 50 Then
                f1.lblValues7.Height = 28
            End If
            f1.lblValues7.Text = rec3.Fields(11).Value & " (" & arrUnitName(6) & ")"
            f1.lblValues7.Visible = True
            f1.txtValues7.Visible = True

ii6:        If rec3.Fields(12).Value.ToString = Nothing Then GoTo ii7
            If Len(Trim(rec3.Fields(12).Value)) > 25 And Len(Trim(rec3.Fields(12).Value)) < 50 Then
                f1.lblValues8.Height = 28
            End If
            f1.lblValues8.Text = rec3.Fields(12).Value & " (" & arrUnitName(7) & ")"
            f1.lblValues8.Visible = True
            f1.txtValues8.Visible = True

ii7:        If rec3.Fields(21).Value.ToString = Nothing Then GoTo ii8
            ' Output labels come from fields 21 to 28, and their units are read from arrUnitName
            ' starting at intUnitBasic, not at 0.
            f1.lblValO1.Text = rec3.Fields(21).Value & " (" & arrUnitName(intUnitBasic) & ")"
            f1.lblValO1.Visible = True
            f1.txtValOP1.Visible = True

ii8:        If rec3.Fields(22).Value.ToString = Nothing Then GoTo ii9
            f1.lblValO2.Text = rec3.Fields(22).Value & " (" & arrUnitName(intUnitBasic + 1) & ")"
            f1.lblValO2.Visible = True
            f1.txtValOP2.Visible = True

ii9:        If rec3.Fields(23).Value.ToString = Nothing Then GoTo ii10
            f1.lblValO3.Text = rec3.Fields(23).Value & " (" & arrUnitName(intUnitBasic + 2) & ")"
            f1.lblValO3.Visible = True
            f1.txtValOP3.Visible = True

ii10:       If rec3.Fields(24).Value.ToString = Nothing Then GoTo ii11
            f1.lblValO4.Text = rec3.Fields(24).Value & " (" & arrUnitName(intUnitBasic + 3) & ")"
            f1.lblValO4.Visible = True
            f1.txtValOP4.Visible = True

ii11:       If rec3.Fields(25).Value.ToString = Nothing Then GoTo ii12
            f1.lblValO5.Text = rec3.Fields(25).Value & " (" & arrUnitName(intUnitBasic + 4) & ")"
            f1.lblValO5.Visible = True
            f1.txtValOP5.Visible = True

ii12:       If rec3.Fields(26).Value.ToString = Nothing Then GoTo ii13
            f1.lblValO6.Text = rec3.Fields(26).Value & " (" & arrUnitName(intUnitBasic + 5) & ")"
            f1.lblValO6.Visible = True
            f1.txtValOP6.Visible = True

ii13:       If rec3.Fields(27).Value.ToString = Nothing Then GoTo ii14
            f1.lblValO7.Text = rec3.Fields(27).Value & " (" & arrUnitName(intUnitBasic + 6) & ")"
            f1.lblValO7.Visible = True
            f1.txtValOP7.Visible = True

ii14:       If rec3.Fields(28).Value.ToString = Nothing Then GoTo ii15
            f1.lblValO8.Text = rec3.Fields(28).Value & " (" & arrUnitName(intUnitBasic + 7) & ")"
            f1.lblValO8.Visible = True
            f1.txtValOP8.Visible = True


            '------ Unit Array Deletion
ii15:       For z = 0 To 16
                ' Clearing indexes 0 to 16 means a later launch whose unit list holds 9999 finds
                ' Nothing in that slot, not a name from this calculator. z is reused here as the
                ' loop counter.
                arrUnitName(z) = Nothing
                arrUnitID(z) = Nothing
            Next
            rec3.Close()

        Catch ex2 As Exception
            ' The calculator's row could not be read: say so, and leave no unit behind for the next
            ' launch.
            MsgBox(ex2.Message, MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
            Array.Clear(arrUnitName, 0, arrUnitName.Length)
            Array.Clear(arrUnitID, 0, arrUnitID.Length)
        End Try

    End Sub

    ''' <summary>
    ''' Returns an Integer: True becomes -1 and False becomes 0. The second If sets the final
    ''' result, and n is non-zero only when File.Exists succeeded, so an existing "a.mdb" gives -1.
    ''' A missing file, or an error skipped by On Error Resume Next, leaves n at 0 and gives 0.
    ''' </summary>
    Public Function FileExists(ByVal sFileName As String) As Integer
        On Error Resume Next
        Dim n As Integer

        If System.IO.File.Exists(sFileName) Then
            FileExists = True
            n = Len(sFileName)

        Else
            FileExists = False

        End If
        'Determines if the *.mdb file already exists.

        If Err.Number <> 0 Or n = 0 Then
            FileExists = False
        Else
            FileExists = True
        End If
    End Function

    Private Sub lstMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMain.SelectedIndexChanged
        rec1 = New InTheHand.AdoceNet.Recordset
        ' Reads the chosen row only to put its title field into lblDisplay, which Launch checks
        ' before it runs.
        rec1.Open("select * from tbMain where ID =  '" & Replace(lstMain.SelectedValue.ToString, "'", "''") & "'", con)

        lblDisplay.Text = rec1.Fields(2).ToString
        bytCntrIndex = 2
        rec1.Close()

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        strKeepOpen = 1
        ' The help form gets strformName "a" and the title "Main Menu".
        strformName = "a"
        Dim f7 As New frmHelp
        f7.LblTitle.Text = "Main Menu"
        f7.Show()

    End Sub

    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        strKeepOpen = 1
        Dim f8 As New frmAbout
        f8.Show()
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub lblDisplay_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblDisplay.TextChanged

    End Sub

    Private Sub cbGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroup.Click

    End Sub

    Private Sub cbGroup_DisplayMemberChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroup.DisplayMemberChanged

    End Sub

    Private Sub cbGroup_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbGroup.GotFocus

    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub MenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem9.Click
        strKeepOpen = 1
        Dim f9 As New frmNew
        f9.Show()
        ' The fields are reset after Show, so the form opens with empty values, a prompt in the
        ' property combo and no units listed.
        f9.txtUnitValue.Text = ""
        f9.txtValue.Text = ""
        f9.cbProperty.Text = "Select a Property"
        f9.cbUnit.Items.Clear()
    End Sub

    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        strKeepOpen = 1
        Dim f10 As New frmoption
        f10.Show()


    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        strKeepOpen = 1
        Dim f11 As New frmMxCalc
        f11.Show()

    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        strKeepOpen = 1
        Dim f12 As New frmUnitConvert
        f12.Show()
        ' As with frmNew, both text boxes and both unit lists are emptied after Show, and the
        ' property combo gets a prompt.
        f12.txtInput.Text = ""
        f12.txtOutput.Text = ""
        f12.lstUnitFrm.Items.Clear()
        f12.lstUnitTo.Items.Clear()
        f12.cbProperty.Text = " Select a Property"
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click

    End Sub

    ''' <summary>
    ''' Leaving this form quits the whole application unless a handler set strKeepOpen to 1 just
    ''' before opening another form. Any new handler that shows a form must set strKeepOpen = 1
    ''' first, or the program exits as soon as focus moves to the new form.
    ''' </summary>
    Private Sub frmMain_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        If strKeepOpen = 0 Then
            Application.Exit()
        End If
    End Sub

    Private Sub MenuItem4_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' This menu item quits at once, whatever the value of strKeepOpen.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Coming back to this form re-arms the exit rule, so each later form opened from here must set
    ''' strKeepOpen again.
    ''' </summary>
    Private Sub frmMain_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        strKeepOpen = 0
    End Sub
End Class
