' Stand-in for SQL Server, which cannot be had on these machines: a small TDS 7.4 server on
' 127.0.0.1 port 1433 that answers the program's SqlClient and hands every statement to SQLite.
' It knows only the messages that the program's calls need: PRELOGIN (no encryption), LOGIN7,
' SQL batches and sp_executesql calls with NVARCHAR parameters; every result column goes back as
' NVARCHAR. Usage: SqlServer.exe <database file> <schema file>; a new database file first gets
' the schema.
Public Module Server
    Private Const PacketSize As Integer = 4096
    ''' <summary>Latin1_General_CI_AS, the collation the client sends NVARCHAR parameters in.</summary>
    Private ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}
    Private database As SqliteConnection
    Private listener As TcpListener

    Public Sub Main(ByVal args() As String)
        Start(args(0), args(1))
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:1433, database " & args(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    Public Sub Start(ByVal databaseFile As String, ByVal schemaFile As String)
        Dim isNew As Boolean = Not File.Exists(databaseFile)
        database = New SqliteConnection("Data Source=" & databaseFile)
        database.Open()
        If isNew Then
            Using schema As New SqliteCommand(File.ReadAllText(schemaFile), database)
                schema.ExecuteNonQuery()
            End Using
        End If
        listener = New TcpListener(IPAddress.Loopback, 1433)
        listener.Start()
        Dim accepting As New Thread(AddressOf Accept)
        accepting.IsBackground = True
        accepting.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
        SyncLock database
            database.Close()
        End SyncLock
    End Sub

    Private Sub Accept()
        Try
            Do
                Dim serving As New Thread(AddressOf Serve)
                serving.IsBackground = True
                serving.Start(listener.AcceptTcpClient())
            Loop
        Catch ex As SocketException
            ' The listener was stopped.
        End Try
    End Sub

    Private Sub Serve(ByVal client As Object)
        Using connection As TcpClient = CType(client, TcpClient)
            Dim stream As NetworkStream = connection.GetStream()
            Dim type As Byte
            Dim message() As Byte = ReadMessage(stream, type)
            Do While message IsNot Nothing
                Dim reply As New MemoryStream
                Dim w As New BinaryWriter(reply)
                Try
                    Answer(w, type, message)
                Catch ex As Exception
                    ' The error goes back as SQL Server's would, and the client throws it.
                    reply.SetLength(0)
                    WriteError(w, ex.Message)
                    WriteDone(w, &HFD, 2, 0, 0)
                End Try
                WriteMessage(stream, reply.ToArray())
                message = ReadMessage(stream, type)
            Loop
        End Using
    End Sub

    Private Sub Answer(ByVal w As BinaryWriter, ByVal type As Byte, ByVal message() As Byte)
        Select Case type
            Case &H12
                WritePrelogin(w)
            Case &H10
                WriteLogin(w, message)
            Case 1
                ' A SQL batch: its headers, then the text.
                Dim start As Integer = BitConverter.ToInt32(message, 0)
                Execute(w, Encoding.Unicode.GetString(message, start, message.Length - start), New List(Of KeyValuePair(Of String, Object)), False)
            Case 3
                ExecuteCall(w, message)
            Case Else
                Throw New NotSupportedException("TDS message type " & type)
        End Select
    End Sub

    ''' <summary>Options: version, encryption 2 (not supported, so no TLS follows), instance 0, MARS off.</summary>
    Private Sub WritePrelogin(ByVal w As BinaryWriter)
        Dim options() As Byte = {0, 1, 2, 4}
        Dim values()() As Byte = {New Byte() {15, 0, 7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {0}}
        Dim offset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            w.Write(New Byte() {options(i), CByte(offset >> 8), CByte(offset And &HFF), 0, CByte(values(i).Length)})
            offset += values(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each value As Byte() In values
            w.Write(value)
        Next
    End Sub

    ''' <summary>Takes any login to the database it names.</summary>
    Private Sub WriteLogin(ByVal w As BinaryWriter, ByVal login() As Byte)
        Dim name As String = Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, 68), BitConverter.ToUInt16(login, 70) * 2)
        Dim body As New BinaryWriter(New MemoryStream)
        body.Write(CByte(1))
        WriteBVarChar(body, name)
        WriteBVarChar(body, "master")
        WithLength(w, &HE3, body)
        body = New BinaryWriter(New MemoryStream)
        body.Write(CByte(7))
        body.Write(CByte(Collation.Length))
        body.Write(Collation)
        body.Write(CByte(0))
        WithLength(w, &HE3, body)
        body = New BinaryWriter(New MemoryStream)
        body.Write(CByte(1))
        body.Write(New Byte() {&H74, 0, 0, 4})
        WriteBVarChar(body, "SQL Server stand-in")
        body.Write(New Byte() {15, 0, 7, &HD0})
        WithLength(w, &HAD, body)
        WriteDone(w, &HFD, 0, 0, 0)
    End Sub

    ''' <summary>
    ''' A remote procedure call of sp_executesql: the statement, the declarations of the
    ''' parameters, then their values, all NVARCHAR.
    ''' </summary>
    Private Sub ExecuteCall(ByVal w As BinaryWriter, ByVal message() As Byte)
        Dim p As Integer = BitConverter.ToInt32(message, 0)
        If BitConverter.ToUInt16(message, p) <> &HFFFF OrElse BitConverter.ToUInt16(message, p + 2) <> 10 Then
            Throw New NotSupportedException("only sp_executesql can be called")
        End If
        p += 6
        Dim parameters As New List(Of KeyValuePair(Of String, Object))
        Do While p < message.Length
            Dim name As String = Encoding.Unicode.GetString(message, p + 1, message(p) * 2)
            p += 1 + message(p) * 2 + 1
            If message(p) <> &HE7 Then Throw New NotSupportedException("parameters of TDS type " & message(p))
            Dim maxLength As Integer = BitConverter.ToUInt16(message, p + 1)
            p += 8
            Dim value As Object = DBNull.Value
            If maxLength = &HFFFF Then
                ' nvarchar(max) comes in chunks after its total length.
                Dim isNull As Boolean = BitConverter.ToUInt64(message, p) = UInt64.MaxValue
                p += 8
                Dim text As New MemoryStream
                Dim chunk As Integer = If(isNull, 0, BitConverter.ToInt32(message, p))
                Do While chunk > 0
                    text.Write(message, p + 4, chunk)
                    p += 4 + chunk
                    chunk = BitConverter.ToInt32(message, p)
                Loop
                If Not isNull Then
                    p += 4
                    value = Encoding.Unicode.GetString(text.ToArray())
                End If
            Else
                Dim length As Integer = BitConverter.ToUInt16(message, p)
                p += 2
                If length <> &HFFFF Then
                    value = Encoding.Unicode.GetString(message, p, length)
                    p += length
                End If
            End If
            parameters.Add(New KeyValuePair(Of String, Object)(name, value))
        Loop
        ' parameters(1), the declaration list, is skipped unread, so every value is bound to
        ' SQLite as text or null. SQL Server converts each value to the type declared for it.
        Execute(w, CStr(parameters(0).Value), parameters.Skip(2).ToList(), True)
    End Sub

    ''' <summary>
    ''' Runs each statement in turn. A result set goes back with its column names; every statement
    ''' ends with a DONE token (DONEINPROC inside a call) holding its kind and SQLite's row count.
    ''' </summary>
    Private Sub Execute(ByVal w As BinaryWriter, ByVal sql As String, ByVal parameters As List(Of KeyValuePair(Of String, Object)), ByVal inCall As Boolean)
        ' Every client connection shares this one SQLite connection and runs one batch at a time
        ' under the lock. Sessions here are therefore not kept apart as SQL Server sessions are,
        ' and a transaction begun by one client also covers other clients' statements.
        SyncLock database
            For Each statement As String In Statements(sql)
                ' Each statement reaches SQLite as written, so T-SQL that SQLite lacks, such as
                ' SELECT TOP, fails here where SQL Server would run it.
                Using command As New SqliteCommand(statement, database)
                    For Each parameter In parameters
                        command.Parameters.AddWithValue(parameter.Key, parameter.Value)
                    Next
                    Using reader As SqliteDataReader = command.ExecuteReader()
                        Dim count As Long = 0
                        If reader.FieldCount > 0 Then
                            WriteColumns(w, reader)
                            Do While reader.Read()
                                WriteRow(w, reader)
                                count += 1
                            Loop
                        Else
                            count = reader.RecordsAffected
                        End If
                        WriteDone(w, If(inCall, &HFF, &HFD), &H11, KindOf(statement, reader.FieldCount > 0), count)
                    End Using
                End Using
            Next
        End SyncLock
        If inCall Then
            w.Write(CByte(&H79))
            w.Write(0)
            WriteDone(w, &HFE, 0, &HE0, 0)
        Else
            WriteDone(w, &HFD, 0, 0, 0)
        End If
    End Sub

    ''' <summary>Splits a batch at the semicolons outside quoted text.</summary>
    Private Function Statements(ByVal sql As String) As List(Of String)
        Dim found As New List(Of String)
        Dim start As Integer = 0
        Dim quoted As Boolean = False
        For i As Integer = 0 To sql.Length - 1
            If sql(i) = "'"c Then quoted = Not quoted
            If sql(i) = ";"c AndAlso Not quoted Then
                found.Add(sql.Substring(start, i - start))
                start = i + 1
            End If
        Next
        found.Add(sql.Substring(start))
        Return found.Where(Function(s) s.Trim() <> "").ToList()
    End Function

    Private Function KindOf(ByVal statement As String, ByVal isQuery As Boolean) As UShort
        If isQuery Then Return &HC1
        Select Case statement.TrimStart().Split(" "c, "("c)(0).ToLowerInvariant()
            Case "insert"
                Return &HC3
            Case "delete"
                Return &HC4
            Case "update"
                Return &HC5
        End Select
        Return 0
    End Function

    Private Sub WriteColumns(ByVal w As BinaryWriter, ByVal reader As SqliteDataReader)
        w.Write(CByte(&H81))
        w.Write(CUShort(reader.FieldCount))
        For i As Integer = 0 To reader.FieldCount - 1
            w.Write(0UI)
            w.Write(CUShort(1))
            w.Write(CByte(&HE7))
            w.Write(CUShort(8000))
            w.Write(Collation)
            WriteBVarChar(w, reader.GetName(i))
        Next
    End Sub

    Private Sub WriteRow(ByVal w As BinaryWriter, ByVal reader As SqliteDataReader)
        w.Write(CByte(&HD1))
        For i As Integer = 0 To reader.FieldCount - 1
            If reader.IsDBNull(i) Then
                w.Write(UShort.MaxValue)
            Else
                Dim text() As Byte = Encoding.Unicode.GetBytes(Convert.ToString(reader.GetValue(i)))
                w.Write(CUShort(text.Length))
                w.Write(text)
            End If
        Next
    End Sub

    Private Sub WriteDone(ByVal w As BinaryWriter, ByVal token As Byte, ByVal status As UShort, ByVal command As UShort, ByVal count As Long)
        w.Write(token)
        w.Write(status)
        w.Write(command)
        w.Write(count)
    End Sub

    Private Sub WriteError(ByVal w As BinaryWriter, ByVal text As String)
        Dim body As New BinaryWriter(New MemoryStream)
        body.Write(50000)
        body.Write(CByte(1))
        body.Write(CByte(16))
        body.Write(CUShort(text.Length))
        body.Write(Encoding.Unicode.GetBytes(text))
        WriteBVarChar(body, "SqlServer")
        WriteBVarChar(body, "")
        body.Write(1)
        WithLength(w, &HAA, body)
    End Sub

    Private Sub WriteBVarChar(ByVal w As BinaryWriter, ByVal text As String)
        w.Write(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

    Private Sub WithLength(ByVal w As BinaryWriter, ByVal token As Byte, ByVal body As BinaryWriter)
        Dim bytes() As Byte = CType(body.BaseStream, MemoryStream).ToArray()
        w.Write(token)
        w.Write(CUShort(bytes.Length))
        w.Write(bytes)
    End Sub

    ''' <summary>Reads the packets of one message up to the one marked last; Nothing at the end.</summary>
    Private Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Dim header(7) As Byte
        Do
            If Not ReadFully(stream, header) Then Return Nothing
            type = header(0)
            Dim payload((CInt(header(2)) << 8 Or header(3)) - 9) As Byte
            If Not ReadFully(stream, payload) Then Return Nothing
            message.Write(payload, 0, payload.Length)
        Loop Until (header(1) And 1) = 1
        Return message.ToArray()
    End Function

    Private Function ReadFully(ByVal stream As Stream, ByVal buffer() As Byte) As Boolean
        Dim done As Integer = 0
        Do While done < buffer.Length
            Dim count As Integer = stream.Read(buffer, done, buffer.Length - done)
            If count = 0 Then Return False
            done += count
        Loop
        Return True
    End Function

    ''' <summary>Sends a tabular result in packets of at most PacketSize bytes.</summary>
    Private Sub WriteMessage(ByVal stream As Stream, ByVal message() As Byte)
        Dim sent As Integer = 0
        Dim number As Integer = 1
        Do
            Dim length As Integer = Math.Min(PacketSize - 8, message.Length - sent)
            Dim isLast As Boolean = sent + length = message.Length
            Dim header() As Byte = {4, CByte(If(isLast, 1, 0)), CByte((length + 8) >> 8), CByte((length + 8) And &HFF), 0, 0, CByte(number And &HFF), 0}
            stream.Write(header, 0, 8)
            stream.Write(message, sent, length)
            sent += length
            number += 1
        Loop Until sent = message.Length
    End Sub
End Module
