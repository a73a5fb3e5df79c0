' The TDS side of the SQL Server stand-in: one session per client connection, speaking TDS 7.4 as
' Microsoft SQL Server does, without encryption (PRELOGIN answers ENCRYPT_NOT_SUP).

''' <summary>Reads the fields of a client message (little-endian).</summary>
Friend Class PayloadReader
    Private ReadOnly Data As Byte()
    Public Position As Integer

    Public Sub New(data As Byte())
        Me.Data = data
    End Sub

    Public ReadOnly Property Remaining As Integer
        Get
            Return Data.Length - Position
        End Get
    End Property

    Public Function Bytes(count As Integer) As Byte()
        Dim part(count - 1) As Byte
        Array.Copy(Data, Position, part, 0, count)
        Position += count
        Return part
    End Function

    Public Function U8() As Integer
        Return Bytes(1)(0)
    End Function

    Public Function U16() As Integer
        Return BitConverter.ToUInt16(Bytes(2), 0)
    End Function

    Public Function I32() As Integer
        Return BitConverter.ToInt32(Bytes(4), 0)
    End Function

    Public Function I64() As Long
        Return BitConverter.ToInt64(Bytes(8), 0)
    End Function

    Public Function Unicode(characters As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(characters * 2))
    End Function

    Public Function BVarChar() As String
        Return Unicode(U8())
    End Function

    ''' <summary>Data with a two-byte length; &amp;HFFFF is NULL.</summary>
    Public Function Chunk16() As Byte()
        Dim size = U16()
        Return If(size = &HFFFF, Nothing, Bytes(size))
    End Function

    ''' <summary>Partially length-prefixed data, as (N)VARCHAR(MAX) and VARBINARY(MAX) travel.</summary>
    Public Function Plp() As Byte()
        If I64() = -1 Then Return Nothing
        Dim data As New MemoryStream
        Dim size = I32()
        While size > 0
            data.Write(Bytes(size), 0, size)
            size = I32()
        End While
        Return data.ToArray()
    End Function
End Class

''' <summary>Builds the tokens of a reply (little-endian).</summary>
Friend Class TokenWriter
    Private ReadOnly Buffer As New MemoryStream
    Private ReadOnly Out As New BinaryWriter(Buffer)

    Public Sub U8(value As Integer)
        Out.Write(CByte(value And &HFF))
    End Sub

    Public Sub U16(value As Integer)
        Out.Write(CUShort(value And &HFFFF))
    End Sub

    Public Sub I32(value As Integer)
        Out.Write(value)
    End Sub

    Public Sub I64(value As Long)
        Out.Write(value)
    End Sub

    Public Sub F64(value As Double)
        Out.Write(value)
    End Sub

    Public Sub Raw(bytes As Byte())
        Out.Write(bytes)
    End Sub

    Public Sub BVarChar(text As String)
        U8(text.Length)
        Raw(Encoding.Unicode.GetBytes(text))
    End Sub

    Public Sub UsVarChar(text As String)
        U16(text.Length)
        Raw(Encoding.Unicode.GetBytes(text))
    End Sub

    Public Function ToArray() As Byte()
        Out.Flush()
        Return Buffer.ToArray()
    End Function

    ''' <summary>A token whose body starts with its length in two bytes.</summary>
    Public Sub Token(type As Integer, body As TokenWriter)
        Dim bytes = body.ToArray()
        U8(type)
        U16(bytes.Length)
        Raw(bytes)
    End Sub

    Public Sub Done(type As Integer, status As Integer, command As Integer, count As Long)
        U8(type)
        U16(status)
        U16(command)
        I64(count)
    End Sub
End Class

Friend Class TdsSession
    Private Const DoneMore = &H1, DoneError = &H2, DoneCount = &H10
    Private Const TokenDone = &HFD, TokenDoneProc = &HFE, TokenDoneInProc = &HFF
    ''' <summary>Latin1_General_CI_AS, the usual server collation.</summary>
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)

    Private ReadOnly Client As TcpClient
    Private ReadOnly Stream As NetworkStream
    Private PacketSize As Integer = 4096
    Private PacketNumber As Integer
    Private Database As Catalog
    Private Connection As SqliteConnection

    Public Sub New(client As TcpClient)
        Me.Client = client
        Stream = client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Dim type As Integer, payload As Byte() = Nothing
            While ReadMessage(type, payload)
                Dim reply As New TokenWriter
                Try
                    Select Case type
                        Case &H12 : Prelogin(reply)
                        Case &H10 : Login(payload, reply)
                        Case &H1 : SqlBatch(payload, reply)
                        Case &H3 : Rpc(payload, reply)
                        Case &HE : TransactionManager(payload, reply)
                        ' Attention messages (type 6), by which a client cancels a request, get an
                        ' error reply here; SQL Server acknowledges them with a DONE token marked
                        ' as attention.
                        Case Else : Throw New NotSupportedException("TDS messages of type " & type & " are not supported")
                    End Select
                Catch ex As Exception When Not TypeOf ex Is IOException
                    reply = New TokenWriter
                    ErrorToken(reply, ex.Message)
                    reply.Done(TokenDone, DoneError, 0, 0)
                End Try
                Send(reply.ToArray())
            End While
        Catch ex As IOException
            ' the client went away
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            If Connection IsNot Nothing Then Connection.Dispose()
            Client.Close()
        End Try
    End Sub

    ' ---- Packets ----

    Private Function ReadMessage(ByRef type As Integer, ByRef payload As Byte()) As Boolean
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadFully(header) Then Return False
            type = header(0)
            Dim part(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFully(part) Then Return False
            message.Write(part, 0, part.Length)
        Loop Until (header(1) And 1) = 1
        payload = message.ToArray()
        Return True
    End Function

    Private Function ReadFully(buffer As Byte()) As Boolean
        Dim done = 0
        While done < buffer.Length
            Dim count = Stream.Read(buffer, done, buffer.Length - done)
            If count = 0 Then Return False
            done += count
        End While
        Return True
    End Function

    ''' <summary>Sends a reply as tabular-result packets of the agreed size.</summary>
    Private Sub Send(data As Byte())
        Dim offset = 0
        Do
            Dim size = Math.Min(PacketSize - 8, data.Length - offset)
            Dim last = offset + size >= data.Length
            Dim packet(size + 7) As Byte
            packet(0) = 4
            packet(1) = If(last, 1, 0)
            packet(2) = CByte((size + 8) >> 8)
            packet(3) = CByte((size + 8) And &HFF)
            packet(6) = CByte(PacketNumber And &HFF)
            Array.Copy(data, offset, packet, 8, size)
            Stream.Write(packet, 0, packet.Length)
            PacketNumber += 1
            offset += size
        Loop Until offset >= data.Length
        Stream.Flush()
    End Sub

    ' ---- Login ----

    Private Sub Prelogin(reply As TokenWriter)
        ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS; the data follows the table.
        Dim options = {New Byte() {15, 0, 7, 208, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0, 0, 0, 0}, New Byte() {0}}
        Dim offset = options.Length * 5 + 1
        For i = 0 To options.Length - 1
            reply.U8(i)
            reply.Raw({CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(options(i).Length)})
            offset += options(i).Length
        Next
        reply.U8(&HFF)
        For Each value In options
            reply.Raw(value)
        Next
    End Sub

    Private Sub Login(payload As Byte(), reply As TokenWriter)
        ' Only the packet size and database name are read; user name and password are not checked,
        ' whereas SQL Server authenticates the login.
        Dim r As New PayloadReader(payload) With {.Position = 8}
        PacketSize = r.I32()
        r.Position = 68 ' offset and length of the database name
        Dim offset = r.U16(), length = r.U16()
        r.Position = offset
        Dim name = r.Unicode(length)
        Database = Catalog.Open(name)
        Connection = Database.Connect()
        EnvChange(reply, 1, name, "master")
        Dim collationChange As New TokenWriter
        collationChange.U8(7)
        collationChange.U8(Collation.Length)
        collationChange.Raw(Collation)
        collationChange.U8(0)
        reply.Token(&HE3, collationChange)
        Dim ack As New TokenWriter
        ack.U8(1)
        ack.Raw({&H74, 0, 0, 4}) ' TDS 7.4
        ack.BVarChar("Microsoft SQL Server")
        ack.Raw({15, 0, 7, 208})
        reply.Token(&HAD, ack)
        EnvChange(reply, 4, PacketSize.ToString(), "4096")
        reply.Done(TokenDone, 0, 0, 0)
    End Sub

    Private Shared Sub EnvChange(reply As TokenWriter, type As Integer, newValue As String, oldValue As String)
        Dim body As New TokenWriter
        body.U8(type)
        body.BVarChar(newValue)
        body.BVarChar(oldValue)
        reply.Token(&HE3, body)
    End Sub

    ' ---- Requests ----

    Private Function Locked(work As Func(Of List(Of StatementResult))) As List(Of StatementResult)
        SyncLock Database.Gate
            Return work()
        End SyncLock
    End Function

    Private Sub SqlBatch(payload As Byte(), reply As TokenWriter)
        Dim r As New PayloadReader(payload)
        r.Position = r.I32() ' ALL_HEADERS, whose length counts itself
        Dim sql = r.Unicode(r.Remaining \ 2)
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim succeeded = WriteResults(reply, Locked(Function() Catalog.Execute(Connection, sql, parameters)), TokenDone)
        reply.Done(TokenDone, If(succeeded, 0, DoneError), 0, 0)
    End Sub

    ''' <summary>Begins (5), commits (7) or rolls back (8) the session's local transaction; the
    ''' reply gives or ends its descriptor in an ENVCHANGE (8, 9 or 10).</summary>
    Private Sub TransactionManager(payload As Byte(), reply As TokenWriter)
        Dim r As New PayloadReader(payload)
        r.Position = r.I32()
        Dim request = r.U16()
        ' Save points and distributed-transaction requests are refused here, and the isolation
        ' level and name that follow a begin request are ignored, where SQL Server honours them.
        If request <> 5 AndAlso request <> 7 AndAlso request <> 8 Then Throw New NotSupportedException("transaction requests of type " & request & " are not supported")
        SyncLock Database.Gate
            If request = 5 Then Catalog.BeginUndo(Connection) Else Catalog.EndUndo(Connection, request = 8)
        End SyncLock
        Dim change As New TokenWriter
        change.U8(If(request = 5, 8, request + 2))
        If request <> 5 Then change.U8(0)
        change.U8(8)
        ' The descriptor is always 1, where SQL Server gives each transaction its own.
        change.I64(1)
        If request = 5 Then change.U8(0)
        reply.Token(&HE3, change)
        reply.Done(TokenDone, 0, 0, 0)
    End Sub

    ''' <summary>sp_executesql (statement, declarations, then the values), or a procedure by name.</summary>
    Private Sub Rpc(payload As Byte(), reply As TokenWriter)
        Dim r As New PayloadReader(payload)
        r.Position = r.I32()
        Dim nameLength = r.U16()
        Dim executeSql = nameLength = &HFFFF ' then a procedure id follows: sp_executesql's, 10
        Dim procedureName = If(executeSql, "", r.Unicode(nameLength))
        ' The procedure id is skipped unchecked, so any well-known procedure id runs as
        ' sp_executesql, unlike SQL Server, which tells sp_prepare, sp_execute and the others
        ' apart.
        If executeSql Then r.U16()
        r.U16() ' option flags
        Dim names As New List(Of String), values As New List(Of Object)
        While r.Remaining > 0
            names.Add(r.BVarChar())
            ' Output flags are ignored and no RETURNVALUE tokens are sent back, so OUTPUT
            ' parameters get no values from this stub, unlike SQL Server.
            r.U8() ' status flags
            values.Add(ReadValue(r))
        End While
        Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For i = If(executeSql, 2, 0) To names.Count - 1
            parameters(names(i)) = values(i)
        Next
        Dim results = Locked(Function() If(executeSql, Catalog.Execute(Connection, CStr(values(0)), parameters),
                                                       Catalog.CallProcedure(Connection, procedureName, parameters)))
        Dim succeeded = WriteResults(reply, results, TokenDoneInProc)
        reply.U8(&H79) ' RETURNSTATUS
        ' The return status is always 0, whatever the procedure would return on SQL Server.
        reply.I32(0)
        reply.Done(TokenDoneProc, If(succeeded, 0, DoneError), 0, 0)
    End Sub

    ''' <summary>Reads one RPC parameter value: NULL as DBNull, whole numbers and bits as Long,
    ''' other numbers as Double, dates and date-like text as ISO text, binary as bytes.</summary>
    Private Shared Function ReadValue(r As PayloadReader) As Object
        Dim type = r.U8()
        Select Case type
            Case &H26, &H68, &H6D, &H6E, &H6F ' INTN, BITN, FLTN, MONEYN, DATETIMN
                r.U8() ' maximum length
                Dim length = r.U8()
                If length = 0 Then Return DBNull.Value
                Dim data = r.Bytes(length)
                Select Case type
                    Case &H26
                        If length = 4 Then Return CLng(BitConverter.ToInt32(data, 0))
                        Return BitConverter.ToInt64(data, 0)
                    Case &H68
                        Return If(data(0) <> 0, 1L, 0L)
                    Case &H6D
                        Return BitConverter.ToDouble(data, 0)
                    Case &H6E ' MONEY: high four bytes first, in ten-thousandths
                        Return ((CLng(BitConverter.ToInt32(data, 0)) << 32) Or BitConverter.ToUInt32(data, 4)) / 10000.0
                    Case Else
                        Dim origin As New DateTime(1900, 1, 1)
                        Return TSql.FormatDate(origin.AddDays(BitConverter.ToInt32(data, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(data, 4) / 0.3)))
                End Select
            Case &H6A ' DECIMALN
                r.U8()
                r.U8()
                Dim scale = r.U8()
                Dim length = r.U8()
                If length = 0 Then Return DBNull.Value
                Dim positive = r.U8() = 1
                Dim magnitude(15) As Byte
                Array.Copy(r.Bytes(length - 1), magnitude, length - 1)
                ' Decimals become Double, so digits beyond Double's precision are lost, where SQL
                ' Server keeps a decimal exact.
                Return CDbl(New Decimal(BitConverter.ToInt32(magnitude, 0), BitConverter.ToInt32(magnitude, 4),
                                        BitConverter.ToInt32(magnitude, 8), Not positive, CByte(scale)))
            Case &H28 ' DATEN: days since 0001-01-01 in three bytes
                Dim length = r.U8()
                If length = 0 Then Return DBNull.Value
                Dim data = r.Bytes(length)
                Return TSql.FormatDate(New DateTime(1, 1, 1).AddDays(data(0) Or (CInt(data(1)) << 8) Or (CInt(data(2)) << 16)))
            Case &HA7, &HE7, &HA5 ' VARCHAR, NVARCHAR, VARBINARY
                Dim maximum = r.U16()
                If type <> &HA5 Then r.Bytes(5) ' collation
                Return Decode(type, If(maximum = &HFFFF, r.Plp(), r.Chunk16()))
            Case &H23 ' TEXT
                r.I32()
                r.Bytes(5)
                Dim length = r.I32()
                Return Decode(type, If(length < 0, Nothing, r.Bytes(length)))
        End Select
        Throw New NotSupportedException("parameters of TDS type 0x" & type.ToString("X2") & " are not supported")
    End Function

    Private Shared Function Decode(type As Integer, data As Byte()) As Object
        If data Is Nothing Then Return DBNull.Value
        If type = &HA5 Then Return data
        Dim text = If(type = &HE7, Encoding.Unicode, Ansi).GetString(data)
        ' Text parameters that read as dates are rewritten in ISO form here, which SQL Server does
        ' not do to character data.
        Return If(TSql.NormalizeDate(text), text)
    End Function

    ' ---- Results ----

    ''' <summary>Writes each statement's rows and DONE; False after an error.</summary>
    Private Shared Function WriteResults(reply As TokenWriter, results As List(Of StatementResult), doneType As Integer) As Boolean
        For Each result In results
            If result.ErrorText IsNot Nothing Then
                ErrorToken(reply, result.ErrorText)
                reply.Done(doneType, DoneMore Or DoneError, 0, 0)
                ' The batch stops at the first failed statement; SQL Server goes on after many
                ' statement-level errors, such as a constraint violation.
                Return False
            End If
            If result.Columns IsNot Nothing Then WriteRows(reply, result)
            reply.Done(doneType, DoneMore Or If(result.Count >= 0, DoneCount, 0), result.Command, Math.Max(0, result.Count))
        Next
        Return True
    End Function

    Private Shared Sub WriteRows(reply As TokenWriter, result As StatementResult)
        reply.U8(&H81) ' COLMETADATA
        reply.U16(result.Columns.Count)
        For Each column In result.Columns
            reply.I32(0) ' user type
            ' Every column is marked nullable and sent with a nullable type, where SQL Server
            ' flags NOT NULL columns and sends fixed-length types for them.
            reply.U16(1) ' flags: nullable
            Select Case column.Kind
                Case ColumnKind.Int : reply.U8(&H26) : reply.U8(column.Size)
                Case ColumnKind.Bit : reply.U8(&H68) : reply.U8(1)
                Case ColumnKind.Float : reply.U8(&H6D) : reply.U8(8)
                Case ColumnKind.DateTime : reply.U8(&H6F) : reply.U8(8)
                Case ColumnKind.Text : reply.U8(&HE7) : reply.U16(If(column.IsLong, &HFFFF, 8000)) : reply.Raw(Collation)
                Case ColumnKind.Binary : reply.U8(&HA5) : reply.U16(If(column.IsLong, &HFFFF, 8000))
            End Select
            reply.BVarChar(column.Name)
        Next
        For Each row In result.Rows
            reply.U8(&HD1) ' ROW
            For i = 0 To row.Length - 1
                WriteValue(reply, result.Columns(i), row(i))
            Next
        Next
    End Sub

    Private Shared Sub WriteValue(reply As TokenWriter, column As ResultColumn, value As Object)
        If column.Kind = ColumnKind.Text OrElse column.Kind = ColumnKind.Binary Then
            Dim bytes = If(IsDBNull(value), Nothing, If(TypeOf value Is String, Encoding.Unicode.GetBytes(CStr(value)), CType(value, Byte())))
            If Not column.IsLong Then
                reply.U16(If(bytes Is Nothing, &HFFFF, bytes.Length))
                If bytes IsNot Nothing Then reply.Raw(bytes)
            ElseIf bytes Is Nothing Then
                reply.I64(-1)
            Else
                reply.I64(bytes.Length)
                If bytes.Length > 0 Then reply.I32(bytes.Length) : reply.Raw(bytes)
                reply.I32(0)
            End If
            Return
        End If
        If IsDBNull(value) Then
            reply.U8(0)
            Return
        End If
        Select Case column.Kind
            Case ColumnKind.Int
                reply.U8(column.Size)
                If column.Size = 4 Then reply.I32(CInt(value)) Else reply.I64(CLng(value))
            Case ColumnKind.Bit
                reply.U8(1)
                reply.U8(If(CBool(value), 1, 0))
            Case ColumnKind.Float
                reply.U8(8)
                reply.F64(CDbl(value))
            Case ColumnKind.DateTime ' days since 1900-01-01, then 300ths of a second
                Dim moment = CDate(value)
                Dim ticks = CInt(Math.Round(moment.TimeOfDay.TotalMilliseconds * 0.3))
                reply.U8(8)
                reply.I32((moment.Date - New DateTime(1900, 1, 1)).Days + If(ticks >= 25920000, 1, 0))
                reply.I32(If(ticks >= 25920000, 0, ticks))
        End Select
    End Sub

    Private Shared Sub ErrorToken(reply As TokenWriter, message As String)
        Dim body As New TokenWriter
        body.I32(50000) ' number
        body.U8(1) ' state
        body.U8(16) ' severity
        body.UsVarChar(message)
        body.BVarChar("SqlServer")
        body.BVarChar("")
        body.I32(1) ' line
        reply.Token(&HAA, body)
    End Sub

End Class
