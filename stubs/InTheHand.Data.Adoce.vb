' Stand-in for the handheld's ADO.NET-style ADOCE classes (InTheHand.Data.Adoce), which are not to
' be had here. Written from this program's calls alone; SQLite (Debian's Mono.Data.Sqlite) does
' the work. Only the members that the program calls are here.
Imports Mono.Data.Sqlite

Namespace Global.InTheHand.Data.Adoce

    Public Class AdoceConnection
        Inherits InTheHand.AdoceNet.Connection
    End Class

    ''' <summary>
    ''' Fills a DataSet table from a SELECT, so that lists and combos bind to it by column name.
    ''' </summary>
    Public Class AdoceDataAdapter
        Private ReadOnly adapter As SqliteDataAdapter

        Public Sub New(ByVal sql As String, ByVal connection As AdoceConnection)
            adapter = New SqliteDataAdapter(sql, connection.Sqlite)
        End Sub

        Public Function Fill(ByVal dataSet As DataSet, ByVal tableName As String) As Integer
            Return adapter.Fill(dataSet, tableName)
        End Function
    End Class

End Namespace
