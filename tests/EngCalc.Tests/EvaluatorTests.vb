''' <summary>
''' Drives the evaluator window through its keys and display box, and checks the expression parser
''' on its own. The window tests open the evaluator from the main screen's first menu item, click
''' keys in order and read the display. cmdClear empties the display between key sequences. The
''' parser test passes strings straight to ParseExpression and checks both the values and the inputs
''' that must give Nothing.
''' </summary>
Public Class EvaluatorTests
    Inherits WindowTest

    ''' <summary>
    ''' MenuItem1 of the main screen opens the evaluator, and Shown returns the open form of that
    ''' type.
    ''' </summary>
    Private Function OpenEvaluator() As frmMxCalc
        StartTrial().MenuItem1.PerformClick()
        Return Shown(Of frmMxCalc)()
    End Function

    <Fact>
    Public Sub KeysAndEqualsShowTheResult()
        Dim calc As frmMxCalc = OpenEvaluator()
        ' 2 + 3 * 4 gives 14, not 20, so the product is taken before the sum.
        For Each key In {calc.cmd2, calc.cmdplus, calc.cmd3, calc.cmdmultiply, calc.cmd4, calc.cmdEqualTo}
            key.PerformClick()
        Next
        Assert.Equal("14", calc.txtVal.Text)
        calc.cmdClear.PerformClick()
        For Each key In {calc.cmd10, calc.cmd1, calc.cmd6, calc.cmdBracketClose, calc.cmdplus, calc.cmd2, calc.cmd12, calc.cmd3, calc.cmdEqualTo}
            key.PerformClick()
        Next
        Assert.Equal("12", calc.txtVal.Text)
        calc.cmdClear.PerformClick()
        ' MenuItem2 is clicked before the third sequence, so that sequence runs under whatever the
        ' menu item switches.
        calc.MenuItem2.PerformClick()
        For Each key In {calc.cmd10, calc.cmd9, calc.cmd0, calc.cmdBracketClose, calc.cmdEqualTo}
            key.PerformClick()
        Next
        Assert.Equal("1", calc.txtVal.Text)
    End Sub

    <Fact>
    Public Sub UnbalancedBracketIsReportedAndMalformedTextIsInvalid()
        Dim calc As frmMxCalc = OpenEvaluator()
        calc.txtVal.Text = "(2+3"
        ' The unbalanced bracket is reported in a message box, not in the display.
        Dim shown = Messages(Sub() calc.cmdEqualTo.PerformClick())
        Assert.Equal({"Unequal number of Open and Close Parentheses"}, shown)
        calc.txtVal.Text = "2+*3"
        calc.cmdEqualTo.PerformClick()
        ' A malformed sum parses to Nothing, and the display then reads Invalid Input.
        Assert.Equal("Invalid Input", calc.txtVal.Text)
        ' % has no number to divide then, and leaves the display as it is.
        calc.cmdPercent.PerformClick()
        Assert.Equal("Invalid Input", calc.txtVal.Text)
    End Sub
End Class

''' <summary>
''' Calls the parser directly, with no window.
''' </summary>
Public Class ExpressionParserTests
    <Fact>
    Public Sub ReadsPrecedenceSignsFunctionsAndRefusesWhatItCannotRead()
        Dim parser As New clsExpressionParser
        Assert.Equal(14.0, CDbl(parser.ParseExpression("2+3*4")))
        Assert.Equal(20.0, CDbl(parser.ParseExpression("(2+3)*4")))
        Assert.Equal(1.0, CDbl(parser.ParseExpression("8/4/2")))
        ' Power is right-associative: 2^(3^2).
        Assert.Equal(512.0, CDbl(parser.ParseExpression("2^3^2")))
        Assert.Equal(-6.0, CDbl(parser.ParseExpression("3*-2")))
        ' The sign applies after the power: -(2^2).
        Assert.Equal(-4.0, CDbl(parser.ParseExpression("-2^2")))
        Assert.Equal(0.5, CDbl(parser.ParseExpression("2^-1")))
        ' The last argument is the number of decimal places compared, because the angle and
        ' logarithm inputs are rounded.
        Assert.Equal(1.0, CDbl(parser.ParseExpression("sin(3.141592654/2)")), 9)
        Assert.Equal(2.0, CDbl(parser.ParseExpression("LOG10(100)")), 12)
        Assert.Equal(1.0, CDbl(parser.ParseExpression("log(2.71828182845904)")), 12)
        Assert.Equal(0.5, CDbl(parser.ParseExpression("tanH(asinh(sinh(0.5493061443)))")), 9)
        Assert.Equal(120.0, CDbl(parser.ParseExpression("fact(5)")))
        Assert.Equal(6227020800.0, CDbl(parser.ParseExpression("fact(13)")))
        Assert.Equal(1.5E+25, CDbl(parser.ParseExpression("1.5E+25")))
        ' Each input fails a different way: a missing operand, an unknown function, a missing
        ' close bracket, text left over, a NaN root, and no operand at all.
        For Each unreadable In {"2+*3", "foo(2)", "(2", "2)", "sqrt(-1)", ""}
            Assert.Null(parser.ParseExpression(unreadable))
        Next
    End Sub
End Class
