''' <summary>
''' Reads an expression such as "sqrt(16)+2^3" or "3*-2" and returns its value. It knows numbers,
''' + - * / ^ (^ binds tightest and to the right), brackets, a sign before any operand, and the
''' functions that the Evaluator's keys type, in any case, with angles in radians (an inverse
''' function's name ending in d gives degrees, in g grads). The value is a Double; text it cannot
''' read, or a result that is not a number, gives Nothing, which the Evaluator shows as "Invalid
''' Input" (CStr(Double.NaN) would pass its IsNumeric check).
''' </summary>
Public Class clsExpressionParser
    ''' <summary>
    ''' The whole expression, lowercased and stripped of spaces, and the index of the next character
    ''' to read. Every parse method reads and advances these two shared fields, and ParseExpression
    ''' resets both before each parse.
    ''' </summary>
    Private strExpr As String
    Private intPos As Integer

    ''' <summary>
    ''' Parsing descends from sum to product to signed term to operand, so each level binds tighter
    ''' than the level that calls it. Any exception below becomes Nothing: a missing operand or
    ''' bracket, an unknown function, an unparsable number such as 1.2.3, or an overflowing CLng.
    ''' </summary>
    Public Function ParseExpression(ByVal strExpression As String) As Object
        strExpr = LCase(Replace(strExpression, " ", ""))
        intPos = 0
        Try
            Dim dblValue As Double = ParseSum()
            ' Text left over means the parse stopped early: "2)" stops at ")" with intPos 1 of 2.
            ' "sqrt(-1)" gives NaN. Infinity, as from 1/0, passes this test and is returned.
            If intPos < strExpr.Length Or Double.IsNaN(dblValue) Then Return Nothing
            Return dblValue
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Past the end it returns the null character, which matches no operator, digit or letter.
    ''' Every loop therefore stops there without its own bounds check.
    ''' </summary>
    Private Function Peek() As Char
        If intPos < strExpr.Length Then Return strExpr.Chars(intPos)
        Return ControlChars.NullChar
    End Function

    ''' <summary>
    ''' Adds and subtracts left to right, so 8-2-1 is (8-2)-1 = 5.
    ''' </summary>
    Private Function ParseSum() As Double
        Dim dblValue As Double = ParseProduct()
        Do
            If Peek() = "+"c Then
                intPos += 1
                dblValue += ParseProduct()
            ElseIf Peek() = "-"c Then
                intPos += 1
                dblValue -= ParseProduct()
            Else
                Return dblValue
            End If
        Loop
    End Function

    ''' <summary>
    ''' Also left to right, so 8/4/2 is (8/4)/2 = 1.
    ''' </summary>
    Private Function ParseProduct() As Double
        Dim dblValue As Double = ParseSigned()
        Do
            If Peek() = "*"c Then
                intPos += 1
                dblValue *= ParseSigned()
            ElseIf Peek() = "/"c Then
                intPos += 1
                dblValue /= ParseSigned()
            Else
                Return dblValue
            End If
        Loop
    End Function

    ''' <summary>
    ''' A leading sign negates the whole term after it, powers included, so -2^2 is -(2^2) = -4, and
    ''' signs may repeat. After an operand, ^ recurses here. That makes ^ right-associative and lets
    ''' the exponent carry a sign: 2^3^2 = 2^9 = 512, and 2^-1 = 0.5.
    ''' </summary>
    Private Function ParseSigned() As Double
        If Peek() = "-"c Then
            intPos += 1
            Return -ParseSigned()
        ElseIf Peek() = "+"c Then
            intPos += 1
            Return ParseSigned()
        End If
        Dim dblValue As Double = ParseOperand()
        If Peek() = "^"c Then
            intPos += 1
            Return dblValue ^ ParseSigned()
        End If
        Return dblValue
    End Function

    ''' <summary>
    ''' Reads a bracketed sum, a number, or a function name with its bracketed argument. The
    ''' argument is read by ParseOperand, so a function takes only its bracket: sqrt(16)+2^3 is 4+8
    ''' = 12.
    ''' </summary>
    Private Function ParseOperand() As Double
        Dim intStart As Integer = intPos
        If Peek() = "("c Then
            intPos += 1
            Dim dblValue As Double = ParseSum()
            If Peek() <> ")"c Then Throw New FormatException("')' expected")
            intPos += 1
            Return dblValue
        End If
        If Char.IsDigit(Peek()) Or Peek() = "."c Then
            While Char.IsDigit(Peek()) Or Peek() = "."c
                intPos += 1
            End While
            ' An exponent as CStr writes large results, e.g. 1.5E+25.
            If Peek() = "e"c And intPos + 1 < strExpr.Length AndAlso (Char.IsDigit(strExpr.Chars(intPos + 1)) Or "+-".IndexOf(strExpr.Chars(intPos + 1)) >= 0) Then
                intPos += 2
                While Char.IsDigit(Peek())
                    intPos += 1
                End While
            End If
            ' Invariant culture makes the dot the decimal point under any locale.
            Return Double.Parse(strExpr.Substring(intStart, intPos - intStart), Globalization.CultureInfo.InvariantCulture)
        End If
        ' Takes letters and digits both, so log10 and log2 are read whole.
        While Char.IsLetterOrDigit(Peek())
            intPos += 1
        End While
        Dim strName As String = strExpr.Substring(intStart, intPos - intStart)
        ' A name must be followed by a bracket, so a bare word is refused.
        If strName = "" Or Peek() <> "("c Then Throw New FormatException("operand expected")
        Return CallFunction(strName, ParseOperand())
    End Function

    ''' <summary>
    ''' Each Case returns, so reaching the end of the Select means the name is unknown. log is the
    ''' natural logarithm. cot, sec, csc and the reciprocal hyperbolics divide by their base
    ''' function, so a zero there gives infinity.
    ''' </summary>
    Private Function CallFunction(ByVal strName As String, ByVal x As Double) As Double
        Select Case strName
            Case "sqrt" : Return Math.Sqrt(x)
            Case "abs" : Return Math.Abs(x)
            ' CLng rounds x to a whole number, halves to even, before fact gets it.
            Case "fact" : Return fact(CLng(x))
            Case "exp" : Return Math.Exp(x)
            Case "log" : Return Math.Log(x)
            Case "log10" : Return Math.Log10(x)
            ' Change of base: ln 8 / ln 2 = 3.
            Case "log2" : Return Math.Log(x) / Math.Log(2)
            Case "sin" : Return Math.Sin(x)
            Case "cos" : Return Math.Cos(x)
            Case "tan" : Return Math.Tan(x)
            Case "cot" : Return 1 / Math.Tan(x)
            Case "sec" : Return 1 / Math.Cos(x)
            Case "csc" : Return 1 / Math.Sin(x)
            Case "asin" : Return Math.Asin(x)
            Case "acos" : Return Math.Acos(x)
            Case "atan", "atn" : Return Math.Atan(x)
            ' acot(1) = π/2 - π/4 = π/4.
            Case "acot" : Return Math.PI / 2 - Math.Atan(x)
            Case "acsc" : Return Math.Asin(1 / x)
            ' Strips the suffix, takes the radian result and scales it: asind(1) = (π/2)·180/π =
            ' 90.
            Case "asind", "acosd", "atnd", "acotd", "acscd" : Return CallFunction(strName.TrimEnd("d"c), x) * 180 / Math.PI
            ' Grads use 200/π, so asing(1) = 100.
            Case "asing", "acosg", "atng", "acotg", "acscg" : Return CallFunction(strName.TrimEnd("g"c), x) * 200 / Math.PI
            Case "sinh" : Return Math.Sinh(x)
            Case "cosh" : Return Math.Cosh(x)
            Case "tanh" : Return Math.Tanh(x)
            Case "coth" : Return 1 / Math.Tanh(x)
            Case "sech" : Return 1 / Math.Cosh(x)
            Case "csch" : Return 1 / Math.Sinh(x)
            ' The inverse hyperbolics use their logarithm forms. Outside their domains they give
            ' NaN; acosh(0.5), for example, takes the root of -0.75, and ParseExpression turns
            ' that into Nothing.
            Case "asinh" : Return Math.Log(x + Math.Sqrt(x * x + 1))
            Case "acosh" : Return Math.Log(x + Math.Sqrt(x * x - 1))
            Case "atanh" : Return Math.Log((1 + x) / (1 - x)) / 2
            Case "acoth" : Return Math.Log((x + 1) / (x - 1)) / 2
            Case "asech" : Return Math.Log((1 + Math.Sqrt(1 - x * x)) / x)
            Case "acsch" : Return Math.Log(1 / x + Math.Sqrt(1 / (x * x) + 1))
        End Select
        Throw New FormatException("unknown function " & strName)
    End Function
End Class
