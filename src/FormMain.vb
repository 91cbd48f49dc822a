' Declares the state of the application's main window: settings that can be changed from the setup
' screen, the values used to build a transaction record, and the binding sources used for database
' synchronisation. It also holds connection and command state for up to two serial or network
' scale links, the scale command strings, and the remote LED and input codes. The label-printing
' settings and the designer-created controls follow. The numeric constants fall into separate
' groups that reuse the same values, so each stored state should be compared only against the
' constants of its own group.
Imports System.Threading
Imports OnBarcode.Barcode.BarcodeScanner
Imports OnBarcode.Barcode.BarcodeScanner.Scanner
Imports OnBarcode.Barcode
Imports OnBarcode.Barcode.BarcodeReader
Imports OnBarcode.Barcode.BarcodeWriter
Imports OnBarcode.Barcode.BarcodeScanner.Scanner.CommandCode
Imports PC_Count.GlobalConstants
Imports System.IO.Ports
Imports System.Drawing.Text
Imports System.Management
Imports PC_Count.ScaleCommands.CommandsType

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    ' Implementa gestione Form principale
    Private ReadOnly APPLICATION_NAME As String

#Region "Costanti e variabili modificabili da maschera setup"
    Private numDecimals As Integer, storeWeightStatus As Integer, animationEnabled As Boolean,
            touchKeyboard As Boolean, agencyName As String, workstationName As String,
            userEditAllow As Boolean, pmuUpdateMode As Integer, pmuUpdating As Decimal,
            manualTransactionEnabled As Boolean, jobStorageMode As Integer, customDescriptionJob As String,
            customDescriptionBatch As String, customDescriptionDdt As String
    Private defaultDescrJob As String, defaultHeadNewJob As String, defaultHeadOpenJob As String,
            defaultDescrBatch As String, defaultHeadBatch As String, defaultDescrDdt As String, defaultHeadDdt As String
#End Region


#Region "Variabili utilizzate per costruire la tabella transactions"
    ''' <summary>
    ''' ReadOnly fixes only these references after construction. The members of the objects they
    ''' point to can still be updated, so the latest product, customer, operator and similar data
    ''' change through the objects rather than by reassigning these fields.
    ''' </summary>
    Private ReadOnly lastTransaction As transactionDataList, lastProduct As productDataList, lastPackage As packageDataList,
        lastCustomer As customerDataList, lastSupplier As customerDataList, currentOperator As operatorDataList
    ''' <summary>
    ''' Unlike the group above, these plain fields can be reassigned at any time. The String fields
    ''' are Nothing until they are first set.
    ''' </summary>
    Private currentStorage As Integer, lastOrder As String, lastBatch As String, lastDdt As String, lastNotes As String,
        requiredProduct As Boolean, requiredCustomer As Boolean, requiredSupplier As Boolean,
        requiredPackage As Boolean, requiredBatch As Boolean, requiredDdt As Boolean, requiredNote As Boolean
#End Region


#Region "Definizioni costanti sincronizzazione DB"
    Private fDbSync As FormDbSync
    ''' <summary>
    ''' Being ReadOnly, the array reference cannot be replaced after construction, but its
    ''' individual elements remain writable.
    ''' </summary>
    ReadOnly indexSyncRecord As Integer()
    Private pSyncBindingSource As BindingSource, cSyncBindingSource As BindingSource
    Private ReadOnly vSyncBindingSource As BindingSource
#End Region

    Private darkStyle As Boolean, audioEnabled As Boolean

#Region "Timer che gestisce gli eventi sulla scritta Message"
    Private currentBackColor As Color, currentBorderColor As Color, timeoutMessage As Integer
#End Region

    Private currentDockButton As Panel, mousePoint As Point, btnZeroSelected As Boolean

#Region "Costanti per stato connessione"
    ''' <summary>
    ''' SERIAL and NETWORK name a connection mode, and the others name a connection status. The
    ''' values repeat (SERIAL = DISCONNECTED = 0, NETWORK = CONNECTING = 1), so a value read from
    ''' connectionMode must not be tested against a status constant, or the reverse.
    ''' </summary>
    Private Const SERIAL As Integer = 0, NETWORK As Integer = 1, DISCONNECTED As Integer = 0,
            CONNECTING As Integer = 1, CONNECTED As Integer = 2, GETTING As Integer = 3
#End Region

#Region "Stato del timer principale"
    ''' <summary>
    ''' The main timer states are distinct, consecutive values from 0 to 13. The sample steps, from
    ''' INIT_SAMPLE to EXIT_SAMPLE, occupy 8 to 13.
    ''' </summary>
    Private Const GET_WEIGHT As Integer = 0, SET_ZERO As Integer = 1, SET_TARE As Integer = 2, SET_PMU As Integer = 3,
        SET_SCALE As Integer = 4, SET_WEIGHT As Integer = 5, GET_LAST_WEIGHT As Integer = 6, SYNC_DATABASE As Integer = 7,
        INIT_SAMPLE As Integer = 8, GET_SAMPLE As Integer = 9, WAIT_SAMPLE As Integer = 10, SET_SAMPLE As Integer = 11,
        END_SAMPLE As Integer = 12, EXIT_SAMPLE As Integer = 13
#End Region

#Region "Lista comandi per controllare bilancia"
    ''' <summary>
    ''' Each scale command is the command text framed between ChrW(2) and ChrW(4). For example,
    ''' CMD_WEIGHT is three characters: ChrW(2), "L" and ChrW(4).
    ''' </summary>
    Private Const CMD_WEIGHT As String = ChrW(2) & "L" & ChrW(4)
    Private Const CMD_ZERO As String = ChrW(2) & "Z" & ChrW(4)
    ''' <summary>
    ''' Tare and PMU are variables rather than Const, so they must be assigned at run time before
    ''' they are sent. Until then they are Nothing.
    ''' </summary>
    Private CMD_TARE As String, CMD_PMU As String
    Private Const CMD_SCALE As String = ChrW(2) & "BILX" & ChrW(4)
    Private Const CMD_STORE_WEIGHT As String = ChrW(2) & "P" & ChrW(4)
    Private Const CMD_LAST_WEIGHT As String = ChrW(2) & "M" & ChrW(4)
    ''' <summary>
    ''' Like CMD_TARE, the sample init, update and confirm commands are set at run time. Only close
    ''' and status are fixed here.
    ''' </summary>
    Private CMD_SAMPLE_INIT As String, CMD_SAMPLE_UPDATE As String, CMD_SAMPLE_CONFIRM As String
    Private Const CMD_SAMPLE_CLOSE As String = ChrW(2) & "SAMPLEE" & ChrW(4)
    Private Const CMD_SAMPLE_STATUS As String = ChrW(2) & "SAMPLES" & ChrW(4)
#End Region

#Region "Modalità di invio pc count ai dispositivi remoti (REMOTE_TRANSACTION_MODE)"
    ' nessuna transazione remota disponibile
    Private Const REMOTE_TRANSACTION_NONE As Integer = 0
    ' transazione remota invia solo dati a db input/output
    Private Const REMOTE_TRANSACTION_STORE_ONLY As Integer = 1
    ' transazione remota invia dati a db input/output e stampa
    Private Const REMOTE_TRANSACTION_STORE_AND_PRINT As Integer = 2
    ' transazione remota invia solo stampare su output
    Private Const REMOTE_TRANSACTION_PRINT_ONLY_OUTPUT As Integer = 3
    ' transazione remota invia solo stampare su input 
    Private Const REMOTE_TRANSACTION_PRINT_ONLY_INPUT As Integer = 4
#End Region

#Region "Variabili bilance e piani di lavoro"
    Private numScales As Integer, numPlatforms As Integer
    Private ReadOnly serialPort1 As SerialConnection, serialPort2 As SerialConnection,
            networkPort1 As NetworkConnection, networkPort2 As NetworkConnection
    ''' <summary>
    ''' These per-link arrays are ReadOnly references, so their length is decided when they are
    ''' created. Their elements stay writable for status updates.
    ''' </summary>
    Private ReadOnly connectionMode As Integer(), connectionStatus As Integer(), commandStatus As Integer(),
            connectionName As String(), lastProgressive As Integer(),
            storedProgressive As Integer(), lastFiscal As Integer(), scaleUm As Integer()
    Private scaleNet As Decimal, scaleTare As Decimal, scaleGross As Decimal, scalePmu As Decimal,
        scalePieces As Integer, scaleStable As Boolean
    ''' <summary>
    ''' umNet starts at -1 instead of the Integer default of 0.
    ''' </summary>
    Private umNet As Integer = -1, prevNet As String, targetPreviousTime As Date, remoteBlingingTime As Date
    Private currentScale As Integer, currentPlatform As Integer
    Private ReadOnly scaleModel As Integer(), zeroChecked As Boolean(), scaleName As String(), scaleMinWeight As Decimal()
    Private currentSeparator As String, remoteTransactionMode As Integer, remoteStoring As Boolean,
            scaleSampleStatus As Integer
    Private numChampions As Integer
#End Region

#Region "Stato dei led e dei controlli remoti in uscita"
    ''' <summary>
    ''' LED_LAST equals LED_YELLOW. A range from LED_RED to LED_LAST therefore covers the three
    ''' colour codes 0, 1 and 2, and leaves out LED_OFF, which is 3.
    ''' </summary>
    Private Const LED_RED As Integer = 0
    Private Const LED_GREEN As Integer = 1
    Private Const LED_YELLOW As Integer = 2
    Private Const LED_LAST As Integer = 2
    Private Const LED_OFF As Integer = 3
#End Region

#Region "Stato dei controlli remoti in ingresso"
    ''' <summary>
    ''' CONTROL_OFF, CONTROL_MODE_MANUAL and REMOTE_SENSOR are all 0. Likewise, CONTROL_ON,
    ''' CONTROL_MODE_AUTO and REMOTE_ACTIVE are all 1. Which meaning applies depends only on the
    ''' variable being tested.
    ''' </summary>
    Private Const CONTROL_OFF As Integer = 0
    Private Const CONTROL_ON As Integer = 1
    Private Const CONTROL_MODE_MANUAL As Integer = 0
    Private Const CONTROL_MODE_AUTO As Integer = 1
    Private Const REMOTE_SENSOR As Integer = 0
    Private Const REMOTE_ACTIVE As Integer = 1
    Private remoteControlsPort As String
#End Region

    Private ReadOnly remoteControlsEnabled As Boolean()
    Private remoteControlsInAutoMode As Integer
    Private remoteOutputsStatus As Integer(), remoteInputsStatus As Integer(),
            remoteControlsComunication As Integer
    ''' <summary>
    ''' A ReadOnly Boolean can be assigned only in its declaration or in a constructor. Otherwise it
    ''' keeps the default value False.
    ''' </summary>
    Private ReadOnly barcodeEnabled As Boolean


#Region "Variabili per LABELS"
    ''' <summary>
    ''' LABEL_PATH_GK contains a backslash, so it names a nested relative folder rather than a
    ''' single folder name.
    ''' </summary>
    Private Const LABEL_PATH_GK As String = "Zebra GK\68x80", LABEL_PATH_DEFAULT As String = "Default"
    Private printerLabel As String, printerDirectMode As Boolean, printerFormatsDirectory As String, printFormatFile As String,
            temporaryFormatFile As String, printerNumCopies As Integer, printerRequestCopies As Boolean,
            printerLogo As Image, printImages As Boolean
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring the controls WithEvents lets handler methods attach to their events through
    ''' Handles clauses, including data events from SerialPortBarcode.
    ''' </summary>
    Friend WithEvents BtnDeselectPackage As Button
    Friend WithEvents PnlButton1 As Panel
    Friend WithEvents SerialPortBarcode As IO.Ports.SerialPort
    Friend WithEvents BtnDeselectBatch As Button
    Friend WithEvents BtnDeselectDdt As Button
    Friend WithEvents BtnDeselectJob As Button
    Friend WithEvents TlpStore As TableLayoutPanel
    Friend WithEvents BtnStoreManual As Button
    Friend WithEvents LblStorageMode As Label
    Friend WithEvents TlpDeleteSearch As TableLayoutPanel
    Friend WithEvents PnlStorageMode As Panel
    Friend WithEvents BtnPrintFormat As Button

End Class
