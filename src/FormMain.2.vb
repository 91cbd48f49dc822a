' Holds the main form's construction, its startup and shutdown sequence, and the logic that picks
' the current job, product, customer or supplier, package and batch through modal dialogs. The
' constructor allocates the shared selection objects and per-scale arrays before
' InitializeComponent. Load then starts settings, controls, connections, database and transactions
' in a fixed order. The public properties expose scale readings and the current selections as
' plain field accessors. Select and Deselect methods change the lastProduct, lastPackage,
' lastCustomer and lastSupplier objects in place and cascade into each other, so a package can
' pull in a product, and a product can pull in a customer and supplier.
Imports PC_Count.GlobalConstants

Partial Public Class FormMain

#Region " Constructor "

    ''' <summary>
    ''' Every shared object and array is created here, before InitializeComponent and before the
    ''' Load and FormClosing handlers, which read them directly. For example, FormClosing writes
    ''' remoteControlsEnabled(0) and (1).
    ''' </summary>
    Public Sub New()
        ' Set the application name
        APPLICATION_NAME = My.Application.Info.Title & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor

        ' Set the current selections
        lastTransaction = New transactionDataList()
        ' Each selection starts as its own instance. The Select and Deselect methods below then
        ' overwrite the fields of these same instances rather than replacing them. The
        ' customerDataList type serves both customer and supplier.
        lastProduct = New productDataList()
        lastPackage = New packageDataList()
        lastCustomer = New customerDataList()
        lastSupplier = New customerDataList()
        currentOperator = New operatorDataList()

        ' Set the synchronization objects
        fDbSync = New FormDbSync()
        ' Upper bound 1 gives two slots, indices 0 and 1.
        indexSyncRecord = New Integer(1) {}
        pSyncBindingSource = New BindingSource()
        cSyncBindingSource = New BindingSource()
        vSyncBindingSource = New BindingSource()
        mousePoint = Point.Empty

        ' Set the scale commands
        CMD_TARE = Chr(2) & "T       " & Chr(3) & "74" & Chr(4)
        CMD_PMU = Chr(2) & "U      0" & Chr(3) & "65" & Chr(4)
        CMD_SAMPLE_INIT = Chr(2) & "SAMPLEI        10" & Chr(3) & "XX" & Chr(4)
        CMD_SAMPLE_UPDATE = Chr(2) & "SAMPLEU        10" & Chr(3) & "XX" & Chr(4)
        CMD_SAMPLE_CONFIRM = Chr(2) & "SAMPLEC        10" & Chr(3) & "XX" & Chr(4)

        ' Set the connections
        serialPort1 = New SerialConnection()
        serialPort2 = New SerialConnection()
        networkPort1 = New NetworkConnection()
        networkPort2 = New NetworkConnection()
        ' Each per-scale array has upper bound 1, so it holds two entries indexed by currentScale,
        ' as in CurrentMinWeight and SampleStatus. currentScale must therefore stay 0 or 1.
        connectionMode = New Integer(1) {}
        connectionStatus = New Integer(1) {}
        commandStatus = New Integer(1) {}
        connectionName = New String(1) {}
        lastProgressive = New Integer(1) {}
        storedProgressive = New Integer(1) {}
        lastFiscal = New Integer(1) {}
        scaleUm = New Integer(1) {}
        scaleModel = New Integer(1) {}
        zeroChecked = New Boolean(1) {}
        scaleName = New String(1) {}
        scaleMinWeight = New Decimal(1) {}
        numChampions = 10

        ' Set the remote controls
        remoteControlsEnabled = New Boolean(1) {}
        ' Upper bounds 7 and 3 give eight output slots and four input slots.
        remoteOutputsStatus = New Integer(7) {}
        remoteInputsStatus = New Integer(3) {}

        InitializeComponent()
    End Sub

#End Region

#Region " Members "

    ''' <summary>
    ''' These properties expose the form's state directly as fields. None of the setters refreshes a
    ''' control, so assigning ProductId or CustomerText changes the selection without updating the
    ''' buttons that show it.
    ''' </summary>
    Public ReadOnly Property Agency() As String
        Get
            Return agencyName
        End Get
    End Property

    Public Property Workstation() As String
        Get
            Return workstationName
        End Get
        Set(ByVal value As String)
            workstationName = value
        End Set
    End Property

    Public ReadOnly Property StorageMode() As Integer
        Get
            Return jobStorageMode
        End Get
    End Property

    Public ReadOnly Property CurrentStorageMode() As Integer
        Get
            Return currentStorage
        End Get
    End Property

    Public Property CurrentPmu() As Decimal
        Get
            Return scalePmu
        End Get
        Set(ByVal value As Decimal)
            scalePmu = value
        End Set
    End Property

    Public Property CurrentPieces() As Integer
        Get
            Return scalePieces
        End Get
        Set(ByVal value As Integer)
            scalePieces = value
        End Set
    End Property

    Public ReadOnly Property CurrentGross() As Decimal
        Get
            Return scaleGross
        End Get
    End Property

    Public ReadOnly Property CurrentTare() As Decimal
        Get
            Return scaleTare
        End Get
    End Property

    Public ReadOnly Property CurrentNet() As Decimal
        Get
            Return scaleNet
        End Get
    End Property

    Public ReadOnly Property CurrentStable() As Boolean
        Get
            Return scaleStable
        End Get
    End Property

    Public ReadOnly Property Separator() As String
        Get
            Return currentSeparator
        End Get
    End Property

    Public ReadOnly Property CurrentDecimals() As Integer
        Get
            Return numDecimals
        End Get
    End Property

    Public ReadOnly Property CurrentMinWeight() As Decimal
        Get
            ' Reads the minimum weight of the scale currently selected, so switching currentScale
            ' changes the result without any assignment.
            Return scaleMinWeight(currentScale)
        End Get
    End Property

    Public ReadOnly Property SampleStatus() As Integer
        Get
            ' The command in progress overrides the stored sample state. Codes 8, 9, 11 and 12
            ' report 1 and code 10 reports 2. For example, commandStatus(currentScale) = 10
            ' returns 2 even if scaleSampleStatus is 0. Any other code falls through to
            ' scaleSampleStatus.
            Select Case commandStatus(currentScale)
                Case 8, 9, 11, 12
                    Return 1
                Case 10
                    Return 2
                Case Else
                    Return scaleSampleStatus
            End Select
        End Get
    End Property

    Public Property StoreProcedure() As Integer
        Get
            Return storeWeightStatus
        End Get
        Set(ByVal value As Integer)
            ' Setting 0 also sets the current scale's command status to 5 before the value is
            ' stored. Other values only update storeWeightStatus.
            Select Case value
                Case 0
                    commandStatus(currentScale) = 5
            End Select
            storeWeightStatus = value
        End Set
    End Property

    Public ReadOnly Property PackageTolerStatus() As Integer
        Get
            Return lastPackage.tolerStatus
        End Get
    End Property

    Public ReadOnly Property ProductNotSelected() As Boolean
        Get
            ' A product counts as selected if any of id, code or name is set. A temporary product
            ' typed by name alone (id 0) therefore makes this False.
            If lastProduct.id = 0 And lastProduct.code = String.Empty And lastProduct.name = String.Empty Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Public Property ProductId() As Integer
        Get
            Return lastProduct.id
        End Get
        Set(ByVal value As Integer)
            lastProduct.id = value
        End Set
    End Property

    Public Property ProductCode() As String
        Get
            Return lastProduct.code
        End Get
        Set(ByVal value As String)
            lastProduct.code = value
        End Set
    End Property

    Public Property ProductText() As String
        Get
            Return lastProduct.name
        End Get
        Set(ByVal value As String)
            lastProduct.name = value
        End Set
    End Property

    Public ReadOnly Property CategoryText() As String
        Get
            Return lastProduct.category
        End Get
    End Property

    Public Property ProductDescriptions() As String
        Get
            Return lastProduct.descriptions
        End Get
        Set(ByVal value As String)
            lastProduct.descriptions = value
        End Set
    End Property

    Public Property CustomerId() As Integer
        Get
            Return lastCustomer.id
        End Get
        Set(ByVal value As Integer)
            lastCustomer.id = value
        End Set
    End Property

    Public Property CustomerText() As String
        Get
            Return lastCustomer.name
        End Get
        Set(ByVal value As String)
            lastCustomer.name = value
        End Set
    End Property

    Public Property SupplierId() As Integer
        Get
            Return lastSupplier.id
        End Get
        Set(ByVal value As Integer)
            lastSupplier.id = value
        End Set
    End Property

    Public Property SupplierText() As String
        Get
            Return lastSupplier.name
        End Get
        Set(ByVal value As String)
            lastSupplier.name = value
        End Set
    End Property

    Public Property PackageId() As Integer
        Get
            Return lastPackage.id
        End Get
        Set(ByVal value As Integer)
            lastPackage.id = value
        End Set
    End Property

    Public Property PackageText() As String
        Get
            Return lastPackage.name
        End Get
        Set(ByVal value As String)
            lastPackage.name = value
        End Set
    End Property

    ''' <summary>
    ''' lastOrder decides whether SelectJob preselects a job and whether SelectProduct filters by
    ''' currentStorage instead of jobStorageMode. Changing it here affects both.
    ''' </summary>
    Public Property OrderText() As String
        Get
            Return lastOrder
        End Get
        Set(ByVal value As String)
            lastOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike SelectBatch, this setter stores the value untrimmed.
    ''' </summary>
    Public Property BatchText() As String
        Get
            Return lastBatch
        End Get
        Set(ByVal value As String)
            lastBatch = value
        End Set
    End Property

    Public Property DdtText() As String
        Get
            Return lastDdt
        End Get
        Set(ByVal value As String)
            lastDdt = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return lastNotes
        End Get
        Set(ByVal value As String)
            lastNotes = value
        End Set
    End Property

    ''' <summary>
    ''' The admin flag is also forced to True when FillTransactionsAtStart fails, so IsAdministrator
    ''' can be True without an administrator having logged in.
    ''' </summary>
    Public ReadOnly Property OperatorName() As String
        Get
            Return currentOperator.name
        End Get
    End Property

    Public ReadOnly Property IsAdministrator() As Boolean
        Get
            Return currentOperator.admin
        End Get
    End Property

    Public ReadOnly Property CurrentUserEditAllow() As Boolean
        Get
            Return userEditAllow
        End Get
    End Property

    Public ReadOnly Property SoundEnabled() As Boolean
        Get
            Return audioEnabled
        End Get
    End Property

    Public ReadOnly Property TouchEnabled() As Boolean
        Get
            Return touchKeyboard
        End Get
    End Property

    ''' <summary>
    ''' These return custom description labels held in fields. This file never assigns those fields.
    ''' </summary>
    Public ReadOnly Property CUSTOM_DESCRIPTION_JOB() As String
        Get
            Return customDescriptionJob
        End Get
    End Property
    Public ReadOnly Property CUSTOM_DESCRIPTION_BATCH() As String
        Get
            Return customDescriptionBatch
        End Get
    End Property
    Public ReadOnly Property CUSTOM_DESCRIPTION_DDT() As String
        Get
            Return customDescriptionDdt
        End Get
    End Property

#End Region

#Region " Form Events "

    ''' <summary>
    ''' The connections are stopped and remote access is turned off on every close. User settings
    ''' are saved only when the user closes the form, so closes from other causes leave the stored
    ''' values as they were.
    ''' </summary>
    Private Sub FormMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Set the application state
        Me.Cursor = Cursors.WaitCursor
        ' Close the serial Port 
        StopConnection()
        ' Set the remote controller access status
        remoteControlsEnabled(0) = False
        remoteControlsEnabled(1) = False
        ' Save user settings
        If e.CloseReason = CloseReason.UserClosing Then
            ' A minimized state is not stored, so the next start restores the last normal or
            ' maximized state instead of opening minimized.
            If WindowState <> FormWindowState.Minimized Then
                My.Settings.WindowState_Local = WindowState
            End If
            ' LastStorage may also have been changed in memory by SelectJob. This Save call writes
            ' both values to disk.
            My.Settings.InputScaleSelected_Local = currentScale
            My.Settings.LastStorage = currentStorage
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Settings and required-field flags are loaded before the controls, connections and remote
    ''' controls are started. The database is initialised before the transaction tables are filled,
    ''' and the printer is set up last.
    ''' </summary>
    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Load general settings
        LoadGeneralSettings()

        ' Select no operator
        DeselectOperator()

        ' Set required fields
        SetRequiredFields()

        ' Start the touch screen buttons
        StartUpControls()

        ' Open the first serial port
        StartConnection()

        ' Set the target status
        SetTargetStatus()

        ' Open form for remote control
        StartRemoteControls()

        ' Show the scale's name and the switch button as the scale count allows
        UpdateScaleControls()

        ' Open the barcode scanner port
        InitializeBarcode()

        ' Initialize database
        InitializeDatabase()

        ' Fill the transactions table
        FillTransactionsAtStart()

        ' Initialize printer
        InitializePrinter()
    End Sub

    ''' <summary>
    ''' Delegates to a new DatabaseManager, passing the form's DataSetMain.
    ''' </summary>
    Private Sub InitializeDatabase()
        ' Initialize database
        Dim databaseManager As New DatabaseManager()
        databaseManager.InitializeDatabase(DataSetMain)
    End Sub

    ''' <summary>
    ''' Reapplies the transaction filter before reloading DataSetMain.Transactions. Any exception is
    ''' only shown as a message for 5000 ms and is not rethrown.
    ''' </summary>
    Public Sub FillTransactions()
        ' Fill the transactions table
        Try
            SetTransactionsFilter()
            TransactionsTableAdapter.Fill(DataSetMain.Transactions)
        Catch ex As Exception
            ShowMessage(ex.Message, True, 5000, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once at startup. It loads rows through FillNullStorages into a separate, private
    ''' DataSetMain, so the bound main table is untouched while those rows are edited. It then
    ''' refills the main table and clears the product selection.
    ''' </summary>
    Private Sub FillTransactionsAtStart()
        ' Fill the transactions table
        Try
            Dim dsTransactions As New DataSetMain
            Dim bsTransactions As New BindingSource(dsTransactions, dsTransactions.Transactions.TableName)

            ' Set the filter
            bsTransactions.Filter = UtilityFunctions.AgencyFilter

            ' Fill the transactions
            TransactionsTableAdapter.FillNullStorages(dsTransactions.Transactions)
            ' Only rows passing UtilityFunctions.AgencyFilter are visited. Rows outside the filter
            ' are loaded but not modified, so Update writes nothing for them. If no row passes, no
            ' update is sent.
            If bsTransactions.Count > 0 Then
                ' Set the storage of each transaction
                For Each drv As DataRowView In bsTransactions
                    drv("Storage") = 0
                Next
                ' Commits the pending edit on the current row before Update reads the row states.
                bsTransactions.EndEdit()
                TransactionsTableAdapter.Update(dsTransactions.Transactions)
            End If

            ' Load the lines associated to the current recipes
            SetTransactionsFilter()
            ' Loads the main table only after the storage updates have been written, so it
            ' reflects the values just saved.
            TransactionsTableAdapter.Fill(DataSetMain.Transactions)

            ' Release all selected products
            DeselectProduct()
        Catch ex As Exception
            ' On any failure the controls are disabled and the operator is flagged as admin before
            ' the message is shown. The product is then not deselected, because DeselectProduct is
            ' skipped.
            DisableControls()
            currentOperator.admin = True
            ShowMessage(ex.Message, True, 5000, True)
        End Try
    End Sub

#End Region

#Region " Property  "

    ''' <summary>
    ''' These flags are copies taken by SetRequiredFields during Load. Later changes to My.Settings
    ''' are not reflected until SetRequiredFields runs again.
    ''' </summary>
    Public ReadOnly Property RequiredFieldProduct() As Boolean
        Get
            Return requiredProduct
        End Get
    End Property

    Public ReadOnly Property RequiredFieldCustomer() As Boolean
        Get
            Return requiredCustomer
        End Get
    End Property

    Public ReadOnly Property RequiredFieldSupplier() As Boolean
        Get
            Return requiredSupplier
        End Get
    End Property

    Public ReadOnly Property RequiredFieldPackege() As Boolean
        Get
            Return requiredPackage
        End Get
    End Property

    Public ReadOnly Property RequiredFieldBatch() As Boolean
        Get
            Return requiredBatch
        End Get
    End Property

    Public ReadOnly Property RequiredFieldDdt() As Boolean
        Get
            Return requiredDdt
        End Get
    End Property

    Public ReadOnly Property RequiredFieldNote() As Boolean
        Get
            Return requiredNote
        End Get
    End Property

#End Region

#Region " Select Entities "

    ''' <summary>
    ''' Copies the seven required-field settings into fields once, so the RequiredField properties
    ''' read these cached values rather than My.Settings.
    ''' </summary>
    Private Sub SetRequiredFields()
        requiredProduct = My.Settings.RequiredProduct
        requiredCustomer = My.Settings.RequiredCustomer
        requiredSupplier = My.Settings.RequiredSupplier
        requiredPackage = My.Settings.RequiredPackage
        requiredBatch = My.Settings.RequiredBatch
        requiredDdt = My.Settings.RequiredDdt
        requiredNote = My.Settings.RequiredNote
    End Sub

    ''' <summary>
    ''' Grows the dialog from 700x500 in steps of 100x50 while both sides stay more than 100 pixels
    ''' smaller than the main form. For a 1280x800 main form it stops at 1100x700, because the next
    ''' check, 700+100 &lt; 800, fails.
    ''' </summary>
    Private Sub OpenWeights()
        Dim formTransaction As New FormTransactions With {.Size = New Size(700, 500)}

        While formTransaction.Width + 100 < Size.Width And formTransaction.Height + 100 < Size.Height
            formTransaction.Width += 100
            formTransaction.Height += 50
        End While

        UtilityFunctions.OpenDialogBackground(formTransaction, Size, Location)

    End Sub

    Private Sub OpenProducts()
        Dim formProducts As New FormProducts With {.Size = New Size(800, 550)}
        Dim maxSize As Size = New Size(1100, 850)

        ' Caps the 1100x850 limit to the main form's size minus 100 in width and 50 in height. For
        ' a 1024x768 main form the limit becomes 924x718.
        If maxSize.Width + 100 > Me.Width Then maxSize.Width = Me.Width - 100
        If maxSize.Height + 50 > Me.Height Then maxSize.Height = Me.Height - 50

        ' Grows from 800x550 by 100x50 steps while both sides stay under the limit. With the
        ' 924x718 limit from the example, one step gives 900x600, then 1000 < 924 fails and the
        ' loop stops.
        While formProducts.Width + 100 < maxSize.Width And formProducts.Height + 50 < maxSize.Height
            formProducts.Width += 100
            formProducts.Height += 50
        End While

        ' Filter by selected storage
        formProducts.StorageMode = jobStorageMode
        ' False opens the products archive for browsing and editing. SelectProduct opens the same
        ' form with True to pick a product.
        formProducts.OpenInSelectionMode = False

        UtilityFunctions.OpenDialogBackground(formProducts, Size, Location)

    End Sub

    ''' <summary>
    ''' Opens the packages archive for browsing rather than selection. The current package is not
    ''' touched.
    ''' </summary>
    Private Sub OpenPackages()
        Dim formPackages As New FormPackages With {.OpenInSelectionMode = False}

        UtilityFunctions.OpenDialogBackground(formPackages, Size, Location)

    End Sub

    ''' <summary>
    ''' Opens the customers archive for browsing rather than selection. No customer or supplier
    ''' selection is changed here.
    ''' </summary>
    Private Sub OpenCustomers()
        Dim formCustomers As New FormCustomers With {.OpenInSelectionMode = False}

        UtilityFunctions.OpenDialogBackground(formCustomers, Size, Location)

    End Sub

    ''' <summary>
    ''' Shows the job dialog, either to create a new job or to choose an existing one, and on OK
    ''' updates lastOrder, currentStorage and the transaction filter.
    ''' </summary>
    Private Sub SelectJob(ByVal newJob As Boolean)
        ' Set the main job
        Dim FormJob As New FormJob With {.NewJob = newJob}

        ' The current job is preselected only when choosing an existing job. A new job always
        ' starts from an empty selection.
        If Not newJob And lastOrder <> String.Empty Then
            FormJob.SelectedJob = lastOrder
        Else
            FormJob.SelectedJob = String.Empty
        End If

        ' Filter by selected storage
        If jobStorageMode = 2 Then
            ' Storage mode 2 uses the last storage the user picked instead of a fixed mode.
            FormJob.StorageMode = My.Settings.LastStorage
        Else
            FormJob.StorageMode = jobStorageMode
        End If

        ' Main job selection 
        UtilityFunctions.OpenDialogBackground(FormJob, Size, Location)
        ' Cancelling leaves lastOrder, currentStorage and the filter as they were.
        If FormJob.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Set the current selected job
            If FormJob.NewJob Then
                lastOrder = FormJob.TxbJob.Text
            Else
                ' Assumes the jobs binding source has a current row when OK is returned on an
                ' existing job.
                Dim drv As DataRowView = CType(FormJob.JobsBindingSource.Current, DataRowView)
                lastOrder = drv("Job").ToString
            End If

            ' Set the last selected storage
            currentStorage = FormJob.StorageMode
            ' Updates the setting only in memory. It is written to disk by the Save call in
            ' FormClosing.
            My.Settings.LastStorage = currentStorage

            ' Update the transaction filter
            SetTransactionsFilter()
            UpdateJobControls()
        End If

    End Sub

    ''' <summary>
    ''' Sizes the products dialog like OpenProducts, opens it in selection mode, and on OK replaces
    ''' lastProduct with either the typed temporary name or the chosen row.
    ''' </summary>
    Private Sub SelectProduct()

        ' Set the main product
        Dim formProducts As New FormProducts With {.Size = New Size(800, 550)}
        Dim maxSize As Size = New Size(1100, 850)

        If maxSize.Width + 100 > Me.Width Then maxSize.Width = Me.Width - 100
        If maxSize.Height + 50 > Me.Height Then maxSize.Height = Me.Height - 50

        While formProducts.Width + 100 < maxSize.Width And formProducts.Height + 50 < maxSize.Height
            formProducts.Width += 100
            formProducts.Height += 50
        End While

        ' Filter by selected storage 
        If lastOrder <> String.Empty Then
            ' With a job selected, products are filtered by that job's storage. Otherwise the
            ' configured storage mode is used.
            formProducts.StorageMode = currentStorage
        Else
            formProducts.StorageMode = jobStorageMode
        End If
        formProducts.OpenInSelectionMode = True
        ' Preselects the current product by id. A temporary product has no id, so its name is
        ' placed in the temporary text box instead.
        If lastProduct.id > 0 Then
            formProducts.CurrentId = lastProduct.id
        Else
            formProducts.TxbTemporaryItem.Text = lastProduct.name
        End If

        ' Main product selection 
        UtilityFunctions.OpenDialogBackground(formProducts, Size, Location)
        ' On OK every product field is cleared before the new values are set. This is needed
        ' because SetProduct skips null columns and would otherwise keep old values. Unlike
        ' DeselectProduct, this clearing does not reset the scale PMU or the linked customer and
        ' supplier.
        If formProducts.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Set current product to null
            BtnProduct.BackgroundImage = Nothing
            lastProduct.id = 0
            lastProduct.code = String.Empty
            lastProduct.name = String.Empty
            lastProduct.pmu = 0
            lastProduct.barcode = String.Empty
            lastProduct.category = String.Empty
            lastProduct.customerId = 0
            lastProduct.supplierId = 0
            lastProduct.descriptions = String.Empty
            lastProduct.stock = 0
            lastProduct.labelPath = String.Empty
            lastProduct.logo = Nothing

            ' Rest to avoid access coonflict on image
            UtilityFunctions.CoffeeBreak(200)

            ' Set the current selected product
            Dim temporaryText As String = formProducts.TxbTemporaryItem.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
            ' Typed text takes priority over the grid selection, and only spaces are trimmed. If
            ' the text is empty and no row is current, the product stays cleared.
            If temporaryText <> String.Empty Then
                lastProduct.name = temporaryText
            ElseIf formProducts.CurrentBindingSource.Position >= 0 Then
                Dim drv As DataRowView = CType(formProducts.CurrentBindingSource.Current, DataRowView)
                SetProduct(drv)
            End If
            ' SetProduct refreshes only the job controls, so the product controls are refreshed
            ' here.
            UpdateProductControls()
        End If

    End Sub

    ''' <summary>
    ''' Copies one product row into lastProduct. It then applies the product's PMU and loads its
    ''' linked customer and supplier. Null columns are skipped and keep whatever value the field
    ''' had, so callers clear lastProduct first.
    ''' </summary>
    Private Sub SetProduct(ByVal record As DataRowView)
        ' Set the current product from selection record
        lastProduct.id = CInt(record("ID"))
        lastProduct.code = record("Code").ToString
        lastProduct.name = record("Name").ToString
        Dim columnValue As Object = record("Pmu")
        ' The column is read twice, once for the null test and once for the conversion.
        If columnValue IsNot DBNull.Value Then lastProduct.pmu = CDec(record("Pmu"))
        lastProduct.barcode = record("Barcode").ToString
        lastProduct.category = record("Category").ToString
        columnValue = record("CustomerId")
        If columnValue IsNot DBNull.Value Then lastProduct.customerId = CInt(columnValue)
        columnValue = record("SupplierId")
        If columnValue IsNot DBNull.Value Then lastProduct.supplierId = CInt(columnValue)
        lastProduct.descriptions = record("Notes").ToString
        columnValue = record("StockWgt")
        If columnValue IsNot DBNull.Value Then lastProduct.stock = CDec(columnValue)
        lastProduct.labelPath = record("Label").ToString

        ' Set the logo
        columnValue = record("Image")
        ' A null image leaves logo unchanged, which is Nothing after the caller's clearing.
        If columnValue IsNot DBNull.Value Then
            ' Ensure memory is available
            GC.Collect()
            GC.WaitForPendingFinalizers()
            ' The image bytes are wrapped in a memory stream for LoadBitmapCopy. If decoding
            ' fails, a message is shown for 3000 ms and the logo keeps its previous value.
            Dim dbImage() As Byte = CType(columnValue, Byte())
            Using imageStream As New IO.MemoryStream(dbImage, 0, dbImage.Length)
                Try
                    lastProduct.logo = LoadBitmapCopy(imageStream)
                Catch ex As Exception
                    ShowMessage(ex.Message, True, 3000, False)
                End Try
            End Using
        End If

        ' Set the product pmu
        If lastProduct.pmu > 0 Then
            ' A product without a positive PMU does not change the scale PMU. It only resets
            ' pmuUpdating.
            SetPmu(lastProduct.pmu)
        Else
            pmuUpdating = 0
        End If

        ' Set the current customer 
        If lastProduct.customerId > 0 Then
            ' Customer and supplier are both looked up with the same LoadCustomer call. If no row
            ' is found, the current customer is kept. A non-empty city is appended in brackets, so
            ' name "Alpha" and city "Town" give "Alpha (Town)".
            Dim drv As DataRowView = My.Forms.FormCustomers.LoadCustomer(lastProduct.customerId)
            If drv IsNot Nothing Then
                lastCustomer.id = CInt(drv("ID"))
                lastCustomer.name = drv("Name").ToString
                ' Set the current city
                Dim city As String = drv("City").ToString
                If city <> String.Empty Then lastCustomer.name += " (" + city + ")"
            End If
        End If

        ' Set the current supplier 
        If lastProduct.supplierId > 0 Then
            Dim drv As DataRowView = My.Forms.FormCustomers.LoadCustomer(lastProduct.supplierId)
            If drv IsNot Nothing Then
                lastSupplier.id = CInt(drv("ID"))
                lastSupplier.name = drv("Name").ToString
                ' Set the current city
                Dim city As String = drv("City").ToString
                If city <> String.Empty Then lastSupplier.name += " (" + city + ")"
            End If
        End If

        ' Update the controls
        UpdateJobControls()
    End Sub

    ''' <summary>
    ''' Resets the scale PMU only when it is positive and equal to this product's PMU. It deselects
    ''' the customer or supplier only when they are the ones linked to this product, so manually
    ''' chosen ones are kept. These checks read lastProduct, so they must run before the fields are
    ''' cleared.
    ''' </summary>
    Private Sub DeselectProduct()

        ' Set the pmu to zero
        If scalePmu > 0 And lastProduct.pmu = scalePmu Then SetPmu(0)

        ' Deselect the current customer associated to this product
        If lastProduct.customerId > 0 And lastProduct.customerId = lastCustomer.id Then
            DeselectCustomer()
        End If

        ' Deselect the current supplier associated to this product
        If lastProduct.supplierId > 0 And lastProduct.supplierId = lastSupplier.id Then
            DeselectSupplier()
        End If

        ' Set current product to null
        lastProduct.id = 0
        lastProduct.code = String.Empty
        lastProduct.name = String.Empty
        lastProduct.pmu = 0
        lastProduct.barcode = String.Empty
        lastProduct.category = String.Empty
        lastProduct.customerId = 0
        lastProduct.supplierId = 0
        lastProduct.descriptions = String.Empty
        lastProduct.stock = 0
        lastProduct.labelPath = String.Empty
        lastProduct.logo = Nothing

        ' Update the controls
        UpdateProductControls()
    End Sub

    ''' <summary>
    ''' Opens the customer/supplier archive in selection mode. The starting archive is chosen from
    ''' what is already set, and on OK the result goes into the customer or supplier slot.
    ''' </summary>
    Private Sub SelectCustomer()

        ' Set the main customer
        Dim formCustomers As New FormCustomers With {.OpenInSelectionMode = True}
        ' With no customer set, the supplier archive opens only when suppliers are required and
        ' customers are not. For example, RequiredCustomer False and RequiredSupplier True opens
        ' SUPPLIER, and every other combination opens CUSTOMER.
        If lastCustomer.id = 0 And lastCustomer.name = String.Empty Then
            If Not requiredCustomer And requiredSupplier Then
                formCustomers.SelectedArchive = SUPPLIER
            Else
                formCustomers.SelectedArchive = CUSTOMER
            End If
        ElseIf lastSupplier.id = 0 And lastSupplier.name = String.Empty Then
            ' A customer is set but no supplier is, so the dialog opens on suppliers to fill the
            ' missing slot.
            formCustomers.SelectedArchive = SUPPLIER
        ElseIf lastCustomer.id > 0 Then
            formCustomers.SelectedArchive = CUSTOMER
            formCustomers.CurrentId = lastCustomer.id
        ElseIf lastCustomer.name <> String.Empty Then
            formCustomers.SelectedArchive = CUSTOMER
            formCustomers.TxbTemporaryItem.Text = lastCustomer.name
        ElseIf lastSupplier.id > 0 Then
            formCustomers.SelectedArchive = SUPPLIER
            formCustomers.CurrentId = lastSupplier.id
        ElseIf lastSupplier.name <> String.Empty Then
            formCustomers.SelectedArchive = SUPPLIER
            formCustomers.TxbTemporaryItem.Text = lastSupplier.name
        End If

        ' Main customer selection 
        UtilityFunctions.OpenDialogBackground(formCustomers, Size, Location)
        ' Cancelling leaves both the customer and supplier selections unchanged.
        If formCustomers.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim selectedArchive As Integer = formCustomers.SelectedArchive
            Dim selectedCustomer As New customerDataList With {.id = 0, .name = String.Empty}

            ' Set the current item
            Dim temporaryText As String = formCustomers.TxbTemporaryItem.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
            ' Typed text wins over the grid row and becomes a temporary entry with id 0. If there
            ' is neither text nor a current row, id 0 and an empty name are stored, which clears
            ' the chosen slot.
            If temporaryText <> String.Empty Then
                ' Set the temporary customer
                selectedCustomer.name = temporaryText
            ElseIf formCustomers.CurrentBindingSource.Position >= 0 Then
                ' Set the selected customer
                Dim drv As DataRowView = CType(formCustomers.CurrentBindingSource.Current, DataRowView)
                selectedCustomer.id = CInt(drv("ID"))
                selectedCustomer.name = drv("Name").ToString
                ' Set current city
                temporaryText = drv("City").ToString
                If temporaryText <> String.Empty Then selectedCustomer.name += " (" + temporaryText + ")"
                Dim columnValue As Object = drv("C/S")
                If columnValue IsNot DBNull.Value Then
                    ' A non-null C/S column on the row overrides the archive shown in the dialog,
                    ' so a row decides by itself whether it is stored as customer or supplier.
                    selectedArchive = CInt(columnValue)
                End If
            End If

            ' Set the current customer
            If selectedArchive = CUSTOMER Then
                ' Any archive value other than CUSTOMER is stored as the supplier.
                lastCustomer.id = selectedCustomer.id
                lastCustomer.name = selectedCustomer.name
            Else
                lastSupplier.id = selectedCustomer.id
                lastSupplier.name = selectedCustomer.name
            End If

            ' Update the controls
            UpdateJobControls()
        End If
    End Sub

    ''' <summary>
    ''' Clears only the customer slot and refreshes the job controls. The product's customerId link
    ''' is left as it is.
    ''' </summary>
    Private Sub DeselectCustomer()
        ' Deselect the current customer 
        lastCustomer.id = 0
        lastCustomer.name = String.Empty
        UpdateJobControls()
    End Sub

    ''' <summary>
    ''' Clears only the supplier slot and refreshes the job controls. The product's supplierId link
    ''' is left as it is.
    ''' </summary>
    Private Sub DeselectSupplier()
        ' Deselect the current supplier 
        lastSupplier.id = 0
        lastSupplier.name = String.Empty
        UpdateJobControls()
    End Sub

    ''' <summary>
    ''' Opens the packages archive in selection mode. On OK it rebuilds lastPackage, applies its
    ''' tare, and replaces the product with the package's linked product when one exists.
    ''' </summary>
    Private Sub SelectPackage()

        ' Set the main package
        Dim formPackages As New FormPackages With {.OpenInSelectionMode = True}

        ' Preselects the current package by id. A temporary package has no id, so its name is
        ' placed in the temporary text box instead.
        If lastPackage.id > 0 Then
            formPackages.CurrentId = lastPackage.id
        Else
            formPackages.TxbTemporaryItem.Text = lastPackage.name
        End If

        ' Main package selection 
        UtilityFunctions.OpenDialogBackground(formPackages, Size, Location)
        ' All package fields are cleared first because null columns below are skipped. targetMode
        ' restarts at 2 here, while DeselectPackage sets it to 0.
        If formPackages.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Set current package to null
            lastPackage.id = 0
            lastPackage.name = String.Empty
            lastPackage.tare = 0
            lastPackage.target = 0
            lastPackage.targetMode = 2
            lastPackage.minTolerance = 0
            lastPackage.maxTolerance = 0
            lastPackage.percent = 0
            lastPackage.productId = 0
            lastPackage.tolerStatus = 0

            ' Set the current item
            Dim temporaryText As String = formPackages.TxbTemporaryItem.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
            ' Typed text takes priority and gives a temporary package with no tare, target or
            ' linked product.
            If temporaryText <> String.Empty Then
                ' Set the temporary package
                lastPackage.name = temporaryText
            ElseIf formPackages.CurrentBindingSource.Position >= 0 Then
                ' Set the current package
                Dim drv As DataRowView = CType(formPackages.CurrentBindingSource.Current, DataRowView)
                lastPackage.id = CInt(drv("ID"))
                lastPackage.name = drv("Name").ToString
                Dim columnValue As Object = drv("Tare")
                If columnValue IsNot DBNull.Value Then lastPackage.tare = CDec(drv("Tare"))
                columnValue = drv("Target")
                If columnValue IsNot DBNull.Value Then lastPackage.target = CDec(drv("Target"))
                columnValue = drv("TargetMode")
                If columnValue IsNot DBNull.Value Then lastPackage.targetMode = CInt(columnValue)
                columnValue = drv("ToleranceMin")
                If columnValue IsNot DBNull.Value Then lastPackage.minTolerance = CDec(columnValue)
                columnValue = drv("ToleranceMax")
                If columnValue IsNot DBNull.Value Then lastPackage.maxTolerance = CDec(columnValue)
                columnValue = drv("TolerPercent")
                If columnValue IsNot DBNull.Value Then lastPackage.percent = CDec(columnValue)
                columnValue = drv("ProductId")
                If columnValue IsNot DBNull.Value Then lastPackage.productId = CInt(columnValue)
            End If

            ' Set the package tare
            If lastPackage.tare > 0 Then SetTare(lastPackage.tare)

            ' Set the package product
            If lastPackage.productId > 0 Then
                ' If the linked product is found, the current product is deselected first, which
                ' may reset the PMU and the linked customer or supplier, and is then replaced. If
                ' no row is found, the current product stays.
                Dim drv As DataRowView = My.Forms.FormProducts.LoadProduct(lastPackage.productId)
                If drv IsNot Nothing Then
                    ' Set the current product
                    DeselectProduct()
                    SetProduct(drv)
                    UpdateProductControls()
                End If
            End If

            ' Update the controls
            UpdateJobControls()
        End If
    End Sub

    ''' <summary>
    ''' Resets the scale tare only when it is positive and matches this package's tare, so a tare
    ''' set another way is kept. It deselects the product only when it is the package's linked
    ''' product.
    ''' </summary>
    Private Sub DeselectPackage()

        If scaleTare > 0 And lastPackage.tare = scaleTare Then ResetTare()

        ' Deselect the current product associated to this package
        If lastPackage.productId > 0 And lastPackage.productId = lastProduct.id Then
            ' Must run before productId is cleared below, because the check reads it.
            DeselectProduct()
        End If

        ' Set current package to null
        lastPackage.id = 0
        lastPackage.name = String.Empty
        lastPackage.productId = 0
        lastPackage.tare = 0
        lastPackage.target = 0
        lastPackage.targetMode = 0
        lastPackage.percent = 0
        lastPackage.minTolerance = 0
        lastPackage.maxTolerance = 0
        lastPackage.tolerStatus = 0

        ' Update the controls
        UpdateJobControls()
    End Sub

    ''' <summary>
    ''' Shows the batch dialog just below the batch button with a plain ShowDialog, instead of the
    ''' centred background dialog used elsewhere.
    ''' </summary>
    Private Sub SelectBatch()

        ' Set the batch
        Dim FormBatch As New FormBatch
        FormBatch.TxbBatch.Text = lastBatch

        ' Set the form position
        Dim currentScreen As Screen = Screen.FromControl(Me)
        ' PointToClient of the screen origin equals the screen's left edge minus the button's
        ' screen X, so x reduces to buttonX + buttonWidth/2 - formWidth/3. A button at 400 with
        ' width 120 and a form of width 300 gives 400+60-100 = 360. CInt rounds halves to even, so
        ' 121/2 gives 60.
        Dim x As Integer = currentScreen.Bounds.Left - BtnBatch.PointToClient(currentScreen.Bounds.Location).X + CInt(BtnBatch.Width / 2) - CInt(FormBatch.Width / 3)
        Dim y As Integer = currentScreen.Bounds.Top - BtnBatch.PointToClient(currentScreen.Bounds.Location).Y + BtnBatch.Height
        FormBatch.Location = New Point(x, y)

        ' Batch selection 
        FormBatch.ShowDialog()
        ' On OK only spaces are trimmed from the typed batch. An empty result is stored as an
        ' empty batch.
        If FormBatch.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Set the current batch
            lastBatch = FormBatch.TxbBatch.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
            ' Update the controls
            UpdateJobControls()
        End If

    End Sub

#End Region

End Class
