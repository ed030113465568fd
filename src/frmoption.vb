''' <summary>
''' Lets the user move rows of one of four tables between two lists by writing "0" or "1" into a
''' flag column: lst1 shows rows whose flag is '0' and lst2 shows rows whose flag is '1'. A radio
''' button picks the table and stores the choice in bytflgIndex. For formulas and units, cbProperty1
''' must first pick a parent group or property, and that ID passes through SID before filtering.
''' lst1_Click and lst2_Click record in intActiveList which list the move buttons act on. Each
''' button writes the flag through a Recordset on con, closes it, and then calls the current mode's
''' loader again, which refills both lists through con1.
''' </summary>
Public Class frmoption

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Which table the move buttons change, set by the mode handlers: 2 for tbGroup, 1 for tbMain,
    ''' 3 for tbProperty and 0 for tbUnits. It holds 0 until Load runs the group loader. Every
    ''' button handler tests it against these four values, so any other value makes the buttons
    ''' write nothing.
    ''' </summary>
    Dim bytflgIndex As Byte
    ''' <summary>
    ''' intActiveList is 0 after a click in lst1 and 1 after a click in lst2. It starts at 0, so
    ''' before any list click the buttons act on lst1.
    ''' </summary>
    Dim intActiveList, i As Integer

    ''' <summary>
    ''' Setting Checked raises CheckedChanged only when the value actually changes, so the handler
    ''' is also called directly to make sure both lists are filled when the form opens. If the event
    ''' did fire, the lists are simply loaded twice. The combo box is then hidden because group mode
    ''' needs no parent choice.
    ''' </summary>
    Private Sub frmoption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rbutGroup.Enabled = True
        rbutGroup.Checked = True
        rbutGroup_CheckedChanged(sender, e)
        cbProperty1.Visible = False

    End Sub

    ''' <summary>
    ''' Sets strformName to "e" before showing a new frmHelp titled Options, so each click opens
    ''' another help form instance.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        strformName = "e"
        Dim frmHelp As New frmHelp()
        frmHelp.LblTitle.Text = "Options"
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Group mode: fills lst1 with tbGroup rows whose GrpDF is '0' and lst2 with rows whose GrpDF
    ''' is '1'. Each list gets its own new DataSet. There is no Checked test, so this also runs when
    ''' the button is unchecked, and the move buttons call it directly to refill the lists after a
    ''' change.
    ''' </summary>
    Private Sub rbutGroup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbutGroup.CheckedChanged
        Dim dac1, dac2 As InTheHand.Data.Adoce.AdoceDataAdapter
        Dim dts1, dts2 As DataSet
        cbProperty1.Visible = False
        bytflgIndex = 2
        dac1 = New InTheHand.Data.Adoce.AdoceDataAdapter("select * from tbGroup where GrpDF='0'", con1)
        dts1 = New DataSet("tbl_Category")
        dac1.Fill(dts1, "tbl_Category")
        ' The list shows GrpName and returns GID as SelectedValue; the move buttons use that value
        ' to look up the tbGroup row.
        lst1.DataSource = dts1.Tables("tbl_Category")
        lst1.DisplayMember = "GrpName"
        lst1.ValueMember = "GID"

        dac2 = New InTheHand.Data.Adoce.AdoceDataAdapter("select * from tbGroup where GrpDF='1'", con1)
        dts2 = New DataSet("tbl_Category")
        dac2.Fill(dts2, "tbl_Category")
        lst2.DataSource = dts2.Tables("tbl_Category")
        lst2.DisplayMember = "GrpName"
        lst2.ValueMember = "GID"
    End Sub

    ''' <summary>
    ''' Refills both lists with the children of the combo's selected item, splitting them on DF '0'
    ''' and '1': tbMain rows by GID for formulas, or tbUnits rows by PropID for units. The table is
    ''' chosen by which radio button is checked, not by bytflgIndex, and if neither is checked the
    ''' lists keep their contents. The move buttons call this directly, which requires cbProperty1
    ''' to have a selection because SelectedValue is read at once.
    ''' </summary>
    Private Sub cbProperty1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProperty1.SelectedIndexChanged
        Dim dac1, dac2 As InTheHand.Data.Adoce.AdoceDataAdapter
        Dim dts1, dts2 As DataSet
        Dim stid As String
        ' The selected ID goes through SID before filtering, so an item whose value is "1111"
        ' lists the rows stored under "1015".
        stid = cbProperty1.SelectedValue.ToString
        If rbutFormula.Checked = True Then
            dac1 = New InTheHand.Data.Adoce.AdoceDataAdapter("select * from tbMain where GID='" & SID(stid) & "' and DF ='0'", con1)
            dts1 = New DataSet("tbl_Category")
            dac1.Fill(dts1, "tbl_Category")
            lst1.DataSource = dts1.Tables("tbl_Category")
            lst1.DisplayMember = "Title"
            lst1.ValueMember = "ID"
            dac2 = New InTheHand.Data.Adoce.AdoceDataAdapter("select * from tbMain where GID='" & SID(stid) & "' and DF ='1'", con1)
            dts2 = New DataSet("tbl_Category")
            dac2.Fill(dts2, "tbl_Category")
            lst2.DataSource = dts2.Tables("tbl_Category")
            lst2.DisplayMember = "Title"
            lst2.ValueMember = "ID"
        ElseIf rbutUnit.Checked = True Then
            dac1 = New InTheHand.Data.Adoce.AdoceDataAdapter("select * from tbUnits  where PropID='" & SID(stid) & "' and DF='0'", con1)
            dts1 = New DataSet("tbl_Category")
            dac1.Fill(dts1, "tbl_Category")
            lst1.DataSource = dts1.Tables("tbl_Category")
            lst1.DisplayMember = "UName"
            lst1.ValueMember = "UID"
            dac2 = New InTheHand.Data.Adoce.AdoceDataAdapter("select * from tbUnits  where PropID='" & SID(stid) & "' and DF='1'", con1)
            dts2 = New DataSet("tbl_Category")
            dac2.Fill(dts2, "tbl_Category")
            lst2.DataSource = dts2.Tables("tbl_Category")
            lst2.DisplayMember = "UName"
            lst2.ValueMember = "UID"
        End If

        Label1.Focus()

    End Sub

    ''' <summary>
    ''' Moves the selected item to the other list. A row picked in lst1 gets "1" and a row picked in
    ''' lst2 gets "0", written to the table chosen by bytflgIndex, and the mode's loader then
    ''' refills both lists. Only one of the four bytflgIndex blocks matches, so exactly one table is
    ''' written per click.
    ''' </summary>
    Private Sub cmdHideSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHideSel.Click
        ' An empty list has no selected item, and there is nothing to move.
        If (intActiveList = 0 And lst1.SelectedValue Is Nothing) Or (intActiveList = 1 And lst2.SelectedValue Is Nothing) Then Exit Sub
        ' lblDisplay takes the text of the list not clicked last. It is read before the update and
        ' refill, so it shows that list's selection as it stood before the move.
        If intActiveList = 0 Then
            lblDisplay.Text = lst2.Text

        Else
            lblDisplay.Text = lst1.Text

        End If

        ' Group mode: the row is found by GID and column index 5 is written.
        ' rbutGroup_CheckedChanged then reloads both lists from tbGroup.
        If bytflgIndex = 2 Then

            If intActiveList = 0 Then

                Dim fieldvalue As String
                fieldvalue = lst1.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                ' The recordset opens with optimistic locking so the matched row can be written
                ' back. The new value reaches the table only on Update, and Close releases rec1
                ' for the next handler that reuses it.
                rec1.Open("select * from tbGroup where GID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(5).Value = "1"
                rec1.Update()
                rec1.Close()
            ElseIf intActiveList = 1 Then

                Dim fieldvalue As String
                fieldvalue = lst2.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbGroup where GID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(5).Value = "0"
                rec1.Update()
                rec1.Close()
            End If
            rbutGroup_CheckedChanged(sender, e)

        End If

        ' Formula mode: column index 47 of the tbMain row with this ID is written, and the lists
        ' are refilled for the group still chosen in cbProperty1.
        If bytflgIndex = 1 Then
            If intActiveList = 0 Then
                Dim fieldvalue As String
                fieldvalue = lst1.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbMain where ID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(47).Value = "1"
                rec1.Update()
                rec1.Close()
            ElseIf intActiveList = 1 Then
                Dim fieldvalue As String
                fieldvalue = lst2.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbMain where ID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(47).Value = "0"
                rec1.Update()
                rec1.Close()
            End If
            cbProperty1_SelectedIndexChanged(sender, e)
        End If

        ' Property mode: column index 2 of the tbProperty row is written, then
        ' rButProperty_CheckedChanged reloads both lists.
        If bytflgIndex = 3 Then

            If intActiveList = 0 Then
                Dim fieldvalue As String
                fieldvalue = lst1.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbProperty where PropID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(2).Value = "1"
                rec1.Update()
                rec1.Close()
            ElseIf intActiveList = 1 Then
                Dim fieldvalue As String
                fieldvalue = lst2.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbProperty where PropID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(2).Value = "0"
                rec1.Update()
                rec1.Close()
            End If
            rButProperty_CheckedChanged(sender, e)
        End If

        ' Unit mode: column index 4 of the tbUnits row is written, and the refill lists the units
        ' of the property still chosen in cbProperty1.
        If bytflgIndex = 0 Then
            If intActiveList = 0 Then
                Dim fieldvalue As String
                fieldvalue = lst1.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbUnits where UID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)

                rec1.Fields(4).Value = "1"
                rec1.Update()
                rec1.Close()
            ElseIf intActiveList = 1 Then
                Dim fieldvalue As String
                fieldvalue = lst2.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbUnits where UID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(4).Value = "0"
                rec1.Update()
                rec1.Close()
            End If
            cbProperty1_SelectedIndexChanged(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Sets every row of the current table to "1", whichever list was clicked last.
    ''' </summary>
    Private Sub cmdHideAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHideAll.Click
        ' Here intActiveList only decides which list's text goes to lblDisplay; the update below
        ' covers every row regardless of which list was clicked.
        If intActiveList = 0 Then
            lblDisplay.Text = lst2.Text

        Else
            lblDisplay.Text = lst1.Text

        End If

        If bytflgIndex = 2 Then
            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbGroup ", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
            ' Each row is updated before MoveNext, so the loop ends at EOF. On an empty table EOF
            ' is true at once and nothing is written. For example, with three groups the body runs
            ' three times, and after the refill all three appear in lst2 while lst1 is empty.
            While rec1.EOF = False
                rec1.Fields(5).Value = "1"
                rec1.Update()
                rec1.MoveNext()
            End While

            rec1.Close()
            rbutGroup_CheckedChanged(sender, e)

        End If

        ' Covers all of tbMain, not only the rows of the group chosen in cbProperty1, so Hide All
        ' in formula mode changes formulas of every group.
        If bytflgIndex = 1 Then
            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbMain ", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
            While rec1.EOF = False
                rec1.Fields(47).Value = "1"
                rec1.Update()
                rec1.MoveNext()
            End While
            rec1.Close()
            cbProperty1_SelectedIndexChanged(sender, e)
        End If

        If bytflgIndex = 3 Then
            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbProperty ", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
            While rec1.EOF = False
                rec1.Fields(2).Value = "1"
                rec1.Update()
                rec1.MoveNext()
            End While
            rec1.Close()
            rButProperty_CheckedChanged(sender, e)
        End If

        ' Likewise writes every unit of every property, not just the units currently listed.
        If bytflgIndex = 0 Then
            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbUnits ", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
            While rec1.EOF = False
                rec1.Fields(4).Value = "1"
                rec1.Update()
                rec1.MoveNext()
            End While
            rec1.Close()
            cbProperty1_SelectedIndexChanged(sender, e)
        End If

    End Sub

    ''' <summary>
    ''' Sets every row of the current table to "0", whichever list was clicked last, returning all of
    ''' them to the Show list.
    ''' </summary>
    Private Sub cmdShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowAll.Click
        ' As in cmdHideAll, every row of the mode's table is written; only the label depends on
        ' the list clicked last.
        If intActiveList = 0 Then
            lblDisplay.Text = lst2.Text

        Else
            lblDisplay.Text = lst1.Text

        End If
        If bytflgIndex = 2 Then
            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbGroup ", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
            ' After this loop every group holds "0", so the refill shows all groups in lst1 and
            ' leaves lst2 empty.
            While rec1.EOF = False
                rec1.Fields(5).Value = "0"
                rec1.Update()
                rec1.MoveNext()
            End While
            rec1.Close()
            rbutGroup_CheckedChanged(sender, e)

        End If

        If bytflgIndex = 1 Then

            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbMain ", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
            ' Resets all of tbMain, including formulas that belong to groups other than the one in
            ' cbProperty1.
            While rec1.EOF = False
                rec1.Fields(47).Value = "0"
                rec1.Update()
                rec1.MoveNext()
            End While
            rec1.Close()
            cbProperty1_SelectedIndexChanged(sender, e)
        End If

        If bytflgIndex = 3 Then
            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbProperty ", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
            While rec1.EOF = False
                rec1.Fields(2).Value = "0"
                rec1.Update()
                rec1.MoveNext()
            End While
            rec1.Close()
            rButProperty_CheckedChanged(sender, e)
        End If

        If bytflgIndex = 0 Then
            rec1 = New InTheHand.AdoceNet.Recordset
            rec1.Open("select * from tbUnits ", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
            While rec1.EOF = False
                rec1.Fields(4).Value = "0"
                rec1.Update()
                rec1.MoveNext()
            End While
            rec1.Close()
            cbProperty1_SelectedIndexChanged(sender, e)
        End If

    End Sub

    Private Sub lst2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Formula mode: shows the combo box and fills it with every tbGroup row so the user can pick a
    ''' group. lst1 and lst2 are refilled only when the combo raises SelectedIndexChanged.
    ''' </summary>
    Private Sub rbutFormula_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbutFormula.CheckedChanged
        Dim dac As InTheHand.Data.Adoce.AdoceDataAdapter
        Dim dts As DataSet
        ' Unchecking, when another mode is chosen, raises this too.
        If rbutFormula.Checked = False Then Exit Sub
        bytflgIndex = 1
        cbProperty1.Visible = True

        ' The message box blocks until it is closed, so the combo is bound only after the user
        ' dismisses it.
        MsgBox("Select a Group from the list Below", MsgBoxStyle.OkOnly, "MxCalc - CYVELOR Tech")

        dac = New InTheHand.Data.Adoce.AdoceDataAdapter("select * from tbGroup", con1)
        dts = New DataSet("tbl_Category")
        dac.Fill(dts, "tbl_Category")
        ' DisplayMember and ValueMember are set before DataSource so that any SelectedIndexChanged
        ' raised by the binding reads a GID as SelectedValue instead of a whole row.
        cbProperty1.DisplayMember = "GrpName"
        cbProperty1.ValueMember = "GID"
        cbProperty1.DataSource = dts.Tables("tbl_Category")
    End Sub
    ''' <summary>
    ''' Property mode: splits tbProperty rows on DF into lst1 and lst2, showing TypeName with PropId
    ''' as the value. Like rbutGroup_CheckedChanged, it has no Checked test, so it also runs on
    ''' unchecking, and the move buttons call it to refill the lists.
    ''' </summary>
    Private Sub rButProperty_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rButProperty.CheckedChanged
        Dim dac1, dac2 As InTheHand.Data.Adoce.AdoceDataAdapter
        cbProperty1.Visible = False
        Dim dts1, dts2 As DataSet
        bytflgIndex = 3
        dac1 = New InTheHand.Data.Adoce.AdoceDataAdapter("Select * From tbProperty where DF='0'", con1)
        dts1 = New DataSet("tbl_Category")
        dac1.Fill(dts1, "tbl_Category")
        lst1.DataSource = dts1.Tables("tbl_Category")
        lst1.DisplayMember = "TypeName"
        lst1.ValueMember = "PropId"

        dac2 = New InTheHand.Data.Adoce.AdoceDataAdapter("Select * From tbProperty where DF='1'", con1)
        dts2 = New DataSet("tbl_Category")
        dac2.Fill(dts2, "tbl_Category")
        lst2.DataSource = dts2.Tables("tbl_Category")
        lst2.DisplayMember = "TypeName"
        lst2.ValueMember = "PropId"
    End Sub

    ''' <summary>
    ''' Unit mode: works like formula mode, but the combo offers every tbProperty row, and the lists
    ''' then show the units whose PropID matches the chosen property after SID.
    ''' </summary>
    Private Sub rbutUnit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbutUnit.CheckedChanged

        Dim dac As InTheHand.Data.Adoce.AdoceDataAdapter
        Dim dts As DataSet
        ' Returning on uncheck means leaving unit mode neither resets bytflgIndex to 0 nor shows
        ' the prompt again.
        If rbutUnit.Checked = False Then Exit Sub
        bytflgIndex = 0
        cbProperty1.Visible = True

        MsgBox("Select a Property from the list Below", MsgBoxStyle.OkOnly, "MxCalc - CYVELOR Tech")
        dac = New InTheHand.Data.Adoce.AdoceDataAdapter("Select * From tbProperty", con1)
        dts = New DataSet("tbl_Category")
        dac.Fill(dts, "tbl_Category")
        cbProperty1.DisplayMember = "TypeName"
        cbProperty1.ValueMember = "PropId"
        cbProperty1.DataSource = dts.Tables("tbl_Category")
    End Sub

    ''' <summary>
    ''' Maps a few fixed IDs onto another ID and returns every other ID unchanged: "1040" and "1111"
    ''' give "1015", "1024" gives "1021", and "1200" stays "1200". Matches are exact string
    ''' comparisons, so a value such as "01040" passes through as it is.
    ''' </summary>
    Function SID(ByVal strUID As String) As String
        If strUID = "1040" Or strUID = "1111" Then
            SID = "1015"
        ElseIf strUID = "1109" Or strUID = "1020" Then
            SID = "1012"
        ElseIf strUID = "1023" Or strUID = "1024" Or strUID = "1056" Or strUID = "1064" Or strUID = "1141" Then
            SID = "1021"
        ElseIf strUID = "1127" Then
            SID = "1114"
        ElseIf strUID = "1090" Then
            SID = "1022"
        Else
            SID = strUID
        End If
    End Function

    ''' <summary>
    ''' Only this handler and lst2_Click change intActiveList, so it names the list clicked last,
    ''' not the list refilled last.
    ''' </summary>
    Private Sub lst1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst1.Click
        intActiveList = 0
    End Sub


    Private Sub lst2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst2.Click
        intActiveList = 1
    End Sub

    ''' <summary>
    ''' Runs the same steps as cmdHideSel: the item goes to whichever list it is not in, decided by
    ''' intActiveList and not by the arrow on the button.
    ''' </summary>
    Private Sub cmdShowSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowSel.Click
        ' An empty list has no selected item, and there is nothing to move.
        If (intActiveList = 0 And lst1.SelectedValue Is Nothing) Or (intActiveList = 1 And lst2.SelectedValue Is Nothing) Then Exit Sub
        ' The label step and the four mode blocks below repeat cmdHideSel step for step, so any
        ' change to a table, key or column index has to be made in both handlers.
        If intActiveList = 0 Then
            lblDisplay.Text = lst2.Text

        Else
            lblDisplay.Text = lst1.Text

        End If
        ' In group mode, a group selected in lst2 gets "0" in column index 5 and a group selected
        ' in lst1 gets "1", before rbutGroup_CheckedChanged reloads both lists.
        If bytflgIndex = 2 Then
            If intActiveList = 0 Then

                Dim fieldvalue As String
                fieldvalue = lst1.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbGroup where GID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(5).Value = "1"
                rec1.Update()
                rec1.Close()
            ElseIf intActiveList = 1 Then

                Dim fieldvalue As String
                fieldvalue = lst2.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbGroup where GID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(5).Value = "0"
                rec1.Update()
                rec1.Close()
            End If
            rbutGroup_CheckedChanged(sender, e)

        End If

        If bytflgIndex = 1 Then
            If intActiveList = 0 Then
                Dim fieldvalue As String
                fieldvalue = lst1.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbMain where ID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(47).Value = "1"
                rec1.Update()
                rec1.Close()
            ElseIf intActiveList = 1 Then
                Dim fieldvalue As String
                fieldvalue = lst2.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbMain where ID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(47).Value = "0"
                rec1.Update()
                rec1.Close()
            End If
            cbProperty1_SelectedIndexChanged(sender, e)
        End If

        If bytflgIndex = 3 Then
            If intActiveList = 0 Then
                Dim fieldvalue As String
                fieldvalue = lst1.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbProperty where PropID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(2).Value = "1"
                rec1.Update()
                rec1.Close()
            ElseIf intActiveList = 1 Then
                Dim fieldvalue As String
                fieldvalue = lst2.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbProperty where PropID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(2).Value = "0"
                rec1.Update()
                rec1.Close()
            End If
            rButProperty_CheckedChanged(sender, e)
        End If

        If bytflgIndex = 0 Then
            If intActiveList = 0 Then
                Dim fieldvalue As String
                fieldvalue = lst1.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbUnits where UID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(4).Value = "1"
                rec1.Update()
                rec1.Close()
            ElseIf intActiveList = 1 Then
                Dim fieldvalue As String
                fieldvalue = lst2.SelectedValue.ToString
                rec1 = New InTheHand.AdoceNet.Recordset
                rec1.Open("select * from tbUnits where UID='" & fieldvalue & "'", con, InTheHand.AdoceNet.LockType.Optimistic, CommandType.Text)
                rec1.Fields(4).Value = "0"
                rec1.Update()
                rec1.Close()
            End If
            ' Refills the lists with the units of the property still selected in cbProperty1.
            cbProperty1_SelectedIndexChanged(sender, e)
        End If

    End Sub

End Class
