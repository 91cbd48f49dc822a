' Runs the main form's scale workflow: a timer tick keeps the clock, the message bar and pending
' unit-weight updates current, and the command methods queue framed scale commands. Each command
' method builds an STX, data, ETX, checksum, EOT string into a shared CMD_ field and sets
' commandStatus(currentScale) to a code; ReadyToCommand waits for that code to return to 0 before
' a new command is queued. Storing a weighing passes CheckRequiredFields, then fills
' lastTransaction from a parsed scale frame, a remote frame or the manual dialog. SaveTransaction
' then writes lastTransaction as a new transaction row and moves product stock.
Partial Public Class FormMain
    Inherits Form

#Region "APPLICATION METHODS"
    ''' <summary>
    ''' Per tick, the connection check and the pending unit-weight check run before the display
    ''' refresh, so a dialog opened by ChechPmuUpdate holds the rest of the tick until it closes.
    ''' </summary>
    Private Sub TimerApplication_Tick(sender As Object, e As EventArgs) Handles TimerApplication.Tick
        Dim dateTime As String
        CheckConnection()
        ChechPmuUpdate()

        ' timeoutMessage counts down one per tick, so the message bar stays visible for as many
        ' ticks as it was given.
        If timeoutMessage > 0 Then
            timeoutMessage -= 1
            TlpMessage.Visible = True
        Else
            TlpMessage.Visible = False
        End If

        dateTime = Now.ToShortDateString()
        ' The time separator blinks: odd seconds show it as ':' (a '.' separator is turned into
        ' ':'), even seconds replace both '.' and ':' with a space, e.g. "10:42" becomes "10 42".
        If Now.TimeOfDay.Seconds Mod 2 > 0 Then
            dateTime &= "  " & Now.ToShortTimeString().Replace(".", ":")
        Else
            dateTime &= "  " & Now.ToShortTimeString().Replace(".", " ").Replace(":", " ")
        End If
        LblDateTime.Text = dateTime
    End Sub
#End Region
#Region "HANDLE SCALE"
    ''' <summary>
    ''' Waits up to 3 seconds for the current scale's command status to drop back to 0, pumping the
    ''' message loop with DoEvents so the UI and serial handling keep running meanwhile. Returns
    ''' True only if the status cleared before the deadline; e.g. a status of 2 that clears after
    ''' 500 ms gives True, one still set after 3 s gives False and the caller queues nothing.
    ''' </summary>
    Private Function ReadyToCommand() As Boolean
        Dim timeout As Date = Now.AddMilliseconds(3000)
        Do While commandStatus(currentScale) <> 0 And (Date.Compare(timeout, Now) > 0)
            Application.DoEvents()
        Loop
        ' The deadline is re-checked rather than the status, so a status that clears just as the 3
        ' s run out still counts as not ready.
        If Date.Compare(timeout, Now) > 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Toggles only between scales 0 and 1: from 0 it selects 1, from any other index it selects 0.
    ''' With a single scale nothing happens.
    ''' </summary>
    Private Sub ChangeScale()
        If numScales > 1 Then
            If currentScale = 0 Then
                SetScale(1)
            Else
                SetScale(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only acts with more than one platform and an idle command channel; it blanks net and tare
    ''' and queues command code 4.
    ''' </summary>
    Private Sub ChangePlatform()
        If numPlatforms > 1 Then
            If ReadyToCommand() Then
                WriteValue("------", TlpNet, -1)
                LblTare.Text = "- - - - -"
                LblNet.Text = "- - - - -"
                ' Unlike tare and unit weight, code 4 has no CMD_ string built here; only the
                ' status code is set.
                commandStatus(currentScale) = 4
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switching is skipped when the scale is already selected, but the scale controls are
    ''' refreshed in every case.
    ''' </summary>
    Private Sub SetScale(idScale As Integer)
        If idScale <> currentScale Then
            ' To avoid useless commands
            currentScale = idScale
            ' Shows the dashed placeholder with the new scale's unit of measure, whereas the
            ' command methods pass -1.
            WriteValue("------", TlpNet, scaleUm(currentScale))
            ' Small pause to avoid flickering
            Dim pause As Date = Now.AddMilliseconds(100)
            ' A 100 ms busy wait that keeps repainting TlpRight, so the placeholder is drawn
            ' before CheckConnection runs for the new scale.
            Do While Date.Compare(pause, Now) > 0
                TlpRight.Refresh()
            Loop
            CheckConnection()
        End If
        UpdateScaleControls()
    End Sub

    ''' <summary>
    ''' Queues command code 1 once the channel is idle. With the small net panel shown only the
    ''' label is dashed, otherwise the large net display gets the placeholder.
    ''' </summary>
    Private Sub SetZero()
        If ReadyToCommand() Then
            If TlpSmallNet.Visible Then
                LblNet.Text = "- - - - -"
            Else
                WriteValue("------", TlpNet, -1)
            End If
            commandStatus(currentScale) = 1
        End If
    End Sub

    ''' <summary>
    ''' Opens the numeric dialog above the tare button and sends the chosen value through SetTare
    ''' only when the dialog returns OK.
    ''' </summary>
    Private Sub SelectTare()
        Dim formNumeric As FormInputValue
        Dim decimalStep As Decimal
        ' Open numeric input form
        formNumeric = New FormInputValue()
        ' Set form values
        formNumeric.NumValue.DecimalPlaces = numDecimals
        formNumeric.NumValue.Minimum = 0
        ' The step is one unit of the last shown decimal, e.g. numDecimals 3 gives 1 / 10^3 =
        ' 0.001.
        decimalStep = 1 / (10 ^ numDecimals)
        formNumeric.NumValue.Increment = decimalStep
        ' The dialog starts at 0 when the tare already equals the gross or the gross is not
        ' positive, otherwise at the current gross, so confirming the default tares off the load
        ' on the scale.
        If scaleTare = scaleGross Or scaleGross <= 0 Then
            formNumeric.NumValue.Value = 0
        Else
            formNumeric.NumValue.Value = scaleGross
        End If
        ' PointToClient of the screen origin is the negative of the button's screen position, so X
        ' works out to button left + 3/4 of its width − 1/3 of the dialog width, and Y to button
        ' top − dialog height: the dialog sits right above the button.
        formNumeric.Location = New Point(Screen.FromControl(Me).Bounds.Left - (BtnTare.PointToClient(Screen.FromControl(Me).Bounds.Location).X) + CInt(BtnTare.Width / 4 * 3) - CInt(formNumeric.Width / 3), _
                                         Screen.FromControl(Me).Bounds.Top - (BtnTare.PointToClient(Screen.FromControl(Me).Bounds.Location).Y) - formNumeric.Height)
        formNumeric.ShowDialog()
        If formNumeric.DialogResult = Windows.Forms.DialogResult.OK Then SetTare(formNumeric.NumValue.Value)
    End Sub

    ''' <summary>
    ''' Builds a 'T' command with a 7-character right-aligned tare field, stores the frame in
    ''' CMD_TARE and sets status 2. Nothing is queued if the channel stays busy past
    ''' ReadyToCommand's timeout.
    ''' </summary>
    Private Sub SetTare(value As Decimal)
        Dim cmdData As String, cmd As String

        If ReadyToCommand() Then
            LblTare.Text = "- - - - -"
            cmdData = "T"
            ' A value equal to the current gross is sent as a blank field of 7 spaces rather than
            ' as a number.
            If value = scaleGross Then
                cmdData &= String.Empty.PadLeft(7)
            Else
                Dim tare As String = value.ToString()
                ' Longer values lose one decimal per pass until they fit; e.g. 12.34567 (8
                ' characters, 5 decimals) is rounded to 4 decimals, 12.3457, which is 7
                ' characters.
                Do While tare.Length > 7
                    Dim decimals As Integer = CountDecimals(tare)
                    If decimals > 0 Then decimals -= 1
                    tare = Math.Round(CDec(tare), decimals).ToString()
                Loop
                cmdData &= tare.PadLeft(7)
            End If
            cmd = serialPort1.Checksum(cmdData)
            ' ChrW(2), ChrW(3) and ChrW(4) are ASCII STX, ETX and EOT; the checksum sits between
            ' ETX and EOT and covers only cmdData.
            CMD_TARE = ChrW(2) & cmdData & ChrW(3) & cmd & ChrW(4)
            commandStatus(currentScale) = 2
        End If
    End Sub

    Public Sub ResetTare()
        Dim cmdData As String, cmd As String

        If ReadyToCommand() Then
            LblTare.Text = "- - - - -"
            ' 'T' followed by six spaces and '0' fills the same 7-wide field as SetTare with a
            ' tare of zero.
            cmdData = "T      0"
            cmd = serialPort1.Checksum(cmdData)
            CMD_TARE = ChrW(2) & cmdData & ChrW(3) & cmd & ChrW(4)
            commandStatus(currentScale) = 2
        End If
    End Sub
#End Region
#Region "PMU UPDATE"
    ''' <summary>
    ''' Same dialog placement as SelectTare, anchored on the unit-weight button, with six fixed
    ''' decimals (step 0.000001) and starting from the current scalePmu.
    ''' </summary>
    Private Sub EditPmu()
        Dim formNumeric As FormInputValue
        Dim decimalStep As Decimal
        ' Open numeric input form
        formNumeric = New FormInputValue()
        ' Set form values
        formNumeric.NumValue.DecimalPlaces = 6
        formNumeric.NumValue.Minimum = 0
        decimalStep = 1 / (10 ^ 6)
        formNumeric.NumValue.Increment = decimalStep
        formNumeric.NumValue.Value = scalePmu
        formNumeric.Location = New Point(Screen.FromControl(Me).Bounds.Left - (BtnPmu.PointToClient(Screen.FromControl(Me).Bounds.Location).X) + CInt(BtnPmu.Width / 4 * 3) - CInt(formNumeric.Width / 3), _
                                         Screen.FromControl(Me).Bounds.Top - (BtnPmu.PointToClient(Screen.FromControl(Me).Bounds.Location).Y) - formNumeric.Height)
        formNumeric.ShowDialog()
        If formNumeric.DialogResult = Windows.Forms.DialogResult.OK Then SetPmu(formNumeric.NumValue.Value)
    End Sub

    ''' <summary>
    ''' Queues a 'U' command carrying the new unit weight and sets status 3.
    ''' </summary>
    Private Sub SetPmu(value As Decimal)
        Dim cmdData As String, cmd As String

        If ReadyToCommand() Then
            ' The requested value is kept in pmuUpdating before the scale answers; ChechPmuUpdate
            ' compares it with the product's stored unit weight to offer saving it.
            pmuUpdating = value
            LblPmu.Text = "- - - - -"
            cmdData = "U"
            Dim valNum As String = value.ToString()
            Dim pmuLen As Integer = 7
            ' MODEL.LA scales take a 9-character field, others 7.
            If scaleModel(currentScale) = MODEL.LA Then pmuLen = 9
            ' Same shortening as SetTare; e.g. 0.0123456 with a 7 field goes to 6 decimals
            ' (0.012346, 8 characters), then to 5 (0.01235, 7 characters).
            Do While valNum.Length > pmuLen
                Dim decimals As Integer = CountDecimals(valNum)
                If decimals > 0 Then decimals -= 1
                valNum = Math.Round(CDec(valNum), decimals).ToString()
            Loop
            cmdData &= valNum.PadLeft(pmuLen)
            cmd = serialPort1.Checksum(cmdData)
            CMD_PMU = ChrW(2) & cmdData & ChrW(3) & cmd & ChrW(4)
            commandStatus(currentScale) = 3
        End If
    End Sub

    ''' <summary>
    ''' Runs on every timer tick. It acts only when the mode is set, a positive unit weight is
    ''' pending for a loaded product and it differs from that product's stored value.
    ''' </summary>
    Private Sub ChechPmuUpdate()
        ' Check whether a Pmu is ready to updateor not
        If pmuUpdateMode > 0 AndAlso (pmuUpdating > 0 And lastProduct.id > 0 And lastProduct.pmu <> pmuUpdating) Then
            Dim formOpen As Boolean = False
            ' While the update dialog or the sample form is already open, nothing is shown or
            ' stored, so the prompt never stacks and never interrupts sampling.
            For Each frm As Form In My.Application.OpenForms
                If frm.Name.Equals(FormPmuUpdate.Name) OrElse _
                    frm.Name.Equals(FormSample.Name) Then
                    formOpen = True
                    Exit For
                End If
            Next
            If Not formOpen Then
                Select Case pmuUpdateMode
                    Case 1 ' STAT_CONFIRM
                        Dim pmuForm As FormPmuUpdate = New FormPmuUpdate
                        pmuForm.LblProduct.ForeColor = LblProduct.ForeColor
                        pmuForm.LblProduct.Text = LblProduct.Text
                        pmuForm.PnlImage.BackgroundImage = BtnProduct.BackgroundImage
                        Dim newPmu As String = pmuUpdating.ToString()
                        Dim decimals As Integer = CountDecimals(newPmu)

                        ' Trailing zeros are trimmed while more decimals than the scale shows
                        ' remain; e.g. 1.250000 with numDecimals 2 becomes 1.25 with 2 decimals.
                        Do While decimals > numDecimals And newPmu.Chars(newPmu.Length - 1) = "0"
                            decimals -= 1
                            newPmu = newPmu.Remove(newPmu.Length - 1, 1)
                        Loop
                        ' The shown value uses '.' whatever the current decimal separator is.
                        pmuForm.LblPmu.Text = Math.Round(pmuUpdating, decimals).ToString().Replace(currentSeparator, ".")
                        pmuForm.LblUmPmu.Text = LblUmPmu.Text
                        pmuForm.ShowDialog()
                        If pmuForm.DialogResult = DialogResult.OK Then UpdatePmu(pmuUpdating)
                    Case 2 ' STAT_ALL
                        UpdatePmu(pmuUpdating)
                End Select
                ' Runs whether the user confirmed, declined or the mode matched neither case,
                ' making the pending value equal to the stored one so the same value is not
                ' offered again on the next tick.
                pmuUpdating = lastProduct.pmu
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the new unit weight into the product row through the FormProducts instance and saves
    ''' it with the table adapter. lastProduct.pmu changes only after the save succeeds; a failure
    ''' is shown as an error message and leaves it as it was.
    ''' </summary>
    Private Sub UpdatePmu(newPmu As Decimal)
        If lastProduct.id > 0 Then
            Dim productForm As FormProducts = FormProducts
            Dim recordView As DataRowView = productForm.LoadProduct(lastProduct.id)

            If Not recordView Is Nothing Then
                Try
                    recordView("Pmu") = newPmu
                    productForm.CurrentBindingSource.EndEdit()
                    productForm.CurrentTableAdapter.Update(productForm.DataSetMain.Products)
                    lastProduct.pmu = newPmu
                    ShowMessage(GlobalMessages.Translate("Peso medio unitario archiviato..."), False, 3000, False)
                Catch ex As Exception
                    ShowMessage(ex.Message, True, 3000, False)
                End Try
            End If
        End If
    End Sub
#End Region
#Region "SAMPLE MEASURE"
    ''' <summary>
    ''' The sample-init command is queued before the sample form opens modally with the current
    ''' sample count.
    ''' </summary>
    Private Sub Sample()
        StartSample()
        Dim frmSample As New FormSample()
        frmSample.NumPieces.Value = numChampions
        frmSample.ShowDialog()
    End Sub

    ''' <summary>
    ''' Queues a 'SAMPLEI' command with the sample piece count and sets status 8; the update frame
    ''' is rebuilt first through UpdateSample.
    ''' </summary>
    Private Sub StartSample()
        Dim cmd As String, cmdData As String

        If ReadyToCommand() Then
            cmdData = "SAMPLEI"

            Dim pcsLen As Integer = 6
            If scaleModel(currentScale) = MODEL.LA Then pcsLen = 10
            ' The count is divided by 10 and rounded until it fits the field; e.g. 1234567 with a
            ' 6 field becomes 123457.
            Do While numChampions >= 10 ^ pcsLen
                Dim newValue As Decimal = numChampions / 10
                numChampions = Math.Round(newValue, 0).ToString()
            Loop
            ' Also builds CMD_SAMPLE_UPDATE for the same count, so the update frame is always
            ' current when sampling starts.
            UpdateSample(numChampions)

            cmdData &= numChampions.ToString().PadLeft(pcsLen)

            cmd = serialPort1.Checksum(cmdData)
            CMD_SAMPLE_INIT = ChrW(2) & cmdData & ChrW(3) & cmd & ChrW(4)
            commandStatus(currentScale) = 8
        End If
    End Sub

    ''' <summary>
    ''' Builds the 'SAMPLEU' frame with the same field widths and clamping as StartSample. It waits
    ''' for nothing and sets no status code, so it only replaces the frame held in
    ''' CMD_SAMPLE_UPDATE.
    ''' </summary>
    Public Sub UpdateSample(newChampions As Integer)
        Dim cmd As String, cmdData As String

        cmdData = "SAMPLEU"

        Dim pcsLen As Integer = 6
        If scaleModel(currentScale) = MODEL.LA Then pcsLen = 10
        Do While newChampions >= 10 ^ pcsLen
            newChampions = Math.Round(CDec(newChampions / 10), 0).ToString()
        Loop
        numChampions = newChampions

        cmdData &= numChampions.ToString().PadLeft(pcsLen)

        cmd = serialPort1.Checksum(cmdData)
        CMD_SAMPLE_UPDATE = ChrW(2) & cmdData & ChrW(3) & cmd & ChrW(4)
    End Sub

    ''' <summary>
    ''' Builds the 'SAMPLEC' frame and sets SET_SAMPLE directly, without waiting on ReadyToCommand.
    ''' </summary>
    Public Sub ConfirmSample(newChampions As Integer)
        Dim cmd As String, cmdData As String

        cmdData = "SAMPLEC"

        Dim pcsLen As Integer = 6
        If scaleModel(currentScale) = MODEL.LA Then pcsLen = 10
        Do While newChampions >= 10 ^ pcsLen
            newChampions = Math.Round(CDec(newChampions / 10), 0).ToString()
        Loop
        numChampions = newChampions

        cmdData &= numChampions.ToString().PadLeft(pcsLen)

        cmd = serialPort1.Checksum(cmdData)
        CMD_SAMPLE_CONFIRM = ChrW(2) & cmdData & ChrW(3) & cmd & ChrW(4)
        commandStatus(currentScale) = SET_SAMPLE
    End Sub

    ''' <summary>
    ''' Sets EXIT_SAMPLE immediately, replacing any status still pending for the current scale.
    ''' </summary>
    Public Sub ExitSample()
        commandStatus(currentScale) = EXIT_SAMPLE
    End Sub
#End Region
#Region "TRANSACTIONS"
    ''' <summary>
    ''' Checks the required fields in a fixed order (operator, order, then product, customer,
    ''' supplier, package, batch and DDT when each is required). Only the first missing one is
    ''' reported, for 5 seconds.
    ''' </summary>
    Private Function CheckRequiredFields() As Boolean
        Dim message As String = String.Empty
        Dim fieldsOK As Boolean
        fieldsOK = False
        ' An operator name equal to the translated "<nessuno>" text means no operator is selected.
        If currentOperator.name = GlobalMessages.Translate("<nessuno>") Then
            message = GlobalMessages.Translate("Operazione impossibile! Selezionare l'operatore...")
        ElseIf lastOrder = String.Empty Then
            If customDescriptionJob = String.Empty Then
                message = GlobalMessages.Translate("Operazione impossibile! Selezionare l'ordine...")
            Else
                message = GlobalMessages.Translate("Operazione impossibile! Selezionare") & " " & customDescriptionJob & "..."
            End If
        ElseIf RequiredFieldProduct AndAlso (ProductText = String.Empty) Then
            message = "OPPS! " & GlobalMessages.Translate("Non dimenticarti l'articolo  ;-)")
        ElseIf RequiredFieldCustomer AndAlso (CustomerText = String.Empty) Then
            message = "OPPS! " & GlobalMessages.Translate("Non dimenticarti il cliente  ;-)")
        ElseIf RequiredFieldSupplier AndAlso (SupplierText = String.Empty) Then
            message = "OPPS! " & GlobalMessages.Translate("Non dimenticarti il fornitore  ;-)")
        ElseIf RequiredFieldPackege AndAlso (PackageText = String.Empty) Then
            message = "OPPS! " & GlobalMessages.Translate("Non dimenticarti l'imballo  ;-)")
        ElseIf RequiredFieldBatch AndAlso (BatchText = String.Empty) Then
            If customDescriptionBatch = String.Empty Then
                message = "OPPS! " & GlobalMessages.Translate("Non dimenticarti del lotto  ;-)")
            Else
                message = "OPPS! " & GlobalMessages.Translate("Non dimenticare") & " " & customDescriptionBatch & "  ;-)"
            End If
        ElseIf RequiredFieldDdt AndAlso (DdtText = String.Empty) Then
            If customDescriptionDdt = String.Empty Then
                message = "OPPS! " & GlobalMessages.Translate("Non dimenticarti il DDT  ;-)")
            Else
                message = "OPPS! " & GlobalMessages.Translate("Non dimenticare") & " " & customDescriptionDdt & "  ;-)"
            End If
        Else
            fieldsOK = True
        End If
        If Not fieldsOK Then ShowMessage(message, True, 5000, True)
        Return fieldsOK
    End Function
    ''' <summary>
    ''' After the required-field check, the manual button always opens the manual dialog; any other
    ''' sender needs a valid load on the scale.
    ''' </summary>
    Private Sub ShowTransaction(sender As Object)
        If CheckRequiredFields() Then
            ' The manual path fills lastTransaction from the dialog's values before saving; the
            ' scale path saves lastTransaction as it stands.
            If sender Is BtnStoreManual Then
                Dim transactionForm As New FormTransaction()
                transactionForm.IsManual = True
                transactionForm.UnitMeasure = scaleUm(currentScale)
                transactionForm.ScaleDecimals = numDecimals
                transactionForm.ShowDialog()
                If transactionForm.DialogResult <> DialogResult.Cancel Then
                    SetManualTransaction(transactionForm.ManualWeight, transactionForm.ManualTare, transactionForm.ManualPmu, transactionForm.ManualPieces)
                    SaveTransaction(currentStorage)
                    ' DialogResult.Yes means store and print. The label printer reads the binding
                    ' position that SaveTransaction moved to the new row.
                    If transactionForm.DialogResult = DialogResult.Yes Then PrintLabel(TransactionsBindingSource.Position, Nothing)
                End If
            ElseIf RemoteSensorBusy() Then
                ShowMessage(GlobalMessages.Translate("Posizionare correttamente il carico..."), True, 4000, True)
                Exit Sub
            ElseIf scaleNet > 0 And scaleNet >= scaleMinWeight(currentScale) And lastPackage.tolerStatus = 0 Then
                Dim transactionForm As New FormTransaction()
                transactionForm.IsManual = False
                transactionForm.UnitMeasure = scaleUm(currentScale)
                transactionForm.ScaleDecimals = numDecimals
                transactionForm.ShowDialog()
                If transactionForm.DialogResult <> DialogResult.Cancel Then
                    SaveTransaction(currentStorage)
                    If transactionForm.DialogResult = DialogResult.Yes Then PrintLabel(TransactionsBindingSource.Position, Nothing)
                    ' Only a scale store clears zeroChecked for the current scale; manual entries
                    ' leave it alone.
                    zeroChecked(currentScale) = False
                End If
            Else
                Dim noWeights As String = GlobalMessages.Translate("Nessun peso da memorizzare!")
                ' A positive net reports over-maximum when the tolerance status is 2. Any other
                ' failure with a positive net, including a net below the minimum weight, reports
                ' under-minimum; a net of 0 or less reports no weight.
                If scaleNet > 0 Then
                    If lastPackage.tolerStatus = 2 Then
                        noWeights = GlobalMessages.Translate("Carico superiore al valore massimo!")
                    Else
                        noWeights = GlobalMessages.Translate("Carico inferiore al valore minimo!")
                    End If
                End If
                ShowMessage(noWeights, True, 4000, True)
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Parses the scale frame by fixed character positions: weight at 3, tare at 10, pmu
    ''' at 17 (9 wide on model 1, otherwise 7), pieces at 24 (6 wide) or at 26 on model 1. Both ','
    ''' and '.' become currentSeparator and spaces are dropped, so CDec parses under the current
    ''' culture. A frame too short for Substring throws and is reported through the Catch.
    ''' </summary>
    Private Function CheckTransaction(scale As Integer, data As String) As Boolean
        Const weightIndex As Integer = 3
        Const pmuInnex As Integer = 17
        Const weightLen As Integer = 7
        Const tareLen As Integer = 7
        Const pmuLen As Integer = 7
        Const pcsIndex As Integer = 24
        Const pcsLen = 6

        Dim weightValue, tareValue, pmuValue, pcsValue As String
        Try
            ' In remote mode only one frame is handled per request, since remoteStoring is cleared
            ' first. That path saves with storage 0 and prints in modes 2 and 4, and the function
            ' still returns False.
            If remoteTransactionMode > 0 And remoteStoring Then
                remoteStoring = False

                If SetRemoteInputValues(scale, data) Then
                    SaveTransaction(0)
                    If remoteTransactionMode = 2 Or remoteTransactionMode = 4 Then PrintLabel(TransactionsBindingSource.Position, Nothing)
                End If
            Else
                ' Retrieve scale weights
                weightValue = data.Substring(weightIndex, weightLen).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                tareValue = data.Substring(10, tareLen).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                If scaleModel(scale) = MODEL.LA Then
                    pmuValue = data.Substring(pmuInnex, 9).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                    pcsValue = data.Substring(26, 10).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                Else
                    pmuValue = data.Substring(pmuInnex, pmuLen).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                    pcsValue = data.Substring(pcsIndex, pcsLen).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)
                End If
                ' If any field fails IsNumeric the frame is dropped silently and the function
                ' returns False.
                If IsNumeric(weightValue) And IsNumeric(tareValue) And IsNumeric(pmuValue) And IsNumeric(pcsValue) Then
                    ' Set relevant data (compose transaction) 
                    lastTransaction.dateTime = Now()
                    lastTransaction.tare = CDec(tareValue)
                    lastTransaction.weight = CDec(weightValue)
                    lastTransaction.pmu = CDec(pmuValue)
                    lastTransaction.pieces = CInt(pcsValue)
                    ' Besides the parsed values, the transaction takes its alibi number from
                    ' lastFiscal for this scale and everything else from the current package,
                    ' product, order, customer, supplier and operator.
                    lastTransaction.alibiMemory = lastFiscal(scale)
                    lastTransaction.target = lastPackage.target
                    lastTransaction.targetMode = lastPackage.targetMode
                    lastTransaction.toleranceMin = lastPackage.minTolerance
                    lastTransaction.toleranceMax = lastPackage.maxTolerance
                    lastTransaction.tolerPercent = lastPackage.percent
                    lastTransaction.productId = lastProduct.id
                    lastTransaction.productName = lastProduct.name
                    lastTransaction.productNotes = lastProduct.descriptions
                    lastTransaction.packageId = lastPackage.id
                    lastTransaction.packageName = lastPackage.name
                    lastTransaction.packageTare = lastPackage.tare
                    lastTransaction.category = lastProduct.category
                    lastTransaction.batch = lastBatch
                    lastTransaction.job = lastOrder
                    lastTransaction.ddt = lastDdt
                    lastTransaction.sn = String.Empty
                    lastTransaction.customerId = lastCustomer.id
                    lastTransaction.customerName = lastCustomer.name
                    lastTransaction.supplierId = lastSupplier.id
                    lastTransaction.supplierName = lastSupplier.name
                    lastTransaction.notes = lastNotes
                    lastTransaction.idScale = scale
                    lastTransaction.idPlatform = currentPlatform
                    lastTransaction.operatorName = currentOperator.name
                    lastTransaction.workStation = workstationName
                    lastTransaction.agency = agencyName
                    Return True
                End If
            End If

        Catch ex As Exception
            ShowMessage(ex.Message, True, 5000, True)
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Reads a remote frame: a count at 27 (3 wide) must be numeric and above 0, and the value at
    ''' 17 (7 wide) becomes the transaction weight with a tare of 0. A frame too short for Substring
    ''' throws to CheckTransaction's Catch.
    ''' </summary>
    Private Function SetRemoteInputValues(scale As Integer, data As String) As Boolean
        Const pmuIndex As Integer = 17
        Const pmuLen As Integer = 7
        Const pcsIndex As Integer = 27
        Const pcsLen As Integer = 3
        Dim pmuValue, pcsValue As String

        ' The count is used as read, with no separator or space clean-up, so a space-padded count
        ' can fail IsNumeric and reject the frame.
        pcsValue = data.Substring(pcsIndex, pcsLen)

        pmuValue = data.Substring(pmuIndex, pmuLen).Replace(",", currentSeparator).Replace(".", currentSeparator).Replace(" ", String.Empty)

        If IsNumeric(pmuValue) And IsNumeric(pcsValue) AndAlso CInt(pcsValue) > 0 Then
            ' Product, customer, supplier and notes are cleared first, so ids that SetRomoteData
            ' cannot resolve leave them empty rather than stale.
            lastProduct.id = 0
            lastProduct.name = String.Empty
            lastCustomer.id = 0
            lastCustomer.name = String.Empty
            lastSupplier.id = 0
            lastSupplier.name = String.Empty
            lastNotes = String.Empty

            SetRomoteData(data)

            lastTransaction.dateTime = Now()
            ' Pmu, pieces, package, batch and job are not set here, so lastTransaction keeps
            ' whatever it held from the previous transaction.
            lastTransaction.weight = CDec(pmuValue)
            lastTransaction.tare = 0
            lastTransaction.alibiMemory = lastFiscal(scale)
            lastTransaction.productId = lastProduct.id
            lastTransaction.productName = lastProduct.name
            lastTransaction.customerId = lastCustomer.id
            lastTransaction.customerName = lastCustomer.name
            lastTransaction.supplierId = lastSupplier.id
            lastTransaction.supplierName = lastSupplier.name
            lastTransaction.notes = lastNotes
            lastTransaction.idScale = scale
            lastTransaction.idPlatform = currentPlatform
            lastTransaction.operatorName = currentOperator.name
            lastTransaction.workStation = workstationName
            lastTransaction.agency = agencyName
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Resolves product and customer from 1-based position numbers in the frame. Any exception is
    ''' swallowed, leaving the values cleared by the caller.
    ''' </summary>
    Private Sub SetRomoteData(data As String)
        Try
            Dim productId As String = String.Empty
            Dim customerId As String = String.Empty
            Dim supplierId As String = String.Empty
            Dim modelCode As String = String.Empty
            ' Frames of 65 or more characters carry 4-digit fields at 30, 34 and 38 and a
            ' 12-character code at 49; shorter frames carry 6-digit product and customer fields at
            ' 30 and 36.
            If data.Length >= 65 Then
                productId = data.Substring(30, 4)
                customerId = data.Substring(34, 4)
                supplierId = data.Substring(38, 4)
                modelCode = data.Substring(49, 12).TrimEnd(" "c)
            Else
                productId = data.Substring(30, 6)
                customerId = data.Substring(36, 6)
            End If

            If IsNumeric(productId) Then
                Dim formProduct As FormProducts = FormProducts
                ' Positions are 1-based in the frame, e.g. "0003" selects list position 2; a
                ' record id of 0 or less is ignored.
                Dim recordId As Integer = formProduct.IdByPosition(CInt(productId) - 1)
                If recordId > 0 Then
                    Dim recordView As DataRowView = formProduct.LoadProduct(recordId)
                    If Not recordView Is Nothing Then
                        lastProduct.id = recordId
                        lastProduct.name = recordView("Name").ToString()
                    End If
                End If
            End If

            If IsNumeric(customerId) Then
                Dim formCustomer As FormCustomers = FormCustomers
                Dim customerRecordId As Integer = formCustomer.IdByPosition(CInt(customerId) - 1)
                If customerRecordId > 0 Then
                    Dim recordView As DataRowView = formCustomer.LoadCustomer(customerRecordId)
                    If Not recordView Is Nothing Then
                        lastCustomer.id = customerRecordId
                        lastCustomer.name = recordView("Name").ToString()
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Fills lastTransaction from the manual dialog's values plus the current package, product and
    ''' context.
    ''' </summary>
    Private Sub SetManualTransaction(manWeight As Decimal, manTare As Decimal, manPmu As Decimal, manPieces As Integer)
        lastTransaction.dateTime = Now()
        lastTransaction.weight = manWeight
        lastTransaction.tare = manTare
        lastTransaction.pmu = manPmu
        lastTransaction.pieces = manPieces
        ' An alibi number, scale id and platform id of 0 mark the entry as not coming from a
        ' scale.
        lastTransaction.alibiMemory = 0
        lastTransaction.target = lastPackage.target
        lastTransaction.targetMode = lastPackage.targetMode
        lastTransaction.toleranceMin = lastPackage.minTolerance
        lastTransaction.toleranceMax = lastPackage.maxTolerance
        lastTransaction.tolerPercent = lastPackage.percent
        lastTransaction.productId = lastProduct.id
        lastTransaction.productName = lastProduct.name
        lastTransaction.productNotes = lastProduct.descriptions
        lastTransaction.packageId = lastPackage.id
        lastTransaction.packageName = lastPackage.name
        lastTransaction.packageTare = lastPackage.tare
        lastTransaction.category = lastProduct.category
        lastTransaction.batch = lastBatch
        lastTransaction.job = lastOrder
        lastTransaction.ddt = lastDdt
        lastTransaction.sn = String.Empty
        lastTransaction.customerId = lastCustomer.id
        lastTransaction.customerName = lastCustomer.name
        lastTransaction.supplierId = lastSupplier.id
        lastTransaction.supplierName = lastSupplier.name
        lastTransaction.notes = lastNotes
        lastTransaction.idScale = 0
        lastTransaction.idPlatform = 0
        lastTransaction.operatorName = currentOperator.name
        lastTransaction.workStation = workstationName
        lastTransaction.agency = agencyName
    End Sub

    ''' <summary>
    ''' Adds a row from lastTransaction with the given storage mode, selects it in the list and then
    ''' adjusts product stock by the same weight and pieces.
    ''' </summary>
    Private Sub SaveTransaction(mode As Integer)
        Dim transactionView As DataRowView = TransactionsBindingSource.AddNew()

        transactionView("DateTime") = lastTransaction.dateTime
        transactionView("Tare") = lastTransaction.tare
        transactionView("Weight") = lastTransaction.weight
        transactionView("Pmu") = lastTransaction.pmu
        transactionView("Pieces") = lastTransaction.pieces
        transactionView("S/N") = lastTransaction.sn
        transactionView("Batch") = lastTransaction.batch
        transactionView("AlibiMemory") = lastTransaction.alibiMemory
        transactionView("Target") = lastTransaction.target
        transactionView("TargetMode") = lastTransaction.targetMode
        transactionView("ToleranceMin") = lastTransaction.toleranceMin
        transactionView("ToleranceMax") = lastTransaction.toleranceMax
        transactionView("TolerPercent") = lastTransaction.tolerPercent
        transactionView("ProductId") = lastTransaction.productId
        transactionView("ProductName") = lastTransaction.productName
        transactionView("ProductNotes") = lastTransaction.productNotes
        transactionView("PackageId") = lastTransaction.packageId
        transactionView("PackageName") = lastTransaction.packageName
        transactionView("PackageTare") = lastTransaction.packageTare
        transactionView("Category") = lastTransaction.category
        transactionView("CustomerId") = lastTransaction.customerId
        transactionView("CustomerName") = lastTransaction.customerName
        transactionView("SupplierId") = lastTransaction.supplierId
        transactionView("SupplierName") = lastTransaction.supplierName
        transactionView("Job") = lastTransaction.job
        transactionView("Ddt") = lastTransaction.ddt
        transactionView("Notes") = lastTransaction.notes
        transactionView("IdScale") = lastTransaction.idScale
        transactionView("IdPlatform") = lastTransaction.idPlatform
        transactionView("Operator") = lastTransaction.operatorName
        transactionView("WorkStation") = lastTransaction.workStation
        transactionView("Agency") = lastTransaction.agency
        ' Storage is the mode passed in: 0 from a remote store, currentStorage from the dialogs.
        ' UpdateProductStock uses the same value to decide whether stock rises or falls.
        transactionView("Storage") = mode
        ' Mono's AddNew leaves the position on the old row, so the new row itself is ended, and the
        ' list then shows it, as the label printed after a store reads the list's position.
        transactionView.EndEdit()
        UpdateTransactions()
        ' Locates the saved row by its ID after the refresh and selects it; when Find returns -1
        ' the position is left unchanged.
        Dim position As Integer = TransactionsBindingSource.Find("ID", transactionView("ID"))
        If position >= 0 Then TransactionsBindingSource.Position = position
        UpdateProductStock(lastTransaction.productId, lastTransaction.weight, lastTransaction.pieces, mode)
    End Sub

    ''' <summary>
    ''' Skips the update when there is no product or the weight is 0. A DBNull stock counts as 0.
    ''' </summary>
    Public Sub UpdateProductStock(idProduct As Integer, weight As Decimal, pieces As Integer, mode As Integer)
        ' Update stock
        If idProduct > 0 And weight <> 0 Then
            Dim products As FormProducts
            products = FormProducts
            Dim recordView As DataRowView = products.LoadProduct(idProduct)
            If Not recordView Is Nothing Then
                Dim curStockWgt As Decimal = 0
                Dim curStockPcs As Decimal = 0
                If recordView("StockWgt") IsNot DBNull.Value Then curStockWgt = recordView("StockWgt")
                If recordView("StockPcs") IsNot DBNull.Value Then curStockPcs = CInt(recordView("StockPcs"))
                ' Mode 1 adds the weight and pieces to stock; every other mode removes them.
                If mode = 1 Then
                    ' Storico
                    curStockWgt += weight
                    curStockPcs += pieces
                Else
                    ' Transaction
                    curStockWgt -= weight
                    curStockPcs -= pieces
                End If
                ' Stock never goes negative; e.g. a stock of 5.0 with 7.5 removed gives −2.5,
                ' which is stored as 0, and pieces are clamped the same way.
                If curStockWgt < 0 Then curStockWgt = 0
                If curStockPcs < 0 Then curStockPcs = 0
                recordView("StockWgt") = curStockWgt
                recordView("StockPcs") = curStockPcs
                products.UpdateRecords()
            End If
        End If
    End Sub
#End Region
End Class
