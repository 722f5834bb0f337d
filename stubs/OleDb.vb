' Stand-in for the Jet OLE DB provider (Provider=Microsoft.Jet.OLEDB.4.0), which is Windows-only;
' Mono's own System.Data.OleDb is not implemented. It hands the SQL to SQLite through
' Mono.Data.Sqlite, on the file that the connection string's DATA SOURCE names.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Inner As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Dim source As String = Global.System.Text.RegularExpressions.Regex.Match(connectionString, "DATA SOURCE=([^;]*)", Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value
            ' The forms write the path with a backslash; a missing file is an error, not a new database.
            Inner = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & source.Replace("\"c, Global.System.IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New Global.System.Collections.Generic.List(Of Object)

        ' "?" is bound by position, so the name is not kept.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        ' Jet's bare Yes constant, outside quoted literals, matches the flag "yes" that the forms write.
        Private Shared ReadOnly JetYes As New Global.System.Text.RegularExpressions.Regex("'(?:[^']|'')*'|\byes\b", Global.System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Private Function Prepare() As Global.Mono.Data.Sqlite.SqliteCommand
            Dim sql As String = JetYes.Replace(CommandText, Function(m) If(m.Value.StartsWith("'"), m.Value, "'yes'"))
            Dim command As New Global.Mono.Data.Sqlite.SqliteCommand(sql, Connection.Inner)
            For Each value As Object In Parameters.Values
                command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter() With {.Value = value})
            Next
            Return command
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using command As Global.Mono.Data.Sqlite.SqliteCommand = Prepare()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        ' The rows are read at once, so a reader that is never closed holds no lock on the file.
        Public Function ExecuteReader() As OleDbDataReader
            Dim rows As New DataTable()
            Using command As Global.Mono.Data.Sqlite.SqliteCommand = Prepare()
                Using reader As IDataReader = command.ExecuteReader()
                    rows.Load(reader)
                End Using
            End Using
            Return New OleDbDataReader(rows)
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly rows As DataTable
        Private position As Integer = -1

        Friend Sub New(ByVal rows As DataTable)
            Me.rows = rows
        End Sub

        Public Function Read() As Boolean
            position += 1
            Return position < rows.Rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return rows.Rows(position)(name)
            End Get
        End Property
    End Class

End Namespace
