' Wraps a SerialPort so callers connect, send text and receive framed replies through events
' instead of touching the port directly. Connect configures and opens the port and hooks the
' port's receive and error handlers, which turn incoming data into DataReceived and ErrorMessage
' events. Write queues each send on its own thread, chained so sends run in call order, and
' SendData pushes the text out in buffer-sized chunks with a delay. Changing CurrentPort or
' BaudRate while open closes and reopens the port, and Status can open or close it.
Imports System.IO.Ports

Public Class SerialConnection
    ''' <summary>
    ''' Status codes passed in ConnectionChange and returned by Status.
    ''' </summary>
    Private Const DISCONNECTED = 0
    Private Const CONNECTING = 1
    Private Const CONNECTED = 2

    Dim serialPort As New SerialPort
    Dim port As String
    Dim endChar As Char
    ''' <summary>
    ''' Last send thread started; the next Write joins it before sending.
    ''' </summary>
    Dim sendChain As Threading.Thread
    ''' <summary>
    ''' A negative value means no delay was chosen, and Connect then uses 40 ms.
    ''' </summary>
    Dim response_delay As Integer = -1

    Public Event DataReceived(ByVal comPort As String, ByVal data As String)
    Public Event ConnectionChange(ByVal comPort As String, ByVal connection As Integer)
    Public Event ErrorMessage(ByVal comPort As String, ByVal message As String)

    Public Sub Connect(comPort As String,
                       Optional baudRate As Integer = 9600,
                       Optional parity As Parity = IO.Ports.Parity.None,
                       Optional dataBits As Integer = 8,
                       Optional stopBits As StopBits = IO.Ports.StopBits.One,
                       Optional control As Handshake = IO.Ports.Handshake.None,
                       Optional timeout As Integer = 1000)
        Try
            ' CONNECTING is raised before any setting is applied, so listeners see it even when
            ' the open then fails.
            RaiseEvent ConnectionChange(comPort, CONNECTING)

            If serialPort.IsOpen Then serialPort.Close()
            ' An end character of Chr(0) at connect time is replaced, so after Connect receiving
            ' reads up to Chr(4) unless EndOfString is set again.
            If endChar = Chr(0) Then endChar = Chr(4) ' Valore di default
            If response_delay < 0 Then response_delay = 40 ' Valore di default

            port = comPort
            serialPort.PortName = port
            serialPort.BaudRate = baudRate
            serialPort.Parity = parity
            serialPort.DataBits = dataBits
            serialPort.StopBits = stopBits
            serialPort.Handshake = control
            serialPort.WriteTimeout = timeout
            serialPort.ReceivedBytesThreshold = 1
            serialPort.Encoding = System.Text.Encoding.Default

            ' Removing before adding keeps a reconnect from attaching the handlers twice, which
            ' would raise each event twice.
            RemoveHandler serialPort.DataReceived, AddressOf SerialPort_DataReceived
            RemoveHandler serialPort.ErrorReceived, AddressOf SerialPort_ErrorReceived
            AddHandler serialPort.DataReceived, AddressOf SerialPort_DataReceived
            AddHandler serialPort.ErrorReceived, AddressOf SerialPort_ErrorReceived

            serialPort.Open()

            RaiseEvent ConnectionChange(comPort, CONNECTED)

        Catch ex As Exception
            ' DISCONNECTED is raised only when the port did not open, so an error after opening
            ' leaves listeners with CONNECTED.
            If Not serialPort.IsOpen Then RaiseEvent ConnectionChange(comPort, DISCONNECTED)
            RaiseEvent ErrorMessage(comPort, ex.Message)
        End Try
    End Sub

    Public Sub Disconnect()
        Try
            If serialPort.IsOpen Then
                Try
                    ' If Close throws, the port is disposed instead, and DISCONNECTED is still
                    ' raised.
                    serialPort.Close()
                Catch
                    serialPort.Dispose()
                End Try

                RaiseEvent ConnectionChange(port, DISCONNECTED)
            End If
        Catch
        End Try
    End Sub

    Public Sub Write(ByVal value() As Byte)
        Try
            Dim str As String = String.Empty

            For i = 0 To value.Length - 1
                ' Each byte becomes one character through Chr, so the string has one character per
                ' byte.
                str &= Chr(value(i))
            Next

            Write(str)
        Catch
        End Try
    End Sub

    Public Sub Write(ByVal value As String)
        Try
            If serialPort.IsOpen Then
                Try
                    ' Each call starts its own thread, which waits for the previous send to finish,
                    ' so sends keep their order and do not overlap.
                    SyncLock serialPort
                        Dim previous As Threading.Thread = sendChain
                        Dim data As New Threading.Thread(Sub()
                                                             If previous IsNot Nothing Then previous.Join()
                                                             SendData(value)
                                                         End Sub)
                        sendChain = data
                        data.Start()
                    End SyncLock
                Catch ex As Exception
                    RaiseEvent ErrorMessage(port, ex.Message)
                End Try
            Else
                ' A closed port gives only an error message; nothing is queued.
                RaiseEvent ErrorMessage(port, GlobalMessages.Translate("Porta chiusa. Impossibile trasmettere sulla porta ") & port)
            End If
        Catch
        End Try
    End Sub

    Public Property EndOfString As Char
        Get
            Return endChar
        End Get
        Set(value As Char) 'USE Chr() Function (ex.Chr(13))
            endChar = value
        End Set
    End Property

    Public Property SendDelay As Integer
        Get
            Return response_delay
        End Get
        Set(value As Integer)
            response_delay = value
        End Set
    End Property

    Public Property Status As Integer
        Get
            If serialPort.IsOpen Then Return CONNECTED
            Return DISCONNECTED
        End Get
        Set(value As Integer)
            If value = DISCONNECTED Then
                Disconnect()
                Return
            End If

            ' Any value other than DISCONNECTED reconnects to the stored port with Connect's
            ' default settings.
            Connect(port)
        End Set
    End Property

    Public Property CurrentPort As String
        Get
            Return port
        End Get
        Set(value As String)
            ' When closed, only the name is stored, and it is applied to the port by the next
            ' Connect.
            If value <> port Then
                If serialPort.IsOpen Then
                    Disconnect()
                    Connect(value, serialPort.BaudRate, serialPort.Parity, serialPort.DataBits, serialPort.StopBits, serialPort.Handshake, serialPort.WriteTimeout)
                Else
                    port = value
                End If
            End If
        End Set
    End Property

    Public Property BaudRate As Integer
        Get
            Return serialPort.BaudRate
        End Get
        Set(value As Integer)
            If value <> serialPort.BaudRate Then
                If serialPort.IsOpen Then
                    Disconnect()
                    Connect(serialPort.PortName, value, serialPort.Parity, serialPort.DataBits, serialPort.StopBits, serialPort.Handshake, serialPort.WriteTimeout)
                Else
                    ' When closed, the value is set on the port only and nothing is reopened.
                    serialPort.BaudRate = value
                End If
            End If
        End Set
    End Property

    ''' <summary>
    ''' Returns the XOR of all character codes as two uppercase hex digits, high nibble first; for
    ''' "AB", &amp;H41 Xor &amp;H42 = &amp;H03 gives "03", and an XOR of &amp;H3C gives "3C".
    ''' </summary>
    Public Function Checksum(ByVal check As String) As String
        Dim xor_ As Integer = 0

        For i = 1 To check.Length
            xor_ = xor_ Xor Asc(check.Chars(i - 1))
        Next

        Dim _byteL As Integer = (xor_ And &HF) + &H30

        ' Values past "9" (&H39) skip seven codes to reach "A" to "F", so &HC becomes &H3C + 7 =
        ' &H43, "C".
        If _byteL > &H39 Then _byteL += 7
        Dim _byteM As Integer = ((xor_ And &HF0) / 16) + &H30
        If _byteM > &H39 Then _byteM += 7

        Return Chr(_byteM) & Chr(_byteL)
    End Function

    Private Sub SendData(ByVal str As Object)
        ' The delay runs before the first chunk too, so every send waits at least SendDelay.
        System.Threading.Thread.Sleep(response_delay)
        Try
            Dim msg As String = str.ToString()
            Dim bufferLimit As Integer = serialPort.WriteBufferSize

            ' Sending stops early if the port closes between chunks, and the rest of the text is
            ' dropped.
            While serialPort.IsOpen AndAlso msg.Length > 0
                If msg.Length > bufferLimit Then
                    serialPort.Write(msg.Substring(0, bufferLimit))
                    msg = msg.Remove(0, bufferLimit)
                    System.Threading.Thread.Sleep(response_delay)
                Else
                    serialPort.Write(msg)
                    msg = String.Empty
                End If
            End While
        Catch ex As Exception
            RaiseEvent ErrorMessage(port, ex.ToString())
        End Try
    End Sub

    Private Sub SerialPort_DataReceived(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        Try
            Dim result As String = String.Empty

            If (endChar <> Chr(0)) Then
                ' ReadTo consumes the end character without returning it, so it is appended back
                ' and listeners get the whole frame.
                result = serialPort.ReadTo(endChar)
                If result.Length > 0 Then result &= endChar
            Else
                ' Without an end character, whatever is buffered is passed on, so one reply may
                ' arrive in several events.
                result = serialPort.ReadExisting()
            End If

            ' DataReceived is raised on the port's receive thread, not the caller's thread.
            If result.Length > 0 Then RaiseEvent DataReceived(port, result)

        Catch
        End Try
    End Sub

    Private Sub SerialPort_ErrorReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialErrorReceivedEventArgs)
        Try
            ' Only the error type name is reported.
            RaiseEvent ErrorMessage(port, e.EventType.ToString())
        Catch
        End Try
    End Sub
End Class
