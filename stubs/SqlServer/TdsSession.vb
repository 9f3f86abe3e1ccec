' Stand-in for the vendor's SQL Server (see TdsServer.vb): one client connection. It answers the
' TDS messages that System.Data.SqlClient sends: pre-login (no encryption), login (the catalog to
' use), SQL batches, RPC sp_executesql (parameterised commands), attention; results go back as
' column metadata, rows and done tokens, and failures as error tokens.
Imports System.Net.Sockets
Imports Mono.Data.Sqlite

Namespace SqlServer

    Friend Class TdsSession
        ' Packet types
        Private Const PktBatch As Byte = &H1
        Private Const PktRpc As Byte = &H3
        Private Const PktReply As Byte = &H4
        Private Const PktAttention As Byte = &H6
        Private Const PktLogin7 As Byte = &H10
        Private Const PktPreLogin As Byte = &H12
        ' Done status bits
        Private Const DoneFinal As UShort = &H0
        Private Const DoneMore As UShort = &H1
        Private Const DoneError As UShort = &H2
        Private Const DoneCount As UShort = &H10
        Private Const DoneAttn As UShort = &H20
        Private Const CmdSelect As UShort = &HC1
        ' The collation the server reports and puts on its text columns (Latin1 general, case-insensitive).
        Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}

        Private ReadOnly _server As TdsServer
        Private ReadOnly _client As TcpClient
        Private _stream As NetworkStream
        Private _packetSize As Integer = 4096
        Private _packetId As Byte
        Private _db As SqliteConnection

        Public Sub New(ByVal server As TdsServer, ByVal client As TcpClient)
            _server = server
            _client = client
        End Sub

        Public Sub Run()
            Try
                _stream = _client.GetStream()
                Do
                    Dim type As Byte
                    Dim payload = ReadMessage(type)
                    If payload Is Nothing Then Exit Do
                    Select Case type
                        Case PktPreLogin : PreLogin()
                        Case PktLogin7 : Login(payload)
                        Case PktBatch : Batch(payload)
                        Case PktRpc : Rpc(payload)
                        ' Requests are answered one at a time on this thread, so an attention only
                        ' gets its acknowledging done token because nothing is left to cancel.
                        Case PktAttention
                            Dim w As New TokenWriter
                            w.Done(&HFD, DoneAttn, 0, 0)
                            Send(w)
                        Case Else
                            Dim w As New TokenWriter
                            w.ErrorToken(40000, "The SQL Server stand-in does not take requests of type " & type & ".")
                            w.Done(&HFD, DoneError, 0, 0)
                            Send(w)
                    End Select
                Loop
            Catch ex As IOException
            Catch ex As SocketException
            Catch ex As ObjectDisposedException
            Finally
                _client.Close()
                _server.SessionEnded(_client)
            End Try
        End Sub

        ''' <summary>One whole message (its packets joined); Nothing when the client has gone.</summary>
        Private Function ReadMessage(ByRef type As Byte) As Byte()
            Dim ms As New MemoryStream
            Dim header(7) As Byte
            Do
                If Not ReadExact(header, 8) Then Return Nothing
                type = header(0)
                Dim length = (CInt(header(2)) << 8) Or header(3)
                Dim body(length - 9) As Byte
                If length > 8 AndAlso Not ReadExact(body, length - 8) Then Return Nothing
                ms.Write(body, 0, length - 8)
                If (header(1) And &H1) <> 0 Then Exit Do
            Loop
            Return ms.ToArray()
        End Function

        Private Function ReadExact(ByVal buffer As Byte(), ByVal count As Integer) As Boolean
            Dim got = 0
            While got < count
                Dim n = _stream.Read(buffer, got, count - got)
                If n <= 0 Then Return False
                got += n
            End While
            Return True
        End Function

        ''' <summary>Sends the tokens as a reply message, in packets of the agreed size.</summary>
        Private Sub Send(ByVal w As TokenWriter, Optional ByVal type As Byte = PktReply)
            Dim data = w.ToArray()
            Dim room = _packetSize - 8
            Dim pos = 0
            Do
                Dim n = Math.Min(room, data.Length - pos)
                Dim last = (pos + n >= data.Length)
                Dim packet(n + 7) As Byte
                packet(0) = type
                packet(1) = If(last, CByte(1), CByte(0))
                packet(2) = CByte((n + 8) >> 8)
                packet(3) = CByte((n + 8) And &HFF)
                packet(4) = 0
                packet(5) = 51
                _packetId = CByte((_packetId + 1) And &HFF)
                packet(6) = _packetId
                packet(7) = 0
                Buffer.BlockCopy(data, pos, packet, 8, n)
                _stream.Write(packet, 0, packet.Length)
                pos += n
                If last Then Exit Do
            Loop
            _stream.Flush()
        End Sub

        ''' <summary>Pre-login: the server's version, and that it does not encrypt.</summary>
        Private Sub PreLogin()
            ' Encryption is always declined here, whatever the client asks. A real SQL Server can
            ' offer it or require it.
            Dim w As New TokenWriter
            ' Options: VERSION (6 bytes), ENCRYPTION (1: not supported), INSTOPT (1), MARS (1); 4*5+1 header bytes.
            Dim offset = 21
            w.U8(0) : w.U16BE(offset) : w.U16BE(6)
            w.U8(1) : w.U16BE(offset + 6) : w.U16BE(1)
            w.U8(2) : w.U16BE(offset + 7) : w.U16BE(1)
            w.U8(4) : w.U16BE(offset + 8) : w.U16BE(1)
            w.U8(&HFF)
            w.Bytes({15, 0, 7, 208, 0, 0})
            w.U8(2)
            w.U8(0)
            w.U8(0)
            Send(w)
        End Sub

        ''' <summary>Login: opens the catalog the login names; any user name is taken.</summary>
        Private Sub Login(ByVal p As Byte())
            Dim w As New TokenWriter
            Dim requested = BitConverter.ToInt32(p, 8)
            Dim dbOffset = BitConverter.ToUInt16(p, 68)
            Dim dbChars = BitConverter.ToUInt16(p, 70)
            Dim catalog = If(dbChars > 0, Encoding.Unicode.GetString(p, dbOffset, dbChars * 2), "")
            ' A login that names no catalog is refused here with error 4060. SQL Server would fall
            ' back to the login's default database.
            _db = If(catalog = "", Nothing, _server.OpenCatalog(catalog))
            If _db Is Nothing Then
                w.ErrorToken(4060, "Cannot open database """ & catalog & """ requested by the login. The login failed.", 11)
                w.Done(&HFD, DoneError, 0, 0)
                Send(w)
                Return
            End If
            w.EnvChange(1, catalog, "master")
            w.U8(&HE3) : w.U16(3 + Collation.Length) : w.U8(7) : w.U8(CByte(Collation.Length)) : w.Bytes(Collation) : w.U8(0)
            ' LOGINACK: SQL interface, TDS 7.4, program name and version.
            Dim prog = "Microsoft SQL Server"
            w.U8(&HAD) : w.U16(1 + 4 + 1 + prog.Length * 2 + 4)
            w.U8(1) : w.Bytes({&H74, 0, 0, &H4}) : w.BVarChar(prog) : w.Bytes({15, 0, 7, 208})
            Dim size = If(requested >= 512 AndAlso requested <= 32767, requested, 4096)
            w.EnvChange(4, size.ToString(), _packetSize.ToString())
            w.Done(&HFD, DoneFinal, 0, 0)
            Send(w)
            _packetSize = size
        End Sub

        ''' <summary>Where the text after ALL_HEADERS begins.</summary>
        Private Shared Function SkipHeaders(ByVal p As Byte()) As Integer
            If p.Length >= 4 Then
                Dim total = BitConverter.ToInt32(p, 0)
                If total >= 4 AndAlso total <= p.Length Then Return total
            End If
            Return 0
        End Function

        Private Sub Batch(ByVal p As Byte())
            Dim start = SkipHeaders(p)
            Dim sql = Encoding.Unicode.GetString(p, start, p.Length - start)
            Execute(sql, New List(Of KeyValuePair(Of String, Object)), False)
        End Sub

        ''' <summary>RPC: sp_executesql (statement, parameter list, then the parameters' values).</summary>
        Private Sub Rpc(ByVal p As Byte())
            Dim r As New TdsReader(p, SkipHeaders(p))
            Dim nameLen = r.U16()
            Dim procName As String
            If nameLen = &HFFFF Then
                Dim procId = r.U16()
                procName = If(procId = 10, "sp_executesql", "proc " & procId)
            Else
                procName = r.Chars(nameLen)
            End If
            r.U16() ' option flags
            Dim args As New List(Of KeyValuePair(Of String, Object))
            While r.Pos < p.Length AndAlso p(r.Pos) <> &H80 AndAlso p(r.Pos) <> &HFF
                Dim name = r.Chars(r.U8())
                r.U8() ' status flags
                args.Add(New KeyValuePair(Of String, Object)(name, r.Value()))
            End While
            ' Only sp_executesql is run here. Any other procedure, which SQL Server would run,
            ' gets error 2812.
            If Not String.Equals(procName, "sp_executesql", StringComparison.OrdinalIgnoreCase) OrElse args.Count = 0 Then
                Dim w As New TokenWriter
                w.ErrorToken(2812, "Could not find stored procedure '" & procName & "'.")
                w.Done(&HFE, DoneError, 0, 0)
                Send(w)
                Return
            End If
            Dim sql = CStr(args(0).Value)
            ' The second argument, the parameter declaration list, is skipped. The values are
            ' bound to SQLite by name, and the types declared there are not applied.
            Execute(sql, args.Skip(If(args.Count > 1, 2, 1)).ToList(), True)
        End Sub

        ''' <summary>Runs the statements on the catalog and sends their results.</summary>
        Private Sub Execute(ByVal sql As String, ByVal args As List(Of KeyValuePair(Of String, Object)), ByVal rpc As Boolean)
            Dim w As New TokenWriter
            Dim doneInner As Byte = If(rpc, CByte(&HFF), CByte(&HFD))
            Try
                Dim lite = TSql.ToSqlite(sql)
                Dim results = 0
                Dim affected = -1
                SyncLock _db
                    Using cmd = _db.CreateCommand()
                        cmd.CommandText = lite
                        For Each a In args
                            Dim name = If(a.Key.StartsWith("@"), a.Key, "@" & a.Key)
                            cmd.Parameters.Add(New SqliteParameter(name, If(a.Value, DBNull.Value)))
                        Next
                        Using rd = cmd.ExecuteReader()
                            Do
                                If rd.FieldCount > 0 Then
                                    Dim rows = WriteResult(w, rd)
                                    w.Done(doneInner, DoneMore Or DoneCount, CmdSelect, rows)
                                    results += 1
                                End If
                            Loop While rd.NextResult()
                            affected = rd.RecordsAffected
                        End Using
                    End Using
                End SyncLock
                ' When there are no result sets, a batch of several statements gets one done token
                ' carrying SQLite's total of affected rows. SQL Server sends one done token per
                ' statement.
                If results = 0 AndAlso affected >= 0 Then
                    w.Done(doneInner, If(rpc, DoneMore, DoneFinal) Or DoneCount, 0, affected)
                ElseIf Not rpc Then
                    w.Done(&HFD, DoneFinal, 0, 0)
                End If
                If rpc Then
                    w.U8(&H79) : w.I32(0)
                    w.Done(&HFE, DoneFinal, 0, 0)
                End If
            Catch ex As Exception
                ' On failure, results already written are dropped and the error always carries
                ' number 50000. SQL Server reports its own error numbers and still sends the
                ' results that came before the error.
                w = New TokenWriter
                ' SQLite's messages start with a line "SQLite error"; the cause follows it.
                w.ErrorToken(50000, ex.Message.Replace("SQLite error", "").Trim())
                w.Done(If(rpc, CByte(&HFE), CByte(&HFD)), DoneError, 0, 0)
            End Try
            Send(w)
        End Sub

        Private Enum Kind
            None
            Int
            Real
            Bit
            Text
            Binary
        End Enum

        Private Shared Function KindOf(ByVal v As Object) As Kind
            If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then Return Kind.Int
            If TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Decimal Then Return Kind.Real
            If TypeOf v Is Boolean Then Return Kind.Bit
            If TypeOf v Is Byte() Then Return Kind.Binary
            Return Kind.Text
        End Function

        Private Shared Function Join(ByVal a As Kind, ByVal b As Kind) As Kind
            If a = Kind.None OrElse a = b Then Return b
            If (a = Kind.Int AndAlso b = Kind.Real) OrElse (a = Kind.Real AndAlso b = Kind.Int) Then Return Kind.Real
            Return Kind.Text
        End Function

        ''' <summary>Column metadata and rows of one result; each column takes the SQL type its values share.</summary>
        Private Shared Function WriteResult(ByVal w As TokenWriter, ByVal rd As SqliteDataReader) As Integer
            Dim n = rd.FieldCount
            Dim rows As New List(Of Object())
            While rd.Read()
                Dim v(n - 1) As Object
                For i = 0 To n - 1
                    v(i) = If(rd.IsDBNull(i), Nothing, rd.GetValue(i))
                Next
                rows.Add(v)
            End While
            Dim kinds(n - 1) As Kind
            For i = 0 To n - 1
                For Each row In rows
                    If row(i) IsNot Nothing Then kinds(i) = Join(kinds(i), KindOf(row(i)))
                Next
                If kinds(i) = Kind.None Then
                    Dim t = rd.GetFieldType(i)
                    kinds(i) = If(t Is GetType(Long) OrElse t Is GetType(Integer), Kind.Int, If(t Is GetType(Double), Kind.Real, If(t Is GetType(Byte()), Kind.Binary, Kind.Text)))
                End If
            Next
            w.U8(&H81) : w.U16(n)
            For i = 0 To n - 1
                ' Every column is reported as nullable, and its type comes from its values rather
                ' than a declared type. For example, values 1 and 2.5 give float, while 1 and 'a'
                ' give nvarchar(max). Integers are always bigint, and dates are sent as text.
                w.U32(0) : w.U16(&H1)
                Select Case kinds(i)
                    Case Kind.Int : w.U8(&H26) : w.U8(8)
                    Case Kind.Real : w.U8(&H6D) : w.U8(8)
                    Case Kind.Bit : w.U8(&H68) : w.U8(1)
                    Case Kind.Binary : w.U8(&HA5) : w.U16(&HFFFF)
                    Case Else : w.U8(&HE7) : w.U16(&HFFFF) : w.Bytes(Collation)
                End Select
                Dim name = rd.GetName(i)
                w.BVarChar(If(name.Length > 128, name.Substring(0, 128), name))
            Next
            For Each row In rows
                w.U8(&HD1)
                For i = 0 To n - 1
                    Dim v = row(i)
                    Select Case kinds(i)
                        Case Kind.Int
                            If v Is Nothing Then w.U8(0) Else w.U8(8) : w.Bytes(BitConverter.GetBytes(Convert.ToInt64(v)))
                        Case Kind.Real
                            If v Is Nothing Then w.U8(0) Else w.U8(8) : w.Bytes(BitConverter.GetBytes(Convert.ToDouble(v)))
                        Case Kind.Bit
                            If v Is Nothing Then w.U8(0) Else w.U8(1) : w.U8(If(CBool(v), CByte(1), CByte(0)))
                        Case Kind.Binary
                            w.Plp(If(v Is Nothing, Nothing, CType(v, Byte())))
                        Case Else
                            w.Plp(If(v Is Nothing, Nothing, Encoding.Unicode.GetBytes(TextOf(v))))
                    End Select
                Next
            Next
            Return rows.Count
        End Function

        Private Shared Function TextOf(ByVal v As Object) As String
            ' Dates go out as text to the second, where SQL Server would send a datetime value.
            If TypeOf v Is DateTime Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            If TypeOf v Is Double Then Return CDbl(v).ToString("R", Globalization.CultureInfo.InvariantCulture)
            If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
            Return Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class
End Namespace
