' Stand-in for System.Data.SqlServerCe (SQL Server Compact is Windows-only): only the members the
' program calls. The work goes to SQLite through Mono.Data.Sqlite; the few T-SQL forms the program
' sends that SQLite rejects or reads differently are translated here. The password is ignored.
Imports Mono.Data.Sqlite
Imports System.Text.RegularExpressions

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Implements IDisposable
        Friend Inner As SqliteConnection
        Public Property ConnectionString As String

        Friend Shared Function FilePath(connectionString As String) As String
            For Each part In connectionString.Split(";"c)
                Dim kv = part.Split("="c)
                If kv.Length = 2 AndAlso kv(0).Trim().ToLowerInvariant() = "data source" Then Return kv(1).Trim()
            Next
            Return Nothing
        End Function

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, Inner.State)
            End Get
        End Property

        Public Sub Open()
            Dim path = FilePath(ConnectionString)
            ' SQL Server Compact does not create a missing file on open.
            If Not Global.System.IO.File.Exists(path) Then Throw New Global.System.IO.FileNotFoundException("The database file cannot be found.", path)
            Inner = New SqliteConnection("Data Source=" & path)
            Inner.Open()
        End Sub

        Public Function BeginTransaction() As SqlCeTransaction
            Return New SqlCeTransaction With {.Inner = Inner.BeginTransaction()}
        End Function

        Public Sub Close()
            If Inner IsNot Nothing Then Inner.Dispose()
            Inner = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class SqlCeTransaction
        Implements IDisposable
        Friend Inner As SqliteTransaction
        Public Sub Commit()
            Inner.Commit()
        End Sub
        Public Sub Rollback()
            Inner.Rollback()
        End Sub
        ' A transaction still open is rolled back.
        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeParameter
        Public Property ParameterName As String
        Public Property SqlDbType As SqlDbType
        Public Property Value As Object
    End Class

    Public Class SqlCeParameterCollection
        Inherits List(Of SqlCeParameter)
        Public Overloads Function Add(name As String, type As SqlDbType) As SqlCeParameter
            Dim p As New SqlCeParameter With {.ParameterName = name, .SqlDbType = type}
            Add(p)
            Return p
        End Function
    End Class

    Public Class SqlCeCommand
        Public Property CommandText As String
        Public Property CommandType As CommandType
        Public Property Connection As SqlCeConnection
        Public Property Transaction As SqlCeTransaction
        Public ReadOnly Property Parameters As New SqlCeParameterCollection
        ' Output columns of "CASE WHEN x IS NULL THEN '' ELSE x END": SQL Server gives them x's type.
        Friend EmptyForNull As New List(Of String)

        Public Function ExecuteNonQuery() As Integer
            Using c = Prepare()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Friend Function Prepare() As SqliteCommand
            Dim sql = CommandText
            ' "DELETE t WHERE ..." needs FROM in SQLite.
            sql = Regex.Replace(sql, "^\s*DELETE\s+(?!FROM\s)", "DELETE FROM ", RegexOptions.IgnoreCase)
            ' SQLite cannot add a primary key by ALTER TABLE; a unique index on the NOT NULL key
            ' column(s) has the same effect.
            sql = Regex.Replace(sql, "^\s*ALTER\s+TABLE\s+(\w+)\s+ADD\s+CONSTRAINT\s+(\w+)\s+PRIMARY\s+KEY\s*\(([^)]*)\)\s*$",
                                "CREATE UNIQUE INDEX $2 ON $1 ($3)", RegexOptions.IgnoreCase)
            ' Keep x itself (and its declared type); the NULLs become x's empty value after reading.
            EmptyForNull.Clear()
            sql = Regex.Replace(sql, "CASE\s+WHEN\s+([\w.]+)\s+IS\s+NULL\s+THEN\s+''\s+ELSE\s+\1\s+END\s+AS\s+(\w+)",
                                Function(m)
                                    EmptyForNull.Add(m.Groups(2).Value)
                                    Return m.Groups(1).Value & " AS " & m.Groups(2).Value
                                End Function, RegexOptions.IgnoreCase)
            Dim c = Connection.Inner.CreateCommand()
            ' T-SQL parameter names are case-insensitive; SQLite's are not.
            c.CommandText = Regex.Replace(sql, "@\w+", Function(m)
                                                          Dim p = Parameters.Find(Function(x) String.Equals(x.ParameterName, m.Value, StringComparison.OrdinalIgnoreCase))
                                                          Return If(p Is Nothing, m.Value, p.ParameterName)
                                                      End Function)
            For Each p In Parameters
                c.Parameters.Add(ToSqlite(p))
            Next
            Return c
        End Function

        ' The value is converted to the parameter's type, as SQL Server Compact does; the code
        ' hands text for dates and numbers.
        Private Shared Function ToSqlite(p As SqlCeParameter) As SqliteParameter
            Dim v = p.Value
            Dim t As DbType
            Select Case p.SqlDbType
                Case SqlDbType.Int : t = DbType.Int32 : If Not IsDBNull(v) AndAlso v IsNot Nothing Then v = CInt(v)
                Case SqlDbType.BigInt : t = DbType.Int64 : If Not IsDBNull(v) AndAlso v IsNot Nothing Then v = CLng(v)
                Case SqlDbType.Decimal, SqlDbType.Money : t = DbType.Decimal : If Not IsDBNull(v) AndAlso v IsNot Nothing Then v = CDec(v)
                Case SqlDbType.DateTime : t = DbType.DateTime : If Not IsDBNull(v) AndAlso v IsNot Nothing Then v = CDate(v)
                Case SqlDbType.Bit : t = DbType.Boolean : If Not IsDBNull(v) AndAlso v IsNot Nothing Then v = CBool(v)
                Case Else : t = DbType.String : If Not IsDBNull(v) AndAlso v IsNot Nothing Then v = CStr(v)
            End Select
            Return New SqliteParameter(p.ParameterName, t) With {.Value = If(v, DBNull.Value)}
        End Function
    End Class

    Public Class SqlCeDataAdapter
        Public Property SelectCommand As SqlCeCommand

        Public Function Fill(dataSet As DataSet) As Integer
            Dim table = dataSet.Tables.Add()
            Using c = SelectCommand.Prepare(), r = c.ExecuteReader()
                Dim rows As New List(Of Object())
                While r.Read()
                    Dim values(r.FieldCount - 1) As Object
                    r.GetValues(values)
                    rows.Add(values)
                End While
                For i = 0 To r.FieldCount - 1
                    ' Declared columns keep their type; expressions take the type of their first value.
                    Dim type = r.GetFieldType(i), n = i
                    If r.GetDataTypeName(i) = "" Then
                        Dim first = rows.Select(Function(x) x(n)).FirstOrDefault(Function(x) Not IsDBNull(x))
                        type = If(first Is Nothing, GetType(String), first.GetType())
                    End If
                    table.Columns.Add(r.GetName(i), type)
                Next
                For Each values In rows
                    For Each name In SelectCommand.EmptyForNull
                        Dim i = table.Columns(name).Ordinal
                        ' '' converted to the column's type: 0 for numbers, 1900-01-01 for dates.
                        If IsDBNull(values(i)) Then values(i) = If(table.Columns(i).DataType Is GetType(Date), New Date(1900, 1, 1), Convert.ChangeType(If(table.Columns(i).DataType Is GetType(String), "", CObj(0)), table.Columns(i).DataType))
                    Next
                    table.Rows.Add(values)
                Next
                Return rows.Count
            End Using
        End Function
    End Class

    Public Class SqlCeEngine
        Implements IDisposable
        Private ReadOnly Source As String
        Public Sub New(connectionString As String)
            Source = SqlCeConnection.FilePath(connectionString)
        End Sub
        ' Rewrites the database compactly into the file the connection string names (in place when
        ' it names the source or none).
        Public Sub Compact(connectionString As String)
            Dim target = SqlCeConnection.FilePath(If(connectionString, ""))
            Dim temp = Global.System.IO.Path.GetTempFileName()
            Global.System.IO.File.Delete(temp)
            Using c As New SqlCeConnection With {.ConnectionString = "Data Source=" & Source}
                c.Open()
                Using cmd = c.Inner.CreateCommand()
                    cmd.CommandText = "VACUUM INTO @f"
                    cmd.Parameters.Add(New SqliteParameter("@f", temp))
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Global.System.IO.File.Copy(temp, If(String.IsNullOrEmpty(target), Source, target), True)
            Global.System.IO.File.Delete(temp)
        End Sub
        ' The engine holds nothing open between calls.
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
