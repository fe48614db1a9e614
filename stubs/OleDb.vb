' Stand-in for the few System.Data.OleDb members that ExtractData calls: Jet 4.0 (the OLE DB
' provider of the .mdb files) is a Windows component that can't be had here. The connection opens
' the SQLite file named by the connection string's Data Source (relative to the current directory,
' as Jet did); the Provider and password parts are ignored. The command hands its SQL and its
' positional ? parameters on to Mono's Mono.Data.Sqlite. ExecuteReader reads every row at once, so
' the reader needs nothing open behind it.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As Mono.Data.Sqlite.SqliteConnection

        Public Sub Open()
            Dim file As String = ""
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split("="c)
                If pair.Length = 2 AndAlso String.Equals(pair(0).Trim, "Data Source", StringComparison.OrdinalIgnoreCase) Then file = pair(1).Trim
            Next
            Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file & ";FailIfMissing=True;Read Only=True")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' OLE DB binds ? placeholders by position, so the name is not used.
        Public Sub AddWithValue(parameterName As String, value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Private ReadOnly _sql As String
        Private ReadOnly _connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(cmdText As String, connection As OleDbConnection)
            _sql = cmdText
            _connection = connection
        End Sub

        Public Function ExecuteReader() As OleDbDataReader
            Dim result As New OleDbDataReader
            Using cmd As New Mono.Data.Sqlite.SqliteCommand(_sql, _connection.Sqlite)
                For Each value As Object In Parameters.Values
                    Dim p As Mono.Data.Sqlite.SqliteParameter = cmd.CreateParameter()
                    p.Value = value
                    cmd.Parameters.Add(p)
                Next
                Using rs As Mono.Data.Sqlite.SqliteDataReader = cmd.ExecuteReader()
                    While rs.Read()
                        Dim row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        For i As Integer = 0 To rs.FieldCount - 1
                            row(rs.GetName(i)) = rs.GetValue(i)
                        Next
                        result.Rows.Add(row)
                    End While
                End Using
            End Using
            Return result
        End Function
    End Class

    Public Class OleDbDataReader
        Friend ReadOnly Rows As New List(Of Dictionary(Of String, Object))
        Private _current As Integer = -1

        Public Function Read() As Boolean
            _current += 1
            Return _current < Rows.Count
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return Rows(_current)(name)
            End Get
        End Property
    End Class

End Namespace
