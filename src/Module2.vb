Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Math
Imports InTheHand.AdoceNet
Imports InTheHand.Data
Imports InTheHand.Data.Adoce
''' <summary>
''' Shared state for the whole program lives here. Main2 fills the database connections, the
''' recordsets and the licence fields that other forms read later.
''' </summary>
Module Module2
  
    Public Const PI As Double = 3.14159
    Private Const adUpdate As Integer = 16809984
    ''' <summary>
    ''' In VB.NET every name in this list is a Recordset, not only rec5. Main2 creates all five but
    ''' only uses rec1 itself.
    ''' </summary>
    Public rec1, rec2, rec3, rec4, rec5 As Recordset
    Public con As Connection
    ''' <summary>
    ''' Created when the module is first used. Main2 only sets its labels and fields; it never shows
    ''' it.
    ''' </summary>
    Dim Lic As frmLicense = New frmLicense
    Public strserial, strreturnVal As String
    Public frmval As Integer
    Public con1 As AdoceConnection
    Public strformName, strlabel, strdbPath As String
    Public bytSelectItem As Byte
    Public Intformnumber As Long
    Public strUnitsCSV, strhelp As String
    Public result As Integer
    Public value As String
    Public arrFieldValues() As String
    Public bytCheck, bytInputs, bytOutputs, bytLblLen As Byte
    Public lngColNo, z As Long
    Public dbTemp As Long
    Public strFormula As String
    Public bytCntrIndex As Byte
    Public x, I As Long
    Public WHICHFRM As Boolean
    Public Sub Main2()
        Try
            registry.GetStringValue("CYVELORTech", "CGEPSerial" & ProdID, strserial)
            If CInt(Mid(strserial, 1, 3)) < 11 Then registry.DeleteKey("CYVELORTech")
        Catch
        End Try
        con = New Connection
        rec1 = New Recordset
        rec2 = New Recordset
        rec3 = New Recordset
        rec4 = New Recordset
        rec5 = New Recordset
        con1 = New AdoceConnection
        ' Each branch opens one database file with both connection types and then deletes the
        ' other file. The other file is deleted only after both opens succeed, because an
        ' exception jumps straight to the message box.
        If Environment.OSVersion.Version.Major >= 4 Then
            Try
                con.Open(AppPath() & "\WinCK1")
                con1.Open(AppPath() & "\WinCK1")
                '............... delets the database file here in NT machine 
                Dim strPath1 As String = AppPath() & "\WinCK"
                Dim fileDelete1 As New System.IO.FileInfo(strPath1)
                If (fileDelete1.Exists) Then fileDelete1.Delete()
            Catch ex As Exception
                ' The database could not be opened: say why before its first query fails.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
            End Try
        Else
            Try
                con.Open(AppPath() & "\WinCK")
                con1.Open(AppPath() & "\WinCK")
                Dim strPath2 As String = AppPath() & "\WinCK1"
                Dim fileDelete2 As New System.IO.FileInfo(strPath2)
                If (fileDelete2.Exists) Then fileDelete2.Delete()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
            End Try
        End If

        result = registry.CreateKey("CYVELORTech")
        ProdID = "8"
        rec1 = New Recordset
        ' Single quotes are doubled so the ID is a valid SQL string literal.
        rec1.Open("Select * from tbGroup where GID='" & Replace(ProdID, "'", "''") & "'", con, 3, CommandType.Text)
        rec1.Fields(0).value = ProdID
        rec1.Fields(1).value = "Machine Design"
        rec1.Fields(5).value = "0"
        rec1.Update()
        rec1.Close()

        registry.GetStringValue("CYVELORTech", "CGEPSerial", strserial)
        If Len(strserial) < 15 Then
            ' Adding 10 makes every date and time part two digits, for example month 1 becomes 11
            ' and minute 59 becomes 69. The result is 19 characters long: five fixed characters,
            ' five two-digit parts, "00", then the minute. Characters 16–17 hold the "00" slot.
            strserial = "11103" & Month(Today) + 10 & Day(Today) + 10 & Month(Today) + 10 & Second(Now) + 10 & Hour(Now) + 10 & "00" & Minute(Now) + 10
            strdbPath = AppPath()
            result = registry.CreateValueString("CYVELORTech", "CGEPSerial", strserial)
            result = registry.CreateValueString("CYVELORTech", "CGEPPath", strdbPath)
            result = registry.CreateValueString("CYVELORTech", "CGEPCnt", "0")
            result = registry.CreateValueString("CYVELORTech", "CGEPDt", Today)
            frmval = 0
        Else
            Dim Date1 As Date
            Dim Count As String
            registry.GetStringValue("CYVELORTech", "CGEPCnt", Count)
            registry.GetStringValue("CYVELORTech", "CGEPDt", Date1)
            Date1 = DateAdd("yyyy", 50, Date1)
            If IsNumeric(Count) = True Then
                If CInt(Count) > 14 And CInt(Mid(strserial, (Len(strserial) - 3), 2)) > 14 Then
                    Lic.lblEvalMessage.Text = "Evaluation version has expired. Please register at 'www.3grtech.com/product.asp' "
                    Lic.txtKey.Visible = True
                    Lic.cmdEval.Visible = False
                    Lic.txtserial.Text = Mid(strserial, 1, (Len(strserial) - 4)) & "72" & Mid(strserial, Len(strserial) - 1, 2)
                    MsgBox("Evaluation version has expired. To continue using 'EngCalc' you will need to purchase the product. Visit 'www.3grtech.com/product.asp'. to purchase online.", 0, "EngCalc - CYVELOR Tech")
                    frmval = 1
                Else
                    If Count = "99" Then
                        Lic.lblEvalMessage.Text = "License period has expired. To continue using 'EngCalc' you will need to renew this product. Visit 'www.3grtech.com/product.asp'. to purchase online."
                        Lic.cmdEval.Visible = False
                    Else
                        ' The remaining uses are 6 minus the stored count, so a count of 4 shows
                        ' "2 uses".
                        Lic.lblEvalMessage.Text = "Evaluation version will expire after " & 6 - CInt(Count) & " uses. Please register."
                    End If
                    Lic.txtserial.Text = Mid(strserial, 1, (Len(strserial) - 4)) & "99" & Mid(strserial, Len(strserial) - 1, 2)
                    frmval = 1
                End If
            ElseIf Count = "C0DElNSTALED" And CInt(Mid(strserial, (Len(strserial) - 3), 2)) = 99 Then
                frmval = 0
                count1 = 0
            Else
                frmval = 1
                count1 = 1
            End If
            '* frmval=0  it's registered and a valid key exists.****
            '* frmval>0 give a trial version option to the user ***
            '* frmval<0 blank value. Trial or not show the blank registration form***
        End If
    End Sub
    ''' <summary>
    ''' Set to 0 or 1 by Main2 in the last two branches of its check, and to nothing in the others.
    ''' </summary>
    Public count1 As String
    Public ID, ProdID, ProdName, ProdCode As String
    ''' <summary>
    ''' The product is computed in a Double and returned as Object, for example fact(5) = 5·4·3·2·1
    ''' = 120. Negative inputs and inputs above 25 show a message and return the input unchanged,
    ''' and fact(0) returns 1.
    ''' </summary>
    Public Function fact(ByVal NUM As Long)
        On Error Resume Next
        Dim result As Double
        If NUM < 0 Then
            MsgBox("Illegal  Negative Factorial", MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
            fact = NUM
        ElseIf NUM > 25 Then
            MsgBox("Value too large", MsgBoxStyle.Critical, "EngCalc - CYVELOR Tech")
            fact = NUM
        Else
            result = 1
            While NUM > 0
                result = result * NUM
                NUM = NUM - 1
            End While
            fact = result
        End If
    End Function
    Public Function DoConvert(ByVal InData As Single, ByVal FromIndex As Long, ByVal ToIndex As Long) As Single

    End Function
    ''' <summary>
    ''' Listed IDs are mapped to a shared ID, so SID("1023") returns "1021". Any other ID, such as
    ''' "1500", comes back unchanged.
    ''' </summary>
    Public Function SID(ByVal strUID As String) As String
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
    ''' Each single digit character maps to a fixed string. Any other input, including
    ''' multi-character strings, falls through and returns Nothing.
    ''' </summary>
    Public Function keyser(ByVal strDigit As String) As String
        If strDigit = "0" Then
            keyser = "T"
        ElseIf strDigit = "1" Then
            keyser = "S"
        ElseIf strDigit = "2" Then
            keyser = "i045"
        ElseIf strDigit = "3" Then
            keyser = "Yt1"
        ElseIf strDigit = "4" Then
            keyser = "Ls1"
        ElseIf strDigit = "5" Then
            keyser = "7d"
        ElseIf strDigit = "6" Then
            keyser = "L90p1"
        ElseIf strDigit = "7" Then
            keyser = "3"
        ElseIf strDigit = "8" Then
            keyser = "x8rd"
        ElseIf strDigit = "9" Then
            keyser = "R"
        End If
    End Function
    ''' <summary>
    ''' VB array bounds are upper indexes, so (16) gives 17 slots (0 to 16) and (7) gives 8 slots.
    ''' </summary>
    Public arrtxtValues(16) As Object
    Public arrFormula(7), arrTxtOutput(7), arrTxtInput(7), arrSymbol(15), arrUnitName(16) As String
    Public arrUnitID(16) As Long
    Public byteCnvID As Byte
    ''' <summary>
    ''' Takes the CodeBase of the running assembly, turns the file URI into a local path with
    ''' LocalPath, and returns its folder. Main2 uses this folder for the database files and stores
    ''' it in the registry.
    ''' </summary>
    Public Function AppPath() As String
        Return System.IO.Path.GetDirectoryName( _
            New Uri(System.Reflection.Assembly.GetExecutingAssembly.GetName().CodeBase).LocalPath _
         )
    End Function
End Module
