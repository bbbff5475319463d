' Stand-in for Microsoft SQL Server used for runs and tests: TDS packets, token writer and parameter reader.
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

''' <summary>Kinds of result columns this server sends.</summary>
Friend Enum ColKind
    TinyInt
    SmallInt
    Int
    BigInt
    Bit
    Float
    Dec
    Str
    DateTime
End Enum

Friend Class ColumnInfo
    Public Name As String
    Public Kind As ColKind
    Public Precision As Byte = 18
    Public Scale As Byte = 0
    Public Plp As Boolean
End Class

''' <summary>A buffered result set: values are Long, Double, Decimal, String, Date, Boolean or DBNull.</summary>
Friend Class ResultSet
    Public Columns As New List(Of ColumnInfo)
    Public Rows As New List(Of Object())
End Class

''' <summary>Reads and writes TDS packets on one socket.</summary>
Friend Class TdsStream
    Private ReadOnly _s As NetworkStream
    Public PacketSize As Integer = 4096

    Public Sub New(s As NetworkStream)
        _s = s
    End Sub

    Private Function ReadExact(buf As Byte(), count As Integer) As Boolean
        Dim got = 0
        While got < count
            Dim n = _s.Read(buf, got, count - got)
            If n <= 0 Then Return False
            got += n
        End While
        Return True
    End Function

    ''' <summary>Reads one whole message (all packets up to EOM). Returns Nothing when the peer closed.</summary>
    Public Function ReadMessage(ByRef msgType As Byte) As Byte()
        Dim ms As New MemoryStream()
        Dim first = True
        Do
            Dim hdr(7) As Byte
            If Not ReadExact(hdr, 8) Then Return Nothing
            Dim len = (CInt(hdr(2)) << 8) Or hdr(3)
            If len < 8 Then Return Nothing
            Dim body(len - 9) As Byte
            If len > 8 AndAlso Not ReadExact(body, len - 8) Then Return Nothing
            If first Then msgType = hdr(0) : first = False
            ms.Write(body, 0, body.Length)
            ' Only the end-of-message bit is read, so a RESETCONNECTION bit is ignored and session
            ' state is not reset as SQL Server would reset it.
            If (hdr(1) And 1) <> 0 Then Exit Do
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Sends a message split into packets of the negotiated size.</summary>
    Public Sub SendMessage(msgType As Byte, data As Byte())
        Dim maxBody = Math.Max(512, PacketSize) - 8
        Dim pos = 0
        Dim id As Byte = 1
        Do
            Dim n = Math.Min(maxBody, data.Length - pos)
            Dim last = (pos + n >= data.Length)
            Dim pkt(n + 7) As Byte
            pkt(0) = msgType
            pkt(1) = CByte(If(last, 1, 0))
            pkt(2) = CByte((n + 8) >> 8)
            pkt(3) = CByte((n + 8) And &HFF)
            pkt(4) = 0
            ' Every packet carries SPID 52, so all sessions report the same SPID, while SQL Server
            ' gives each session its own.
            pkt(5) = 52
            pkt(6) = id
            pkt(7) = 0
            Buffer.BlockCopy(data, pos, pkt, 8, n)
            _s.Write(pkt, 0, pkt.Length)
            id = CByte((id + 1) Mod 256)
            pos += n
            If last Then Exit Do
        Loop
        _s.Flush()
    End Sub
End Class

''' <summary>Builds a token stream (little endian) for one response message.</summary>
Friend Class TokenWriter
    Public ReadOnly Ms As New MemoryStream()
    Private ReadOnly W As New BinaryWriter(Ms)
    ''' <summary>Position of the status word of the last DONE-kind token, its token byte.</summary>
    Public LastDonePos As Long = -1
    Public LastDoneToken As Byte

    ' SQL_Latin1_General_CP1_CI_AS
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Const DONE_TOKEN As Byte = &HFD
    Public Const DONEPROC_TOKEN As Byte = &HFE
    Public Const DONEINPROC_TOKEN As Byte = &HFF
    Public Const ST_MORE As UShort = &H1
    Public Const ST_ERROR As UShort = &H2
    Public Const ST_COUNT As UShort = &H10
    Public Const ST_ATTN As UShort = &H20

    Public Sub B(v As Byte)
        W.Write(v)
    End Sub
    Public Sub U16(v As Integer)
        W.Write(CUShort(v And &HFFFF))
    End Sub
    Public Sub I32(v As Integer)
        W.Write(v)
    End Sub
    Public Sub Bytes(v As Byte())
        W.Write(v)
    End Sub

    Public Sub BVarchar(s As String)
        If s Is Nothing Then s = ""
        If s.Length > 255 Then s = s.Substring(0, 255)
        W.Write(CByte(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVarchar(s As String)
        If s Is Nothing Then s = ""
        W.Write(CUShort(s.Length))
        W.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    ''' <summary>ENVCHANGE with B_VARCHAR values (database, language, packet size).</summary>
    Public Sub EnvChange(kind As Byte, newValue As String, oldValue As String)
        Dim len = 1 + 1 + newValue.Length * 2 + 1 + oldValue.Length * 2
        B(&HE3) : U16(len) : B(kind) : BVarchar(newValue) : BVarchar(oldValue)
    End Sub

    ''' <summary>ENVCHANGE with B_VARBYTE values (collation).</summary>
    Public Sub EnvChangeBytes(kind As Byte, newValue As Byte(), oldValue As Byte())
        Dim len = 1 + 1 + newValue.Length + 1 + oldValue.Length
        B(&HE3) : U16(len) : B(kind)
        B(CByte(newValue.Length)) : Bytes(newValue)
        B(CByte(oldValue.Length)) : Bytes(oldValue)
    End Sub

    Public Sub LoginAck()
        Dim prog = "Microsoft SQL Server"
        Dim len = 1 + 4 + 1 + prog.Length * 2 + 4
        B(&HAD) : U16(len)
        B(1)                                ' interface: SQL_TSQL
        ' The same TDS version is answered whatever the client asked for, whereas SQL Server
        ' answers with the lower of the two.
        Bytes({&H74, &H0, &H0, &H4})        ' TDS 7.4, high byte first
        BVarchar(prog)
        Bytes({11, 0, &H8, &H34})           ' 11.0.2100
    End Sub

    Public Sub ErrorToken(number As Integer, state As Byte, cls As Byte, message As String)
        If message Is Nothing Then message = ""
        If message.Length > 4000 Then message = message.Substring(0, 4000)
        ' The server name is always SQLSTUB, the procedure name is empty and the line number is 1,
        ' unlike SQL Server, which reports where the error arose.
        Dim server = "SQLSTUB"
        Dim len = 4 + 1 + 1 + 2 + message.Length * 2 + 1 + server.Length * 2 + 1 + 0 + 4
        B(&HAA) : U16(len)
        I32(number) : B(state) : B(cls)
        UsVarchar(message) : BVarchar(server) : BVarchar("") : I32(1)
    End Sub

    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        B(token)
        LastDonePos = Ms.Position
        LastDoneToken = token
        U16(status) : U16(curCmd) : W.Write(count)
    End Sub

    Public Sub ReturnStatus(v As Integer)
        B(&H79) : I32(v)
    End Sub

    ''' <summary>Clears the MORE bit of the last DONE token written.</summary>
    Public Sub ClearLastMore()
        If LastDonePos < 0 Then Return
        W.Flush()
        Dim buf = Ms.GetBuffer()
        buf(CInt(LastDonePos)) = CByte(buf(CInt(LastDonePos)) And Not ST_MORE)
    End Sub

    Public Function ToArray() As Byte()
        W.Flush()
        Return Ms.ToArray()
    End Function

    ' ---------------- result sets ----------------

    Public Sub ColMetadata(cols As List(Of ColumnInfo))
        B(&H81) : U16(cols.Count)
        For Each c In cols
            I32(0)          ' user type
            ' Every column is flagged nullable whatever its definition, while SQL Server sends
            ' each column's real nullability.
            U16(&H9)        ' nullable, updatable unknown
            Select Case c.Kind
                Case ColKind.TinyInt : B(&H26) : B(1)
                Case ColKind.SmallInt : B(&H26) : B(2)
                Case ColKind.Int : B(&H26) : B(4)
                Case ColKind.BigInt : B(&H26) : B(8)
                Case ColKind.Bit : B(&H68) : B(1)
                Case ColKind.Float : B(&H6D) : B(8)
                Case ColKind.Dec : B(&H6A) : B(DecimalLength(c.Precision)) : B(c.Precision) : B(c.Scale)
                Case ColKind.DateTime : B(&H6F) : B(8)
                Case Else
                    ' Every string column goes out as NVARCHAR(4000) or NVARCHAR(MAX), whatever
                    ' its declared type or length, while SQL Server describes the column as
                    ' declared.
                    B(&HE7) : U16(If(c.Plp, &HFFFF, 8000)) : Bytes(Collation)
            End Select
            BVarchar(c.Name)
        Next
    End Sub

    Public Shared Function DecimalLength(precision As Byte) As Byte
        If precision <= 9 Then Return 5
        If precision <= 19 Then Return 9
        If precision <= 28 Then Return 13
        Return 17
    End Function

    Public Sub Row(cols As List(Of ColumnInfo), values As Object())
        B(&HD1)
        For i = 0 To cols.Count - 1
            Dim c = cols(i)
            Dim v = values(i)
            Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case c.Kind
                Case ColKind.TinyInt, ColKind.SmallInt, ColKind.Int, ColKind.BigInt
                    If isNull Then
                        B(0)
                    Else
                        Dim n = CLng(v)
                        Select Case c.Kind
                            Case ColKind.TinyInt : B(1) : B(CByte(n And &HFF))
                            Case ColKind.SmallInt : B(2) : W.Write(CShort(n))
                            Case ColKind.Int : B(4) : W.Write(CInt(n))
                            Case Else : B(8) : W.Write(n)
                        End Select
                    End If
                Case ColKind.Bit
                    If isNull Then B(0) Else B(1) : B(If(CBool(v), CByte(1), CByte(0)))
                Case ColKind.Float
                    If isNull Then B(0) Else B(8) : W.Write(CDbl(v))
                Case ColKind.Dec
                    If isNull Then B(0) Else WriteDecimalValue(CDec(v), c.Precision, c.Scale)
                Case ColKind.DateTime
                    If isNull Then
                        B(0)
                    Else
                        Dim d = CDate(v)
                        Dim days = CInt((d.Date - New Date(1900, 1, 1)).TotalDays)
                        Dim ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3))
                        If ticks >= 25920000L Then days += 1 : ticks = 0
                        B(8) : W.Write(days) : W.Write(CUInt(ticks))
                    End If
                Case Else
                    If c.Plp Then
                        If isNull Then
                            W.Write(ULong.MaxValue)
                        Else
                            Dim data = Encoding.Unicode.GetBytes(CStr(v))
                            W.Write(CULng(data.Length))
                            If data.Length > 0 Then W.Write(data.Length) : W.Write(data)
                            W.Write(0)
                        End If
                    Else
                        If isNull Then
                            U16(&HFFFF)
                        Else
                            Dim data = Encoding.Unicode.GetBytes(CStr(v))
                            U16(data.Length) : W.Write(data)
                        End If
                    End If
            End Select
        Next
    End Sub

    Private Sub WriteDecimalValue(d As Decimal, precision As Byte, scale As Byte)
        Dim bits = Decimal.GetBits(d)
        Dim neg = (bits(3) And &H80000000) <> 0
        Dim e = (bits(3) >> 16) And &HFF
        Dim m = New BigInteger(CUInt(bits(0))) + (New BigInteger(CUInt(bits(1))) << 32) + (New BigInteger(CUInt(bits(2))) << 64)
        If scale >= e Then
            m *= BigInteger.Pow(10, scale - e)
        Else
            Dim div = BigInteger.Pow(10, e - scale)
            Dim r As BigInteger
            Dim q = BigInteger.DivRem(m, div, r)
            If r * 2 >= div Then q += 1
            m = q
        End If
        Dim len = DecimalLength(precision)
        Dim mag = m.ToByteArray()  ' little endian, may carry a sign byte
        B(len)
        B(If(neg AndAlso Not m.IsZero, CByte(0), CByte(1)))
        For i = 0 To len - 2
            B(If(i < mag.Length, mag(i), CByte(0)))
        Next
    End Sub
End Class

''' <summary>Reads little-endian values from a received message.</summary>
Friend Class PayloadReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return Data.Length - Pos
        End Get
    End Property

    Public Function B() As Byte
        Dim v = Data(Pos) : Pos += 1 : Return v
    End Function
    Public Function U16() As Integer
        Dim v = BitConverter.ToUInt16(Data, Pos) : Pos += 2 : Return v
    End Function
    Public Function I16() As Short
        Dim v = BitConverter.ToInt16(Data, Pos) : Pos += 2 : Return v
    End Function
    Public Function I32() As Integer
        Dim v = BitConverter.ToInt32(Data, Pos) : Pos += 4 : Return v
    End Function
    Public Function U32() As UInteger
        Dim v = BitConverter.ToUInt32(Data, Pos) : Pos += 4 : Return v
    End Function
    Public Function I64() As Long
        Dim v = BitConverter.ToInt64(Data, Pos) : Pos += 8 : Return v
    End Function
    Public Function Take(n As Integer) As Byte()
        Dim v(n - 1) As Byte
        Buffer.BlockCopy(Data, Pos, v, 0, n)
        Pos += n
        Return v
    End Function
    Public Function Unicode(chars As Integer) As String
        Dim s = Encoding.Unicode.GetString(Data, Pos, chars * 2)
        Pos += chars * 2
        Return s
    End Function
    Public Function BVarchar() As String
        Return Unicode(B())
    End Function

    ''' <summary>Skips ALL_HEADERS when present (TDS 7.2 and later).</summary>
    Public Sub SkipAllHeaders()
        If Remaining >= 4 Then
            Dim total = BitConverter.ToInt32(Data, Pos)
            If total >= 4 AndAlso total <= Remaining Then Pos += total
        End If
    End Sub

    ''' <summary>Reads a PLP value (after its type info); Nothing for NULL.</summary>
    Public Function Plp() As Byte()
        Dim total = BitConverter.ToUInt64(Data, Pos) : Pos += 8
        If total = ULong.MaxValue Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim chunk = I32()
            If chunk = 0 Then Exit Do
            ms.Write(Data, Pos, chunk)
            Pos += chunk
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>Reads TYPE_INFO and the value of one RPC parameter; returns the value as a SQLite-ready object.</summary>
    Public Function TypedValue() As Object
        Dim t = B()
        Select Case t
            Case &H1F : Return DBNull.Value                                  ' NULLTYPE
            Case &H26, &H68                                                  ' INTN, BITN
                B()
                Dim n = B()
                Select Case n
                    Case 0 : Return DBNull.Value
                    Case 1 : Return CLng(B())
                    Case 2 : Return CLng(I16())
                    Case 4 : Return CLng(I32())
                    Case Else : Return I64()
                End Select
            Case &H6D                                                        ' FLTN (8 bytes)
                B()
                If B() = 0 Then Return DBNull.Value
                Dim d = BitConverter.ToDouble(Data, Pos) : Pos += 8 : Return d
            Case &H6F                                                        ' DATETIMN (8 bytes)
                B()
                If B() = 0 Then Return DBNull.Value
                Dim days = I32()
                Dim ticks = U32()
                Return DateText(New Date(1900, 1, 1).AddDays(days).AddMilliseconds(Math.Round(ticks / 0.3)))
            Case &H6A, &H6C                                                  ' DECIMALN, NUMERICN
                B()
                B()
                Dim scale = B()
                Dim n = B()
                If n = 0 Then Return DBNull.Value
                Dim sign = B()
                Dim mag = Take(n - 1)
                Dim big = New BigInteger(mag.Concat({CByte(0)}).ToArray())
                ' The value becomes a Double, so digits beyond about 15 significant ones are lost,
                ' while SQL Server keeps the exact decimal.
                Dim v = CDbl(big) / Math.Pow(10, scale)
                Return If(sign = 0, -v, v)
            Case &HE7, &HEF, &HA7                                            ' NVARCHAR, NCHAR, VARCHAR
                Dim maxLen = U16()
                Take(5)
                Dim raw As Byte()
                If maxLen = &HFFFF Then
                    raw = Plp()
                Else
                    Dim n = U16()
                    raw = If(n = &HFFFF, Nothing, Take(n))
                End If
                If raw Is Nothing Then Return DBNull.Value
                If t = &HA7 Then Return Ansi.GetString(raw)
                Return Encoding.Unicode.GetString(raw)
            Case Else
                ' Other types, such as uniqueidentifier, varbinary, date or datetime2, are refused
                ' here, while SQL Server accepts them.
                Throw New NotSupportedException("Parameter data type 0x" & t.ToString("X2") & " is not supported by this server.")
        End Select
    End Function

    Public Shared ReadOnly Ansi As Encoding = GetAnsi()

    Private Shared Function GetAnsi() As Encoding
        Try
            Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
            Return Encoding.GetEncoding(1252)
        Catch
            Return Encoding.Latin1
        End Try
    End Function

    Public Shared Function DateText(d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
