Imports System.ComponentModel
Imports System.Configuration

Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.1.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NewVersion() As Boolean
            Get
                Return CType(Me("NewVersion"),Boolean)
            End Get
            Set
                Me("NewVersion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Factory() As String
            Get
                Return CType(Me("Factory"),String)
            End Get
            Set
                Me("Factory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Email() As String
            Get
                Return CType(Me("Email"),String)
            End Get
            Set
                Me("Email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("software non registrato")>  _
        Public Property ActivationCode() As String
            Get
                Return CType(Me("ActivationCode"),String)
            End Get
            Set
                Me("ActivationCode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RemoteDatabaseEnabled() As Boolean
            Get
                Return CType(Me("RemoteDatabaseEnabled"),Boolean)
            End Get
            Set
                Me("RemoteDatabaseEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteDatabaseServer() As String
            Get
                Return CType(Me("RemoteDatabaseServer"),String)
            End Get
            Set
                Me("RemoteDatabaseServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteDatabaseName() As String
            Get
                Return CType(Me("RemoteDatabaseName"),String)
            End Get
            Set
                Me("RemoteDatabaseName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteDatabaseUser() As String
            Get
                Return CType(Me("RemoteDatabaseUser"),String)
            End Get
            Set
                Me("RemoteDatabaseUser") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property RemoteDatabasePassword() As String
            Get
                Return CType(Me("RemoteDatabasePassword"),String)
            End Get
            Set
                Me("RemoteDatabasePassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Maximized")>  _
        Public Property WindowState_Local() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("WindowState_Local"),Global.System.Windows.Forms.FormWindowState)
            End Get
            Set
                Me("WindowState_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property DarkColors_Local() As Boolean
            Get
                Return CType(Me("DarkColors_Local"),Boolean)
            End Get
            Set
                Me("DarkColors_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AnimationsEnabled_Local() As Boolean
            Get
                Return CType(Me("AnimationsEnabled_Local"),Boolean)
            End Get
            Set
                Me("AnimationsEnabled_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property RemoteTransactionMode() As Integer
            Get
                Return CType(Me("RemoteTransactionMode"),Integer)
            End Get
            Set
                Me("RemoteTransactionMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NumScales() As Integer
            Get
                Return CType(Me("NumScales"),Integer)
            End Get
            Set
                Me("NumScales") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Bilancia 1")>  _
        Public Property ScaleName_1() As String
            Get
                Return CType(Me("ScaleName_1"),String)
            End Get
            Set
                Me("ScaleName_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Bilancia 2")>  _
        Public Property ScaleName_2() As String
            Get
                Return CType(Me("ScaleName_2"),String)
            End Get
            Set
                Me("ScaleName_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ScaleMinWeight_1() As Decimal
            Get
                Return CType(Me("ScaleMinWeight_1"),Decimal)
            End Get
            Set
                Me("ScaleMinWeight_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ScaleMinWeight_2() As Decimal
            Get
                Return CType(Me("ScaleMinWeight_2"),Decimal)
            End Get
            Set
                Me("ScaleMinWeight_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ScaleConnectionMode_1() As Integer
            Get
                Return CType(Me("ScaleConnectionMode_1"),Integer)
            End Get
            Set
                Me("ScaleConnectionMode_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ScaleConnectionMode_2() As Integer
            Get
                Return CType(Me("ScaleConnectionMode_2"),Integer)
            End Get
            Set
                Me("ScaleConnectionMode_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property InputScaleLinked_Local() As Integer
            Get
                Return CType(Me("InputScaleLinked_Local"),Integer)
            End Get
            Set
                Me("InputScaleLinked_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property OutputScaleLinked_Local() As Integer
            Get
                Return CType(Me("OutputScaleLinked_Local"),Integer)
            End Get
            Set
                Me("OutputScaleLinked_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property InputScaleSelected_Local() As Integer
            Get
                Return CType(Me("InputScaleSelected_Local"),Integer)
            End Get
            Set
                Me("InputScaleSelected_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OutputScaleSelected_Local() As Integer
            Get
                Return CType(Me("OutputScaleSelected_Local"),Integer)
            End Get
            Set
                Me("OutputScaleSelected_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RemoteControlsEnabled_1() As Boolean
            Get
                Return CType(Me("RemoteControlsEnabled_1"),Boolean)
            End Get
            Set
                Me("RemoteControlsEnabled_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RemoteControlsEnabled_2() As Boolean
            Get
                Return CType(Me("RemoteControlsEnabled_2"),Boolean)
            End Get
            Set
                Me("RemoteControlsEnabled_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property RemoteControlsAutoMode() As Integer
            Get
                Return CType(Me("RemoteControlsAutoMode"),Integer)
            End Get
            Set
                Me("RemoteControlsAutoMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("COM3")>  _
        Public Property RemoteControlsPort() As String
            Get
                Return CType(Me("RemoteControlsPort"),String)
            End Get
            Set
                Me("RemoteControlsPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<predefinita>")>  _
        Public Property PrinterReport() As String
            Get
                Return CType(Me("PrinterReport"),String)
            End Get
            Set
                Me("PrinterReport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<predefinita>")>  _
        Public Property PrinterLabel() As String
            Get
                Return CType(Me("PrinterLabel"),String)
            End Get
            Set
                Me("PrinterLabel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PrinterDirectMode() As Boolean
            Get
                Return CType(Me("PrinterDirectMode"),Boolean)
            End Get
            Set
                Me("PrinterDirectMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property PrinterFormatsPath() As String
            Get
                Return CType(Me("PrinterFormatsPath"),String)
            End Get
            Set
                Me("PrinterFormatsPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastManualMode() As Integer
            Get
                Return CType(Me("LastManualMode"),Integer)
            End Get
            Set
                Me("LastManualMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AudioEnabled_Local() As Boolean
            Get
                Return CType(Me("AudioEnabled_Local"),Boolean)
            End Get
            Set
                Me("AudioEnabled_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sede 1")>  _
        Public Property Agency() As String
            Get
                Return CType(Me("Agency"),String)
            End Get
            Set
                Me("Agency") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RequiredProduct() As Boolean
            Get
                Return CType(Me("RequiredProduct"),Boolean)
            End Get
            Set
                Me("RequiredProduct") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RequiredCustomer() As Boolean
            Get
                Return CType(Me("RequiredCustomer"),Boolean)
            End Get
            Set
                Me("RequiredCustomer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RequiredSupplier() As Boolean
            Get
                Return CType(Me("RequiredSupplier"),Boolean)
            End Get
            Set
                Me("RequiredSupplier") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RequiredPackage() As Boolean
            Get
                Return CType(Me("RequiredPackage"),Boolean)
            End Get
            Set
                Me("RequiredPackage") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RequiredBatch() As Boolean
            Get
                Return CType(Me("RequiredBatch"),Boolean)
            End Get
            Set
                Me("RequiredBatch") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RequiredNote() As Boolean
            Get
                Return CType(Me("RequiredNote"),Boolean)
            End Get
            Set
                Me("RequiredNote") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property PrinterNumCopies() As Integer
            Get
                Return CType(Me("PrinterNumCopies"),Integer)
            End Get
            Set
                Me("PrinterNumCopies") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PrinterRequestCopies() As Boolean
            Get
                Return CType(Me("PrinterRequestCopies"),Boolean)
            End Get
            Set
                Me("PrinterRequestCopies") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Language() As Integer
            Get
                Return CType(Me("Language"),Integer)
            End Get
            Set
                Me("Language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TouchEnabled() As Boolean
            Get
                Return CType(Me("TouchEnabled"),Boolean)
            End Get
            Set
                Me("TouchEnabled") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property PrinterZoom() As Single
            Get
                Return CType(Me("PrinterZoom"),Single)
            End Get
            Set
                Me("PrinterZoom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PrinterLandscape() As Boolean
            Get
                Return CType(Me("PrinterLandscape"),Boolean)
            End Get
            Set
                Me("PrinterLandscape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PrinterSizeIndex() As Integer
            Get
                Return CType(Me("PrinterSizeIndex"),Integer)
            End Get
            Set
                Me("PrinterSizeIndex") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("827, 1169")>  _
        Public Property PrinterSizeCustom() As Global.System.Drawing.Size
            Get
                Return CType(Me("PrinterSizeCustom"),Global.System.Drawing.Size)
            End Get
            Set
                Me("PrinterSizeCustom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ExportDataExtension() As Integer
            Get
                Return CType(Me("ExportDataExtension"),Integer)
            End Get
            Set
                Me("ExportDataExtension") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property NumPlatforms() As Integer
            Get
                Return CType(Me("NumPlatforms"),Integer)
            End Get
            Set
                Me("NumPlatforms") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property InvertWeightInRemoteStoring() As Boolean
            Get
                Return CType(Me("InvertWeightInRemoteStoring"),Boolean)
            End Get
            Set
                Me("InvertWeightInRemoteStoring") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UserEditAllow() As Boolean
            Get
                Return CType(Me("UserEditAllow"),Boolean)
            End Get
            Set
                Me("UserEditAllow") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FieldSeparator() As Integer
            Get
                Return CType(Me("FieldSeparator"),Integer)
            End Get
            Set
                Me("FieldSeparator") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Workstation() As String
            Get
                Return CType(Me("Workstation"),String)
            End Get
            Set
                Me("Workstation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ScaleUm_1() As Integer
            Get
                Return CType(Me("ScaleUm_1"),Integer)
            End Get
            Set
                Me("ScaleUm_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ScaleUm_2() As Integer
            Get
                Return CType(Me("ScaleUm_2"),Integer)
            End Get
            Set
                Me("ScaleUm_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LabelLandscape() As Boolean
            Get
                Return CType(Me("LabelLandscape"),Boolean)
            End Get
            Set
                Me("LabelLandscape") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("394, 472")>  _
        Public Property LabelSize() As Global.System.Drawing.Size
            Get
                Return CType(Me("LabelSize"),Global.System.Drawing.Size)
            End Get
            Set
                Me("LabelSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property LabelBlackAndWhite() As Boolean
            Get
                Return CType(Me("LabelBlackAndWhite"),Boolean)
            End Get
            Set
                Me("LabelBlackAndWhite") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ScaleModel_1() As Integer
            Get
                Return CType(Me("ScaleModel_1"),Integer)
            End Get
            Set
                Me("ScaleModel_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ScaleModel_2() As Integer
            Get
                Return CType(Me("ScaleModel_2"),Integer)
            End Get
            Set
                Me("ScaleModel_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PmuUpdateMode() As Integer
            Get
                Return CType(Me("PmuUpdateMode"),Integer)
            End Get
            Set
                Me("PmuUpdateMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CustomJobDescription() As String
            Get
                Return CType(Me("CustomJobDescription"),String)
            End Get
            Set
                Me("CustomJobDescription") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CustomBatchDescription() As String
            Get
                Return CType(Me("CustomBatchDescription"),String)
            End Get
            Set
                Me("CustomBatchDescription") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property CustomDdtDescription() As String
            Get
                Return CType(Me("CustomDdtDescription"),String)
            End Get
            Set
                Me("CustomDdtDescription") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RequiredDdt() As Boolean
            Get
                Return CType(Me("RequiredDdt"),Boolean)
            End Get
            Set
                Me("RequiredDdt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ManualTransactions() As Boolean
            Get
                Return CType(Me("ManualTransactions"),Boolean)
            End Get
            Set
                Me("ManualTransactions") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PrintImages() As Boolean
            Get
                Return CType(Me("PrintImages"),Boolean)
            End Get
            Set
                Me("PrintImages") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property StorageMode() As Integer
            Get
                Return CType(Me("StorageMode"),Integer)
            End Get
            Set
                Me("StorageMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LastStorage() As Integer
            Get
                Return CType(Me("LastStorage"),Integer)
            End Get
            Set
                Me("LastStorage") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=(LocalDB)\MSSQLLocalDB;AttachDbFilename=|DataDirectory|\IXDEZO_DB.mdf;"& _ 
            "Integrated Security=True;Connect Timeout=30")>  _
        Public ReadOnly Property DatabaseConnectionString() As String
            Get
                Return CType(Me("DatabaseConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>COM1</string"& _ 
            ">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>192.168.1.101</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<"& _ 
            "/ArrayOfString>")>  _
        Public Property ScaleConnectionName_1() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ScaleConnectionName_1"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ScaleConnectionName_1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>COM2</string"& _ 
            ">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>192.168.1.102</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<"& _ 
            "/ArrayOfString>")>  _
        Public Property ScaleConnectionName_2() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ScaleConnectionName_2"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ScaleConnectionName_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>True</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>False</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>False</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "  <string>False</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)& _ 
            "</ArrayOfString>")>  _
        Public Property ShowItem_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("ShowItem_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("ShowItem_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>100</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>100</string"& _ 
            ">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>100</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>100</string"& _ 
            ">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property PrinterMargins() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("PrinterMargins"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("PrinterMargins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property TransactionsColumnSizes_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("TransactionsColumnSizes_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("TransactionsColumnSizes_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property TransactionsColumnIndex_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("TransactionsColumnIndex_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("TransactionsColumnIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property PackagesColumnSizes_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("PackagesColumnSizes_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("PackagesColumnSizes_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string />"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property PackagesColumnIndex_Local() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("PackagesColumnIndex_Local"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("PackagesColumnIndex_Local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"<ArrayOfString xmlns:xs"& _ 
            "d=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchem"& _ 
            "a-instance"">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>0</string"& _ 
            ">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>0</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>0</string"& _ 
            ">"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"  <string>0</string>"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"</ArrayOfString>")>  _
        Public Property LabelMargins() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("LabelMargins"),Global.System.Collections.Specialized.StringCollection)
            End Get
            Set
                Me("LabelMargins") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LabelSplitTwoCopies() As Boolean
            Get
                Return CType(Me("LabelSplitTwoCopies"),Boolean)
            End Get
            Set
                Me("LabelSplitTwoCopies") = value
            End Set
        End Property
        
        Function Update() As Boolean
            Try
                LoadGlobalSettings()
                Return True
            Catch ex As Exception
                WriteLogSettings(ex)
                Return False
            End Try
        End Function
        
        Private Shared Sub LocalSettings_SettingsLoaded(ByVal sender As Object, ByVal e As System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            Try
                LoadGlobalSettings()
                CheckNewVersion()
            Catch ex As Exception
                WriteLogSettings(ex)
            End Try
        End Sub
        
        Private Shared Sub LocalSettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Try
                SaveGlobalSettings()
            Catch ex As Exception
                WriteLogSettings(ex)
            End Try
        End Sub
        
        Private Shared Sub LoadGlobalSettings()
            Dim FPATH As String = My.Application.Info.DirectoryPath & "\Settings.config"
            If My.Computer.FileSystem.FileExists(FPATH) Then
                Dim settings As New DataSet

                settings.ReadXml(FPATH, XmlReadMode.ReadSchema)
                Dim settingsTable As DataTable = settings.Tables(My.Application.Info.AssemblyName.Replace(" ", "_"))
                If (settingsTable IsNot Nothing) AndAlso (settingsTable.Rows.Count > 0) Then
                    Dim settingsRow As DataRow = settingsTable.Rows(0)
                    Dim schemaTable As New DataTable(My.Application.Info.AssemblyName.Replace(" ", "_"))
                    schemaTable.ReadXmlSchema(FPATH)

                    For Each column As DataColumn In settingsRow.Table.Columns
                        If column.ColumnName.EndsWith("_Local") OrElse column.ColumnName = "NewVersion" Then Continue For

                        Dim property1 As SettingsProperty = My.Settings.Properties(column.ColumnName)
                        If property1 IsNot Nothing Then
                            If property1.PropertyType.FullName.Equals("System.Collections.Specialized.StringCollection") Then
                                Dim items() As String = settingsRow(column.ColumnName).ToString.Split(New String() {";"}, StringSplitOptions.None)
                                Dim scoll As New Specialized.StringCollection
                                For i As Integer = 0 To items.Length - 1 Step 1
                                    scoll.Add(items(i).Replace("&SEMICOLON", ";"))
                                Next
                                My.Settings(column.ColumnName) = scoll
                            ElseIf property1.PropertyType.Equals(schemaTable.Columns(column.ColumnName).DataType) Then
                                My.Settings(column.ColumnName) = settingsRow(column.ColumnName)
                            End If
                        End If
                    Next
                End If
            End If
        End Sub
        
        Private Shared Sub SaveGlobalSettings()
            'SALVATAGGIO SU FIlE
            Dim FPATH As String = My.Application.Info.DirectoryPath & "\Settings.config"
            Dim settings As New DataSet
            If My.Computer.FileSystem.FileExists(FPATH) Then
                settings.ReadXml(FPATH, XmlReadMode.ReadSchema)
            End If
            settings.DataSetName = "Settings"
            Dim settingsTable As DataTable = settings.Tables(My.Application.Info.AssemblyName.Replace(" ", "_"))
            If (settingsTable Is Nothing) Then
                settingsTable = New DataTable(My.Application.Info.AssemblyName.Replace(" ", "_"))
                settings.Tables.Add(settingsTable)
            End If
            settingsTable.Rows.Clear()
            settingsTable.Columns.Clear()
            For Each _property As SettingsProperty In My.Settings.Properties
                If _property.Name.EndsWith("_Local") OrElse (_property.Name = "NewVersion") Then Continue For

                If _property.PropertyType.FullName.Equals("System.Collections.Specialized.StringCollection") Then 'Handle Collection Type
                    settingsTable.Columns.Add(_property.Name, GetType(String))
                Else
                    settingsTable.Columns.Add(_property.Name, _property.PropertyType)
                End If
            Next
            Dim settingsRow As DataRow = settingsTable.NewRow()
            settingsTable.Rows.Add(settingsRow)
            For Each _property As SettingsProperty In My.Settings.Properties
                If _property.Name.EndsWith("_Local") OrElse (_property.Name = "NewVersion") Then Continue For

                If _property.PropertyType.FullName.Equals("System.Collections.Specialized.StringCollection") Then 'Handle Collection Type
                    Dim value As String = String.Empty
                    Dim scoll As Specialized.StringCollection = My.Settings(_property.Name)
                    If scoll IsNot Nothing AndAlso scoll.Count > 0 Then
                        value = scoll(0).Replace(";", "&SEMICOLON")
                        For i = 1 To scoll.Count - 1 Step 1
                            value &= ";" & scoll(i).Replace(";", "&SEMICOLON")
                        Next
                    End If
                    settingsRow(_property.Name) = value
                Else
                    settingsRow(_property.Name) = My.Settings(_property.Name)
                End If
            Next
            settings.WriteXml(FPATH, XmlWriteMode.WriteSchema)
        End Sub
        
        Private Shared Sub CheckNewVersion()
            ' Mono raises SettingsLoaded again when a value is set after Reload: run once.
            Static checking As Boolean
            If checking Then Return
            checking = True
            If ((My.Settings.Properties("NewVersion") IsNot Nothing) AndAlso CBool(My.Settings("NewVersion"))) Then
                My.Settings.Upgrade()
                My.Settings.Reload()
                My.Settings("NewVersion") = False
                If My.Settings.Properties("Language") IsNot Nothing Then
                    If (My.Settings.GetPreviousVersion("Language") Is Nothing) AndAlso (My.Computer.Info.InstalledUICulture.Name <> "it-IT") Then
                        My.Settings("Language") = 1
                    End If
                End If
                LoadGlobalSettings()
                My.Settings.Save()
            End If
        End Sub
        
        Private Shared Sub WriteLogSettings(ByVal ex As Exception)
            Dim Content As String = "Date/Time: " & Now.ToShortDateString & " " & Now.ToShortTimeString & vbTab & vbTab
            Content &= "Application: " & My.Application.Info.AssemblyName.Replace(" ", "_") & vbTab & vbTab
            Content &= "Source: " & ex.Source & vbTab & vbTab
            Content &= "Message: " & ex.Message & vbCrLf

            Dim FPATH As String = My.Application.Info.DirectoryPath
            My.Computer.FileSystem.WriteAllText(FPATH & "\Settings.log", Content, True)
        End Sub
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.PC_Count.My.MySettings
            Get
                Return Global.PC_Count.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
