' Stand-in for the handheld's ADOCE database wrapper (InTheHand.AdoceNet), which is not to be had
' here. Written from this program's calls alone; the real work is handed on to SQLite through
' Debian's Mono.Data.Sqlite. Only the members that the program calls are here.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.InTheHand.AdoceNet

    Public Enum LockType
        Optimistic = 3
    End Enum

    ''' <summary>
    ''' A database file opened by path. The program names it with a backslash (AppPath() &amp;
    ''' "\WinCK1"), which is turned into this system's separator.
    ''' </summary>
    Public Class Connection
        Friend Sqlite As SqliteConnection

        Public Sub Open(ByVal path As String)
            path = path.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Sqlite = New SqliteConnection("Data Source=" & path & ";FailIfMissing=True")
            Sqlite.Open()
        End Sub
    End Class

    ''' <summary>
    ''' One column of the current row. A NULL reads as an empty string, the way the callers test
    ''' blank columns.
    ''' </summary>
    Public Class Field
        Private ReadOnly owner As Recordset
        Private ReadOnly index As Integer

        Friend Sub New(ByVal owner As Recordset, ByVal index As Integer)
            Me.owner = owner
            Me.index = index
        End Sub

        Public Property Value() As Object
            Get
                Dim v As Object = owner.Row(index)
                If v Is DBNull.Value Then Return ""
                Return v
            End Get
            Set(ByVal v As Object)
                owner.Row(index) = v
                owner.Changed(index) = True
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return CStr(Value)
        End Function
    End Class

    ''' <summary>
    ''' The rows of a SELECT, read at Open. Update writes the changed columns of the current row,
    ''' or the row that AddNew began, back to the SELECT's table; an existing row is found by the
    ''' value its first column had when it was read.
    ''' </summary>
    Public Class Recordset
        Private conn As Connection
        Private table As String
        Private columns As New List(Of String)
        Private rows As New List(Of Object())
        Private keys As New List(Of Object)
        Private position As Integer
        Private adding As Boolean
        Friend Changed() As Boolean

        Public Sub Open(ByVal sql As String, ByVal connection As Connection)
            conn = connection
            table = Regex.Match(sql, "\bfrom\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
            Using cmd As New SqliteCommand(sql, conn.Sqlite), reader As SqliteDataReader = cmd.ExecuteReader()
                For i As Integer = 0 To reader.FieldCount - 1
                    columns.Add(reader.GetName(i))
                Next
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Add(values)
                    keys.Add(values(0))
                End While
            End Using
            ReDim Changed(columns.Count - 1)
        End Sub

        Public Sub Open(ByVal sql As String, ByVal connection As Connection, ByVal lockType As LockType, ByVal commandType As CommandType)
            Open(sql, connection)
        End Sub

        Public ReadOnly Property Fields(ByVal index As Integer) As Field
            Get
                If EOF Then Throw New InvalidOperationException("No current record.")
                If index < 0 Or index >= columns.Count Then Throw New IndexOutOfRangeException()
                Return New Field(Me, index)
            End Get
        End Property

        Friend ReadOnly Property Row() As Object()
            Get
                Return rows(position)
            End Get
        End Property

        Public ReadOnly Property EOF() As Boolean
            Get
                Return position >= rows.Count
            End Get
        End Property

        Public ReadOnly Property BOF() As Boolean
            Get
                Return rows.Count = 0
            End Get
        End Property

        Public Sub MoveNext()
            If Not EOF Then position += 1
            adding = False
        End Sub

        Public Sub AddNew()
            Dim values(columns.Count - 1) As Object
            For i As Integer = 0 To values.Length - 1
                values(i) = DBNull.Value
            Next
            rows.Add(values)
            keys.Add(Nothing)
            position = rows.Count - 1
            adding = True
            ReDim Changed(columns.Count - 1)
        End Sub

        Public Sub Update()
            Dim names As New List(Of String)
            Dim params As New List(Of String)
            Dim assignments As New List(Of String)
            Using cmd As New SqliteCommand()
                cmd.Connection = conn.Sqlite
                For i As Integer = 0 To columns.Count - 1
                    If Changed(i) Then
                        names.Add(columns(i))
                        params.Add("@p" & i)
                        assignments.Add(columns(i) & "=@p" & i)
                        cmd.Parameters.Add(New SqliteParameter("@p" & i, Row(i)))
                    End If
                Next
                If names.Count = 0 Then Return
                If adding Then
                    cmd.CommandText = "INSERT INTO " & table & " (" & String.Join(",", names.ToArray()) & ") VALUES (" & String.Join(",", params.ToArray()) & ")"
                Else
                    cmd.CommandText = "UPDATE " & table & " SET " & String.Join(",", assignments.ToArray()) & " WHERE " & columns(0) & "=@key"
                    cmd.Parameters.Add(New SqliteParameter("@key", keys(position)))
                End If
                cmd.ExecuteNonQuery()
            End Using
            If adding Then keys(position) = Row(0)
            adding = False
            ReDim Changed(columns.Count - 1)
        End Sub

        Public Sub Close()
            rows.Clear()
            keys.Clear()
            position = 0
        End Sub
    End Class

End Namespace
