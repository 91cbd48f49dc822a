' A stand-in for the piece-counting scale, for this project's tests and runs: listens on
' 127.0.0.1 (port 2101) and answers the scale's own protocol from its state, as FormMain reads it.
'
' Usage: mono ScaleStub.exe [--port 2101] [--gross 0] [--tare 0] [--pmu 0] [--stable 1]
'                           [--platform 1] [--model 0] [--capacity 30] [--decimals 3] [--progressive 0]
'   weights in kg, unit weight (pmu) in g; --model 1 gives the wide layout (pmu 9, pieces 10
'   characters) that the program reads when ScaleModel_N is 1; --progressive is the last one used.
'
' Lines accepted on standard input while it runs (a comma works as decimal point too):
'   gross X        the gross reading, kg        tare X       the tare, kg
'   pmu X          the unit weight, g           stable 0|1   moving / stable
'   platform N     the selected platform        quit         ends the program
'   hold 0|1       1: stores are acknowledged but keep the progressive (a store the scale lost)
'   store P C      a weighing stored with the scale's own key, with product P and customer C chosen
'                  at the scale (their record numbers in the archives sent with WA and WC records);
'                  refused ("?") unless stable with a net above 0, as P is
' Each command taken from the program (all but L) is written to standard output with its reply.
'
' Messages end with EOT (04); a lone 04 is the program's keep-alive and gets no answer. Frames
' with ETX carry the checksum of the text between STX and ETX, and a wrong one gets NAK.
'   02 L 04          weight frame: 02 "L" platform status net(7) tare(7) pmu(7|9) pieces(6|10),
'                    spaces, "F" at 43, progressive(6) at 44, 03 checksum 04
'                    status: S stable, M moving, O over capacity, U gross below zero
'   02 Z 04          zero: gross becomes 0; ACK, NAK unless status S
'   02 T+7 03 cc 04  blank value: tare = gross (NAK unless status S); a number: that tare; ACK
'   02 U+7|9 03 cc   unit weight in g; ACK
'   02 BILn 04       platform n (1-9); ACK
'   02 P 04          stores the weighing under the next progressive; ACK, NAK unless status S
'                    and net above 0
'   02 M 04          last stored weighing: 02 "M" platform net tare pmu pieces, spaces, "F" at
'                    42, progressive at 43, 03 checksum 04; for one stored with "store": 02 "M"
'                    platform, spaces, net(7) at 17, spaces, pieces(3) at 27, product(6) at 30,
'                    customer(6) at 36, then "F" and the progressive as above
'   SAMPLEI n, SAMPLEU n: sampling with n pieces; answers SAMPLER followed by the weight frame's
'                    fields (platform at 8, status 9, net 10, tare 17, pmu 24, pieces 31|33)
'   SAMPLEC n        confirm: answers SAMPLEB (busy)
'   SAMPLES          busy: once stable the unit weight becomes (net now - net at SAMPLEI) / n
'                    and the answer is SAMPLEY, or SAMPLEN when that weight is not above 0
'   SAMPLEE          ends the sampling: SAMPLEN (SAMPLEY if a unit weight was not yet reported)
'   W...             database records: ACK
'   anything else    NAK; ACK and NAK go out as 06 04 and 15 04
Imports System.Globalization
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

Module ScaleStub

    Private Const STX As String = ChrW(2)
    Private Const ETX As String = ChrW(3)
    Private Const EOT As String = ChrW(4)
    Private Const ACK As String = ChrW(6)
    Private Const NAK As String = ChrW(21)

    Private ReadOnly stateLock As New Object
    Private gross As Decimal, tare As Decimal, pmu As Decimal, stable As Boolean = True
    Private platform As Integer = 1, model As Integer, capacity As Decimal = 30, decimals As Integer = 3
    Private progressive As Integer, hold As Boolean

    ' Last stored weighing, answered to M
    Private lastPlatform As Integer = 1, lastNet As Decimal, lastTare As Decimal, lastPmu As Decimal, lastPieces As Long
    ' Product and customer codes of a weighing stored at the scale itself; Nothing after a P
    Private lastProduct As String, lastCustomer As String

    ' Sampling phase: N off, R ready (pieces on the scale), B busy, Y unit weight computed
    Private samplePhase As String = "N"
    Private samplePieces As Integer, sampleStartNet As Decimal

    Private currentClient As TcpClient

    Sub Main(ByVal args() As String)
        Dim port As Integer = 2101
        For i As Integer = 0 To args.Length - 2 Step 2
            Dim value As String = args(i + 1)
            Select Case args(i)
                Case "--port" : port = CInt(value)
                Case "--gross" : gross = ToDecimal(value)
                Case "--tare" : tare = ToDecimal(value)
                Case "--pmu" : pmu = ToDecimal(value)
                Case "--stable" : stable = (value <> "0")
                Case "--platform" : platform = CInt(value)
                Case "--model" : model = CInt(value)
                Case "--capacity" : capacity = ToDecimal(value)
                Case "--decimals" : decimals = CInt(value)
                Case "--progressive" : progressive = CInt(value)
            End Select
        Next
        lastPlatform = platform

        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("ScaleStub listening on 127.0.0.1:" & port)

        Dim acceptThread As New Thread(Sub() AcceptClients(listener))
        acceptThread.IsBackground = True
        acceptThread.Start()

        Do
            Dim line As String = Console.ReadLine()
            ' Without standard input the stub keeps running until it is killed.
            If line Is Nothing Then Thread.Sleep(Timeout.Infinite)
            Dim words() As String = line.Trim().Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length = 0 Then Continue Do
            Try
                SyncLock stateLock
                    Select Case words(0).ToLowerInvariant()
                        Case "quit" : Exit Do
                        Case "gross" : gross = ToDecimal(words(1))
                        Case "tare" : tare = ToDecimal(words(1))
                        Case "pmu" : pmu = ToDecimal(words(1))
                        Case "stable" : stable = (words(1) <> "0")
                        Case "platform" : platform = CInt(words(1))
                        Case "hold" : hold = (words(1) <> "0")
                        Case "store"
                            If Not Store(CInt(words(1)).ToString("000000"), CInt(words(2)).ToString("000000")) Then Console.WriteLine("? " & line)
                        Case Else : Console.WriteLine("? " & line)
                    End Select
                End SyncLock
            Catch ex As Exception
                Console.WriteLine("? " & line)
            End Try
        Loop
        listener.Stop()
    End Sub

    ' One connection at a time: a new connection replaces the one before.
    Private Sub AcceptClients(listener As TcpListener)
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch
                Return
            End Try
            Dim previous As TcpClient = currentClient
            currentClient = client
            If previous IsNot Nothing Then previous.Close()
            Dim worker As New Thread(Sub() Serve(client))
            worker.IsBackground = True
            worker.Start()
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Try
            Dim stream As NetworkStream = client.GetStream()
            Dim message As New List(Of Byte)
            Dim buffer(1023) As Byte
            Do
                Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                If count <= 0 Then Exit Do
                For i As Integer = 0 To count - 1
                    If buffer(i) = 4 Then
                        ' An empty message is the keep-alive.
                        If message.Count > 0 Then
                            Dim reply As String = Answer(Encoding.Default.GetString(message.ToArray()))
                            Dim bytes() As Byte = Encoding.Default.GetBytes(reply)
                            stream.Write(bytes, 0, bytes.Length)
                        End If
                        message.Clear()
                    Else
                        message.Add(buffer(i))
                    End If
                Next
            Loop
        Catch
        End Try
        client.Close()
    End Sub

    Private Function Answer(text As String) As String
        Dim start As Integer = text.IndexOf(STX, StringComparison.Ordinal)
        If start < 0 Then Return Logged(text, NAK & EOT)
        text = text.Substring(start + 1)

        Dim body As String = text
        Dim etxAt As Integer = text.IndexOf(ETX, StringComparison.Ordinal)
        If etxAt >= 0 Then
            body = text.Substring(0, etxAt)
            If text.Substring(etxAt + 1) <> Checksum(body) Then Return Logged(body, NAK & EOT)
        End If

        SyncLock stateLock
            If body = "L" Then Return WeightFrame()

            Dim reply As String = NAK & EOT
            Try
                If body = "Z" Then
                    If Status() = "S" Then
                        gross = 0
                        reply = ACK & EOT
                    End If

                ElseIf body.StartsWith("T") Then
                    Dim value As String = body.Substring(1).Trim()
                    If value = String.Empty Then
                        If Status() = "S" Then
                            tare = gross
                            reply = ACK & EOT
                        End If
                    ElseIf ToDecimal(value) >= 0 Then
                        tare = ToDecimal(value)
                        reply = ACK & EOT
                    End If

                ElseIf body.StartsWith("U") Then
                    If ToDecimal(body.Substring(1)) >= 0 Then
                        pmu = ToDecimal(body.Substring(1))
                        reply = ACK & EOT
                    End If

                ElseIf body.Length = 4 AndAlso body.StartsWith("BIL") AndAlso body(3) >= "1"c AndAlso body(3) <= "9"c Then
                    platform = CInt(body.Substring(3))
                    reply = ACK & EOT

                ElseIf body = "P" Then
                    If Store(Nothing, Nothing) Then reply = ACK & EOT

                ElseIf body = "M" Then
                    Dim record As String = "M" & lastPlatform & Fields(lastNet, lastTare, lastPmu, lastPieces)
                    If lastProduct IsNot Nothing Then
                        record = "M" & lastPlatform & Space(14) & Number(lastNet, 7, decimals) & Space(3) &
                            If(lastPieces > 999, "---", CStr(lastPieces).PadLeft(3)) & lastProduct & lastCustomer
                    End If
                    reply = Frame(record.PadRight(41) & "F" & progressive.ToString("000000"))

                ElseIf body.StartsWith("SAMPLE") And body.Length >= 7 Then
                    reply = Sampling(body.Substring(6, 1), body.Substring(7).Trim())

                ElseIf body.StartsWith("W") Then
                    reply = ACK & EOT
                End If
            Catch
                reply = NAK & EOT
            End Try
            Return Logged(body, reply)
        End SyncLock
    End Function

    ' Stores the weighing under the next progressive, as P does; product and customer are the codes
    ' chosen at the scale, or Nothing.
    Private Function Store(product As String, customer As String) As Boolean
        If Status() <> "S" Or gross - tare <= 0 Then Return False
        If Not hold Then progressive = progressive Mod 999999 + 1
        lastPlatform = platform
        lastNet = gross - tare
        lastTare = tare
        lastPmu = pmu
        lastPieces = Pieces(lastNet, pmu)
        lastProduct = product
        lastCustomer = customer
        Return True
    End Function

    Private Function Sampling(command As String, value As String) As String
        Select Case command
            Case "I"
                samplePieces = CInt(value)
                sampleStartNet = gross - tare
                samplePhase = "R"
            Case "U"
                samplePieces = CInt(value)
            Case "C"
                samplePieces = CInt(value)
                If samplePhase = "R" Then samplePhase = "B"
            Case "S"
                If samplePhase = "Y" Then
                    samplePhase = "N"
                    Return SampleFrame("Y")
                End If
                If samplePhase = "B" And Status() = "S" Then
                    Dim sampleWeight As Decimal = gross - tare - sampleStartNet
                    If sampleWeight > 0 And samplePieces > 0 Then
                        pmu = Math.Round(sampleWeight * 1000 / samplePieces, PmuWidth() - 3)
                        samplePhase = "N"
                        Return SampleFrame("Y")
                    End If
                    samplePhase = "N"
                End If
            Case "E"
                Dim letter As String = If(samplePhase = "Y", "Y", "N")
                samplePhase = "N"
                Return SampleFrame(letter)
            Case Else
                Return NAK & EOT
        End Select
        Return SampleFrame(samplePhase)
    End Function

    Private Function SampleFrame(letter As String) As String
        If letter = "R" Then
            Return Frame("SAMPLER" & platform & Status() & Fields(gross - tare, tare, pmu, Pieces(gross - tare, pmu)))
        End If
        Return Frame("SAMPLE" & letter)
    End Function

    Private Function WeightFrame() As String
        Dim record As String = "L" & platform & Status() & Fields(gross - tare, tare, pmu, Pieces(gross - tare, pmu))
        Return Frame(record.PadRight(42) & "F" & progressive.ToString("000000"))
    End Function

    Private Function Status() As String
        If gross > capacity Then Return "O"
        If gross < 0 Then Return "U"
        If stable Then Return "S"
        Return "M"
    End Function

    ' Net, tare, unit weight and pieces, right-aligned in their fields.
    Private Function Fields(net As Decimal, tareValue As Decimal, pmuValue As Decimal, piecesValue As Long) As String
        Dim piecesText As String = piecesValue.ToString(CultureInfo.InvariantCulture)
        Dim piecesWidth As Integer = If(model = 1, 10, 6)
        If piecesText.Length > piecesWidth Then piecesText = New String("-"c, piecesWidth)
        Return Number(net, 7, decimals) & Number(tareValue, 7, decimals) & Number(pmuValue, PmuWidth(), PmuWidth() - 3) & piecesText.PadLeft(piecesWidth)
    End Function

    Private Function PmuWidth() As Integer
        If model = 1 Then Return 9
        Return 7
    End Function

    ' Pieces from net in kg and unit weight in g.
    Private Function Pieces(net As Decimal, pmuValue As Decimal) As Long
        If pmuValue <= 0 Then Return 0
        Return CLng(Math.Round(net * 1000 / pmuValue, 0, MidpointRounding.AwayFromZero))
    End Function

    ' The value with as many of maxDecimals decimals as the width allows; dashes when it does not fit.
    Private Function Number(value As Decimal, width As Integer, maxDecimals As Integer) As String
        For d As Integer = maxDecimals To 0 Step -1
            Dim text As String = Math.Round(value, d).ToString("F" & d, CultureInfo.InvariantCulture)
            If text.Length <= width Then Return text.PadLeft(width)
        Next
        Return New String("-"c, width)
    End Function

    Private Function Frame(body As String) As String
        Return STX & body & ETX & Checksum(body) & EOT
    End Function

    ' XOR of the character codes as two upper-case hex digits, as the program computes it.
    Private Function Checksum(text As String) As String
        Dim value As Integer = 0
        For Each c As Char In text
            value = value Xor Asc(c)
        Next
        Return (value And &HFF).ToString("X2")
    End Function

    Private Function ToDecimal(text As String) As Decimal
        Return Decimal.Parse(text.Trim().Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture)
    End Function

    Private Function Logged(body As String, reply As String) As String
        Dim shown As String = reply.Replace(STX, "<STX>").Replace(ETX, "<ETX>").Replace(EOT, "<EOT>").Replace(ACK, "<ACK>").Replace(NAK, "<NAK>")
        Console.WriteLine(body.Replace(vbTab, "<TAB>") & " -> " & shown)
        Return reply
    End Function

End Module
