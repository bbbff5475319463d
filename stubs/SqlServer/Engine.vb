' Stand-in for Microsoft SQL Server used for runs and tests: runs translated T-SQL on SQLite (Microsoft.Data.Sqlite).
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.Data.Sqlite

''' <summary>Receives what statements produce.</summary>
Friend Interface IResultSink
    ''' <summary>A result set (a SELECT).</summary>
    Sub Result(rs As ResultSet)
    ''' <summary>A statement finished; count is Nothing when it has no row count.</summary>
    Sub StatementDone(count As Long?, isSelect As Boolean)
    Sub ProcEnter()
    Sub ProcExit()
End Interface

Friend Class NullSink
    Implements IResultSink
    Public Sub Result(rs As ResultSet) Implements IResultSink.Result
    End Sub
    Public Sub StatementDone(count As Long?, isSelect As Boolean) Implements IResultSink.StatementDone
    End Sub
    Public Sub ProcEnter() Implements IResultSink.ProcEnter
    End Sub
    Public Sub ProcExit() Implements IResultSink.ProcExit
    End Sub
End Class

''' <summary>A T-SQL error to report to the client (message number 50000 unless given).</summary>
Friend Class SqlStubException
    Inherits Exception
    Public Number As Integer = 50000
    Public Sub New(msg As String, Optional number As Integer = 50000)
        MyBase.New(msg)
        Me.Number = number
    End Sub
End Class

''' <summary>One client session: a SQLite connection with the other databases attached.</summary>
Friend Class Engine
    Implements IDisposable

    Public ReadOnly Conn As SqliteConnection
    Public ReadOnly MainDb As String
    Public ReadOnly DataDir As String
    Private ReadOnly _decimalTypes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Private Const RO As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Sub New(dataDir As String, mainDb As String)
        Me.DataDir = dataDir
        Me.MainDb = mainDb
        Dim csb As New SqliteConnectionStringBuilder() With {
            .DataSource = Path.Combine(dataDir, mainDb & ".db"),
            .DefaultTimeout = 30,
            .Pooling = False
        }
        Conn = New SqliteConnection(csb.ToString())
        Conn.Open()
        Exec("PRAGMA busy_timeout = 30000")
        For Each other In DatabaseNames(dataDir)
            If other.Equals(mainDb, StringComparison.OrdinalIgnoreCase) Then Continue For
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = "ATTACH DATABASE @f AS """ & other & """"
                cmd.Parameters.AddWithValue("@f", Path.Combine(dataDir, other & ".db"))
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    Public Shared Function DatabaseNames(dataDir As String) As List(Of String)
        Return Directory.GetFiles(dataDir, "*.db").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n, StringComparer.OrdinalIgnoreCase).ToList()
    End Function

    Private Sub Exec(sql As String)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Function HasTable(table As String) As Boolean
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = "SELECT COUNT(*) FROM main.sqlite_master WHERE type='table' AND name=@n"
            cmd.Parameters.AddWithValue("@n", table)
            Return CLng(cmd.ExecuteScalar()) > 0
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Conn.Dispose()
    End Sub

    ' ======================== batches ========================

    ''' <summary>Runs a T-SQL batch with the given variables (names with @).</summary>
    Public Sub ExecuteBatch(sql As String, vars As Dictionary(Of String, Object), sink As IResultSink)
        Dim p = MaskedSql.Make(sql)
        If Regex.IsMatch(p.Text, "^\s*CREATE\s+PROC(EDURE)?\b", RO) Then
            CreateProcedure(p)
            sink.StatementDone(Nothing, False)
            Return
        End If
        For Each stmt In SplitStatements(p.Text)
            ExecuteStatement(stmt, p, vars, sink)
        Next
    End Sub

    Private Sub ExecuteStatement(stmt As String, p As MaskedSql, vars As Dictionary(Of String, Object), sink As IResultSink)
        ' SET NOCOUNT is accepted and then ignored. Later statements still report their row
        ' counts, whereas SQL Server stops sending them after SET NOCOUNT ON.
        If Regex.IsMatch(stmt, "^SET\s+NOCOUNT\b", RO) Then
            sink.StatementDone(Nothing, False)
            Return
        End If
        Dim m = Regex.Match(stmt, "^EXEC(UTE)?\s+(?<name>[\w.\[\]]+)\s*(?<args>.*)$", RO)
        If m.Success Then
            Dim args As New List(Of KeyValuePair(Of String, Object))
            If m.Groups("args").Value.Trim().Length > 0 Then
                For Each a In SplitTopLevel(m.Groups("args").Value, ","c)
                    Dim am = Regex.Match(a, "^\s*((?<n>@\w+)\s*=)?\s*(?<v>.*?)\s*$", RO)
                    args.Add(New KeyValuePair(Of String, Object)(am.Groups("n").Value, Evaluate(am.Groups("v").Value, p, vars)))
                Next
            End If
            CallProcedure(m.Groups("name").Value, args, sink)
            Return
        End If
        Run(p.Restore(Translate(stmt, MainDb)), vars, sink)
    End Sub

    ''' <summary>Runs one SQLite statement and reports its result set or change count.</summary>
    Public Sub Run(sqlite As String, vars As Dictionary(Of String, Object), sink As IResultSink)
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sqlite
            BindVariables(cmd, sqlite, vars)
            Using r = cmd.ExecuteReader()
                If r.FieldCount > 0 Then
                    Dim rs = ReadResult(r)
                    sink.Result(rs)
                    sink.StatementDone(rs.Rows.Count, True)
                Else
                    Dim n = r.RecordsAffected
                    If Regex.IsMatch(sqlite, "^\s*(INSERT|UPDATE|DELETE|REPLACE)\b", RO) Then
                        sink.StatementDone(Math.Max(n, 0), False)
                    Else
                        sink.StatementDone(Nothing, False)
                    End If
                End If
            End Using
        End Using
    End Sub

    Private Shared Sub BindVariables(cmd As SqliteCommand, sql As String, vars As Dictionary(Of String, Object))
        If vars Is Nothing Then Return
        ' bind under the spelling the SQL uses (T-SQL variable names ignore case, SQLite's do not)
        Dim done As New HashSet(Of String)(StringComparer.Ordinal)
        For Each m As Match In Regex.Matches(sql, "@\w+")
            Dim v As Object = Nothing
            If done.Add(m.Value) AndAlso vars.TryGetValue(m.Value, v) Then cmd.Parameters.AddWithValue(m.Value, If(v, DBNull.Value))
        Next
    End Sub

    ''' <summary>Value of an expression (SELECT expr).</summary>
    Private Function Evaluate(expr As String, p As MaskedSql, vars As Dictionary(Of String, Object)) As Object
        expr = expr.Trim()
        If expr.Length = 0 Then Return DBNull.Value
        Dim sqlite = "SELECT " & p.Restore(Translate(expr, MainDb))
        Using cmd = Conn.CreateCommand()
            cmd.CommandText = sqlite
            BindVariables(cmd, sqlite, vars)
            Dim v = cmd.ExecuteScalar()
            Return If(v, DBNull.Value)
        End Using
    End Function

    ' ======================== procedures ========================

    ''' <summary>CREATE PROCEDURE name @a INT, @b NVARCHAR(50) AS [BEGIN] ... [END] -> row in __procedures.</summary>
    Private Sub CreateProcedure(p As MaskedSql)
        Dim m = Regex.Match(p.Text, "^\s*CREATE\s+PROC(EDURE)?\s+(?<name>[\w.\[\]]+)\s*(?<params>.*?)\bAS\b(?<body>.*)$", RO)
        If Not m.Success Then Throw New SqlStubException("Incorrect syntax near 'PROCEDURE'.")
        Dim body = m.Groups("body").Value.Trim()
        Dim bm = Regex.Match(body, "^BEGIN\b(?<inner>.*)\bEND\s*;?\s*$", RO)
        If bm.Success Then body = bm.Groups("inner").Value.Trim()
        ' Only the parameter names are kept. Types, defaults such as "@a INT = 5" and OUTPUT are
        ' dropped, so every declared parameter must be passed. SQL Server, by contrast, lets a
        ' caller leave out a parameter that has a default.
        Dim names = Regex.Matches(m.Groups("params").Value, "@\w+").Select(Function(x) x.Value)
        Exec("CREATE TABLE IF NOT EXISTS main.__procedures(name TEXT PRIMARY KEY COLLATE NOCASE, params TEXT, body TEXT)")
        Using cmd = Conn.CreateCommand()
            ' The body is stored as text, so its syntax errors surface only at EXEC, while SQL
            ' Server rejects them at CREATE. INSERT OR REPLACE also lets a second CREATE PROCEDURE
            ' of an existing name overwrite it silently, where SQL Server fails with error 2714.
            cmd.CommandText = "INSERT OR REPLACE INTO main.__procedures(name, params, body) VALUES(@n, @p, @b)"
            cmd.Parameters.AddWithValue("@n", ProcName(m.Groups("name").Value))
            cmd.Parameters.AddWithValue("@p", String.Join(vbLf, names))
            cmd.Parameters.AddWithValue("@b", p.Restore(body))
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Private Shared Function ProcName(full As String) As String
        Dim parts = full.Split("."c).Select(Function(x) Unquote(x.Trim())).Where(Function(x) x.Length > 0).ToList()
        Return parts(parts.Count - 1)
    End Function

    ''' <summary>Runs a stored procedure: sp_databases or one from __procedures.</summary>
    Public Sub CallProcedure(fullName As String, args As List(Of KeyValuePair(Of String, Object)), sink As IResultSink)
        Dim name = ProcName(fullName)
        If name.Equals("sp_databases", StringComparison.OrdinalIgnoreCase) Then
            sink.ProcEnter()
            sink.Result(DatabasesResult())
            sink.StatementDone(DatabaseNames(DataDir).Count, True)
            sink.ProcExit()
            Return
        End If
        Dim paramText As String = Nothing
        Dim body As String = Nothing
        If HasTable("__procedures") Then
            Using cmd = Conn.CreateCommand()
                cmd.CommandText = "SELECT params, body FROM main.__procedures WHERE name = @n COLLATE NOCASE"
                cmd.Parameters.AddWithValue("@n", name)
                Using r = cmd.ExecuteReader()
                    If r.Read() Then
                        paramText = r.GetString(0)
                        body = r.GetString(1)
                    End If
                End Using
            End Using
        End If
        If body Is Nothing Then Throw New SqlStubException("Could not find stored procedure '" & name & "'.", 2812)

        Dim declared = paramText.Split(ControlChars.Lf).Where(Function(x) x.Length > 0).ToList()
        Dim vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim position = 0
        For Each a In args
            ' Positional and named arguments are accepted in any order, and a parameter passed
            ' twice just keeps its last value. SQL Server rejects a positional argument after a
            ' named one (error 119) and a duplicate parameter (error 8143).
            If String.IsNullOrEmpty(a.Key) Then
                If position >= declared.Count Then Throw New SqlStubException("Procedure or function " & name & " has too many arguments specified.", 8144)
                vars(declared(position)) = a.Value
                position += 1
            Else
                Dim key = If(a.Key.StartsWith("@"), a.Key, "@" & a.Key)
                If Not declared.Contains(key, StringComparer.OrdinalIgnoreCase) Then
                    Throw New SqlStubException(key & " is not a parameter for procedure " & name & ".", 8145)
                End If
                vars(key) = a.Value
            End If
        Next
        For Each d In declared
            If Not vars.ContainsKey(d) Then
                Throw New SqlStubException("Procedure or function '" & name & "' expects parameter '" & d & "', which was not supplied.", 201)
            End If
        Next
        sink.ProcEnter()
        Try
            ExecuteBatch(body, vars, sink)
        Finally
            sink.ProcExit()
        End Try
    End Sub

    Private Function DatabasesResult() As ResultSet
        Dim rs As New ResultSet()
        rs.Columns.Add(New ColumnInfo With {.Name = "DATABASE_NAME", .Kind = ColKind.Str})
        rs.Columns.Add(New ColumnInfo With {.Name = "DATABASE_SIZE", .Kind = ColKind.Int})
        rs.Columns.Add(New ColumnInfo With {.Name = "REMARKS", .Kind = ColKind.Str})
        For Each n In DatabaseNames(DataDir)
            Dim size = New FileInfo(Path.Combine(DataDir, n & ".db")).Length \ 1024
            rs.Rows.Add({n, CLng(size), DBNull.Value})
        Next
        Return rs
    End Function

    ' ======================== result typing ========================

    Private Function ReadResult(r As SqliteDataReader) As ResultSet
        Dim n = r.FieldCount
        Dim decl(n - 1) As String
        For i = 0 To n - 1
            Try
                decl(i) = r.GetDataTypeName(i).ToUpperInvariant().Replace("[", "").Replace("]", "").Replace("""", "").Trim()
            Catch
                decl(i) = ""
            End Try
        Next
        ' base columns of DECIMAL/NUMERIC results (for precision and scale)
        Dim baseCols(n - 1) As String
        If decl.Any(Function(d) d = "DECIMAL" OrElse d = "NUMERIC") Then
            Try
                Dim st = r.GetSchemaTable()
                For i = 0 To n - 1
                    Dim row = st.Rows(i)
                    If Not IsDBNull(row("BaseTableName")) AndAlso Not IsDBNull(row("BaseColumnName")) Then
                        baseCols(i) = If(TryCast(row("BaseCatalogName"), String), "main") & ChrW(0) & CStr(row("BaseTableName")) & ChrW(0) & CStr(row("BaseColumnName"))
                    End If
                Next
            Catch
            End Try
        End If
        Dim names(n - 1) As String
        For i = 0 To n - 1
            names(i) = r.GetName(i)
        Next
        Dim raw As New List(Of Object())
        While r.Read()
            Dim vals(n - 1) As Object
            For i = 0 To n - 1
                vals(i) = r.GetValue(i)
            Next
            raw.Add(vals)
        End While
        r.Close()

        Dim rs As New ResultSet()
        For i = 0 To n - 1
            Dim c As New ColumnInfo With {.Name = names(i)}
            Dim d = decl(i)
            Dim idx = i
            Select Case d
                Case "INT"
                    c.Kind = ColKind.Int
                    If raw.Any(Function(v) TypeOf v(idx) Is Long AndAlso (CLng(v(idx)) > Integer.MaxValue OrElse CLng(v(idx)) < Integer.MinValue)) Then c.Kind = ColKind.BigInt
                Case "SMALLINT" : c.Kind = ColKind.SmallInt
                Case "TINYINT" : c.Kind = ColKind.TinyInt
                Case "BIGINT" : c.Kind = ColKind.BigInt
                Case "BIT" : c.Kind = ColKind.Bit
                Case "FLOAT" : c.Kind = ColKind.Float
                Case "DECIMAL", "NUMERIC"
                    c.Kind = ColKind.Dec
                    SetDecimalSize(c, baseCols(i), raw, i)
                Case "DATETIME" : c.Kind = ColKind.DateTime
                Case "VARCHAR", "NVARCHAR" : c.Kind = ColKind.Str
                Case Else
                    ' INTEGER / REAL / TEXT / BLOB are what SQLite also reports for expressions: look at the values
                    InferKind(c, d, raw, i)
            End Select
            rs.Columns.Add(c)
        Next
        For Each vals In raw
            For i = 0 To n - 1
                vals(i) = Convert(vals(i), rs.Columns(i))
            Next
            rs.Rows.Add(vals)
        Next
        For i = 0 To n - 1
            Dim idx = i
            If rs.Columns(i).Kind = ColKind.Str AndAlso (decl(i) = "TEXT" OrElse
                rs.Rows.Any(Function(v) TypeOf v(idx) Is String AndAlso CStr(v(idx)).Length > 4000)) Then
                rs.Columns(i).Plp = True
            End If
        Next
        Return rs
    End Function

    Private Shared Sub InferKind(c As ColumnInfo, decl As String, raw As List(Of Object()), i As Integer)
        Dim hasText = False, hasReal = False, hasInt = False, big = False
        For Each v In raw
            Dim x = v(i)
            If TypeOf x Is Long Then
                hasInt = True
                Dim l = CLng(x)
                If l > Integer.MaxValue OrElse l < Integer.MinValue Then big = True
            ElseIf TypeOf x Is Double Then
                hasReal = True
            ElseIf TypeOf x Is String Then
                hasText = True
            End If
        Next
        If hasText Then
            c.Kind = ColKind.Str
        ElseIf hasReal Then
            c.Kind = ColKind.Float
        ElseIf hasInt Then
            c.Kind = If(big, ColKind.BigInt, ColKind.Int)
        ElseIf decl = "INTEGER" Then
            c.Kind = ColKind.Int
        ElseIf decl = "REAL" Then
            c.Kind = ColKind.Float
        Else
            c.Kind = ColKind.Str
        End If
    End Sub

    Private Sub SetDecimalSize(c As ColumnInfo, baseCol As String, raw As List(Of Object()), i As Integer)
        Dim typeText As String = Nothing
        If baseCol IsNot Nothing Then
            If Not _decimalTypes.TryGetValue(baseCol, typeText) Then
                Dim f = baseCol.Split(ChrW(0))
                Try
                    Using cmd = Conn.CreateCommand()
                        cmd.CommandText = "SELECT type FROM pragma_table_info(@t, @s) WHERE name = @c"
                        cmd.Parameters.AddWithValue("@t", f(1))
                        cmd.Parameters.AddWithValue("@s", f(0))
                        cmd.Parameters.AddWithValue("@c", f(2))
                        typeText = TryCast(cmd.ExecuteScalar(), String)
                    End Using
                Catch
                End Try
                _decimalTypes(baseCol) = typeText
            End If
        End If
        Dim m = If(typeText Is Nothing, Match.Empty, Regex.Match(typeText, "\(\s*(\d+)\s*(,\s*(\d+))?\s*\)"))
        If m.Success Then
            c.Precision = CByte(Math.Min(38, Math.Max(1, Integer.Parse(m.Groups(1).Value))))
            c.Scale = CByte(If(m.Groups(3).Success, Math.Min(CInt(c.Precision), Integer.Parse(m.Groups(3).Value)), 0))
        Else
            ' unknown size: enough digits for the values
            Dim scale = 0
            For Each v In raw
                If TypeOf v(i) Is Double Then
                    Dim s = CDbl(v(i)).ToString("R", Inv)
                    Dim dot = s.IndexOf("."c)
                    If dot >= 0 AndAlso Not s.Contains("E") Then scale = Math.Max(scale, s.Length - dot - 1)
                End If
            Next
            c.Precision = 38
            c.Scale = CByte(Math.Min(scale, 10))
        End If
    End Sub

    Private Shared ReadOnly DateFormats As String() = {
        "yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm", "yyyy-MM-dd HH:mm:ss.FFFFFFF",
        "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyyMMdd"}

    ''' <summary>Converts a SQLite value to what the column kind sends.</summary>
    Private Shared Function Convert(v As Object, c As ColumnInfo) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Try
            Select Case c.Kind
                Case ColKind.TinyInt, ColKind.SmallInt, ColKind.Int, ColKind.BigInt
                    If TypeOf v Is Long Then Return v
                    If TypeOf v Is Double Then Return CLng(Math.Truncate(CDbl(v)))
                    If TypeOf v Is String Then Return Long.Parse(CStr(v).Trim(), Inv)
                Case ColKind.Bit
                    If TypeOf v Is Long Then Return CLng(v) <> 0
                    If TypeOf v Is Double Then Return CDbl(v) <> 0
                    If TypeOf v Is String Then
                        Dim s = CStr(v).Trim()
                        If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
                        If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
                        Return Double.Parse(s, Inv) <> 0
                    End If
                Case ColKind.Float
                    If TypeOf v Is Long Then Return CDbl(CLng(v))
                    If TypeOf v Is Double Then Return v
                    If TypeOf v Is String Then Return Double.Parse(CStr(v), Inv)
                Case ColKind.Dec
                    If TypeOf v Is Long Then Return CDec(CLng(v))
                    If TypeOf v Is Double Then Return CDec(CDbl(v))
                    If TypeOf v Is String Then Return Decimal.Parse(CStr(v), NumberStyles.Float, Inv)
                Case ColKind.DateTime
                    If TypeOf v Is String Then
                        Dim s = CStr(v).Trim()
                        Dim d As Date
                        If Date.TryParseExact(s, DateFormats, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
                        If Date.TryParse(s, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
                        ' A string that no format parses becomes NULL. SQL Server instead fails
                        ' with a conversion error when reading such a date.
                        Return DBNull.Value
                    End If
                Case Else
                    If TypeOf v Is String Then Return v
                    If TypeOf v Is Long Then Return CLng(v).ToString(Inv)
                    If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
            End Select
        Catch ex As Exception
            Throw New SqlStubException("Conversion failed when converting the value '" & v.ToString() & "' of column '" & c.Name & "' to " & c.Kind.ToString().ToLowerInvariant() & ".", 245)
        End Try
        Throw New SqlStubException("Conversion failed for column '" & c.Name & "'.", 245)
    End Function
End Class
