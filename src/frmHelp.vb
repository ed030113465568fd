''' <summary>
''' Shows context help for whichever screen opened it, choosing a fixed block of text by the code
''' held in strformName. The Load handler reads strformName once, when this instance is first shown,
''' and writes the matching text into txtHelp. cmdOK_Click closes the form. Form_OKClick only hides
''' it. So a form that is hidden and shown again keeps its old text, while a new instance reloads
''' it. The class reads strformName but never sets it, so the caller must set it before showing the
''' form.
''' </summary>
Public Class frmHelp

    ''' <summary>
    ''' Runs when cmdOK is clicked. Closing ends this instance, so the next time help is opened, a
    ''' new instance runs the Load handler again and picks up the current value of strformName.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fires on every change to txtHelp, including the assignment made by the Load handler, and
    ''' does nothing, so setting the text has no side effects here.
    ''' </summary>
    Private Sub txtHelp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHelp.TextChanged

    End Sub

    ''' <summary>
    ''' Hide keeps this instance and its loaded text, so it can be shown again. cmdOK_Click closes
    ''' the form instead.
    ''' </summary>
    Private Sub Form_OKClick()
        ' The form Load event fires only once per instance, so a form hidden here and later shown
        ' again still shows the text chosen when it was first loaded, even if strformName has
        ' changed in the meantime.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Sets txtHelp.Text at most once per instance. It does this before the form first appears, so
    ''' the user never sees an empty box for any of the listed codes. If strformName matches none of
    ''' the codes, this handler does not assign the text, and the box keeps whatever text it already
    ''' had.
    ''' </summary>
    Private Sub frmHelp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The tests run in order, and only the first match assigns text. Each code appears in only
        ' one test, so changing the order would not change the result. For example, "c" fails the
        ' first five tests, then matches the shared calculator branch. The comparisons are plain
        ' string equality, so a code must match exactly as written here.
        If strformName = "a" Then
            txtHelp.Text = "Application Overview" & ControlChars.CrLf & ControlChars.CrLf & "Welcome to EngCalc Lite the Engineering Calculator Tool. This tool allows you to make Customized Calculations. To start with, you can use these Calculators from the Main screen by selecting the group to which the calculator belongs and then by tapping on Launch Button. " & ControlChars.CrLf & ControlChars.CrLf & "How to.." & ControlChars.CrLf & "The calculator consists of Inputs and Outputs. After entering the values in all the Inputs(Mandatory) press 'Launch Calculator' button ." _
            & ControlChars.CrLf & ControlChars.CrLf & "Along with Engineering Calculator Tool You have Trigonometric Functions supported Evaluator."

        ElseIf strformName = "PSE" Then
            ' Builds the list of evaluator functions as one string. A CrLf pair ends each entry.
            ' Two pairs in a row leave a blank line between headings and entries. These pairs show
            ' as line breaks only when the text box is set to multiline. The text ends with a
            ' final CrLf, so the caret can sit on an empty last line.
            txtHelp.Text = "Supported Functions" & ControlChars.CrLf & ControlChars.CrLf & "Trigonometric Functions" _
            & ControlChars.CrLf & ControlChars.CrLf & "sin - Returns the sine of the given angle." _
             & ControlChars.CrLf & "cos - Returns the cosine of the given angle." _
            & ControlChars.CrLf & "tan - Returns the tangent of the given angle" _
            & ControlChars.CrLf & "acos - Returns the inverse hyperbolic cosine of any real number. Number must be greater than or equal to 1. The inverse hyperbolic cosine is the value whose hyperbolic cosine is number, so ACOSH(COSH(number)) equals number." _
            & ControlChars.CrLf & "atan - Returns the arctangent of a number. The arctangent is the angle whose tangent is number." _
            & ControlChars.CrLf & "acot - Returns the arccotangent of a number. The arccotangent is the angle whose tangent is number." _
            & ControlChars.CrLf & "sinh - Returns the hyperbolic sine of a real number." _
            & ControlChars.CrLf & "cosh - Returns the hyperbolic cosine of a real number" _
            & ControlChars.CrLf & "tanh - Returns the hyperbolic tangent of a real number" _
            & ControlChars.CrLf & "asinh - Returns the inverse hyperbolic sine of a real number. The inverse hyperbolic sine is the value whose hyperbolic sine is number, so ASINH(SINH(number)) equals number." _
            & ControlChars.CrLf & "acosh - Returns the inverse hyperbolic cosine of a number. Number must be greater than or equal to 1. The inverse hyperbolic cosine is the value whose hyperbolic cosine is number, so ACOSH(COSH(number)) equals number." _
            & ControlChars.CrLf & "atanh - Returns the inverse hyperbolic tangent of a number. Number must be between - 1 and 1 (excluding - 1 and 1). The inverse hyperbolic tangent is the value whose hyperbolic tangent is number, so ATANH(TANH(number))equals number." _
            & ControlChars.CrLf & "Mathematical functions" _
            & ControlChars.CrLf & "" _
            & ControlChars.CrLf & "ln - Returns the logarithm of a number to the natural base 'e'." _
            & ControlChars.CrLf & "log - Returns the logarithm of a number to the base 10." _
            & ControlChars.CrLf & "abs - Returns the absolute value of a number. The absolute value of a number is the number without its sign." _
            & ControlChars.CrLf & "e[x] - Returns e raised to the power of number. The constant e equals 2.71828182845904, the base of the natural logarithm. To calculate powers of other bases, use the exponentiation operator (^). EXP is the inverse of log, the natural logarithm of number.)." _
            & ControlChars.CrLf & "alog - Returns the inverse logarithm of a number to the base 10." _
            & ControlChars.CrLf & "1/x - Returns the inverse of a number." _
            & ControlChars.CrLf & "x^2 - Returns the square of the number." _
            & ControlChars.CrLf
        ElseIf strformName = "PMR" Then
            ' This code gets a single line of text with no line breaks, so it has nothing to wrap
            ' or scroll.
            txtHelp.Text = "Contains references for Motor Ampere Rating."
        ElseIf strformName = "PA" Then
            ' Lists four numbered properties, each on its own line after a single CrLf. This
            ' branch has no blank lines, so all four items stay together under the heading.
            txtHelp.Text = "Contains data on the following properties of dry air at various temperatures:" _
            & ControlChars.CrLf & "1. Absolute Temperature Ratio" _
            & ControlChars.CrLf & "2. Specific Heat" _
            & ControlChars.CrLf & "3. Density" _
            & ControlChars.CrLf & "4. Absolute Viscosity"

        ElseIf strformName = "PIEC" Then
            ' Each numbered item is joined with the line-continuation form " _", the same as the
            ' function list. That form and the "& _" form used by later branches build the same
            ' kind of string.
            txtHelp.Text = "Reference for dimensions for NEMA Standard Frames including: " _
            & ControlChars.CrLf & "1· NEMA frame numbers" _
            & ControlChars.CrLf & "2· Bolt patterns for mounting feet" _
            & ControlChars.CrLf & "3· Shaft center distance" _
            & ControlChars.CrLf & "4· Shaft diameter and length" _
            & ControlChars.CrLf & "5· Keyway dimensions"

        ElseIf strformName = "b" Or strformName = "c" Then
            ' Two codes, "b" and "c", share this text. The plain Or evaluates both comparisons
            ' every time, which costs nothing here because string equality has no side effects.
            txtHelp.Text = "Caluclator" & ControlChars.CrLf & ControlChars.CrLf & "The calculator consists of Inputs and Outputs. Calculators can be created using the EngCalc Lite Wizard.After entering the values in all the Inputs(Mandatory) select 'Calculate' from the dropdown list. To return to the main screen select 'Return'" & _
                          ControlChars.CrLf & ControlChars.CrLf & "Input Panel :- Used to enter values for inputs, the Input Panel is a very smartly designed Number Pad. Just tap on any Input Box and then tap on any number pad item to enter the data."
        ElseIf strformName = "d" Then
            ' Each CrLf sits on its own source line, joined by "& _". Two CrLf pairs in a row
            ' leave one blank line between paragraphs. The last sentence ends the string as
            ' written, and nothing is added after it.
            txtHelp.Text = "New Entry Form" & _
            ControlChars.CrLf & _
            ControlChars.CrLf & _
            "This module allows you to add new Group, Property & Unit. The items which are very rarely used can be hidden, so it does not show up in the list and hence making the list short and easy to scroll." & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "Following are the steps for adding new values in the database:-" & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "1. Select an option from top of the screen." & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "2. (a) New Group - Enter the New Group name in the Edit Area and tap on 'Add' button" & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "2. (b) New Property - Enter the New Property name in the Edit Area next to 'Property Name' and the Base Unit of that Property tap on 'Add' button. The value of Base Unit will be 1. All other units added to this Property will have values with respect to this unit." & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "2. (c) New Unit - Enter the New Unit name in the Edit Area next to 'Unit Name'. Enter Unit Value next to in the edit area next to 'Factor' and select a Base Unit. For example "
        ElseIf strformName = "e" Then
            ' Uses the same paragraph layout as the previous branch: a heading, a blank line, then
            ' numbered steps, each separated by a doubled CrLf. This covers two pairs of steps,
            ' one for groups and properties and one for formulas and units, followed by a note.
            txtHelp.Text = "Options" & _
            ControlChars.CrLf & _
            ControlChars.CrLf & _
            "The options module allows you to hide/show items in the list of Groups, Properties, Formulas & Units. The items which are very rarely used can be hidden. Those items which are marked as hidden are not populated in the list and hence making the list short and easy to scroll." & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "Following are the steps for Hiding/Showing any Group or Property :-" & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "1. Select an option from top of the screen.This will load the lists with visible items (left) and Hidden items (right). " & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "2. Select items from the list (multiple selection supported) and then tap on '->' Button to hide or '<-' Button to show. Tapping on '=>' Button will make all the items in the Left list Hidden and tapping on '<=' Button will make all the items in the Right list Visible" & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "Following are the steps for Hiding/Showing any Formula or Unit :-" & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "1. Select an option from top of the screen. Selecting a Group or Property will display the Formulas or Units respectively." & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "2. Select items from the list (multiple selection supported) and then tap on '->' Button to hide or '<-' Button to show. Tapping on '=>' Button will make all the items in the Left list Hidden and tapping on '<=' Button will make all the items in the Right list Visible" & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "Note : Properties and Groups marked as Hidden will not be displayed in the List."

        ElseIf strformName = "f" Then
            ' Lays out four numbered conversion steps, then a note on the Swap button and a
            ' closing note. Every paragraph is separated by a doubled CrLf, so each step has white
            ' space around it in the box.
            txtHelp.Text = "Unit Conversion Help" & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
            "This module of unit converter offers a very comprehensive collection of properties with respective units. A very usefull utility to Convert Values from one unit to another." & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "Following are the steps for Converting Values :-" & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "1. Choose a property from the list." & _
              ControlChars.CrLf & _
             ControlChars.CrLf & _
             "2. Enter the value and Choose a unit from the 'From Value'" & _
              ControlChars.CrLf & _
             ControlChars.CrLf & _
             "3. Choose a unit from the 'To Value' and tap Calculate to see the conversion." & _
              ControlChars.CrLf & _
             ControlChars.CrLf & _
             "4. If any constants are available for the physical property, they show up in the Constants list." & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "You can use the Swap button to swap the value entered in 'From Value' with the value entered in 'To Value'." & _
             ControlChars.CrLf & _
             ControlChars.CrLf & _
             "Note : Properties marked as Hidden will not be displayed in the List. Same goes with the Units."
        ElseIf strformName = "g" Or strformName = "h" Or strformName = "i" Or strformName = "j" Then
            ' Four codes, "g" through "j", share one text that describes all four wizard steps.
            ' Opening help from any of those codes therefore shows the same full description, not
            ' just the current step.
            txtHelp.Text = "The EngCalc Lite Wizard will includes 4 easy steps to create a calculator." & _
             ControlChars.CrLf & _
              ControlChars.CrLf & _
             "Step 1 :- You need to select a group in which you want to create a calculator. Give a title to the calculator. Set the number umber of inputs and outputs. Add comments regarding the calculator for later reference. Press 'Next' Button continue." & _
               ControlChars.CrLf & _
               ControlChars.CrLf & _
             "Step 2 :- Label all your inputs. Staring from the first input to the number of inputs mentioned in Step1. There should be a corresponding unit to every Input. Select a property and after that a unit. Symbol (optional) can be used for quick reference." & _
               ControlChars.CrLf & _
               ControlChars.CrLf & _
             "Step 3 :- Similarly Label all your outputs. Staring from the first output to the number of ouputs mentioned in Step1. There should be a corresponding unit and 'formula' to every Output. Select a property and after that a unit. Symbol (optional) can be used for quick reference. Formula can be created by using the Variables and Operators available. For example if you want to create a formula where the first Input is multiplied by the second Input of the calculator, you will need to select 'Iput1' from  the Variable dropdown box and then select '*' operator from Operators dropdown box and then select 'Iput2'. Press the next button to continue after entering all the values for that particular Output." & _
               ControlChars.CrLf & _
               ControlChars.CrLf & _
             "Step 4 :- You can see the complete information regarding the Calculator created by you. Press 'Finish' button to complete the creation process." & _
              ControlChars.CrLf & _
                ControlChars.CrLf & _
             "To view the newly created calculator go to the Main Menu Screen."

        End If
    End Sub
End Class
