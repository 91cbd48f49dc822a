''' <summary>
''' Holds the shared constants, data-record classes and enumerations used across the program: scale
''' selectors, party types, role labels, serial control characters, display placeholders and color
''' schemes, plus property bags for operators, products, customers, packages and transactions. None
''' of it runs logic; other code reads the constants and fills or reads the records. Being a Module,
''' every member is shared and can be named without the module prefix.
''' </summary>
Module GlobalConstants
  ''' <summary>
  ''' SCALE_ALL follows the two single scales, so it is 2.
  ''' </summary>
  Public Const SCALE_1 As Integer = 0
  Public Const SCALE_2 As Integer = 1
  Public Const SCALE_ALL As Integer = 2

  ''' <summary>
  ''' CUSTOMER and SUPPLIER reuse the values 0 and 1, so an Integer alone cannot tell them from
  ''' SCALE_1 and SCALE_2; the surrounding context decides which set applies.
  ''' </summary>
  Public Const CUSTOMER As Integer = 0
  Public Const SUPPLIER As Integer = 1

  Public Const BACK_DOOR As String = "<BACK_DOOR_PASSWORD>"

  ''' <summary>
  ''' Role labels are fixed Italian display text; operatorDataList keeps the role as the Boolean
  ''' admin, not as one of these strings.
  ''' </summary>
  Public Const ADMIN As String = "Amministratore"
  Public Const USER As String = "Utente"

  ''' <summary>
  ''' Angle-bracketed Italian placeholder texts for a "none" entry and a "default" entry.
  ''' </summary>
  Public Const STR_NESSUNO As String = "<nessuno>"
  Public Const STR_DEFAULT As String = "<predefinita>"

  ''' <summary>
  ''' ASCII control characters ACK (6), NAK (21) and EOT (4), each declared as a one-character
  ''' String rather than a Char, so they concatenate and compare directly with other strings.
  ''' </summary>
  Public Const ACK As String = ChrW(6)
  Public Const NAK As String = ChrW(21)
  Public Const EOT As String = ChrW(4)

  ''' <summary>
  ''' COLORS_CLEAR is 0 and COLORS_DARK is 1.
  ''' </summary>
  Public Const COLORS_CLEAR As Integer = 0
  Public Const COLORS_DARK As Integer = 1

#Region "Class"


  ''' <summary>
  ''' These record classes are plain property bags with no validation. Unset numbers read 0 and
  ''' unset strings and images read Nothing.
  ''' </summary>
  Public Class operatorDataList
    Public Property name() As String
    Public Property picture() As Image
    Public Property password() As String
    Public Property admin() As Boolean
  End Class

  Public Class productDataList
    Public Property id() As Integer
    Public Property code() As String
    Public Property name() As String
    Public Property pmu() As Decimal
    Public Property barcode() As String
    Public Property category() As String
    Public Property customerId() As Integer
    Public Property supplierId() As Integer
    Public Property descriptions() As String
    Public Property stock() As Decimal
    Public Property labelPath() As String
    Public Property logo() As Image

  End Class

  Public Class customerDataList
    Public Property id() As Integer
    Public Property name() As String

  End Class

  ''' <summary>
  ''' productId holds the owning product's id as a plain Integer; tolerStatus is also an Integer, so
  ''' a TOLER_STATUS value must be converted to store it, with VALID, UNDER and OVER as 0, 1 and 2.
  ''' </summary>
  Public Class packageDataList
    Public Property id() As Integer
    Public Property name() As String
    Public Property tare() As Decimal
    Public Property target() As Decimal
    Public Property targetMode() As Integer
    Public Property minTolerance() As Decimal
    Public Property maxTolerance() As Decimal
    Public Property percent() As Decimal
    Public Property productId() As Integer
    Public Property tolerStatus() As Integer

  End Class

  ''' <summary>
  ''' Ids and names of product, package, customer and supplier are separate properties. Nothing here
  ''' keeps them consistent.
  ''' </summary>
  Public Class transactionDataList
    ''' <summary>
    ''' An unset dateTime reads Date.MinValue rather than Nothing, since Date is a value type.
    ''' </summary>
    Public Property dateTime() As Date
    Public Property tare() As Decimal
    Public Property weight() As Decimal
    Public Property pmu() As Decimal
    Public Property pieces() As Integer
    Public Property sn() As String
    Public Property batch() As String
    Public Property alibiMemory() As Integer
    Public Property target() As Decimal
    Public Property targetMode() As Integer
    Public Property toleranceMin() As Decimal
    Public Property toleranceMax() As Decimal
    Public Property tolerPercent() As Decimal
    Public Property productId() As Integer
    Public Property productName() As String
    Public Property productNotes() As String
    Public Property packageId() As Integer
    Public Property packageName() As String
    Public Property packageTare() As Decimal
    Public Property category() As String
    Public Property customerId() As Integer
    Public Property customerName() As String
    Public Property supplierId() As Integer
    Public Property supplierName() As String
    Public Property job() As String
    Public Property ddt() As String
    Public Property notes() As String
    Public Property idScale() As Integer
    Public Property idPlatform() As Integer
    Public Property operatorName() As String
    Public Property workStation() As String
    Public Property agency() As String

  End Class
#End Region

#Region "ENUM"
  ''' <summary>
  ''' Members count from 0, so A4 is 2 and CUSTOM is 7; an index kept as an Integer maps back by
  ''' this same order.
  ''' </summary>
  Public Enum PAGE_SIZE_INDEX
    A2
    A3
    A4
    A5
    A6
    B4
    B5
    CUSTOM
  End Enum

  Public Enum SHOW_ITEM
    ID
    JOB
    DATE_TIME
    TARE
    WEIGHT
    PMU
    PIECES
    PRODUCT
    CATEGORY
    CUSTOMER
    SUPPLIER
    BATCH
    ALIBI
    SCALE
    USER
    WORKSTATION
    CODE_PRODUCT
    CODE_CUSTOMER
    CODE_SUPPLIER
    DDT
    ''' <summary>
    ''' LAST comes after all real items, so its value is 20, the number of items before it.
    ''' </summary>
    LAST
  End Enum

  ''' <summary>
  ''' UNLOAD, LOAD and MIXED are 0, 1 and 2, so a STORAGE_MODE left at its default reads UNLOAD.
  ''' </summary>
  Public Enum STORAGE_MODE
    UNLOAD
    LOAD
    MIXED
  End Enum

  Public Enum TOLER_STATUS
    VALID
    UNDER
    OVER
  End Enum

  Public Enum TRANSACTION_STATUS
    STORING
    STORED
    FAILED
  End Enum

  Public Enum UM
    GR
    KG
    PCS
  End Enum

  ''' <summary>
  ''' Numbering starts at 1, so a GroupMode variable left at its default 0 equals no named member.
  ''' </summary>
  Public Enum GroupMode
    A_Only = 1
    B_Only = 2
    Remote_A = 3
    Remote_B = 4
    A_B = 5
  End Enum

#End Region

End Module
