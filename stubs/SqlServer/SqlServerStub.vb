' A stand-in for SQL Server, for this project's tests and runs: listens on 127.0.0.1 and speaks the
' part of TDS 7.4 that Mono's System.Data.SqlClient uses (PRELOGIN without encryption, LOGIN7 with any
' SQL login, SQL batches, RPC sp_executesql), keeping the data in a SQLite file.
' Usage: mono SqlServerStub.exe PORT DATABASE-FILE
Imports System.Collections.Generic
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' Accepts TCP connections on the loopback port given as the first argument and runs each
''' connection on its own background thread, with every session sharing the one SqliteBackend opened
''' on the second argument. Each TdsSession reads whole TDS messages by joining packets until the
''' end-of-message bit, then picks a reply by message type. Replies are built as token streams in
''' memory and cut into packets of the size agreed at login. SQL text from batches and sp_executesql
''' calls goes to the backend, and the statement results it returns are written as column metadata,
''' rows and DONE tokens.
''' </summary>
Module Program

    Sub Main(ByVal args() As String)
        Dim port As Integer = CInt(args(0))
        Dim backend As New SqliteBackend(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SqlServerStub listening on 127.0.0.1:" & port)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim session As New TdsSession(client, backend)
            Dim worker As New Thread(AddressOf session.Run)
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

End Module

''' <summary>One client connection.</summary>
Public Class TdsSession

    ' Packet types
    Private Const SQL_BATCH As Byte = &H1
    Private Const RPC As Byte = &H3
    Private Const REPLY As Byte = &H4
    Private Const ATTENTION As Byte = &H6
    Private Const LOGIN7 As Byte = &H10
    Private Const PRELOGIN As Byte = &H12

    ' DONE status bits
    Private Const DONE_MORE As UShort = &H1
    Private Const DONE_ERROR As UShort = &H2
    Private Const DONE_COUNT As UShort = &H10
    Private Const DONE_ATTN As UShort = &H20

    ' SQL collation: LCID 0x0409, Latin1_General_CI_AS sort
    Private Shared ReadOnly Collation() As Byte = {&H9, &H4, &HD0, &H0, &H34}

    Private ReadOnly client As TcpClient
    Private ReadOnly stream As NetworkStream
    Private ReadOnly backend As SqliteBackend
    Private packetSize As Integer = 4096

    Public Sub New(ByVal client As TcpClient, ByVal backend As SqliteBackend)
        Me.client = client
        Me.stream = client.GetStream()
        Me.backend = backend
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Byte
                Dim message() As Byte = ReadMessage(type)
                If message Is Nothing Then Exit Do
                Select Case type
                    Case PRELOGIN : SendMessage(PreloginReply())
                    Case LOGIN7 : SendMessage(LoginReply(message))
                    Case SQL_BATCH : SendMessage(BatchReply(message))
                    Case RPC : SendMessage(RpcReply(message))
                    ' Each request is fully answered before the next message is read, so an
                    ' attention here cancels nothing and only gets its acknowledgement, unlike SQL
                    ' Server, which stops the request that is running.
                    Case ATTENTION
                        Dim tokens As New BinaryWriter(New MemoryStream())
                        WriteDone(tokens, &HFD, DONE_ATTN, 0, 0)
                        SendMessage(tokens)
                    Case Else
                        Exit Do
                End Select
            Loop
        Catch ex As Exception
            ' Only this connection ends
            If Not TypeOf ex Is IOException Then Console.Error.WriteLine(ex.ToString())
        End Try
        client.Close()
    End Sub

#Region " Packets "

    ' Joins the packets of one message, up to the end-of-message bit
    Private Function ReadMessage(ByRef type As Byte) As Byte()
        Dim payload As New MemoryStream()
        Dim header(7) As Byte
        Do
            If Not ReadExact(header, 8) Then Return Nothing
            type = header(0)
            Dim length As Integer = header(2) * 256 + header(3) - 8
            Dim body(length - 1) As Byte
            If Not ReadExact(body, length) Then Return Nothing
            payload.Write(body, 0, length)
        Loop While (header(1) And 1) = 0
        Return payload.ToArray()
    End Function

    Private Function ReadExact(ByVal buffer() As Byte, ByVal count As Integer) As Boolean
        Dim done As Integer = 0
        While done < count
            Dim n As Integer = stream.Read(buffer, done, count - done)
            If n <= 0 Then Return False
            done += n
        End While
        Return True
    End Function

    ' Sends the tokens as packets of the negotiated size
    Private Sub SendMessage(ByVal tokens As BinaryWriter)
        Dim data() As Byte = CType(tokens.BaseStream, MemoryStream).ToArray()
        Dim offset As Integer = 0
        Dim packetId As Integer = 1
        Do
            Dim chunk As Integer = Math.Min(packetSize - 8, data.Length - offset)
            Dim last As Boolean = offset + chunk >= data.Length
            Dim packet(chunk + 7) As Byte
            packet(0) = REPLY
            packet(1) = If(last, CByte(1), CByte(0))
            packet(2) = CByte((chunk + 8) >> 8)
            packet(3) = CByte((chunk + 8) And &HFF)
            packet(5) = 51
            packet(6) = CByte(packetId And &HFF)
            Array.Copy(data, offset, packet, 8, chunk)
            stream.Write(packet, 0, packet.Length)
            offset += chunk
            packetId += 1
            If last Then Exit Do
        Loop
    End Sub

#End Region

#Region " Login "

    ' VERSION, ENCRYPTION (not supported), INSTOPT, THREADID, MARS
    Private Function PreloginReply() As BinaryWriter
        Dim w As New BinaryWriter(New MemoryStream())
        Dim options()() As Byte = {New Byte() {15, 0, &H7, &HD0, 0, 0}, New Byte() {2}, New Byte() {0}, New Byte() {}, New Byte() {0}}
        Dim offset As Integer = options.Length * 5 + 1
        For i As Integer = 0 To options.Length - 1
            w.Write(CByte(i))
            w.Write(CByte(offset >> 8)) : w.Write(CByte(offset And &HFF))
            w.Write(CByte(0)) : w.Write(CByte(options(i).Length))
            offset += options(i).Length
        Next
        w.Write(CByte(&HFF))
        For Each data As Byte() In options
            w.Write(data)
        Next
        Return w
    End Function

    ' Any login is accepted: database, collation, LOGINACK, packet size, DONE
    Private Function LoginReply(ByVal login() As Byte) As BinaryWriter
        ' The login's user name and password are never read, so any credentials succeed here,
        ' unlike SQL Server, which rejects an unknown login or a wrong password with an error.
        packetSize = BitConverter.ToInt32(login, 8)
        If packetSize < 512 Then packetSize = 4096
        Dim database As String = Encoding.Unicode.GetString(login, BitConverter.ToUInt16(login, 68), BitConverter.ToUInt16(login, 70) * 2)
        ' Any database name is accepted without a check that it exists, unlike SQL Server, which
        ' refuses a login to a database it does not have.
        If database = "" Then database = "master"

        Dim w As New BinaryWriter(New MemoryStream())
        Dim env As BinaryWriter = TokenBody()
        env.Write(CByte(1)) : WriteBVarchar(env, database) : WriteBVarchar(env, "master")
        WriteToken(w, &HE3, env)

        env = TokenBody()
        env.Write(CByte(7)) : env.Write(CByte(Collation.Length)) : env.Write(Collation) : env.Write(CByte(0))
        WriteToken(w, &HE3, env)

        Dim ack As BinaryWriter = TokenBody()
        ack.Write(CByte(1))
        ack.Write(New Byte() {&H74, 0, 0, &H4})
        ' The server name and version in LOGINACK are fixed values, whatever the client asked for.
        WriteBVarchar(ack, "Microsoft SQL Server")
        ack.Write(New Byte() {15, 0, &H7, &HD0})
        WriteToken(w, &HAD, ack)

        env = TokenBody()
        env.Write(CByte(4)) : WriteBVarchar(env, packetSize.ToString()) : WriteBVarchar(env, "4096")
        WriteToken(w, &HE3, env)

        WriteDone(w, &HFD, 0, 0, 0)
        Return w
    End Function

#End Region

#Region " Requests "

    ' A SQL batch: ALL_HEADERS, then the text
    Private Function BatchReply(ByVal message() As Byte) As BinaryWriter
        Dim start As Integer = BitConverter.ToInt32(message, 0)
        Dim sql As String = Encoding.Unicode.GetString(message, start, message.Length - start)
        Return Results(sql, New Dictionary(Of String, Object), False)
    End Function

    ' An RPC: sp_executesql with @stmt, @params and the values
    Private Function RpcReply(ByVal message() As Byte) As BinaryWriter
        ' The procedure name or id and the option flags are skipped unread, so every RPC is
        ' treated as sp_executesql, unlike SQL Server, which runs the procedure the request names.
        Dim pos As Integer = BitConverter.ToInt32(message, 0)
        Dim nameLength As Integer = BitConverter.ToUInt16(message, pos)
        pos += 2
        If nameLength = &HFFFF Then
            pos += 2
        Else
            pos += nameLength * 2
        End If
        pos += 2

        Dim sql As String = Nothing
        Dim parameters As New Dictionary(Of String, Object)
        Dim index As Integer = 0
        Try
            While pos < message.Length
                Dim name As String = Encoding.Unicode.GetString(message, pos + 1, message(pos) * 2)
                pos += 1 + message(pos) * 2 + 1
                Dim value As Object = ReadValue(message, pos)
                If index = 0 Then
                    sql = CStr(value)
                ElseIf index > 1 Then
                    parameters(name) = value
                End If
                index += 1
            End While
        Catch ex As Exception
            Dim w As New BinaryWriter(New MemoryStream())
            WriteError(w, ex.Message)
            WriteDone(w, &HFE, DONE_ERROR, 0, 0)
            Return w
        End Try
        Return Results(sql, parameters, True)
    End Function

    ' One parameter value after its TYPE_INFO
    Private Shared Function ReadValue(ByVal m() As Byte, ByRef pos As Integer) As Object
        Dim type As Byte = m(pos)
        pos += 1
        Select Case type
            Case &H26, &H6D, &H68, &H6F ' INTN, FLTN, BITN, DATETIMN
                pos += 1
                Dim n As Integer = m(pos)
                pos += 1
                If n = 0 Then Return DBNull.Value
                Dim at As Integer = pos
                pos += n
                Select Case type
                    Case &H26
                        Select Case n
                            Case 1 : Return CInt(m(at))
                            Case 2 : Return CInt(BitConverter.ToInt16(m, at))
                            Case 4 : Return BitConverter.ToInt32(m, at)
                            Case Else : Return BitConverter.ToInt64(m, at)
                        End Select
                    Case &H6D
                        If n = 4 Then Return BitConverter.ToSingle(m, at)
                        Return BitConverter.ToDouble(m, at)
                    Case &H68
                        Return m(at) <> 0
                    Case Else
                        If n = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(m, at)).AddMinutes(BitConverter.ToUInt16(m, at + 2))
                        Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(m, at)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(m, at + 4) * 10 / 3.0))
                End Select
            Case &H6C, &H6A ' NUMERICN, DECIMALN
                Dim scale As Byte = m(pos + 2)
                pos += 3
                Dim n As Integer = m(pos)
                pos += 1
                If n = 0 Then Return DBNull.Value
                Dim magnitude(11) As Byte
                Array.Copy(m, pos + 1, magnitude, 0, Math.Min(12, n - 1))
                Dim value As New Decimal(BitConverter.ToInt32(magnitude, 0), BitConverter.ToInt32(magnitude, 4), BitConverter.ToInt32(magnitude, 8), m(pos) = 0, scale)
                pos += n
                Return value
            Case &HE7, &HA5 ' NVARCHAR, BIGVARBINARY: 0xFFFF means PLP (max)
                Dim maxLength As Integer = BitConverter.ToUInt16(m, pos)
                pos += 2
                If type = &HE7 Then pos += 5
                Dim data() As Byte
                If maxLength = &HFFFF Then
                    data = ReadPlp(m, pos)
                Else
                    Dim n As Integer = BitConverter.ToUInt16(m, pos)
                    pos += 2
                    If n = &HFFFF Then
                        data = Nothing
                    Else
                        data = New Byte(n - 1) {}
                        Array.Copy(m, pos, data, 0, n)
                        pos += n
                    End If
                End If
                If data Is Nothing Then Return DBNull.Value
                If type = &HE7 Then Return Encoding.Unicode.GetString(data)
                Return data
            Case &H22, &H63 ' IMAGE, NTEXT
                pos += 4
                If type = &H63 Then pos += 5
                Dim n As Integer = BitConverter.ToInt32(m, pos)
                pos += 4
                If n = -1 Then Return DBNull.Value
                Dim data(n - 1) As Byte
                Array.Copy(m, pos, data, 0, n)
                pos += n
                If type = &H63 Then Return Encoding.Unicode.GetString(data)
                Return data
        End Select
        ' Any parameter type outside the few handled above ends the whole RPC with an error reply
        ' here, unlike SQL Server, which accepts every TDS data type it defines.
        Throw New NotSupportedException("Parameter type 0x" & type.ToString("X2") & " is not supported by the stand-in.")
    End Function

    Private Shared Function ReadPlp(ByVal m() As Byte, ByRef pos As Integer) As Byte()
        Dim total As ULong = BitConverter.ToUInt64(m, pos)
        pos += 8
        If total = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim data As New MemoryStream()
        Do
            Dim n As Integer = BitConverter.ToInt32(m, pos)
            pos += 4
            If n = 0 Then Exit Do
            data.Write(m, pos, n)
            pos += n
        Loop
        Return data.ToArray()
    End Function

#End Region

#Region " Results "

    ' Result sets and DONE tokens per statement; an error token ends the reply
    Private Function Results(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal isRpc As Boolean) As BinaryWriter
        Dim w As New BinaryWriter(New MemoryStream())
        Dim statements As New List(Of StatementResult)
        Dim errorMessage As String = backend.RunBatch(sql, parameters, statements)

        For i As Integer = 0 To statements.Count - 1
            Dim s As StatementResult = statements(i)
            If s.IsQuery Then WriteRows(w, s)
            Dim status As UShort = 0
            If isRpc OrElse i < statements.Count - 1 OrElse errorMessage IsNot Nothing Then status = DONE_MORE
            Dim command As UShort = 0
            Select Case s.Kind
                Case "SELECT" : command = &HC1
                Case "INSERT" : command = &HC3
                Case "DELETE" : command = &HC4
                Case "UPDATE" : command = &HC5
            End Select
            If command <> 0 Then status = status Or DONE_COUNT
            WriteDone(w, If(isRpc, &HFF, &HFD), status, command, s.RowsAffected)
        Next

        If errorMessage IsNot Nothing Then WriteError(w, errorMessage)
        Dim final As UShort = If(errorMessage Is Nothing, 0US, DONE_ERROR)
        If isRpc Then
            w.Write(CByte(&H79)) : w.Write(0)
            WriteDone(w, &HFE, final, &HE0, 0)
        ElseIf statements.Count = 0 OrElse errorMessage IsNot Nothing Then
            WriteDone(w, &HFD, final, 0, 0)
        End If
        Return w
    End Function

    ' COLMETADATA and ROW tokens; every column is sent nullable
    Private Sub WriteRows(ByVal w As BinaryWriter, ByVal s As StatementResult)
        w.Write(CByte(&H81))
        w.Write(CUShort(s.Names.Count))
        For i As Integer = 0 To s.Names.Count - 1
            w.Write(0UI)
            w.Write(CUShort(1))
            Select Case s.Types(i)
                Case "int" : w.Write(New Byte() {&H26, 4})
                Case "bigint" : w.Write(New Byte() {&H26, 8})
                Case "real" : w.Write(New Byte() {&H6D, 4})
                Case "float" : w.Write(New Byte() {&H6D, 8})
                Case "decimal" : w.Write(New Byte() {&H6A, 17, s.Precision(i), s.Scale(i)})
                Case "datetime" : w.Write(New Byte() {&H6F, 8})
                Case "bit" : w.Write(New Byte() {&H68, 1})
                Case "varbinary" : w.Write(New Byte() {&HA5, &HFF, &HFF})
                Case Else : w.Write(New Byte() {&HE7, &HFF, &HFF}) : w.Write(Collation)
            End Select
            WriteBVarchar(w, s.Names(i))
        Next

        For Each row As Object() In s.Rows
            w.Write(CByte(&HD1))
            For i As Integer = 0 To row.Length - 1
                Dim v As Object = row(i)
                Dim type As String = s.Types(i)
                If IsDBNull(v) Then
                    If type = "varbinary" OrElse type = "nvarchar" Then
                        w.Write(&HFFFFFFFFFFFFFFFFUL)
                    Else
                        w.Write(CByte(0))
                    End If
                    Continue For
                End If
                Select Case type
                    Case "int" : w.Write(CByte(4)) : w.Write(CInt(v))
                    Case "bigint" : w.Write(CByte(8)) : w.Write(CLng(v))
                    Case "real" : w.Write(CByte(4)) : w.Write(CSng(v))
                    Case "float" : w.Write(CByte(8)) : w.Write(CDbl(v))
                    Case "bit" : w.Write(CByte(1)) : w.Write(If(CBool(v), CByte(1), CByte(0)))
                    Case "decimal"
                        Dim d As Decimal = Math.Round(CDec(v), s.Scale(i))
                        Dim bits() As Integer = Decimal.GetBits(Decimal.Truncate(Math.Abs(d) * CDec(10 ^ s.Scale(i))))
                        w.Write(CByte(17))
                        w.Write(If(d < 0, CByte(0), CByte(1)))
                        w.Write(bits(0)) : w.Write(bits(1)) : w.Write(bits(2)) : w.Write(0)
                    Case "datetime"
                        Dim d As DateTime = CDate(v)
                        w.Write(CByte(8))
                        w.Write(CInt((d.Date - New DateTime(1900, 1, 1)).TotalDays))
                        w.Write(CInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 3 / 10)))
                    Case "varbinary" : WritePlp(w, CType(v, Byte()))
                    Case Else : WritePlp(w, Encoding.Unicode.GetBytes(CStr(v)))
                End Select
            Next
        Next
    End Sub

    Private Shared Sub WritePlp(ByVal w As BinaryWriter, ByVal data() As Byte)
        w.Write(CULng(data.Length))
        If data.Length > 0 Then
            w.Write(data.Length)
            w.Write(data)
        End If
        w.Write(0)
    End Sub

    Private Shared Sub WriteError(ByVal w As BinaryWriter, ByVal message As String)
        Dim body As BinaryWriter = TokenBody()
        ' Every error goes out as number 50000, state 1, class 16, whatever went wrong, unlike SQL
        ' Server, which gives each kind of error its own number and severity.
        body.Write(50000)
        body.Write(CByte(1))
        body.Write(CByte(16))
        body.Write(CUShort(message.Length)) : body.Write(Encoding.Unicode.GetBytes(message))
        WriteBVarchar(body, "SqlServerStub")
        WriteBVarchar(body, "")
        body.Write(1)
        WriteToken(w, &HAA, body)
    End Sub

    Private Shared Sub WriteDone(ByVal w As BinaryWriter, ByVal token As Byte, ByVal status As UShort, ByVal command As UShort, ByVal count As Long)
        w.Write(token)
        w.Write(status)
        w.Write(command)
        w.Write(count)
    End Sub

#End Region

#Region " Token helpers "

    Private Shared Function TokenBody() As BinaryWriter
        Return New BinaryWriter(New MemoryStream())
    End Function

    ' Token byte, 2-byte length, body
    Private Shared Sub WriteToken(ByVal w As BinaryWriter, ByVal token As Byte, ByVal body As BinaryWriter)
        Dim data() As Byte = CType(body.BaseStream, MemoryStream).ToArray()
        w.Write(token)
        w.Write(CUShort(data.Length))
        w.Write(data)
    End Sub

    Private Shared Sub WriteBVarchar(ByVal w As BinaryWriter, ByVal text As String)
        w.Write(CByte(text.Length))
        w.Write(Encoding.Unicode.GetBytes(text))
    End Sub

#End Region

End Class
