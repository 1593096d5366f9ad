Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

''' <summary>
''' Stand-in for the registration database server: it listens on 127.0.0.1 and speaks just enough
''' of SQL Server's TDS protocol for SqlClient to log in and run the game's INSERT, which arrives as
''' an RPC call of sp_executesql. Each registration (first name, middle initial, last name, email)
''' is appended as a tab-separated row to the rows file and printed. It is not a database.
''' Usage: RegistrationServer.exe [port, default 1433] [rows file, default registrations.tsv]
''' </summary>
Module Program
    Private Const PreLogin As Byte = &H12
    Private Const Login7 As Byte = &H10
    Private Const Rpc As Byte = &H3
    Private Const TabularResult As Byte = &H4
    Private Const EndOfMessage As Byte = &H1

    Private RowsFile As String = "registrations.tsv"
    Private ReadOnly RowsLock As New Object

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 1433)
        If args.Length > 1 Then RowsFile = args(1)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("Registration server stand-in on 127.0.0.1:" & port & ", rows in " & Path.GetFullPath(RowsFile))
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New Threading.Thread(Sub() Serve(client))
            session.IsBackground = True
            session.Start()
        Loop
    End Sub

    ''' <summary>Answers each message of one connection until the client closes it.</summary>
    Private Sub Serve(ByVal client As TcpClient)
        Using client
            Dim stream As NetworkStream = client.GetStream()
            Try
                Do
                    Dim type As Byte
                    Dim message As Byte() = ReadMessage(stream, type)
                    If message Is Nothing Then Exit Do
                    Select Case type
                        Case PreLogin
                            Send(stream, PreLoginAnswer())
                        Case Login7
                            Send(stream, Concat(LoginAck(), Collation(), Done(0)))
                        Case Rpc
                            StoreRegistration(RpcValues(message))
                            Send(stream, Done(1))
                        Case Else
                            Send(stream, Done(0))
                    End Select
                Loop
            Catch ex As IOException
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Reads the packets of one message: each has an 8-byte header whose status marks the last
    ''' packet and whose big-endian length counts the header too. Nothing when the client closed.
    ''' </summary>
    Private Function ReadMessage(ByVal stream As Stream, ByRef type As Byte) As Byte()
        Dim message As New MemoryStream
        Do
            Dim header As Byte() = ReadExactly(stream, 8)
            If header Is Nothing Then Return Nothing
            type = header(0)
            Dim body As Byte() = ReadExactly(stream, (CInt(header(2)) << 8 Or header(3)) - 8)
            If body Is Nothing Then Return Nothing
            message.Write(body, 0, body.Length)
            If (header(1) And EndOfMessage) <> 0 Then Return message.ToArray()
        Loop
    End Function

    Private Function ReadExactly(ByVal stream As Stream, ByVal count As Integer) As Byte()
        Dim buffer(count - 1) As Byte
        Dim done As Integer = 0
        Do While done < count
            Dim got As Integer = stream.Read(buffer, done, count - done)
            If got = 0 Then Return Nothing
            done += got
        Loop
        Return buffer
    End Function

    ''' <summary>Sends a tabular result as one packet.</summary>
    Private Sub Send(ByVal stream As Stream, ByVal payload As Byte())
        Dim length As Integer = payload.Length + 8
        Dim header As Byte() = {TabularResult, EndOfMessage, CByte(length >> 8), CByte(length And &HFF), 0, 0, 1, 0}
        stream.Write(Concat(header, payload), 0, length)
        stream.Flush()
    End Sub

    ''' <summary>
    ''' Options VERSION and ENCRYPTION, each a token, a big-endian offset and length, then 0xFF and
    ''' their data. Encryption 2 is "not supported", so the session stays in plain TDS.
    ''' </summary>
    Private Function PreLoginAnswer() As Byte()
        Return New Byte() {0, 0, 11, 0, 6,
                           1, 0, 17, 0, 1,
                           &HFF,
                           11, 0, 0, 0, 0, 0,
                           2}
    End Function

    ''' <summary>
    ''' LOGINACK: interface 1, TDS 7.4 (bytes 74 00 00 04), the server's name and version.
    ''' </summary>
    Private Function LoginAck() As Byte()
        Dim name As Byte() = Encoding.Unicode.GetBytes("LorlaLor registration stand-in")
        Dim body As Byte() = Concat(New Byte() {1, &H74, 0, 0, 4, CByte(name.Length \ 2)}, name, New Byte() {1, 0, 0, 0})
        Return Concat(New Byte() {&HAD}, BitConverter.GetBytes(CUShort(body.Length)), body)
    End Function

    ''' <summary>
    ''' ENVCHANGE of the SQL collation (Latin1, case-insensitive), which SqlClient writes into
    ''' every NVARCHAR parameter it sends.
    ''' </summary>
    Private Function Collation() As Byte()
        Return New Byte() {&HE3, 8, 0, 7, 5, 9, 4, &HD0, 0, &H34, 0}
    End Function

    ''' <summary>DONE, with the row count marked as valid when rows were affected.</summary>
    Private Function Done(ByVal rowCount As Long) As Byte()
        Dim status As UShort = If(rowCount > 0, CUShort(&H10), CUShort(0))
        Return Concat(New Byte() {&HFD}, BitConverter.GetBytes(status), BitConverter.GetBytes(CUShort(0)), BitConverter.GetBytes(rowCount))
    End Function

    ''' <summary>
    ''' The values of an RPC request's NVARCHAR parameters, in order. The request starts with its
    ''' headers (their total length first), then the procedure's name or id and two option bytes.
    ''' </summary>
    Private Function RpcValues(ByVal message As Byte()) As List(Of String)
        Dim values As New List(Of String)
        Dim at As Integer = BitConverter.ToInt32(message, 0)
        Dim nameLength As Integer = BitConverter.ToUInt16(message, at)
        at += 2 + If(nameLength = &HFFFF, 2, nameLength * 2) + 2
        Do While at < message.Length
            at += 1 + message(at) * 2 + 1
            Dim type As Byte = message(at)
            If type <> &HE7 Then Throw New InvalidDataException("Only NVARCHAR parameters are understood, not type " & type)
            Dim maxLength As Integer = BitConverter.ToUInt16(message, at + 1)
            at += 1 + 2 + 5
            Dim value As New MemoryStream
            If maxLength = &HFFFF Then
                at += 8
                Do
                    Dim chunk As Integer = BitConverter.ToInt32(message, at)
                    at += 4
                    If chunk = 0 Then Exit Do
                    value.Write(message, at, chunk)
                    at += chunk
                Loop
            Else
                Dim length As Integer = BitConverter.ToUInt16(message, at)
                at += 2
                If length <> &HFFFF Then
                    value.Write(message, at, length)
                    at += length
                End If
            End If
            values.Add(Encoding.Unicode.GetString(value.ToArray()))
        Loop
        Return values
    End Function

    ''' <summary>sp_executesql's first two parameters are the statement and its parameter list.</summary>
    Private Sub StoreRegistration(ByVal values As List(Of String))
        Dim row As String = String.Join(vbTab, values.Skip(2))
        SyncLock RowsLock
            File.AppendAllText(RowsFile, row & Environment.NewLine)
        End SyncLock
        Console.WriteLine(row)
    End Sub

    Private Function Concat(ByVal ParamArray parts As Byte()()) As Byte()
        Return parts.SelectMany(Function(part) part).ToArray()
    End Function
End Module
