' Stand-in for Microsoft SQL Server, not the real server: a small TDS 7.4 server on 127.0.0.1 that
' serves one SQLite database file (through Mono.Data.Sqlite) under that file's name and runs every
' statement on SQLite. It answers only what System.Data.SqlClient sends for ValvoVan: PRELOGIN
' without encryption, LOGIN7, SQL batches and sp_executesql calls. User ID and password are not
' checked.
'
' Usage: SqlServerStub PORT DBFILE [SCRIPT ...]
'   DBFILE  the SQLite file; the database it serves is named after it, without its extension.
'   SCRIPT  T-SQL files run into DBFILE when this program creates it.
Module Program

    ' Packet types, tokens and data types of MS-TDS.
    Private Const PacketSqlBatch As Byte = &H1, PacketRpc As Byte = &H3, PacketReply As Byte = &H4
    Private Const PacketLogin7 As Byte = &H10, PacketPrelogin As Byte = &H12
    Private Const TokenColMetadata As Byte = &H81, TokenError As Byte = &HAA, TokenLoginAck As Byte = &HAD
    Private Const TokenRow As Byte = &HD1, TokenEnvChange As Byte = &HE3, TokenDone As Byte = &HFD
    Private Const TypeIntN As Byte = &H26, TypeBitN As Byte = &H68, TypeFltN As Byte = &H6D
    Private Const TypeDateTimeN As Byte = &H6F, TypeNVarChar As Byte = &HE7
    Private Const DoneError As UShort = &H2, DoneCount As UShort = &H10, CommandSelect As UShort = &HC1
    Private Const PacketSize As Integer = 4096
    Private Const ProgramName As String = "Microsoft SQL Server"
    ' SQL_Latin1_General_CP1_CI_AS
    Private ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    Private ReadOnly BaseDate As New Date(1900, 1, 1)

    Private DatabaseFile As String
    Private DatabaseName As String

    Function Main(args As String()) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: SqlServerStub PORT DBFILE [SCRIPT ...]")
            Return 2
        End If
        DatabaseFile = Path.GetFullPath(args(1))
        DatabaseName = Path.GetFileNameWithoutExtension(DatabaseFile)
        If Not File.Exists(DatabaseFile) Then
            Using db = OpenDatabase()
                For i = 2 To args.Length - 1
                    Using cmd As New SqliteCommand(ToSqlite(File.ReadAllText(args(i))), db)
                        cmd.ExecuteNonQuery()
                    End Using
                Next
            End Using
        End If
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("SqlServerStub: database {0} on 127.0.0.1,{1}", DatabaseName, args(0))
        Do
            Dim client = listener.AcceptTcpClient()
            Dim session As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            session.Start()
        Loop
    End Function

    ' A connection of its own to DBFILE, attached as dbo so that both dbo.Assets and Assets resolve.
    Private Function OpenDatabase() As SqliteConnection
        Dim db As New SqliteConnection("Data Source=:memory:")
        db.Open()
        Using cmd As New SqliteCommand("ATTACH DATABASE @file AS dbo", db)
            cmd.Parameters.AddWithValue("@file", DatabaseFile)
            cmd.ExecuteNonQuery()
        End Using
        Return db
    End Function

    ' The T-SQL that SQLite reads otherwise: an INT IDENTITY key is SQLite's INTEGER PRIMARY KEY.
    Private Function ToSqlite(sql As String) As String
        Return Regex.Replace(sql, "\bINT\s+IDENTITY\s*\(\s*\d+\s*,\s*\d+\s*\)", "INTEGER", RegexOptions.IgnoreCase)
    End Function

    Private Sub Serve(client As TcpClient)
        Using stream = client.GetStream(), db = OpenDatabase()
            Try
                Dim type As Byte
                Dim message = ReadMessage(stream, type)
                Do While message IsNot Nothing
                    ' Any other packet type, such as an attention or a transaction manager
                    ' request, gets no reply at all here, while SQL Server answers those too.
                    Select Case type
                        Case PacketPrelogin
                            ' VERSION 15.0.2000 and ENCRYPTION ENCRYPT_NOT_SUP, so nothing is encrypted.
                            Send(stream, New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2})
                        Case PacketLogin7
                            Send(stream, LoginReply(message))
                        Case PacketSqlBatch
                            ' The ALL_HEADERS block is skipped unread, so a transaction descriptor
                            ' sent by the client has no effect here, whereas SQL Server honours
                            ' it.
                            Dim headers = BitConverter.ToInt32(message, 0)
                            Send(stream, Execute(db, Encoding.Unicode.GetString(message, headers, message.Length - headers), New Dictionary(Of String, Object)))
                        Case PacketRpc
                            Send(stream, ExecuteRpc(db, message))
                    End Select
                    message = ReadMessage(stream, type)
                Loop
            Catch ex As IOException
                ' The client dropped the connection.
            End Try
        End Using
    End Sub

    ' Reads one message, which may span several packets; Nothing once the client has closed.
    Private Function ReadMessage(stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadFully(stream, header) Then Return Nothing
            type = header(0)
            Dim body(header(2) * 256 + header(3) - 9) As Byte
            If Not ReadFully(stream, body) Then Return Nothing
            message.Write(body, 0, body.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadFully(stream As Stream, buffer As Byte()) As Boolean
        Dim done = 0
        Do While done < buffer.Length
            Dim count = stream.Read(buffer, done, buffer.Length - done)
            If count = 0 Then Return False
            done += count
        Loop
        Return True
    End Function

    ' Sends a reply in packets of at most PacketSize bytes.
    Private Sub Send(stream As Stream, reply As Byte())
        Dim offset = 0
        Dim packetId = 1
        Do
            Dim size = Math.Min(PacketSize - 8, reply.Length - offset)
            Dim status = If(offset + size = reply.Length, 1, 0)
            stream.Write(New Byte() {PacketReply, status, (size + 8) >> 8, (size + 8) And &HFF, 0, 0, packetId And &HFF, 0}, 0, 8)
            stream.Write(reply, offset, size)
            offset += size
            packetId += 1
        Loop Until offset = reply.Length
    End Sub

    ' LOGIN7: the Initial Catalog must be the served database, as SQL Server refuses any other.
    Private Function LoginReply(login As Byte()) As Byte()
        Dim reply As New Reply()
        Dim database = Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, 68), 2 * BitConverter.ToUInt16(login, 70))
        If database <> "" AndAlso Not String.Equals(database, DatabaseName, StringComparison.OrdinalIgnoreCase) Then
            reply.ErrorToken(4060, 11, String.Format("Cannot open database ""{0}"" requested by the login. The login failed.", database))
            reply.Done(DoneError, 0, 0)
            Return reply.ToArray()
        End If
        reply.EnvChange(1, DatabaseName, "")
        reply.Write(TokenEnvChange)
        reply.Write(CUShort(3 + Collation.Length))
        reply.Write(CByte(7))
        reply.Write(CByte(Collation.Length))
        reply.Write(Collation)
        reply.Write(CByte(0))
        reply.Write(TokenLoginAck)
        reply.Write(CUShort(10 + 2 * ProgramName.Length))
        reply.Write(CByte(1))
        reply.Write(New Byte() {&H74, 0, 0, 4})
        reply.BVarChar(ProgramName)
        reply.Write(New Byte() {15, 0, 7, &HD0})
        ' The packet size is always 4096, whatever size LOGIN7 asked for, while SQL Server agrees
        ' to the size the client requests.
        reply.EnvChange(4, PacketSize.ToString(), PacketSize.ToString())
        reply.Done(0, 0, 0)
        Return reply.ToArray()
    End Function

    ' sp_executesql: the statement, the parameter declarations (not needed here), then each value.
    Private Function ExecuteRpc(db As SqliteConnection, message As Byte()) As Byte()
        Dim request As New BinaryReader(New MemoryStream(message), Encoding.Unicode)
        request.ReadBytes(request.ReadInt32() - 4)
        Dim nameLength = request.ReadUInt16()
        request.ReadBytes(If(nameLength = &HFFFF, 2, 2 * nameLength))
        request.ReadUInt16()
        Dim values As New List(Of Object)
        Dim parameters As New Dictionary(Of String, Object)
        Do While request.BaseStream.Position < message.Length
            Dim name As New String(request.ReadChars(request.ReadByte()))
            request.ReadByte()
            values.Add(ReadValue(request))
            If values.Count > 2 Then parameters(name) = values(values.Count - 1)
        Loop
        Return Execute(db, CStr(values(0)), parameters)
    End Function

    ' Reads the TYPE_INFO and the value of one RPC parameter; DBNull for NULL.
    Private Function ReadValue(request As BinaryReader) As Object
        Dim type = request.ReadByte()
        If type = TypeNVarChar Then
            Dim maxLength = request.ReadUInt16()
            request.ReadBytes(Collation.Length)
            If maxLength = &HFFFF Then Return ReadPlp(request)
            Dim textLength = request.ReadUInt16()
            If textLength = &HFFFF Then Return DBNull.Value
            Return Encoding.Unicode.GetString(request.ReadBytes(textLength))
        End If
        request.ReadByte()
        Dim length = request.ReadByte()
        If length = 0 Then Return DBNull.Value
        Select Case type
            Case TypeDateTimeN
                Dim days = request.ReadInt32()
                Return BaseDate.AddDays(days).AddMilliseconds(Math.Floor(request.ReadUInt32() / 0.3 + 0.5))
            Case TypeFltN
                Return If(length = 4, request.ReadSingle(), request.ReadDouble())
            Case TypeBitN
                Return request.ReadBoolean()
            Case Else
                Select Case length
                    Case 1 : Return request.ReadByte()
                    Case 2 : Return request.ReadInt16()
                    Case 4 : Return request.ReadInt32()
                    Case Else : Return request.ReadInt64()
                End Select
        End Select
    End Function

    ' A long text sent as PLP: its total length, then chunks up to a chunk of length 0.
    Private Function ReadPlp(request As BinaryReader) As Object
        If request.ReadUInt64() = ULong.MaxValue Then Return DBNull.Value
        Dim text As New MemoryStream()
        Dim chunk = request.ReadInt32()
        Do While chunk > 0
            text.Write(request.ReadBytes(chunk), 0, chunk)
            chunk = request.ReadInt32()
        Loop
        Return Encoding.Unicode.GetString(text.ToArray())
    End Function

    ' Runs one statement on SQLite: its result set or its row count, or SQLite's error.
    Private Function Execute(db As SqliteConnection, sql As String, parameters As Dictionary(Of String, Object)) As Byte()
        Dim reply As New Reply()
        Try
            Using cmd As New SqliteCommand(ToSqlite(sql), db)
                For Each parameter In parameters
                    cmd.Parameters.AddWithValue(parameter.Key, parameter.Value)
                Next
                Using reader = cmd.ExecuteReader()
                    If reader.FieldCount = 0 Then
                        reply.Done(DoneCount, 0, reader.RecordsAffected)
                    Else
                        ' Only the reader's first result set is sent back, where SQL Server
                        ' returns a result for each statement of a batch.
                        reply.Done(DoneCount, CommandSelect, WriteResults(reply, reader))
                    End If
                End Using
            End Using
        Catch ex As Exception
            reply = New Reply()
            ' Every failure, from SQLite or from this code, comes back as error 50000 at severity
            ' 16 with the exception's message, unlike SQL Server, which gives each error its own
            ' number, state and severity.
            reply.ErrorToken(50000, 16, ex.Message)
            reply.Done(DoneError, 0, 0)
        End Try
        Return reply.ToArray()
    End Function

    ' COLMETADATA typed from SQLite's declared column types, then a ROW a record; returns the count.
    Private Function WriteResults(reply As Reply, reader As SqliteDataReader) As Long
        Dim types(reader.FieldCount - 1) As Byte
        Dim sizes(reader.FieldCount - 1) As Byte
        reply.Write(TokenColMetadata)
        reply.Write(CUShort(reader.FieldCount))
        For i = 0 To reader.FieldCount - 1
            types(i) = ColumnType(reader.GetDataTypeName(i), sizes(i))
            reply.Write(0)
            reply.Write(CUShort(1))
            reply.Write(types(i))
            If types(i) = TypeNVarChar Then
                reply.Write(CUShort(8000))
                reply.Write(Collation)
            Else
                reply.Write(sizes(i))
            End If
            reply.BVarChar(reader.GetName(i))
        Next
        Dim count As Long = 0
        Do While reader.Read()
            reply.Write(TokenRow)
            For i = 0 To reader.FieldCount - 1
                WriteValue(reply, types(i), sizes(i), reader.GetValue(i))
            Next
            count += 1
        Loop
        Return count
    End Function

    ' The TDS type, and its length, that a declared SQLite column type stands for.
    Private Function ColumnType(declared As String, ByRef size As Byte) As Byte
        size = 8
        Select Case declared.ToUpperInvariant()
            Case "DATETIME" : Return TypeDateTimeN
            Case "FLOAT", "REAL" : Return TypeFltN
            Case "BIGINT" : Return TypeIntN
            Case "INT", "INTEGER" : size = 4 : Return TypeIntN
            Case "SMALLINT" : size = 2 : Return TypeIntN
            Case "TINYINT" : size = 1 : Return TypeIntN
            Case "BIT" : size = 1 : Return TypeBitN
            ' Every declared type not listed above, such as DECIMAL, MONEY or VARBINARY, goes out
            ' as NVARCHAR text, whereas SQL Server sends each column in its own type.
            Case Else : Return TypeNVarChar
        End Select
    End Function

    Private Sub WriteValue(reply As Reply, type As Byte, size As Byte, value As Object)
        If type = TypeNVarChar Then
            If IsDBNull(value) Then
                reply.Write(UShort.MaxValue)
            Else
                Dim text = Convert.ToString(value, Globalization.CultureInfo.InvariantCulture)
                reply.Write(CUShort(2 * text.Length))
                reply.Write(text.ToCharArray())
            End If
        ElseIf IsDBNull(value) Then
            reply.Write(CByte(0))
        Else
            reply.Write(size)
            Select Case type
                Case TypeDateTimeN
                    Dim moment = Convert.ToDateTime(value)
                    reply.Write(CInt((moment.Date - BaseDate).TotalDays))
                    reply.Write(CUInt(moment.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                Case TypeFltN
                    reply.Write(Convert.ToDouble(value))
                Case TypeBitN
                    reply.Write(Convert.ToBoolean(value))
                Case Else
                    reply.Write(BitConverter.GetBytes(Convert.ToInt64(value)), 0, size)
            End Select
        End If
    End Sub

    ' A reply message being written: tokens in little-endian order, text as UTF-16.
    Private Class Reply
        Inherits BinaryWriter

        Public Sub New()
            MyBase.New(New MemoryStream(), Encoding.Unicode)
        End Sub

        Public Sub BVarChar(text As String)
            Write(CByte(text.Length))
            Write(text.ToCharArray())
        End Sub

        Public Sub EnvChange(type As Byte, newValue As String, oldValue As String)
            Write(TokenEnvChange)
            Write(CUShort(3 + 2 * (newValue.Length + oldValue.Length)))
            Write(type)
            BVarChar(newValue)
            BVarChar(oldValue)
        End Sub

        Public Sub ErrorToken(number As Integer, severity As Byte, message As String)
            Write(TokenError)
            Write(CUShort(14 + 2 * message.Length))
            Write(number)
            Write(CByte(1))
            Write(severity)
            Write(CUShort(message.Length))
            Write(message.ToCharArray())
            Write(CUShort(0))
            Write(0)
        End Sub

        Public Sub Done(status As UShort, command As UShort, count As Long)
            Write(TokenDone)
            Write(status)
            Write(command)
            Write(count)
        End Sub

        Public Function ToArray() As Byte()
            Flush()
            Return CType(BaseStream, MemoryStream).ToArray()
        End Function
    End Class
End Module
