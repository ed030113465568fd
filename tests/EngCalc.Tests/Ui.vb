' Test helper: drives the program's windows as a user does and reads the message boxes it shows.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui
    ''' <summary>
    ''' Starts the program as a fresh install would: the licence screen, then Evaluate. Returns the
    ''' main screen that Evaluate opens.
    ''' </summary>
    Public Function StartTrial() As frmMain
        registry.DeleteKey("CYVELORTech")
        Dim lic As New frmLicense
        lic.Show()
        lic.cmdEval.PerformClick()
        Return Shown(Of frmMain)()
    End Function

    ''' <summary>The newest open window of type T, or Nothing.</summary>
    Public Function Shown(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().LastOrDefault()
    End Function

    ''' <summary>Runs act, closing every message box it shows; returns their texts in order.</summary>
    Public Function Messages(ByVal act As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick, Sub()
                                   For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBoxForm")).ToList()
                                       texts.Add(CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)))
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Raises a control's Click, as a tap on it does.</summary>
    Public Sub Tap(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>Raises a box's KeyPress, as typing a character does; returns whether the box refused it.</summary>
    Public Function KeyPress(ByVal box As Control, ByVal typed As Char) As Boolean
        Dim args As New KeyPressEventArgs(typed)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {args})
        Return args.Handled
    End Function

    ''' <summary>Closes every window the test left open.</summary>
    Public Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
    End Sub
End Module

Public Module Launching
    ''' <summary>Picks group gid and calculator id on the main screen and taps Launch.</summary>
    Public Sub Launch(ByVal main As frmMain, ByVal gid As Long, ByVal id As Long)
        main.cbGroup.SelectedValue = gid
        main.lstMain.SelectedValue = id
        main.cmdLaunch.PerformClick()
    End Sub
End Module

''' <summary>Base of the tests that open windows: each test's windows are closed after it.</summary>
Public MustInherit Class WindowTest
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub
End Class
