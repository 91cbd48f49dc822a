' Declares the controls and state of a settings window. The controls cover a second scale's name,
' unit and model, general options such as language, workstation, agency, touch input, dark color
' and audio effects, custom job, batch and document labels, and the buttons that switch between
' pages. The form's own state is a three-slot port index array, four page index constants, a
' reference to the main form, the current color index, the current page, a logo image and a sync
' flag. Declaring the controls WithEvents lets handlers elsewhere in the partial class attach to
' their events through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSettings
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PnlScaleName2 As Panel
    Friend WithEvents TxbScaleName2 As TextBox
    Friend WithEvents CmbScaleUm2 As ComboBox
    Friend WithEvents CmbModel2 As ComboBox
    Friend WithEvents LblDescrScaleName2 As Label
    Friend WithEvents LblDescrScaleMinimum2 As Label
    Friend WithEvents LblDescrScaleConnection2 As Label
    Friend WithEvents LblDescrScalePort2 As Label
    Friend WithEvents LblDescrUm2 As Label
    Friend WithEvents LblDescrModel2 As Label
    Friend WithEvents PnlGeneral As Panel
    Friend WithEvents PnlGeneral1 As Panel
    Friend WithEvents PnlGeneral2 As Panel
    Friend WithEvents ChbUserEditAllow As CheckBox
    Friend WithEvents TlpGeneral As TableLayoutPanel
    Friend WithEvents PnlBorderWorkstation As Panel
    Friend WithEvents PnlWorkstation As Panel
    Friend WithEvents TxbWorkstation As TextBox
    Friend WithEvents CmbLanguage As ComboBox
    Friend WithEvents LblDescrTouchEnabled As Label
    Friend WithEvents CmbDarkColor As ComboBox
    Friend WithEvents PnlBorderAgency As Panel
    Friend WithEvents PnlAgency As Panel
    Friend WithEvents TxbAgency As TextBox
    Friend WithEvents CmbAudioEffects As ComboBox
    Friend WithEvents LblDescrLanguage As Label
    Friend WithEvents CmbTouchEnabled As ComboBox
    Friend WithEvents LblAgency As Label
    Friend WithEvents LblDescrAudioEffects As Label
    Friend WithEvents LblDescrDarkColor As Label
    Friend WithEvents LblWorkstation As Label
    Friend WithEvents PnlTop As Panel
    Friend WithEvents TlpButtons As TableLayoutPanel
    Friend WithEvents BtnPrinters As Button
    Friend WithEvents BtnGeneral As Button
    Friend WithEvents BtnDatabase As Button
    Friend WithEvents BtnDevices As Button
    Friend WithEvents LblTitle As Label
    Friend WithEvents LblDescrPmuUpdateMode As Label
    Friend WithEvents CmbPmuUpdateMode As ComboBox
    Friend WithEvents PnlBorderCustomDdt As Panel
    Friend WithEvents PnlCustomDdt As Panel
    Friend WithEvents TxbCustomDdt As TextBox
    Friend WithEvents PnlBorderCustomBatch As Panel
    Friend WithEvents PnlCustomBatch As Panel
    Friend WithEvents TxbCustomBatch As TextBox
    Friend WithEvents PnlBorderCustomJob As Panel
    Friend WithEvents PnlCustomJob As Panel
    Friend WithEvents TxbCustomJob As TextBox
    Friend WithEvents LblCustomDdt As Label
    Friend WithEvents LblCustomBatch As Label
    Friend WithEvents LblCustomJob As Label
    Friend WithEvents ChbManualWeighs As CheckBox
    Friend WithEvents ChbPrintImages As CheckBox
    Friend WithEvents LblStorageMode As Label
    Friend WithEvents CmbStorageMode As ComboBox
    Friend WithEvents TlpPmuUpdate As TableLayoutPanel
    Friend WithEvents TlpRequiredFields As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel

    ''' <summary>
    ''' New Integer(2) {} sets the upper bound to 2, so the array has three elements, indices 0 to
    ''' 2, each starting at zero. ReadOnly fixes only the array reference, so its elements can still
    ''' be reassigned.
    ''' </summary>
    Private ReadOnly lastPortIndex As Integer() = New Integer(2) {}

    ''' <summary>
    ''' The page indices run consecutively from 0 to 3, so a page value outside that range matches
    ''' none of them.
    ''' </summary>
    Private Const PAGE_GENERAL As Integer = 0
    Private Const PAGE_DEVICES As Integer = 1
    Private Const PAGE_PRINTERS As Integer = 2
    Private Const PAGE_DATABASE As Integer = 3

    ''' <summary>
    ''' Stays Nothing until it is assigned, so any use before then has no main form to reach.
    ''' </summary>
    Private fMain As FormMain
    Private currentIndexColor As Integer
    ''' <summary>
    ''' An Integer field starts at zero, so before any assignment currentPage equals PAGE_GENERAL.
    ''' </summary>
    Private currentPage As Integer
    Private logo As Image

    ''' <summary>
    ''' A Boolean field starts as False, so the flag reads False until code sets it.
    ''' </summary>
    Private syncStarted As Boolean

End Class
