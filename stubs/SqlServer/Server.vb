' Stand-in for SQL Server, which can't be had here: it answers System.Data.SqlClient over TDS on
' 127.0.0.1 and hands each SQL batch on to an in-memory SQLite database (Mono.Data.Sqlite) loaded
' from a script. Started as: SqlServer PORT SCRIPT; it listens until stopped.
Public Module Server

    Private database As SqliteConnection

    Public Sub Main(args As String())
        Start(Integer.Parse(args(0)), args(1))
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(0))
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ' Runs the script, each CREATE SCHEMA attaching a database under that name, then starts listening.
    Public Sub Start(port As Integer, script As String)
        database = New SqliteConnection("Data Source=:memory:")
        database.Open()
        Dim sql = Regex.Replace(File.ReadAllText(script), "CREATE\s+SCHEMA\s+(\w+)", "ATTACH DATABASE ':memory:' AS $1", RegexOptions.IgnoreCase)
        Using command As New SqliteCommand(sql, database)
            command.ExecuteNonQuery()
        End Using
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim accept As New Thread(Sub()
                                     Do
                                         Dim client = listener.AcceptTcpClient()
                                         Dim connection As New Thread(Sub() Serve(client)) With {.IsBackground = True}
                                         connection.Start()
                                     Loop
                                 End Sub) With {.IsBackground = True}
        accept.Start()
    End Sub

    Private Sub Serve(client As TcpClient)
        Try
            Using client
                Dim stream = client.GetStream()
                Dim type As Byte
                Dim message = Receive(stream, type)
                Do While message IsNot Nothing
                    Select Case type
                        Case &H12 : Send(stream, Prelogin())
                        ' Any login is acknowledged without being read, so the user, password and
                        ' Initial Catalog are ignored. SQL Server checks the login and opens the
                        ' named database.
                        Case &H10 : Send(stream, LoginAck())
                        Case &H1
                            ' ALL_HEADERS comes first; its first UInt32 is its length.
                            Dim headers = BitConverter.ToInt32(message, 0)
                            Send(stream, Batch(Encoding.Unicode.GetString(message, headers, message.Length - headers)))
                        ' Only prelogin, login and SQL batch messages are handled. RPC requests,
                        ' which SqlClient uses for parameterized commands, get an error here,
                        ' whereas SQL Server runs them.
                        Case Else : Send(stream, ErrorTokens("Message type " & type & " is not supported."))
                    End Select
                    message = Receive(stream, type)
                Loop
            End Using
        Catch ex As IOException
            ' The client went away.
        End Try
    End Sub

    ' A message is read packet by packet until the end-of-message bit; Nothing once the client has closed.
    Private Function Receive(stream As Stream, ByRef type As Byte) As Byte()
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
        Dim count = 0
        Do While count < buffer.Length
            Dim read = stream.Read(buffer, count, buffer.Length - count)
            If read = 0 Then Return False
            count += read
        Loop
        Return True
    End Function

    ' Answers go out in packets of at most 4096 bytes, the last one marked end of message.
    Private Sub Send(stream As Stream, data As Byte())
        Dim offset = 0, id = 1
        Do
            Dim size = Math.Min(4096 - 8, data.Length - offset)
            Dim last = offset + size = data.Length
            stream.Write(New Byte() {4, CByte(If(last, 1, 0)), CByte((size + 8) >> 8), CByte((size + 8) And 255), 0, 0, CByte(id Mod 256), 0}, 0, 8)
            stream.Write(data, offset, size)
            offset += size
            id += 1
        Loop Until offset = data.Length
    End Sub

    ' VERSION at offset 11 (6 bytes) and ENCRYPTION at offset 17 (1 byte: not supported).
    Private Function Prelogin() As Byte()
        Return New Byte() {0, 0, 11, 0, 6, 1, 0, 17, 0, 1, &HFF, 15, 0, 7, &HD0, 0, 0, 2}
    End Function

    Private Function LoginAck() As Byte()
        Dim data As New MemoryStream(), writer As New BinaryWriter(data)
        Dim program = Encoding.Unicode.GetBytes("SqlServer")
        writer.Write(CByte(&HAD))
        writer.Write(CUShort(1 + 4 + 1 + program.Length + 4))
        writer.Write(New Byte() {1, &H74, 0, 0, 4, CByte(program.Length \ 2)})
        writer.Write(program)
        writer.Write(New Byte() {15, 0, 7, &HD0})
        Done(writer, 0, 0, 0)
        Return data.ToArray()
    End Function

    ' Runs the batch on SQLite: whole numbers go back as INTN of their own size, all else as NVARCHAR.
    Private Function Batch(sql As String) As Byte()
        Dim data As New MemoryStream(), writer As New BinaryWriter(data)
        Try
            ' All connections share one SQLite database and run their batches one at a time under
            ' this lock. SQL Server runs sessions concurrently, each with its own transaction
            ' state.
            SyncLock database
                Using command As New SqliteCommand(sql, database), reader As SqliteDataReader = command.ExecuteReader()
                    Dim sizes = Enumerable.Range(0, reader.FieldCount).Select(Function(i) IntegerSize(reader.GetFieldType(i))).ToArray()
                    If sizes.Length > 0 Then
                        writer.Write(CByte(&H81))
                        writer.Write(CUShort(sizes.Length))
                        For i = 0 To sizes.Length - 1
                            writer.Write(0UI)
                            writer.Write(CUShort(9))
                            If sizes(i) = 0 Then
                                writer.Write(CByte(&HE7))
                                writer.Write(CUShort(8000))
                                writer.Write(New Byte() {9, 4, &HD0, 0, &H34})
                            Else
                                writer.Write(CByte(&H26))
                                writer.Write(CByte(sizes(i)))
                            End If
                            writer.Write(CByte(reader.GetName(i).Length))
                            writer.Write(Encoding.Unicode.GetBytes(reader.GetName(i)))
                        Next
                    End If
                    Dim count = 0
                    Do While reader.Read()
                        writer.Write(CByte(&HD1))
                        For i = 0 To sizes.Length - 1
                            If reader.IsDBNull(i) Then
                                If sizes(i) = 0 Then writer.Write(&HFFFFUS) Else writer.Write(CByte(0))
                            ElseIf sizes(i) = 0 Then
                                Dim text = Encoding.Unicode.GetBytes(Convert.ToString(reader.GetValue(i)))
                                writer.Write(CUShort(text.Length))
                                writer.Write(text)
                            Else
                                writer.Write(CByte(sizes(i)))
                                writer.Write(BitConverter.GetBytes(Convert.ToInt64(reader.GetValue(i))), 0, sizes(i))
                            End If
                        Next
                        count += 1
                    Loop
                    Done(writer, &H10, &HC1, count)
                End Using
            End SyncLock
        Catch ex As SqliteException
            Return ErrorTokens(ex.Message)
        End Try
        Return data.ToArray()
    End Function

    Private Function IntegerSize(type As Type) As Integer
        If type Is GetType(Short) Then Return 2
        If type Is GetType(Integer) Then Return 4
        If type Is GetType(Long) Then Return 8
        Return 0
    End Function

    ' An ERROR token, which the client raises as a SqlException, then DONE with the error bit.
    Private Function ErrorTokens(message As String) As Byte()
        Dim data As New MemoryStream(), writer As New BinaryWriter(data)
        Dim text = Encoding.Unicode.GetBytes(message), server = Encoding.Unicode.GetBytes("SqlServer")
        writer.Write(CByte(&HAA))
        writer.Write(CUShort(4 + 1 + 1 + 2 + text.Length + 1 + server.Length + 1 + 4))
        ' The error number 50000, state 1 and class 16 are fixed here. SQL Server reports the
        ' number and severity of the actual error.
        writer.Write(50000)
        writer.Write(CByte(1))
        writer.Write(CByte(16))
        writer.Write(CUShort(message.Length))
        writer.Write(text)
        writer.Write(CByte(server.Length \ 2))
        writer.Write(server)
        writer.Write(CByte(0))
        writer.Write(1)
        Done(writer, 2, 0, 0)
        Return data.ToArray()
    End Function

    Private Sub Done(writer As BinaryWriter, status As Integer, command As Integer, count As Long)
        writer.Write(CByte(&HFD))
        writer.Write(CUShort(status))
        writer.Write(CUShort(command))
        writer.Write(CULng(count))
    End Sub

End Module
