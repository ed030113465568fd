Imports InTheHand.AdoceNet

' The replacement ADOCE library in stubs/, as the screens use it.
Public Class StubTests
    Private ReadOnly path As String = AppPath() & "\WinCK1"

    <Fact>
    Public Sub AnUpdatedRowComesBackOnANewConnection()
        Dim first As New Connection
        first.Open(path)
        Dim rec As New Recordset
        rec.Open("select * from tbGroup where GID='3'", first, LockType.Optimistic, CommandType.Text)
        rec.Fields(1).Value = "Structures"
        rec.Update()
        rec.Close()
        Dim second As New Connection
        second.Open(path)
        rec = New Recordset
        rec.Open("select * from tbGroup where GID='3'", second)
        Assert.Equal("Structures", rec.Fields(1).Value)
        Assert.Equal("1", rec.Fields(5).Value)
        rec.Fields(1).Value = "Structural"
        rec.Update()
    End Sub

    <Fact>
    Public Sub ABlankColumnReadsAsEmptyText()
        Dim conn As New Connection
        conn.Open(path)
        Dim rec As New Recordset
        rec.Open("select * from tbMain where ID = '210'", conn)
        Assert.True(rec.Fields(5).Value.ToString = Nothing)
        Assert.Equal(0, Len(Trim(rec.Fields(5).Value)))
        Assert.Equal(" (m)", rec.Fields(5).Value & " (m)")
        Assert.Equal("Aluminum Shapes", rec.Fields(2).ToString)
        rec.MoveNext()
        Assert.True(rec.EOF)
        Assert.Throws(Of InvalidOperationException)(Function() rec.Fields(0))
    End Sub
End Class
