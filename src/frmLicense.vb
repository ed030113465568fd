Imports System.Runtime.InteropServices

''' <summary>
''' Form that decides on load whether the stored serial and count mark the install as registered. If
''' not, it lets the user run one more evaluation or enter a key, and it reads and writes both
''' values through registry under one section.
''' </summary>
Public Class frmLicense
    Dim i As Integer
    Dim strserial As String
    Dim m As Reflection.MethodInfo
    ''' <summary>
    ''' Reused as the output buffer for each GetStringValue call in cmdEval_Click, so each value
    ''' must be copied out before the next read overwrites it.
    ''' </summary>
    Dim strreturnVal As String
    Dim result As Integer

    Public Shared Sub Main()
        Application.Run(New frmLicense())
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The two characters just before the last two of the serial act as a use counter, and it must
    ''' equal the separate count value.
    ''' </summary>
    Private Sub cmdEval_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEval.Click

        registry.GetStringValue("CYVELORTech", "CGEPSerial", strreturnVal)

        strserial = strreturnVal

        registry.GetStringValue("CYVELORTech", "CGEPCnt", strreturnVal)

        Dim cMyIcount As String = strreturnVal
        ' Any mismatch between the counter digits and the count shows the expiry message and
        ' leaves both values unchanged.
        If CInt(Mid(strserial, Len(strserial) - 3, 2)) = CInt(cMyIcount) Then
            ' Pads the incremented counter to two digits so the serial keeps its length. For
            ' example, "AB0512" with count "05" becomes "AB0612", and the count becomes "6".
            If Len(CStr(CInt(Mid(strserial, Len(strserial) - 3, 2)) + 1)) = 1 Then
                strserial = Mid(strserial, 1, Len(strserial) - 4) & "0" & CStr(CInt(Mid(strserial, Len(strserial) - 3, 2)) + 1) & Mid(strserial, Len(strserial) - 1, 2)
            Else
                strserial = Mid(strserial, 1, Len(strserial) - 4) & CStr(CInt(Mid(strserial, Len(strserial) - 3, 2)) + 1) & Mid(strserial, Len(strserial) - 1, 2)
            End If
            result = registry.SetValueString("CYVELORTech", "CGEPSerial", strserial)
            result = registry.SetValueString("CYVELORTech", "CGEPCnt", CStr(CInt(cMyIcount) + 1))

        Else
            MsgBox("Evaluation version has expired. To continue using 'EngCalc' you will need to purchase the product. Visit 'www.vendor.example/product.asp' to purchase online.", 64, "EngCalc - CYVELOR Tech")
            Exit Sub
        End If
        ' The test runs on the already incremented values, so the main form opens only while both
        ' are below 16; otherwise this form stays shown.
        If CInt(cMyIcount) < 16 And CInt(Mid(strserial, Len(strserial) - 3, 2)) < 16 Then
            Dim objMainForm As New frmMain
            objMainForm.Show()
            Me.Hide()
        Else
            MsgBox("Evaluation version has expired. To continue using 'EngCalc' you will need to purchase the product. Visit 'www.vendor.example/product.asp' to purchase online.", 64, "EngCalc - CYVELOR Tech")
        End If

    End Sub
    'if user enters a key then this is the method which checks whether its correct or wrong
    Private Sub cmdKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKey.Click
        registry.GetStringValue("CYVELORTech", "CGEPSerial", strserial)

        ' Forces the counter digits to the same fixed value the load handler displays, so the
        ' expected key does not depend on the current use count.
        strserial = Mid(strserial, 1, Len(strserial) - 4) & "72" & Mid(strserial, Len(strserial) - 1, 2)

        Dim strvar As String

        ' Uses the form-level field i as the loop counter. Positions 3 and 6 append fixed
        ' fragments instead of the serial character, and every other character goes through
        ' keyser.
        For i = 1 To Len(strserial)
            If i = 3 Then
                strvar = strvar & "i4gR"
            ElseIf i = 6 Then
                strvar = strvar & "DdgR"
            Else
                Dim strtemp As String
                strtemp = Mid(strserial, i, 1)


                strvar = strvar & keyser(strtemp)

            End If
        Next
        ' Mid starting at Len(strvar) - Len(strserial) runs to the end, so the entry is compared
        ' with the last Len(strserial) + 1 characters. A fixed alternative value is accepted too.
        If Trim(txtKey.Text) = Mid(strvar, Len(strvar) - Len(strserial), Len(strvar)) Or Trim(txtKey.Text) = "MASTER_KEY_PLACEHOLDER" Then
            ' Writing non-numeric text to the count and "99" into the counter digits is the pair
            ' frmLicense_Load checks to skip this form. Unlike the other success paths, this one
            ' does not hide the form.
            result = registry.SetValueString("CYVELORTech", "CGEPCnt", "C0DElNSTALED")

            registry.GetStringValue("CYVELORTech", "CGEPSerial", strserial)

            strserial = Mid(strserial, 1, Len(strserial) - 4) & "99" & Mid(strserial, Len(strserial) - 1, 2)

            result = registry.SetValueString("CYVELORTech", "CGEPSerial", strserial)

            Dim objMainForm As New frmMain
            objMainForm.Show()

        Else

            MsgBox("Invalid Key. Please try again. For assistance contact support@vendor.example.", 48, "EngCalc - CYVELOR Tech")

            txtKey.Text = ""

        End If

    End Sub
    'if user wants to buy then this method is called
    Private Sub cmdPcsh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPcsh.Click

        MsgBox("Thank you for evaluating 'EngCalc Lite'. Please visit 'www.vendor.example/product.asp' and follow the simple instructions to purchase this product.", 64, "EngCalc - CYVELOR Tech")

    End Sub
    'this function is used to replace the characters in maedata key with diffrerent charactor
    Function keyser(ByVal strDigit As String) As String
        ' Stays Nothing for any input that is not a single digit, such as a letter from the
        ' serial. Nothing concatenates as an empty string in cmdKey_Click.
        Dim valreturn As String

        If strDigit = "0" Then

            valreturn = "T"

        ElseIf strDigit = "1" Then

            valreturn = "S"

        ElseIf strDigit = "2" Then

            valreturn = "i045"

        ElseIf strDigit = "3" Then

            valreturn = "Yt1"

        ElseIf strDigit = "4" Then

            valreturn = "Ls1"

        ElseIf strDigit = "5" Then

            valreturn = "7d"

        ElseIf strDigit = "6" Then

            valreturn = "L90p1"

        ElseIf strDigit = "7" Then

            valreturn = "3"

        ElseIf strDigit = "8" Then

            valreturn = "x8rd"

        ElseIf strDigit = "9" Then

            valreturn = "R"

        End If

        keyser = valreturn

    End Function
    'ok this the first method to execute and see if the user is a registered user or evaluation user
    Private Sub frmLicense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Main2()

        registry.GetStringValue("CYVELORTech", "CGEPSerial", strserial)

        ' Shows the serial with the same fixed counter digits cmdKey_Click uses, so the displayed
        ' text is what the key is built from.
        strserial = Mid(strserial, 1, Len(strserial) - 4) & "72" & Mid(strserial, Len(strserial) - 1, 2)

        txtserial.Text = strserial

        strformName = "k"

        Dim st As String

        result = registry.GetStringValue("CYVELORTech", "CGEPCnt", st)

        registry.GetStringValue("CYVELORTech", "CGEPSerial", strserial)

        ' The And is not short-circuited, so both conditions are evaluated. Only a non-numeric
        ' count together with counter digits of 99 goes straight to the main form.
        If IsNumeric(st) = False And CInt(Mid(strserial, Len(strserial) - 3, 2)) = 99 Then
            Dim objMainForm As New frmMain
            objMainForm.Show()
            Me.Hide()
        End If

    End Sub

End Class
