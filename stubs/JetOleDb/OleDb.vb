' Stand-in for the Jet OLE DB provider. Jet and its .mdb format cannot be had on Linux, so these
' classes keep the names the simulator calls (System.Data.OleDb) and hand every statement to an
' SQLite file through Mono.Data.Sqlite, after rewriting the few Jet-only words the code uses.
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Private ReadOnly strfile As String
        Friend sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim m As Match = Regex.Match(connectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase)
            strfile = m.Groups(1).Value.Trim().Replace("\", "/")
        End Sub

        Public Sub Open()
            ' Jet refuses a database file that is not there; SQLite would make a new one.
            If Not File.Exists(strfile) Then
                Throw New FileNotFoundException("Could not find file '" & strfile & "'.", strfile)
            End If
            sqlite = New SqliteConnection("Data Source=" & strfile & ";Version=3")
            sqlite.Open()
        End Sub

        Public Sub Close()
            If sqlite IsNot Nothing Then sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If sqlite IsNot Nothing Then sqlite.Dispose()
            sqlite = Nothing
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly sqlite As SqliteCommand

        Public ReadOnly Property Parameters As OleDbParameterCollection

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            sqlite = New SqliteCommand(ToSqlite(sql), connection.sqlite)
            Parameters = New OleDbParameterCollection(sqlite)
        End Sub

        ' Jet's "delete * from" and its words yes/no (outside quoted text) are all that SQLite lacks.
        Friend Shared Function ToSqlite(ByVal sql As String) As String
            Dim parts() As String = sql.Split("'"c)
            For i As Integer = 0 To parts.Length - 1 Step 2
                parts(i) = Regex.Replace(parts(i), "\bdelete\s+\*\s+from\b", "delete from", RegexOptions.IgnoreCase)
                parts(i) = Regex.Replace(parts(i), "\byes\b", "1", RegexOptions.IgnoreCase)
                parts(i) = Regex.Replace(parts(i), "\bno\b", "0", RegexOptions.IgnoreCase)
            Next
            Return String.Join("'", parts)
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(sqlite.ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return sqlite.ExecuteNonQuery()
        End Function
    End Class

    Public Class OleDbParameterCollection
        Private ReadOnly sqlite As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            sqlite = command
        End Sub

        ' Like OleDb, the name is ignored: each value fills the next "?" in order.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            sqlite.Parameters.Add(New SqliteParameter With {.Value = value})
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly sqlite As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            sqlite = reader
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return sqlite.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return sqlite.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                ' Jet matches column names without regard to case.
                For i As Integer = 0 To sqlite.FieldCount - 1
                    If String.Equals(sqlite.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return sqlite.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return sqlite.GetValue(index)
            End Get
        End Property

        Public Sub Close()
            sqlite.Close()
        End Sub
    End Class

End Namespace
