Imports System.Text
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Holds one TCP or UDP link. Connecting runs on its own thread, and a single read loop does all
''' sending and receiving. Events are raised on these background threads, not on the UI thread.
''' </summary>
Public Class NetworkConnection

    'Connection Types
    Private Const TCP = 0
    Private Const UDP = 1

    'Connection status
    Private Const DISCONNECTED = 0
    ''' <summary>
    ''' Status values are compared with &lt; and &gt;, so CONNECTING must stay between DISCONNECTED
    ''' and CONNECTED.
    ''' </summary>
    Private Const CONNECTING = 1
    Private Const CONNECTED = 2

    'Events 
    Public Event DataReceived(source As String, data As String)
    Public Event ConnectionChange(source As String, connection As Integer)
    Public Event ErrorMessage(source As String, message As String)

    'private variables
    Dim readThread As Thread
    Dim tcpServer As TcpClient
    Dim udpServer As UdpClient
    Dim connection_mode As Integer
    Dim str_address As String
    Dim int_port As Integer
    Dim connection_status As Integer
    Dim send_buffer As String
    Dim endChar As Char
    ''' <summary>
    ''' -1 means unset, and Connect replaces any negative value with 40 ms.
    ''' </summary>
    Dim response_delay As Integer = -1
    Dim send_lock As New Object

    ''Public methods

    'Start a connection to the LANReader
    Public Sub Connect(ByVal server As String, Optional ByVal port As Integer = 2101, Optional ByVal typeConnection As Integer = -1)
        'Verify that is not already connected or connecting
        If connection_status = DISCONNECTED Then

            'verify that the type of connection is set
            If typeConnection = TCP Or typeConnection = UDP Then connection_mode = typeConnection

            'If the connection mode is not set or not correct set it to TCP as default
            If connection_mode <> UDP Then connection_mode = TCP

            'Verify that end char is set, otherwise set End of Transmission as default
            If endChar = Nothing Then endChar = ChrW(4)

            'Verify that the response delay is set, otherwise set 40ms as default 
            If response_delay < 0 Then response_delay = 40

            'Empty the send_buffer, otherwise any left data will be sent as soon as the connection is available
            send_buffer = String.Empty
            connection_status = CONNECTING
            RaiseEvent ConnectionChange(server, connection_status)

            'Close old connection 
            Try
                ' Only a client still reporting Connected is closed. Errors while closing are
                ' swallowed so the new attempt still starts.
                If tcpServer IsNot Nothing AndAlso tcpServer.Client IsNot Nothing AndAlso tcpServer.Connected Then tcpServer.Close()
            Catch
            End Try
            Try
                If udpServer IsNot Nothing AndAlso udpServer.Client IsNot Nothing AndAlso udpServer.Client.Connected Then udpServer.Close()
            Catch
            End Try

            'Start the connection in background
            str_address = server
            ' Stored in fields because the connect thread and the reconnects in Mode, Status and
            ' Address read them.
            int_port = port
            Dim connectionThread As Threading.Thread = New Threading.Thread(AddressOf StartConnection) With {.IsBackground = True}
            connectionThread.Start()
        End If
    End Sub

    'Close the connection to the client
    Public Sub Disconnect()
        'Empty the send_buffer, otherwise at reconnecting time any left data will be sent as soon as the connection will be available
        send_buffer = String.Empty

        'Close the connection and the read thread
        Try
            If readThread IsNot Nothing AndAlso readThread.IsAlive AndAlso readThread IsNot Thread.CurrentThread Then
                connection_status = DISCONNECTED
                RaiseEvent ConnectionChange(str_address, connection_status)
                readThread.Abort()
            Else
                connection_status = DISCONNECTED
                RaiseEvent ConnectionChange(str_address, connection_status)
            End If
            If tcpServer IsNot Nothing AndAlso tcpServer.Client IsNot Nothing AndAlso tcpServer.Connected Then tcpServer.Close()
            If udpServer IsNot Nothing AndAlso udpServer.Client IsNot Nothing AndAlso udpServer.Client.Connected Then udpServer.Close()
        Catch ex As Exception
            ' Any failure while closing still leaves the status DISCONNECTED and raises the event.
            connection_status = DISCONNECTED
            RaiseEvent ConnectionChange(str_address, connection_status)
        End Try
    End Sub

    'Sends a command to the LANReader
    Public Sub Write(ByVal command As String)

        'The delay in response to the sending of the data is done in a separate thread to prevent a deadlock in case continues writings happen before the timeout is expired
        Dim threadSendData As New Threading.Thread(AddressOf SendData)
        ' Each command gets its own thread, so Write returns at once.
        threadSendData.Start(command)

    End Sub


    'Calculate the IBM terminal checksum
    Public Function Checksum(ByVal check As String) As String
        ' XOR of every character code, returned as two uppercase hex digits with the high nibble
        ' first. "AB" gives 0x41 Xor 0x42 = 0x03, so "03"; an empty string gives "00".
        Dim checksumTmp As Integer = 0
        For i As Integer = 1 To check.Length
            checksumTmp = (checksumTmp Xor Asc(check(i - 1)))
        Next

        Dim cvalue As Integer = (checksumTmp And &HF) + 48
        ' 48 is "0", and adding 7 jumps from ":" to "A", so a nibble of 10 becomes "A".
        If (cvalue > 57) Then
            cvalue += 7
        End If
        ' The masked value is a multiple of 16, so the division is exact: 0xA0 / 16 = 10, which
        ' becomes "A".
        Dim cvalue2 As Integer = (((checksumTmp And &HF0) / 16) + 48)
        If (cvalue2 > 57) Then
            cvalue2 += 7
        End If

        Return Chr(cvalue2) + Chr(cvalue)

    End Function

    ''Public Properties

    'Set or get the type of connection
    Public Property Mode As Integer
        Set(ByVal value As Integer)
            ' An invalid value keeps the current mode.
            If (value <> TCP And value <> UDP) Then
                value = connection_mode
            End If
            ' Changing the mode while connecting or connected reconnects with the stored address
            ' and port.
            If connection_status > DISCONNECTED AndAlso value <> connection_mode Then
                'Reconnect if it's the case
                Disconnect()
                connection_mode = value
                Connect(str_address, int_port)
            Else
                'Set the mode that will be used the next 
                connection_mode = value
            End If
        End Set
        Get
            Return connection_mode
        End Get
    End Property

    'Set or get the char sent by the clientwhen a message is terminated
    Public Property EndOfText As Char
        Set(ByVal value As Char)
            endChar = value
        End Set
        Get
            Return endChar
        End Get
    End Property


    'Set or get the delay between data transmission
    Public Property SendDelay As Integer
        Set(ByVal value As Integer)
            ' Not validated here. Each send sleeps for this value.
            response_delay = value
        End Set
        Get
            Return response_delay
        End Get
    End Property

    'Set or get the status of a connection
    Public Property Status As Integer
        Set(ByVal value As Integer)
            ' Any value other than DISCONNECTED starts a connection to the stored address and
            ' port.
            If value = DISCONNECTED Then
                Disconnect()
            Else
                Connect(str_address, int_port)
            End If

        End Set
        Get
            Return connection_status
        End Get
    End Property


    'Set or get the address of the LAN reader the client will connect to
    Public Property Address As String
        Set(ByVal value As String)
            ' A reconnect keeps the current port. When disconnected, the address is only stored.
            If value <> str_address AndAlso connection_status > DISCONNECTED Then
                'Reconnect if the address change
                Disconnect()
                Connect(value, int_port)
            End If
            str_address = value

        End Set
        Get
            Return str_address
        End Get
    End Property


    ''Private methods

    'Check if the destination is reachable
    Private Function PingTo(ByVal destination As String, ByVal timeOut As Integer) As Boolean
        ' Any exception, for example an unresolvable name, counts as unreachable.
        Try
            'Send a ping
            If My.Computer.Network.Ping(destination, timeOut) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    'Start the connection with the LANreader
    Private Sub StartConnection()

        'Connection through TCP or UDP
        Dim connectToClientTask As Thread = New Thread(AddressOf ConnectToClient) With {.IsBackground = True}
        ' The connect attempt can take up to 5 s of ping plus the socket connect. This thread
        ' polls every 100 ms until it ends.
        connectToClientTask.Start()

        'Wait the end of the connection
        Do While connectToClientTask.IsAlive
            Threading.Thread.Sleep(100)
        Loop

        'If the connection was successful starts the thread that handles the receiving of data
        If connection_status = CONNECTED Then
            Try
                ' Any previous reader is aborted so that only one loop uses the socket.
                If readThread IsNot Nothing AndAlso readThread.IsAlive Then
                    readThread.Abort()
                End If
            Catch
            End Try

            readThread = New Thread(AddressOf doRead) With {.IsBackground = True}
            readThread.Start()

        End If

        ' Raised on success and on failure. On failure ErrorMessage has already been raised.
        RaiseEvent ConnectionChange(str_address, connection_status)

    End Sub

    'Connect to the client
    Private Sub ConnectToClient()
        Try
            ' The ping is a gate, so a host that does not answer ICMP within 5 s is never
            ' connected.
            If PingTo(str_address, 5000) Then
                If connection_mode = TCP Then
                    Dim tmpTCPClient As TcpClient = New TcpClient()
                    Try
                        tmpTCPClient.Connect(str_address, int_port)
                    Catch
                        tmpTCPClient.Close()
                        Throw
                    End Try
                    ' Assigned only after Connect succeeds, so a failed attempt leaves the earlier
                    ' client in the field.
                    tcpServer = tmpTCPClient
                ElseIf connection_mode = UDP Then
                    Dim tmpUDPClient As UdpClient = New UdpClient()
                    ' UdpClient.Connect only sets the default remote endpoint and exchanges no
                    ' packet, so success does not prove the reader answers.
                    tmpUDPClient.Connect(str_address, int_port)
                    udpServer = tmpUDPClient
                End If
                connection_status = CONNECTED
            Else
                connection_status = DISCONNECTED
                RaiseEvent ErrorMessage(str_address, GlobalMessages.Translate("Impossibile connettersi all'indirizzo specificato..."))
            End If
        Catch ex As Exception
            connection_status = DISCONNECTED
            RaiseEvent ErrorMessage(str_address, ex.Message)
        End Try

    End Sub

    'IMPORTANT: The DATA SHOULD NOT BE TRANSMITTED IMMEDIATELY BUT WITH A TIME INTERVAL BETWEEN THEM
    'Send a data after a certain delay
    Private Sub SendData(ByVal str As Object)
        'The delay in response to the sending of the data is done in this separate thread to prevent a deadlock in case continues writings happen before the timeout is expired

        If connection_status > CONNECTING Then
            SyncLock send_lock
                'Wait until the read loop has taken the previous command
                Do While send_buffer <> String.Empty AndAlso connection_status = CONNECTED
                    Thread.Sleep(1)
                Loop

                'Time response between sends
                Thread.Sleep(If(response_delay < 0, 40, response_delay))

                ' The buffer is overwritten, not appended, so it holds at most one pending command for
                ' the read loop.
                send_buffer = CType(str, String)
            End SyncLock
        Else
            'Port closed
            RaiseEvent ErrorMessage(str_address, GlobalMessages.Translate("Porta chiusa. Impossibile trasmettere sulla porta..."))
        End If

    End Sub

    'Read the data from the network
    Private Sub doRead()

        'The connection should be closed after ten seconds of inactivity (100 loops of 100ms), to be sure that the LanReader is not connected to the LAN and the IP address was cancelled
        'This check is done every ten seconds by sending a number continuously (code sent by LAN Reader as End of Text)
        'A normal checking would be through ping but on some Wi-Fi network the ping is disabled
        Dim LastMsgTime As DateTime = Now
        Dim receivedData As String = String.Empty

        'SET THE Timeout 
        If connection_mode = TCP Then
            ' Receive runs only when Available > 0, so this timeout rarely comes into play.
            tcpServer.Client.ReceiveTimeout = 1000
        ElseIf connection_mode = UDP Then
            udpServer.Client.ReceiveTimeout = 1000
        End If

        'Loop in read of data or until the connection is closed !
        Do

            'Wait 1 millisecond
            Thread.Sleep(1)

            'Send data if present
            Dim bytesToSend() As Byte = Encoding.Default.GetBytes(send_buffer)
            ' An empty buffer encodes to zero bytes, and nothing is sent.
            If bytesToSend.Length > 0 Then
                ' Cleared before sending, so a failed send drops the command and ends the loop.
                send_buffer = String.Empty
                Try
                    If connection_mode = TCP Then
                        tcpServer.Client.Send(bytesToSend)
                    ElseIf connection_mode = UDP Then
                        udpServer.Client.Send(bytesToSend)
                    End If
                Catch ex As Exception
                    RaiseEvent ErrorMessage(str_address, ex.Message)
                    Exit Do
                End Try
            End If

            'Connect to client and store the receive message in the receiveDataBuffer
            Dim receiveDataBuffer() As Byte = Nothing

            Try
                If connection_mode = TCP Then
                    'TCP
                    If tcpServer.Client.Available > 0 Then
                        ' The buffer is sized to the bytes available now. A message split across
                        ' reads is joined in receivedData.
                        ReDim receiveDataBuffer(tcpServer.Client.Available - 1)
                        tcpServer.Client.Receive(receiveDataBuffer)
                        LastMsgTime = Now
                    End If
                ElseIf connection_mode = UDP Then
                    'UDP
                    If udpServer.Client.Available > 0 Then
                        ReDim receiveDataBuffer(udpServer.Client.Available - 1)
                        udpServer.Client.Receive(receiveDataBuffer)
                        LastMsgTime = Now
                    End If
                End If
            Catch
            End Try

            'If data is sent by the client
            If receiveDataBuffer IsNot Nothing Then
                'Trasform bytes to a String
                receivedData += Encoding.Default.GetString(receiveDataBuffer, 0, receiveDataBuffer.Length)
            End If

            'If a Data is received
            If receivedData.Length > 0 Then
                'Check if an end char is set
                If endChar <> Nothing Then
                    'Return data until the end char is reached
                    If receivedData.Contains(endChar) Then
                        ' The end char is included, and one message is raised per pass. With end
                        ' char E, "12E34E" yields "12E" now and "34E" on the next pass.
                        Dim dataNew As String = receivedData.Substring(0, receivedData.IndexOf(endChar) + 1)
                        receivedData = receivedData.Remove(0, dataNew.Length)
                        RaiseEvent DataReceived(str_address, dataNew)
                    End If
                Else
                    'Otherwise return the whole data
                    RaiseEvent DataReceived(str_address, receivedData)
                    ' With no end char, every chunk is raised as soon as it arrives.
                    receivedData = String.Empty
                End If
            End If

            'CHECK IF THE CONNECTION IS UP: IF 10 SECONDS WITHOUT DATA TRANSMISSION SEND A MARKER TO CHECK IF THE CONNECTION IS ALIVE
            If Now > LastMsgTime.AddSeconds(10) Then
                'First verify if the address is reachable 
                If PingTo(str_address, 1000) Then
                    'Send a marker and check is the connection is still up
                    Try
                        Dim markConnectionIsUp As Boolean
                        ' The marker is the end char as one byte. CByte throws for a code above
                        ' 255, and the Catch below ends the loop.
                        If connection_mode = TCP Then
                            'Send the marker
                            tcpServer.Client.Send(New Byte() {CByte(AscW(endChar))})
                            'Using a select wait 10 microseconds..
                            markConnectionIsUp = tcpServer.Client.Poll(10, SelectMode.SelectRead)
                        Else
                            'Send the marker
                            udpServer.Client.Send(New Byte() {CByte(AscW(endChar))})
                            'Using a select wait 10 microseconds..
                            markConnectionIsUp = udpServer.Client.Poll(10, SelectMode.SelectRead)
                        End If
                        'So the connection could be still up or still pending
                        If markConnectionIsUp Then
                            'If the client is up it should have answered to the sent marker, if not the IP address is not reachble so disconnect
                            RaiseEvent ErrorMessage(str_address, GlobalMessages.Translate("Connessione interrotta! Impossibile trovare l'indirizzo specificato..."))
                            ' A Poll result of True (readable data or a closed socket) ends the
                            ' loop. False resets the 10 s window.
                            Exit Do

                        Else
                            'reset the counter only if the connection is up
                            LastMsgTime = Now
                        End If
                    Catch ex As Exception
                        RaiseEvent ErrorMessage(str_address, ex.Message)
                        Exit Do
                    End Try
                Else
                    'Unreachable address, Ping timeout expired
                    RaiseEvent ErrorMessage(str_address, GlobalMessages.Translate("Connessione interrotta! Impossibile trovare l'indirizzo specificato..."))
                    ' Every exit from the loop reaches the Disconnect call below.
                    Exit Do

                End If
            End If

        Loop

        'Close connection and thread
        Disconnect()
    End Sub

End Class
