''' <summary>
''' Keeps the program's settings as string values under HKEY_CURRENT_USER\Software\key. Each call
''' returns 0 when it succeeds and -1 when it does not.
''' </summary>
Public Class registry

    ''' <summary>
    ''' Every method goes through this prefix, so each key is relative to Software under the current
    ''' user.
    ''' </summary>
    Private Shared Function Path(ByVal key As String) As String
        Return "Software\" & key
    End Function

    ''' <summary>
    ''' Registry.GetValue returns the default, Nothing, when the key or the name is missing; value
    ''' is then Nothing and -1 is returned.
    ''' </summary>
    Public Shared Function GetStringValue(ByVal key As String, ByVal name As String, ByRef value As String) As Integer
        value = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\" & Path(key), name, Nothing)
        If value Is Nothing Then Return -1
        Return 0
    End Function

    Public Shared Function CreateKey(ByVal key As String) As Integer
        ' CreateSubKey opens the key if it already exists, and the handle is closed at once.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Path(key)).Close()
        Return 0
    End Function

    Public Shared Function DeleteKey(ByVal key As String) As Integer
        ' With throwOnMissingSubKey set to False, an absent key is no error, so this returns 0
        ' either way.
        Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(Path(key), False)
        Return 0
    End Function

    Public Shared Function CreateValueString(ByVal key As String, ByVal name As String, ByVal value As String) As Integer
        ' Makes the same call as SetValueString.
        Return SetValueString(key, name, value)
    End Function

    Public Shared Function SetValueString(ByVal key As String, ByVal name As String, ByVal value As String) As Integer
        ' CreateSubKey makes the key when it is missing, so a value can be written on first use;
        ' Using closes the handle.
        Using k As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(Path(key))
            k.SetValue(name, value)
        End Using
        Return 0
    End Function
End Class
