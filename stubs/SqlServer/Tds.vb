' A stand-in for SQL Server: the TDS 7.4 wire format (packets, tokens, data types) as SqlClient speaks it.

''' <summary>One TDS message read from the client: its packet type, the status of its first packet and its payload.</summary>
Public Class TdsMessage
    Public PacketType As Byte
    Public Status As Byte
    Public Payload As Byte()
End Class

''' <summary>Reads TDS packets from the socket and joins them into messages.</summary>
Public Class TdsPacketIO
    Private ReadOnly _stream As Stream
    Public PacketSize As Integer = 4096

    Public Sub New(stream As Stream)
        _stream = stream
    End Sub

    Private Function ReadExact(count As Integer) As Byte()
        Dim buf(count - 1) As Byte
        Dim off = 0
        While off < count
            Dim n = _stream.Read(buf, off, count - off)
            If n <= 0 Then Return Nothing
            off += n
        End While
        Return buf
    End Function

    ''' <summary>Reads one message (all packets up to end of message); Nothing when the client closed.</summary>
    Public Function ReadMessage() As TdsMessage
        Dim msg As TdsMessage = Nothing
        Dim body As New MemoryStream()
        Do
            Dim head = ReadExact(8)
            If head Is Nothing Then Return Nothing
            Dim length = (CInt(head(2)) << 8) Or head(3)
            Dim data = ReadExact(length - 8)
            If data Is Nothing Then Return Nothing
            If msg Is Nothing Then msg = New TdsMessage With {.PacketType = head(0), .Status = head(1)}
            body.Write(data, 0, data.Length)
            If (head(1) And 1) <> 0 Then Exit Do
        Loop
        msg.Payload = body.ToArray()
        Return msg
    End Function

    ''' <summary>Sends a payload as packets of the given type.</summary>
    Public Sub Send(packetType As Byte, payload As Byte())
        Dim maxData = PacketSize - 8
        Dim off = 0
        Dim id As Byte = 1
        Do
            Dim n = Math.Min(maxData, payload.Length - off)
            Dim last = off + n >= payload.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = packetType
            pkt(1) = If(last, CByte(1), CByte(0))
            pkt(2) = CByte((n + 8) >> 8)
            pkt(3) = CByte((n + 8) And &HFF)
            ' The SPID bytes are always written as zero here, whereas SQL Server puts the
            ' session's server process id into each packet it sends.
            pkt(4) = 0 : pkt(5) = 0
            pkt(6) = id : pkt(7) = 0
            Buffer.BlockCopy(payload, off, pkt, 8, n)
            _stream.Write(pkt, 0, pkt.Length)
            off += n
            id = CByte((id + 1) And &HFF)
            If last Then Exit Do
        Loop
        _stream.Flush()
    End Sub
End Class

''' <summary>Reads little-endian TDS values from a payload.</summary>
Public Class TdsReader
    Public ReadOnly Data As Byte()
    Public Pos As Integer

    Public Sub New(data As Byte(), Optional pos As Integer = 0)
        Me.Data = data
        Me.Pos = pos
    End Sub

    Public ReadOnly Property AtEnd As Boolean
        Get
            Return Pos >= Data.Length
        End Get
    End Property

    Public Function U8() As Byte
        Pos += 1
        Return Data(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(Data, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(Data, Pos - 4)
    End Function
    Public Function I64() As Long
        Pos += 8
        Return BitConverter.ToInt64(Data, Pos - 8)
    End Function
    Public Function Bytes(n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Buffer.BlockCopy(Data, Pos, b, 0, n)
        Pos += n
        Return b
    End Function
    Public Function UnicodeChars(n As Integer) As String
        Dim s = Encoding.Unicode.GetString(Data, Pos, n * 2)
        Pos += n * 2
        Return s
    End Function
    Public Function BVarChar() As String
        Return UnicodeChars(U8())
    End Function
    Public Function UsVarChar() As String
        Return UnicodeChars(U16())
    End Function

    ''' <summary>Skips ALL_HEADERS and returns the transaction descriptor found in them (0 if none).</summary>
    Public Function SkipAllHeaders() As Long
        Dim start = Pos
        Dim total = I32()
        Dim descriptor As Long = 0
        While Pos < start + total
            Dim hstart = Pos
            Dim hlen = I32()
            Dim htype = U16()
            If htype = 2 Then descriptor = BitConverter.ToInt64(Data, Pos)
            Pos = hstart + hlen
        End While
        Pos = start + total
        Return descriptor
    End Function
End Class

''' <summary>The type of a value as TDS describes it (parameters, TVP columns).</summary>
Public Class TdsTypeInfo
    Public Type As Byte
    Public MaxLength As Integer
    Public Precision As Byte
    Public Scale As Byte
    Public IsPlp As Boolean
    Public TvpTypeName As String
    Public TvpColumns As List(Of TdsTypeInfo)
End Class

''' <summary>A TVP value: its rows of column values.</summary>
Public Class TdsTable
    Public TypeName As String
    Public Columns As List(Of TdsTypeInfo)
    Public Rows As New List(Of Object())
End Class

Public Module TdsTypes
    Public ReadOnly BaseDate As New DateTime(1900, 1, 1)

    Public Function ReadTypeInfo(r As TdsReader) As TdsTypeInfo
        Dim ti As New TdsTypeInfo With {.Type = r.U8()}
        Select Case ti.Type
            Case &H1F, &H30, &H32, &H34, &H38, &H3A, &H3B, &H3C, &H3D, &H3E, &H7A, &H7F
                ' fixed length
            Case &H24, &H26, &H68, &H6D, &H6E, &H6F
                ti.MaxLength = r.U8()
            Case &H6A, &H6C, &H37, &H3F
                ti.MaxLength = r.U8()
                ti.Precision = r.U8()
                ti.Scale = r.U8()
            Case &H28
            Case &H29, &H2A, &H2B
                ti.Scale = r.U8()
            Case &HA5, &HAD
                ti.MaxLength = r.U16()
                ti.IsPlp = ti.MaxLength = &HFFFF
            Case &HA7, &HAF, &HE7, &HEF
                ti.MaxLength = r.U16()
                r.Bytes(5)
                ti.IsPlp = ti.MaxLength = &HFFFF
            Case &H23, &H63
                ti.MaxLength = r.I32()
                r.Bytes(5)
            Case &H22
                ti.MaxLength = r.I32()
            Case &HF1
                Dim schemaPresent = r.U8()
                If schemaPresent <> 0 Then r.BVarChar() : r.BVarChar() : r.UsVarChar()
                ti.IsPlp = True
            Case &HF3
                r.BVarChar()
                Dim schema = r.BVarChar()
                ti.TvpTypeName = r.BVarChar()
                ti.TvpColumns = New List(Of TdsTypeInfo)
                Dim count = r.U16()
                If count <> &HFFFF Then
                    For i = 1 To count
                        r.I32() : r.U16()
                        ti.TvpColumns.Add(ReadTypeInfo(r))
                        r.BVarChar()
                    Next
                End If
                ' optional ordering tokens, then TVP_END_TOKEN
                Do
                    Dim tok = r.U8()
                    If tok = 0 Then Exit Do
                    Dim n = r.U16()
                    If tok = &H10 Then
                        r.Bytes(2 * n)
                    Else
                        r.Bytes(3 * n)
                    End If
                Loop
            Case Else
                ' Any type code not listed above, such as sql_variant (0x62) or a CLR UDT (0xF0),
                ' throws NotSupportedException in this stub, whereas SQL Server accepts parameters
                ' of those types.
                Throw New NotSupportedException("TDS type 0x" & ti.Type.ToString("X2"))
        End Select
        Return ti
    End Function

    Private Function ReadPlp(r As TdsReader) As Byte()
        Dim total = r.I64()
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream()
        Do
            Dim n = r.I32()
            If n = 0 Then Exit Do
            ms.Write(r.Data, r.Pos, n)
            r.Pos += n
        Loop
        Return ms.ToArray()
    End Function

    Public Function ReadValue(r As TdsReader, ti As TdsTypeInfo) As Object
        Select Case ti.Type
            Case &H1F : Return Nothing
            Case &H30 : Return CInt(r.U8())
            Case &H32 : Return r.U8() <> 0
            Case &H34 : Return CInt(BitConverter.ToInt16(r.Bytes(2), 0))
            Case &H38 : Return r.I32()
            Case &H7F : Return r.I64()
            Case &H3B : Return CDbl(BitConverter.ToSingle(r.Bytes(4), 0))
            Case &H3E : Return BitConverter.ToDouble(r.Bytes(8), 0)
            Case &H3D : Return DateTimeFromTds(r.I32(), r.I32())
            Case &H3A
                Dim days = r.U16() : Dim mins = r.U16()
                Return BaseDate.AddDays(days).AddMinutes(mins)
            Case &H3C : Return MoneyFromTds(r, 8)
            Case &H7A : Return MoneyFromTds(r, 4)
        End Select
        If ti.Type = &HF3 Then
            Dim t As New TdsTable With {.TypeName = ti.TvpTypeName, .Columns = ti.TvpColumns}
            Do
                Dim tok = r.U8()
                If tok = 0 Then Exit Do
                Dim row(ti.TvpColumns.Count - 1) As Object
                For i = 0 To ti.TvpColumns.Count - 1
                    row(i) = ReadValue(r, ti.TvpColumns(i))
                Next
                t.Rows.Add(row)
            Loop
            Return t
        End If
        If ti.IsPlp Then
            Dim b = ReadPlp(r)
            If b Is Nothing Then Return Nothing
            Return Decode(ti.Type, b)
        End If
        Select Case ti.Type
            Case &HA5, &HAD, &HA7, &HAF, &HE7, &HEF
                Dim n = r.U16()
                If n = &HFFFF Then Return Nothing
                Return Decode(ti.Type, r.Bytes(n))
            Case &H23, &H63, &H22
                Dim n = r.I32()
                If n = -1 Then Return Nothing
                Return Decode(ti.Type, r.Bytes(n))
        End Select
        Dim len = r.U8()
        If len = 0 Then Return Nothing
        Select Case ti.Type
            Case &H26
                Select Case len
                    Case 1 : Return CInt(r.U8())
                    Case 2 : Return CInt(BitConverter.ToInt16(r.Bytes(2), 0))
                    Case 4 : Return r.I32()
                    Case Else : Return r.I64()
                End Select
            Case &H68 : Return r.U8() <> 0
            Case &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(r.Bytes(4), 0)), BitConverter.ToDouble(r.Bytes(8), 0))
            Case &H6E : Return MoneyFromTds(r, len)
            Case &H6F
                If len = 4 Then
                    Dim days = r.U16() : Dim mins = r.U16()
                    Return BaseDate.AddDays(days).AddMinutes(mins)
                End If
                Return DateTimeFromTds(r.I32(), r.I32())
            Case &H6A, &H6C, &H37, &H3F
                Dim sign = r.U8()
                Dim mag = r.Bytes(len - 1)
                Dim bits(3) As Integer
                For i = 0 To Math.Min(mag.Length, 12) - 1
                    bits(i \ 4) = bits(i \ 4) Or (CInt(mag(i)) << (8 * (i Mod 4)))
                Next
                Return New Decimal(bits(0), bits(1), bits(2), sign = 0, ti.Scale)
            Case &H24
                Return New Guid(r.Bytes(16))
            Case &H28
                Return DateFromTds(r.Bytes(3))
            Case &H29
                Return TimeFromTds(r.Bytes(len - 0), ti.Scale)
            Case &H2A
                Dim tb = r.Bytes(len - 3)
                Dim d = DateFromTds(r.Bytes(3))
                Return d.Add(TimeFromTds(tb, ti.Scale))
            Case &H2B
                Dim tb = r.Bytes(len - 5)
                Dim d = DateFromTds(r.Bytes(3))
                Dim offsetMin = r.U16()
                ' The offset is read but then dropped, so the value comes back as a plain DateTime
                ' holding the UTC date and time as sent on the wire, while SQL Server keeps the
                ' offset as part of a datetimeoffset value.
                Return d.Add(TimeFromTds(tb, ti.Scale))
        End Select
        Throw New NotSupportedException("TDS type 0x" & ti.Type.ToString("X2"))
    End Function

    Private Function Decode(type As Byte, b As Byte()) As Object
        Select Case type
            Case &HE7, &HEF, &H63, &HF1 : Return Encoding.Unicode.GetString(b)
            Case &HA7, &HAF, &H23 : Return Encoding.GetEncoding(1252).GetString(b)
            Case Else : Return b
        End Select
    End Function

    Private Function MoneyFromTds(r As TdsReader, len As Integer) As Decimal
        If len = 4 Then Return r.I32() / 10000D
        Dim hi = CLng(r.I32()) : Dim lo = CLng(CUInt(r.I32() And &HFFFFFFFFL))
        Return ((hi << 32) Or lo) / 10000D
    End Function

    Public Function DateTimeFromTds(days As Integer, ticks300 As Integer) As DateTime
        Return BaseDate.AddDays(days).AddMilliseconds(Math.Round(CUInt(ticks300 And &HFFFFFFFFL) * 10 / 3.0))
    End Function

    Private Function DateFromTds(b As Byte()) As DateTime
        Dim days = b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16)
        Return New DateTime(1, 1, 1).AddDays(days)
    End Function

    Private Function TimeFromTds(b As Byte(), scale As Integer) As TimeSpan
        Dim v As Long = 0
        For i = b.Length - 1 To 0 Step -1
            v = (v << 8) Or b(i)
        Next
        Return TimeSpan.FromTicks(CLng(v * Math.Pow(10, 7 - scale)))
    End Function
End Module

''' <summary>The kinds of result columns the stand-in sends.</summary>
Public Enum ColKind
    Int
    BigInt
    SmallInt
    Bit
    [Decimal]
    Float
    Real
    DateTime
    [Date]
    NVarChar
    NVarCharMax
    VarBinary
    Guid
End Enum

Public Class ResultColumn
    Public Name As String
    Public Kind As ColKind
    Public Precision As Byte = 38
    Public Scale As Byte
End Class

''' <summary>Builds the token stream of one response.</summary>
Public Class TdsTokenWriter
    Private ReadOnly _ms As New MemoryStream()
    Private ReadOnly _w As BinaryWriter
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

    Public Sub New()
        _w = New BinaryWriter(_ms, Encoding.Unicode)
    End Sub

    Public ReadOnly Property Length As Long
        Get
            Return _ms.Length
        End Get
    End Property

    Public Function TakeBytes() As Byte()
        Dim b = _ms.ToArray()
        _ms.SetLength(0)
        Return b
    End Function

    Private Sub BVarChar(s As String)
        s = If(s, "")
        _w.Write(CByte(s.Length))
        _w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub UsVarChar(s As String)
        s = If(s, "")
        _w.Write(CUShort(s.Length))
        _w.Write(Encoding.Unicode.GetBytes(s))
    End Sub

    Private Sub EnvChange(type As Byte, newValue As Byte(), oldValue As Byte())
        _w.Write(CByte(&HE3))
        _w.Write(CUShort(1 + 1 + newValue.Length + 1 + oldValue.Length))
        _w.Write(type)
        _w.Write(CByte(newValue.Length))
        _w.Write(newValue)
        _w.Write(CByte(oldValue.Length))
        _w.Write(oldValue)
    End Sub

    Public Sub EnvChangeString(type As Byte, newValue As String, oldValue As String)
        _w.Write(CByte(&HE3))
        Dim nb = Encoding.Unicode.GetBytes(newValue)
        Dim ob = Encoding.Unicode.GetBytes(oldValue)
        _w.Write(CUShort(1 + 1 + nb.Length + 1 + ob.Length))
        _w.Write(type)
        _w.Write(CByte(newValue.Length)) : _w.Write(nb)
        _w.Write(CByte(oldValue.Length)) : _w.Write(ob)
    End Sub

    Public Sub EnvCollation()
        ' Always announces the same fixed collation bytes with an empty old value, whereas SQL
        ' Server sends the collation of the database actually in use.
        EnvChange(7, Collation, New Byte() {})
    End Sub

    ''' <summary>ENVCHANGE 8 (begin), 9 (commit) or 10 (rollback) of a transaction.</summary>
    Public Sub EnvTransaction(type As Byte, descriptor As Long)
        Dim d = BitConverter.GetBytes(descriptor)
        If type = 8 Then
            EnvChange(8, d, New Byte() {})
        Else
            EnvChange(type, New Byte() {}, d)
        End If
    End Sub

    Public Sub LoginAck()
        ' Every login is acknowledged with the same fixed interface byte, TDS 7.4 version and
        ' program version bytes, whatever the client asked for, whereas a real server reports the
        ' version it agreed and its own build.
        Dim prog = "Microsoft SQL Server"
        _w.Write(CByte(&HAD))
        _w.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
        _w.Write(CByte(1))
        _w.Write(New Byte() {&H74, 0, 0, &H4})
        BVarChar(prog)
        _w.Write(New Byte() {15, 0, 0, 0})
    End Sub

    Public Sub Message(isError As Boolean, number As Integer, cls As Byte, text As String, proc As String, line As Integer)
        ' The server name is fixed and the state byte written below is always 1, whereas SQL
        ' Server sends its own instance name and the state belonging to the actual error.
        Dim server = "127.0.0.1"
        text = If(text, "")
        If text.Length > 4000 Then text = text.Substring(0, 4000)
        proc = If(proc, "")
        _w.Write(If(isError, CByte(&HAA), CByte(&HAB)))
        _w.Write(CUShort(4 + 1 + 1 + 2 + text.Length * 2 + 1 + server.Length * 2 + 1 + proc.Length * 2 + 4))
        _w.Write(number)
        _w.Write(CByte(1))
        _w.Write(cls)
        UsVarChar(text)
        BVarChar(server)
        BVarChar(proc)
        _w.Write(line)
    End Sub

    ''' <summary>DONE (0xFD), DONEPROC (0xFE) or DONEINPROC (0xFF).</summary>
    Public Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        _w.Write(token)
        _w.Write(CUShort(status))
        _w.Write(CUShort(curCmd))
        _w.Write(count)
    End Sub

    Public Sub ReturnStatus(value As Integer)
        _w.Write(CByte(&H79))
        _w.Write(value)
    End Sub

    Public Sub ColMetadata(cols As IList(Of ResultColumn))
        _w.Write(CByte(&H81))
        _w.Write(CUShort(cols.Count))
        For Each c In cols
            _w.Write(0)                ' user type
            _w.Write(CUShort(&H9))     ' nullable, updatable unknown
            Select Case c.Kind
                Case ColKind.Int : _w.Write(CByte(&H26)) : _w.Write(CByte(4))
                Case ColKind.BigInt : _w.Write(CByte(&H26)) : _w.Write(CByte(8))
                Case ColKind.SmallInt : _w.Write(CByte(&H26)) : _w.Write(CByte(2))
                Case ColKind.Bit : _w.Write(CByte(&H68)) : _w.Write(CByte(1))
                ' Decimal columns always declare and send a 17-byte value whatever their
                ' precision, whereas SQL Server sizes a decimal as 5, 9, 13 or 17 bytes according
                ' to its precision.
                Case ColKind.Decimal : _w.Write(CByte(&H6A)) : _w.Write(CByte(17)) : _w.Write(c.Precision) : _w.Write(c.Scale)
                Case ColKind.Float : _w.Write(CByte(&H6D)) : _w.Write(CByte(8))
                Case ColKind.Real : _w.Write(CByte(&H6D)) : _w.Write(CByte(4))
                Case ColKind.DateTime : _w.Write(CByte(&H6F)) : _w.Write(CByte(8))
                Case ColKind.Date : _w.Write(CByte(&H28))
                Case ColKind.NVarChar : _w.Write(CByte(&HE7)) : _w.Write(CUShort(8000)) : _w.Write(Collation)
                Case ColKind.NVarCharMax : _w.Write(CByte(&HE7)) : _w.Write(CUShort(&HFFFF)) : _w.Write(Collation)
                Case ColKind.VarBinary : _w.Write(CByte(&HA5)) : _w.Write(CUShort(8000))
                Case ColKind.Guid : _w.Write(CByte(&H24)) : _w.Write(CByte(16))
            End Select
            BVarChar(c.Name)
        Next
    End Sub

    Public Sub Row(cols As IList(Of ResultColumn), values As Object())
        _w.Write(CByte(&HD1))
        For i = 0 To cols.Count - 1
            Dim v = values(i)
            Dim isNull = v Is Nothing OrElse TypeOf v Is DBNull
            Select Case cols(i).Kind
                Case ColKind.Int
                    If isNull Then _w.Write(CByte(0)) Else _w.Write(CByte(4)) : _w.Write(Convert.ToInt32(v))
                Case ColKind.BigInt
                    If isNull Then _w.Write(CByte(0)) Else _w.Write(CByte(8)) : _w.Write(Convert.ToInt64(v))
                Case ColKind.SmallInt
                    If isNull Then _w.Write(CByte(0)) Else _w.Write(CByte(2)) : _w.Write(Convert.ToInt16(v))
                Case ColKind.Bit
                    If isNull Then _w.Write(CByte(0)) Else _w.Write(CByte(1)) : _w.Write(If(Convert.ToBoolean(v), CByte(1), CByte(0)))
                Case ColKind.Decimal
                    If isNull Then
                        _w.Write(CByte(0))
                    Else
                        Dim d = Decimal.Round(Convert.ToDecimal(v), cols(i).Scale)
                        Dim scaled = d * CDec(Math.Pow(10, cols(i).Scale))
                        scaled = Decimal.Truncate(scaled)
                        Dim bits = Decimal.GetBits(scaled)
                        _w.Write(CByte(17))
                        _w.Write(If(scaled < 0, CByte(0), CByte(1)))
                        _w.Write(bits(0)) : _w.Write(bits(1)) : _w.Write(bits(2)) : _w.Write(0)
                    End If
                Case ColKind.Float
                    If isNull Then _w.Write(CByte(0)) Else _w.Write(CByte(8)) : _w.Write(Convert.ToDouble(v))
                Case ColKind.Real
                    If isNull Then _w.Write(CByte(0)) Else _w.Write(CByte(4)) : _w.Write(Convert.ToSingle(v))
                Case ColKind.DateTime
                    If isNull Then
                        _w.Write(CByte(0))
                    Else
                        Dim dt = Convert.ToDateTime(v)
                        Dim days = CInt(Math.Floor((dt.Date - BaseDate).TotalDays))
                        Dim ticks = CLng(Math.Round((dt - dt.Date).TotalMilliseconds * 0.3))
                        _w.Write(CByte(8)) : _w.Write(days) : _w.Write(CInt(ticks))
                    End If
                Case ColKind.Date
                    If isNull Then
                        _w.Write(CByte(0))
                    Else
                        Dim days = CInt((Convert.ToDateTime(v).Date - New DateTime(1, 1, 1)).TotalDays)
                        _w.Write(CByte(3)) : _w.Write(CByte(days And &HFF)) : _w.Write(CByte((days >> 8) And &HFF)) : _w.Write(CByte((days >> 16) And &HFF))
                    End If
                Case ColKind.NVarChar
                    If isNull Then
                        _w.Write(CUShort(&HFFFF))
                    Else
                        Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                        _w.Write(CUShort(b.Length)) : _w.Write(b)
                    End If
                Case ColKind.NVarCharMax
                    If isNull Then
                        _w.Write(-1L)
                    Else
                        Dim b = Encoding.Unicode.GetBytes(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture))
                        _w.Write(CLng(b.Length))
                        If b.Length > 0 Then _w.Write(b.Length) : _w.Write(b)
                        _w.Write(0)
                    End If
                Case ColKind.VarBinary
                    If isNull Then
                        _w.Write(CUShort(&HFFFF))
                    Else
                        Dim b = CType(v, Byte())
                        _w.Write(CUShort(b.Length)) : _w.Write(b)
                    End If
                Case ColKind.Guid
                    If isNull Then _w.Write(CByte(0)) Else _w.Write(CByte(16)) : _w.Write(CType(v, Guid).ToByteArray())
            End Select
        Next
    End Sub
End Class
