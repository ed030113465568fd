' Implements a calculator form that builds an expression one key at a time in two strings: the
' display text in txtVal and a parallel string strFunc that the parser evaluates. The menu items
' set bytCat and relabel, show or hide cmd10 to cmd21, so the same buttons append different
' function names by category. The option buttons set intAngleMode, which forward trig keys read at
' the moment they append. Pressing = logs both strings, counts brackets in the display, and only
' when they balance passes strFunc to clsExpressionParser, writing the result back to both
' strings. Percent and reciprocal run that same evaluation first, and the memory keys store and
' recall text in strmem.
Partial Public Class frmMxCalc

    Public Sub New()
        ' Controls exist only after InitializeComponent, so setup that touches them belongs after
        ' that call or in frmMxCalc_Load.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Evaluation parses strFunc, the form that carries the angle mode, not the display form.
    ''' </summary>
    Dim MyParser As New clsExpressionParser
    ''' <summary>
    ''' Holds the parser's result as text for one evaluation, so IsNumeric can choose between
    ''' showing a number and showing Invalid Input.
    ''' </summary>
    Dim strVal As String
    ''' <summary>
    ''' Length of the display text when = is pressed; BracketChecker loops up to it and sizes
    ''' ExpString from it.
    ''' </summary>
    Dim ExpLen As Integer
    ''' <summary>
    ''' Set to 1 by cmdEqualTo_Click, but BracketChecker declares its own local counter that hides
    ''' this field.
    ''' </summary>
    Dim counter As Integer
    Dim NoBrackets As Boolean
    ''' <summary>
    ''' OpenBracketError is set when ) outnumber (, and CloseBracketError when ( outnumber ); either
    ''' one makes = stop before parsing.
    ''' </summary>
    Dim OpenBracketError As Boolean
    Dim CloseBracketError As Boolean
    ''' <summary>
    ''' Bracket totals from the last BracketChecker run; cmdEqualTo_Click zeroes them first because
    ''' BracketChecker only adds to them.
    ''' </summary>
    Dim OpenBracketsNo As Integer
    Dim CloseBracketsNo As Integer
    ''' <summary>
    ''' One character of the expression per slot, filled by BracketChecker, which sizes it to the
    ''' expression.
    ''' </summary>
    Dim ExpString(100) As String
    Dim RegString As String
    Dim RegDef As String
    Dim RegIcon As String
    Dim RegReset As String
    Dim RegName As String
    Dim RegFlag As String
    Dim Buttonstr As String
    ''' <summary>
    ''' Angle unit for forward and inverse trig keys: 1 degrees (pi/180 factor), 2 radians (no
    ''' factor), 3 gradians (pi/200 factor). It is read when a key is pressed, so changing the mode
    ''' does not alter arguments already appended.
    ''' </summary>
    Public intAngleMode As Integer
    ''' <summary>
    ''' Parallel form of the expression, built key by key beside txtVal.Text. Forward trig keys add
    ''' an angle conversion here that the display does not show. It is saved to lstBack on each
    ''' evaluation, and = evaluates it. A keyboard edit of the display, and a value that the display
    ''' takes whole (a result, MR, %, 1/x), make it the display text.
    ''' </summary>
    Dim strFunc As String
    ''' <summary>
    ''' Memory register kept as text; it is empty after MC, and M+ only adds to it when it already
    ''' holds a number.
    ''' </summary>
    Dim strmem As String
    ''' <summary>
    ''' Button category chosen from the menu: 0 basic, 1 trig, 2 hyperbolic, 3 inverse hyperbolic.
    ''' The cmd10 to cmd17 handlers branch on it to decide what text to append.
    ''' </summary>
    Dim bytCat As Byte
    Dim intTemp As Integer
    ''' <summary>
    ''' In category 1 the display gets plain sin( while strFunc gets the conversion prefix for the
    ''' current mode; for example in degrees, with 30 typed after it, strFunc reads
    ''' sin(3.141592654/180*30 while the display reads sin(30. Categories 2 and 3 hide this button,
    ''' so it has no branch for them.
    ''' </summary>
    Private Sub cmd10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd10.Click
        If bytCat = 0 Then
            txtVal.Text = txtVal.Text & "sqrt("
            strFunc = strFunc & "sqrt("
        ElseIf bytCat = 1 Then
            ' The multiplication is left open so the digits typed next become its right operand;
            ' the ) the user types later closes the sin call in both strings.
            If (intAngleMode = 1) Then
                strFunc = strFunc & "sin(3.141592654/180*"
            ElseIf (intAngleMode = 2) Then
                strFunc = strFunc & "sin("
            ElseIf (intAngleMode = 3) Then
                strFunc = strFunc & "sin(3.141592654/200*"
            End If

            txtVal.Text = txtVal.Text & "sin("
        End If
    End Sub

    ''' <summary>
    ''' Same scheme as cmd10: both strings get the same text except in trig, where only strFunc
    ''' carries the angle conversion.
    ''' </summary>
    Private Sub cmd11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd11.Click
        If bytCat = 0 Then
            txtVal.Text = txtVal.Text & "abs("
            strFunc = strFunc & "abs("
        ElseIf bytCat = 1 Then
            If (intAngleMode = 1) Then
                strFunc = strFunc & "cos(3.141592654/180*"
            ElseIf (intAngleMode = 2) Then
                strFunc = strFunc & "cos("
            ElseIf (intAngleMode = 3) Then
                strFunc = strFunc & "cos(3.141592654/200*"
            End If
            txtVal.Text = txtVal.Text & "cos("
        ElseIf bytCat = 2 Then
            txtVal.Text = txtVal.Text & "sinh("
            strFunc = strFunc & "sinh("
        ElseIf bytCat = 3 Then
            txtVal.Text = txtVal.Text & "asinh("
            strFunc = strFunc & "asinh("
        End If
    End Sub

    ''' <summary>
    ''' In category 0 this appends a bare ^ operator with no bracket, so the exponent is whatever is
    ''' typed next.
    ''' </summary>
    Private Sub cmd12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd12.Click
        If bytCat = 0 Then
            txtVal.Text = txtVal.Text & "^"
            strFunc = strFunc & "^"
        ElseIf bytCat = 1 Then
            If (intAngleMode = 1) Then
                strFunc = strFunc & "tan(3.141592654/180*"
            ElseIf (intAngleMode = 2) Then
                strFunc = strFunc & "tan("
            ElseIf (intAngleMode = 3) Then
                strFunc = strFunc & "tan(3.141592654/200*"
            End If
            txtVal.Text = txtVal.Text & "tan("
        ElseIf bytCat = 2 Then
            txtVal.Text = txtVal.Text & "cosh("
            strFunc = strFunc & "cosh("
        ElseIf bytCat = 3 Then
            txtVal.Text = txtVal.Text & "acosh("
            strFunc = strFunc & "acosh("
        End If
    End Sub

    ''' <summary>
    ''' Category 0 appends fact(, category 1 the cot prefix for the mode, and category 2 appends
    ''' tanH( with that capital letter in both strings.
    ''' </summary>
    Private Sub cmd13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd13.Click
        If bytCat = 0 Then
            txtVal.Text = txtVal.Text & "fact("
            strFunc = strFunc & "fact("
        ElseIf bytCat = 1 Then
            If (intAngleMode = 1) Then
                strFunc = strFunc & "cot(3.141592654/180*"
            ElseIf (intAngleMode = 2) Then
                strFunc = strFunc & "cot("
            ElseIf (intAngleMode = 3) Then
                strFunc = strFunc & "cot(3.141592654/200*"
            End If
            txtVal.Text = txtVal.Text & "cot("
        ElseIf bytCat = 2 Then
            txtVal.Text = txtVal.Text & "tanH("
            strFunc = strFunc & "tanH("
        ElseIf bytCat = 3 Then
            txtVal.Text = txtVal.Text & "atanh("
            strFunc = strFunc & "atanh("
        End If
    End Sub

    ''' <summary>
    ''' Inverse trig keys convert the result rather than the argument, so strFunc gets a differently
    ''' named function per mode (asind, asin, asing) while the display always shows asin(.
    ''' Categories 2 and 3 hide this button and have no branch.
    ''' </summary>
    Private Sub cmd14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd14.Click
        If bytCat = 0 Then
            txtVal.Text = txtVal.Text & "exp("
            strFunc = strFunc & "exp("

        ElseIf bytCat = 1 Then
            txtVal.Text = txtVal.Text & "asin("
            If (intAngleMode = 1) Then
                strFunc = strFunc & "asind("
            ElseIf (intAngleMode = 2) Then
                strFunc = strFunc & "asin("
            ElseIf (intAngleMode = 3) Then
                strFunc = strFunc & "asing("
            End If

        End If
    End Sub

    ''' <summary>
    ''' Labelled In in category 0 but appends log( to both strings; in category 1 it follows the
    ''' inverse scheme of cmd14 with acosd, acos and acosg.
    ''' </summary>
    Private Sub cmd15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd15.Click
        If bytCat = 0 Then
            txtVal.Text = txtVal.Text & "log("
            strFunc = strFunc & "log("
        ElseIf bytCat = 1 Then
            txtVal.Text = txtVal.Text & "acos("
            If (intAngleMode = 1) Then
                strFunc = strFunc & "acosd("
            ElseIf (intAngleMode = 2) Then
                strFunc = strFunc & "acos("
            ElseIf (intAngleMode = 3) Then
                strFunc = strFunc & "acosg("
            End If
        ElseIf bytCat = 2 Then
            txtVal.Text = txtVal.Text & "coth("
            strFunc = strFunc & "coth("
        ElseIf bytCat = 3 Then
            txtVal.Text = txtVal.Text & "acoth("
            strFunc = strFunc & "acoth("
        End If

    End Sub

    ''' <summary>
    ''' Category 1 shows atan( in the display while strFunc uses the atn family of names, so the two
    ''' strings differ in length from here on.
    ''' </summary>
    Private Sub cmd16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd16.Click
        If bytCat = 0 Then
            txtVal.Text = txtVal.Text & "log10("
            strFunc = strFunc & "log10("

        ElseIf bytCat = 1 Then
            txtVal.Text = txtVal.Text & "atan("
            If (intAngleMode = 1) Then
                strFunc = strFunc & "atnd("
            ElseIf (intAngleMode = 2) Then
                strFunc = strFunc & "atn("
            ElseIf (intAngleMode = 3) Then
                strFunc = strFunc & "atng("
            End If
        ElseIf bytCat = 2 Then
            txtVal.Text = txtVal.Text & "sech("
            strFunc = strFunc & "sech("
        ElseIf bytCat = 3 Then
            txtVal.Text = txtVal.Text & "asech("
            strFunc = strFunc & "asech("

        End If
    End Sub

    ''' <summary>
    ''' Category 0 appends log2(; category 1 uses acotd, acot or acotg in strFunc; categories 2 and
    ''' 3 append csch( and acsch( to both strings.
    ''' </summary>
    Private Sub cmd17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd17.Click
        If bytCat = 0 Then
            txtVal.Text = txtVal.Text & "log2("
            strFunc = strFunc & "log2("
        ElseIf bytCat = 1 Then
            txtVal.Text = txtVal.Text & "acot("
            If (intAngleMode = 1) Then
                strFunc = strFunc & "acotd("
            ElseIf (intAngleMode = 2) Then
                strFunc = strFunc & "acot("
            ElseIf (intAngleMode = 3) Then
                strFunc = strFunc & "acotg("
            End If
        ElseIf bytCat = 2 Then
            txtVal.Text = txtVal.Text & "csch("
            strFunc = strFunc & "csch("
        ElseIf bytCat = 3 Then
            txtVal.Text = txtVal.Text & "acsch("
            strFunc = strFunc & "acsch("
        End If
    End Sub

    ''' <summary>
    ''' Shown only in category 1, which is why it does not test bytCat; it appends sec( with the
    ''' same mode prefix the forward trig keys use.
    ''' </summary>
    Private Sub cmd18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd18.Click
        txtVal.Text = txtVal.Text & "sec("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "sec(3.141592654/180*"
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "sec("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "sec(3.141592654/200*"
        End If

    End Sub

    ''' <summary>
    ''' Cosecant counterpart of cmd18, with the same mode prefixes and the same visibility.
    ''' </summary>
    Private Sub cmd19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd19.Click
        txtVal.Text = txtVal.Text & "csc("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "csc(3.141592654/180*"
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "csc("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "csc(3.141592654/200*"
        End If
    End Sub

    ''' <summary>
    ''' Shown in category 1 with the aSec caption, but it only shows a message and appends nothing
    ''' to either string.
    ''' </summary>
    Private Sub cmd20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd20.Click
        MsgBox("Not Supported Currently", MsgBoxStyle.Information, "MxCalc - Northwind Apps")
    End Sub

    ''' <summary>
    ''' Inverse cosecant, keyed like cmd14: the mode picks acscd, acsc or acscg for strFunc only.
    ''' </summary>
    Private Sub cmd21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd21.Click
        txtVal.Text = txtVal.Text & "acsc("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "acscd("
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "acsc("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "acscg("
        End If
    End Sub

    ''' <summary>
    ''' Brackets go into both strings unchanged, and no mode prefix adds a bracket, so the bracket
    ''' totals that = counts in the display match those in strFunc.
    ''' </summary>
    Private Sub cmdBracketClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBracketClose.Click
        txtVal.Text = txtVal.Text & ")"
        strFunc = strFunc & ")"
    End Sub

    Private Sub cmdBracketOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBracketOpen.Click
        txtVal.Text = txtVal.Text & "("
        strFunc = strFunc & "("
    End Sub

    ''' <summary>
    ''' Removes one character from the end of each string independently, so the two stay aligned
    ''' only where every key added the same text to both.
    ''' </summary>
    Private Sub cmdBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBS.Click
        If Len(txtVal.Text) > 0 Then
            txtVal.Text = Mid(txtVal.Text, 1, Len(txtVal.Text) - 1)
            ' strFunc can be shorter than the display, as after atn( for atan(, so its length is
            ' checked on its own; Mid with a negative length would raise an exception.
            If Len(strFunc) > 0 Then
                strFunc = Mid(strFunc, 1, Len(strFunc) - 1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the unit converter with the display text as its input. A non-empty, non-numeric
    ''' display is evaluated first only when the user answers Yes; on No the converter's input is
    ''' not set.
    ''' </summary>
    Private Sub cmdConv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim frmconvert As New frmUnitConvert
        ' Not binds tighter than And here, so an empty display, which is not numeric but has
        ' length 0, falls to the Else branch and passes the empty text.
        If Not IsNumeric(txtVal.Text) And Len(txtVal.Text) > 0 Then
            If MsgBox("Do you want to evaluate the expression before loading Unit Converter ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Call cmdEqualTo_Click(sender, e)
                frmconvert.txtInput.Text = txtVal.Text
            End If
        Else
            frmconvert.txtInput.Text = txtVal.Text
        End If
        frmconvert.Show()
    End Sub

    ''' <summary>
    ''' Records the display in lstinfo and strFunc in lstBack before any check, so unbalanced or
    ''' failing input is still logged. Brackets are checked on the display text, and only a balanced
    ''' expression reaches the parser.
    ''' </summary>
    Private Sub cmdEqualTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEqualTo.Click
        If txtVal.Text = "" Then
            Exit Sub
        End If
        lstinfo.Items.Add(txtVal.Text)

        lstBack.Items.Add(strFunc)

        ' BracketChecker only adds to the counts and only sets the flags, so all five must be
        ' reset here or the results of the previous = would carry over.
        OpenBracketError = False
        CloseBracketError = False
        NoBrackets = False
        OpenBracketsNo = 0
        CloseBracketsNo = 0
        counter = 1
        ' ExpLen bounds BracketChecker's loops and the size of ExpString, so it must be taken from
        ' the current display before that call.
        ExpLen = Len(txtVal.Text)

        Call BracketChecker()

        ' On unbalanced brackets both strings are left as they were, so the user can add the
        ' missing bracket and press = again.
        If OpenBracketError = True Or CloseBracketError = True Then
            Exit Sub
        End If
        ' The parser receives strFunc rather than the display, so trig arguments carry the angle
        ' conversion; CStr turns its result into text for the numeric test below.
        strVal = CStr(MyParser.ParseExpression(strFunc))
        If (IsNumeric(strVal)) Then
            txtVal.Text = strVal
        Else
            txtVal.Text = "Invalid Input"
        End If
        ' strFunc is reset to whatever the display now shows, so the next keys extend the result;
        ' after a failure it holds Invalid Input until cleared or edited.
        strFunc = txtVal.Text

        If Err.Number > 0 Then
            MsgBox("invalid Evaluation", MsgBoxStyle.Critical, "MxCalc - Northwind Apps")
        Else
        End If
    End Sub

    ''' <summary>
    ''' The handler does not test Checked, so it also runs when this button is cleared; intAngleMode
    ''' keeps whichever of the three handlers ran last.
    ''' </summary>
    Private Sub Option1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option1.CheckedChanged
        intAngleMode = 1
    End Sub

    Private Sub Option2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option2.CheckedChanged
        intAngleMode = 2
    End Sub

    Private Sub Option3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Option3.CheckedChanged
        intAngleMode = 3
    End Sub

    Private Sub cmdInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInfo.Click
        Try

            If cmdInfo.Text = "I" Then
                lstinfo.Visible = True
                cmdInfo.Text = "Ok"
            Else
                lstinfo.Visible = False
                cmdInfo.Text = "I"
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Evaluates the current expression through cmdEqualTo_Click, then divides the result by 100;
    ''' for example 50+25 gives 75, then 0.75.
    ''' </summary>
    Private Sub cmdPercent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPercent.Click
        Call cmdEqualTo_Click(sender, e)
        ' An empty display, unbalanced brackets or "Invalid Input" leave no number to divide.
        If IsNumeric(txtVal.Text) Then
            ' The Double result becomes text on assignment, and strFunc follows it so further keys
            ' build on the percentage.
            txtVal.Text = CDbl(txtVal.Text) / 100
            strFunc = txtVal.Text
        End If
    End Sub

    ''' <summary>
    ''' Clears both strings together; the history lists, memory, category and angle mode are kept.
    ''' </summary>
    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        Try
            txtVal.Text = ""
            strFunc = ""
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' A numeric display is taken as a finished value and replaced; otherwise the constant is
    ''' appended. For example a display of 2 becomes 3.141592654, while 2* becomes 2*3.141592654,
    ''' and an empty display is not numeric so it takes the append path.
    ''' </summary>
    Private Sub cmdpi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdpi.Click
        If Not IsNumeric(txtVal.Text) Then
            txtVal.Text = txtVal.Text & "3.141592654"
            strFunc = strFunc & "3.141592654"
        Else
            txtVal.Text = "3.141592654"
            strFunc = "3.141592654"
        End If
    End Sub

    ''' <summary>
    ''' Unlike cmdpi, this always appends the constant to both strings, whatever the display holds.
    ''' </summary>
    Private Sub cmdInfi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInfi.Click
        txtVal.Text = txtVal.Text & "2.71828182845904"
        strFunc = strFunc & "2.71828182845904"
    End Sub

    ''' <summary>
    ''' Evaluates a pending expression, then replaces the display with 1 divided by it; for example
    ''' 4 gives 0.25. A display such as Invalid Input makes CDbl throw, which lands in Catch and
    ''' shows Error. Division by 0 in Double gives infinity rather than an exception, so 0 does not
    ''' reach Catch. strFunc follows the display in every case.
    ''' </summary>
    Private Sub cmdinverse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdinverse.Click
        Try
            If Not IsNumeric(txtVal.Text) Then
                cmdEqualTo_Click(sender, e)
            End If
            If Err.Number > 0 Then
                txtVal.Text = "Error"
            End If
            txtVal.Text = 1 / CDbl(txtVal.Text)
        Catch
            txtVal.Text = "Error"
        End Try
        strFunc = txtVal.Text
    End Sub

    Private Sub cmdMemoryCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMemoryCancel.Click
        strmem = ""
    End Sub

    ''' <summary>
    ''' Adds the display to memory when both are numbers. When memory is empty or not numeric it
    ''' stores the display value instead, and a non-numeric display leaves memory as it was; for
    ''' example memory 3 and display 4 gives 7.
    ''' </summary>
    Private Sub cmdMemoryplus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMemoryplus.Click
        Try
            If IsNumeric(strmem) And IsNumeric(txtVal.Text) Then
                strmem = CStr(CDbl(strmem) + CDbl(txtVal.Text))
            Else
                If IsNumeric(txtVal.Text) Then
                    ' The Double is converted to text on assignment, so strmem keeps holding a
                    ' string.
                    strmem = CDbl(txtVal.Text)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Replaces both strings with the memory text, discarding any expression being typed; an empty
    ''' memory clears the display.
    ''' </summary>
    Private Sub cmdMemoryRecall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMemoryRecall.Click
        txtVal.Text = strmem
        strFunc = strmem
    End Sub

    ''' <summary>
    ''' Stores the display text as it stands, even a partial expression; M+ then treats such
    ''' non-numeric memory as empty and overwrites it.
    ''' </summary>
    Private Sub cmdMemorySet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMemorySet.Click
        strmem = txtVal.Text
    End Sub

    ''' <summary>
    ''' Starts in category 0 with degrees. The visibility and captions repeat those set by
    ''' MenuItem1_Click, so the two must be changed together.
    ''' </summary>
    Private Sub frmMxCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        intAngleMode = 1
        bytCat = 0
        strFunc = ""
        cmd10.Visible = True
        cmd11.Visible = True
        cmd12.Visible = True
        cmd13.Visible = True
        cmd14.Visible = True
        cmd15.Visible = True
        cmd16.Visible = True
        cmd17.Visible = True
        cmd18.Visible = False
        cmd19.Visible = False
        cmd20.Visible = False
        cmd21.Visible = False
        cmd10.Text = "Sqrt"
        cmd11.Text = "Abs"
        cmd12.Text = "x^y"
        cmd13.Text = "Fact"
        cmd14.Text = "Exp"
        cmd15.Text = "In"
        cmd16.Text = "Log10"
        cmd17.Text = "Log2"
        lstinfo.Visible = False
        ' Checking Option1 also raises its CheckedChanged handler, which sets intAngleMode to 1 again.
        Option1.Checked = True
        cmdInfo.Text = "I"
    End Sub

    ''' <summary>
    ''' Digit, point and operator keys append the same text to the display and strFunc, which keeps
    ''' the two strings the same length through those keys.
    ''' </summary>
    Private Sub cmd0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd0.Click
        txtVal.Text = txtVal.Text & "0"
        strFunc = strFunc & "0"
    End Sub

    ''' <summary>
    ''' Appends two zeros in one press to both strings, so one backspace removes only one of them.
    ''' </summary>
    Private Sub cmd00_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd00.Click
        txtVal.Text = txtVal.Text & "00"
        strFunc = strFunc & "00"
    End Sub

    Private Sub cmd1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd1.Click
        txtVal.Text = txtVal.Text & "1"
        strFunc = strFunc & "1"
    End Sub

    Private Sub cmd2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd2.Click
        txtVal.Text = txtVal.Text & "2"
        strFunc = strFunc & "2"
    End Sub

    Private Sub cmd3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd3.Click
        txtVal.Text = txtVal.Text & "3"
        strFunc = strFunc & "3"
    End Sub

    Private Sub cmd4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd4.Click
        txtVal.Text = txtVal.Text & "4"
        strFunc = strFunc & "4"
    End Sub

    Private Sub cmd5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd5.Click
        txtVal.Text = txtVal.Text & "5"
        strFunc = strFunc & "5"
    End Sub

    Private Sub cmd6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd6.Click
        txtVal.Text = txtVal.Text & "6"
        strFunc = strFunc & "6"
    End Sub

    Private Sub cmd7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd7.Click
        txtVal.Text = txtVal.Text & "7"
        strFunc = strFunc & "7"
    End Sub

    Private Sub cmd8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd8.Click
        txtVal.Text = txtVal.Text & "8"
        strFunc = strFunc & "8"
    End Sub

    Private Sub cmd9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd9.Click
        txtVal.Text = txtVal.Text & "9"
        strFunc = strFunc & "9"
    End Sub

    Private Sub cmddecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddecimal.Click
        txtVal.Text = txtVal.Text & "."
        strFunc = strFunc & "."
    End Sub

    Private Sub cmddivide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmddivide.Click
        txtVal.Text = txtVal.Text & "/"
        strFunc = strFunc & "/"
    End Sub

    ''' <summary>
    ''' Serves for both subtraction and a leading sign, since it only appends - and leaves the
    ''' meaning to the parser.
    ''' </summary>
    Private Sub cmdminus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdminus.Click
        txtVal.Text = txtVal.Text & "-"
        strFunc = strFunc & "-"
    End Sub

    Private Sub cmdmultiply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdmultiply.Click
        txtVal.Text = txtVal.Text & "*"
        strFunc = strFunc & "*"
    End Sub

    Private Sub cmdplus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdplus.Click
        txtVal.Text = txtVal.Text & "+"
        strFunc = strFunc & "+"
    End Sub

    ''' <summary>
    ''' Negatives and values above 25 show a message and return NUM unchanged; fact(0) is 1.
    ''' </summary>
    Public Function fact(ByVal NUM As Long)
        ' The function declares no return type, so it returns Object: a Double product from the
        ' loop, or the Long NUM itself for the rejected inputs.
        If NUM < 0 Then
            MsgBox("Illegal Negative Factorial", MsgBoxStyle.Critical, "MxCalc - Northwind Apps")
            fact = NUM
        ElseIf NUM > 25 Then
            MsgBox("value too large", MsgBoxStyle.Critical, "MxCalc - Northwind Apps")
            fact = NUM
        Else
            Dim Tmp As Double
            Tmp = 1
            ' Multiplies downward from NUM until it reaches 0; for 4 that is 1*4*3*2*1 = 24 after
            ' four passes, and for 0 the loop does not run.
            While NUM > 0
                Tmp = Tmp * NUM
                NUM = NUM - 1
            End While
            fact = Tmp
        End If

    End Function

    ''' <summary>
    ''' Computes the remainder with integer division \, which truncates toward zero, so the result
    ''' takes the sign of pre: Modulus(7, 3) is 7 - 2*3 = 1 and Modulus(-7, 3) is -7 - (-2)*3 = -1.
    ''' A zero nex raises a divide-by-zero exception. Like fact, it returns Object.
    ''' </summary>
    Public Function Modulus(ByVal pre As Long, ByVal nex As Long)
        Modulus = pre - ((pre \ nex) * nex)
    End Function

    ''' <summary>
    ''' Switches to category 0. The captions set here are display only, since the click handlers
    ''' choose their text from bytCat, not from the caption.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        bytCat = 0
        cmd10.Visible = True
        cmd11.Visible = True
        cmd12.Visible = True
        cmd13.Visible = True
        cmd14.Visible = True
        cmd15.Visible = True
        cmd16.Visible = True
        cmd17.Visible = True
        cmd18.Visible = False
        cmd19.Visible = False
        cmd20.Visible = False
        cmd21.Visible = False
        cmd10.Text = "Sqrt"
        cmd11.Text = "Abs"
        cmd12.Text = "x^y"
        cmd13.Text = "Fact"
        cmd14.Text = "Exp"
        cmd15.Text = "In"
        cmd16.Text = "Log10"
        cmd17.Text = "Log2"


    End Sub

    ''' <summary>
    ''' Category 1 is the only one that shows cmd18 to cmd21, which is why those handlers do not
    ''' branch on bytCat.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        bytCat = 1
        cmd10.Visible = True
        cmd11.Visible = True
        cmd12.Visible = True
        cmd13.Visible = True
        cmd14.Visible = True
        cmd15.Visible = True
        cmd16.Visible = True
        cmd17.Visible = True
        cmd18.Visible = True
        cmd19.Visible = True
        cmd20.Visible = True
        cmd21.Visible = True
        cmd10.Text = "Sin"
        cmd11.Text = "Cos"
        cmd12.Text = "Tan"
        cmd13.Text = "Cot"
        cmd14.Text = "aSin"
        cmd15.Text = "aCos"
        cmd16.Text = "aTan"
        cmd17.Text = "aCot"
        cmd18.Text = "Sec"
        cmd19.Text = "Csc"
        cmd20.Text = "aSec"
        cmd21.Text = "aCsc"
    End Sub

    ''' <summary>
    ''' Hyperbolic category: cmd10 and cmd14 are hidden and blanked because their handlers have no
    ''' branch for bytCat 2.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        bytCat = 2
        cmd11.Visible = True
        cmd12.Visible = True
        cmd13.Visible = True
        cmd10.Visible = False
        cmd15.Visible = True
        cmd16.Visible = True
        cmd17.Visible = True
        cmd14.Visible = False
        cmd18.Visible = False
        cmd19.Visible = False
        cmd20.Visible = False
        cmd21.Visible = False
        cmd11.Text = "SinH"
        cmd12.Text = "CosH"
        cmd13.Text = "TanH"
        cmd10.Text = ""
        cmd15.Text = "CotH"
        cmd16.Text = "SecH"
        cmd17.Text = "CscH"
        cmd14.Text = ""

    End Sub

    ''' <summary>
    ''' Inverse hyperbolic category, laid out like category 2; cmd10 and cmd14 are hidden for the
    ''' same reason.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        bytCat = 3
        cmd10.Visible = False
        cmd11.Visible = True
        cmd12.Visible = True
        cmd13.Visible = True
        cmd14.Visible = False
        cmd15.Visible = True
        cmd16.Visible = True
        cmd17.Visible = True
        cmd18.Visible = False
        cmd19.Visible = False
        cmd20.Visible = False
        cmd21.Visible = False
        cmd11.Text = "aSinH"
        cmd12.Text = "aCosH"
        cmd13.Text = "aTanH"
        cmd10.Text = ""
        cmd15.Text = "aCotH"
        cmd16.Text = "aSecH"
        cmd17.Text = "aCscH"
        cmd14.Text = ""


    End Sub

    ''' <summary>
    ''' Appends abs( to both strings, as cmd11 does in category 0.
    ''' </summary>
    Private Sub cmdAbs_Click()
        txtVal.Text = txtVal.Text & "abs("
        strFunc = strFunc & "abs("
    End Sub

    Private Sub cmdExp_Click()
        txtVal.Text = txtVal.Text & "exp("
        strFunc = strFunc & "exp("
    End Sub

    Private Sub cmdFact_Click()
        txtVal.Text = txtVal.Text & "fact("
        strFunc = strFunc & "fact("
    End Sub

    Private Sub cmdLog_Click()
        txtVal.Text = txtVal.Text & "log("
        strFunc = strFunc & "log("
    End Sub

    Private Sub cmdLog10_Click()
        txtVal.Text = txtVal.Text & "log10("
        strFunc = strFunc & "log10("
    End Sub

    Private Sub cmdLog2_Click()
        txtVal.Text = txtVal.Text & "log2("
        strFunc = strFunc & "log2("
    End Sub

    Private Sub cmdPow_Click()
        txtVal.Text = txtVal.Text & "^"
        strFunc = strFunc & "^"
    End Sub

    Private Sub cmdSqrt_Click()
        txtVal.Text = txtVal.Text & "sqrt("
        strFunc = strFunc & "sqr("
    End Sub

    '-- Trig Section
    Private Sub cmdSin_Click()
        ' Uses the same mode prefixes as cmd10 in category 1: strFunc gets the prefix for the
        ' current mode, and the display gets plain sin(.
        If (intAngleMode = 1) Then
            strFunc = strFunc & "sin(3.141592654/180*"
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "sin("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "sin(3.141592654/200*"
        End If

        txtVal.Text = txtVal.Text & "sin("
    End Sub

    Private Sub cmdCos_Click()
        If (intAngleMode = 1) Then
            strFunc = strFunc & "cos(3.141592654/180*"
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "cos("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "cos(3.141592654/200*"
        End If

        txtVal.Text = txtVal.Text & "cos("
    End Sub

    Private Sub cmdTan_Click()
        If (intAngleMode = 1) Then
            strFunc = strFunc & "tan(3.141592654/180*"
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "tan("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "tan(3.141592654/200*"
        End If

        txtVal.Text = txtVal.Text & "tan("
    End Sub

    Private Sub cmdCot_Click()
        If (intAngleMode = 1) Then
            strFunc = strFunc & "cot(3.141592654/180*"
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "cot("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "cot(3.141592654/200*"
        End If

        txtVal.Text = txtVal.Text & "cot("
    End Sub

    Private Sub cmdSec_Click()
        txtVal.Text = txtVal.Text & "sec("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "sec(3.141592654/180*"
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "sec("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "sec(3.141592654/200*"
        End If

    End Sub

    Private Sub cmdCsc_Click()
        txtVal.Text = txtVal.Text & "csc("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "csc(3.141592654/180*"
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "csc("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "csc(3.141592654/200*"
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the trig branch of cmd14: the display shows asin( while strFunc takes the name for
    ''' the current mode.
    ''' </summary>
    Private Sub cmdAsin_Click()
        txtVal.Text = txtVal.Text & "asin("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "asind("
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "asin("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "asing("
        End If

    End Sub

    Private Sub cmdAcos_Click()
        txtVal.Text = txtVal.Text & "acos("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "acosd("
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "acos("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "acosg("
        End If

    End Sub

    Private Sub cmdAtan_Click()
        txtVal.Text = txtVal.Text & "atan("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "atnd("
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "atn("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "atng("
        End If

    End Sub

    Private Sub cmdAcot_Click()
        txtVal.Text = txtVal.Text & "acot("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "acotd("
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "acot("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "acotg("
        End If
    End Sub

    ''' <summary>
    ''' Only shows a message, as cmd20 does, and appends nothing.
    ''' </summary>
    Private Sub cmdAsec_Click()
        MsgBox("Function Not Supported", MsgBoxStyle.Information, "MxCalc - Northwind Apps")

    End Sub

    Private Sub cmdAcsc_Click()
        txtVal.Text = txtVal.Text & "acsc("
        If (intAngleMode = 1) Then
            strFunc = strFunc & "acscd("
        ElseIf (intAngleMode = 2) Then
            strFunc = strFunc & "acsc("
        ElseIf (intAngleMode = 3) Then
            strFunc = strFunc & "acscg("
        End If
    End Sub

    ''' <summary>
    ''' Hyperbolic functions take no angle conversion, so both strings receive the same text.
    ''' </summary>
    Private Sub cmdSinh_Click()
        txtVal.Text = txtVal.Text & "sinh("
        strFunc = strFunc & "sinh("
    End Sub

    Private Sub cmdCosh_Click()
        txtVal.Text = txtVal.Text & "cosh("
        strFunc = strFunc & "cosh("
    End Sub

    Private Sub cmdTanh_Click()
        txtVal.Text = txtVal.Text & "tanH("
        strFunc = strFunc & "tanH("
    End Sub

    Private Sub cmdCoth_Click()
        txtVal.Text = txtVal.Text & "coth("
        strFunc = strFunc & "coth("
    End Sub

    Private Sub cmdSech_Click()
        txtVal.Text = txtVal.Text & "sech("
        strFunc = strFunc & "sech("
    End Sub

    Private Sub cmdCsch_Click()
        txtVal.Text = txtVal.Text & "csch("
        strFunc = strFunc & "csch("
    End Sub

    ''' <summary>
    ''' Inverse hyperbolic names also go to both strings unchanged, with no dependence on
    ''' intAngleMode.
    ''' </summary>
    Private Sub cmdAsinh_Click()
        txtVal.Text = txtVal.Text & "asinh("
        strFunc = strFunc & "asinh("
    End Sub

    Private Sub cmdAcosh_Click()
        txtVal.Text = txtVal.Text & "acosh("
        strFunc = strFunc & "acosh("
    End Sub

    Private Sub cmdAtanh_Click()
        txtVal.Text = txtVal.Text & "atanh("
        strFunc = strFunc & "atanh("
    End Sub

    Private Sub cmdAsech_Click()
        txtVal.Text = txtVal.Text & "asech("
        strFunc = strFunc & "asech("
    End Sub

    Private Sub cmdAcsch_Click()
        txtVal.Text = txtVal.Text & "acsch("
        strFunc = strFunc & "acsch("
    End Sub

    Private Sub cmdAcoth_Click()
        txtVal.Text = txtVal.Text & "acoth("
        strFunc = strFunc & "acoth("
    End Sub

    ''' <summary>
    ''' Counts ( and ) in the display text in two passes, copies each character into ExpString, and
    ''' sets one error flag when the totals differ. Only totals are compared, not their order, so
    ''' for example )( counts as one of each and raises no flag.
    ''' </summary>
    Private Sub BracketChecker()
        ' This local counter hides the field of the same name, so the value cmdEqualTo_Click put
        ' in the field is not read here.
        Dim counter As Integer
        Dim ArySub As Integer

        ' Mid is 1-based, so the loops run from 1 to ExpLen inclusive; with ExpLen 0 they do not
        ' run, though cmdEqualTo_Click exits before calling here on an empty display.
        For counter = 1 To ExpLen
            If Mid(txtVal.Text, counter, 1) = "(" Then
                OpenBracketsNo = OpenBracketsNo + 1
            End If
        Next

        For counter = 1 To ExpLen
            If Mid(txtVal.Text, counter, 1) = ")" Then
                CloseBracketsNo = CloseBracketsNo + 1
            End If
        Next

        ' ReDim without Preserve discards the old contents and gives indexes 0 to ExpLen, one slot
        ' more than there are characters. Character n goes to index n-1, so for (2) ExpString
        ' holds (, 2 and ) at 0 to 2 and index 3 stays Nothing.
        ReDim ExpString(ExpLen)
        counter = 1
        ArySub = 0
        While counter <= ExpLen
            ExpString(ArySub) = Mid(txtVal.Text, counter, 1)
            counter = counter + 1
            ArySub = ArySub + 1
        End While
        ' Sets the flag named for the bracket that is short: ((2) has 2 open and 1 close, so
        ' CloseBracketError is set. Either flag stops cmdEqualTo_Click before parsing.
        If OpenBracketsNo > CloseBracketsNo Then
            MsgBox("Unequal number of Open and Close Parentheses", vbExclamation, "MxCalc - Northwind Apps")
            CloseBracketError = True
        ElseIf CloseBracketsNo > OpenBracketsNo Then
            MsgBox("Unequal number of Open and Close Parentheses", vbExclamation, "MxCalc - Northwind Apps")
            OpenBracketError = True
        Else

        End If
    End Sub

    Private Sub txtVal_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVal.LostFocus

    End Sub

    Private Sub txtVal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVal.Click

    End Sub

    ''' <summary>
    ''' Picking a history entry reloads it as the current expression and hides the list. strFunc
    ''' takes the display form from lstinfo, so it holds no angle conversions, unlike the matching
    ''' lstBack entry.
    ''' </summary>
    Private Sub lstinfo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstinfo.SelectedIndexChanged
        txtVal.Text = lstinfo.SelectedItem.ToString
        strFunc = CStr(lstinfo.SelectedItem)
        lstinfo.Visible = False
        cmdInfo.Text = "I"
    End Sub

    ''' <summary>
    ''' Modified marks a change typed by the user; such an edit replaces strFunc with the display
    ''' text, dropping any conversion prefixes, and Modified is cleared so the next change is tested
    ''' afresh.
    ''' </summary>
    Private Sub txtVal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVal.TextChanged
        If txtVal.Modified Then
            strFunc = txtVal.Text
            txtVal.Modified = False
        End If
    End Sub

    Private Sub MainMenu1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainMenu1.Disposed

    End Sub

    Private Sub txtVal_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVal.GotFocus

    End Sub

    ''' <summary>
    ''' Closes the form whenever it loses activation, so memory, history and the current expression
    ''' last only while it stays the active window.
    ''' </summary>
    Private Sub frmMxCalc_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets strformName before creating the help form, then titles that form and shows it
    ''' modelessly.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        strformName = "PSE"
        Dim Helpform As New frmHelp
        Helpform.LblTitle.Text = "MxCalc"
        Helpform.Show()
    End Sub
End Class
