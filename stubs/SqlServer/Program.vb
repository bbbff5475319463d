' Stand-in for Microsoft SQL Server used for runs and tests: command line, database scripts and the TCP listener.
'
'   dotnet SqlServer.dll --port 1433 --password <pw> --data <folder> [--script NAME=path/to/script.sql]...
'
' Each database is one SQLite file <folder>/<NAME>.db; the SQL goes to SQLite through Microsoft.Data.Sqlite.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Friend Class Options
    Public Port As Integer = 1433
    Public Password As String = ""
    Public DataDir As String = "data"
    Public Scripts As New List(Of KeyValuePair(Of String, String))
End Class

Module Program
    Function Main(args As String()) As Integer
        Dim opts As New Options()
        Dim i = 0
        While i < args.Length
            Dim a = args(i)
            Dim v = If(i + 1 < args.Length, args(i + 1), Nothing)
            Select Case a
                Case "--port" : opts.Port = Integer.Parse(v) : i += 1
                Case "--password" : opts.Password = v : i += 1
                Case "--data" : opts.DataDir = v : i += 1
                Case "--script"
                    Dim eq = If(v, "").IndexOf("="c)
                    If eq <= 0 Then Console.Error.WriteLine("--script needs NAME=FILE") : Return 2
                    opts.Scripts.Add(New KeyValuePair(Of String, String)(v.Substring(0, eq), v.Substring(eq + 1)))
                    i += 1
                Case Else
                    Console.Error.WriteLine("unknown argument: " & a)
                    Console.Error.WriteLine("usage: SqlServer --port N --password PW --data FOLDER [--script NAME=FILE]...")
                    Return 2
            End Select
            i += 1
        End While
        opts.DataDir = Path.GetFullPath(opts.DataDir)
        Directory.CreateDirectory(opts.DataDir)

        Try
            RunScripts(opts)
        Catch ex As Exception
            Console.Error.WriteLine("script setup failed: " & ex.Message)
            Return 1
        End Try

        ' Binds only to the loopback address, so only clients on the same machine can connect,
        ' whereas SQL Server's TCP listener can be set to accept connections on every address.
        Dim listener As New TcpListener(IPAddress.Loopback, opts.Port)
        listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & opts.Port)
        Console.Out.Flush()
        Do
            Dim client = listener.AcceptTcpClient()
            Dim s As New Session(client, opts)
            Dim t As New Thread(AddressOf s.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Creates the databases that do not exist yet and runs their scripts (batches split at GO).</summary>
    Private Sub RunScripts(opts As Options)
        Dim pending As New List(Of KeyValuePair(Of String, String))
        For Each s In opts.Scripts
            Dim dbFile = Path.Combine(opts.DataDir, s.Key & ".db")
            If File.Exists(dbFile) Then Continue For
            If Not File.Exists(s.Value) Then Throw New FileNotFoundException("script not found: " & s.Value)
            ' create all new files first so that every script sees the other databases attached
            Using c As New Microsoft.Data.Sqlite.SqliteConnection("Data Source=" & dbFile & ";Pooling=False")
                c.Open()
                Using cmd = c.CreateCommand()
                    cmd.CommandText = "PRAGMA user_version = 1"
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            pending.Add(s)
        Next
        For Each s In pending
            Dim script = File.ReadAllText(s.Value)
            Dim errors = 0
            Using eng As New Engine(opts.DataDir, s.Key)
                Dim n = 0
                For Each batch In SplitGo(script)
                    n += 1
                    Try
                        eng.ExecuteBatch(batch, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), New NullSink())
                    Catch ex As Exception
                        errors += 1
                        Dim firstLine = batch.Trim().Split(ControlChars.Lf)(0).Trim()
                        Console.Error.WriteLine("script " & s.Key & " batch " & n & " (" & firstLine & "): " & ex.Message)
                    End Try
                Next
            End Using
            Console.Error.WriteLine("database " & s.Key & " created from " & s.Value & If(errors > 0, " with " & errors & " error(s)", ""))
        Next
    End Sub
End Module
