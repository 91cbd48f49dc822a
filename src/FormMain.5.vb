' Handles communication with two weighing scales, numbered 0 and 1, and with a serial board that
' drives remote LED outputs. CheckConnection is meant to be called repeatedly: it reconnects
' scales that are down and polls scales that have gone quiet. Each reply from a scale port is
' matched to its scale by connection name and passed to Device_DataReceived on the form's thread.
' That method parses the reply, updates shared per-scale state such as connectionStatus and
' commandStatus and the scale readings, and then calls SendCommand, so every reply triggers the
' next request. SetTargetStatus and SetLedColor turn the current reading into a progress bar and
' an LED pattern in remoteOutputsStatus. The remote-controls timer packs that pattern into a frame
' and writes it to SerialPortRemoteControls.
Imports System.IO.Ports
Imports PC_Count.GlobalStructures
Imports PC_Count.LanSocketComunication
Imports PC_Count.RfidDevice
Imports PC_Count.UtilityFunctions
Imports PC_Count.UtilityLocalization
Imports PC_Count.UtilityMathFunctions
Imports PC_Count.UtilitySecurity
Imports PC_Count.UtilitySql
Imports PC_Count.UtilityWindows

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one pass of the connection watchdog for each scale. A reply since the last pass resets
    ''' that scale's miss counter, silence gets a new poll, and any state other than GETTING or
    ''' CONNECTED gets a reconnect attempt.
    ''' </summary>
    Private Sub CheckConnection()

        For i As Integer = 0 To numScales - 1
            ' Static keeps the miss counters across calls. There are two slots, indexes 0 and 1,
            ' one for each scale.
            Static timeOutCount(1) As Integer

            ' Device_DataReceived sets GETTING on every reply, so GETTING here means a
            ' reply arrived since the last tick. It becomes CONNECTED again and the miss counter is
            ' cleared.
            If connectionStatus(i) = GETTING Then
                connectionStatus(i) = CONNECTED
                timeOutCount(i) = 0
            ElseIf connectionStatus(i) = CONNECTED Then

                ' CONNECTED means no reply since the last tick, so the scale is polled again and the
                ' miss is counted.
                SendCommand(i)

                If i = currentScale Then WriteValue("------", TlpNet, -1)
                ' Trace for the current scale: counts 0 to 3 only increment, so the fifth silent
                ' pass in a row is the first to clear the readings and show the problem. The
                ' counter then climbs to 7, and from the eighth pass on it stays at 7, marking
                ' weight storage as failed and forcing GET_WEIGHT on every pass.
                If timeOutCount(i) > 3 Then

                    ' For a scale that is not current, the counter stops at 4 and nothing else
                    ' happens until a reply clears it.
                    If i = currentScale Then
                        WriteValue("------", TlpNet, scaleUm(i))
                        LblStability.Text = Translate("PROBLEMA...")
                        ShowMessage(Translate("Problemi di comunicazione..."), True, 1000, False)
                        TlpSubSelectionsRight.Visible = False
                        scaleGross = 0
                        scaleTare = 0
                        scaleNet = 0
                        scalePmu = 0
                        scalePieces = 0
                        ' GET_WEIGHT makes SendCommand go back to plain weight requests, which
                        ' drops any command still pending.
                        If timeOutCount(i) > 6 Then
                            storeWeightStatus = 2
                            commandStatus(i) = GET_WEIGHT
                        Else
                            timeOutCount(i) += 1
                        End If
                    End If

                Else
                    timeOutCount(i) += 1
                End If

            Else

                ' Here the port is not connected. The counter rises to 4, and then the current
                ' scale's readings are cleared and the counter goes back to 0, so the
                ' "unreachable" state is applied again every fifth pass.
                If timeOutCount(i) > 3 Then

                    If i = currentScale Then

                        scaleGross = 0
                        scaleTare = 0
                        scaleNet = 0
                        scalePmu = 0
                        scalePieces = 0
                        LblStability.Text = Translate("NON RAGGIUNGIBILE...")

                        WriteValue("------", TlpNet, scaleUm(i))
                        TlpSubSelectionsRight.Visible = False
                        timeOutCount(i) = 0

                        storeWeightStatus = 2

                    End If

                Else
                    timeOutCount(i) += 1
                End If

                ' The reconnect is attempted on every pass in this branch, whatever the counter
                ' says.
                ConnectScale(i)

            End If

        Next

    End Sub

    ''' <summary>
    ''' Scale 0 uses the first serial or network port, and any other value uses the second. Serial
    ''' links are opened at 9600 baud, 8 data bits, no parity, one stop bit and no handshake, and
    ''' network links on port 2101.
    ''' </summary>
    Private Sub ConnectScale(scale As Integer)

        If scale = 0 Then
            If connectionMode(0) = SERIAL Then
                serialPort1.Connect(connectionName(0), 9600, Parity.None, 8, StopBits.One, Handshake.None, 1000)
            Else
                networkPort1.Connect(connectionName(0), 2101, -1)
            End If
        Else
            If connectionMode(1) = SERIAL Then
                serialPort2.Connect(connectionName(1), 9600, Parity.None, 8, StopBits.One, Handshake.None, 1000)
            Else
                networkPort2.Connect(connectionName(1), 2101, -1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Chooses the command text from the scale's commandStatus. Any status not listed, including
    ''' GET_WEIGHT and 0, sends the plain weight request CMD_WEIGHT.
    ''' </summary>
    Private Sub SendCommand(scale As Integer)

        Dim command As String = CMD_WEIGHT

        Select Case commandStatus(scale)

            Case SET_ZERO

                command = CMD_ZERO

            Case SET_TARE

                command = CMD_TARE

            Case SET_PMU

                command = CMD_PMU

            Case INIT_SAMPLE

                command = CMD_SAMPLE_INIT

            Case GET_SAMPLE, WAIT_SAMPLE

                command = CMD_SAMPLE_UPDATE

            Case SET_SAMPLE

                command = CMD_SAMPLE_CONFIRM

            Case END_SAMPLE

                command = CMD_SAMPLE_STATUS

            Case EXIT_SAMPLE

                command = CMD_SAMPLE_CLOSE

            Case SET_SCALE

                ' The platform number cycles 1, 2, 3, 5 and back to 1. From 3, the value 4 exceeds
                ' 3 but not 5, so it becomes 5; from 5, the value 6 exceeds 5, so it wraps to 1. A
                ' currentPlatform of 0 gives 1.
                Dim nextPlatform As Integer = currentPlatform + 1
                If nextPlatform > 3 Then
                    If nextPlatform > 5 Then
                        nextPlatform = 1
                    Else
                        nextPlatform = 5
                    End If
                End If

                ' The platform number replaces each "X" in the command template.
                command = CMD_SCALE.Replace("X", nextPlatform.ToString)

            Case SET_WEIGHT

                command = CMD_STORE_WEIGHT

            Case GET_LAST_WEIGHT

                command = CMD_LAST_WEIGHT

            Case SYNC_DATABASE

                command = GetSyncCommand(scale)

        End Select

        ' This relies on the order of the connection states: CONNECTED and every value above
        ' it may write.
        If connectionStatus(scale) >= CONNECTED Then
            If scale = 0 Then
                If connectionMode(0) = SERIAL Then
                    serialPort1.Write(command)
                Else
                    networkPort1.Write(command)
                End If
            Else
                If connectionMode(1) = SERIAL Then
                    serialPort2.Write(command)
                Else
                    networkPort2.Write(command)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Can run off the form's thread. It finds the scale by the position of currentConnection in
    ''' connectionName; an unknown name gives -1 and is dropped. BeginInvoke queues the parsing on
    ''' the form's thread and returns at once.
    ''' </summary>
    Private Sub Receiving(currentConnection As String, data As String)

        Try

            ' The list is a copy of connectionName, used only for its IndexOf lookup.
            Dim testList As New List(Of String)(connectionName)
            Dim scale As Integer = testList.IndexOf(currentConnection)

            If scale = 0 Or scale = 1 Then
                BeginInvoke(New ReceivingDelegate(AddressOf Device_DataReceived), scale, data)
            End If

        Catch ex As Exception
            WriteLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Parses one reply from a scale and moves its command state machine forward. The reply is an
    ''' acknowledge, a refusal, a sampling frame (while commandStatus is INIT_SAMPLE or higher) or a
    ''' checksummed weight frame. Whatever the branch, the method ends by sending the next command.
    ''' </summary>
    Private Sub Device_DataReceived(scale As Integer, data As String)

        ' Any reply, even a NAK or an unparsed frame, counts as life; CheckConnection turns this
        ' into CONNECTED and clears the miss counter.
        connectionStatus(scale) = GETTING

        If data.Contains(ACK) Then

            If commandStatus(scale) = SYNC_DATABASE Then

                ' An acknowledged sync record moves on to the next index and leaves the status at
                ' SYNC_DATABASE, so the closing SendCommand asks GetSyncCommand for the following
                ' record.
                indexSyncRecord(scale) += 1
                ShowMessage(Translate("Sincronizzazione archivi in corso..."), False, 3000, False)

            Else

                ' Each acknowledged command goes back to status 0, which gets a weight request
                ' next. The one exception is SET_WEIGHT on the current scale, which goes to status
                ' 6. A scale that is not current also goes back to 0, with no message.
                Dim newComunicationStatus As Integer = 0
                If scale = currentScale Then

                    Dim strMessage As String = Translate("Operazione completata...")

                    Select Case commandStatus(scale)
                        Case SET_ZERO
                            strMessage = Translate("Azzeramento eseguito...")
                        Case SET_TARE
                            strMessage = Translate("Azzeramento tara eseguito...")
                        Case SET_PMU
                            strMessage = Translate("Peso medio unitario aggiornato...")
                        Case SET_SCALE
                            strMessage = Translate("Piattaforma") & " " & Translate("selezionata") & "..."
                        Case SET_WEIGHT
                            strMessage = Translate("Memorizzazione pesata in corso...")
                            newComunicationStatus = 6
                    End Select

                    ShowMessage(strMessage, False, 3000, False)

                End If

                commandStatus(scale) = newComunicationStatus

            End If

        ElseIf data.Contains(NAK) Then

            ' A refused sync record leaves both the index and SYNC_DATABASE unchanged, so the
            ' closing SendCommand asks GetSyncCommand again with the same index.
            If commandStatus(scale) = SYNC_DATABASE Then

                ShowMessage(Translate("Problemi nella sincronizzazione degli archivi..."), True, 3000, True)

            Else

                Dim newComunicationStatus As Integer = 0
                If scale = currentScale Then

                    Dim strMessage As String = Translate("Operazione impossibile...")

                    Select Case commandStatus(scale)
                        Case SET_ZERO
                            strMessage = Translate("Azzeramento impossibile...")
                        Case SET_TARE
                            strMessage = Translate("Azzeramento tara impossibile...")
                        Case SET_PMU
                            strMessage = Translate("Impossibile aggiornare il P.M.U...")
                        Case SET_SCALE
                            strMessage = Translate("Impossibile selezionare la piattaforma...")
                        Case SET_WEIGHT
                            strMessage = Translate("Impossibile memorizzare la pesata...")
                            ' A refused store is reported through storeWeightStatus = 2, the same
                            ' value the watchdog and the duplicate-progressive check use.
                            storeWeightStatus = 2
                    End Select

                    ShowMessage(strMessage, True, 3000, True)

                End If

                commandStatus(scale) = newComunicationStatus

            End If

        ElseIf commandStatus(scale) >= INIT_SAMPLE Then

            ' This branch relies on every sampling state being at or above INIT_SAMPLE.
            ' The status letter is read at fixed offset 7, which Length > 7 guarantees.
            If data.Contains("SAMPLE") And data.Length > 7 Then
                ' Maps the status letter to scaleSampleStatus: B gives 1, R gives 2, Y gives 3,
                ' and anything else gives 0. Y also sets pmuUpdating to -1, so SetDisplayValues
                ' will capture the next unit weight it reads.
                Select Case data.Substring(7, 1)
                    Case "B"
                        scaleSampleStatus = 1
                    Case "R"
                        scaleSampleStatus = 2
                    Case "Y"
                        scaleSampleStatus = 3
                        pmuUpdating = -1
                    Case Else
                        scaleSampleStatus = 0
                End Select

                ' Sampling transitions: INIT_SAMPLE waits for status 2. GET_SAMPLE and WAIT_SAMPLE
                ' end on 0, move to END_SAMPLE on 1 and keep waiting otherwise. SET_SAMPLE moves
                ' to END_SAMPLE unless the status is still 2. END_SAMPLE and EXIT_SAMPLE finish on
                ' 0 or 3, and END_SAMPLE goes back to GET_SAMPLE on 2.
                Select Case commandStatus(scale)
                    Case INIT_SAMPLE
                        If scaleSampleStatus = 2 Then commandStatus(scale) = GET_SAMPLE
                    Case GET_SAMPLE, WAIT_SAMPLE
                        If scaleSampleStatus = 0 Then
                            commandStatus(scale) = 0
                        ElseIf scaleSampleStatus = 1 Then
                            commandStatus(scale) = END_SAMPLE
                        Else
                            commandStatus(scale) = WAIT_SAMPLE
                        End If
                    Case SET_SAMPLE
                        If scaleSampleStatus <> 2 Then commandStatus(scale) = END_SAMPLE
                    Case END_SAMPLE
                        If scaleSampleStatus = 0 Or scaleSampleStatus = 3 Then
                            commandStatus(scale) = 0
                        ElseIf scaleSampleStatus = 2 Then
                            commandStatus(scale) = GET_SAMPLE
                        End If
                    Case EXIT_SAMPLE
                        If scaleSampleStatus = 0 Or scaleSampleStatus = 3 Then commandStatus(scale) = 0
                End Select

                ' The length limits match the widest field read. For an LA model, pieces run from
                ' offset 33 for 10 characters, through index 42, so the length must be at least
                ' 43. For other models they end at offset 31 + 6 = 37, so the length must be more
                ' than 36.
                If data.Contains("SAMPLER") And data.Length > If(scaleModel(scale) = MODEL.LA, 42, 36) Then
                    Dim tmpPlatform As String = data.Substring(8, 1)
                    If IsNumeric(tmpPlatform) Then
                        currentPlatform = tmpPlatform
                    Else
                        currentPlatform = 0
                    End If
                    UpdatePlatform()

                    Dim status As String = data.Substring(9, 1)
                    ' Dots and commas both become currentSeparator and spaces are removed, so the
                    ' later numeric conversion follows the current culture's decimal separator.
                    Dim strNet As String = data.Substring(10, 7).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                    Dim strTare As String = data.Substring(17, 7).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                    Dim strPmu As String
                    Dim strPieces As String
                    If scaleModel(scale) = MODEL.LA Then
                        strPmu = data.Substring(24, 9).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                        strPieces = data.Substring(33, 10).Replace(" ", String.Empty)
                    Else
                        strPmu = data.Substring(24, 7).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                        strPieces = data.Substring(31, 6).Replace(" ", String.Empty)
                    End If

                    SetDisplayValues(status, strNet, strTare, strPmu, strPieces)
                End If

            End If

        ElseIf data.Length > 50 AndAlso data.Substring(data.Length - 3, 2) = serialPort1.Checksum(data.Substring(1, data.Length - 5)) Then

            ' This is the reply to a last-weight request. It is handled for either scale, while
            ' the display branch below runs only for the current scale.
            If commandStatus(scale) = GET_LAST_WEIGHT Then

                Dim progressive As String = data.Substring(43, 6)
                ' If the progressive is not numeric, nothing changes and the status stays
                ' GET_LAST_WEIGHT, so the closing SendCommand asks for the last weight again.
                If IsNumeric(progressive) Then

                    commandStatus(scale) = GET_WEIGHT

                    ' Zeroing lastProgressive means the next weight frame sees a change with a
                    ' zero previous value. That frame only records the new number and does not
                    ' start another last-weight request.
                    lastFiscal(scale) = 0
                    lastProgressive(scale) = 0

                    Dim currentFiscal As String = data.Substring(42, 1)
                    If currentFiscal = "F" Then
                        lastFiscal(scale) = CInt(progressive)
                    End If

                    Dim currentProgressive As Integer = CInt(progressive)
                    ' A progressive equal to the one already stored counts as a duplicate and is
                    ' marked failed (2). A new one is stored and CheckTransaction decides between
                    ' success (1) and failure (2).
                    If currentProgressive <> storedProgressive(scale) Then

                        storedProgressive(scale) = currentProgressive

                        If CheckTransaction(scale, data) Then
                            storeWeightStatus = 1
                        Else
                            storeWeightStatus = 2
                        End If

                    Else
                        storeWeightStatus = 2
                    End If

                End If

            ElseIf scale = currentScale Then

                ' The weight frame uses the same layout as the SAMPLER frame shifted six
                ' characters left: platform at 2, status at 3, net at 4, tare at 11 and unit
                ' weight at 18.
                Dim tmpPlatform As String = data.Substring(2, 1)
                If IsNumeric(tmpPlatform) Then
                    currentPlatform = tmpPlatform
                Else
                    currentPlatform = 0
                End If
                UpdatePlatform()

                Dim status As String = data.Substring(3, 1)
                Dim strNet As String = data.Substring(4, 7).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                Dim strTare As String = data.Substring(11, 7).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                Dim strPmu As String
                Dim strPieces As String
                If scaleModel(scale) = MODEL.LA Then
                    strPmu = data.Substring(18, 9).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                    strPieces = data.Substring(27, 10).Replace(" ", String.Empty)
                Else
                    strPmu = data.Substring(18, 7).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                    strPieces = data.Substring(25, 6).Replace(" ", String.Empty)
                End If

                ' Display and target bar are refreshed only while commandStatus is
                ' GET_WEIGHT.
                If commandStatus(scale) = GET_WEIGHT Then

                    SetDisplayValues(status, strNet, strTare, strPmu, strPieces)
                    SetTargetStatus()

                End If

                ' In remote transaction mode, a change in the progressive at offset 44 means a
                ' weight was stored from the scale itself. It triggers a last-weight request only
                ' when both the old and new values are above 0, so the first frame after start or
                ' after a reset just records the number.
                If remoteTransactionMode > 0 Then
                    Dim progressive As String = data.Substring(44, 6)
                    If IsNumeric(progressive) Then
                        Dim currentProgressive As Integer = CInt(progressive)
                        If currentProgressive <> lastProgressive(scale) Then
                            If currentProgressive > 0 And lastProgressive(scale) > 0 Then
                                ' Clearing storedProgressive ensures the progressive in the coming
                                ' last-weight reply, which is above 0, differs from it, so
                                ' CheckTransaction is called.
                                storedProgressive(scale) = 0
                                remoteStoring = True
                                commandStatus(scale) = GET_LAST_WEIGHT
                            End If
                            lastProgressive(scale) = currentProgressive
                        End If
                    End If
                End If

            End If

        End If

        ' Each reply is answered right away with the command for the scale's current status. This
        ' keeps a request/response loop running, and CheckConnection only steps in when a scale
        ' stops replying.
        SendCommand(scale)

    End Sub

    ''' <summary>
    ''' Converts the parsed reply fields into the shared readings and the display. Non-numeric
    ''' fields become 0 and are shown as dashes. Gross is always net plus tare.
    ''' </summary>
    Private Sub SetDisplayValues(strStable As String, strNet As String, strTare As String, strPmu As String, strPieces As String)

        If strStable = "S" Then
            scaleStable = True
            LblStability.Text = Translate("STABILE")
        Else
            scaleStable = False
            If strStable = "U" Then
                LblStability.Text = Translate("SOTTO CARICO...")
            ElseIf strStable = "O" Then
                LblStability.Text = Translate("SOVRACCARICO...")
            Else
                LblStability.Text = Translate("IN MOVIMENTO...")
            End If
        End If

        If IsNumeric(strNet) Then
            numDecimals = CountDecimals(strNet)
            ' This is an implicit conversion from string, which relies on the separator
            ' replacement done by the callers.
            scaleNet = strNet
        Else
            scaleNet = 0
            strNet = "------"
        End If

        If IsNumeric(strTare) Then
            scaleTare = strTare
        Else
            scaleTare = 0
            strTare = "------"
        End If

        scaleGross = scaleNet + scaleTare

        ' Unit weight and pieces are accepted only as a pair. If either is non-numeric, both
        ' become 0 and the display goes back to weight mode.
        If IsNumeric(strPmu) And IsNumeric(strPieces) Then
            scalePmu = strPmu
            scalePieces = strPieces
        Else
            scalePmu = 0
            scalePieces = 0
            strPmu = "------"
        End If

        ' A unit weight above 0 means piece counting. The main field then shows pieces in PCS with
        ' the net weight in the small field, and the zero button label reflects whether zero is
        ' selected, a tare is present, or neither.
        If scalePmu > 0 Then
            If btnZeroSelected Then
                BtnZero.Text = Translate("ZERO")
            ElseIf scaleTare > 0 Then
                BtnZero.Text = Translate("NETTO")
            Else
                BtnZero.Text = Translate("PESO")
            End If
            WriteValue(strPieces, TlpNet, UM.PCS)
            TlpSmallNet.Visible = True
        Else
            BtnZero.Text = Translate("ZERO")
            WriteValue(strNet, TlpNet, scaleUm(currentScale))
            TlpSmallNet.Visible = False
        End If
        WriteValue(strNet, TlpSmallNet, scaleUm(currentScale))
        WriteValue(strTare, TlpTare, scaleUm(currentScale))
        WriteValue(strPmu, TlpPmu, -1)

        TlpSubSelectionsRight.Visible = True

        ' A negative pmuUpdating is the sentinel set by a Y sampling status. The first unit weight
        ' read after it replaces the sentinel.
        If pmuUpdating < 0 Then pmuUpdating = scalePmu

    End Sub

    ''' <summary>
    ''' Same name-to-scale routing as Receiving, for connection status changes reported by the port
    ''' objects.
    ''' </summary>
    Private Sub StatusChanging(currentConnection As String, connection As Integer)

        Try

            Dim testList As New List(Of String)(connectionName)
            Dim scale As Integer = testList.IndexOf(currentConnection)

            If scale = 0 Or scale = 1 Then
                BeginInvoke(New StatusChangingDelegate(AddressOf Device_StatusChange), scale, connection)
            End If

        Catch ex As Exception
            WriteLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Applies a port's new connection status on the form's thread. The warning is raised before
    ''' the status is stored so it can compare against the previous value.
    ''' </summary>
    Private Sub Device_StatusChange(scale As Integer, connection As Integer)

        ' The warning appears only when the current scale's status falls to a lower value from
        ' above DISCONNECTED, which relies on the enum order.
        If scale = currentScale AndAlso connectionStatus(scale) > DISCONNECTED And connectionStatus(scale) > connection Then
            ShowMessage(Translate("Comunicazione assente..."), True, 3000, False)
        End If

        connectionStatus(scale) = connection

    End Sub

    ''' <summary>
    ''' Same name-to-scale routing as Receiving, for error messages reported by the port objects.
    ''' </summary>
    Private Sub ErrorReceiving(currentConnection As String, message As String)

        Try

            Dim testList As New List(Of String)(connectionName)
            Dim scale As Integer = testList.IndexOf(currentConnection)

            If scale = 0 Or scale = 1 Then
                BeginInvoke(New ErrorReceivingDelegate(AddressOf Device_ErrorRecived), scale, message)
            End If

        Catch ex As Exception
            WriteLog(ex)
        End Try

    End Sub

    Private Sub Device_ErrorRecived(scale As Integer, message As String)

        ' Errors from a scale that is not current, or raised while timeoutMessage is above 0, are
        ' not shown.
        If scale = currentScale And timeoutMessage <= 0 Then
            ShowMessage(message, True, 2000, False)
        End If

    End Sub

    ''' <summary>
    ''' Draws the progress toward lastPackage.target, using pieces when targetMode is 2 and net
    ''' weight otherwise. It also sets the current scale's LED and records the tolerance status. If
    ''' there is no target, the bar and LEDs are cleared once, while the target panel is still
    ''' visible.
    ''' </summary>
    Private Sub SetTargetStatus()

        If lastPackage.target > 0 Then

            Dim tmpNet As Decimal = 0
            Dim tmpStatus As Integer = TOLER_STATUS.VALID
            LblTarget.Text = lastPackage.target.ToString

            If lastPackage.targetMode = 2 Then

                tmpNet = scalePieces
                LblTarget.Text &= " PCS"

            Else

                tmpNet = scaleNet
                LblTarget.Text &= " kg"

            End If

            ' Progress is computed per mille of the target. For a target of 200 and a net of 50:
            ' 1000 / 200 = 5, 5 × 50 = 250 per mille, and on a 300-pixel track 300 / 1000 × 250 =
            ' 75 pixels. The target is above 0 here, so the division is defined.
            Dim percentPackage As Decimal = 1000 / lastPackage.target
            Dim percentolNet As Decimal = percentPackage * tmpNet
            Dim backWidth As Decimal = PnlTargetBackground.Width - PnlTargetBackground.Padding.Left - PnlTargetBackground.Padding.Right
            Dim intPackage As Integer = Math.Round(backWidth / 1000 * percentolNet, 0)

            ' Clamps the bar to the track, so values over the target fill the track and negative
            ' values give an empty bar.
            If intPackage >= backWidth Then
                intPackage = backWidth
            ElseIf intPackage < 0 Then
                intPackage = 0
            End If

            ' The bar is resized and redrawn only when its width changes, which avoids a repaint
            ' on every reply.
            If PnlTargetBar.Width <> intPackage Then
                PnlTargetBar.Width = intPackage
                PnlTargetBackground.Refresh()
            End If

            ' LED choice: reaching the target gives color 0. Between the minimum tolerance and the
            ' target gives color 2 when a minimum tolerance is set and color 1 otherwise. Below
            ' the minimum gives color 1 with status UNDER.
            If tmpNet >= lastPackage.minTolerance Then

                If tmpNet >= lastPackage.target Then

                    SetLedColor(currentScale, 0)

                Else

                    If lastPackage.minTolerance > 0 Then
                        SetLedColor(currentScale, 2)
                    Else
                        SetLedColor(currentScale, 1)
                    End If

                End If

            Else

                tmpStatus = TOLER_STATUS.UNDER
                SetLedColor(currentScale, 1)

            End If

            ' Only the current scale keeps a lit LED while a target is active.
            For i As Integer = 0 To 1
                If i <> currentScale Then
                    SetLedColor(i, LED_OFF)
                End If
            Next

            Dim tmpColor As Color = Color.Gray
            ' Above a maximum tolerance that is set, the bar blinks over a 1600 ms cycle: gray for
            ' the first 400 ms after targetPreviousTime, firebrick until 1600 ms, and then the
            ' cycle restarts.
            If lastPackage.maxTolerance > 0 And tmpNet > lastPackage.maxTolerance Then

                tmpStatus = TOLER_STATUS.OVER

                If Now > targetPreviousTime.AddMilliseconds(400) Then
                    If Now > targetPreviousTime.AddMilliseconds(1600) Then
                        targetPreviousTime = Now
                    Else
                        tmpColor = Color.Firebrick
                    End If
                End If

            End If

            If PnlTargetBar.BackColor <> tmpColor Then PnlTargetBar.BackColor = tmpColor
            If TlpTarget.Visible = False Then TlpTarget.Visible = True

            lastPackage.tolerStatus = tmpStatus

        ElseIf TlpTarget.Visible Then

            SetLedColor(0, LED_OFF)
            SetLedColor(1, LED_OFF)

            TlpTarget.Visible = False
            lastPackage.tolerStatus = TOLER_STATUS.VALID

        End If

    End Sub

    ''' <summary>
    ''' Loads the remote-controls settings and starts the timer that sends the LED frames. In auto
    ''' mode the on-screen LED panel is disabled.
    ''' </summary>
    Private Sub StartRemoteControls()

        SetLedColor(0, LED_OFF)
        SetLedColor(1, LED_OFF)

        remoteControlsPort = My.Settings.RemoteControlsPort
        remoteControlsEnabled(0) = My.Settings.RemoteControlsEnabled_1
        remoteControlsEnabled(1) = My.Settings.RemoteControlsEnabled_2
        remoteControlsInAutoMode = My.Settings.RemoteControlsAutoMode

        If remoteControlsInAutoMode > 0 Then
            TlpLed.Enabled = False
        Else
            TlpLed.Enabled = True
        End If
        remoteControlsComunication = 0

        TimerRemoteControls.Start()

    End Sub

    ''' <summary>
    ''' Lights exactly one output among 0 to LED_LAST in this scale's block of remoteOutputsStatus
    ''' and clears the rest. A ledColor matching none of them clears the whole block.
    ''' </summary>
    Private Sub SetLedColor(scale As Integer, ledColor As Integer)

        Dim startIndex As Integer = 0
        ' Scale 1 uses the upper half of remoteOutputsStatus. The loop assumes LED_LAST is
        ' below half the length.
        If scale = 1 Then startIndex += remoteOutputsStatus.Length / 2

        For i As Integer = 0 To LED_LAST

            If i <> ledColor Then
                remoteOutputsStatus(i + startIndex) = 0
            Else
                remoteOutputsStatus(i + startIndex) = 1
            End If

        Next
        ' Yellow (blinking) also lights the LED_GREEN output of the same scale.
        If remoteOutputsStatus(LED_YELLOW + startIndex) = 1 Then remoteOutputsStatus(LED_GREEN + startIndex) = 1

    End Sub

    ''' <summary>
    ''' On each tick the current output pattern is sent. Between 500 and 1000 ms after
    ''' remoteBlingingTime, the on-screen LEDs are drawn with every output on; after 1000 ms they
    ''' are drawn with every output off and the cycle restarts. Before 500 ms, the on-screen LEDs
    ''' are not redrawn.
    ''' </summary>
    Private Sub TimerRemoteControls_Tick(sender As Object, e As EventArgs) Handles TimerRemoteControls.Tick

        If remoteControlsEnabled(0) Or remoteControlsEnabled(1) Then

            If remoteControlsComunication < 3 Then

                RemoteOutputsManagement()

                If Now > remoteBlingingTime.AddMilliseconds(500) Then

                    ' This keeps a reference to the real pattern. Reassigning remoteOutputsStatus
                    ' below makes a new array and leaves that pattern untouched, so the restore
                    ' further down brings it back.
                    Dim tmpStatus As Integer() = remoteOutputsStatus

                    If Now > remoteBlingingTime.AddMilliseconds(1000) Then
                        remoteBlingingTime = Now
                        ReDim remoteOutputsStatus(7)
                    Else
                        remoteOutputsStatus = New Integer() {1, 1, 1, 1, 1, 1, 1, 1}
                    End If

                    UpdateLedColors()

                    remoteOutputsStatus = tmpStatus

                End If

                ' The inputs are reset to four zeros on every tick.
                ReDim remoteInputsStatus(3)

            Else

                ' Once the counter reaches 3, no frame is sent on this tick. The counter goes back
                ' to 1 and only the LED display is refreshed.
                remoteControlsComunication = 1
                UpdateLedColors()

            End If

        Else
            UpdateLedColors()
            ' With both scales' remote controls disabled, the port is closed so it is released.
            If SerialPortRemoteControls.IsOpen Then SerialPortRemoteControls.Close()
        End If

    End Sub

    ''' <summary>
    ''' Packs the eight outputs into a five-byte frame. Errors opening or writing the port are shown
    ''' to the user instead of being thrown.
    ''' </summary>
    Private Sub RemoteOutputsManagement()

        Try

            Dim arrayList As New List(Of String)

            Dim remoteCommand As IEnumerable(Of String) = {"0000", "0001", "0010", "0011", "0100", "0101", "0110", "0111", "1000", "1001", "1010", "1011", "1100", "1101", "1110", "1111"}
            arrayList.AddRange(remoteCommand)

            Dim remoteOutputsList1 As String = String.Empty
            Dim remoteOutputsList2 As String = String.Empty

            ' The bits are read from the highest index down. With eight outputs, indexes 7 to 4
            ' form the first four-character string and indexes 3 to 0 the second, so the lower
            ' index is the rightmost bit. For example, only output 0 on gives "0001" in the second
            ' string.
            Dim maxIndex As Integer = remoteOutputsStatus.Length - 1
            For i As Integer = 0 To maxIndex

                If i < remoteOutputsStatus.Length / 2 Then
                    If remoteOutputsStatus(maxIndex - i) > 0 Then
                        remoteOutputsList1 &= "1"
                    Else
                        remoteOutputsList1 &= "0"
                    End If
                Else
                    If remoteOutputsStatus(maxIndex - i) > 0 Then
                        remoteOutputsList2 &= "1"
                    Else
                        remoteOutputsList2 &= "0"
                    End If
                End If

            Next

            Dim r0 As Byte = 128
            ' The position in the list is the string's binary value, 0 to 15, and adding 48 gives
            ' a byte from 48 to 63. A string not found gives 47.
            Dim R1 As Byte = arrayList.IndexOf(remoteOutputsList1) + 48
            Dim R2 As Byte = arrayList.IndexOf(remoteOutputsList2) + 48
            ' The check byte is 255 minus the sum of the first three bytes, and that sum is at
            ' most 128 + 63 + 63 = 254, so the Byte arithmetic does not overflow. With all outputs
            ' off: 128 + 48 + 48 = 224, and 255 − 224 = 31.
            Dim R3 As Byte = r0
            R3 += R1
            R3 += R2
            R3 = 255 - R3
            Dim R4 As Byte = 4

            Dim cmd As Byte() = {r0, R1, R2, R3, R4}

            ' A changed port setting takes effect here. The old port is closed first, because a
            ' SerialPort's name cannot be changed while it is open.
            If SerialPortRemoteControls.PortName <> remoteControlsPort Then
                If SerialPortRemoteControls.IsOpen Then SerialPortRemoteControls.Close()
                SerialPortRemoteControls.PortName = remoteControlsPort
            End If

            If Not SerialPortRemoteControls.IsOpen Then
                SerialPortRemoteControls.Encoding = System.Text.Encoding.Default
                SerialPortRemoteControls.NewLine = EOT
                SerialPortRemoteControls.ReceivedBytesThreshold = 1
                SerialPortRemoteControls.Open()
            End If

            If SerialPortRemoteControls.IsOpen Then SerialPortRemoteControls.Write(cmd, 0, cmd.Length)

        Catch ex As Exception
            ShowMessage(Translate("Errore sensori...") & "   " & ex.Message, True, 5000, False)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the remote-controls port in the same way as RemoteOutputsManagement and writes a fixed
    ''' seven-byte frame. Unlike that method, it does not catch exceptions.
    ''' </summary>
    Private Sub SetRemoteTimeout()

        If SerialPortRemoteControls.PortName <> remoteControlsPort Then
            If SerialPortRemoteControls.IsOpen Then SerialPortRemoteControls.Close()
            SerialPortRemoteControls.PortName = remoteControlsPort
        End If

        If Not SerialPortRemoteControls.IsOpen Then
            SerialPortRemoteControls.Encoding = System.Text.Encoding.Default
            SerialPortRemoteControls.NewLine = EOT
            SerialPortRemoteControls.ReceivedBytesThreshold = 1
            SerialPortRemoteControls.Open()
        End If

        Dim r0 As Byte = 128
        Dim R1 As Byte = 84
        Dim R2 As Byte = 48
        Dim R3 As Byte = 48
        Dim R4 As Byte = 52
        Dim R5 As Byte = 48
        Dim R6 As Byte = 4

        Dim cmd As Byte() = {r0, R1, R2, R3, R4, R5, R6}
        SerialPortRemoteControls.Write(cmd, 0, cmd.Length)

    End Sub

    ''' <summary>
    ''' Runs on the SerialPort's event thread. ReadLine reads up to the EOT terminator set when the
    ''' port is opened. Only three-character lines are passed to EvaluateRemoteControls on the
    ''' form's thread, and any exception is ignored.
    ''' </summary>
    Private Sub SerialPortRemoteControls_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPortRemoteControls.DataReceived

        Try
            If SerialPortRemoteControls.BytesToRead > 0 Then
                Dim data As String = SerialPortRemoteControls.ReadLine
                If data.Length = 3 Then
                    BeginInvoke(New RemoteControlsReceivingDelegate(AddressOf EvaluateRemoteControls), data)
                End If
            End If
        Catch
        End Try

    End Sub

End Class
