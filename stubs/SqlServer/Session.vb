' Stand-in for Microsoft SQL Server used for runs and tests: one client connection (PRELOGIN, LOGIN7, SQL batch, RPC, attention).
Imports System.IO
Imports System.Net.Sockets
Imports System.Text

''' <summary>Writes what the engine produces as TDS tokens.</summary>
Friend Class TdsSink
    Implements IResultSink

    Public ReadOnly W As TokenWriter
    Public ReadOnly IsRpc As Boolean
    Public Depth As Integer

    Public Sub New(w As TokenWriter, isRpc As Boolean)
        Me.W = w
        Me.IsRpc = isRpc
    End Sub

    Public Sub Result(rs As ResultSet) Implements IResultSink.Result
        W.ColMetadata(rs.Columns)
        For Each row In rs.Rows
            W.Row(rs.Columns, row)
        Next
    End Sub

    Public Sub StatementDone(count As Long?, isSelect As Boolean) Implements IResultSink.StatementDone
        Dim token = If(Depth > 0 OrElse IsRpc, TokenWriter.DONEINPROC_TOKEN, TokenWriter.DONE_TOKEN)
        Dim status As Integer = TokenWriter.ST_MORE
        If count.HasValue Then status = status Or TokenWriter.ST_COUNT
        ' Every statement other than a SELECT is reported with command code 0xC3, while SQL Server
        ' sends a distinct code for each statement kind, such as UPDATE or DELETE.
        W.Done(token, status, If(isSelect, &HC1, &HC3), If(count, 0L))
    End Sub

    Public Sub ProcEnter() Implements IResultSink.ProcEnter
        Depth += 1
    End Sub

    Public Sub ProcExit() Implements IResultSink.ProcExit
        Depth -= 1
        If Depth = 0 AndAlso Not IsRpc Then
            W.ReturnStatus(0)
            W.Done(TokenWriter.DONEPROC_TOKEN, TokenWriter.ST_MORE, 0, 0)
        End If
    End Sub
End Class

Friend Class Session
    Private ReadOnly _client As TcpClient
    Private ReadOnly _opts As Options
    Private _tds As TdsStream
    Private _engine As Engine

    Private Const MSG_BATCH As Byte = 1
    Private Const MSG_RPC As Byte = 3
    Private Const MSG_REPLY As Byte = 4
    Private Const MSG_ATTENTION As Byte = 6
    Private Const MSG_LOGIN7 As Byte = &H10
    Private Const MSG_PRELOGIN As Byte = &H12

    Public Sub New(client As TcpClient, opts As Options)
        _client = client
        _opts = opts
    End Sub

    Public Sub Run()
        Try
            _client.NoDelay = True
            _tds = New TdsStream(_client.GetStream())
            Do
                Dim msgType As Byte
                Dim data = _tds.ReadMessage(msgType)
                If data Is Nothing Then Exit Do
                Select Case msgType
                    Case MSG_PRELOGIN : PreLogin()
                    Case MSG_LOGIN7
                        If Not Login(data) Then Exit Do
                    Case MSG_BATCH : SqlBatch(data)
                    Case MSG_RPC : Rpc(data)
                    ' Requests are handled one at a time on this thread, so an attention can only
                    ' arrive after the previous reply; it is acknowledged without cancelling
                    ' anything, whereas SQL Server stops the running request.
                    Case MSG_ATTENTION
                        Dim w As New TokenWriter()
                        w.Done(TokenWriter.DONE_TOKEN, TokenWriter.ST_ATTN, 0, 0)
                        _tds.SendMessage(MSG_REPLY, w.ToArray())
                    Case Else
                        Dim w As New TokenWriter()
                        w.ErrorToken(50000, 1, 16, "Unsupported TDS message type 0x" & msgType.ToString("X2") & ".")
                        w.Done(TokenWriter.DONE_TOKEN, TokenWriter.ST_ERROR, 0, 0)
                        _tds.SendMessage(MSG_REPLY, w.ToArray())
                End Select
            Loop
        Catch ex As IOException
        Catch ex As SocketException
        Catch ex As Exception
            Console.Error.WriteLine("connection error: " & ex.ToString())
        Finally
            If _engine IsNot Nothing Then _engine.Dispose()
            _client.Close()
        End Try
    End Sub

    Private Sub PreLogin()
        Dim ms As New MemoryStream()
        ' option table: token, offset (BE), length (BE); data follows after 0xFF
        Dim opts As (tok As Byte, data As Byte())() = {
            (CByte(0), New Byte() {11, 0, &H8, &H34, 0, 0}),   ' VERSION
            (CByte(1), New Byte() {2}),                         ' ENCRYPTION: not supported
            (CByte(2), New Byte() {0}),                         ' INSTOPT
            (CByte(3), New Byte() {}),                          ' THREADID
            (CByte(4), New Byte() {0})}                         ' MARS off
        ' ENCRYPTION is answered with 2 (not supported), so clients that require encryption fail
        ' here, while SQL Server can encrypt at least the login.
        Dim offset = opts.Length * 5 + 1
        For Each o In opts
            ms.WriteByte(o.tok)
            ms.WriteByte(CByte(offset >> 8)) : ms.WriteByte(CByte(offset And &HFF))
            ms.WriteByte(CByte(o.data.Length >> 8)) : ms.WriteByte(CByte(o.data.Length And &HFF))
            offset += o.data.Length
        Next
        ms.WriteByte(&HFF)
        For Each o In opts
            ms.Write(o.data, 0, o.data.Length)
        Next
        _tds.SendMessage(MSG_REPLY, ms.ToArray())
    End Sub

    Private Function Login(data As Byte()) As Boolean
        Dim r As New PayloadReader(data)
        Dim field = Function(k As Integer) As String
                        Dim off = BitConverter.ToUInt16(data, 36 + k * 4)
                        Dim len = BitConverter.ToUInt16(data, 38 + k * 4)
                        If len = 0 OrElse off + len * 2 > data.Length Then Return ""
                        Return Encoding.Unicode.GetString(data, off, len * 2)
                    End Function
        Dim requestedSize = BitConverter.ToInt32(data, 8)
        Dim user = field(1)
        Dim pwOff = BitConverter.ToUInt16(data, 44)
        Dim pwLen = BitConverter.ToUInt16(data, 46)
        Dim pwBytes(pwLen * 2 - 1) As Byte
        For i = 0 To pwLen * 2 - 1
            Dim x = data(pwOff + i) Xor &HA5
            pwBytes(i) = CByte(((x << 4) And &HF0) Or (x >> 4))
        Next
        Dim password = Encoding.Unicode.GetString(pwBytes)
        Dim database = field(8)

        Dim w As New TokenWriter()
        ' Only the login sa is accepted, with the password given on the command line, while SQL
        ' Server checks any login it has defined.
        If Not user.Equals("sa", StringComparison.OrdinalIgnoreCase) OrElse password <> _opts.Password Then
            w.ErrorToken(18456, 1, 14, "Login failed for user '" & user & "'.")
            w.Done(TokenWriter.DONE_TOKEN, TokenWriter.ST_ERROR, 0, 0)
            _tds.SendMessage(MSG_REPLY, w.ToArray())
            Return False
        End If
        Dim names = Engine.DatabaseNames(_opts.DataDir)
        If database.Length = 0 Then
            database = If(names.FirstOrDefault(Function(n) n.Equals("SCHAUM_IID", StringComparison.OrdinalIgnoreCase)), names.FirstOrDefault())
            If database Is Nothing Then database = "master"
        Else
            Dim found = names.FirstOrDefault(Function(n) n.Equals(database, StringComparison.OrdinalIgnoreCase))
            If found Is Nothing Then
                w.ErrorToken(4060, 1, 11, "Cannot open database """ & database & """ requested by the login. The login failed.")
                w.Done(TokenWriter.DONE_TOKEN, TokenWriter.ST_ERROR, 0, 0)
                _tds.SendMessage(MSG_REPLY, w.ToArray())
                Return False
            End If
            database = found
        End If
        Try
            _engine = New Engine(_opts.DataDir, database)
        Catch ex As Exception
            w.ErrorToken(4060, 1, 11, "Cannot open database """ & database & """ requested by the login. " & ex.Message)
            w.Done(TokenWriter.DONE_TOKEN, TokenWriter.ST_ERROR, 0, 0)
            _tds.SendMessage(MSG_REPLY, w.ToArray())
            Return False
        End Try
        Dim size = If(requestedSize >= 512 AndAlso requestedSize <= 32767, requestedSize, 8000)
        w.EnvChange(1, database, "master")
        w.EnvChangeBytes(7, TokenWriter.Collation, New Byte() {})
        w.EnvChange(2, "us_english", "")
        w.LoginAck()
        w.EnvChange(4, size.ToString(), "4096")
        w.Done(TokenWriter.DONE_TOKEN, 0, 0, 0)
        _tds.SendMessage(MSG_REPLY, w.ToArray())
        _tds.PacketSize = size
        Return True
    End Function

    Private Shared Sub WriteError(w As TokenWriter, ex As Exception)
        Dim number = 50000
        Dim msg = ex.Message
        Dim se = TryCast(ex, SqlStubException)
        If se IsNot Nothing Then number = se.Number
        Dim le = TryCast(ex, Microsoft.Data.Sqlite.SqliteException)
        If le IsNot Nothing Then
            ' "SQLite Error 1: 'no such table: X'." -> "no such table: X"
            Dim m = System.Text.RegularExpressions.Regex.Match(msg, "^SQLite Error \d+: '(.*)'\.?$", System.Text.RegularExpressions.RegexOptions.Singleline)
            If m.Success Then msg = m.Groups(1).Value
        End If
        w.ErrorToken(number, 1, 16, msg)
    End Sub

    Private Sub NotLoggedIn(w As TokenWriter)
        w.ErrorToken(50000, 1, 16, "Not logged in.")
        w.Done(TokenWriter.DONE_TOKEN, TokenWriter.ST_ERROR, 0, 0)
        _tds.SendMessage(MSG_REPLY, w.ToArray())
    End Sub

    Private Sub SqlBatch(data As Byte())
        Dim w As New TokenWriter()
        If _engine Is Nothing Then NotLoggedIn(w) : Return
        Dim r As New PayloadReader(data)
        r.SkipAllHeaders()
        Dim sql = Encoding.Unicode.GetString(data, r.Pos, r.Remaining - (r.Remaining Mod 2))
        Dim sink As New TdsSink(w, False)
        Try
            _engine.ExecuteBatch(sql, New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase), sink)
            If w.LastDonePos >= 0 AndAlso w.LastDoneToken = TokenWriter.DONE_TOKEN Then
                w.ClearLastMore()
            Else
                w.Done(TokenWriter.DONE_TOKEN, 0, 0, 0)
            End If
        Catch ex As Exception
            ' Any exception ends the rest of the batch, while SQL Server carries on after many
            ' statement-level errors.
            WriteError(w, ex)
            w.Done(TokenWriter.DONE_TOKEN, TokenWriter.ST_ERROR, 0, 0)
        End Try
        _tds.SendMessage(MSG_REPLY, w.ToArray())
    End Sub

    Private Sub Rpc(data As Byte())
        Dim w As New TokenWriter()
        If _engine Is Nothing Then NotLoggedIn(w) : Return
        Dim r As New PayloadReader(data)
        r.SkipAllHeaders()
        Try
            ' Of the procedure ids only 10 is recognised, while SQL Server also accepts others
            ' such as sp_prepare and sp_execute.
            Dim nameLen = r.U16()
            ' a procedure id instead of a name: 10 is sp_executesql
            Dim name = If(nameLen = &HFFFF, If(r.U16() = 10, "sp_executesql", "?"), r.Unicode(nameLen))
            r.U16() ' option flags
            Dim pars As New List(Of KeyValuePair(Of String, Object))
            While r.Remaining > 0
                Dim pname = r.BVarchar()
                ' The status flags are skipped, so output parameters are never sent back as
                ' RETURNVALUE tokens as SQL Server would send them.
                r.B() ' status flags
                pars.Add(New KeyValuePair(Of String, Object)(pname, r.TypedValue()))
            End While
            Dim sink As New TdsSink(w, True)
            If name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then
                Dim stmt As String = Nothing
                Dim vars As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                Dim unnamed = 0
                For Each p In pars
                    If p.Key.Length = 0 OrElse p.Key.Equals("@stmt", StringComparison.OrdinalIgnoreCase) OrElse p.Key.Equals("@params", StringComparison.OrdinalIgnoreCase) Then
                        If unnamed = 0 Then stmt = TryCast(p.Value, String)
                        unnamed += 1
                    Else
                        vars(If(p.Key.StartsWith("@"), p.Key, "@" & p.Key)) = p.Value
                    End If
                Next
                If stmt Is Nothing Then Throw New SqlStubException("Procedure expects parameter '@statement' of type 'ntext/nchar/nvarchar'.", 214)
                _engine.ExecuteBatch(stmt, vars, sink)
            Else
                _engine.CallProcedure(name, pars, sink)
            End If
            ' Here, as in ProcExit, the return status is always 0, while SQL Server sends the
            ' procedure's RETURN value.
            w.ReturnStatus(0)
            w.Done(TokenWriter.DONEPROC_TOKEN, 0, 0, 0)
        Catch ex As Exception
            WriteError(w, ex)
            w.Done(TokenWriter.DONEPROC_TOKEN, TokenWriter.ST_ERROR, 0, 0)
        End Try
        _tds.SendMessage(MSG_REPLY, w.ToArray())
    End Sub
End Class
