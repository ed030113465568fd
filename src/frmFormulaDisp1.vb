' Runs a formula calculator screen with eight input boxes and eight output boxes. Number-pad
' buttons edit whichever input box last had focus; each input GotFocus handler records that box in
' bytCntrIndex, and the pad handlers read it. The calculate menu item loads the row whose ID
' equals value from tbMain, checks and normalizes the inputs, puts them into each stored formula
' and shows clsExpressionParser's results. The save menu item reads the same row again and writes
' every label and value to a text file in the documents folder. Eval, Token and fact form a
' separate left-to-right expression evaluator with a table of named math functions.
Imports InTheHand.AdoceNet
Imports System.IO
Public Class frmFormulaDisp1
    ''' <summary>
    ''' A loop counter at form level, shared by the handlers below. Every For loop assigns it a
    ''' fresh start value, so nothing carries over from one handler to the next.
    ''' </summary>
    Dim i As Integer
    Dim arrtxtValues As Array
    Dim arrFieldValues As Array
    ''' <summary>
    ''' Holds the number, 1 to 8, of the input box that last got focus, stored as text. The
    ''' number-pad handlers convert it back to a number when they use it as the bounds of their
    ''' one-pass loops.
    ''' </summary>
    Dim bytCntrIndex As String
    ''' <summary>
    ''' A single parser instance that lives as long as the form. The calculate menu item uses it for
    ''' every output formula.
    ''' </summary>
    Dim MyParser As New clsExpressionParser

    ''' <summary>
    ''' Every digit button and the dot button go through NumDisplay, so only that method decides
    ''' which box receives the character.
    ''' </summary>
    Private Sub cmdNumPad0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad0.Click
        NumDisplay("0")
    End Sub
    ''' <summary>
    ''' Drops the last character, so "12.5" becomes "12.". When the text is empty or only spaces,
    ''' strTemp is never assigned and the box is cleared instead of shortened: "  " becomes empty,
    ''' not " ".
    ''' </summary>
    Private Function MidValBS(ByVal strTxtVal As String) As String
        Dim strTemp As String
        If Len(Trim(strTxtVal)) > 0 Then strTemp = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
        Return strTemp
    End Function
    Private Sub cmdNumPadC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPadC.Click

        ' The loop runs exactly once, with i set to the stored index, so only the box with that
        ' number loses a character. An index outside 1 to 8 matches no line and changes nothing.
        For i = bytCntrIndex To bytCntrIndex
            If i = 1 Then txtValues1.Text = MidValBS(txtValues1.Text)
            If i = 2 Then txtValues2.Text = MidValBS(txtValues2.Text)
            If i = 3 Then txtValues3.Text = MidValBS(txtValues3.Text)
            If i = 4 Then txtValues4.Text = MidValBS(txtValues4.Text)
            If i = 5 Then txtValues5.Text = MidValBS(txtValues5.Text)
            If i = 6 Then txtValues6.Text = MidValBS(txtValues6.Text)
            If i = 7 Then txtValues7.Text = MidValBS(txtValues7.Text)
            If i = 8 Then txtValues8.Text = MidValBS(txtValues8.Text)
        Next i
    End Sub

    Private Sub cmdNumPadDot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPadDot.Click
        NumDisplay(".")
    End Sub

    ''' <summary>
    ''' Appends strNV to the end of the focused input box, never at the caret, using the same
    ''' one-pass loop as the clear button. Characters are not checked here, so text such as "1..2"
    ''' is only caught later, when the calculate handler tests IsNumeric.
    ''' </summary>
    Private Function NumDisplay(ByVal strNV As String)
        For i = bytCntrIndex To bytCntrIndex
            If i = 1 Then txtValues1.Text = txtValues1.Text & strNV
            If i = 2 Then txtValues2.Text = txtValues2.Text & strNV
            If i = 3 Then txtValues3.Text = txtValues3.Text & strNV
            If i = 4 Then txtValues4.Text = txtValues4.Text & strNV
            If i = 5 Then txtValues5.Text = txtValues5.Text & strNV
            If i = 6 Then txtValues6.Text = txtValues6.Text & strNV
            If i = 7 Then txtValues7.Text = txtValues7.Text & strNV
            If i = 8 Then txtValues8.Text = txtValues8.Text & strNV
        Next i
    End Function

    ''' <summary>
    ''' Shows one input's label and value in a message box. The next seven handlers do the same for
    ''' their own number, always pairing lblValuesN with txtValuesN, so the label numbers and box
    ''' numbers must stay in step.
    ''' </summary>
    Private Sub lblValues1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(lblValues1.Text & " = " & txtValues1.Text, , "EngCalc - CYVELOR Tech")
    End Sub

    Private Sub lblValues2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(lblValues2.Text & " = " & txtValues2.Text, , "EngCalc - CYVELOR Tech")
    End Sub


    Private Sub lblValues3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(lblValues3.Text & " = " & txtValues3.Text, , "EngCalc - CYVELOR Tech")
    End Sub


    Private Sub lblValues4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(lblValues4.Text & " = " & txtValues4.Text, , "EngCalc - CYVELOR Tech")
    End Sub


    Private Sub lblValues5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(lblValues5.Text & " = " & txtValues5.Text, , "EngCalc - CYVELOR Tech")
    End Sub


    Private Sub lblValues6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(lblValues6.Text & " = " & txtValues6.Text, , "EngCalc - CYVELOR Tech")
    End Sub


    Private Sub lblValues7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(lblValues7.Text & " = " & txtValues7.Text, , "EngCalc - CYVELOR Tech")
    End Sub


    Private Sub lblValues8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(lblValues8.Text & " = " & txtValues8.Text, , "EngCalc - CYVELOR Tech")
    End Sub

    Private Sub cmdNumPad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad1.Click
        NumDisplay("1")
    End Sub

    Private Sub cmdNumPad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad2.Click
        NumDisplay("2")
    End Sub

    Private Sub cmdNumPad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad3.Click
        NumDisplay("3")
    End Sub

    Private Sub cmdNumPad4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad4.Click
        NumDisplay("4")
    End Sub

    Private Sub cmdNumPad5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad5.Click
        NumDisplay("5")
    End Sub

    Private Sub cmdNumPad6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad6.Click
        NumDisplay("6")
    End Sub

    Private Sub cmdNumPad7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad7.Click
        NumDisplay("7")
    End Sub

    Private Sub cmdNumPad8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad8.Click
        NumDisplay("8")
    End Sub

    Private Sub cmdNumPad9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad9.Click
        NumDisplay("9")
    End Sub

    ''' <summary>
    ''' Sets the number-pad target first, so a digit pressed next lands in this box even when it is
    ''' empty. When the box holds text, Label1 shows "label = value", so a value wider than the box
    ''' can be read in full. The seven handlers below follow the same pattern for boxes 2 to 8.
    ''' </summary>
    Private Sub txtValues1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues1.GotFocus
        bytCntrIndex = 1
        If Len(txtValues1.Text) > 0 Then
            Label1.Text = lblValues1.Text & " = " & txtValues1.Text
            txtValues1.Focus()
        End If
    End Sub

    Private Sub txtValues2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues2.GotFocus
        bytCntrIndex = 2
        If Len(txtValues2.Text) > 0 Then
            Label1.Text = lblValues2.Text & " = " & txtValues2.Text
            txtValues2.Focus()
        End If
    End Sub

    Private Sub txtValues3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues3.GotFocus
        bytCntrIndex = 3
        If Len(txtValues3.Text) > 0 Then
            Label1.Text = lblValues3.Text & " = " & txtValues3.Text
            txtValues3.Focus()
        End If
    End Sub

    Private Sub txtValues4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues4.GotFocus
        bytCntrIndex = 4
        If Len(txtValues4.Text) > 0 Then
            Label1.Text = lblValues4.Text & " = " & txtValues4.Text
            txtValues4.Focus()
        End If
    End Sub

    Private Sub txtValues5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues5.GotFocus
        bytCntrIndex = 5
        If Len(txtValues5.Text) > 0 Then
            Label1.Text = lblValues5.Text & " = " & txtValues5.Text
            txtValues5.Focus()
        End If
    End Sub

    Private Sub txtValues6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues6.GotFocus
        bytCntrIndex = 6
        If Len(txtValues6.Text) > 0 Then
            Label1.Text = lblValues6.Text & " = " & txtValues6.Text
            txtValues6.Focus()
        End If
    End Sub

    Private Sub txtValues7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues7.GotFocus
        bytCntrIndex = 7
        If Len(txtValues7.Text) > 0 Then
            Label1.Text = lblValues7.Text & " = " & txtValues7.Text
            txtValues7.Focus()
        End If
    End Sub

    Private Sub txtValues8_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues8.GotFocus
        bytCntrIndex = 8
        If Len(txtValues8.Text) > 0 Then
            Label1.Text = lblValues8.Text & " = " & txtValues8.Text
            txtValues8.Focus()
        End If
    End Sub

    Private Sub SaveFileDialog1_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Calculates the outputs. The handler copies the eight input boxes, reads the formula row,
    ''' checks only as many inputs as the row declares and puts them into each output formula. It
    ''' then sends each formula to the parser, fills the output boxes in order and switches tabs.
    ''' For example, with two inputs "3" and ".5" and the formula "Iput1*Iput2", the parser receives
    ''' "3*0.5".
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim p() As Double
        ' Declaring ipString(8) gives nine slots, 0 to 8. Slots 0 to 7 mirror the boxes in order,
        ' so slot k holds the text that replaces "Iput" & (k + 1).
        Dim ipString(8) As String
        Dim strFormula As String
        Dim j As Byte

        ipString(0) = txtValues1.Text
        ipString(1) = txtValues2.Text
        ipString(2) = txtValues3.Text
        ipString(3) = txtValues4.Text
        ipString(4) = txtValues5.Text
        ipString(5) = txtValues6.Text
        ipString(6) = txtValues7.Text
        ipString(7) = txtValues8.Text


        rec4 = New Recordset
        ' Doubling each apostrophe keeps the ID inside one quoted SQL literal, so an ID of a'b is
        ' sent as 'a''b'. The code reads Fields(2) as the formula title, Fields(3) as the input
        ' count and Fields(4) as the output count.
        rec4.Open("select * from tbMain where ID ='" & Replace(value, "'", "''") & "'", con)

        ' Only the first Fields(3) boxes are checked, so boxes beyond the formula's input count
        ' may hold anything. The first box that is empty or not numeric stops the whole run: that
        ' box gets focus, the recordset is closed and no output box changes.
        For i = 0 To rec4.Fields(3).Value - 1
            If Len(Trim(ipString(i))) = 0 Or (IsNumeric(Trim(ipString(i))) = False) Then
                MsgBox("Invalid Input", MsgBoxStyle.Exclamation, "EngCalc - CYVELOR Tech")
                If i = 0 Then txtValues1.Focus()
                If i = 1 Then txtValues2.Focus()
                If i = 2 Then txtValues3.Focus()
                If i = 3 Then txtValues4.Focus()
                If i = 4 Then txtValues5.Focus()
                If i = 5 Then txtValues6.Focus()
                If i = 6 Then txtValues7.Focus()
                If i = 7 Then txtValues8.Focus()
                rec4.Close()
                Exit Sub
            Else
                ' Adds a leading zero to values typed with the dot key, so ".5" becomes "0.5". For
                ' "-.5", Mid from position 2 keeps ".5", so the result is "-0.5". The text put
                ' into the formula then begins with a digit after any sign.
                If Mid(ipString(i), 1, 1) = "." Then
                    ipString(i) = "0" & ipString(i)
                ElseIf Mid(ipString(i), 1, 1) = "-" And Mid(ipString(i), 2, 1) = "." Then
                    ipString(i) = "-0" & Mid(ipString(i), 2, Len(ipString(i)))
                End If
            End If
        Next i
        ' ReDim takes the upper bound, not the count, so p holds one element per output and the
        ' display loop below fills only the outputs' boxes.
        ReDim p(rec4.Fields(4).Value - 1)
        For z = 0 To rec4.Fields(4).Value - 1
            ' Output z's formula comes from column 38 + z: output 1 reads column 38, output 2
            ' reads column 39, and so on.
            strFormula = rec4.Fields(38 + z).Value
            ' Placeholders are replaced as plain text, from Iput1 upward. Each one takes the
            ' normalized input text, so "Iput1*Iput2" with inputs 3 and 0.5 becomes "3*0.5".
            For i = 1 To rec4.Fields(3).Value
                strFormula = Replace(strFormula, "Iput" & i, ipString(i - 1))
            Next i
            ' The parser's result is stored in p(z), so p keeps the same order as the formula
            ' columns.
            p(z) = MyParser.ParseExpression(strFormula)

        Next z
        ' Puts p(k) into txtValOP(k + 1). Output boxes past the formula's output count are not
        ' touched, so they keep whatever text they held before.
        For i = 0 To UBound(p)
            If i = 0 Then
                If Len(CStr(p(i))) > 7 Then j = 1
                txtValOP1.Text = p(i)
            End If
            If i = 1 Then
                If Len(CStr(p(i))) > 7 Then j = 1
                txtValOP2.Text = p(i)
            End If
            If i = 2 Then
                If Len(CStr(p(i))) > 7 Then j = 1
                txtValOP3.Text = p(i)
            End If
            If i = 3 Then
                If Len(CStr(p(i))) > 7 Then j = 1
                txtValOP4.Text = p(i)
            End If
            If i = 4 Then
                If Len(CStr(p(i))) > 7 Then j = 1
                txtValOP5.Text = p(i)
            End If
            If i = 5 Then
                If Len(CStr(p(i))) > 7 Then j = 1
                txtValOP6.Text = p(i)
            End If
            If i = 6 Then
                If Len(CStr(p(i))) > 7 Then j = 1
                txtValOP7.Text = p(i)
            End If
            If i = 7 Then
                If Len(CStr(p(i))) > 7 Then j = 1
                txtValOP8.Text = p(i)
            End If
        Next i
        rec4.Close()
        ' The message points the user to the output GotFocus handlers, which show the selected
        ' value in full in lblTitle.
        MsgBox("To see the full value please tap on the TextBox ", , "EngCalc - CYVELOR Tech")

        ' Switches the tab control to its second page so the filled output boxes are in view.
        TabControl1.SelectedIndex = 1

    End Sub

    ''' <summary>
    ''' Writes a text report of the current formula: its title, then each input label and value,
    ''' then each output label and value. The handler reads the row again for the counts and the
    ''' title. It uses whatever the boxes hold at the time, so values calculated earlier are saved
    ''' as shown. When no row matches the ID, BOF is true and nothing is written.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click

        rec4 = New Recordset
        rec4.Open("select * from tbMain where ID =  '" & Replace(value, "'", "''") & "'", con)
        Dim ipString() As String
        If rec4.BOF Then
            rec4.Close()
        Else
            Dim a As Integer = rec4.Fields(3).Value
            ' b is the last slot index. Two inputs and one output give b = 2 + 1 + 7 = 10, so the
            ' ReDim makes slots 0 to 10.
            Dim b As Object = CInt(rec4.Fields(3).Value) + CInt(rec4.Fields(4).Value) + 7
            ReDim ipString(b)
            ' Layout by slot: 0 is the title, 1 a carriage return, 2 the word "Inputs", 3 a
            ' carriage return, and from 4 one line per input. For two inputs, slots 4 and 5 hold
            ' the input lines.
            ipString(0) = rec4.Fields(2).Value
            ipString(1) = Chr(13)
            ipString(2) = "Inputs"
            ipString(3) = Chr(13)
            ' Fills exactly a input lines, in slots 4 to a + 3. An a of 0 adds none, and a count
            ' above 8 matches no Case and leaves those slots empty.
            Select Case a

                Case 0

                Case 1
                    ipString(4) = lblValues1.Text & " = " & txtValues1.Text & Chr(13)


                Case 2
                    ipString(4) = lblValues1.Text & " = " & txtValues1.Text & Chr(13)
                    ipString(5) = lblValues2.Text & " = " & txtValues2.Text & Chr(13)
                Case 3
                    ipString(4) = lblValues1.Text & " = " & txtValues1.Text & Chr(13)
                    ipString(5) = lblValues2.Text & " = " & txtValues2.Text & Chr(13)
                    ipString(6) = lblValues3.Text & " = " & txtValues3.Text & Chr(13)

                Case 4
                    ipString(4) = lblValues1.Text & " = " & txtValues1.Text & Chr(13)
                    ipString(5) = lblValues2.Text & " = " & txtValues2.Text & Chr(13)
                    ipString(6) = lblValues3.Text & " = " & txtValues3.Text & Chr(13)
                    ipString(7) = lblValues4.Text & " = " & txtValues4.Text & Chr(13)

                Case 5
                    ipString(4) = lblValues1.Text & " = " & txtValues1.Text & Chr(13)
                    ipString(5) = lblValues2.Text & " = " & txtValues2.Text & Chr(13)
                    ipString(6) = lblValues3.Text & " = " & txtValues3.Text & Chr(13)
                    ipString(7) = lblValues4.Text & " = " & txtValues4.Text & Chr(13)
                    ipString(8) = lblValues5.Text & " = " & txtValues5.Text & Chr(13)

                Case 6
                    ipString(4) = lblValues1.Text & " = " & txtValues1.Text & Chr(13)
                    ipString(5) = lblValues2.Text & " = " & txtValues2.Text & Chr(13)
                    ipString(6) = lblValues3.Text & " = " & txtValues3.Text & Chr(13)
                    ipString(7) = lblValues4.Text & " = " & txtValues4.Text & Chr(13)
                    ipString(8) = lblValues5.Text & " = " & txtValues5.Text & Chr(13)
                    ipString(9) = lblValues6.Text & " = " & txtValues6.Text & Chr(13)

                Case 7
                    ipString(4) = lblValues1.Text & " = " & txtValues1.Text & Chr(13)
                    ipString(5) = lblValues2.Text & " = " & txtValues2.Text & Chr(13)
                    ipString(6) = lblValues3.Text & " = " & txtValues3.Text & Chr(13)
                    ipString(7) = lblValues4.Text & " = " & txtValues4.Text & Chr(13)
                    ipString(8) = lblValues5.Text & " = " & txtValues5.Text & Chr(13)
                    ipString(9) = lblValues6.Text & " = " & txtValues6.Text & Chr(13)
                    ipString(10) = lblValues7.Text & " = " & txtValues7.Text & Chr(13)

                Case 8
                    ipString(4) = lblValues1.Text & " = " & txtValues1.Text & Chr(13)
                    ipString(5) = lblValues2.Text & " = " & txtValues2.Text & Chr(13)
                    ipString(6) = lblValues3.Text & " = " & txtValues3.Text & Chr(13)
                    ipString(7) = lblValues4.Text & " = " & txtValues4.Text & Chr(13)
                    ipString(8) = lblValues5.Text & " = " & txtValues5.Text & Chr(13)
                    ipString(9) = lblValues6.Text & " = " & txtValues6.Text & Chr(13)
                    ipString(10) = lblValues7.Text & " = " & txtValues7.Text & Chr(13)
                    ipString(11) = lblValues8.Text & " = " & txtValues8.Text & Chr(13)

            End Select

            ' Continuing the two-input example: slot 6 is a carriage return, 7 holds "Outputs" and
            ' 8 is a carriage return.
            ipString(a + 4) = Chr(13)
            ipString(a + 5) = "Outputs"
            ipString(a + 6) = Chr(13)
            ' Slot q, which is a + 7, is never filled, so the file has an empty line before the
            ' first output. The outputs fill q + 1 to q + count, and the last of these equals b.
            ' In the example, slot 9 is empty and slot 10 holds the output.
            Dim q As Object = a + 7

            ' From here a holds the output count, so Select Case picks how many output lines to
            ' build.
            a = rec4.Fields(4).Value

            Select Case a

                Case 1
                    ipString(q + 1) = lblValO1.Text & " = " & txtValOP1.Text & Chr(13)

                Case 2
                    ipString(q + 1) = lblValO1.Text & " = " & txtValOP1.Text & Chr(13)
                    ipString(q + 2) = lblValO2.Text & " = " & txtValOP2.Text & Chr(13)

                Case 3
                    ipString(q + 1) = lblValO1.Text & " = " & txtValOP1.Text & Chr(13)
                    ipString(q + 2) = lblValO2.Text & " = " & txtValOP2.Text & Chr(13)
                    ipString(q + 3) = lblValO3.Text & " = " & txtValOP3.Text & Chr(13)

                Case 4
                    ipString(q + 1) = lblValO1.Text & " = " & txtValOP1.Text & Chr(13)
                    ipString(q + 2) = lblValO2.Text & " = " & txtValOP2.Text & Chr(13)
                    ipString(q + 3) = lblValO3.Text & " = " & txtValOP3.Text & Chr(13)
                    ipString(q + 4) = lblValO4.Text & " = " & txtValOP4.Text & Chr(13)

                Case 5
                    ipString(q + 1) = lblValO1.Text & " = " & txtValOP1.Text & Chr(13)
                    ipString(q + 2) = lblValO2.Text & " = " & txtValOP2.Text & Chr(13)
                    ipString(q + 3) = lblValO3.Text & " = " & txtValOP3.Text & Chr(13)
                    ipString(q + 4) = lblValO4.Text & " = " & txtValOP4.Text & Chr(13)
                    ipString(q + 5) = lblValO5.Text & " = " & txtValOP5.Text & Chr(13)

                Case 6
                    ipString(q + 1) = lblValO1.Text & " = " & txtValOP1.Text & Chr(13)
                    ipString(q + 2) = lblValO2.Text & " = " & txtValOP2.Text & Chr(13)
                    ipString(q + 3) = lblValO3.Text & " = " & txtValOP3.Text & Chr(13)
                    ipString(q + 4) = lblValO4.Text & " = " & txtValOP4.Text & Chr(13)
                    ipString(q + 5) = lblValO5.Text & " = " & txtValOP5.Text & Chr(13)
                    ipString(q + 6) = lblValO6.Text & " = " & txtValOP6.Text & Chr(13)

                Case 7
                    ipString(q + 1) = lblValO1.Text & " = " & txtValOP1.Text & Chr(13)
                    ipString(q + 2) = lblValO2.Text & " = " & txtValOP2.Text & Chr(13)
                    ipString(q + 3) = lblValO3.Text & " = " & txtValOP3.Text & Chr(13)
                    ipString(q + 4) = lblValO4.Text & " = " & txtValOP4.Text & Chr(13)
                    ipString(q + 5) = lblValO5.Text & " = " & txtValOP5.Text & Chr(13)
                    ipString(q + 6) = lblValO6.Text & " = " & txtValOP6.Text & Chr(13)
                    ipString(q + 7) = lblValO7.Text & " = " & txtValOP7.Text & Chr(13)

                Case 8
                    ipString(q + 1) = lblValO1.Text & " = " & txtValOP1.Text & Chr(13)
                    ipString(q + 2) = lblValO2.Text & " = " & txtValOP2.Text & Chr(13)
                    ipString(q + 3) = lblValO3.Text & " = " & txtValOP3.Text & Chr(13)
                    ipString(q + 4) = lblValO4.Text & " = " & txtValOP4.Text & Chr(13)
                    ipString(q + 5) = lblValO5.Text & " = " & txtValOP5.Text & Chr(13)
                    ipString(q + 6) = lblValO6.Text & " = " & txtValOP6.Text & Chr(13)
                    ipString(q + 7) = lblValO7.Text & " = " & txtValOP7.Text & Chr(13)
                    ipString(q + 8) = lblValO8.Text & " = " & txtValOP8.Text & Chr(13)
            End Select
            ' The file name is the formula title followed by the seconds of the current time,
            ' which run from 0 to 59. A save at 10:15:42 for title "Beam" goes to Beam42.txt in
            ' the user's documents folder. Two saves at the same second of any minute hit the same file.
            ' The StreamWriter opens in append mode, so the second report is added to the end
            ' rather than replacing the first.
            Dim fname As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), rec4.Fields(2).Value & Second(TimeOfDay))
            Dim objstreamwriter As New StreamWriter(fname & ".txt", True)

            ' Writes every slot from 0 to b. An unassigned slot writes an empty line. Entries that
            ' end in Chr(13) carry an extra carriage return before the line break that WriteLine
            ' adds.
            For i = 0 To b
                objstreamwriter.WriteLine(ipString(i))
            Next i

            MsgBox("File Saved As " & fname & ".txt", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
            objstreamwriter.Close()
            rec4.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clears all sixteen boxes but leaves bytCntrIndex alone, so the number pad keeps targeting
    ''' the last focused input box.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        txtValues1.Text = ""
        txtValues2.Text = ""
        txtValues3.Text = ""
        txtValues4.Text = ""
        txtValues5.Text = ""
        txtValues6.Text = ""
        txtValues7.Text = ""
        txtValues8.Text = ""

        txtValOP1.Text = ""
        txtValOP2.Text = ""
        txtValOP3.Text = ""
        txtValOP4.Text = ""
        txtValOP5.Text = ""
        txtValOP6.Text = ""
        txtValOP7.Text = ""
        txtValOP8.Text = ""
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click

        ' Each click creates and shows a new instance, so repeated clicks open several conversion
        ' forms.
        Dim frmConvert As New frmUnitConvert
        frmConvert.Show()

    End Sub

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        ' Sets strformName to "b", the same value the Load handler sets, before the help form
        ' opens with the title "Calculator".
        strformName = "b"
        Dim frmHelp1 As New frmHelp
        frmHelp1.LblTitle.Text = "Calculator"

        frmHelp1.Show()

    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

    End Sub

    Private Sub LblTitle_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub lblValues1_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub frmFormulaDisp1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Puts the shared strformName field in the "b" state as soon as this form loads.
        strformName = "b"
    End Sub
    ''' <summary>
    ''' Evaluates an expression strictly from left to right, with two ranks. num1 holds the running
    ''' sum of finished terms, and num2 holds the term still being built. Plus, minus, &amp; and
    ''' "not" add num2 into num1 and start a new term. Multiply, divide, integer divide, power and
    ''' the comparisons and logic words combine into num2 directly. So "2+3*4" gives 2 + 12 = 14. op
    ''' stays set until the next operator, and each operand is read by Token.
    ''' </summary>
    Function Eval(ByVal expr As String)
        Dim num1 As Object
        Dim op As String
        Dim num2 As Object
        Dim pos As Integer
        ' A runtime error inside Eval, such as a token that is not a number, reaches the caller.
        pos = 1
        ' Each pass either reads an operator word, reads an operator sign, skips a space, or hands
        ' an operand to Token, which moves pos past that operand.
        While pos <= Len(expr)
            ' Three-letter words are tested before single characters. The entry "or " includes its
            ' trailing space, so "or" counts as an operator only when a space follows it.
            Select Case Mid$(expr, pos, 3)
                Case "not", "or ", "and", "xor", "eqv", "imp"
                    op = Mid$(expr, pos, 3)
                    pos = pos + 3
            End Select
            Select Case Mid$(expr, pos, 1)
                Case " "
                    pos = pos + 1
                Case "&", "+", "-", "*", "/", "\", "^"
                    op = Mid$(expr, pos, 1)
                    pos = pos + 1
                ' When a second comparison sign follows, the two characters form one operator,
                ' such as "<=", "<>", "==" or "=<". pos then moves past both: once inside this
                ' branch and once after it.
                Case ">", "<", "="
                    Select Case Mid$(expr, pos + 1, 1)
                        Case "<", ">", "="
                            op = Mid$(expr, pos, 2)
                            pos = pos + 1
                        Case Else
                            op = Mid$(expr, pos, 1)
                    End Select
                    pos = pos + 1
                ' Any other character begins an operand. The last operator seen decides how the
                ' operand combines with num1 and num2.
                Case Else
                    Select Case op
                        Case ""
                            num2 = Token(expr, pos)
                        Case "&"
                            num1 = num1 & num2
                            num2 = Token(expr, pos)
                        ' Plus and minus move the finished term into num1. Minus stores the next
                        ' term negated, so "5-2" ends as 5 + (-2). That sign stays on the new
                        ' term, so "2-3^2" gives 2 + (-3)^2 = 11.
                        Case "+"
                            num1 = num1 + num2
                            num2 = Token(expr, pos)
                        Case "-"
                            num1 = num1 + num2
                            num2 = -Token(expr, pos)
                        ' These operators work only on num2, so they bind tighter than plus and
                        ' minus. Among themselves they run left to right, and power has no higher
                        ' rank: "2*3^2" gives (2*3)^2 = 36.
                        Case "*"
                            num2 = num2 * Token(expr, pos)
                        Case "/"
                            num2 = num2 / Token(expr, pos)
                        Case "\"
                            num2 = num2 \ Token(expr, pos)
                        Case "^"
                            num2 = num2 ^ Token(expr, pos)
                        ' "not" closes the term like plus does, then starts a new term holding Not
                        ' of the next operand.
                        Case "not"
                            num1 = num1 + num2
                            num2 = Not Token(expr, pos)
                        Case "and"
                            num2 = num2 And Token(expr, pos)
                        Case "or "
                            num2 = num2 Or Token(expr, pos)
                        Case "xor"
                            num2 = num2 Xor Token(expr, pos)
                        Case "eqv"
                            ' "eqv" compares the two sides with =, and "imp" computes Not
                            ' CLng(num2) Or the next operand. Both results stay in num2.
                            num2 = num2 = Token(expr, pos)
                        Case "imp"
                            num2 = Not CLng(num2) Or Token(expr, pos)
                        Case "=", "=="
                            num2 = num2 = Token(expr, pos)
                        Case ">"
                            num2 = num2 > Token(expr, pos)
                        Case "<"
                            num2 = num2 < Token(expr, pos)
                        Case ">=", "=>"
                            num2 = num2 >= Token(expr, pos)
                        Case "<=", "=<"
                            num2 = num2 <= Token(expr, pos)
                        Case "<>"
                            num2 = num2 <> Token(expr, pos)
                    End Select
            End Select
        End While
        ' Adds the last open term into the sum. For a single operand, num2 alone gives the result.
        num1 = num1 + num2
        Return num1
    End Function
    ''' <summary>
    ''' Reads one operand starting at pos and stops at the first operator character or space. pos is
    ''' passed ByRef, so the caller goes on after the operand.
    ''' </summary>
    Private Function Token(ByVal expr As String, ByRef pos As Integer)
        Dim tpos As Integer
        Dim func As String
        Dim ch As String
        Dim token1 As Object
        Dim token2 As String
        Dim pc As Integer
        ' Letters and digits both collect in token1, which is how function names that contain
        ' digits, such as "log10" and "log2", reach the table below.
        Do Until pos > Len(expr)
            ch = Mid$(expr, pos, 1)
            Select Case ch
                Case "&", "+", "-", "/", "\", "*", "^", " ", ">", "<", "="
                    Exit Do
                ' An opening bracket starts a nested part. pc counts how deep the nesting goes, so
                ' inner brackets stay inside token2. An unclosed bracket runs to the end of the
                ' string.
                Case "("
                    pc = 1
                    pos = pos + 1
                    tpos = pos
                    Do Until pc = 0 Or pos > Len(expr)
                        ch = Mid$(expr, pos, 1)
                        Select Case ch
                            Case "("
                                pc = pc + 1
                            Case ")"
                                pc = pc - 1
                        End Select
                        pos = pos + 1
                    Loop
                    ' For "sin(0)", tpos is 5 and pos ends at 7, one past the closing bracket, so
                    ' the length is 7 - 5 - 1 = 1 and token2 is "0".
                    token2 = Mid$(expr, tpos, pos - tpos - 1)
                    ' The text gathered before the bracket names the function. When that text is
                    ' empty, or is a name not in the table, the Case Else branch simply evaluates
                    ' the bracket's contents.
                    func = LCase(CStr(token1))
                    Select Case func
                        ' Each argument is evaluated again through Eval, so arguments may hold
                        ' operators and further calls. Several entries evaluate the same argument
                        ' more than once. "rnd" ignores its argument.
                        Case "exp"
                            token1 = Math.Exp(Eval(token2))
                        Case "log"
                            token1 = Math.Log(Eval(token2))
                        Case "abs"
                            token1 = Math.Abs(CDbl(Eval(token2)))
                        Case "sgn"
                            token1 = Math.Sign(CDbl(Eval(token2)))
                        Case "sqr"
                            token1 = Math.Sqrt(Eval(token2))
                        Case "rnd"
                            token1 = Rnd()
                        Case "int"
                            token1 = Int(Eval(token2))
                        ' "log" is the natural logarithm. log10 and log2 divide by the log of
                        ' their base, so log2(8) = ln 8 / ln 2 = 3.
                        Case "log10"
                            token1 = Math.Log(Eval(token2)) / Math.Log(10)
                        Case "log2"
                            token1 = Math.Log(Eval(token2)) / Math.Log(2)
                        Case "fact"
                            token1 = fact(CLng(Eval(token2)))
                        Case "sin"
                            token1 = Math.Sin(Eval(token2))
                        Case "cos"
                            token1 = Math.Cos(Eval(token2))
                        Case "tan"
                            token1 = Math.Tan(Eval(token2))
                        Case "cot"
                            token1 = 1 / Math.Tan(Eval(token2))
                        Case "sec"
                            token1 = 1 / Math.Cos(Eval(token2))
                        Case "csc"
                            token1 = 1 / Math.Sin(Eval(token2))
                        ' Inverse sine is computed as atan(x / sqrt(1 - x*x)). The "d" forms
                        ' multiply by 180/π to give degrees, and the "g" forms multiply by 200/π
                        ' to give gradians. For example, asind(0.5) = atan(0.57735) = π/6, which
                        ' gives 30.
                        Case "asin"
                            token1 = Math.Atan(Eval(token2) / Math.Sqrt(1 - Eval(token2) * Eval(token2)))
                        Case "asind"
                            token1 = Math.Atan(Eval(token2) / Math.Sqrt(1 - Eval(token2) * Eval(token2))) * 180 / 3.141592654
                        Case "asing"
                            token1 = Math.Atan(Eval(token2) / Math.Sqrt(1 - Eval(token2) * Eval(token2))) * 200 / 3.141592654
                        ' Inverse cosine is π/2 minus the inverse sine. 1.570796327 is π/2, and
                        ' +90 and +100 are the same offset in degrees and in gradians.
                        Case "acos"
                            token1 = -Math.Atan(Eval(token2) / Math.Sqrt(1 - Eval(token2) * Eval(token2))) + 1.570796327
                        Case "acosd"
                            token1 = -Math.Atan(Eval(token2) / Math.Sqrt(1 - Eval(token2) * Eval(token2))) * 180 / 3.141592654 + 90
                        Case "acosg"
                            token1 = -Math.Atan(Eval(token2) / Math.Sqrt(1 - Eval(token2) * Eval(token2))) * 200 / 3.141592654 + 100
                        Case "atn"
                            token1 = Math.Atan(Eval(token2))
                        Case "atnd"
                            token1 = Math.Atan(Eval(token2)) * 180 / 3.141592654
                        Case "atng"
                            token1 = Math.Atan(Eval(token2)) * 200 / 3.141592654
                        ' Inverse cotangent is π/2 - atan(x), where 2 * Math.Atan(1) equals π/2.
                        Case "acot"
                            token1 = -Math.Atan(Eval(token2)) + 2 * Math.Atan(1)
                        Case "acotd"
                            token1 = -Math.Atan(Eval(token2)) * 180 / 3.141592654 + 90
                        Case "acotg"
                            token1 = -Math.Atan(Eval(token2)) * 200 / 3.141592654 + 100
                        ' Inverse cosecant is atan(1 / sqrt(x*x - 1)) plus (sign(x) - 1) times a
                        ' quarter turn. That adds nothing for positive x and -π, -180 or -200 for
                        ' negative x.
                        Case "acsc"
                            token1 = Math.Atan(1 / Math.Sqrt((-1) + Eval(token2) * Eval(token2))) + (Math.Sign(CDbl(Eval(token2))) - 1) * (2 * Math.Atan(1))
                        Case "acscd"
                            token1 = Math.Atan(1 / Math.Sqrt((-1) + Eval(token2) * Eval(token2))) * 180 / 3.141592654 + (Math.Sign(CDbl(Eval(token2))) - 1) * 90
                        Case "acscg"
                            token1 = Math.Atan(1 / Math.Sqrt((-1) + Eval(token2) * Eval(token2))) * 200 / 3.141592654 + (Math.Sign(CDbl(Eval(token2))) - 1) * 100
                        ' The hyperbolic functions are built from Math.Exp of x and -x. For
                        ' example, sinh(0) = (1 - 1) / 2 = 0.
                        Case "sinh"
                            token1 = (Math.Exp(Eval(token2)) - Math.Exp((-Eval(token2)))) / 2
                        Case "cosh"
                            token1 = (Math.Exp(Eval(token2)) + Math.Exp((-Eval(token2)))) / 2
                        Case "tanh"
                            token1 = (Math.Exp(Eval(token2)) - Math.Exp((-Eval(token2)))) / (Math.Exp(Eval(token2)) + Math.Exp((-Eval(token2))))
                        ' This is coth rearranged: (e^x + e^-x) / (e^x - e^-x) equals 1 + 2e^-x /
                        ' (e^x - e^-x).
                        Case "coth"
                            token1 = Math.Exp((-Eval(token2))) / (Math.Exp(Eval(token2)) - Math.Exp((-Eval(token2)))) * 2 + 1
                        Case "sech"
                            token1 = 2 / (Math.Exp(Eval(token2)) + Math.Exp((-Eval(token2))))
                        Case "csch"
                            token1 = 2 / (Math.Exp(Eval(token2)) - Math.Exp((-Eval(token2))))
                        ' The inverse hyperbolic functions use their logarithm forms. For example,
                        ' asinh(x) = ln(x + sqrt(x*x + 1)), so asinh(0) = ln 1 = 0.
                        Case "asinh"
                            token1 = Math.Log(Eval(token2) + Math.Sqrt(Eval(token2) * Eval(token2) + 1))
                        Case "acosh"
                            token1 = Math.Log(Eval(token2) + Math.Sqrt(Eval(token2) * Eval(token2) - 1))
                        Case "atanh"
                            token1 = Math.Log((1 + Eval(token2)) / (1 - Eval(token2))) / 2
                        Case "acoth"
                            token1 = Math.Log((Eval(token2) + 1) / (Eval(token2) - 1)) / 2
                        Case "asech"
                            token1 = Math.Log((Math.Sqrt((1 - Eval(token2) * Eval(token2))) + 1) / Eval(token2))
                        Case "acsch"
                            token1 = Math.Log((Math.Sign(CDbl(Eval(token2))) * Math.Sqrt(Eval(token2) * Eval(token2) + 1) + 1) / Eval(token2))
                        Case Else
                            token1 = Eval(token2)
                    End Select
                    ' Leaving the loop skips the pos step below, because pos already points one
                    ' past the closing bracket.
                    Exit Do
                ' Quoted text is copied as written, and a doubled quote inside it becomes one
                ' quote character. The CDbl below still applies, so a quoted "12" yields 12.
                Case """"
                    pc = 1
                    pos = pos + 1
                    tpos = pos
                    Do Until pc = 0 Or pos > Len(expr)
                        ch = Mid$(expr, pos, 1)
                        pos = pos + 1
                        If ch = """" Then
                            If Mid$(expr, pos, 1) = """" Then
                                token2 = token2 & """"
                                pos = pos + 1
                            Else
                                Exit Do
                            End If
                        Else
                            token2 = token2 & ch
                        End If
                    Loop
                    token1 = token2
                    Exit Do
                ' Any other character becomes part of the operand text or the function name.
                Case Else
                    token1 = token1 & ch
            End Select
            pos = pos + 1
        Loop
        ' The operand is always returned as a Double. Operand text that does not read as a number
        ' makes CDbl throw, which ends the evaluation.
        token1 = CDbl(token1)
        Return token1
    End Function


    ''' <summary>
    ''' Multiplies NUM down to 1, so fact(5) = 120 and fact(0) = 1. Below 0, or above 25, it shows a
    ''' message and returns NUM unchanged.
    ''' </summary>
    Public Function fact(ByVal NUM As Long)
        If NUM < 0 Then
            MsgBox("Illegal Negative Factorial", MsgBoxStyle.Critical, "MxCalc - CYVELOR Tech")
            Return NUM
        ElseIf NUM > 25 Then
            MsgBox("value too large", MsgBoxStyle.Critical, "MxCalc - CYVELOR Tech")
            Return NUM
        Else
            ' A Double, because 13! and above pass the range of an Integer.
            Dim nValue As Double
            nValue = 1
            Do While NUM > 0
                nValue *= NUM
                NUM -= 1
            Loop
            Return nValue
        End If

    End Function

    Private Sub lblValues3_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Inputs_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtValOP4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP4.TextChanged

    End Sub

    Private Sub Label1_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtValues1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues1.TextChanged

    End Sub

    Private Sub MenuItem3_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Disposed


    End Sub

    Private Sub txtValOP1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP1.TextChanged

    End Sub

    Private Sub txtValOP2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP2.TextChanged

    End Sub

    Private Sub txtValOP3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP3.TextChanged

    End Sub

    ''' <summary>
    ''' Shows the full output value in lblTitle, as the calculate handler's message tells the user.
    ''' Unlike the input boxes, the output boxes do not change bytCntrIndex, so the number pad keeps
    ''' editing the last input box. The seven handlers below do the same for outputs 2 to 8.
    ''' </summary>
    Private Sub txtValOP1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP1.GotFocus
        If Len(txtValOP1.Text) > 0 Then
            lblTitle.Text = lblValO1.Text & " = " & txtValOP1.Text
            txtValOP1.Focus()
        End If
    End Sub

    Private Sub txtValOP2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP2.GotFocus

        If Len(txtValOP2.Text) > 0 Then
            lblTitle.Text = lblValO2.Text & " = " & txtValOP2.Text
            txtValOP2.Focus()
        End If
    End Sub

    Private Sub txtValOP3_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP3.GotFocus
        If Len(txtValOP3.Text) > 0 Then
            lblTitle.Text = lblValO3.Text & " = " & txtValOP3.Text
            txtValOP3.Focus()
        End If
    End Sub

    Private Sub txtValOP4_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP4.GotFocus
        If Len(txtValOP4.Text) > 0 Then
            lblTitle.Text = lblValO4.Text & " = " & txtValOP4.Text
            txtValOP4.Focus()
        End If
    End Sub

    Private Sub txtValOP5_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP5.GotFocus
        If Len(txtValOP5.Text) > 0 Then
            lblTitle.Text = lblValO5.Text & " = " & txtValOP5.Text
            txtValOP5.Focus()
        End If
    End Sub

    Private Sub txtValOP6_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP6.GotFocus
        If Len(txtValOP6.Text) > 0 Then
            lblTitle.Text = lblValO6.Text & " = " & txtValOP6.Text
            txtValOP6.Focus()
        End If
    End Sub

    Private Sub txtValOP7_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP7.GotFocus
        If Len(txtValOP7.Text) > 0 Then
            lblTitle.Text = lblValO7.Text & " = " & txtValOP7.Text
            txtValOP7.Focus()
        End If
    End Sub

    Private Sub txtValOP8_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValOP8.GotFocus
        If Len(txtValOP8.Text) > 0 Then
            lblTitle.Text = lblValO8.Text & " = " & txtValOP8.Text
            txtValOP8.Focus()
        End If
    End Sub
End Class
