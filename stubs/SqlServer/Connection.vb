' A stand-in for SQL Server: one client connection: pre-login, login7, then SQL batches, RPCs,
' transaction manager requests and attentions, each answered with a token stream.

Public Class Connection
    Private ReadOnly _client As TcpClient
    Private ReadOnly _io As TdsPacketIO
    Private _session As Session

    Public Sub New(client As TcpClient)
        _client = client
        _io = New TdsPacketIO(client.GetStream())
    End Sub

    Public Sub Run()
        Try
            Serve()
        Catch ex As IOException
        Catch ex As Exception
            Console.Error.WriteLine("connection: " & ex.ToString())
        Finally
            If _session IsNot Nothing Then _session.Dispose()
            _client.Close()
        End Try
    End Sub

    Private Sub Serve()
        Dim msg = _io.ReadMessage()
        If msg Is Nothing Then Return
        If msg.PacketType = &H12 Then
            _io.Send(4, PreLoginResponse())
            msg = _io.ReadMessage()
            If msg Is Nothing Then Return
        End If
        If msg.PacketType <> &H10 Then Throw New InvalidDataException("expected LOGIN7, got packet type " & msg.PacketType)
        If Not Login(msg.Payload) Then Return
        Do
            msg = _io.ReadMessage()
            If msg Is Nothing Then Return
            If (msg.Status And &H18) <> 0 Then _session.Reset((msg.Status And &H10) <> 0)
            Dim r As New TdsReader(msg.Payload)
            Select Case msg.PacketType
                Case 1
                    r.SkipAllHeaders()
                    _session.ExecBatch(Encoding.Unicode.GetString(r.Data, r.Pos, r.Data.Length - r.Pos))
                Case 3
                    Rpc(r)
                Case &HE
                    Transaction(r)
                Case 6
                    ' A request has always run to its end before the next message is read, so an
                    ' attention is only acknowledged; SQL Server would cancel the request still
                    ' running.
                    _session.Out.Done(&HFD, &H20, 0, 0)
                Case Else
                    ' Bulk load (type 7) lands here with error 50000, where SQL Server would
                    ' accept it.
                    _session.Out.Message(True, 50000, 16, "Packet type " & msg.PacketType & " is not supported by the stand-in.", "", 1)
                    _session.Out.Done(&HFD, 2, 0, 0)
            End Select
            _io.Send(4, _session.Out.TakeBytes())
        Loop
    End Sub

    Private Shared Function PreLoginResponse() As Byte()
        ' VERSION, ENCRYPTION (not supported: the login goes in clear), INSTOPT, THREADID, MARS
        Dim data As Byte()() = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim ms As New MemoryStream()
        Dim offset = data.Length * 5 + 1
        For i = 0 To data.Length - 1
            ms.WriteByte(CByte(i))
            ms.WriteByte(CByte(offset >> 8)) : ms.WriteByte(CByte(offset And &HFF))
            ms.WriteByte(0) : ms.WriteByte(CByte(data(i).Length))
            offset += data(i).Length
        Next
        ms.WriteByte(&HFF)
        For Each d In data
            ms.Write(d, 0, d.Length)
        Next
        Return ms.ToArray()
    End Function

    ''' <summary>LOGIN7: any login is accepted; the catalog names the PostgreSQL database.</summary>
    Private Function Login(p As Byte()) As Boolean
        Dim packetSize = BitConverter.ToInt32(p, 8)
        Dim dbOffset = BitConverter.ToUInt16(p, 68)
        Dim dbLength = BitConverter.ToUInt16(p, 70)
        ' Without a database in LOGIN7 this stub opens Pap05DB; SQL Server would open the login's
        ' default database.
        Dim db = If(dbLength > 0, Encoding.Unicode.GetString(p, dbOffset, dbLength * 2), "Pap05DB")
        Dim w As New TdsTokenWriter()
        Try
            _session = New Session(db)
        Catch ex As Exception
            Console.Error.WriteLine("login: " & ex.ToString())
            w.Message(True, 4060, 11, "Cannot open database """ & db & """ requested by the login. The login failed. " & ex.Message, "", 1)
            w.Done(&HFD, 2, 0, 0)
            _io.Send(4, w.TakeBytes())
            Return False
        End Try
        If packetSize < 512 OrElse packetSize > 32767 Then packetSize = 4096
        w.EnvChangeString(1, db, "master")
        w.EnvCollation()
        w.EnvChangeString(2, "us_english", "")
        w.LoginAck()
        w.EnvChangeString(4, packetSize.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
        _io.Send(4, w.TakeBytes())
        _io.PacketSize = packetSize
        Return True
    End Function

    Private Shared ReadOnly ProcIds As New Dictionary(Of Integer, String) From {
        {1, "sp_cursor"}, {2, "sp_cursoropen"}, {3, "sp_cursorprepare"}, {4, "sp_cursorexecute"}, {5, "sp_cursorprepexec"},
        {6, "sp_cursorunprepare"}, {7, "sp_cursorfetch"}, {8, "sp_cursoroption"}, {9, "sp_cursorclose"}, {10, "sp_executesql"},
        {11, "sp_prepare"}, {12, "sp_execute"}, {13, "sp_prepexec"}, {14, "sp_prepexecrpc"}, {15, "sp_unprepare"}}

    Private Sub Rpc(r As TdsReader)
        r.SkipAllHeaders()
        While Not r.AtEnd
            Dim nameLen = r.U16()
            Dim name As String
            If nameLen = &HFFFF Then
                Dim id = r.U16()
                name = If(ProcIds.ContainsKey(id), ProcIds(id), "proc" & id)
            Else
                name = r.UnicodeChars(nameLen)
            End If
            r.U16()
            Dim params As New List(Of RpcParam)
            While Not r.AtEnd
                Dim b = r.Data(r.Pos)
                If b = &HFF OrElse b = &H80 OrElse b = &HFE Then
                    r.Pos += 1
                    Exit While
                End If
                Dim pname = r.BVarChar()
                r.U8()
                Dim ti = ReadTypeInfo(r)
                params.Add(New RpcParam With {.Name = pname, .Value = ReadValue(r, ti)})
            End While
            _session.ExecRpc(Translator.Unbracket(name.Split("."c).Last()), params)
        End While
    End Sub

    Private Sub Transaction(r As TdsReader)
        r.SkipAllHeaders()
        Dim type = r.U16()
        Select Case type
            Case 5
                _session.TmBegin()
            Case 7, 8
                r.BVarChar()
                Dim flags = If(r.AtEnd, 0, r.U8())
                _session.TmEnd(type = 7, (flags And 1) <> 0)
            Case Else
                ' Other requests, such as a savepoint or a distributed-transaction enlist, get
                ' only a DONE and change nothing; SQL Server would carry them out.
                _session.Out.Done(&HFD, 0, 0, 0)
        End Select
    End Sub
End Class
