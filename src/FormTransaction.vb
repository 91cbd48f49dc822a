''' <summary>
''' Shows a label-style summary of the current weighing (weight, tare, unit piece weight, pieces,
''' product, customer or supplier, batch, notes) and lets the user store it, store and print it, or
''' cancel. Load copies data from the main form (fMain), picks the display unit, and computes two
''' screen points: openPosition at the center of the main form's store button and closePosition at
''' the weights grid. Shown grows the window out of that button, and FormClosing shrinks it toward
''' closePosition. In automatic mode a timer keeps live scale values on screen, and background
''' workers redraw the pieces barcode and the next serial number. In manual mode clicking a value
''' label edits it, and weight, pmu and pieces are kept consistent. Callers must set IsManual,
''' UnitMeasure and ScaleDecimals before the form loads, then read the Manual* properties after an
''' OK or Yes result.
''' </summary>
Public Class FormTransaction
    ''' <summary>
    ''' Number of frames in the open and close animations; each frame moves and resizes by 1/25 of
    ''' the total and sleeps 10 ms.
    ''' </summary>
    Const N_STEPS As Integer = 25
    ''' <summary>
    ''' X and Y index the two-element step arrays below.
    ''' </summary>
    Const X As Integer = 0
    Const Y As Integer = 1
    ''' <summary>
    ''' Size the window starts from when opening, centered on the main form's store button.
    ''' </summary>
    Dim startSize As System.Drawing.Size = New System.Drawing.Size(100, 100)
    ''' <summary>
    ''' Screen point at the center of the button that opened the form, set in Load; Cancel also
    ''' copies it into closePosition.
    ''' </summary>
    Dim openPosition As Point
    ''' <summary>
    ''' Screen point at the weights grid's left edge, pushed down below the visible rows; the
    ''' closing animation ends here.
    ''' </summary>
    Dim closePosition As Point
    ''' <summary>
    ''' Per-frame change of width/height and of left/top; Load fills them for Shown, FormClosing
    ''' recomputes them. ReadOnly fixes only the array reference, so the elements are still written.
    ''' </summary>
    ReadOnly stepSize(1) As Double
    ReadOnly stepPosition(1) As Double

    Private fMain As FormMain
    ''' <summary>
    ''' Chosen by IsManual: False shows and stores live scale values, True lets the user type the
    ''' values.
    ''' </summary>
    Private manualTransaction As Boolean
    ''' <summary>
    ''' Manual weight and tare are held in the displayed unit (grams when um is 0), while
    ''' ManualWeight and ManualTare return kilograms.
    ''' </summary>
    Private weight As Decimal
    Private pieces As Integer
    Private tare As Decimal
    ''' <summary>
    ''' Unit piece weight, always in grams, rounded to 6 decimals.
    ''' </summary>
    Private pmu As Decimal
    ''' <summary>
    ''' Unit code handled in Load: 0 shows grams, 1 shows kilograms.
    ''' </summary>
    Private um As Integer
    Private umText As String
    ''' <summary>
    ''' 1000 for grams, 1 for kilograms; it scales the main form's kilogram values up for display
    ''' and scales manual values back down.
    ''' </summary>
    Private multipler As Integer
    ''' <summary>
    ''' Decimal places used for manual weight and tare entry, reduced by 3 in Load when showing
    ''' grams.
    ''' </summary>
    Private currentDecimals As Integer

    ''' <summary>
    ''' Focusing the notes box opens the on-screen keyboard; leaving it closes the keyboard, and
    ''' TxbNotes_Leave also runs on the same event.
    ''' </summary>
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbNotes.Enter
        KeyboardManager.OpenVirtualKeyboard()

    End Sub

    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbNotes.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    ''' <summary>
    ''' Read in Load, so it must be set before the form is shown.
    ''' </summary>
    WriteOnly Property IsManual As Boolean
        Set(value As Boolean)
            manualTransaction = value
        End Set
    End Property

    WriteOnly Property UnitMeasure As Integer
        Set(value As Integer)
            um = value
        End Set
    End Property

    WriteOnly Property ScaleDecimals As Integer
        Set(value As Integer)
            currentDecimals = value
        End Set
    End Property

    ''' <summary>
    ''' Converts the stored value back to kilograms, e.g. 1500 g / 1000 = 1.5.
    ''' </summary>
    ReadOnly Property ManualWeight As Decimal
        Get
            Return Decimal.Divide(weight, multipler)
        End Get
    End Property

    ReadOnly Property ManualTare As Decimal
        Get
            Return Decimal.Divide(tare, multipler)
        End Get
    End Property

    ''' <summary>
    ''' Returned in grams with no unit conversion.
    ''' </summary>
    ReadOnly Property ManualPmu As Decimal
        Get
            Return pmu
        End Get
    End Property

    ReadOnly Property ManualPieces As Integer
        Get
            Return pieces
        End Get
    End Property

    ''' <summary>
    ''' Checks the main form's required-field flags in a fixed order (product, customer, supplier,
    ''' package, batch, DDT, notes) and reports only the first empty field. Writing LblError hides
    ''' the label preview through LblError_TextChanged. Returns True only when every required field
    ''' is filled.
    ''' </summary>
    Private Function CheckRequiredFields() As Boolean
        Dim mess As String = String.Empty
        Dim ok As Boolean = False
        If fMain.RequiredFieldProduct AndAlso fMain.ProductText = String.Empty Then
            mess = "OPPS!" & vbCrLf & GlobalMessages.Translate("Non dimenticarti l'articolo  ;-)")
        ElseIf fMain.RequiredFieldCustomer AndAlso fMain.CustomerText = String.Empty Then
            mess = "OPPS!" & vbCrLf & GlobalMessages.Translate("Non dimenticarti il cliente  ;-)")
        ElseIf fMain.RequiredFieldSupplier AndAlso fMain.SupplierText = String.Empty Then
            mess = "OPPS!" & vbCrLf & GlobalMessages.Translate("Non dimenticarti il fornitore  ;-)")
        ElseIf fMain.RequiredFieldPackege AndAlso fMain.PackageText = String.Empty Then
            mess = "OPPS!" & vbCrLf & GlobalMessages.Translate("Non dimenticarti l'imballo  ;-)")
        ElseIf fMain.RequiredFieldBatch AndAlso fMain.BatchText = String.Empty Then
            ' Batch and DDT messages use the custom field caption when the main form defines one.
            If fMain.CUSTOM_DESCRIPTION_BATCH = String.Empty Then
                mess = "OPPS! " & GlobalMessages.Translate("Non dimenticarti del lotto  ;-)")
            Else
                mess = "OPPS! " & GlobalMessages.Translate("Non dimenticare") & " " & fMain.CUSTOM_DESCRIPTION_BATCH & "  ;-)"
            End If
        ElseIf fMain.RequiredFieldDdt AndAlso fMain.DdtText = String.Empty Then
            If fMain.CUSTOM_DESCRIPTION_DDT = String.Empty Then
                mess = "OPPS! " & GlobalMessages.Translate("Non dimenticarti il DDT  ;-)")
            Else
                mess = "OPPS! " & GlobalMessages.Translate("Non dimenticare") & " " & fMain.CUSTOM_DESCRIPTION_DDT & "  ;-)"
            End If
        ElseIf fMain.RequiredFieldNote AndAlso TxbNotes.Text.Trim(" "c) = String.Empty Then
            mess = "OPPS!" & vbCrLf & GlobalMessages.Translate("Non dimenticarti le note  ;-)")
        Else
            ok = True
        End If
        If Not ok Then LblError.Text = mess
        Return ok
    End Function

    ''' <summary>
    ''' Grows the button by 15 px and shrinks it back, redrawing each pixel, as press feedback
    ''' before validating. Print passes True so a successful store closes the form with
    ''' DialogResult.Yes.
    ''' </summary>
    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        Dim h As Integer = BtnPrint.Height
        Do While BtnPrint.Height < h + 15
            BtnPrint.Height += 1
            BtnPrint.Width += 1
            BtnPrint.Refresh()
        Loop
        Do While BtnPrint.Height > h
            BtnPrint.Height -= 1
            BtnPrint.Width -= 1
            BtnPrint.Refresh()
        Loop
        If Not CheckRequiredFields() Then Exit Sub
        WaitTransaction(True)
    End Sub
    ''' <summary>
    ''' Same feedback and validation as Print, but a successful store closes with DialogResult.OK.
    ''' </summary>
    Private Sub BtnStore_Click(sender As Object, e As EventArgs) Handles BtnStore.Click

        Dim h As Integer = BtnStore.Height
        Do While BtnStore.Height < h + 15
            BtnStore.Height += 1
            BtnStore.Width += 1
            BtnStore.Refresh()
        Loop
        Do While BtnStore.Height > h
            BtnStore.Height -= 1
            BtnStore.Width -= 1
            BtnStore.Refresh()
        Loop
        If Not CheckRequiredFields() Then Exit Sub
        WaitTransaction(False)
    End Sub
    ''' <summary>
    ''' Stops the timer first so no live update or background refresh starts during the closing
    ''' animation.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        TimerWeight.Stop()
        Dim h As Integer = BtnCancel.Height
        Do While BtnCancel.Height < h + 15
            BtnCancel.Height += 1
            BtnCancel.Width += 1
            BtnCancel.Refresh()
        Loop
        Do While BtnCancel.Height > h
            BtnCancel.Height -= 1
            BtnCancel.Width -= 1
            BtnCancel.Refresh()
        Loop

        'FALLBACK
        closePosition = openPosition

        ' Because closePosition was just set to openPosition, FormClosing shrinks the window back
        ' into the button instead of toward the grid.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' In automatic mode, checks the scale and runs a store handshake with the main form. In manual
    ''' mode, it closes at once without checks. printEnd picks Yes over OK as the result.
    ''' </summary>
    Private Sub WaitTransaction(printEnd As Boolean)
        ' Manual mode skips straight to the Else branch.
        If Not manualTransaction Then
            ' A busy remote sensor blocks storing with a "position the load" message.
            If Not fMain.RemoteSensorBusy Then
                ' Storing needs a positive net that is at least the minimum weight and a tolerance
                ' status of 0.
                If fMain.CurrentNet > 0 And fMain.CurrentNet >= fMain.CurrentMinWeight And fMain.PackageTolerStatus = 0 Then
                    If fMain.DarkColors Then
                        PicWait.Image = My.Resources.GearsGray
                    Else
                        PicWait.Image = My.Resources.Gears
                    End If
                    ' Default error text, shown if the handshake fails or times out.
                    Dim mess As String = GlobalMessages.Translate("Memorizzazione fallita! Riprovare...")

                    'STORE!
                    fMain.Notes = TxbNotes.Text.TrimStart(" ").TrimEnd(" ")
                    ' Handshake: StoreProcedure is reset to 0 and the main form is expected to
                    ' change it; the loop ends on any nonzero value or after 8 seconds.
                    fMain.StoreProcedure = 0
                    Dim maxWait As Date = Now.AddMilliseconds(8000) 'max 8 sec
                    Do Until fMain.StoreProcedure <> 0 Or maxWait <= Now
                        ' DoEvents keeps messages flowing so the main form can do the store, and
                        ' this form's timer ticks still run during the wait.
                        Application.DoEvents()
                    Loop
                    ' Only 1 counts as success; any other value or a timeout keeps the form open
                    ' with the error and puts the default product picture back.
                    If fMain.StoreProcedure = 1 Then
                        TimerWeight.Stop()
                        If printEnd Then
                            Me.DialogResult = DialogResult.Yes
                        Else
                            Me.DialogResult = DialogResult.OK
                        End If
                        Me.Close()
                        Exit Sub
                    Else
                        PicWait.Image = My.Resources.ProductDefault
                        LblError.Text = mess
                    End If
                Else
                    ' Net of zero or less gives "nothing to store"; a positive net with status 2
                    ' gives "above maximum"; any other positive case, such as net below the
                    ' minimum weight, gives "below minimum".
                    Dim mess As String = GlobalMessages.Translate("Nessun peso da memorizzare!")
                    If fMain.CurrentNet > 0 Then
                        If fMain.PackageTolerStatus = 2 Then
                            mess = GlobalMessages.Translate("Carico superiore al valore massimo!")
                        Else
                            mess = GlobalMessages.Translate("Carico inferiore al valore minimo!")
                        End If
                    End If
                    LblError.Text = mess
                End If
            Else
                LblError.Text = GlobalMessages.Translate("Posizionare correttamente il carico...")
            End If
        Else
            ' Manual mode copies the notes and closes; the caller then reads the Manual*
            ' properties.
            fMain.Notes = TxbNotes.Text.TrimStart(" ").TrimEnd(" ")
            TimerWeight.Stop()
            If printEnd Then
                Me.DialogResult = DialogResult.Yes
            Else
                Me.DialogResult = DialogResult.OK
            End If
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Runs the shrink animation: any error from closing FormWait is swallowed, the data panel is
    ''' hidden, and the window shrinks to zero size while sliding its top-left corner onto
    ''' closePosition.
    ''' </summary>
    Private Sub FormTransaction_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            FormWait.Close()
        Catch
        End Try
        PnlData.Visible = False
        ' Current position minus target, so subtracting one 25th per frame lands exactly on the
        ' target; e.g. Left 400 with target 150 moves 10 px per frame.
        Dim slocation As New System.Drawing.Size(Me.Location.X - closePosition.X, Me.Location.Y - closePosition.Y)
        Dim ssize As New System.Drawing.Size(Me.Width, Me.Height)
        stepPosition(X) = slocation.Width / N_STEPS
        stepPosition(Y) = slocation.Height / N_STEPS
        stepSize(X) = ssize.Width / N_STEPS
        stepSize(Y) = ssize.Height / N_STEPS
        'utilizzo variabili double per non perdere in approssimazione e arrotondamento
        Dim w As Double = Me.Width
        Dim h As Double = Me.Height
        Dim l As Double = Me.Left
        Dim t As Double = Me.Top
        For i = 1 To N_STEPS
            ' Fades from 24*0.028+0.3 = 0.972 on the first frame down to 0.3 on the last.
            Me.Opacity = (N_STEPS - i) * 0.028 + 0.3

            l -= stepPosition(X)
            t -= stepPosition(Y)
            w -= stepSize(X)
            h -= stepSize(Y)

            Me.Left = l
            Me.Top = t
            Me.Width = w
            Me.Height = h

            Threading.Thread.Sleep(10)
            Me.Refresh()
            PnlMain.Refresh()
        Next
        ' The sound plays after the window has finished shrinking.
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
    End Sub

    ''' <summary>
    ''' Prepares the form before it appears: it fills the labels, sets the colors and barcode, and
    ''' computes the animation points and steps that Shown uses.
    ''' </summary>
    Private Sub FormTransaction_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Kept invisible while the window is moved to its 100x100 start spot.
        Me.Opacity = 0
        fMain = FormMain
        PnlData.Visible = False
        ' Grams multiply kilogram values by 1000 and use 3 fewer decimals. For example, 4 kg
        ' decimals become 1 gram decimal, and 2 become 0.
        Select Case um
            Case 0
                umText = " g"
                multipler = 1000
                If currentDecimals > 3 Then
                    currentDecimals -= 3
                Else
                    currentDecimals = 0
                End If
            Case 1
                umText = " kg"
                multipler = 1
        End Select
        If manualTransaction = False Then
            ' Live kilogram values are scaled for display, e.g. a net of 1.25 kg shows as 1250 g.
            LblWeight.Text = Convert.ToDouble(fMain.CurrentNet * multipler).ToString & umText
            LblTare.Text = Convert.ToDouble(fMain.CurrentTare * multipler).ToString & umText
            LblPmu.Text = Convert.ToDouble(fMain.CurrentPmu).ToString & " g"
            LblPieces.Text = fMain.CurrentPieces.ToString
        Else
            ' Manual entry starts from zero for all four values.
            pieces = 0
            weight = 0
            tare = 0
            pmu = 0
            LblWeight.Text = weight.ToString & umText
            LblTare.Text = tare.ToString & umText
            LblPmu.Text = pmu.ToString & " g"
            LblPieces.Text = "0"
        End If
        LblError.Text = String.Empty
        If (fMain.CUSTOM_DESCRIPTION_JOB) <> String.Empty Then
            LblDescr3.Text = fMain.CUSTOM_DESCRIPTION_JOB
        End If
        If (fMain.CUSTOM_DESCRIPTION_BATCH <> String.Empty) Then
            LblDescr5.Text = fMain.CUSTOM_DESCRIPTION_BATCH
        End If
        LblJob.Text = fMain.OrderText
        PnlBarcode1.BackgroundImage = Nothing
        PnlBarcode2.BackgroundImage = Nothing
        Dim barcDescr As String = String.Empty
        ' A positive ProductId loads the product record; otherwise the main form's free-text
        ' product fields are shown.
        If fMain.ProductId > 0 Then
            Dim p As DataRowView = FormProducts.LoadProduct(fMain.ProductId)
            LblProductCode.Text = p.Item("Code").ToString
            LblProductName.Text = p.Item("Name").ToString
            LblProductCategory.Text = p.Item("Category").ToString
            barcDescr = p.Item("Barcode").ToString
            LblProductDescription.Text = p.Item("Notes").ToString.Replace(vbCrLf, " ")
            ' In manual mode the product's stored Pmu seeds pmu, so typing a weight immediately
            ' yields a piece count.
            If manualTransaction And Not p.Item("Pmu") Is DBNull.Value Then
                pmu = p.Item("Pmu")
                LblPmu.Text = Convert.ToDouble(pmu).ToString & " g"
            End If
            ' Image loading runs only when PrintImages is on; any failure leaves the image panel
            ' as it was.
            If My.Settings.PrintImages AndAlso Not (p.Item("Image") Is DBNull.Value) Then
                Try
                    GC.Collect() 'INSIDE!
                    GC.WaitForPendingFinalizers() 'INSIDE!
                    Dim imageData As Byte() = DirectCast(p.Item("Image"), Byte())
                    Dim ms As New System.IO.MemoryStream(imageData)
                    PnlProductImage.BackgroundImage = LoadBitmapCopy(ms)
                    PnlProductImage.Visible = True
                    ms.Dispose()
                Catch
                End Try
            End If
        Else
            LblProductCode.Text = fMain.ProductCode
            LblProductName.Text = fMain.ProductText
            LblProductCategory.Text = fMain.CategoryText
            LblProductDescription.Text = fMain.ProductDescriptions.Replace(vbCrLf, " ")
        End If
        If fMain.CustomerId > 0 Then
            Dim c As DataRowView = FormCustomers.LoadCustomer(fMain.CustomerId)
            LblCustomerName.Text = c.Item("Name").ToString
            LblCustomerAddress.Text = c.Item("Address").ToString
            LblCustomerCity.Text = c.Item("City").ToString
        Else
            LblCustomerName.Text = fMain.CustomerText
            LblCustomerAddress.Text = String.Empty
            LblCustomerCity.Text = String.Empty
        End If


        LblSupplierName.Text = fMain.SupplierText
        LblSupplierName.Text = fMain.SupplierText
        ' In storage mode 1 with no customer but a supplier, the customer block is relabeled and
        ' filled with supplier data, looked up through LoadCustomer by SupplierId.
        If fMain.CurrentStorageMode = 1 And LblCustomerName.Text = String.Empty And LblSupplierName.Text <> String.Empty Then
            LblDescrCustomer.Text = "Mittente/Fornitore:"
            If fMain.SupplierId > 0 Then
                Dim s As DataRowView = FormCustomers.LoadCustomer(fMain.SupplierId)
                LblCustomerName.Text = s.Item("Name").ToString
                LblCustomerAddress.Text = s.Item("Address").ToString
                LblCustomerCity.Text = s.Item("City").ToString
            Else
                LblCustomerName.Text = fMain.SupplierText
                LblCustomerAddress.Text = String.Empty
                LblCustomerCity.Text = String.Empty
            End If

        End If
        LblPackage.Text = fMain.PackageText
        LblBatch.Text = fMain.BatchText
        LblOperator.Text = fMain.OperatorName
        TxbNotes.Text = String.Empty
        LblSerialNumber.Text = String.Empty

        Dim buton As Button
        ' The animation starts from whichever main-form button opened this form; the hand cursor
        ' marks the value labels as clickable for editing.
        If manualTransaction Then
            buton = fMain.BtnStoreManual
            LblWeight.Cursor = Cursors.Hand
            LblPieces.Cursor = Cursors.Hand
            LblTare.Cursor = Cursors.Hand
            LblPmu.Cursor = Cursors.Hand
        Else
            buton = fMain.BtnStore
        End If
        ' PointToClient of the screen origin gives the negated screen offset of the button, so
        ' subtracting it gives screen coordinates. For example, a button at (300,500) on a screen
        ' starting at (0,0) gives 0-(-300) = 300, plus half its width.
        openPosition = New Point((Screen.FromControl(fMain).Bounds.Left - buton.PointToClient(Screen.FromControl(fMain).Bounds.Location).X) + CInt(buton.Width / 2),
                                 (Screen.FromControl(fMain).Bounds.Top - buton.PointToClient(Screen.FromControl(fMain).Bounds.Location).Y) + CInt(buton.Height / 2))
        ' Height of the grid header plus the visible rows, so the close target sits just below the
        ' last displayed row.
        Dim h As Integer = 0
        If fMain.DataGridWeights.RowCount > 0 Then
            h = 0
            If fMain.DataGridWeights.ColumnHeadersVisible Then
                h += fMain.DataGridWeights.ColumnHeadersHeight
            End If
            h += fMain.DataGridWeights.DisplayedRowCount(False) * fMain.DataGridWeights.RowTemplate.Height
        End If
        closePosition = New Point((Screen.FromControl(fMain).Bounds.Left - fMain.DataGridWeights.PointToClient(Screen.FromControl(fMain).Bounds.Location).X),
                                     (Screen.FromControl(fMain).Bounds.Top - fMain.DataGridWeights.PointToClient(Screen.FromControl(fMain).Bounds.Location).Y) + h)

        'DrakMode
        If fMain.DarkColors Then
            ' Dark palette; setting every flat-appearance color to the panel background removes
            ' button borders and hover or press highlights.
            Me.BackColor = Color.DodgerBlue
            PnlMain.BackColor = Color.FromArgb(50, 50, 50)
            LblDescrNotes.ForeColor = Me.BackColor
            PnlBorderNotes.BackColor = Me.BackColor
            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnStore.BackgroundImage = My.Resources.SaveWhite
            BtnPrint.BackgroundImage = My.Resources.PrintWhite
            BtnCancel.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnStore.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnStore.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnStore.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnStore.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnPrint.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnPrint.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnPrint.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnPrint.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnNotes.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnNotes.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnNotes.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnNotes.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            PnlMain.ForeColor = Color.DimGray
        End If
        ' In direct printer mode the label preview blends into the panel with gray lines;
        ' otherwise it is drawn black on white.
        If My.Settings.PrinterDirectMode Then
            PnlLabel.BackColor = PnlMain.BackColor
            If fMain.DarkColors Then
                PnlLabel.ForeColor = Color.DarkGray
            Else
                PnlLabel.ForeColor = Color.Gray
            End If
            PnlLabelBorder.BackColor = PnlLabel.ForeColor
            ' Only child controls whose names start with "PnlLine" get the line color.
            For Each c As Control In PnlLabelBackground.Controls
                If c.Name.StartsWith("PnlLine") Then
                    c.BackColor = PnlLabel.ForeColor
                End If
            Next
        Else
            PnlLabel.ForeColor = Color.Black
            PnlLabel.BackColor = Color.White
        End If
        PnlLabelBackground.ForeColor = PnlLabel.ForeColor
        PnlLabelBackground.BackColor = PnlLabel.BackColor

        ' The product barcode is drawn in the label's foreground color, so it has to follow the
        ' color choice above.
        If barcDescr <> String.Empty Then
            PnlBarcode1.BackgroundImage = FormLabel.CreateBarcode(barcDescr, 2, 30, False, 1, PnlLabel.ForeColor, Nothing)
        End If

        ' Target top-left of the open window: horizontally centered on the main form, with its top
        ' placed two thirds of this form's height above the main form's center.
        Dim btnLoc As New Point(fMain.Location.X + (fMain.Width / 2) - Me.Width / 2, fMain.Location.Y + (fMain.Height / 2) - (Me.Height / 1.5))
        ' Distance from the start top-left (button center minus half of startSize) to the target;
        ' Shown adds one 25th of it per frame.
        Dim slocation As New System.Drawing.Size((btnLoc.X - openPosition.X) + CInt(startSize.Width / 2), (btnLoc.Y - openPosition.Y) + CInt(startSize.Height / 2))
        ' Growth from 100x100 to the designed size, also split into 25 frames.
        Dim ssize As New System.Drawing.Size(Me.Width - startSize.Width, Me.Height - startSize.Height)
        stepPosition(X) = slocation.Width / N_STEPS
        stepPosition(Y) = slocation.Height / N_STEPS
        stepSize(X) = ssize.Width / N_STEPS
        stepSize(Y) = ssize.Height / N_STEPS
        ' Positioned after the steps are computed, because the designed size is still needed
        ' above.
        Me.Left = openPosition.X - CInt(startSize.Width / 2)
        Me.Top = openPosition.Y - CInt(startSize.Height / 2)
        Me.Size = New System.Drawing.Size(startSize.Width, startSize.Height)
        ' Starts live refreshing; the first tick also starts the barcode and serial-number
        ' workers.
        TimerWeight.Start()
    End Sub

    ''' <summary>
    ''' Grows the window from the button to its target in 25 frames, adding the steps computed in
    ''' Load; opacity rises from 0.328 to exactly 1.0 (25*0.028+0.3).
    ''' </summary>
    Private Sub FormTransaction_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'utilizzo variabili double per non perdere in approssimazione e arrotondamento
        Dim w As Double = startSize.Width
        Dim h As Double = startSize.Height
        Dim l As Double = Me.Left
        Dim t As Double = Me.Top
        For i = 1 To N_STEPS
            Me.Opacity = i * 0.028 + 0.3

            l += stepPosition(X)
            t += stepPosition(Y)
            w += stepSize(X)
            h += stepSize(Y)

            Me.Left = l
            Me.Top = t
            Me.Width = w
            Me.Height = h

            Threading.Thread.Sleep(10)
            Me.Refresh()
            PnlMain.Refresh()
        Next
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        ' Data is revealed only once the window has reached full size.
        PnlData.Visible = True
    End Sub

    ''' <summary>
    ''' On hover, shows the button's caption label and grows the button one pixel at a time up to 65
    ''' px high; MouseLeave shrinks it back to 50.
    ''' </summary>
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnPrint.MouseEnter, BtnStore.MouseEnter, BtnCancel.MouseEnter
        If sender Is BtnPrint Then
            LblPrint.Visible = True
        ElseIf sender Is BtnStore Then
            LblStore.Visible = True
        Else
            LblCancel.Visible = True
        End If
        ' The click pulse in the click handlers starts from this enlarged height.
        Dim buton As Button = DirectCast(sender, Button)
        Do While buton.Height < 65
            buton.Height += 1
            buton.Width += 1
            buton.Refresh()
        Loop
    End Sub
    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnPrint.MouseLeave, BtnStore.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnPrint Then
            LblPrint.Visible = False
        ElseIf sender Is BtnStore Then
            LblStore.Visible = False
        Else
            LblCancel.Visible = False
        End If
        Dim buton As Button = DirectCast(sender, Button)
        Do While buton.Height > 50
            buton.Height -= 1
            buton.Width -= 1
            buton.Refresh()
        Loop
    End Sub

    ''' <summary>
    ''' Same hover effect for the notes button, between 48 and 60 px.
    ''' </summary>
    Private Sub TopButton_MouseDown(sender As Object, e As EventArgs) Handles BtnNotes.MouseEnter
        LblAddNotes.Visible = True
        Dim buton As Button = DirectCast(sender, Button)
        Do While buton.Height < 60
            buton.Height += 1
            buton.Width += 1
            buton.Refresh()
        Loop
    End Sub
    Private Sub TopButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnNotes.MouseLeave
        ' The caption stays visible while the notes panel is open.
        If sender Is BtnNotes And Not PnlMainNotes.Visible Then LblAddNotes.Visible = False
        Dim buton As Button = DirectCast(sender, Button)
        Do While buton.Height > 48
            buton.Height -= 1
            buton.Width -= 1
            buton.Refresh()
        Loop
    End Sub

    ''' <summary>
    ''' Dips the button to 48 px and back up to 60 px as press feedback, then opens the notes panel.
    ''' Focusing the box also triggers the on-screen keyboard, and the caret is placed at the end of
    ''' the text.
    ''' </summary>
    Private Sub BtnNotes_Click(sender As Object, e As EventArgs) Handles BtnNotes.Click
        Do While BtnNotes.Height > 48
            BtnNotes.Height -= 1
            BtnNotes.Width -= 1
            BtnNotes.Refresh()
        Loop
        Do While BtnNotes.Height < 60
            BtnNotes.Height += 1
            BtnNotes.Width += 1
            BtnNotes.Refresh()
        Loop

        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        PnlMainNotes.Visible = True
        LblAddNotes.Visible = True
        TxbNotes.Focus()
        TxbNotes.DeselectAll()
        TxbNotes.SelectionStart = TxbNotes.TextLength
    End Sub
    Private Sub TxbNotes_KeyDown(sender As Object, e As KeyEventArgs) Handles TxbNotes.KeyDown
        ' Return is blocked once the box has 3 or more lines, so Return cannot add a fourth line.
        If e.KeyCode = Keys.Return And TxbNotes.Lines.Length >= 3 Then
            e.SuppressKeyPress = True
            Beep()
        End If
    End Sub
    ''' <summary>
    ''' Hiding the panel on leave is what closes the notes editor; the label preview keeps showing
    ''' the text via the timer.
    ''' </summary>
    Private Sub TxbNotes_Leave(sender As Object, e As EventArgs) Handles TxbNotes.Leave
        PnlMainNotes.Visible = False
        LblAddNotes.Visible = False
    End Sub
    ''' <summary>
    ''' Grows by 4 px and moves 2 px up and left so the button stays centered; MouseLeave undoes
    ''' both.
    ''' </summary>
    Private Sub BtnCloseNotes_MouseDown(sender As Object, e As EventArgs) Handles BtnCloseNotes.MouseEnter
        BtnCloseNotes.Size = New Size(26, 26)
        BtnCloseNotes.Top -= 2
        BtnCloseNotes.Left -= 2
    End Sub
    Private Sub BtnCloseNotes_MouseLeave(sender As Object, e As EventArgs) Handles BtnCloseNotes.MouseLeave
        BtnCloseNotes.Size = New Size(22, 22)
        BtnCloseNotes.Top += 2
        BtnCloseNotes.Left += 2
    End Sub

    ''' <summary>
    ''' Milliseconds the label preview has been hidden by an error. Once it passes 2000 the error is
    ''' cleared, which shows the label again. With a 500 ms interval, for instance, that happens on
    ''' the fifth tick.
    ''' </summary>
    Dim noLabelElapsed As Integer
    ''' <summary>
    ''' Each tick refreshes date and time, and in automatic mode the live scale values. It then
    ''' copies the notes onto the label and asks the background workers for a new barcode and serial
    ''' number.
    ''' </summary>
    Private Sub TimerWeight_Tick(sender As Object, e As EventArgs) Handles TimerWeight.Tick
        LblDate.Text = Now.ToShortDateString
        LblTime.Text = Now.ToShortTimeString
        If manualTransaction = False Then
            LblTare.Text = Convert.ToDouble(fMain.CurrentTare * multipler).ToString & umText
            LblWeight.Text = Convert.ToDouble(fMain.CurrentNet * multipler).ToString & umText
            LblPmu.Text = Convert.ToDouble(fMain.CurrentPmu).ToString & " g"
            LblPieces.Text = fMain.CurrentPieces.ToString
        End If
        LblNotes.Text = TxbNotes.Text
        UpdatePiecesBarcode()
        UpdateSerialNumber()

        If PnlLabel.Visible Then
            noLabelElapsed = 0
        Else
            noLabelElapsed += TimerWeight.Interval
            If noLabelElapsed > 2000 Then LblError.Text = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Piece count last sent for barcode rendering. If a change arrives while the worker is busy,
    ''' it is picked up on a later tick, because lastPieces is not updated then.
    ''' </summary>
    Dim lastPieces As Integer
    Private Sub UpdatePiecesBarcode()
        ' Only automatic mode copies the scale's count; manual mode uses the value edited in
        ' EditValue.
        If Not manualTransaction Then pieces = fMain.CurrentPieces
        If lastPieces <> pieces And Not BackgroundWorkerBarcode.IsBusy Then
            BackgroundWorkerBarcode.RunWorkerAsync()
            lastPieces = pieces
        End If
    End Sub
    Private Sub UpdateSerialNumber()
        ' The next serial number is queried again on every tick while the worker is idle.
        If Not BackgroundWorkerLastID.IsBusy Then BackgroundWorkerLastID.RunWorkerAsync()
    End Sub
    Private Sub BackgroundWorkerBarcode_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerBarcode.DoWork
        ' Runs on the worker thread; the finished image is applied on the UI thread in
        ' RunWorkerCompleted.
        e.Result = FormLabel.CreateBarcode(pieces.ToString, 2, 30, False, 1, PnlLabel.ForeColor, Nothing)
    End Sub
    Private Sub BackgroundWorkerBarcode_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerBarcode.RunWorkerCompleted
        PnlBarcode2.BackgroundImage = CType(e.Result, System.Drawing.Image)
    End Sub
    ''' <summary>
    ''' Loads the Transactions table and returns the ID of its last row plus one, e.g. 41 gives 42.
    ''' An empty table or any error gives 1.
    ''' </summary>
    Private Sub BackgroundWorkerLastID_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorkerLastID.DoWork
        Dim t As Integer = 0
        Try
            Dim dtsTransactions As New PC_Count.DataSetMain
            Dim adpTransactions As New PC_Count.DataSetMainTableAdapters.TransactionsTableAdapter
            Dim bsTransactions As New BindingSource(dtsTransactions, dtsTransactions.Transactions.TableName)
            adpTransactions.Fill(dtsTransactions.Transactions)
            If bsTransactions.Count > 0 Then
                t = CType(bsTransactions.Item(bsTransactions.Count - 1), DataRowView)("ID")
            End If
        Catch
        End Try
        e.Result = t + 1
    End Sub
    Private Sub BackgroundWorkerLastID_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorkerLastID.RunWorkerCompleted
        ' Runs on the UI thread, so the label can be set directly.
        LblSerialNumber.Text = e.Result.ToString
    End Sub

    ''' <summary>
    ''' An error message and the label preview share the space: non-empty error text hides the
    ''' preview, and empty text shows it again.
    ''' </summary>
    Private Sub LblError_TextChanged(sender As Object, e As EventArgs) Handles LblError.TextChanged
        If LblError.Text <> String.Empty Then
            PnlLabel.Visible = False
        Else
            PnlLabel.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Hides optional label lines whose text is empty, so they take up no space on the preview.
    ''' </summary>
    Private Sub Lbl_TextChanged(sender As Object, e As EventArgs) Handles LblPackage.TextChanged, LblCustomerAddress.TextChanged, LblProductCode.TextChanged, LblProductName.TextChanged, LblProductCategory.TextChanged, LblProductDescription.TextChanged, LblSupplierName.TextChanged
        Dim l As Label = DirectCast(sender, Label)
        If l.Text = String.Empty Then
            l.Visible = False
        Else
            l.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Manual mode only. Opens a numeric input dialog with its bottom edge on the clicked label's
    ''' top and horizontally offset by a third of its width. The edited value is then used to
    ''' recompute a related one, so weight, pmu and pieces stay consistent.
    ''' </summary>
    Private Sub EditValue(sender As Object, e As EventArgs) Handles LblWeight.Click, LblPieces.Click, LblTare.Click, LblPmu.Click
        If manualTransaction = False Then Exit Sub
        Dim fInputValue As New FormInputValue With {.TransparencyKey = PnlLabel.BackColor}
        fInputValue.NumValue.Minimum = 0
        Dim lbl As Label = DirectCast(sender, Label)
        fInputValue.Location = New Point(Screen.FromControl(Me).Bounds.Left - lbl.PointToClient(Screen.FromControl(Me).Bounds.Location).X + CInt(lbl.Width / 2) - CInt(fInputValue.Width / 3),
                                         Screen.FromControl(Me).Bounds.Top - lbl.PointToClient(Screen.FromControl(Me).Bounds.Location).Y - fInputValue.Height)
        Select Case True
            Case lbl Is LblTare
                ' Step size is one unit in the last decimal shown, e.g. 2 decimals gives 0.01.
                fInputValue.NumValue.Value = tare
                fInputValue.NumValue.DecimalPlaces = currentDecimals
                fInputValue.NumValue.Increment = 1 / (10 ^ currentDecimals)

                fInputValue.ShowDialog()
                If fInputValue.DialogResult = Windows.Forms.DialogResult.OK Then
                    tare = Math.Round(fInputValue.NumValue.Value, currentDecimals)
                    LblTare.Text = Convert.ToDouble(tare).ToString & umText
                End If
            Case lbl Is LblWeight
                fInputValue.NumValue.Value = weight
                fInputValue.NumValue.DecimalPlaces = currentDecimals
                fInputValue.NumValue.Increment = 1 / (10 ^ currentDecimals)
                fInputValue.ShowDialog()
                If fInputValue.DialogResult = Windows.Forms.DialogResult.OK Then
                    weight = Math.Round(fInputValue.NumValue.Value, currentDecimals)
                    LblWeight.Text = Convert.ToDouble(weight).ToString & umText
                    ' pmu takes priority. Weight is in the displayed unit and pmu in grams, and
                    ' 1000/multipler converts to grams: 2.5 kg with pmu 12.5 gives 2.5/12.5*1000 =
                    ' 200 pieces. Without pmu, pmu is derived from pieces: 2.5*1000/200 = 12.5.
                    If pmu > 0 Then
                        pieces = Math.Round(Convert.ToDouble(Decimal.Divide(weight, pmu)) * (1000 / multipler), 0)
                        LblPieces.Text = pieces.ToString
                    ElseIf pieces > 0 Then
                        pmu = Math.Round(Convert.ToDouble(weight) * (1000 / multipler) / pieces, 6)
                        LblPmu.Text = Convert.ToDouble(pmu).ToString & " g"
                    End If
                End If
            Case lbl Is LblPmu
                fInputValue.NumValue.Value = pmu
                fInputValue.NumValue.DecimalPlaces = 6
                fInputValue.NumValue.Increment = 0.000001D
                fInputValue.ShowDialog()
                If fInputValue.DialogResult = Windows.Forms.DialogResult.OK Then
                    pmu = Math.Round(fInputValue.NumValue.Value, 6)
                    LblPmu.Text = Convert.ToDouble(pmu).ToString & " g"
                    ' With a known piece count, weight follows from pmu: 200*12.5/1000 = 2.5 kg.
                    ' Otherwise pieces are derived from the existing weight.
                    If pieces > 0 And pmu > 0 Then
                        weight = Math.Round(Convert.ToDouble((pieces * pmu)) / (1000 / multipler), currentDecimals)
                        LblWeight.Text = Convert.ToDouble(weight).ToString & umText
                    ElseIf pmu > 0 Then
                        pieces = Math.Round(Convert.ToDouble(Decimal.Divide(weight, pmu)) * (1000 / multipler), 0)
                        LblPieces.Text = pieces.ToString
                    End If
                End If
            Case lbl Is LblPieces
                fInputValue.NumValue.Value = pieces
                fInputValue.NumValue.DecimalPlaces = 0
                fInputValue.NumValue.Increment = 1
                fInputValue.ShowDialog()
                If fInputValue.DialogResult = Windows.Forms.DialogResult.OK Then
                    pieces = Math.Round(fInputValue.NumValue.Value, 0)
                    LblPieces.Text = pieces.ToString
                    ' Weight follows from pmu when pmu is known; otherwise pmu is derived from the
                    ' existing weight, as long as pieces is not zero.
                    If pmu > 0 Then
                        weight = Math.Round(Convert.ToDouble((pieces * pmu)) / (1000 / multipler), currentDecimals)
                        LblWeight.Text = Convert.ToDouble(weight).ToString & umText
                    ElseIf pieces > 0 Then
                        pmu = Math.Round(Convert.ToDouble(weight) * (1000 / multipler) / pieces, 6)
                        LblPmu.Text = Convert.ToDouble(pmu).ToString & " g"
                    End If
                End If
        End Select
        ' The dialog is created per click, so it is disposed here after every branch.
        fInputValue.Dispose()
    End Sub

End Class
