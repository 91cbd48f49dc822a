' Handles the form's remote-control input, barcode reading and label printing. Remote-control
' frames are decoded into the shared remoteInputsStatus array, which RemoteSensorBusy and
' RemoteSensorUnlocked then read per scale, while UpdateLedColors paints three LEDs from
' remoteOutputsStatus for the current scale. Barcode text arrives on the serial port's event
' thread, is marshalled to the UI thread with BeginInvoke and is then looked up in the Products
' table. InitializePrinter has to run before PrintLabel, because it fills printerLabel, the copy
' settings and the direct-mode format state that PrintLabel uses to choose between raw bytes, a
' shell-printed RTF file or the FormLabel layout.
Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Management
Imports System.Drawing.Printing

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Decodes the second character of a remote-control frame into four input flags, after setting
    ''' remoteControlsComunication to 3 and calling RemoteOutputsManagement. The buffer needs at
    ''' least two characters, or indexing buffer(1) throws.
    ''' </summary>
    Private Sub EvaluateRemoteControls(ByVal buffer As String)
        remoteControlsComunication = 3
        RemoteOutputsManagement()
        'INPUTS MANAGEMENT
        'INPUT ORDER:
        'SENSORE INFERIORE
        'SENSORE SUPERIORE
        'PULSANTE TARA
        'PULSANTE ZERO
        'ricezione scala 1 uscita telecontrollo
        Select Case buffer(1)
            ' The characters "0" to "9" and ":" to "?" are sixteen consecutive ASCII codes, so
            ' each one carries a 4-bit value from 0 to 15. Index 0 takes bit value 1, index 1
            ' takes 2, index 2 takes 4 and index 3 takes 8. For example ";" is code 11, binary
            ' 1011, which sets indexes 0, 1 and 3 to 1 and index 2 to 0. Any other character
            ' leaves all four flags unchanged.
            Case "0"
                remoteInputsStatus(0) = 0 'code 0
                remoteInputsStatus(1) = 0
                remoteInputsStatus(2) = 0
                remoteInputsStatus(3) = 0
            Case "1"
                remoteInputsStatus(0) = 1 'code 1
                remoteInputsStatus(1) = 0
                remoteInputsStatus(2) = 0
                remoteInputsStatus(3) = 0
            Case "2"
                remoteInputsStatus(0) = 0 'code 2
                remoteInputsStatus(1) = 1
                remoteInputsStatus(2) = 0
                remoteInputsStatus(3) = 0
            Case "3"
                remoteInputsStatus(0) = 1 'code 3
                remoteInputsStatus(1) = 1
                remoteInputsStatus(2) = 0
                remoteInputsStatus(3) = 0
            Case "4"
                remoteInputsStatus(0) = 0 'code 4
                remoteInputsStatus(1) = 0
                remoteInputsStatus(2) = 1
                remoteInputsStatus(3) = 0
            Case "5"
                remoteInputsStatus(0) = 1 'code 5
                remoteInputsStatus(1) = 0
                remoteInputsStatus(2) = 1
                remoteInputsStatus(3) = 0
            Case "6"
                remoteInputsStatus(0) = 0 'code 6
                remoteInputsStatus(1) = 1
                remoteInputsStatus(2) = 1
                remoteInputsStatus(3) = 0
            Case "7"
                remoteInputsStatus(0) = 1 'code 7
                remoteInputsStatus(1) = 1
                remoteInputsStatus(2) = 1
                remoteInputsStatus(3) = 0
            Case "8"
                remoteInputsStatus(0) = 0 'code 8
                remoteInputsStatus(1) = 0
                remoteInputsStatus(2) = 0
                remoteInputsStatus(3) = 1
            Case "9"
                remoteInputsStatus(0) = 1 'code 9
                remoteInputsStatus(1) = 0
                remoteInputsStatus(2) = 0
                remoteInputsStatus(3) = 1
            Case ":"
                remoteInputsStatus(0) = 0 'code 10
                remoteInputsStatus(1) = 1
                remoteInputsStatus(2) = 0
                remoteInputsStatus(3) = 1
            Case ";"
                remoteInputsStatus(0) = 1 'code 11
                remoteInputsStatus(1) = 1
                remoteInputsStatus(2) = 0
                remoteInputsStatus(3) = 1
            Case "<"
                remoteInputsStatus(0) = 0 'code 12
                remoteInputsStatus(1) = 0
                remoteInputsStatus(2) = 1
                remoteInputsStatus(3) = 1
            Case "="
                remoteInputsStatus(0) = 1 'code 13
                remoteInputsStatus(1) = 0
                remoteInputsStatus(2) = 1
                remoteInputsStatus(3) = 1
            Case ">"
                remoteInputsStatus(0) = 0 'code 14
                remoteInputsStatus(1) = 1
                remoteInputsStatus(2) = 1
                remoteInputsStatus(3) = 1
            Case "?"
                remoteInputsStatus(0) = 1 'code 15
                remoteInputsStatus(1) = 1
                remoteInputsStatus(2) = 1
                remoteInputsStatus(3) = 1
        End Select
    End Sub

    ''' <summary>
    ''' Shows the red, green and yellow LED images from three consecutive entries of
    ''' remoteOutputsStatus, so the array must hold at least three entries per scale.
    ''' </summary>
    Private Sub UpdateLedColors()
        'LED COLORS
        'LED Colors index are the same of outputs
        'position 0 = Red
        'Position 1 = Green
        'Position 2 = Yellow
        Dim itemIndex As Integer = 0
        ' Scale 1 reads the second half of the outputs array. With a length of 6 the offset is 3,
        ' so the LEDs read entries 3, 4 and 5. Because of the "/" division and the rounding in
        ' CType, an odd length such as 7 gives an offset of 4.
        If currentScale = 1 Then
            itemIndex += CType((remoteOutputsStatus.Length / 2), Integer)
        End If
        'LEDS status
        If remoteOutputsStatus(0 + itemIndex) = 1 Then
            BtnLedRed.BackgroundImage = My.Resources.LED_ON_Red
        Else
            BtnLedRed.BackgroundImage = My.Resources.LED_OFF_Red
        End If
        If remoteOutputsStatus(1 + itemIndex) = 1 Then
            BtnLedGreen.BackgroundImage = My.Resources.LED_ON_Green
        Else
            BtnLedGreen.BackgroundImage = My.Resources.LED_OFF_Green
        End If
        If remoteOutputsStatus(2 + itemIndex) = 1 Then
            BtnLedYellow.BackgroundImage = My.Resources.LED_ON_Yellow
        Else
            BtnLedYellow.BackgroundImage = My.Resources.LED_OFF_Yellow
        End If
    End Sub

    ''' <summary>
    ''' Returns True only when remote control is enabled for the current scale, an auto mode is
    ''' active and both inputs of that scale's pair are 1. Each scale owns two inputs starting at
    ''' currentScale * 2, so scale 1 reads indexes 2 and 3. The plain And operator evaluates every
    ''' operand, so all the array lookups run even when an earlier test is False.
    ''' </summary>
    Public Function RemoteSensorBusy() As Boolean
        'verifica presenza articoli su scala 1(pieno..)
        If remoteControlsEnabled(currentScale) And
           remoteControlsInAutoMode > 0 _
           And remoteInputsStatus(0 + currentScale * 2) = 1 _
           And remoteInputsStatus(1 + currentScale * 2) = 1 Then
            RemoteSensorBusy = True
        Else
            RemoteSensorBusy = False
        End If
    End Function

    ''' <summary>
    ''' Returns True when the second input of the given scale's pair is 0, for example index 3 for
    ''' scale 1. The first input of the pair is not read here.
    ''' </summary>
    Private Function RemoteSensorUnlocked(ByVal scale As Integer) As Boolean
        'verifica sblocco movimento piattaforma (pieno - vuoto)
        If remoteInputsStatus(1 + scale * 2) = 0 Then
            RemoteSensorUnlocked = True
        Else
            RemoteSensorUnlocked = False
        End If
    End Function

    ''' <summary>
    ''' Closes the barcode port first, because PortName and the other settings are changed below.
    ''' The port is configured and opened only when barcodeEnabled is False; otherwise it stays
    ''' closed after this call. Any exception ends up as a translated message that includes the
    ''' exception text.
    ''' </summary>
    Private Sub InitializeBarcode()
        Try
            If SerialPortBarcode.IsOpen Then
                SerialPortBarcode.Close()
            End If
            SerialPortBarcode.PortName = "COM2"
            If Not barcodeEnabled Then
                SerialPortBarcode.Encoding = System.Text.Encoding.Default
                ' ReadLine in the DataReceived handler returns the text up to this carriage
                ' return, without the carriage return itself.
                SerialPortBarcode.NewLine = vbCr
                ' A threshold of 1 raises DataReceived as soon as any byte arrives, so the handler
                ' may run before the whole line is in the buffer.
                SerialPortBarcode.ReceivedBytesThreshold = 1
                SerialPortBarcode.Open()
            End If
        Catch ex As Exception
            ShowMessage(GlobalMessages.Translate("Errore lettore barcode...") & "   " & ex.Message, True, 5000, False)
        End Try
    End Sub
    ''' <summary>
    ''' SerialPort raises this event on a secondary thread. ReadLine blocks until a carriage return
    ''' arrives, and every exception is swallowed, so a failed read simply drops that scan.
    ''' </summary>
    Private Sub SerialPortBarcode_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles SerialPortBarcode.DataReceived
        Try
            If SerialPortBarcode.BytesToRead > 0 Then
                Dim buffer As String = SerialPortBarcode.ReadLine
                If buffer.Length > 0 Then
                    ' BeginInvoke queues EvaluateBarcode on the UI thread without waiting for it,
                    ' because that method touches data bindings and controls. Empty lines are
                    ' never forwarded.
                    Me.BeginInvoke(New BarcodeReceivingDelegate(AddressOf EvaluateBarcode), New Object() {buffer})
                End If
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the scanned code in Products and, on a match, selects that product, plays a sound
    ''' and refreshes the product controls; otherwise it reports the code as missing.
    ''' </summary>
    Private Sub EvaluateBarcode(ByVal buffer As String)
        Dim bsTemp As New BindingSource(DataSetMain, DataSetMain.Products.TableName)
        Dim taTemp As New DataSetMainTableAdapters.ProductsTableAdapter
        ' The code is escaped so a quote or a LIKE wildcard in it is matched literally.
        bsTemp.Filter = "Code LIKE '" & EscapeLikeValue(buffer) & "'"
        ' Fill reloads the whole Products table into DataSetMain before the search, so the
        ' filtered view reflects the current database rows.
        taTemp.Fill(DataSetMain.Products)
        ' Find searches the filtered view and returns -1 when no row matches the code exactly.
        Dim index As Integer = bsTemp.Find("Code", buffer)
        If index >= 0 Then
            Dim record As DataRowView = bsTemp.Item(index)
            SetProduct(record)
            SingSong(My.Resources.Windows_Feed_Discovered, False)
            'record found
            UpdateProductControls()
        Else
            ShowMessage(GlobalMessages.Translate("Articolo :") & " " & buffer & GlobalMessages.Translate(" non presente..."), True, 5000, False)
        End If
    End Sub

    ''' <summary>
    ''' A new PrinterSettings refers to the system default printer. If reading its name throws, for
    ''' example because no printer is installed, an empty string is returned.
    ''' </summary>
    Private Function DefaultPrinterName() As String
        Dim settings As New PrinterSettings()

        Try
            Return settings.PrinterName
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Loads the printer configuration from My.Settings into the form's fields and prepares
    ''' BtnPrintFormat for direct mode.
    ''' </summary>
    Private Sub InitializePrinter()
        'LABEL ETICHETTATRICE
        Dim tempLabel As String = My.Settings.PrinterLabel
        Dim labelPrinter As String = String.Empty
        'verifica se la stampante etichette è presente
        For Each strPrinter As String In PrinterSettings.InstalledPrinters
            If strPrinter = tempLabel Then
                labelPrinter = strPrinter
                Exit For
            End If
        Next
        ' When the configured label printer is not installed, the default printer is used without
        ' any message, so printerLabel can be empty if there is no default printer either.
        If labelPrinter = String.Empty Then
            'stampante di default senza notifica
            printerLabel = DefaultPrinterName()
        Else
            printerLabel = labelPrinter
        End If
        printerDirectMode = My.Settings.PrinterDirectMode
        printerNumCopies = My.Settings.PrinterNumCopies
        printerRequestCopies = My.Settings.PrinterRequestCopies
        printImages = My.Settings.PrintImages
        Dim appPath As String = ApplicationDirectory(FOLDERS.MAIN)
        Dim labelFormats As String = My.Settings.PrinterFormatsPath
        ' An empty formats path is replaced with the Zebra GK\68x80 folder under the application
        ' directory, and that value is written back into My.Settings.
        If labelFormats = String.Empty Then
            labelFormats = appPath & "\Zebra GK\68x80"
            My.Settings.PrinterFormatsPath = labelFormats
        End If
        printerFormatsDirectory = labelFormats
        If printerDirectMode Then
            ' With no custom format selected the button shows the translated standard label. If
            ' the saved custom file no longer exists, the button text is left as it was.
            If temporaryFormatFile = String.Empty Then
                BtnPrintFormat.Text = GlobalMessages.Translate("Stampa standard")
            Else
                Dim formatFile As New FileInfo(temporaryFormatFile)
                If formatFile.Exists Then
                    ' Replace removes every occurrence of the extension text, not only the final
                    ' one, so "Box.txt" shows as "Box".
                    BtnPrintFormat.Text = formatFile.Name.Replace(formatFile.Extension, "")
                End If
            End If
            BtnPrintFormat.Visible = True
        Else
            BtnPrintFormat.Visible = False
            ' When direct mode is off the custom format is cleared, so a later switch to direct
            ' mode starts from the standard format.
            temporaryFormatFile = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Acts as a toggle: with no custom format it asks for a .txt or .rtf file; with one already
    ''' set it returns to the standard format.
    ''' </summary>
    Private Sub SelectPrintFormat()
        If temporaryFormatFile = String.Empty Then
            Dim openFile As New OpenFileDialog
            openFile.Filter = GlobalMessages.Translate("Formato stampa personalizzato") & "|*.txt;*.rtf"
            openFile.InitialDirectory = printerFormatsDirectory
            openFile.FileName = String.Empty
            If openFile.ShowDialog() = DialogResult.OK Then
                Dim fileName As New FileInfo(openFile.FileName)
                If fileName.Exists Then
                    'Stampa standard di PC_Count
                    If fileName.FullName.Replace(fileName.Extension, "").ToUpper = (printerFormatsDirectory & "\LABEL").ToUpper Then
                        Exit Sub
                    Else
                        BtnPrintFormat.Text = fileName.Name.Replace(fileName.Extension, "")
                        temporaryFormatFile = fileName.FullName
                    End If
                End If
            End If
        Else
            BtnPrintFormat.Text = GlobalMessages.Translate("Stampa standard")
            temporaryFormatFile = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Prints one transaction label, either from the record passed in or from the row at
    ''' indexTransaction in TransactionsBindingSource. Nothing prints unless printerLabel names an
    ''' installed printer.
    ''' </summary>
    Public Sub PrintLabel(ByVal indexTransaction As Integer, Optional ByVal record As DataRowView = Nothing)

        Dim sPrint As String = String.Empty
        For Each strPrinter As String In PrinterSettings.InstalledPrinters
            If strPrinter = printerLabel Then
                sPrint = strPrinter
                Exit For
            End If
        Next
        If sPrint <> String.Empty Then
            Dim _printing As Boolean = True
            ' The copies dialog runs before the record check, so it can appear even when the index
            ' then turns out to be out of range. A confirmed value is kept in printerNumCopies and
            ' becomes the default for later prints; Cancel stops this print.
            If printerRequestCopies Then
                Dim frmCopies As New FormCopies
                frmCopies.NumCopies.Value = printerNumCopies
                frmCopies.ShowDialog()
                If frmCopies.DialogResult = DialogResult.OK Then
                    printerNumCopies = CInt(frmCopies.NumCopies.Value)
                Else
                    _printing = False
                End If
            End If
            If record Is Nothing Then
                If indexTransaction >= 0 And indexTransaction < TransactionsBindingSource.Count Then
                    'record selected
                    record = TransactionsBindingSource.Item(indexTransaction)
                Else
                    _printing = False
                End If
            End If
            If _printing Then
                If printerDirectMode Then
                    'SENSE THE OPERATION SYSTEM
                    'SEND BYTES DIRECTLY TO PRINTER
                    Dim returnByte() As Byte = PrintFormatOutput(record)
                    If returnByte.Length > 0 Then
                        ' The output route is chosen from printFormatFile, not from
                        ' temporaryFormatFile. EndsWith is case-sensitive here, so a name ending
                        ' in ".TXT" or ".RTF" matches neither branch and nothing is printed.
                        If printFormatFile.EndsWith(".txt") Then
                            PrintDirect(returnByte)
                        ElseIf printFormatFile.EndsWith(".rtf") Then
                            PrintWindows(returnByte)
                        End If
                    End If
                Else
                    PrintDefaultLabel(record)
                End If
            End If
        Else
            ShowMessage(GlobalMessages.Translate("Stampante non presente..."), True, 5000, True)
        End If
    End Sub

    ''' <summary>
    ''' Fills a FormLabel from the transaction record, adding product and customer or supplier data,
    ''' and shows it modally with the current copy count.
    ''' </summary>
    Private Sub PrintDefaultLabel(ByVal record As DataRowView)
        Dim frmLabel As New FormLabel
        ' The logo is loaded once and cached in printerLogo. If Logo.png is missing or cannot be
        ' read, the embedded DefaultLogo is used and the error is logged.
        If printerLogo Is Nothing Then
            If My.Computer.FileSystem.FileExists(ApplicationDirectory(FOLDERS.MAIN) & "\Logo.png") Then
                Try
                    Using sr As New StreamReader(ApplicationDirectory(FOLDERS.MAIN) & "\Logo.png")
                        printerLogo = LoadBitmapCopy(sr.BaseStream)
                    End Using
                Catch ex As Exception
                    printerLogo = My.Resources.DefaultLogo
                    WriteLog(ex)
                End Try
            Else
                printerLogo = My.Resources.DefaultLogo
            End If
        End If
        frmLabel.PnlLogo.BackgroundImage = printerLogo
        'PARAMETERS
        Dim currentDateTime As New Date
        Dim dateValue As Object = record.Item("DateTime")
        If dateValue IsNot Nothing Then
            If IsDate(dateValue) Then
                currentDateTime = dateValue
            End If
        End If
        frmLabel.LblDate.Text = currentDateTime.ToShortDateString
        frmLabel.LblTime.Text = currentDateTime.ToShortTimeString
        frmLabel.LblJob.Text = record.Item("Job").ToString()
        Dim intValue As Integer = 0
        Dim intprod = record.Item("ProductId")
        If intprod IsNot Nothing Then
            If IsNumeric(intprod) Then
                intValue = CType(intprod, Integer)
            End If
        End If
        ' A positive ProductId pulls code, name, barcode and notes from the product table through
        ' FormProducts.LoadProduct. Otherwise the name and notes stored on the transaction are
        ' used and the code and barcode stay empty.
        If intValue > 0 Then
            Dim product As DataRowView = My.Forms.FormProducts.LoadProduct(intValue)
            frmLabel.LblProductCode.Text = product.Item("Code").ToString
            frmLabel.LblProductName.Text = product.Item("Name").ToString
            frmLabel.BarcodeProduct = product.Item("Barcode").ToString
            frmLabel.LblProductDescription.Text = product.Item("Notes").ToString.Replace(vbCrLf, " ")
            'product img
            If printImages Then
                If product.Item("Image") IsNot DBNull.Value Then
                    'loads productImage'
                    Try
                        ' Memory is collected before the image is decoded, and any decoding error
                        ' is ignored, so the image panel is made visible only after a successful
                        ' load.
                        GC.Collect()
                        GC.WaitForPendingFinalizers()
                        Dim pixels() As Byte = CType(product.Item("Image"), Byte())
                        Dim ms = New MemoryStream(pixels)
                        frmLabel.PnlProductImage.BackgroundImage = LoadBitmapCopy(ms)
                        frmLabel.PnlProductImage.Visible = True
                        ms.Dispose() 'release resources on memory stream object
                    Catch
                        'errore su immagine
                    End Try
                End If
            End If
        Else
            frmLabel.LblProductCode.Text = String.Empty
            frmLabel.LblProductName.Text = record.Item("ProductName").ToString
            frmLabel.BarcodeProduct = String.Empty
            frmLabel.LblProductDescription.Text = record.Item("ProductNotes").ToString.Replace(vbCrLf, " ")
        End If
        frmLabel.LblProductCategory.Text = record.Item("Category").ToString
        frmLabel.LblOperator.Text = record.Item("Operator").ToString
        frmLabel.LblBatch.Text = record.Item("Batch").ToString
        frmLabel.LblSerialNumber.Text = record.Item("ID").ToString
        ' The scale's unit decides how weights are printed. Unit 0 multiplies by 1000 and appends
        ' " g", so a Weight of 1.25 prints as "1250 g". Unit 1 appends " kg" unchanged. A
        ' non-numeric scale index or any other unit keeps "kg" with no leading space, for example
        ' "1.25kg".
        Dim scaleIndex As Object = record.Item("idScale")
        Dim umText As String = "kg"
        Dim incrementValue As Integer = 1
        If scaleIndex IsNot Nothing Then
            If IsNumeric(scaleIndex) Then
                Select Case scaleUm(CInt(scaleIndex))
                    Case 0 'grammi
                        umText = " g"
                        incrementValue = 1000
                    Case 1 'kg
                        umText = " kg"
                End Select
            End If
        End If
        Dim doubleValue As Double = 0
        Dim prodPmu = record.Item("Pmu")
        If prodPmu IsNot Nothing Then
            If IsNumeric(prodPmu) Then
                doubleValue = CType(prodPmu, Decimal)
            End If
        End If
        ' Pmu is always printed in grams and is not scaled by the unit.
        frmLabel.LblPmu.Text = doubleValue.ToString & " g"
        doubleValue = 0
        Dim prodWeight = record.Item("Weight")
        If prodWeight IsNot Nothing Then
            If IsNumeric(prodWeight) Then
                doubleValue = CType(prodWeight, Decimal) * incrementValue
            End If
        End If
        frmLabel.LblWeight.Text = doubleValue.ToString & umText
        doubleValue = 0
        Dim prodTare = record.Item("Tare")
        If prodTare IsNot Nothing Then
            If IsNumeric(prodTare) Then
                doubleValue = CType(prodTare, Decimal) * incrementValue
            End If
        End If
        frmLabel.LblTare.Text = doubleValue.ToString & umText
        intValue = 0
        Dim prodPieces = record.Item("Pieces")
        If prodPieces IsNot Nothing Then
            If IsNumeric(prodPieces) Then
                intValue = CType(prodPieces, Integer)
            End If
        End If
        frmLabel.LblPieces.Text = intValue.ToString
        ' The pieces count is also passed to the form as barcode text, so the label's text and
        ' barcode show the same value.
        frmLabel.BarcodePieces = frmLabel.LblPieces.Text
        intValue = 0
        Dim customerKey As Object = record.Item("CustomerId")
        If customerKey IsNot Nothing Then
            If IsNumeric(customerKey) Then
                intValue = CType(customerKey, Integer)
            End If
        End If
        ' A positive CustomerId reads name, address and city through FormCustomers.LoadCustomer.
        ' Otherwise only the CustomerName stored on the record is shown.
        If intValue > 0 Then
            Dim customer As DataRowView = My.Forms.FormCustomers.LoadCustomer(intValue)
            frmLabel.LblCustomerName.Text = customer.Item("Name").ToString
            frmLabel.LblCustomerAddress.Text = customer.Item("Address").ToString
            frmLabel.LblCustomerCity.Text = customer.Item("City").ToString
        Else
            frmLabel.LblCustomerName.Text = record.Item("CustomerName").ToString
            frmLabel.LblCustomerAddress.Text = String.Empty
            frmLabel.LblCustomerCity.Text = String.Empty
        End If
        'stoccaggio generico, trova fornitore e mittente..
        If frmLabel.LblCustomerName.Text = String.Empty Then
            Dim storedValue As Object = record.Item("Storage")
            If storedValue IsNot Nothing Then
                If IsNumeric(storedValue) Then
                    If CType(storedValue, Integer) = 1 Then
                        'STOCCAGGIO VERSO LA RETE DI STOCK
                        frmLabel.LblDescrCustomer.Text = "Mittente/Fornitore:"
                        intValue = 0
                        Dim supplierKey As Object = record.Item("SupplierId")
                        If supplierKey IsNot Nothing Then
                            If IsNumeric(supplierKey) Then
                                intValue = CType(supplierKey, Integer)
                            End If
                        End If
                        If intValue > 0 Then
                            Dim supplier As DataRowView = My.Forms.FormCustomers.LoadCustomer(intValue)
                            frmLabel.LblCustomerName.Text = supplier.Item("Name").ToString
                            frmLabel.LblCustomerAddress.Text = supplier.Item("Address").ToString
                            frmLabel.LblCustomerCity.Text = supplier.Item("City").ToString
                        Else
                            frmLabel.LblCustomerName.Text = record.Item("SupplierName").ToString
                            frmLabel.LblCustomerAddress.Text = String.Empty
                            frmLabel.LblCustomerCity.Text = String.Empty
                        End If
                    End If
                End If
            End If
        End If
        'presenza note
        frmLabel.LblNotes.Text = record.Item("Notes").ToString
        'numero copie
        frmLabel.Copies = printerNumCopies
        frmLabel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the bytes once into unmanaged memory and sends that same block printerNumCopies
    ''' times, so a count of 0 sends nothing.
    ''' </summary>
    Private Sub PrintDirect(ByVal byteToPrint() As Byte)
        'SENSE THE OPERATION SYSTEM
        'SEND BYTES DIRECTLY TO PRINTER
        Dim pbyte As IntPtr
        pbyte = Runtime.InteropServices.Marshal.AllocCoTaskMem(byteToPrint.Length)
        Runtime.InteropServices.Marshal.Copy(byteToPrint, 0, pbyte, byteToPrint.Length)
        For intCopies As Integer = 1 To printerNumCopies
            Dim success As Boolean = DirectPrinter.SendBytesToPrinter(printerLabel, pbyte, byteToPrint.Length, GlobalMessages.Translate("Etichetta"))
            ' The incompatibility message is shown once for each copy that fails, not once per
            ' call.
            If Not success Then
                ShowMessage(GlobalMessages.Translate("Stampante non compatibile con il tipo di stampa..."), True, 5000, True)
            End If
        Next
        ' The unmanaged block is freed only after every copy has been sent, because each send
        ' reads from the same pointer.
        Runtime.InteropServices.Marshal.FreeCoTaskMem(pbyte)
    End Sub

    ''' <summary>
    ''' Writes the RTF bytes over Default\Temporary.rtf and asks the shell to print it once per copy
    ''' with the PrintTo verb, passing the quoted printer name. The file write sits outside the Try,
    ''' so a write failure goes back to the caller.
    ''' </summary>
    Private Sub PrintWindows(ByVal byteToPrint() As Byte)
        Dim temporaryFile As String = ApplicationDirectory(FOLDERS.MAIN) & "\Default\Temporary.rtf"
        My.Computer.FileSystem.WriteAllBytes(temporaryFile, byteToPrint, False)
        Try
            For intCopies As Integer = 1 To printerNumCopies
                Dim p As Process = Process.Start(New ProcessStartInfo(temporaryFile) _
                    With {.Arguments = """" & printerLabel & """", .Verb = "PrintTo", .CreateNoWindow = True, .WindowStyle = ProcessWindowStyle.Hidden})
                ' Waits up to 5000 ms for each print process to exit, polling every 100 ms.
                ' DoEvents keeps the form responsive while it waits. A process still running at
                ' the timeout is not stopped; its Process object is only disposed.
                Dim timeOut As Date = Now.AddMilliseconds(5000)
                While Not p.HasExited And timeOut > Now
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                End While
                p.Dispose()
            Next
        Catch ex As Exception
            ShowMessage(ex.Message, True, 5000, True)
        End Try
    End Sub

End Class
