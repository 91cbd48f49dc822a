' Drives the main weighing window's presentation and setup. It fits the window and its fonts to
' the screen, shows the current job, product, scale and platform data in labels that hide
' themselves when empty, animates the dock of eight panels, and edits and applies the settings.
' Settings flow from My.Settings into fields through LoadGeneralSettings, and ShowSettings writes
' the dialog back, saves, reconnects the scales and refreshes the labels. SynchronizeDatabase
' loads products and customers into shared binding sources, switches each scale to SYNC_DATABASE
' and keeps FormDbSync open while GetSyncCommand turns each scale's index into framed records. The
' hovered dock panel in currentDockButton is set by the mouse handlers and read by the animation
' timer and SelectedButton.
Partial Public Class FormMain
    Inherits Form

    ''' <summary>
    ''' Fonts created by the last ResizeControls run, kept so the next run can dispose them once the
    ''' controls hold the new ones.
    ''' </summary>
    Private resizeFontBold As Font
    Private resizeFontRegular As Font
    Private resizeFontProduct As Font
    ''' <summary>
    ''' Font last set on the grid's default cell style by DataGridWeights_Paint, disposed when a
    ''' newer one replaces it.
    ''' </summary>
    Private weightsGridFont As Font

#Region "Private Methods"

    ''' <summary>
    ''' Asks for the DDT text in FormBatch, prefilled with lastDdt. On OK the text becomes lastDdt
    ''' and the job labels are refreshed; on cancel lastDdt is kept as it was.
    ''' </summary>
    Private Sub SelectDdt()
        Using frmBatch As New FormBatch
            frmBatch.TxbBatch.Text = lastDdt
            ' PointToClient of the screen's top-left gives the negative of the button's screen
            ' position, so subtracting it yields the button's screen coordinates. The dialog sits
            ' just below BtnDdt, its left edge a third of its own width left of the button's
            ' centre. Example: a button at screen X 400, 80 wide, and a 300-wide dialog give 400 +
            ' 40 - 100 = 340.
            frmBatch.Location = New Point(Screen.FromControl(Me).Bounds.Left - Me.BtnDdt.PointToClient(Screen.FromControl(Me).Bounds.Location).X + CInt(Me.BtnDdt.Width / 2) - CInt(frmBatch.Width / 3), Screen.FromControl(Me).Bounds.Top - Me.BtnDdt.PointToClient(Screen.FromControl(Me).Bounds.Location).Y + BtnDdt.Height)
            frmBatch.ShowDialog()
            If frmBatch.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Only the space character is trimmed, so tabs and other whitespace stay in the
                ' value.
                lastDdt = frmBatch.TxbBatch.Text.TrimStart(Chr(32)).TrimEnd(Chr(32))
                UpdateJobControls()
                ' Return leaves the Using block, which still disposes the dialog.
                Return
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Loads the product and customer archives, counts the records to send with the platforms, and
    ''' runs the modal sync dialog with every scale in SYNC_DATABASE. When there is nothing to send,
    ''' no dialog opens and the scales keep their state.
    ''' </summary>
    Public Sub SynchronizeDatabase()
        With FormProducts
            ' The filter is set before the fill, so only the agency's rows are counted and sent.
            .CurrentBindingSource.Filter = AgencyFilter
            .CurrentTableAdapter.Fill(.DataSetMain.Products)
            ' The binding sources are kept so GetSyncCommand reads the same filtered rows by
            ' position.
            pSyncBindingSource = .CurrentBindingSource
        End With
        With FormCustomers
            .CurrentBindingSource.Filter = AgencyFilter
            .CurrentTableAdapter.Fill(.DataSetMain.Customers)
            cSyncBindingSource = .CurrentBindingSource
        End With

        ' These caps must stay equal to those in GetSyncCommand, because the total set here and
        ' the index ranges there come from the same three counts.
        Dim numMaxProducts As Integer = 999
        Dim numMaxCustomers As Integer = 999
        Dim numMaxPlatforms As Integer = 4999
        If pSyncBindingSource.Count < numMaxProducts Then numMaxProducts = pSyncBindingSource.Count
        If cSyncBindingSource.Count < numMaxCustomers Then numMaxCustomers = cSyncBindingSource.Count
        ' vSyncBindingSource is used as it stands; this method does not refill it.
        If vSyncBindingSource.Count < numMaxPlatforms Then numMaxPlatforms = vSyncBindingSource.Count
        ' Example: 10 products, 1200 customers and 30 platforms give 10 + 999 + 30 = 1039 records.
        Dim totalRecords As Integer = numMaxProducts + numMaxCustomers + numMaxPlatforms
        If totalRecords > 0 Then
            fDbSync = New FormDbSync
            fDbSync.Location = Me.Location
            fDbSync.Size = Me.Size
            fDbSync.MaxRecords = totalRecords
            ' Both scale captions are set even with one scale; the second status panel becomes
            ' visible only when the loop reaches scale 1.
            fDbSync.LblScale1.Text = scaleName(0)
            fDbSync.LblScale2.Text = scaleName(1)
            ' Each scale restarts from record 0 and is switched to SYNC_DATABASE before the dialog
            ' opens, so GetSyncCommand finds its index and fDbSync ready.
            For n As Integer = 0 To numScales - 1
                indexSyncRecord(n) = 0
                commandStatus(n) = SYNC_DATABASE
                If n = 1 Then fDbSync.TlpScale2.Visible = True 'if dual scale, make visible scale 2 status
            Next
            ' ShowDialog blocks here until the dialog closes; only then are the scales returned to
            ' GET_WEIGHT.
            fDbSync.ShowDialog()
            fDbSync.Dispose()

            For n As Integer = 0 To numScales - 1
                commandStatus(n) = GET_WEIGHT
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the next sync message for one scale from indexSyncRecord(scale), an index that runs
    ''' through products, then customers, then platforms as one sequence. It also shows the record
    ''' on that scale's row in fDbSync. The method only reads the index and does not advance it.
    ''' </summary>
    Private Function GetSyncCommand(scale As Integer) As String
        Dim command As String = String.Empty
        ' With capped counts P, C and V the ranges are [0, P), [P, P+C) and [P+C, P+C+V). Example:
        ' P=10, C=5, V=20: index 12 is customer position 2, sent as record 003; index 15 is
        ' platform position 0, sent as 0001.
        Dim numMaxProducts As Integer = 999
        Dim numMaxCustomers As Integer = 999
        Dim numMaxPlatforms As Integer = 4999
        If pSyncBindingSource.Count < numMaxProducts Then numMaxProducts = pSyncBindingSource.Count
        If cSyncBindingSource.Count < numMaxCustomers Then numMaxCustomers = cSyncBindingSource.Count
        If vSyncBindingSource.Count < numMaxPlatforms Then numMaxPlatforms = vSyncBindingSource.Count

        If indexSyncRecord(scale) < numMaxProducts Then
            Dim i As Integer = indexSyncRecord(scale)
            ' Rows are taken by position in the filtered binding source, so its current order
            ' decides the record numbers sent.
            Dim row As DataRowView = pSyncBindingSource(i)
            Dim message As String = "WA" 'new/modify product message id
            ' The sent index is the 1-based position padded to three digits, not the row ID; the
            ' ID only appears in the dialog.
            message += (i + 1).ToString.PadLeft(3, "0"c) & vbTab 'record index
            message += row("Code").ToString & vbTab 'product code
            message += row("Name").ToString & vbTab 'product name
            message += "000000" & vbTab 'tare
            message += "000" & vbTab 'category
            message += "      0" & vbTab 'price
            ' The checksum covers the message alone. The frame puts control character 2 before it
            ' and 3 after it, then the checksum and control character 4.
            Dim checksum As String = serialPort1.Checksum(message)
            command = Chr(2) & message & Chr(3) & checksum & Chr(4)

            ' Scale 0 writes to the first set of labels and any other scale to the second.
            If scale = 0 Then
                fDbSync.LblRecordDescription1.Text = GlobalMessages.Translate("Articolo :")
                fDbSync.LblRecordNumber1.Text = row("ID").ToString.PadLeft(3, "0"c)
                fDbSync.LblRecordCode1.Text = row("Code").ToString
                fDbSync.LblRecordName1.Text = row("Name").ToString
            Else
                fDbSync.LblRecordDescription2.Text = GlobalMessages.Translate("Articolo :")
                fDbSync.LblRecordNumber2.Text = row("ID").ToString.PadLeft(3, "0"c)
                fDbSync.LblRecordCode2.Text = row("Code").ToString
                fDbSync.LblRecordName2.Text = row("Name").ToString
            End If
            ' The dialog receives indexSyncRecord in every branch, including the one that builds
            ' no message.
            fDbSync.IndexRecord = indexSyncRecord

        ElseIf indexSyncRecord(scale) < numMaxProducts + numMaxCustomers Then
            ' Subtracting the product count turns the shared index into a position in the customer
            ' list.
            Dim i As Integer = indexSyncRecord(scale) - numMaxProducts
            Dim row As DataRowView = cSyncBindingSource(i)
            Dim message As String = "WC" 'new/modify customer message id
            message += (i + 1).ToString.PadLeft(3, "0"c) & vbTab 'record index
            message += row("Code").ToString & vbTab 'customer code
            message += row("Name").ToString & vbTab 'customer name
            message += row("Address").ToString & vbTab 'customer address
            message += row("City").ToString & vbTab 'customer city
            message += row("Vat").ToString & vbTab 'vat number
            Dim checksum As String = serialPort1.Checksum(message)
            command = Chr(2) & message & Chr(3) & checksum & Chr(4)

            If scale = 0 Then
                fDbSync.LblRecordDescription1.Text = GlobalMessages.Translate("Cli./Fornitore :")
                fDbSync.LblRecordNumber1.Text = row("ID").ToString.PadLeft(3, "0"c)
                fDbSync.LblRecordCode1.Text = row("Code").ToString
                fDbSync.LblRecordName1.Text = row("Name").ToString
            Else
                fDbSync.LblRecordDescription2.Text = GlobalMessages.Translate("Cli./Fornitore :")
                fDbSync.LblRecordNumber2.Text = row("ID").ToString.PadLeft(3, "0"c)
                fDbSync.LblRecordCode2.Text = row("Code").ToString
                fDbSync.LblRecordName2.Text = row("Name").ToString
            End If
            fDbSync.IndexRecord = indexSyncRecord

        ElseIf indexSyncRecord(scale) < numMaxProducts + numMaxCustomers + numMaxPlatforms Then
            ' Both earlier counts are subtracted to reach the platform position; platform indexes
            ' and IDs are padded to four digits instead of three.
            Dim i As Integer = indexSyncRecord(scale) - numMaxProducts - numMaxCustomers
            Dim row As DataRowView = vSyncBindingSource(i)
            Dim message As String = "WG" 'new/modify vehicle message id
            message += (i + 1).ToString.PadLeft(4, "0"c) & vbTab 'record index
            ' Plates longer than 12 characters are cut to that length; shorter ones are
            ' sent as they are.
            If row("Plate").ToString.Length > 12 Then message += row("Plate").ToString.Substring(0, 12) & vbTab Else message += row("Plate").ToString & vbTab 'vehicle plate
            message += row("Name").ToString & vbTab 'vehicle name
            message += row("Carrier").ToString & vbTab 'vehicle carrier
            ' The tare is right-aligned in seven characters with spaces, unlike the zero-padded
            ' numeric fields.
            message += row("Weight").ToString.PadLeft(7) & vbTab 'vehicle tare
            message += row("CustomerId").ToString.PadLeft(3, "0"c) & vbTab 'customer ID (descr. carrier)
            Dim checksum As String = serialPort1.Checksum(message)
            command = Chr(2) & message & Chr(3) & checksum & Chr(4)

            If scale = 0 Then
                fDbSync.LblRecordDescription1.Text = GlobalMessages.Translate("Automezzo :")
                fDbSync.LblRecordNumber1.Text = row("ID").ToString.PadLeft(4, "0"c)
                fDbSync.LblRecordCode1.Text = row("Plate").ToString
                fDbSync.LblRecordName1.Text = row("Name").ToString
            Else
                fDbSync.LblRecordDescription2.Text = GlobalMessages.Translate("Automezzo :")
                fDbSync.LblRecordNumber2.Text = row("ID").ToString.PadLeft(4, "0"c)
                fDbSync.LblRecordCode2.Text = row("Plate").ToString
                fDbSync.LblRecordName2.Text = row("Name").ToString
            End If
            fDbSync.IndexRecord = indexSyncRecord
        Else
            ' Past the last record no message is built, so the caller gets String.Empty.
            fDbSync.IndexRecord = indexSyncRecord
        End If
        Return command
    End Function
#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Dock panel under the mouse, set on MouseEnter and cleared on MouseLeave; Nothing while the
    ''' pointer is over none of them.
    ''' </summary>
    Public ReadOnly Property SelectedButton As Panel
        Get
            Return currentDockButton
        End Get
    End Property
#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Prepares the window before it is first shown. The title bar, window buttons, top panel and
    ''' dock captions stay hidden until FormMain_Shown, the size is fitted to the screen, and the
    ''' operator, product and job labels are filled.
    ''' </summary>
    Private Sub StartUpControls()
        Me.Text = APPLICATION_NAME 'Set application name
        Me.TitleBar.Text = Me.Text
        Me.IconBar.Visible = False
        Me.TitleBar.Visible = False
        Me.BtnMinimize.Visible = False
        Me.BtnMaximize.Visible = False
        Me.BtnClose.Visible = False
        Me.TlpTop.Visible = False

        LblButton1.Visible = False
        LblButton2.Visible = False
        LblButton3.Visible = False
        LblButton4.Visible = False
        LblButton5.Visible = False
        LblButton6.Visible = False
        LblButton7.Visible = False
        LblButton8.Visible = False

        Me.TlpMessage.Visible = False
        Me.DataGridWeights.ColumnHeadersVisible = False

        ' The window starts at 800 by 600 and grows by 100 in both directions while 100 pixels of
        ' width and 200 of height stay free. Example: a 1920 by 1040 working area stops at 1100 by
        ' 900, because 900 + 200 is not below 1040.
        Me.Size = New Size(800, 600)
        Dim screenSize As Size = Screen.FromPoint(Me.DesktopLocation).WorkingArea.Size
        While Me.Width + 100 < screenSize.Width And Me.Height + 200 < screenSize.Height
            Me.Width = Me.Width + 100
            Me.Height = Me.Height + 100
        End While
        ' Any stored WindowState_Local other than 0 opens the window maximized.
        Dim currentState As FormWindowState = FormWindowState.Maximized
        If My.Settings.WindowState_Local = 0 Then currentState = FormWindowState.Normal
        Me.WindowState = currentState

        LblOperator.Text = currentOperator.name
        BtnOperator.BackgroundImage = currentOperator.picture
        ' These fill the labels from the current state; the TextChanged handler then hides the
        ' empty job labels.
        UpdateProductControls()
        UpdateJobControls()
    End Sub

    ''' <summary>
    ''' Copies the saved settings into the form's working fields and then rebuilds the custom
    ''' captions, which depend on three of them. ShowSettings calls it again after saving.
    ''' </summary>
    Private Sub LoadGeneralSettings()
        agencyName = My.Settings.Agency
        workstationName = My.Settings.Workstation
        audioEnabled = My.Settings.AudioEnabled_Local
        animationEnabled = My.Settings.AnimationsEnabled_Local
        touchKeyboard = My.Settings.TouchEnabled
        userEditAllow = My.Settings.UserEditAllow
        pmuUpdateMode = My.Settings.PmuUpdateMode
        manualTransactionEnabled = My.Settings.ManualTransactions
        jobStorageMode = My.Settings.StorageMode
        customDescriptionJob = My.Settings.CustomJobDescription
        customDescriptionBatch = My.Settings.CustomBatchDescription
        customDescriptionDdt = My.Settings.CustomDdtDescription
        DarkColors = My.Settings.DarkColors_Local
        SetCustomDescriptions()
    End Sub

    ''' <summary>
    ''' Puts the custom job, batch and DDT descriptions on their labels, or restores the designer
    ''' texts when a description is empty.
    ''' </summary>
    Private Sub SetCustomDescriptions()
        ' A designer text is captured only while its default field is still empty, that is before
        ' any custom text overwrites the label. Moving these checks after the assignments below
        ' would store custom text as the default.
        If defaultDescrJob = String.Empty Then
            defaultDescrJob = LblDescrJob.Text
        End If
        If defaultHeadNewJob = String.Empty Then
            defaultHeadNewJob = LblHeadNewJob.Text
        End If
        If defaultHeadOpenJob = String.Empty Then
            defaultHeadOpenJob = LblHeadOpenJob.Text
        End If
        If defaultDescrBatch = String.Empty Then
            defaultDescrBatch = LblDescrBatch.Text
        End If
        If defaultHeadBatch = String.Empty Then
            defaultHeadBatch = LblHeadBatch.Text
        End If
        If defaultDescrDdt = String.Empty Then
            defaultDescrDdt = LblDescrDdt.Text
        End If
        If defaultHeadDdt = String.Empty Then
            defaultHeadDdt = LblHeadDdt.Text
        End If
        If Not customDescriptionJob = String.Empty Then
            LblDescrJob.Text = customDescriptionJob
            ' Example: the custom description "Order" gives the headings "Nuovo/a Order" and "Apri
            ' Order", each a translated prefix plus a space.
            LblHeadNewJob.Text = GlobalMessages.Translate("Nuovo/a") & Chr(32) & customDescriptionJob
            LblHeadOpenJob.Text = GlobalMessages.Translate("Apri") & Chr(32) & customDescriptionJob
        Else
            LblDescrJob.Text = defaultDescrJob
            LblHeadNewJob.Text = defaultHeadNewJob
            LblHeadOpenJob.Text = defaultHeadOpenJob
        End If
        ' Batch and DDT headings take the custom text alone, without a prefix.
        If Not customDescriptionBatch = String.Empty Then
            LblDescrBatch.Text = customDescriptionBatch
            LblHeadBatch.Text = customDescriptionBatch

        Else
            LblDescrBatch.Text = defaultDescrBatch
            LblHeadBatch.Text = defaultHeadBatch

        End If
        If Not customDescriptionDdt = String.Empty Then
            LblDescrDdt.Text = customDescriptionDdt
            LblHeadDdt.Text = customDescriptionDdt
        Else
            LblDescrDdt.Text = defaultDescrDdt
            LblHeadDdt.Text = defaultHeadDdt
        End If

        ' The manual store button is made square, as ResizeControls also does on every resize.
        BtnStoreManual.Visible = manualTransactionEnabled
        BtnStoreManual.Width = BtnStoreManual.Height
    End Sub
#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' TlpTop becomes visible before ResizeControls, so the sizes it reads already include the top
    ''' panel; the title bar and window buttons appear last.
    ''' </summary>
    Private Sub FormMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TlpTop.Visible = True
        ResizeControls()

        IconBar.Visible = True
        TitleBar.Visible = True
        BtnMinimize.Visible = True
        BtnMaximize.Visible = True
        BtnClose.Visible = True
    End Sub

    Private Sub FormMainResize(sender As Object, e As EventArgs) Handles Me.Resize
        ResizeControls()
    End Sub

    ''' <summary>
    ''' Scales the fonts to the digit picture's width and the grid rows to the left panel's height,
    ''' squares the buttons, resets the value displays and centres each dock caption under its
    ''' panel.
    ''' </summary>
    Private Sub ResizeControls()
        ' Example: PicDigit8 70 pixels wide gives about 20.6 for the bold and regular fonts and
        ' 17.5 for the product font.
        Dim fontSize As Single = PicDigit8.Width / 3.4
        ' The previous fonts are captured before the fields are overwritten, so they can be
        ' released once the controls hold the new ones.
        Dim oldFonts() As Font = {resizeFontBold, resizeFontRegular, resizeFontProduct}
        Dim f As New Font("Arial", fontSize, FontStyle.Bold)
        TlpZero.Font = f
        BtnProduct.Font = f
        resizeFontBold = f
        f = New Font("Arial", fontSize, FontStyle.Regular)
        TlpTare.Font = f
        TlpPmu.Font = f
        resizeFontRegular = f
        fontSize = PicDigit8.Width / 4
        f = New Font("Arial", fontSize, FontStyle.Bold)
        LblProduct.Font = f
        resizeFontProduct = f
        ' A control keeps its font when the new one is equal to it, so only the fonts no longer
        ' in use are disposed.
        For Each oldFont As Font In oldFonts
            If oldFont IsNot Nothing AndAlso Not {TlpZero.Font, BtnProduct.Font, TlpTare.Font, TlpPmu.Font, LblProduct.Font}.Contains(oldFont) Then oldFont.Dispose()
        Next

        ' Fifteen rows fill the left panel: a 600-pixel panel gives 40-pixel rows, and the info
        ' column gets the same width, so its cells are square.
        Dim rowHeight As Integer = CInt(TlpLeft.Height / 15)
        DataGridWeights.RowTemplate.Height = rowHeight
        ColumnInfo.Width = CInt(rowHeight / 1)
        DataGridWeights.AutoResizeRows()
        DataGridWeights.Refresh()

        ' The three value displays are reset to dashes after every resize.
        WriteValue("------", Me.TlpNet, -1)
        WriteValue("------", Me.TlpTare, -1)
        WriteValue("------", Me.TlpPmu, -1)

        BtnScale.Width = BtnScale.Height
        BtnOperator.Width = BtnOperator.Height
        BtnPlatform.Width = BtnPlatform.Height
        BtnStoreManual.Width = BtnStoreManual.Height

        ' Each dock panel is paired by name with the label in PnlMain whose name has Lbl in place
        ' of Pnl, so renaming one side stops its centring. Example: a panel at 200, 96 wide, with
        ' a 60-wide label puts the label at 200 + 48 - 30 = 218.
        For Each c As Control In TlpDock.Controls
            If TypeOf c Is Panel Then
                Dim lbl As Control = PnlMain.Controls(c.Name.Replace("Pnl", "Lbl"))
                If lbl IsNot Nothing Then
                    lbl.Left = CInt(c.Left + (c.Width / 2 - lbl.Width / 2))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rebuilds the grid font on every paint. It starts at a twentieth of the grid width and
    ''' shrinks until fifty "0" characters fit across the grid or the height value reaches 10.
    ''' Example: a 500-pixel grid starts at size 25.
    ''' </summary>
    Private Sub DataGridWeights_Paint(sender As Object, e As PaintEventArgs) Handles DataGridWeights.Paint
        Dim f As New Font("Arial", CSng(DataGridWeights.Width / 20), FontStyle.Regular) '0.05 è 20 caratteri per riga
        Dim fontHeight As Single = e.Graphics.MeasureString("0", f).Height
        Dim fontWidth As Single = e.Graphics.MeasureString("0", f).Width
        ' Each step uses the measured line height minus one as the new size. Only the width is
        ' measured again; the height is just decremented, so the loop ends at the latest when it
        ' reaches 10.
        While fontWidth * 50 > DataGridWeights.Width And fontHeight > 10
            fontHeight -= 1
            f.Dispose()
            f = New Font("Arial", fontHeight, FontStyle.Regular)
            fontWidth = e.Graphics.MeasureString("0", f).Width
        End While

        ' The earlier font is disposed only when the cell style no longer holds it, and
        ' weightsGridFont then tracks the font in use so the next paint can release it.
        DataGridWeights.DefaultCellStyle.Font = f
        If weightsGridFont IsNot Nothing AndAlso weightsGridFont IsNot DataGridWeights.DefaultCellStyle.Font Then weightsGridFont.Dispose()
        weightsGridFont = DataGridWeights.DefaultCellStyle.Font
        If f IsNot weightsGridFont Then f.Dispose()
    End Sub

    Private Sub BtnSample_Click(sender As Object, e As EventArgs) Handles BtnSample.Click
        Sample()
    End Sub

    'Gestisce abilitazione dei controlli bilancia
    Private Sub UpdateScaleControls()
        ' The target panel follows the remote-control flag of the selected scale.
        If remoteControlsEnabled(currentScale) Then TlpTarget.Visible = True Else TlpTarget.Visible = False
        ' With one scale BtnScale is disabled. LblScale is shown here only for two or more scales
        ' and is not hidden in the other case.
        If numScales < 2 Then
            BtnScale.Enabled = False
        Else
            LblScale.Visible = True
            BtnScale.Enabled = True
        End If
        ' The button picture follows its enabled state.
        If BtnScale.Enabled Then
            BtnScale.BackgroundImage = My.Resources.ScaleEnabled
        Else
            BtnScale.BackgroundImage = My.Resources.ScaleDisabled
        End If

        TlpSubSelectionsRight.Visible = False

        LblScale.Text = scaleName(currentScale)
    End Sub

    ''' <summary>
    ''' Shows the selected platform in LblPlatform and enables BtnPlatform only for the values 1 to
    ''' 5; any other value shows the scale name and disables the button.
    ''' </summary>
    Private Sub UpdatePlatform()
        Dim buttonEnabled As Boolean = True
        Select Case currentPlatform
            Case 5 'Platform A+B
                LblPlatform.Text = GlobalMessages.Translate("Piattaforma") & " A+B"
            Case 3, 4 'Remote scale: 2 channels
                LblPlatform.Text = GlobalMessages.Translate("Bilancia remota")
            Case 2 'Piattaforma B
                LblPlatform.Text = GlobalMessages.Translate("Piattaforma") & " B"
            Case 1 'Piattaforma A
                LblPlatform.Text = GlobalMessages.Translate("Piattaforma") & " A"
            Case Else 'Piattaforma non selezionata
                LblPlatform.Text = scaleName(currentScale)
                buttonEnabled = False
        End Select

        ' The picture is swapped only when the enabled state changes, which is why Enabled is
        ' compared here before it is assigned below.
        If Not BtnPlatform.Enabled And buttonEnabled Then
            BtnPlatform.BackgroundImage = My.Resources.ScaleEnabled
        ElseIf Not buttonEnabled And BtnPlatform.Enabled Then
            BtnPlatform.BackgroundImage = My.Resources.ScaleDisabled
        End If
        BtnPlatform.Enabled = buttonEnabled
    End Sub

    'Gestisce abilitazione controlli articolo
    Private Sub UpdateProductControls()
        ' With no product the label shows a translated placeholder in the separator colour and the
        ' category is cleared.
        If ProductNotSelected Then
            LblProduct.Text = GlobalMessages.Translate("Nessun" & vbNewLine & "ARTICOLO")
            LblProduct.ForeColor = PnlSeparatorMiddle.BackColor
            LblCategory.Text = String.Empty
        Else
            Dim code As String = lastProduct.code
            ' Code and name are joined by a line break only when both exist: "A12" and "Flour"
            ' give two lines, while a lone code or name gives one.
            If code <> String.Empty And lastProduct.name <> String.Empty Then code = code & vbNewLine
            code += lastProduct.name
            LblProduct.Text = code
            ' The product colour depends on darkStyle.
            If darkStyle Then
                LblProduct.ForeColor = Color.DarkSlateGray
            Else
                LblProduct.ForeColor = Color.CadetBlue
            End If
            LblCategory.Text = lastProduct.category
        End If

        ' Image is cleared so only the background picture shows: the product logo or, when there
        ' is none, the default picture.
        BtnProduct.Image = Nothing
        LblDescriptions.Text = lastProduct.descriptions
        If Not lastProduct.logo Is Nothing Then
            BtnProduct.BackgroundImage = lastProduct.logo
        Else
            BtnProduct.BackgroundImage = My.Resources.ProductDefault
        End If
    End Sub

    'Gestisce abilitazione dati correnti commessa
    Private Sub UpdateJobControls()
        ' Every field follows one rule. A value is shown in its own colour; an empty value shows
        ' "n.n." in grey when the field is required, and otherwise an empty text that
        ' LblJobData_TextChanged turns into a hidden label, caption and deselect button. The job
        ' has no required check and shows "n.n." whenever it is empty.
        If Not lastOrder = String.Empty Then
            ' Attenzione: il motivo per cui il testo viene assegnato sempre (anche nel caso di dati vuoti e parametrizzazione attiva) è effettuare un controllo per cui il testo della job rappresenta il discriminante di inibizione del metodo di registrazione grezza RIPRISTINO SISTEMA
            LblJob.Text = lastOrder
            LblJob.ForeColor = Color.FromArgb(225, 49, 0)
        Else
            LblJob.Text = GlobalMessages.Translate("n.n.")
            LblJob.ForeColor = Color.FromArgb(90, 90, 90)
        End If

        If Not lastBatch = String.Empty Then
            LblBatch.Text = lastBatch
            LblBatch.ForeColor = Color.FromArgb(245, 89, 61)
        ElseIf RequiredFieldBatch Then
            LblBatch.Text = GlobalMessages.Translate("n.n.")
            LblBatch.ForeColor = Color.FromArgb(90, 90, 90)
        Else
            LblBatch.Text = String.Empty
        End If

        If Not lastPackage.name = String.Empty Then
            LblPackage.Text = lastPackage.name
            LblPackage.ForeColor = Color.FromArgb(218, 125, 2)
        ElseIf RequiredFieldPackege Then
            LblPackage.Text = GlobalMessages.Translate("n.n.")
            LblPackage.ForeColor = Color.FromArgb(90, 90, 90)
        Else
            LblPackage.Text = String.Empty
        End If

        If Not lastDdt = String.Empty Then
            LblDdt.Text = lastDdt
            LblDdt.ForeColor = Color.FromArgb(114, 165, 20)
        ElseIf requiredDdt Then
            LblDdt.Text = GlobalMessages.Translate("n.n.")
            LblDdt.ForeColor = Color.FromArgb(90, 90, 90)
        Else
            LblDdt.Text = String.Empty
        End If

        If Not lastCustomer.name = String.Empty Then
            LblCustomer.Text = lastCustomer.name
            LblCustomer.ForeColor = Color.FromArgb(162, 142, 0)
        ElseIf RequiredFieldCustomer Then
            LblCustomer.Text = GlobalMessages.Translate("n.n.")
            LblCustomer.ForeColor = Color.FromArgb(90, 90, 90)
        Else
            LblCustomer.Text = String.Empty
        End If

        If Not lastSupplier.name = String.Empty Then
            LblSupplier.Text = lastSupplier.name
            LblSupplier.ForeColor = Color.FromArgb(40, 159, 93)
        ElseIf RequiredFieldSupplier Then
            LblSupplier.Text = GlobalMessages.Translate("n.n.")
            LblSupplier.ForeColor = Color.FromArgb(90, 90, 90)
        Else
            LblSupplier.Text = String.Empty
        End If
        ' The storage banner depends on lastOrder, so it is refreshed together with the job
        ' labels.
        UpdateStorageControls()
    End Sub

    ''' <summary>
    ''' Shows the load or unload banner only while an order is set, and then only when
    ''' jobStorageMode is 2 or the current storage differs from it. With mode 2 an order always
    ''' shows it; with other modes a matching currentStorage hides it.
    ''' </summary>
    Private Sub UpdateStorageControls()
        If Not lastOrder = String.Empty AndAlso (jobStorageMode = 2 Or currentStorage <> jobStorageMode) Then
            ' Any storage other than LOAD shows the unload text.
            If currentStorage = STORAGE_MODE.LOAD Then
                LblStorageMode.Text = GlobalMessages.Translate("CARICO") & Chr(32) & GlobalMessages.Translate("MERCE")
                PnlStorageMode.BackColor = Color.FromArgb(100, 159, 133)
            Else
                LblStorageMode.Text = GlobalMessages.Translate("SCARICO") & Chr(32) & GlobalMessages.Translate("MERCE")
                PnlStorageMode.BackColor = Color.FromArgb(205, 109, 61)
            End If
            PnlStorageMode.Visible = True
        Else
            PnlStorageMode.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Keeps each job label, its caption and its deselect button in step with the label text, so
    ''' the code that fills a label only needs to assign Text.
    ''' </summary>
    Private Sub LblJobData_TextChanged(sender As Object, e As EventArgs) Handles LblCustomer.TextChanged, LblSupplier.TextChanged, LblDdt.TextChanged, LblPackage.TextChanged, LblCategory.TextChanged, LblBatch.TextChanged, LblJob.TextChanged
        Dim lbl As Label = sender
        Dim lblDescr As Label = Nothing
        Dim deselectBtn As Button = Nothing

        ' LblCategory matches none of these branches, so only its own visibility changes.
        If True = (lbl Is LblJob) Then
            lblDescr = LblDescrJob
            deselectBtn = BtnDeselectJob
        ElseIf True = (lbl Is LblBatch) Then
            lblDescr = LblDescrBatch
            deselectBtn = BtnDeselectBatch
        ElseIf True = (lbl Is LblPackage) Then
            lblDescr = LblDescrPackage
            deselectBtn = BtnDeselectPackage
        ElseIf True = (lbl Is LblDdt) Then
            lblDescr = LblDescrDdt
            deselectBtn = BtnDeselectDdt
        ElseIf True = (lbl Is LblCustomer) Then
            lblDescr = LblDescrCustomer
            deselectBtn = BtnDeselectCustomer
        ElseIf True = (lbl Is LblSupplier) Then
            lblDescr = LblDescrSupplier
            deselectBtn = BtnDeselectSupplier
        End If
        Dim visible As Boolean = False
        Dim deselectBtnVisible As Boolean = False


        ' Empty text hides all three. The translated placeholder shows the label and caption but
        ' no deselect button. The check uses the same translated text as UpdateJobControls, so the
        ' two must keep the same key.
        If Not lbl.Text = String.Empty Then
            visible = True
            If Not lbl.Text = GlobalMessages.Translate("n.n.") Then deselectBtnVisible = True
        End If
        If lblDescr IsNot Nothing Then lblDescr.Visible = visible
        If deselectBtn IsNot Nothing Then deselectBtn.Visible = deselectBtnVisible
        lbl.Visible = visible
    End Sub

    ''' <summary>
    ''' This handles MouseEnter despite its name: it records the hovered dock panel for
    ''' TimerAnimation_Tick and SelectedButton.
    ''' </summary>
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles _
        PnlButton1.MouseEnter, PnlButton2.MouseEnter, PnlButton3.MouseEnter, _
        PnlButton4.MouseEnter, PnlButton5.MouseEnter, PnlButton6.MouseEnter, _
        PnlButton7.MouseEnter, PnlButton8.MouseEnter
        currentDockButton = sender
    End Sub

    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles _
        PnlButton1.MouseLeave, PnlButton2.MouseLeave, PnlButton3.MouseLeave, _
        PnlButton4.MouseLeave, PnlButton5.MouseLeave, PnlButton6.MouseLeave, _
        PnlButton7.MouseLeave, PnlButton8.MouseLeave
        ' Leaving a panel clears the hover, and the timer then shrinks every panel back to its
        ' resting size.
        currentDockButton = Nothing

    End Sub

    Private Sub DockButton_Click(sender As Object, e As EventArgs) Handles _
        PnlButton1.Click, PnlButton2.Click, PnlButton3.Click, _
        PnlButton4.Click, PnlButton5.Click, PnlButton6.Click, _
        PnlButton7.Click, PnlButton8.Click

        ' The cast relies on only the dock panels listed in Handles raising this event.
        Dim p As Panel = sender
        Dim oldHeight As Integer = p.Height
        ' Synchronous pulse: the panel grows by 12 pixels and back, repainting at each
        ' step, before the action runs. The width moves with the height.
        While p.Height < oldHeight + 12
            p.Height += 1
            p.Width += 1
            p.Refresh()
        End While
        While p.Height > oldHeight
            p.Height -= 1
            p.Width -= 1
            p.Refresh()
        End While

        ' The action runs after the pulse, so the panel is back at its old size before any dialog
        ' opens.
        If sender Is PnlButton1 Then SetZero()
        If sender Is PnlButton2 Then OpenProducts()
        If sender Is PnlButton3 Then OpenCustomers()
        If sender Is PnlButton4 Then

        ElseIf sender Is PnlButton5 Then
            OpenPackages()
        ElseIf sender Is PnlButton6 Then
            OpenWeights()
        ElseIf sender Is PnlButton7 Then
            CoffeeTime()
        ElseIf sender Is PnlButton8 Then
            ShowSettings()
        End If

    End Sub

    ''' <summary>
    ''' Opens FormSettings filled from My.Settings. On OK the controls are written back, saved and
    ''' applied to the running program. After the office database sync (NeedDBUpdate) the data is
    ''' reloaded and the archives are sent to the scales, whatever the dialog returned.
    ''' </summary>
    Private Sub ShowSettings()
        Dim frmSettings As New FormSettings
        ' The three port lists must be equal, because FormSettings compares their indexes to keep
        ' one port per device. Saved ports that are missing now stay selectable.
        Dim ports As New List(Of String)(IO.Ports.SerialPort.GetPortNames())
        ' Example: saved ports COM3 and COM7 with only COM3 installed still give a list holding
        ' COM7, so the IndexOf calls below find both.
        For Each p As String In {My.Settings.ScaleConnectionName_1(0), My.Settings.ScaleConnectionName_2(0), My.Settings.RemoteControlsPort}
            If Not ports.Contains(p) Then ports.Add(p)
        Next
        ports.Sort()
        ' Entry 0 is the system default, saved as "<predefinita>", which matches no installed
        ' printer, so the readers fall back to the default printer.
        Dim printers As New List(Of String) From {GlobalMessages.Translate("<predefinita>")}
        For Each p As String In Printing.PrinterSettings.InstalledPrinters
            printers.Add(p)
        Next

        With frmSettings
            ' General: Boolean settings use index 0 for False and 1 for True
            .TxbAgency.Text = My.Settings.Agency
            .TxbWorkstation.Text = My.Settings.Workstation
            ' The stored numbers are used directly as combo indexes.
            .CmbLanguage.SelectedIndex = My.Settings.Language
            .CmbTouchEnabled.SelectedIndex = If(My.Settings.TouchEnabled, 1, 0)
            .CmbAudioEffects.SelectedIndex = If(My.Settings.AudioEnabled_Local, 1, 0)
            .CmbDarkColor.SelectedIndex = If(My.Settings.DarkColors_Local, 1, 0)
            .ChbUserEditAllow.Checked = My.Settings.UserEditAllow
            .CmbPmuUpdateMode.SelectedIndex = My.Settings.PmuUpdateMode
            .TxbCustomJob.Text = My.Settings.CustomJobDescription
            .TxbCustomBatch.Text = My.Settings.CustomBatchDescription
            .TxbCustomDdt.Text = My.Settings.CustomDdtDescription
            .ChbManualWeighs.Checked = My.Settings.ManualTransactions
            .CmbStorageMode.SelectedIndex = My.Settings.StorageMode

            ' Scales: item 0 of ScaleConnectionName is the serial port, item 1 the network address
            .NumScales.Value = My.Settings.NumScales
            .NumPlatforms.Value = My.Settings.NumPlatforms
            .CmbRemoteTransaction.SelectedIndex = My.Settings.RemoteTransactionMode
            .CmbInvertWeight.SelectedIndex = If(My.Settings.InvertWeightInRemoteStoring, 1, 0)
            .CmbScalePort1.Items.Clear()
            .CmbScalePort1.Items.AddRange(ports.ToArray)
            .CmbScalePort2.Items.Clear()
            .CmbScalePort2.Items.AddRange(ports.ToArray)
            .CmbRemoteControlsPort.Items.Clear()
            .CmbRemoteControlsPort.Items.AddRange(ports.ToArray)
            .TxbScaleName1.Text = My.Settings.ScaleName_1
            .NumScaleMinimum1.Value = My.Settings.ScaleMinWeight_1
            .CmbScaleConnection1.SelectedIndex = My.Settings.ScaleConnectionMode_1
            .CmbScalePort1.SelectedIndex = ports.IndexOf(My.Settings.ScaleConnectionName_1(0))
            .TxbScaleAddress1.Text = My.Settings.ScaleConnectionName_1(1)
            .CmbScaleUm1.SelectedIndex = My.Settings.ScaleUm_1
            .CmbModel1.SelectedIndex = My.Settings.ScaleModel_1
            .TxbScaleName2.Text = My.Settings.ScaleName_2
            .NumScaleMinimum2.Value = My.Settings.ScaleMinWeight_2
            .CmbScaleConnection2.SelectedIndex = My.Settings.ScaleConnectionMode_2
            .CmbScalePort2.SelectedIndex = ports.IndexOf(My.Settings.ScaleConnectionName_2(0))
            .TxbScaleAddress2.Text = My.Settings.ScaleConnectionName_2(1)
            .CmbScaleUm2.SelectedIndex = My.Settings.ScaleUm_2
            .CmbModel2.SelectedIndex = My.Settings.ScaleModel_2
            .CmbRemoteControlsPort.SelectedIndex = ports.IndexOf(My.Settings.RemoteControlsPort)
            .CmbRemoteControlsMode.SelectedIndex = My.Settings.RemoteControlsAutoMode

            ' Printers
            .CmbPrinterReport.Items.Clear()
            .CmbPrinterReport.Items.AddRange(printers.ToArray)
            ' A saved printer that is no longer installed gives -1, which Math.Max turns into
            ' entry 0, the default. The saved "<predefinita>" is untranslated while entry 0 is
            ' translated, so in another language it also lands on entry 0 this way.
            .CmbPrinterReport.SelectedIndex = Math.Max(0, printers.IndexOf(My.Settings.PrinterReport))
            .CmbPrinterTicket.Items.Clear()
            .CmbPrinterTicket.Items.AddRange(printers.ToArray)
            .CmbPrinterTicket.SelectedIndex = Math.Max(0, printers.IndexOf(My.Settings.PrinterLabel))
            .ChbPrinterDirect.Checked = My.Settings.PrinterDirectMode
            .TxbPrintFormatsPath.Text = My.Settings.PrinterFormatsPath
            .NumPrinterCopies.Value = My.Settings.PrinterNumCopies
            .CmbPrinterRequestCopies.SelectedIndex = If(My.Settings.PrinterRequestCopies, 1, 0)
            .ChbPrintImages.Checked = My.Settings.PrintImages

            ' Database
            .ChbRemoteDatabaseEnabled.Checked = My.Settings.RemoteDatabaseEnabled
            .CmbRemoteDatabaseServer.Text = My.Settings.RemoteDatabaseServer
            .TxbRemoteDatabaseName.Text = My.Settings.RemoteDatabaseName
            .TxbRemoteDatabaseUser.Text = My.Settings.RemoteDatabaseUser
            .TxbRemoteDatabasePassword.Text = My.Settings.RemoteDatabasePassword
            .ChbRequiredProduct.Checked = My.Settings.RequiredProduct
            .ChbRequiredCustomer.Checked = My.Settings.RequiredCustomer
            .ChbRequiredSupplier.Checked = My.Settings.RequiredSupplier
            .ChbRequiredPackage.Checked = My.Settings.RequiredPackage
            .ChbRequiredBatch.Checked = My.Settings.RequiredBatch
            .ChbRequiredDdt.Checked = My.Settings.RequiredDdt
            .ChbRequiredNotes.Checked = My.Settings.RequiredNote
        End With

        ' The result is read from frmSettings.DialogResult after this call returns.
        UtilityFunctions.OpenDialogBackground(frmSettings, Size, Location)

        If frmSettings.DialogResult = Windows.Forms.DialogResult.OK Then
            ' The old language is compared before the settings are overwritten below.
            Dim languageChanged As Boolean = frmSettings.CmbLanguage.SelectedIndex <> My.Settings.Language

            With frmSettings
                My.Settings.Agency = .TxbAgency.Text
                My.Settings.Workstation = .TxbWorkstation.Text
                My.Settings.Language = .CmbLanguage.SelectedIndex
                My.Settings.TouchEnabled = .CmbTouchEnabled.SelectedIndex = 1
                My.Settings.AudioEnabled_Local = .CmbAudioEffects.SelectedIndex = 1
                My.Settings.DarkColors_Local = .CmbDarkColor.SelectedIndex = 1
                My.Settings.UserEditAllow = .ChbUserEditAllow.Checked
                My.Settings.PmuUpdateMode = .CmbPmuUpdateMode.SelectedIndex
                My.Settings.CustomJobDescription = .TxbCustomJob.Text
                My.Settings.CustomBatchDescription = .TxbCustomBatch.Text
                My.Settings.CustomDdtDescription = .TxbCustomDdt.Text
                My.Settings.ManualTransactions = .ChbManualWeighs.Checked
                My.Settings.StorageMode = .CmbStorageMode.SelectedIndex

                My.Settings.NumScales = CInt(.NumScales.Value)
                My.Settings.NumPlatforms = CInt(.NumPlatforms.Value)
                My.Settings.RemoteTransactionMode = .CmbRemoteTransaction.SelectedIndex
                My.Settings.InvertWeightInRemoteStoring = .CmbInvertWeight.SelectedIndex = 1
                My.Settings.ScaleName_1 = .TxbScaleName1.Text
                My.Settings.ScaleMinWeight_1 = .NumScaleMinimum1.Value
                My.Settings.ScaleConnectionMode_1 = .CmbScaleConnection1.SelectedIndex
                My.Settings.ScaleConnectionName_1(0) = .CmbScalePort1.Text
                My.Settings.ScaleConnectionName_1(1) = .TxbScaleAddress1.Text
                My.Settings.ScaleUm_1 = .CmbScaleUm1.SelectedIndex
                My.Settings.ScaleModel_1 = .CmbModel1.SelectedIndex
                My.Settings.ScaleName_2 = .TxbScaleName2.Text
                My.Settings.ScaleMinWeight_2 = .NumScaleMinimum2.Value
                My.Settings.ScaleConnectionMode_2 = .CmbScaleConnection2.SelectedIndex
                My.Settings.ScaleConnectionName_2(0) = .CmbScalePort2.Text
                My.Settings.ScaleConnectionName_2(1) = .TxbScaleAddress2.Text
                My.Settings.ScaleUm_2 = .CmbScaleUm2.SelectedIndex
                My.Settings.ScaleModel_2 = .CmbModel2.SelectedIndex
                My.Settings.RemoteControlsPort = .CmbRemoteControlsPort.Text
                My.Settings.RemoteControlsAutoMode = .CmbRemoteControlsMode.SelectedIndex

                ' Entry 0 is stored as the untranslated literal, whatever language the list was
                ' shown in.
                My.Settings.PrinterReport = If(.CmbPrinterReport.SelectedIndex > 0, .CmbPrinterReport.Text, "<predefinita>")
                My.Settings.PrinterLabel = If(.CmbPrinterTicket.SelectedIndex > 0, .CmbPrinterTicket.Text, "<predefinita>")
                My.Settings.PrinterDirectMode = .ChbPrinterDirect.Checked
                My.Settings.PrinterFormatsPath = .TxbPrintFormatsPath.Text
                My.Settings.PrinterNumCopies = CInt(.NumPrinterCopies.Value)
                My.Settings.PrinterRequestCopies = .CmbPrinterRequestCopies.SelectedIndex = 1
                My.Settings.PrintImages = .ChbPrintImages.Checked

                My.Settings.RemoteDatabaseEnabled = .ChbRemoteDatabaseEnabled.Checked
                My.Settings.RemoteDatabaseServer = .CmbRemoteDatabaseServer.Text
                My.Settings.RemoteDatabaseName = .TxbRemoteDatabaseName.Text
                My.Settings.RemoteDatabaseUser = .TxbRemoteDatabaseUser.Text
                My.Settings.RemoteDatabasePassword = .TxbRemoteDatabasePassword.Text
                My.Settings.RequiredProduct = .ChbRequiredProduct.Checked
                My.Settings.RequiredCustomer = .ChbRequiredCustomer.Checked
                My.Settings.RequiredSupplier = .ChbRequiredSupplier.Checked
                My.Settings.RequiredPackage = .ChbRequiredPackage.Checked
                My.Settings.RequiredBatch = .ChbRequiredBatch.Checked
                My.Settings.RequiredDdt = .ChbRequiredDdt.Checked
                My.Settings.RequiredNote = .ChbRequiredNotes.Checked
            End With
            ' StartConnection reads the selected scale from here; it must exist with the new count.
            My.Settings.InputScaleSelected_Local = If(currentScale < My.Settings.NumScales, currentScale, 0)
            ' Example: with scale 1 selected and the count cut to 1, the line above stores 0. Save
            ' then persists every value set above.
            My.Settings.Save()

            ' Apply to the running program
            LoadGeneralSettings()
            SetRequiredFields()
            UpdateJobControls()
            StopConnection()
            StartConnection()
            StartRemoteControls()
            UpdateScaleControls()
            ' The labels read Logo.png beside the program once and keep it in printerLogo.
            If frmSettings.LabelLogo IsNot Nothing Then
                Try
                    frmSettings.LabelLogo.Save(ApplicationDirectory(FOLDERS.MAIN) & "\Logo.png", Imaging.ImageFormat.Png)
                    printerLogo = frmSettings.LabelLogo
                Catch ex As Exception
                    WriteLog(ex)
                End Try
            End If
            ' The printer setup is rebuilt last, after the new settings and logo are in place.
            InitializePrinter()
            ShowMessage(GlobalMessages.Translate("Impostazioni salvate correttamente..."))

            ' The dictionary and the culture are set once at startup (SetDictionary), so a new
            ' language needs a restart.
            If languageChanged AndAlso MsgBox(GlobalMessages.Translate("Per rendere effettiva la modifica della lingua è necessario riavviare l'applicazione .    " & vbNewLine & vbNewLine & "Riavviare l'applicazione adesso ?"), MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ' Restarting returns at once, skipping the transaction reload and database sync
                ' below.
                Application.Restart()
                Return
            End If
        End If

        ' The agency filter may have changed, and the sync tool may have changed the archives.
        If frmSettings.DialogResult = Windows.Forms.DialogResult.OK OrElse frmSettings.NeedDBUpdate Then FillTransactions()
        ' SynchronizeDatabase runs even after a cancelled dialog, as long as the sync tool flagged
        ' a change.
        If frmSettings.NeedDBUpdate Then SynchronizeDatabase()

    End Sub

    Private Sub BtnScale_Click(sender As Object, e As EventArgs) Handles BtnScale.Click
        ChangeScale()
    End Sub

    Private Sub BtnPlatform_Click(sender As Object, e As EventArgs) Handles BtnPlatform.Click
        ChangePlatform()
    End Sub

    Private Sub BtnTare_Click(sender As Object, e As EventArgs) Handles BtnTare.Click
        SelectTare()
    End Sub

    Private Sub BtnPmu_Click(sender As Object, e As EventArgs) Handles BtnPmu.Click
        EditPmu()
    End Sub

    Private Sub BtnZero_Click(sender As Object, e As EventArgs) Handles BtnZero.Click
        SetZero()
    End Sub

    Private Sub BtnZero_MouseEnter(sender As Object, e As EventArgs) Handles BtnZero.MouseEnter
        ' btnZeroSelected records whether the pointer is over BtnZero.
        btnZeroSelected = True
    End Sub

    Private Sub BtnZero_MouseLeave(sender As Object, e As EventArgs) Handles BtnZero.MouseLeave
        btnZeroSelected = False
    End Sub

    ''' <summary>
    ''' Each tick moves every dock panel one step toward its target height: 128 for the hovered
    ''' panel, 106 for its neighbours and 94 for the rest, or 94 for all when nothing is hovered.
    ''' Only the hovered panel's caption is visible.
    ''' </summary>
    Private Sub TimerAnimation_Tick(sender As Object, e As EventArgs) Handles TimerAnimation.Tick
        Dim senderButton As Panel = currentDockButton
        Dim priorButton As Panel = Nothing
        Dim nextButton As Panel = Nothing

        ' PnlButton1 has no previous and PnlButton8 no next neighbour, so only one panel rises
        ' beside them.
        Select Case True
            Case senderButton Is Nothing

            Case senderButton Is PnlButton1
                priorButton = Nothing
                nextButton = PnlButton2
                LblButton1.Visible = True
                LblButton2.Visible = False
                LblButton3.Visible = False
                LblButton4.Visible = False
                LblButton5.Visible = False
                LblButton6.Visible = False
                LblButton7.Visible = False
                LblButton8.Visible = False
            Case senderButton Is PnlButton2
                priorButton = PnlButton1
                nextButton = PnlButton3
                LblButton2.Visible = True
                LblButton1.Visible = False
                LblButton3.Visible = False
                LblButton4.Visible = False
                LblButton5.Visible = False
                LblButton6.Visible = False
                LblButton7.Visible = False
                LblButton8.Visible = False
            Case senderButton Is PnlButton3
                priorButton = PnlButton2
                nextButton = PnlButton4
                LblButton3.Visible = True
                LblButton1.Visible = False
                LblButton2.Visible = False
                LblButton4.Visible = False
                LblButton5.Visible = False
                LblButton6.Visible = False
                LblButton7.Visible = False
                LblButton8.Visible = False
            Case senderButton Is PnlButton4
                priorButton = PnlButton3
                nextButton = PnlButton5
                LblButton4.Visible = True
                LblButton1.Visible = False
                LblButton2.Visible = False
                LblButton3.Visible = False
                LblButton5.Visible = False
                LblButton6.Visible = False
                LblButton7.Visible = False
                LblButton8.Visible = False
            Case senderButton Is PnlButton5
                priorButton = PnlButton4
                nextButton = PnlButton6
                LblButton5.Visible = True
                LblButton1.Visible = False
                LblButton2.Visible = False
                LblButton3.Visible = False
                LblButton4.Visible = False
                LblButton6.Visible = False
                LblButton7.Visible = False
                LblButton8.Visible = False
            Case senderButton Is PnlButton6
                priorButton = PnlButton5
                nextButton = PnlButton7
                LblButton6.Visible = True
                LblButton1.Visible = False
                LblButton2.Visible = False
                LblButton3.Visible = False
                LblButton4.Visible = False
                LblButton5.Visible = False
                LblButton7.Visible = False
                LblButton8.Visible = False
            Case senderButton Is PnlButton7
                priorButton = PnlButton6
                nextButton = PnlButton8
                LblButton7.Visible = True
                LblButton1.Visible = False
                LblButton2.Visible = False
                LblButton3.Visible = False
                LblButton4.Visible = False
                LblButton5.Visible = False
                LblButton6.Visible = False
                LblButton8.Visible = False
            Case senderButton Is PnlButton8
                priorButton = PnlButton7
                nextButton = Nothing
                LblButton8.Visible = True
                LblButton1.Visible = False
                LblButton2.Visible = False
                LblButton3.Visible = False
                LblButton4.Visible = False
                LblButton5.Visible = False
                LblButton6.Visible = False
                LblButton7.Visible = False
        End Select

        ' With no hover every caption is hidden; the empty Case above leaves this to the block
        ' here.
        If senderButton Is Nothing Then
            LblButton1.Visible = False
            LblButton2.Visible = False
            LblButton3.Visible = False
            LblButton4.Visible = False
            LblButton5.Visible = False
            LblButton6.Visible = False
            LblButton7.Visible = False
            LblButton8.Visible = False
        End If

        For Each c As Control In TlpDock.Controls
            If TypeOf c Is Panel Then
                Dim h As Integer = c.Height
                If Not senderButton Is Nothing Then
                    If c Is senderButton Then
                        ' Odd heights gain 1 and even ones 2, so the height becomes even and then
                        ' climbs in steps of two. From 94 the hovered panel reaches 128 in 17
                        ' ticks.
                        If h < 128 Then
                            If h Mod 2 <> 0 Then h += 1 Else h += 2
                        End If
                    ElseIf c Is priorButton Or c Is nextButton Then
                        ' Neighbours rise by 1 but fall by 2, so they need 12 ticks from 94 and 11
                        ' ticks from 128 to reach 106.
                        If h < 106 Then
                            h += 1
                        ElseIf h > 106 Then
                            If h Mod 2 <> 0 Then h -= 1 Else h -= 2
                        End If
                    Else
                        ' Other panels fall to 94 in steps of two, taking 6 ticks from 106.
                        If h > 94 Then
                            If h Mod 2 <> 0 Then h -= 1 Else h -= 2
                        End If
                    End If
                Else
                    If h > 94 Then
                        If h Mod 2 <> 0 Then h -= 1 Else h -= 2
                    End If
                End If

                ' The width is always two more than the height, and Size is assigned only when it
                ' differs from the current one.
                Dim sz As New Size(h + 2, h)
                If Not sz = c.Size Then
                    c.Size = sz
                End If
            End If
        Next

    End Sub

#End Region

End Class
