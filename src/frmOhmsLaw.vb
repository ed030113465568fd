Option Strict Off
Option Explicit On
Public Class frmOhmsLaw
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Private piLastX As String
    Private piLastY As String
    ''' <summary>
    ''' Holds 1 to 4 to pick the box that the numpad buttons edit. It starts at 0, so numpad presses
    ''' change nothing until a box has been focused, clicked, typed in or changed.
    ''' </summary>
    Private bytCntrIndex1 As Byte
    ''' <summary>
    ''' E, I, R and W are parsed from boxes 1 to 4 in funcSolve. VB names ignore case, so inside
    ''' event handlers the parameter e hides the field E.
    ''' </summary>
    Dim E As Double
    ''' <summary>
    ''' Set from e.KeyChar in each KeyPress handler; the other handlers only read it or zero it.
    ''' </summary>
    Dim KeyAscii As Double
    Dim piMenuLeft As Double
    Dim piMenuTop As Double
    Dim I As Double
    Dim z As Double
    Dim R As Double
    Dim W As Double
    ''' <summary>
    ''' Receives the box index in the Click, KeyUp and TextChanged handlers, but not in KeyPress or
    ''' GotFocus.
    ''' </summary>
    Dim flgip As Integer

    Private Sub frmOhmsLaw_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Records box 1 as the numpad target. The KeyAscii test here changes only the field; what the
    ''' user can type is decided in txtValues1_KeyPress through e.Handled.
    ''' </summary>
    Private Sub txtValues1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues1.Click
        ' Disallow characters not in list.
        flgip = 1
        bytCntrIndex1 = 1
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then KeyAscii = 0
        End If
    End Sub

    ''' <summary>
    ''' Codes of 26 or less, such as Backspace (8), always pass. A printable key passes only if
    ''' InStr finds it in ValidKeys: "a" is 97, InStr returns 0, and e.Handled = True drops the key.
    ''' Because "." and "-" are allowed anywhere, text such as "1-2" can be typed; IsNumeric then
    ''' treats that box as empty in funcSolve.
    ''' </summary>
    Private Sub txtValues1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues1.KeyPress
        ' Disallow characters not in list.
        bytCntrIndex1 = 1
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Code writes also raise TextChanged, whether from the numpad, funcSolve or the clear menu.
    ''' The numpad target therefore follows the last box written, and box 1 has no such handler. For
    ''' example, solving from E and R writes box 2 and then box 4, so the next numpad press goes to
    ''' box 4.
    ''' </summary>
    Private Sub txtValues2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues2.TextChanged
        ' Disallow characters not in list.
        flgip = 2
        bytCntrIndex1 = 2
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then KeyAscii = 0
        End If
    End Sub

    ''' <summary>
    ''' Same filter as box 1, and it also makes box 2 the numpad target.
    ''' </summary>
    Private Sub txtValues2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues2.KeyPress
        ' Disallow characters not in list.
        bytCntrIndex1 = 2
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtValues3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues3.TextChanged
        ' Disallow characters not in list.
        flgip = 3
        bytCntrIndex1 = 3
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then KeyAscii = 0
        End If
    End Sub

    ''' <summary>
    ''' Same filter as box 1, for box 3.
    ''' </summary>
    Private Sub txtValues3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues3.KeyPress
        ' Disallow characters not in list.
        bytCntrIndex1 = 3
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then e.Handled = True
        End If
    End Sub

    Private Sub txtValues4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues4.TextChanged
        ' Disallow characters not in list.
        flgip = 4
        bytCntrIndex1 = 4
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then KeyAscii = 0
        End If
    End Sub

    ''' <summary>
    ''' Same filter as box 1, for box 4.
    ''' </summary>
    Private Sub txtValues4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValues4.KeyPress
        ' Disallow characters not in list.
        bytCntrIndex1 = 4
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        KeyAscii = Asc(e.KeyChar)
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then e.Handled = True
        End If
    End Sub


    Private Sub SaveToFile()
        Dim FileName
        Dim Findings(6) As String
        Dim MyFile As System.IO.StreamWriter
        ' FileName holds only the current second, 0 to 59, because Findings(0) is still Nothing
        ' here; a save at 12:03:41 writes 41.txt.
        FileName = Findings(0) & Second(Now)
        ' The True flag appends, so saves made at the same second of different minutes go into one
        ' file, in the user's documents folder.
        FileName = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), FileName)
        MyFile = New System.IO.StreamWriter(FileName & ".txt", True)
        Findings(0) = "Ohm's Law"
        MyFile.WriteLine(Findings(0))
        ' WriteLine(vbCr) writes a carriage return followed by the line terminator, which gives a
        ' blank-looking second line.
        Findings(1) = vbCr
        MyFile.WriteLine(Findings(1))
        ' Each line is the label caption, " = ", and the box text as it stands, which may be
        ' blank.
        Findings(2) = (Me.lblvalues1.Text & " = " & Me.txtValues1.Text)
        MyFile.WriteLine(Findings(2))
        Findings(3) = (Me.lblvalues2.Text & " = " & Me.txtValues2.Text)
        MyFile.WriteLine(Findings(3))
        Findings(4) = (Me.lblvalues3.Text & " = " & Me.txtValues3.Text)
        MyFile.WriteLine(Findings(4))
        Findings(5) = (Me.lblvalues4.Text & " = " & Me.txtValues4.Text)
        MyFile.WriteLine(Findings(5))
        ' The message box appears before Close, so the file stays open, and its buffered lines
        ' unwritten, until the user dismisses the box.
        MsgBox("File Saved As " + FileName + ".txt", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")

        MyFile.Close()

    End Sub

    ''' <summary>
    ''' Backspace key: the loop runs exactly once, with X equal to the target index. With an index
    ''' of 0, no box matches and nothing changes.
    ''' </summary>
    Private Sub cmdNumPadC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPadC.Click
        Dim X As Integer
        'remove last character in string and return result
        'for index ( 1 - 4 )

        For X = bytCntrIndex1 To bytCntrIndex1
            If X = 1 Then Me.txtValues1.Text = MidValBS(Me.txtValues1.Text)
            If X = 2 Then Me.txtValues2.Text = MidValBS(Me.txtValues2.Text)
            If X = 3 Then Me.txtValues3.Text = MidValBS(Me.txtValues3.Text)
            If X = 4 Then Me.txtValues4.Text = MidValBS(Me.txtValues4.Text)
        Next X
    End Sub


    '-------------------------------------------------------------------------------
    ' PROCEDURE:    MidValBS()    12/10/2000
    '
    ' Description:  This function removes the last character from the string parameter.
    '               It is called from the EngCalc numpad button - <-
    '-------------------------------------------------------------------------------
    Private Function MidValBS(ByVal strTxtVal As String) As String
        ' Drops the last character: "12.5" has length 4, and Mid(…, 1, 3) gives "12.". If the text
        ' is empty or only spaces, the result is never assigned, so Nothing is returned and the
        ' box ends up empty.
        If Len(Trim(strTxtVal)) > 0 Then MidValBS = Mid(strTxtVal, 1, Len(strTxtVal) - 1)
    End Function



    Private Sub cmdNumPadDot_Click(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles cmdNumPadDot.Click
        ' Write the number "."
        NumDisplay(".")
    End Sub

    ''' <summary>
    ''' The ten tests reject four numeric boxes, none, any single box and each group of three. Only
    ''' the six two-box pairs reach the Else branch, which handles each pair. IsNumeric decides what
    ''' counts as an input, so a blank or malformed box counts as absent.
    ''' </summary>
    Private Sub funcSolve()
        If IsNumeric(Me.txtValues1.Text) And IsNumeric(Me.txtValues2.Text) And IsNumeric(Me.txtValues3.Text) And IsNumeric(Me.txtValues4.Text) Then
            MsgBox("You need only two inputs, please press clear and enter only two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf Not (IsNumeric(Me.txtValues1.Text)) And Not (IsNumeric(Me.txtValues2.Text)) And Not (IsNumeric(Me.txtValues3.Text)) And Not (IsNumeric(Me.txtValues4.Text)) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf IsNumeric(Me.txtValues1.Text) And Not (IsNumeric(Me.txtValues2.Text)) And Not (IsNumeric(Me.txtValues3.Text)) And Not (IsNumeric(Me.txtValues4.Text)) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf Not (IsNumeric(Me.txtValues1.Text)) And (IsNumeric(Me.txtValues2.Text)) And Not (IsNumeric(Me.txtValues3.Text)) And Not (IsNumeric(Me.txtValues4.Text)) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf Not (IsNumeric(Me.txtValues1.Text)) And Not (IsNumeric(Me.txtValues2.Text)) And (IsNumeric(Me.txtValues3.Text)) And Not (IsNumeric(Me.txtValues4.Text)) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf Not (IsNumeric(Me.txtValues1.Text)) And Not (IsNumeric(Me.txtValues2.Text)) And Not (IsNumeric(Me.txtValues3.Text)) And (IsNumeric(Me.txtValues4.Text)) Then
            MsgBox("You need atleast two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf IsNumeric(Me.txtValues1.Text) And IsNumeric(Me.txtValues2.Text) And IsNumeric(Me.txtValues3.Text) And Not (IsNumeric(Me.txtValues4.Text)) Then
            MsgBox("You cannot have more than two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf Not (IsNumeric(Me.txtValues1.Text)) And IsNumeric(Me.txtValues2.Text) And IsNumeric(Me.txtValues3.Text) And IsNumeric(Me.txtValues4.Text) Then
            MsgBox("You cannot have more than two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf IsNumeric(Me.txtValues1.Text) And Not (IsNumeric(Me.txtValues2.Text)) And IsNumeric(Me.txtValues3.Text) And IsNumeric(Me.txtValues4.Text) Then
            MsgBox("You cannot have more than two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        ElseIf IsNumeric(Me.txtValues1.Text) And IsNumeric(Me.txtValues2.Text) And Not (IsNumeric(Me.txtValues3.Text)) And IsNumeric(Me.txtValues4.Text) Then
            MsgBox("You cannot have more than two inputs", MsgBoxStyle.Information, "EngCalc - CYVELOR Tech")
        Else

            ' Only numeric boxes are parsed. A blank or non-numeric box leaves its variable at its
            ' last value, and the matching branch below then overwrites it.
            If IsNumeric(Me.txtValues1.Text) Then E = CDbl(Trim(Me.txtValues1.Text))
            If IsNumeric(Me.txtValues2.Text) Then I = CDbl(Trim(Me.txtValues2.Text))
            If IsNumeric(Me.txtValues3.Text) Then R = CDbl(Trim(Me.txtValues3.Text))
            If IsNumeric(Me.txtValues4.Text) Then W = CDbl(Trim(Me.txtValues4.Text))

            ' Each branch derives the two missing values from the given pair. For example, E = 12
            ' and I = 2 give W = 24 and R = 6. Option Strict Off lets the Double results go
            ' straight into Text. A zero divisor yields Infinity or NaN rather than an error.
            If IsNumeric(Me.txtValues1.Text) And IsNumeric(Me.txtValues2.Text) Then
                W = E * I
                R = E / I
                Me.txtValues4.Text = (W)
                Me.txtValues3.Text = (R)
            ElseIf IsNumeric(Me.txtValues1.Text) And IsNumeric(Me.txtValues3.Text) Then
                ' E = 12 and R = 4 give I = 3 and W = 144 / 4 = 36.
                I = E / R
                W = ((E ^ 2) / R)
                Me.txtValues2.Text = I
                Me.txtValues4.Text = W
            ElseIf IsNumeric(Me.txtValues1.Text) And IsNumeric(Me.txtValues4.Text) Then
                ' E = 12 and W = 24 give I = 2 and R = 144 / 24 = 6.
                I = W / E
                R = ((E ^ 2) / W)
                Me.txtValues2.Text = I
                Me.txtValues3.Text = R
            ElseIf IsNumeric(Me.txtValues2.Text) And IsNumeric(Me.txtValues3.Text) Then
                ' I = 2 and R = 6 give E = 12 and W = 4 * 6 = 24.
                E = (I * R)
                W = ((I ^ 2) * R)
                Me.txtValues1.Text = E
                Me.txtValues4.Text = W
            ElseIf IsNumeric(Me.txtValues2.Text) And IsNumeric(Me.txtValues4.Text) Then
                ' I = 2 and W = 24 give E = 12 and R = 24 / 4 = 6.
                E = W / I
                R = (W / (I ^ 2))
                Me.txtValues1.Text = E
                Me.txtValues3.Text = R
            ElseIf IsNumeric(Me.txtValues3.Text) And IsNumeric(Me.txtValues4.Text) Then
                ' R = 6 and W = 24 give E = Sqrt(144) = 12 and I = Sqrt(4) = 2. If W and R have
                ' opposite signs, Sqrt returns NaN.
                E = Math.Sqrt(W * R)
                I = Math.Sqrt(W / R)
                Me.txtValues1.Text = (E)
                Me.txtValues2.Text = (I)
            End If
        End If
    End Sub

    Private Sub lblvalues1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblvalues1.ParentChanged
    End Sub

    Private Sub lblvalues2_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblvalues2.ParentChanged
    End Sub

    Private Sub lblvalues3_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblvalues3.ParentChanged
    End Sub

    Private Sub lblvalues4_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblvalues4.ParentChanged
    End Sub

    Private Sub cmdNumPad1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad1.Click
        Call NumDisplay("1")
    End Sub

    Private Sub cmdNumPad2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad2.Click
        Call NumDisplay("2")
    End Sub

    Private Sub cmdNumPad3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad3.Click
        Call NumDisplay("3")
    End Sub

    Private Sub cmdNumPad4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad4.Click
        Call NumDisplay("4")
    End Sub

    Private Sub cmdNumPad5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad5.Click
        Call NumDisplay("5")
    End Sub

    Private Sub cmdNumPad6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad6.Click
        Call NumDisplay("6")
    End Sub

    Private Sub cmdNumPad7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad7.Click
        Call NumDisplay("7")
    End Sub

    Private Sub cmdNumPad8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad8.Click
        Call NumDisplay("8")
    End Sub

    Private Sub cmdNumPad9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad9.Click
        Call NumDisplay("9")
    End Sub

    Private Sub cmdNumPad0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNumPad0.Click
        Call NumDisplay("0")
    End Sub


    Private Function NumDisplay(ByVal strNV As String)

        For I = bytCntrIndex1 To bytCntrIndex1

            If I = 1 Then Me.txtValues1.Text = Me.txtValues1.Text & strNV
            If I = 2 Then Me.txtValues2.Text = Me.txtValues2.Text & strNV
            If I = 3 Then Me.txtValues3.Text = Me.txtValues3.Text & strNV
            If I = 4 Then Me.txtValues4.Text = Me.txtValues4.Text & strNV
        Next I

    End Function


    Private Sub lblvalues4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblvalues4.Click
        ' Shows the caption and current value of box 4 in one message; the GotFocus handlers below
        ' do the same for boxes 1 to 3.
        MsgBox(Me.lblvalues4.Text & " = " & Me.txtValues4.Text, , "EngCalc - CYVELOR Tech")
    End Sub

    Private Sub lblvalues1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblvalues1.GotFocus
        MsgBox(Me.lblvalues1.Text & " = " & Me.txtValues1.Text, , "EngCalc - CYVELOR Tech")
    End Sub

    Private Sub lblvalues2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblvalues2.GotFocus
        MsgBox(Me.lblvalues2.Text & " = " & Me.txtValues2.Text, , "EngCalc - CYVELOR Tech")
    End Sub

    Private Sub lblvalues3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblvalues3.GotFocus
        MsgBox(Me.lblvalues3.Text & " = " & Me.txtValues3.Text, , "EngCalc - CYVELOR Tech")
    End Sub

    Private Sub lblvalues2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lblvalues2.KeyUp

    End Sub


    ''' <summary>
    ''' Runs after each key release in box 1. It repeats the Click handler's bookkeeping, so both
    ''' flgip and the numpad target become 1.
    ''' </summary>
    Private Sub txtValues1_KeyUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValues1.KeyUp
        ' Disallow characters not in list.
        flgip = 1
        bytCntrIndex1 = 1
        Dim ValidKeys As String
        ValidKeys = "0123456789.-"
        If KeyAscii > 26 Then
            If InStr(ValidKeys, Chr(KeyAscii)) = 0 Then KeyAscii = 0
        End If
    End Sub

    Private Sub txtValues1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtValues1.TextChanged

    End Sub

    ''' <summary>
    ''' Focus alone makes a box the numpad target, before any typing; the other three GotFocus
    ''' handlers do the same for their boxes.
    ''' </summary>
    Private Sub txtValues1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues1.GotFocus
        bytCntrIndex1 = 1
    End Sub

    Private Sub txtValues3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues3.GotFocus
        bytCntrIndex1 = 3
    End Sub

    Private Sub txtValues2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues2.GotFocus
        bytCntrIndex1 = 2
    End Sub

    Private Sub txtValues4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtValues4.GotFocus
        bytCntrIndex1 = 4
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        MsgBox("Help File Is Not Loaded", MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
    End Sub

    ''' <summary>
    ''' Clearing raises TextChanged for boxes 2 to 4 whose text actually changes, so the numpad
    ''' target ends at the highest-numbered of those that held text.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Me.txtValues1.Text = ""
        Me.txtValues2.Text = ""
        Me.txtValues3.Text = ""
        Me.txtValues4.Text = ""
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        ' Solves in place, overwriting the two empty boxes with the derived values.
        Call funcSolve()
    End Sub

    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        ' Appends the current labels and box values to the per-second file described in
        ' SaveToFile.
        Call SaveToFile()
    End Sub
End Class
