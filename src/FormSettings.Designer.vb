Partial Class FormSettings
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSettings))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PnlDatabase = New System.Windows.Forms.Panel()
        Me.PnlDatabase1 = New System.Windows.Forms.Panel()
        Me.PnlDatabase2 = New System.Windows.Forms.Panel()
        Me.LblDescrRequiredFields = New System.Windows.Forms.Label()
        Me.TlpPmuUpdate = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDescrPmuUpdateMode = New System.Windows.Forms.Label()
        Me.CmbPmuUpdateMode = New System.Windows.Forms.ComboBox()
        Me.BtnDbSync = New System.Windows.Forms.Button()
        Me.TlpRequiredFields = New System.Windows.Forms.TableLayoutPanel()
        Me.ChbRequiredNotes = New System.Windows.Forms.CheckBox()
        Me.ChbRequiredDdt = New System.Windows.Forms.CheckBox()
        Me.ChbRequiredProduct = New System.Windows.Forms.CheckBox()
        Me.ChbRequiredCustomer = New System.Windows.Forms.CheckBox()
        Me.ChbRequiredSupplier = New System.Windows.Forms.CheckBox()
        Me.ChbRequiredPackage = New System.Windows.Forms.CheckBox()
        Me.ChbRequiredBatch = New System.Windows.Forms.CheckBox()
        Me.PnlSeparator2 = New System.Windows.Forms.Panel()
        Me.PnlRemoteDatabase = New System.Windows.Forms.Panel()
        Me.LblDescrRemoteDatabasePassword = New System.Windows.Forms.Label()
        Me.SubPnlRemoteDatabasePassword = New System.Windows.Forms.Panel()
        Me.PnlRemoteDatabasePassword = New System.Windows.Forms.Panel()
        Me.TxbRemoteDatabasePassword = New System.Windows.Forms.TextBox()
        Me.LblDescrRemoteDatabaseUser = New System.Windows.Forms.Label()
        Me.SubPnlRemoteDatabaseUser = New System.Windows.Forms.Panel()
        Me.PnlRemoteDatabaseUser = New System.Windows.Forms.Panel()
        Me.TxbRemoteDatabaseUser = New System.Windows.Forms.TextBox()
        Me.LblDescrDatabaseName = New System.Windows.Forms.Label()
        Me.SubPnlDatabaseName = New System.Windows.Forms.Panel()
        Me.PnlDatabaseName = New System.Windows.Forms.Panel()
        Me.TxbRemoteDatabaseName = New System.Windows.Forms.TextBox()
        Me.CmbRemoteDatabaseServer = New System.Windows.Forms.ComboBox()
        Me.LblDescrDatabaseServer = New System.Windows.Forms.Label()
        Me.ChbRemoteDatabaseEnabled = New System.Windows.Forms.CheckBox()
        Me.PnlPrinters = New System.Windows.Forms.Panel()
        Me.PnlPrinters1 = New System.Windows.Forms.Panel()
        Me.PnlPrinters2 = New System.Windows.Forms.Panel()
        Me.BtnLayoutReport = New System.Windows.Forms.Button()
        Me.LblDescrPrinterTicket = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnLogo = New System.Windows.Forms.Button()
        Me.CmbPrinterRequestCopies = New System.Windows.Forms.ComboBox()
        Me.LblDescrPrinterRequestCopies = New System.Windows.Forms.Label()
        Me.SubPnlPrinterCopies = New System.Windows.Forms.Panel()
        Me.PnlPrinterCopies = New System.Windows.Forms.Panel()
        Me.NumPrinterCopies = New System.Windows.Forms.NumericUpDown()
        Me.LblDescrPrinterCopies = New System.Windows.Forms.Label()
        Me.ChbPrintImages = New System.Windows.Forms.CheckBox()
        Me.ChbPrinterDirect = New System.Windows.Forms.CheckBox()
        Me.BtnLayoutLabel = New System.Windows.Forms.Button()
        Me.PnlSeparator1 = New System.Windows.Forms.Panel()
        Me.CmbPrinterReport = New System.Windows.Forms.ComboBox()
        Me.LblDescrPrinterReport = New System.Windows.Forms.Label()
        Me.PnlPrinterDirect = New System.Windows.Forms.Panel()
        Me.BtnPrintFormatsPath = New System.Windows.Forms.Button()
        Me.SubPnlPrintFormatsPath = New System.Windows.Forms.Panel()
        Me.PnlPrintFormatsPath = New System.Windows.Forms.Panel()
        Me.TxbPrintFormatsPath = New System.Windows.Forms.TextBox()
        Me.LblDescrPrintFormatsPath = New System.Windows.Forms.Label()
        Me.CmbPrinterTicket = New System.Windows.Forms.ComboBox()
        Me.PnlDevices = New System.Windows.Forms.Panel()
        Me.PnlDevices1 = New System.Windows.Forms.Panel()
        Me.PnlPevices2 = New System.Windows.Forms.Panel()
        Me.TlpScale1 = New System.Windows.Forms.TableLayoutPanel()
        Me.SubPnlScaleMinimum1 = New System.Windows.Forms.Panel()
        Me.PnlScaleMinimum1 = New System.Windows.Forms.Panel()
        Me.NumScaleMinimum1 = New System.Windows.Forms.NumericUpDown()
        Me.CmbScaleConnection1 = New System.Windows.Forms.ComboBox()
        Me.TlpScalePort1 = New System.Windows.Forms.TableLayoutPanel()
        Me.SubPnlScaleAddress1 = New System.Windows.Forms.Panel()
        Me.PnlScaleAddress1 = New System.Windows.Forms.Panel()
        Me.TxbScaleAddress1 = New System.Windows.Forms.TextBox()
        Me.CmbScalePort1 = New System.Windows.Forms.ComboBox()
        Me.CmbScaleUm1 = New System.Windows.Forms.ComboBox()
        Me.CmbModel1 = New System.Windows.Forms.ComboBox()
        Me.SubPnlScaleName1 = New System.Windows.Forms.Panel()
        Me.PnlScaleName1 = New System.Windows.Forms.Panel()
        Me.TxbScaleName1 = New System.Windows.Forms.TextBox()
        Me.LblDescrScaleName1 = New System.Windows.Forms.Label()
        Me.LblDescrScaleMinimum1 = New System.Windows.Forms.Label()
        Me.LblDescrScaleConnection1 = New System.Windows.Forms.Label()
        Me.LblDescrScalePort1 = New System.Windows.Forms.Label()
        Me.LblDescrUm1 = New System.Windows.Forms.Label()
        Me.LblDescrModel1 = New System.Windows.Forms.Label()
        Me.LblDescrNumScales = New System.Windows.Forms.Label()
        Me.SubPnlNumScales = New System.Windows.Forms.Panel()
        Me.PnlNumScales = New System.Windows.Forms.Panel()
        Me.NumScales = New System.Windows.Forms.NumericUpDown()
        Me.LblRemoteTransaction = New System.Windows.Forms.Label()
        Me.CmbRemoteTransaction = New System.Windows.Forms.ComboBox()
        Me.SubPnlNumPlatforms = New System.Windows.Forms.Panel()
        Me.PnlNumPlatforms = New System.Windows.Forms.Panel()
        Me.NumPlatforms = New System.Windows.Forms.NumericUpDown()
        Me.LblDescrNumPlatforms = New System.Windows.Forms.Label()
        Me.CmbInvertWeight = New System.Windows.Forms.ComboBox()
        Me.LblDescrInvertWeight = New System.Windows.Forms.Label()
        Me.TlpRemoteControls = New System.Windows.Forms.TableLayoutPanel()
        Me.CmbRemoteControlsMode = New System.Windows.Forms.ComboBox()
        Me.LblDescrRemoteControlsPort = New System.Windows.Forms.Label()
        Me.CmbRemoteControlsPort = New System.Windows.Forms.ComboBox()
        Me.LblDescrRemoteControlsMode = New System.Windows.Forms.Label()
        Me.TlpScale2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpScalePort2 = New System.Windows.Forms.TableLayoutPanel()
        Me.SubPnlScaleAddress2 = New System.Windows.Forms.Panel()
        Me.PnlScaleAddress2 = New System.Windows.Forms.Panel()
        Me.TxbScaleAddress2 = New System.Windows.Forms.TextBox()
        Me.CmbScalePort2 = New System.Windows.Forms.ComboBox()
        Me.SubPnlScaleMinimum2 = New System.Windows.Forms.Panel()
        Me.PnlScaleMinimum2 = New System.Windows.Forms.Panel()
        Me.NumScaleMinimum2 = New System.Windows.Forms.NumericUpDown()
        Me.CmbScaleConnection2 = New System.Windows.Forms.ComboBox()
        Me.SubPnlScaleName2 = New System.Windows.Forms.Panel()
        Me.PnlScaleName2 = New System.Windows.Forms.Panel()
        Me.TxbScaleName2 = New System.Windows.Forms.TextBox()
        Me.CmbScaleUm2 = New System.Windows.Forms.ComboBox()
        Me.CmbModel2 = New System.Windows.Forms.ComboBox()
        Me.LblDescrScaleName2 = New System.Windows.Forms.Label()
        Me.LblDescrScaleMinimum2 = New System.Windows.Forms.Label()
        Me.LblDescrScaleConnection2 = New System.Windows.Forms.Label()
        Me.LblDescrScalePort2 = New System.Windows.Forms.Label()
        Me.LblDescrUm2 = New System.Windows.Forms.Label()
        Me.LblDescrModel2 = New System.Windows.Forms.Label()
        Me.PnlGeneral = New System.Windows.Forms.Panel()
        Me.PnlGeneral1 = New System.Windows.Forms.Panel()
        Me.PnlGeneral2 = New System.Windows.Forms.Panel()
        Me.ChbManualWeighs = New System.Windows.Forms.CheckBox()
        Me.ChbUserEditAllow = New System.Windows.Forms.CheckBox()
        Me.TlpGeneral = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlBorderWorkstation = New System.Windows.Forms.Panel()
        Me.PnlWorkstation = New System.Windows.Forms.Panel()
        Me.TxbWorkstation = New System.Windows.Forms.TextBox()
        Me.CmbLanguage = New System.Windows.Forms.ComboBox()
        Me.LblDescrTouchEnabled = New System.Windows.Forms.Label()
        Me.CmbDarkColor = New System.Windows.Forms.ComboBox()
        Me.PnlBorderAgency = New System.Windows.Forms.Panel()
        Me.PnlAgency = New System.Windows.Forms.Panel()
        Me.TxbAgency = New System.Windows.Forms.TextBox()
        Me.CmbAudioEffects = New System.Windows.Forms.ComboBox()
        Me.LblDescrLanguage = New System.Windows.Forms.Label()
        Me.CmbTouchEnabled = New System.Windows.Forms.ComboBox()
        Me.LblAgency = New System.Windows.Forms.Label()
        Me.LblDescrAudioEffects = New System.Windows.Forms.Label()
        Me.LblDescrDarkColor = New System.Windows.Forms.Label()
        Me.LblWorkstation = New System.Windows.Forms.Label()
        Me.LblCustomDdt = New System.Windows.Forms.Label()
        Me.PnlBorderCustomDdt = New System.Windows.Forms.Panel()
        Me.PnlCustomDdt = New System.Windows.Forms.Panel()
        Me.TxbCustomDdt = New System.Windows.Forms.TextBox()
        Me.LblCustomBatch = New System.Windows.Forms.Label()
        Me.PnlBorderCustomBatch = New System.Windows.Forms.Panel()
        Me.PnlCustomBatch = New System.Windows.Forms.Panel()
        Me.TxbCustomBatch = New System.Windows.Forms.TextBox()
        Me.LblCustomJob = New System.Windows.Forms.Label()
        Me.PnlBorderCustomJob = New System.Windows.Forms.Panel()
        Me.PnlCustomJob = New System.Windows.Forms.Panel()
        Me.TxbCustomJob = New System.Windows.Forms.TextBox()
        Me.LblStorageMode = New System.Windows.Forms.Label()
        Me.CmbStorageMode = New System.Windows.Forms.ComboBox()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.TlpButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnPrinters = New System.Windows.Forms.Button()
        Me.BtnGeneral = New System.Windows.Forms.Button()
        Me.BtnDatabase = New System.Windows.Forms.Button()
        Me.BtnDevices = New System.Windows.Forms.Button()
        Me.LblTitle = New System.Windows.Forms.Label()
        Me.FolderBrowserPrinterFormats = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileImage = New System.Windows.Forms.OpenFileDialog()
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.PnlDatabase.SuspendLayout()
        Me.PnlDatabase1.SuspendLayout()
        Me.PnlDatabase2.SuspendLayout()
        Me.TlpPmuUpdate.SuspendLayout()
        Me.TlpRequiredFields.SuspendLayout()
        Me.PnlRemoteDatabase.SuspendLayout()
        Me.SubPnlRemoteDatabasePassword.SuspendLayout()
        Me.PnlRemoteDatabasePassword.SuspendLayout()
        Me.SubPnlRemoteDatabaseUser.SuspendLayout()
        Me.PnlRemoteDatabaseUser.SuspendLayout()
        Me.SubPnlDatabaseName.SuspendLayout()
        Me.PnlDatabaseName.SuspendLayout()
        Me.PnlPrinters.SuspendLayout()
        Me.PnlPrinters1.SuspendLayout()
        Me.PnlPrinters2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SubPnlPrinterCopies.SuspendLayout()
        Me.PnlPrinterCopies.SuspendLayout()
        CType(Me.NumPrinterCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPrinterDirect.SuspendLayout()
        Me.SubPnlPrintFormatsPath.SuspendLayout()
        Me.PnlPrintFormatsPath.SuspendLayout()
        Me.PnlDevices.SuspendLayout()
        Me.PnlDevices1.SuspendLayout()
        Me.PnlPevices2.SuspendLayout()
        Me.TlpScale1.SuspendLayout()
        Me.SubPnlScaleMinimum1.SuspendLayout()
        Me.PnlScaleMinimum1.SuspendLayout()
        CType(Me.NumScaleMinimum1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpScalePort1.SuspendLayout()
        Me.SubPnlScaleAddress1.SuspendLayout()
        Me.PnlScaleAddress1.SuspendLayout()
        Me.SubPnlScaleName1.SuspendLayout()
        Me.PnlScaleName1.SuspendLayout()
        Me.SubPnlNumScales.SuspendLayout()
        Me.PnlNumScales.SuspendLayout()
        CType(Me.NumScales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SubPnlNumPlatforms.SuspendLayout()
        Me.PnlNumPlatforms.SuspendLayout()
        CType(Me.NumPlatforms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpRemoteControls.SuspendLayout()
        Me.TlpScale2.SuspendLayout()
        Me.TlpScalePort2.SuspendLayout()
        Me.SubPnlScaleAddress2.SuspendLayout()
        Me.PnlScaleAddress2.SuspendLayout()
        Me.SubPnlScaleMinimum2.SuspendLayout()
        Me.PnlScaleMinimum2.SuspendLayout()
        CType(Me.NumScaleMinimum2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SubPnlScaleName2.SuspendLayout()
        Me.PnlScaleName2.SuspendLayout()
        Me.PnlGeneral.SuspendLayout()
        Me.PnlGeneral1.SuspendLayout()
        Me.PnlGeneral2.SuspendLayout()
        Me.TlpGeneral.SuspendLayout()
        Me.PnlBorderWorkstation.SuspendLayout()
        Me.PnlWorkstation.SuspendLayout()
        Me.PnlBorderAgency.SuspendLayout()
        Me.PnlAgency.SuspendLayout()
        Me.PnlBorderCustomDdt.SuspendLayout()
        Me.PnlCustomDdt.SuspendLayout()
        Me.PnlBorderCustomBatch.SuspendLayout()
        Me.PnlCustomBatch.SuspendLayout()
        Me.PnlBorderCustomJob.SuspendLayout()
        Me.PnlCustomJob.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.TlpButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlMain.Controls.Add(Me.TlpMain)
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Name = "PnlMain"
        '
        'TlpMain
        '
        resources.ApplyResources(Me.TlpMain, "TlpMain")
        Me.TlpMain.Controls.Add(Me.PnlBottom, 0, 5)
        Me.TlpMain.Controls.Add(Me.PnlDatabase, 0, 4)
        Me.TlpMain.Controls.Add(Me.PnlPrinters, 0, 3)
        Me.TlpMain.Controls.Add(Me.PnlDevices, 0, 2)
        Me.TlpMain.Controls.Add(Me.PnlGeneral, 0, 1)
        Me.TlpMain.Controls.Add(Me.PnlTop, 0, 0)
        Me.TlpMain.Name = "TlpMain"
        '
        'PnlBottom
        '
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.LblMessage)
        Me.PnlBottom.Controls.Add(Me.LblOk)
        Me.PnlBottom.Controls.Add(Me.LblCancel)
        Me.PnlBottom.Controls.Add(Me.TlpBottom)
        resources.ApplyResources(Me.PnlBottom, "PnlBottom")
        Me.PnlBottom.Name = "PnlBottom"
        '
        'LblMessage
        '
        resources.ApplyResources(Me.LblMessage, "LblMessage")
        Me.LblMessage.BackColor = System.Drawing.Color.Transparent
        Me.LblMessage.ForeColor = System.Drawing.Color.DeepPink
        Me.LblMessage.Name = "LblMessage"
        '
        'LblOk
        '
        resources.ApplyResources(Me.LblOk, "LblOk")
        Me.LblOk.BackColor = System.Drawing.Color.Transparent
        Me.LblOk.ForeColor = System.Drawing.Color.DarkGray
        Me.LblOk.Name = "LblOk"
        '
        'LblCancel
        '
        resources.ApplyResources(Me.LblCancel, "LblCancel")
        Me.LblCancel.BackColor = System.Drawing.Color.Transparent
        Me.LblCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.LblCancel.Name = "LblCancel"
        '
        'TlpBottom
        '
        resources.ApplyResources(Me.TlpBottom, "TlpBottom")
        Me.TlpBottom.BackColor = System.Drawing.Color.Transparent
        Me.TlpBottom.Controls.Add(Me.BtnCancel, 1, 0)
        Me.TlpBottom.Controls.Add(Me.BtnOk, 2, 0)
        Me.TlpBottom.Name = "TlpBottom"
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.Name = "BtnCancel"
        '
        'BtnOk
        '
        resources.ApplyResources(Me.BtnOk, "BtnOk")
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.Name = "BtnOk"
        '
        'PnlDatabase
        '
        Me.PnlDatabase.Controls.Add(Me.PnlDatabase1)
        resources.ApplyResources(Me.PnlDatabase, "PnlDatabase")
        Me.PnlDatabase.Name = "PnlDatabase"
        '
        'PnlDatabase1
        '
        resources.ApplyResources(Me.PnlDatabase1, "PnlDatabase1")
        Me.PnlDatabase1.BackColor = System.Drawing.Color.DarkGray
        Me.PnlDatabase1.Controls.Add(Me.PnlDatabase2)
        Me.PnlDatabase1.ForeColor = System.Drawing.Color.DeepPink
        Me.PnlDatabase1.Name = "PnlDatabase1"
        '
        'PnlDatabase2
        '
        Me.PnlDatabase2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlDatabase2.Controls.Add(Me.LblDescrRequiredFields)
        Me.PnlDatabase2.Controls.Add(Me.TlpPmuUpdate)
        Me.PnlDatabase2.Controls.Add(Me.TlpRequiredFields)
        Me.PnlDatabase2.Controls.Add(Me.PnlSeparator2)
        Me.PnlDatabase2.Controls.Add(Me.PnlRemoteDatabase)
        Me.PnlDatabase2.Controls.Add(Me.ChbRemoteDatabaseEnabled)
        resources.ApplyResources(Me.PnlDatabase2, "PnlDatabase2")
        Me.PnlDatabase2.Name = "PnlDatabase2"
        '
        'LblDescrRequiredFields
        '
        resources.ApplyResources(Me.LblDescrRequiredFields, "LblDescrRequiredFields")
        Me.LblDescrRequiredFields.AutoEllipsis = True
        Me.LblDescrRequiredFields.Name = "LblDescrRequiredFields"
        '
        'TlpPmuUpdate
        '
        resources.ApplyResources(Me.TlpPmuUpdate, "TlpPmuUpdate")
        Me.TlpPmuUpdate.Controls.Add(Me.LblDescrPmuUpdateMode, 0, 0)
        Me.TlpPmuUpdate.Controls.Add(Me.CmbPmuUpdateMode, 1, 0)
        Me.TlpPmuUpdate.Controls.Add(Me.BtnDbSync, 2, 0)
        Me.TlpPmuUpdate.Name = "TlpPmuUpdate"
        '
        'LblDescrPmuUpdateMode
        '
        resources.ApplyResources(Me.LblDescrPmuUpdateMode, "LblDescrPmuUpdateMode")
        Me.LblDescrPmuUpdateMode.AutoEllipsis = True
        Me.LblDescrPmuUpdateMode.Name = "LblDescrPmuUpdateMode"
        '
        'CmbPmuUpdateMode
        '
        resources.ApplyResources(Me.CmbPmuUpdateMode, "CmbPmuUpdateMode")
        Me.CmbPmuUpdateMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbPmuUpdateMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPmuUpdateMode.FormattingEnabled = True
        Me.CmbPmuUpdateMode.Items.AddRange(New Object() {resources.GetString("CmbPmuUpdateMode.Items"), resources.GetString("CmbPmuUpdateMode.Items1")})
        Me.CmbPmuUpdateMode.Name = "CmbPmuUpdateMode"
        '
        'BtnDbSync
        '
        resources.ApplyResources(Me.BtnDbSync, "BtnDbSync")
        Me.BtnDbSync.FlatAppearance.BorderColor = System.Drawing.Color.DarkGray
        Me.BtnDbSync.ForeColor = System.Drawing.Color.DodgerBlue
        Me.BtnDbSync.Name = "BtnDbSync"
        Me.BtnDbSync.UseVisualStyleBackColor = True
        '
        'TlpRequiredFields
        '
        resources.ApplyResources(Me.TlpRequiredFields, "TlpRequiredFields")
        Me.TlpRequiredFields.Controls.Add(Me.ChbRequiredNotes, 6, 0)
        Me.TlpRequiredFields.Controls.Add(Me.ChbRequiredDdt, 5, 0)
        Me.TlpRequiredFields.Controls.Add(Me.ChbRequiredProduct, 0, 0)
        Me.TlpRequiredFields.Controls.Add(Me.ChbRequiredCustomer, 1, 0)
        Me.TlpRequiredFields.Controls.Add(Me.ChbRequiredSupplier, 2, 0)
        Me.TlpRequiredFields.Controls.Add(Me.ChbRequiredPackage, 3, 0)
        Me.TlpRequiredFields.Controls.Add(Me.ChbRequiredBatch, 4, 0)
        Me.TlpRequiredFields.Name = "TlpRequiredFields"
        '
        'ChbRequiredNotes
        '
        resources.ApplyResources(Me.ChbRequiredNotes, "ChbRequiredNotes")
        Me.ChbRequiredNotes.Name = "ChbRequiredNotes"
        Me.ChbRequiredNotes.UseVisualStyleBackColor = True
        '
        'ChbRequiredDdt
        '
        resources.ApplyResources(Me.ChbRequiredDdt, "ChbRequiredDdt")
        Me.ChbRequiredDdt.Name = "ChbRequiredDdt"
        Me.ChbRequiredDdt.UseVisualStyleBackColor = True
        '
        'ChbRequiredProduct
        '
        resources.ApplyResources(Me.ChbRequiredProduct, "ChbRequiredProduct")
        Me.ChbRequiredProduct.Name = "ChbRequiredProduct"
        Me.ChbRequiredProduct.UseVisualStyleBackColor = True
        '
        'ChbRequiredCustomer
        '
        resources.ApplyResources(Me.ChbRequiredCustomer, "ChbRequiredCustomer")
        Me.ChbRequiredCustomer.Name = "ChbRequiredCustomer"
        Me.ChbRequiredCustomer.UseVisualStyleBackColor = True
        '
        'ChbRequiredSupplier
        '
        resources.ApplyResources(Me.ChbRequiredSupplier, "ChbRequiredSupplier")
        Me.ChbRequiredSupplier.Name = "ChbRequiredSupplier"
        Me.ChbRequiredSupplier.UseVisualStyleBackColor = True
        '
        'ChbRequiredPackage
        '
        resources.ApplyResources(Me.ChbRequiredPackage, "ChbRequiredPackage")
        Me.ChbRequiredPackage.Name = "ChbRequiredPackage"
        Me.ChbRequiredPackage.UseVisualStyleBackColor = True
        '
        'ChbRequiredBatch
        '
        resources.ApplyResources(Me.ChbRequiredBatch, "ChbRequiredBatch")
        Me.ChbRequiredBatch.Name = "ChbRequiredBatch"
        Me.ChbRequiredBatch.UseVisualStyleBackColor = True
        '
        'PnlSeparator2
        '
        resources.ApplyResources(Me.PnlSeparator2, "PnlSeparator2")
        Me.PnlSeparator2.BackColor = System.Drawing.Color.DarkGray
        Me.PnlSeparator2.Name = "PnlSeparator2"
        '
        'PnlRemoteDatabase
        '
        resources.ApplyResources(Me.PnlRemoteDatabase, "PnlRemoteDatabase")
        Me.PnlRemoteDatabase.Controls.Add(Me.LblDescrRemoteDatabasePassword)
        Me.PnlRemoteDatabase.Controls.Add(Me.SubPnlRemoteDatabasePassword)
        Me.PnlRemoteDatabase.Controls.Add(Me.LblDescrRemoteDatabaseUser)
        Me.PnlRemoteDatabase.Controls.Add(Me.SubPnlRemoteDatabaseUser)
        Me.PnlRemoteDatabase.Controls.Add(Me.LblDescrDatabaseName)
        Me.PnlRemoteDatabase.Controls.Add(Me.SubPnlDatabaseName)
        Me.PnlRemoteDatabase.Controls.Add(Me.CmbRemoteDatabaseServer)
        Me.PnlRemoteDatabase.Controls.Add(Me.LblDescrDatabaseServer)
        Me.PnlRemoteDatabase.Name = "PnlRemoteDatabase"
        '
        'LblDescrRemoteDatabasePassword
        '
        resources.ApplyResources(Me.LblDescrRemoteDatabasePassword, "LblDescrRemoteDatabasePassword")
        Me.LblDescrRemoteDatabasePassword.AutoEllipsis = True
        Me.LblDescrRemoteDatabasePassword.Name = "LblDescrRemoteDatabasePassword"
        '
        'SubPnlRemoteDatabasePassword
        '
        resources.ApplyResources(Me.SubPnlRemoteDatabasePassword, "SubPnlRemoteDatabasePassword")
        Me.SubPnlRemoteDatabasePassword.BackColor = System.Drawing.Color.White
        Me.SubPnlRemoteDatabasePassword.Controls.Add(Me.PnlRemoteDatabasePassword)
        Me.SubPnlRemoteDatabasePassword.ForeColor = System.Drawing.Color.Black
        Me.SubPnlRemoteDatabasePassword.Name = "SubPnlRemoteDatabasePassword"
        Me.SubPnlRemoteDatabasePassword.TabStop = True
        '
        'PnlRemoteDatabasePassword
        '
        Me.PnlRemoteDatabasePassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlRemoteDatabasePassword.Controls.Add(Me.TxbRemoteDatabasePassword)
        resources.ApplyResources(Me.PnlRemoteDatabasePassword, "PnlRemoteDatabasePassword")
        Me.PnlRemoteDatabasePassword.Name = "PnlRemoteDatabasePassword"
        Me.PnlRemoteDatabasePassword.TabStop = True
        '
        'TxbRemoteDatabasePassword
        '
        resources.ApplyResources(Me.TxbRemoteDatabasePassword, "TxbRemoteDatabasePassword")
        Me.TxbRemoteDatabasePassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbRemoteDatabasePassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbRemoteDatabasePassword.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbRemoteDatabasePassword.Name = "TxbRemoteDatabasePassword"
        Me.TxbRemoteDatabasePassword.UseSystemPasswordChar = True
        '
        'LblDescrRemoteDatabaseUser
        '
        Me.LblDescrRemoteDatabaseUser.AutoEllipsis = True
        resources.ApplyResources(Me.LblDescrRemoteDatabaseUser, "LblDescrRemoteDatabaseUser")
        Me.LblDescrRemoteDatabaseUser.Name = "LblDescrRemoteDatabaseUser"
        '
        'SubPnlRemoteDatabaseUser
        '
        Me.SubPnlRemoteDatabaseUser.BackColor = System.Drawing.Color.White
        Me.SubPnlRemoteDatabaseUser.Controls.Add(Me.PnlRemoteDatabaseUser)
        Me.SubPnlRemoteDatabaseUser.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.SubPnlRemoteDatabaseUser, "SubPnlRemoteDatabaseUser")
        Me.SubPnlRemoteDatabaseUser.Name = "SubPnlRemoteDatabaseUser"
        Me.SubPnlRemoteDatabaseUser.TabStop = True
        '
        'PnlRemoteDatabaseUser
        '
        Me.PnlRemoteDatabaseUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlRemoteDatabaseUser.Controls.Add(Me.TxbRemoteDatabaseUser)
        resources.ApplyResources(Me.PnlRemoteDatabaseUser, "PnlRemoteDatabaseUser")
        Me.PnlRemoteDatabaseUser.Name = "PnlRemoteDatabaseUser"
        Me.PnlRemoteDatabaseUser.TabStop = True
        '
        'TxbRemoteDatabaseUser
        '
        resources.ApplyResources(Me.TxbRemoteDatabaseUser, "TxbRemoteDatabaseUser")
        Me.TxbRemoteDatabaseUser.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbRemoteDatabaseUser.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbRemoteDatabaseUser.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbRemoteDatabaseUser.Name = "TxbRemoteDatabaseUser"
        '
        'LblDescrDatabaseName
        '
        Me.LblDescrDatabaseName.AutoEllipsis = True
        resources.ApplyResources(Me.LblDescrDatabaseName, "LblDescrDatabaseName")
        Me.LblDescrDatabaseName.Name = "LblDescrDatabaseName"
        '
        'SubPnlDatabaseName
        '
        resources.ApplyResources(Me.SubPnlDatabaseName, "SubPnlDatabaseName")
        Me.SubPnlDatabaseName.BackColor = System.Drawing.Color.White
        Me.SubPnlDatabaseName.Controls.Add(Me.PnlDatabaseName)
        Me.SubPnlDatabaseName.ForeColor = System.Drawing.Color.Black
        Me.SubPnlDatabaseName.Name = "SubPnlDatabaseName"
        Me.SubPnlDatabaseName.TabStop = True
        '
        'PnlDatabaseName
        '
        Me.PnlDatabaseName.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlDatabaseName.Controls.Add(Me.TxbRemoteDatabaseName)
        resources.ApplyResources(Me.PnlDatabaseName, "PnlDatabaseName")
        Me.PnlDatabaseName.Name = "PnlDatabaseName"
        Me.PnlDatabaseName.TabStop = True
        '
        'TxbRemoteDatabaseName
        '
        resources.ApplyResources(Me.TxbRemoteDatabaseName, "TxbRemoteDatabaseName")
        Me.TxbRemoteDatabaseName.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbRemoteDatabaseName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbRemoteDatabaseName.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbRemoteDatabaseName.Name = "TxbRemoteDatabaseName"
        '
        'CmbRemoteDatabaseServer
        '
        resources.ApplyResources(Me.CmbRemoteDatabaseServer, "CmbRemoteDatabaseServer")
        Me.CmbRemoteDatabaseServer.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbRemoteDatabaseServer.FormattingEnabled = True
        Me.CmbRemoteDatabaseServer.Items.AddRange(New Object() {resources.GetString("CmbRemoteDatabaseServer.Items"), resources.GetString("CmbRemoteDatabaseServer.Items1")})
        Me.CmbRemoteDatabaseServer.Name = "CmbRemoteDatabaseServer"
        '
        'LblDescrDatabaseServer
        '
        Me.LblDescrDatabaseServer.AutoEllipsis = True
        resources.ApplyResources(Me.LblDescrDatabaseServer, "LblDescrDatabaseServer")
        Me.LblDescrDatabaseServer.Name = "LblDescrDatabaseServer"
        '
        'ChbRemoteDatabaseEnabled
        '
        resources.ApplyResources(Me.ChbRemoteDatabaseEnabled, "ChbRemoteDatabaseEnabled")
        Me.ChbRemoteDatabaseEnabled.Name = "ChbRemoteDatabaseEnabled"
        Me.ChbRemoteDatabaseEnabled.UseVisualStyleBackColor = True
        '
        'PnlPrinters
        '
        Me.PnlPrinters.Controls.Add(Me.PnlPrinters1)
        resources.ApplyResources(Me.PnlPrinters, "PnlPrinters")
        Me.PnlPrinters.Name = "PnlPrinters"
        '
        'PnlPrinters1
        '
        resources.ApplyResources(Me.PnlPrinters1, "PnlPrinters1")
        Me.PnlPrinters1.BackColor = System.Drawing.Color.DarkGray
        Me.PnlPrinters1.Controls.Add(Me.PnlPrinters2)
        Me.PnlPrinters1.ForeColor = System.Drawing.Color.DeepPink
        Me.PnlPrinters1.Name = "PnlPrinters1"
        '
        'PnlPrinters2
        '
        Me.PnlPrinters2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlPrinters2.Controls.Add(Me.BtnLayoutReport)
        Me.PnlPrinters2.Controls.Add(Me.LblDescrPrinterTicket)
        Me.PnlPrinters2.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlPrinters2.Controls.Add(Me.ChbPrintImages)
        Me.PnlPrinters2.Controls.Add(Me.ChbPrinterDirect)
        Me.PnlPrinters2.Controls.Add(Me.BtnLayoutLabel)
        Me.PnlPrinters2.Controls.Add(Me.PnlSeparator1)
        Me.PnlPrinters2.Controls.Add(Me.CmbPrinterReport)
        Me.PnlPrinters2.Controls.Add(Me.LblDescrPrinterReport)
        Me.PnlPrinters2.Controls.Add(Me.PnlPrinterDirect)
        Me.PnlPrinters2.Controls.Add(Me.CmbPrinterTicket)
        resources.ApplyResources(Me.PnlPrinters2, "PnlPrinters2")
        Me.PnlPrinters2.Name = "PnlPrinters2"
        '
        'BtnLayoutReport
        '
        resources.ApplyResources(Me.BtnLayoutReport, "BtnLayoutReport")
        Me.BtnLayoutReport.AutoEllipsis = True
        Me.BtnLayoutReport.ForeColor = System.Drawing.Color.Gray
        Me.BtnLayoutReport.Name = "BtnLayoutReport"
        Me.BtnLayoutReport.UseVisualStyleBackColor = True
        '
        'LblDescrPrinterTicket
        '
        Me.LblDescrPrinterTicket.AutoEllipsis = True
        resources.ApplyResources(Me.LblDescrPrinterTicket, "LblDescrPrinterTicket")
        Me.LblDescrPrinterTicket.Name = "LblDescrPrinterTicket"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.BtnLogo, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.CmbPrinterRequestCopies, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescrPrinterRequestCopies, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.SubPnlPrinterCopies, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblDescrPrinterCopies, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'BtnLogo
        '
        resources.ApplyResources(Me.BtnLogo, "BtnLogo")
        Me.BtnLogo.AutoEllipsis = True
        Me.BtnLogo.ForeColor = System.Drawing.Color.Gray
        Me.BtnLogo.Name = "BtnLogo"
        Me.BtnLogo.UseVisualStyleBackColor = True
        '
        'CmbPrinterRequestCopies
        '
        resources.ApplyResources(Me.CmbPrinterRequestCopies, "CmbPrinterRequestCopies")
        Me.CmbPrinterRequestCopies.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbPrinterRequestCopies.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrinterRequestCopies.FormattingEnabled = True
        Me.CmbPrinterRequestCopies.Items.AddRange(New Object() {resources.GetString("CmbPrinterRequestCopies.Items"), resources.GetString("CmbPrinterRequestCopies.Items1")})
        Me.CmbPrinterRequestCopies.Name = "CmbPrinterRequestCopies"
        '
        'LblDescrPrinterRequestCopies
        '
        resources.ApplyResources(Me.LblDescrPrinterRequestCopies, "LblDescrPrinterRequestCopies")
        Me.LblDescrPrinterRequestCopies.AutoEllipsis = True
        Me.LblDescrPrinterRequestCopies.Name = "LblDescrPrinterRequestCopies"
        '
        'SubPnlPrinterCopies
        '
        resources.ApplyResources(Me.SubPnlPrinterCopies, "SubPnlPrinterCopies")
        Me.SubPnlPrinterCopies.BackColor = System.Drawing.Color.White
        Me.SubPnlPrinterCopies.Controls.Add(Me.PnlPrinterCopies)
        Me.SubPnlPrinterCopies.ForeColor = System.Drawing.Color.Black
        Me.SubPnlPrinterCopies.Name = "SubPnlPrinterCopies"
        Me.SubPnlPrinterCopies.TabStop = True
        '
        'PnlPrinterCopies
        '
        Me.PnlPrinterCopies.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlPrinterCopies.Controls.Add(Me.NumPrinterCopies)
        resources.ApplyResources(Me.PnlPrinterCopies, "PnlPrinterCopies")
        Me.PnlPrinterCopies.Name = "PnlPrinterCopies"
        Me.PnlPrinterCopies.TabStop = True
        '
        'NumPrinterCopies
        '
        resources.ApplyResources(Me.NumPrinterCopies, "NumPrinterCopies")
        Me.NumPrinterCopies.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NumPrinterCopies.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumPrinterCopies.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumPrinterCopies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumPrinterCopies.Name = "NumPrinterCopies"
        Me.NumPrinterCopies.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblDescrPrinterCopies
        '
        resources.ApplyResources(Me.LblDescrPrinterCopies, "LblDescrPrinterCopies")
        Me.LblDescrPrinterCopies.AutoEllipsis = True
        Me.LblDescrPrinterCopies.Name = "LblDescrPrinterCopies"
        '
        'ChbPrintImages
        '
        resources.ApplyResources(Me.ChbPrintImages, "ChbPrintImages")
        Me.ChbPrintImages.Name = "ChbPrintImages"
        Me.ChbPrintImages.UseVisualStyleBackColor = True
        '
        'ChbPrinterDirect
        '
        resources.ApplyResources(Me.ChbPrinterDirect, "ChbPrinterDirect")
        Me.ChbPrinterDirect.Name = "ChbPrinterDirect"
        Me.ChbPrinterDirect.UseVisualStyleBackColor = True
        '
        'BtnLayoutLabel
        '
        resources.ApplyResources(Me.BtnLayoutLabel, "BtnLayoutLabel")
        Me.BtnLayoutLabel.AutoEllipsis = True
        Me.BtnLayoutLabel.ForeColor = System.Drawing.Color.Gray
        Me.BtnLayoutLabel.Name = "BtnLayoutLabel"
        Me.BtnLayoutLabel.UseVisualStyleBackColor = True
        '
        'PnlSeparator1
        '
        resources.ApplyResources(Me.PnlSeparator1, "PnlSeparator1")
        Me.PnlSeparator1.BackColor = System.Drawing.Color.DarkGray
        Me.PnlSeparator1.Name = "PnlSeparator1"
        '
        'CmbPrinterReport
        '
        resources.ApplyResources(Me.CmbPrinterReport, "CmbPrinterReport")
        Me.CmbPrinterReport.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbPrinterReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrinterReport.FormattingEnabled = True
        Me.CmbPrinterReport.Items.AddRange(New Object() {resources.GetString("CmbPrinterReport.Items"), resources.GetString("CmbPrinterReport.Items1")})
        Me.CmbPrinterReport.Name = "CmbPrinterReport"
        '
        'LblDescrPrinterReport
        '
        Me.LblDescrPrinterReport.AutoEllipsis = True
        resources.ApplyResources(Me.LblDescrPrinterReport, "LblDescrPrinterReport")
        Me.LblDescrPrinterReport.Name = "LblDescrPrinterReport"
        '
        'PnlPrinterDirect
        '
        resources.ApplyResources(Me.PnlPrinterDirect, "PnlPrinterDirect")
        Me.PnlPrinterDirect.Controls.Add(Me.BtnPrintFormatsPath)
        Me.PnlPrinterDirect.Controls.Add(Me.SubPnlPrintFormatsPath)
        Me.PnlPrinterDirect.Controls.Add(Me.LblDescrPrintFormatsPath)
        Me.PnlPrinterDirect.Name = "PnlPrinterDirect"
        '
        'BtnPrintFormatsPath
        '
        resources.ApplyResources(Me.BtnPrintFormatsPath, "BtnPrintFormatsPath")
        Me.BtnPrintFormatsPath.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPrintFormatsPath.Name = "BtnPrintFormatsPath"
        Me.BtnPrintFormatsPath.UseVisualStyleBackColor = True
        '
        'SubPnlPrintFormatsPath
        '
        resources.ApplyResources(Me.SubPnlPrintFormatsPath, "SubPnlPrintFormatsPath")
        Me.SubPnlPrintFormatsPath.BackColor = System.Drawing.Color.White
        Me.SubPnlPrintFormatsPath.Controls.Add(Me.PnlPrintFormatsPath)
        Me.SubPnlPrintFormatsPath.ForeColor = System.Drawing.Color.Black
        Me.SubPnlPrintFormatsPath.Name = "SubPnlPrintFormatsPath"
        Me.SubPnlPrintFormatsPath.TabStop = True
        '
        'PnlPrintFormatsPath
        '
        Me.PnlPrintFormatsPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlPrintFormatsPath.Controls.Add(Me.TxbPrintFormatsPath)
        resources.ApplyResources(Me.PnlPrintFormatsPath, "PnlPrintFormatsPath")
        Me.PnlPrintFormatsPath.Name = "PnlPrintFormatsPath"
        Me.PnlPrintFormatsPath.TabStop = True
        '
        'TxbPrintFormatsPath
        '
        resources.ApplyResources(Me.TxbPrintFormatsPath, "TxbPrintFormatsPath")
        Me.TxbPrintFormatsPath.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbPrintFormatsPath.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbPrintFormatsPath.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbPrintFormatsPath.Name = "TxbPrintFormatsPath"
        Me.TxbPrintFormatsPath.ReadOnly = True
        '
        'LblDescrPrintFormatsPath
        '
        Me.LblDescrPrintFormatsPath.AutoEllipsis = True
        resources.ApplyResources(Me.LblDescrPrintFormatsPath, "LblDescrPrintFormatsPath")
        Me.LblDescrPrintFormatsPath.Name = "LblDescrPrintFormatsPath"
        '
        'CmbPrinterTicket
        '
        resources.ApplyResources(Me.CmbPrinterTicket, "CmbPrinterTicket")
        Me.CmbPrinterTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbPrinterTicket.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbPrinterTicket.FormattingEnabled = True
        Me.CmbPrinterTicket.Items.AddRange(New Object() {resources.GetString("CmbPrinterTicket.Items"), resources.GetString("CmbPrinterTicket.Items1")})
        Me.CmbPrinterTicket.Name = "CmbPrinterTicket"
        '
        'PnlDevices
        '
        Me.PnlDevices.Controls.Add(Me.PnlDevices1)
        resources.ApplyResources(Me.PnlDevices, "PnlDevices")
        Me.PnlDevices.Name = "PnlDevices"
        '
        'PnlDevices1
        '
        resources.ApplyResources(Me.PnlDevices1, "PnlDevices1")
        Me.PnlDevices1.BackColor = System.Drawing.Color.DarkGray
        Me.PnlDevices1.Controls.Add(Me.PnlPevices2)
        Me.PnlDevices1.ForeColor = System.Drawing.Color.DeepPink
        Me.PnlDevices1.Name = "PnlDevices1"
        '
        'PnlPevices2
        '
        resources.ApplyResources(Me.PnlPevices2, "PnlPevices2")
        Me.PnlPevices2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlPevices2.Controls.Add(Me.TlpScale1)
        Me.PnlPevices2.Controls.Add(Me.TlpRemoteControls)
        Me.PnlPevices2.Controls.Add(Me.TlpScale2)
        Me.PnlPevices2.Name = "PnlPevices2"
        '
        'TlpScale1
        '
        resources.ApplyResources(Me.TlpScale1, "TlpScale1")
        Me.TlpScale1.Controls.Add(Me.SubPnlScaleMinimum1, 1, 3)
        Me.TlpScale1.Controls.Add(Me.CmbScaleConnection1, 2, 3)
        Me.TlpScale1.Controls.Add(Me.TlpScalePort1, 3, 3)
        Me.TlpScale1.Controls.Add(Me.CmbScaleUm1, 4, 3)
        Me.TlpScale1.Controls.Add(Me.CmbModel1, 5, 3)
        Me.TlpScale1.Controls.Add(Me.SubPnlScaleName1, 0, 3)
        Me.TlpScale1.Controls.Add(Me.LblDescrScaleName1, 0, 2)
        Me.TlpScale1.Controls.Add(Me.LblDescrScaleMinimum1, 1, 2)
        Me.TlpScale1.Controls.Add(Me.LblDescrScaleConnection1, 2, 2)
        Me.TlpScale1.Controls.Add(Me.LblDescrScalePort1, 3, 2)
        Me.TlpScale1.Controls.Add(Me.LblDescrUm1, 4, 2)
        Me.TlpScale1.Controls.Add(Me.LblDescrModel1, 5, 2)
        Me.TlpScale1.Controls.Add(Me.LblDescrNumScales, 0, 0)
        Me.TlpScale1.Controls.Add(Me.SubPnlNumScales, 0, 1)
        Me.TlpScale1.Controls.Add(Me.LblRemoteTransaction, 2, 0)
        Me.TlpScale1.Controls.Add(Me.CmbRemoteTransaction, 2, 1)
        Me.TlpScale1.Controls.Add(Me.SubPnlNumPlatforms, 1, 1)
        Me.TlpScale1.Controls.Add(Me.LblDescrNumPlatforms, 1, 0)
        Me.TlpScale1.Controls.Add(Me.CmbInvertWeight, 3, 1)
        Me.TlpScale1.Controls.Add(Me.LblDescrInvertWeight, 3, 0)
        Me.TlpScale1.Name = "TlpScale1"
        '
        'SubPnlScaleMinimum1
        '
        resources.ApplyResources(Me.SubPnlScaleMinimum1, "SubPnlScaleMinimum1")
        Me.SubPnlScaleMinimum1.BackColor = System.Drawing.Color.White
        Me.SubPnlScaleMinimum1.Controls.Add(Me.PnlScaleMinimum1)
        Me.SubPnlScaleMinimum1.ForeColor = System.Drawing.Color.Black
        Me.SubPnlScaleMinimum1.Name = "SubPnlScaleMinimum1"
        Me.SubPnlScaleMinimum1.TabStop = True
        '
        'PnlScaleMinimum1
        '
        Me.PnlScaleMinimum1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlScaleMinimum1.Controls.Add(Me.NumScaleMinimum1)
        resources.ApplyResources(Me.PnlScaleMinimum1, "PnlScaleMinimum1")
        Me.PnlScaleMinimum1.Name = "PnlScaleMinimum1"
        Me.PnlScaleMinimum1.TabStop = True
        '
        'NumScaleMinimum1
        '
        resources.ApplyResources(Me.NumScaleMinimum1, "NumScaleMinimum1")
        Me.NumScaleMinimum1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NumScaleMinimum1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumScaleMinimum1.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumScaleMinimum1.Name = "NumScaleMinimum1"
        '
        'CmbScaleConnection1
        '
        resources.ApplyResources(Me.CmbScaleConnection1, "CmbScaleConnection1")
        Me.CmbScaleConnection1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbScaleConnection1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbScaleConnection1.FormattingEnabled = True
        Me.CmbScaleConnection1.Items.AddRange(New Object() {resources.GetString("CmbScaleConnection1.Items"), resources.GetString("CmbScaleConnection1.Items1")})
        Me.CmbScaleConnection1.Name = "CmbScaleConnection1"
        '
        'TlpScalePort1
        '
        resources.ApplyResources(Me.TlpScalePort1, "TlpScalePort1")
        Me.TlpScalePort1.Controls.Add(Me.SubPnlScaleAddress1, 1, 0)
        Me.TlpScalePort1.Controls.Add(Me.CmbScalePort1, 0, 0)
        Me.TlpScalePort1.Name = "TlpScalePort1"
        '
        'SubPnlScaleAddress1
        '
        resources.ApplyResources(Me.SubPnlScaleAddress1, "SubPnlScaleAddress1")
        Me.SubPnlScaleAddress1.BackColor = System.Drawing.Color.White
        Me.SubPnlScaleAddress1.Controls.Add(Me.PnlScaleAddress1)
        Me.SubPnlScaleAddress1.ForeColor = System.Drawing.Color.Black
        Me.SubPnlScaleAddress1.Name = "SubPnlScaleAddress1"
        Me.SubPnlScaleAddress1.TabStop = True
        '
        'PnlScaleAddress1
        '
        Me.PnlScaleAddress1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlScaleAddress1.Controls.Add(Me.TxbScaleAddress1)
        resources.ApplyResources(Me.PnlScaleAddress1, "PnlScaleAddress1")
        Me.PnlScaleAddress1.Name = "PnlScaleAddress1"
        Me.PnlScaleAddress1.TabStop = True
        '
        'TxbScaleAddress1
        '
        resources.ApplyResources(Me.TxbScaleAddress1, "TxbScaleAddress1")
        Me.TxbScaleAddress1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbScaleAddress1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbScaleAddress1.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbScaleAddress1.Name = "TxbScaleAddress1"
        '
        'CmbScalePort1
        '
        resources.ApplyResources(Me.CmbScalePort1, "CmbScalePort1")
        Me.CmbScalePort1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbScalePort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbScalePort1.FormattingEnabled = True
        Me.CmbScalePort1.Items.AddRange(New Object() {resources.GetString("CmbScalePort1.Items"), resources.GetString("CmbScalePort1.Items1")})
        Me.CmbScalePort1.Name = "CmbScalePort1"
        '
        'CmbScaleUm1
        '
        resources.ApplyResources(Me.CmbScaleUm1, "CmbScaleUm1")
        Me.CmbScaleUm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbScaleUm1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbScaleUm1.FormattingEnabled = True
        Me.CmbScaleUm1.Items.AddRange(New Object() {resources.GetString("CmbScaleUm1.Items"), resources.GetString("CmbScaleUm1.Items1")})
        Me.CmbScaleUm1.Name = "CmbScaleUm1"
        '
        'CmbModel1
        '
        resources.ApplyResources(Me.CmbModel1, "CmbModel1")
        Me.CmbModel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbModel1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModel1.FormattingEnabled = True
        Me.CmbModel1.Items.AddRange(New Object() {resources.GetString("CmbModel1.Items"), resources.GetString("CmbModel1.Items1")})
        Me.CmbModel1.Name = "CmbModel1"
        '
        'SubPnlScaleName1
        '
        resources.ApplyResources(Me.SubPnlScaleName1, "SubPnlScaleName1")
        Me.SubPnlScaleName1.BackColor = System.Drawing.Color.White
        Me.SubPnlScaleName1.Controls.Add(Me.PnlScaleName1)
        Me.SubPnlScaleName1.ForeColor = System.Drawing.Color.Black
        Me.SubPnlScaleName1.Name = "SubPnlScaleName1"
        Me.SubPnlScaleName1.TabStop = True
        '
        'PnlScaleName1
        '
        Me.PnlScaleName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlScaleName1.Controls.Add(Me.TxbScaleName1)
        resources.ApplyResources(Me.PnlScaleName1, "PnlScaleName1")
        Me.PnlScaleName1.Name = "PnlScaleName1"
        Me.PnlScaleName1.TabStop = True
        '
        'TxbScaleName1
        '
        resources.ApplyResources(Me.TxbScaleName1, "TxbScaleName1")
        Me.TxbScaleName1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbScaleName1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbScaleName1.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbScaleName1.Name = "TxbScaleName1"
        '
        'LblDescrScaleName1
        '
        resources.ApplyResources(Me.LblDescrScaleName1, "LblDescrScaleName1")
        Me.LblDescrScaleName1.AutoEllipsis = True
        Me.LblDescrScaleName1.Name = "LblDescrScaleName1"
        '
        'LblDescrScaleMinimum1
        '
        resources.ApplyResources(Me.LblDescrScaleMinimum1, "LblDescrScaleMinimum1")
        Me.LblDescrScaleMinimum1.AutoEllipsis = True
        Me.LblDescrScaleMinimum1.Name = "LblDescrScaleMinimum1"
        '
        'LblDescrScaleConnection1
        '
        resources.ApplyResources(Me.LblDescrScaleConnection1, "LblDescrScaleConnection1")
        Me.LblDescrScaleConnection1.AutoEllipsis = True
        Me.LblDescrScaleConnection1.Name = "LblDescrScaleConnection1"
        '
        'LblDescrScalePort1
        '
        resources.ApplyResources(Me.LblDescrScalePort1, "LblDescrScalePort1")
        Me.LblDescrScalePort1.AutoEllipsis = True
        Me.LblDescrScalePort1.Name = "LblDescrScalePort1"
        '
        'LblDescrUm1
        '
        resources.ApplyResources(Me.LblDescrUm1, "LblDescrUm1")
        Me.LblDescrUm1.AutoEllipsis = True
        Me.LblDescrUm1.Name = "LblDescrUm1"
        '
        'LblDescrModel1
        '
        resources.ApplyResources(Me.LblDescrModel1, "LblDescrModel1")
        Me.LblDescrModel1.AutoEllipsis = True
        Me.LblDescrModel1.Name = "LblDescrModel1"
        '
        'LblDescrNumScales
        '
        resources.ApplyResources(Me.LblDescrNumScales, "LblDescrNumScales")
        Me.LblDescrNumScales.AutoEllipsis = True
        Me.LblDescrNumScales.Name = "LblDescrNumScales"
        '
        'SubPnlNumScales
        '
        resources.ApplyResources(Me.SubPnlNumScales, "SubPnlNumScales")
        Me.SubPnlNumScales.BackColor = System.Drawing.Color.White
        Me.SubPnlNumScales.Controls.Add(Me.PnlNumScales)
        Me.SubPnlNumScales.ForeColor = System.Drawing.Color.Black
        Me.SubPnlNumScales.Name = "SubPnlNumScales"
        Me.SubPnlNumScales.TabStop = True
        '
        'PnlNumScales
        '
        Me.PnlNumScales.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlNumScales.Controls.Add(Me.NumScales)
        resources.ApplyResources(Me.PnlNumScales, "PnlNumScales")
        Me.PnlNumScales.Name = "PnlNumScales"
        Me.PnlNumScales.TabStop = True
        '
        'NumScales
        '
        resources.ApplyResources(Me.NumScales, "NumScales")
        Me.NumScales.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NumScales.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumScales.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumScales.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumScales.Name = "NumScales"
        Me.NumScales.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblRemoteTransaction
        '
        resources.ApplyResources(Me.LblRemoteTransaction, "LblRemoteTransaction")
        Me.LblRemoteTransaction.AutoEllipsis = True
        Me.LblRemoteTransaction.Name = "LblRemoteTransaction"
        '
        'CmbRemoteTransaction
        '
        resources.ApplyResources(Me.CmbRemoteTransaction, "CmbRemoteTransaction")
        Me.CmbRemoteTransaction.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbRemoteTransaction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRemoteTransaction.DropDownWidth = 144
        Me.CmbRemoteTransaction.FormattingEnabled = True
        Me.CmbRemoteTransaction.Items.AddRange(New Object() {resources.GetString("CmbRemoteTransaction.Items"), resources.GetString("CmbRemoteTransaction.Items1")})
        Me.CmbRemoteTransaction.Name = "CmbRemoteTransaction"
        '
        'SubPnlNumPlatforms
        '
        resources.ApplyResources(Me.SubPnlNumPlatforms, "SubPnlNumPlatforms")
        Me.SubPnlNumPlatforms.BackColor = System.Drawing.Color.White
        Me.SubPnlNumPlatforms.Controls.Add(Me.PnlNumPlatforms)
        Me.SubPnlNumPlatforms.ForeColor = System.Drawing.Color.Black
        Me.SubPnlNumPlatforms.Name = "SubPnlNumPlatforms"
        Me.SubPnlNumPlatforms.TabStop = True
        '
        'PnlNumPlatforms
        '
        Me.PnlNumPlatforms.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlNumPlatforms.Controls.Add(Me.NumPlatforms)
        resources.ApplyResources(Me.PnlNumPlatforms, "PnlNumPlatforms")
        Me.PnlNumPlatforms.Name = "PnlNumPlatforms"
        Me.PnlNumPlatforms.TabStop = True
        '
        'NumPlatforms
        '
        resources.ApplyResources(Me.NumPlatforms, "NumPlatforms")
        Me.NumPlatforms.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NumPlatforms.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumPlatforms.Maximum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumPlatforms.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumPlatforms.Name = "NumPlatforms"
        Me.NumPlatforms.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblDescrNumPlatforms
        '
        resources.ApplyResources(Me.LblDescrNumPlatforms, "LblDescrNumPlatforms")
        Me.LblDescrNumPlatforms.AutoEllipsis = True
        Me.LblDescrNumPlatforms.Name = "LblDescrNumPlatforms"
        '
        'CmbInvertWeight
        '
        resources.ApplyResources(Me.CmbInvertWeight, "CmbInvertWeight")
        Me.CmbInvertWeight.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbInvertWeight.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbInvertWeight.FormattingEnabled = True
        Me.CmbInvertWeight.Items.AddRange(New Object() {resources.GetString("CmbInvertWeight.Items"), resources.GetString("CmbInvertWeight.Items1")})
        Me.CmbInvertWeight.Name = "CmbInvertWeight"
        '
        'LblDescrInvertWeight
        '
        resources.ApplyResources(Me.LblDescrInvertWeight, "LblDescrInvertWeight")
        Me.LblDescrInvertWeight.AutoEllipsis = True
        Me.LblDescrInvertWeight.Name = "LblDescrInvertWeight"
        '
        'TlpRemoteControls
        '
        resources.ApplyResources(Me.TlpRemoteControls, "TlpRemoteControls")
        Me.TlpRemoteControls.Controls.Add(Me.CmbRemoteControlsMode, 0, 1)
        Me.TlpRemoteControls.Controls.Add(Me.LblDescrRemoteControlsPort, 1, 0)
        Me.TlpRemoteControls.Controls.Add(Me.CmbRemoteControlsPort, 1, 1)
        Me.TlpRemoteControls.Controls.Add(Me.LblDescrRemoteControlsMode, 0, 0)
        Me.TlpRemoteControls.Name = "TlpRemoteControls"
        '
        'CmbRemoteControlsMode
        '
        resources.ApplyResources(Me.CmbRemoteControlsMode, "CmbRemoteControlsMode")
        Me.CmbRemoteControlsMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbRemoteControlsMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRemoteControlsMode.FormattingEnabled = True
        Me.CmbRemoteControlsMode.Items.AddRange(New Object() {resources.GetString("CmbRemoteControlsMode.Items"), resources.GetString("CmbRemoteControlsMode.Items1")})
        Me.CmbRemoteControlsMode.Name = "CmbRemoteControlsMode"
        '
        'LblDescrRemoteControlsPort
        '
        resources.ApplyResources(Me.LblDescrRemoteControlsPort, "LblDescrRemoteControlsPort")
        Me.LblDescrRemoteControlsPort.AutoEllipsis = True
        Me.LblDescrRemoteControlsPort.Name = "LblDescrRemoteControlsPort"
        '
        'CmbRemoteControlsPort
        '
        resources.ApplyResources(Me.CmbRemoteControlsPort, "CmbRemoteControlsPort")
        Me.CmbRemoteControlsPort.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbRemoteControlsPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbRemoteControlsPort.FormattingEnabled = True
        Me.CmbRemoteControlsPort.Items.AddRange(New Object() {resources.GetString("CmbRemoteControlsPort.Items"), resources.GetString("CmbRemoteControlsPort.Items1")})
        Me.CmbRemoteControlsPort.Name = "CmbRemoteControlsPort"
        '
        'LblDescrRemoteControlsMode
        '
        resources.ApplyResources(Me.LblDescrRemoteControlsMode, "LblDescrRemoteControlsMode")
        Me.LblDescrRemoteControlsMode.AutoEllipsis = True
        Me.LblDescrRemoteControlsMode.Name = "LblDescrRemoteControlsMode"
        '
        'TlpScale2
        '
        resources.ApplyResources(Me.TlpScale2, "TlpScale2")
        Me.TlpScale2.Controls.Add(Me.TlpScalePort2, 3, 1)
        Me.TlpScale2.Controls.Add(Me.SubPnlScaleMinimum2, 1, 1)
        Me.TlpScale2.Controls.Add(Me.CmbScaleConnection2, 2, 1)
        Me.TlpScale2.Controls.Add(Me.SubPnlScaleName2, 0, 1)
        Me.TlpScale2.Controls.Add(Me.CmbScaleUm2, 4, 1)
        Me.TlpScale2.Controls.Add(Me.CmbModel2, 5, 1)
        Me.TlpScale2.Controls.Add(Me.LblDescrScaleName2, 0, 0)
        Me.TlpScale2.Controls.Add(Me.LblDescrScaleMinimum2, 1, 0)
        Me.TlpScale2.Controls.Add(Me.LblDescrScaleConnection2, 2, 0)
        Me.TlpScale2.Controls.Add(Me.LblDescrScalePort2, 3, 0)
        Me.TlpScale2.Controls.Add(Me.LblDescrUm2, 4, 0)
        Me.TlpScale2.Controls.Add(Me.LblDescrModel2, 5, 0)
        Me.TlpScale2.Name = "TlpScale2"
        '
        'TlpScalePort2
        '
        resources.ApplyResources(Me.TlpScalePort2, "TlpScalePort2")
        Me.TlpScalePort2.Controls.Add(Me.SubPnlScaleAddress2, 1, 0)
        Me.TlpScalePort2.Controls.Add(Me.CmbScalePort2, 0, 0)
        Me.TlpScalePort2.Name = "TlpScalePort2"
        '
        'SubPnlScaleAddress2
        '
        resources.ApplyResources(Me.SubPnlScaleAddress2, "SubPnlScaleAddress2")
        Me.SubPnlScaleAddress2.BackColor = System.Drawing.Color.White
        Me.SubPnlScaleAddress2.Controls.Add(Me.PnlScaleAddress2)
        Me.SubPnlScaleAddress2.ForeColor = System.Drawing.Color.Black
        Me.SubPnlScaleAddress2.Name = "SubPnlScaleAddress2"
        Me.SubPnlScaleAddress2.TabStop = True
        '
        'PnlScaleAddress2
        '
        Me.PnlScaleAddress2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlScaleAddress2.Controls.Add(Me.TxbScaleAddress2)
        resources.ApplyResources(Me.PnlScaleAddress2, "PnlScaleAddress2")
        Me.PnlScaleAddress2.Name = "PnlScaleAddress2"
        Me.PnlScaleAddress2.TabStop = True
        '
        'TxbScaleAddress2
        '
        resources.ApplyResources(Me.TxbScaleAddress2, "TxbScaleAddress2")
        Me.TxbScaleAddress2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbScaleAddress2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbScaleAddress2.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbScaleAddress2.Name = "TxbScaleAddress2"
        '
        'CmbScalePort2
        '
        resources.ApplyResources(Me.CmbScalePort2, "CmbScalePort2")
        Me.CmbScalePort2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbScalePort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbScalePort2.FormattingEnabled = True
        Me.CmbScalePort2.Items.AddRange(New Object() {resources.GetString("CmbScalePort2.Items"), resources.GetString("CmbScalePort2.Items1")})
        Me.CmbScalePort2.Name = "CmbScalePort2"
        '
        'SubPnlScaleMinimum2
        '
        resources.ApplyResources(Me.SubPnlScaleMinimum2, "SubPnlScaleMinimum2")
        Me.SubPnlScaleMinimum2.BackColor = System.Drawing.Color.White
        Me.SubPnlScaleMinimum2.Controls.Add(Me.PnlScaleMinimum2)
        Me.SubPnlScaleMinimum2.ForeColor = System.Drawing.Color.Black
        Me.SubPnlScaleMinimum2.Name = "SubPnlScaleMinimum2"
        Me.SubPnlScaleMinimum2.TabStop = True
        '
        'PnlScaleMinimum2
        '
        Me.PnlScaleMinimum2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlScaleMinimum2.Controls.Add(Me.NumScaleMinimum2)
        resources.ApplyResources(Me.PnlScaleMinimum2, "PnlScaleMinimum2")
        Me.PnlScaleMinimum2.Name = "PnlScaleMinimum2"
        Me.PnlScaleMinimum2.TabStop = True
        '
        'NumScaleMinimum2
        '
        resources.ApplyResources(Me.NumScaleMinimum2, "NumScaleMinimum2")
        Me.NumScaleMinimum2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.NumScaleMinimum2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumScaleMinimum2.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumScaleMinimum2.Name = "NumScaleMinimum2"
        '
        'CmbScaleConnection2
        '
        resources.ApplyResources(Me.CmbScaleConnection2, "CmbScaleConnection2")
        Me.CmbScaleConnection2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbScaleConnection2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbScaleConnection2.FormattingEnabled = True
        Me.CmbScaleConnection2.Items.AddRange(New Object() {resources.GetString("CmbScaleConnection2.Items"), resources.GetString("CmbScaleConnection2.Items1")})
        Me.CmbScaleConnection2.Name = "CmbScaleConnection2"
        '
        'SubPnlScaleName2
        '
        resources.ApplyResources(Me.SubPnlScaleName2, "SubPnlScaleName2")
        Me.SubPnlScaleName2.BackColor = System.Drawing.Color.White
        Me.SubPnlScaleName2.Controls.Add(Me.PnlScaleName2)
        Me.SubPnlScaleName2.ForeColor = System.Drawing.Color.Black
        Me.SubPnlScaleName2.Name = "SubPnlScaleName2"
        Me.SubPnlScaleName2.TabStop = True
        '
        'PnlScaleName2
        '
        Me.PnlScaleName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlScaleName2.Controls.Add(Me.TxbScaleName2)
        resources.ApplyResources(Me.PnlScaleName2, "PnlScaleName2")
        Me.PnlScaleName2.Name = "PnlScaleName2"
        Me.PnlScaleName2.TabStop = True
        '
        'TxbScaleName2
        '
        resources.ApplyResources(Me.TxbScaleName2, "TxbScaleName2")
        Me.TxbScaleName2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbScaleName2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbScaleName2.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbScaleName2.Name = "TxbScaleName2"
        '
        'CmbScaleUm2
        '
        resources.ApplyResources(Me.CmbScaleUm2, "CmbScaleUm2")
        Me.CmbScaleUm2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbScaleUm2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbScaleUm2.FormattingEnabled = True
        Me.CmbScaleUm2.Items.AddRange(New Object() {resources.GetString("CmbScaleUm2.Items"), resources.GetString("CmbScaleUm2.Items1")})
        Me.CmbScaleUm2.Name = "CmbScaleUm2"
        '
        'CmbModel2
        '
        resources.ApplyResources(Me.CmbModel2, "CmbModel2")
        Me.CmbModel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbModel2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbModel2.FormattingEnabled = True
        Me.CmbModel2.Items.AddRange(New Object() {resources.GetString("CmbModel2.Items"), resources.GetString("CmbModel2.Items1")})
        Me.CmbModel2.Name = "CmbModel2"
        '
        'LblDescrScaleName2
        '
        resources.ApplyResources(Me.LblDescrScaleName2, "LblDescrScaleName2")
        Me.LblDescrScaleName2.AutoEllipsis = True
        Me.LblDescrScaleName2.Name = "LblDescrScaleName2"
        '
        'LblDescrScaleMinimum2
        '
        resources.ApplyResources(Me.LblDescrScaleMinimum2, "LblDescrScaleMinimum2")
        Me.LblDescrScaleMinimum2.AutoEllipsis = True
        Me.LblDescrScaleMinimum2.Name = "LblDescrScaleMinimum2"
        '
        'LblDescrScaleConnection2
        '
        resources.ApplyResources(Me.LblDescrScaleConnection2, "LblDescrScaleConnection2")
        Me.LblDescrScaleConnection2.AutoEllipsis = True
        Me.LblDescrScaleConnection2.Name = "LblDescrScaleConnection2"
        '
        'LblDescrScalePort2
        '
        resources.ApplyResources(Me.LblDescrScalePort2, "LblDescrScalePort2")
        Me.LblDescrScalePort2.AutoEllipsis = True
        Me.LblDescrScalePort2.Name = "LblDescrScalePort2"
        '
        'LblDescrUm2
        '
        resources.ApplyResources(Me.LblDescrUm2, "LblDescrUm2")
        Me.LblDescrUm2.AutoEllipsis = True
        Me.LblDescrUm2.Name = "LblDescrUm2"
        '
        'LblDescrModel2
        '
        resources.ApplyResources(Me.LblDescrModel2, "LblDescrModel2")
        Me.LblDescrModel2.AutoEllipsis = True
        Me.LblDescrModel2.Name = "LblDescrModel2"
        '
        'PnlGeneral
        '
        Me.PnlGeneral.Controls.Add(Me.PnlGeneral1)
        resources.ApplyResources(Me.PnlGeneral, "PnlGeneral")
        Me.PnlGeneral.Name = "PnlGeneral"
        '
        'PnlGeneral1
        '
        resources.ApplyResources(Me.PnlGeneral1, "PnlGeneral1")
        Me.PnlGeneral1.BackColor = System.Drawing.Color.DarkGray
        Me.PnlGeneral1.Controls.Add(Me.PnlGeneral2)
        Me.PnlGeneral1.ForeColor = System.Drawing.Color.DeepPink
        Me.PnlGeneral1.Name = "PnlGeneral1"
        '
        'PnlGeneral2
        '
        resources.ApplyResources(Me.PnlGeneral2, "PnlGeneral2")
        Me.PnlGeneral2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlGeneral2.Controls.Add(Me.ChbManualWeighs)
        Me.PnlGeneral2.Controls.Add(Me.ChbUserEditAllow)
        Me.PnlGeneral2.Controls.Add(Me.TlpGeneral)
        Me.PnlGeneral2.Name = "PnlGeneral2"
        '
        'ChbManualWeighs
        '
        resources.ApplyResources(Me.ChbManualWeighs, "ChbManualWeighs")
        Me.ChbManualWeighs.Name = "ChbManualWeighs"
        Me.ChbManualWeighs.UseVisualStyleBackColor = True
        '
        'ChbUserEditAllow
        '
        resources.ApplyResources(Me.ChbUserEditAllow, "ChbUserEditAllow")
        Me.ChbUserEditAllow.Name = "ChbUserEditAllow"
        Me.ChbUserEditAllow.UseVisualStyleBackColor = True
        '
        'TlpGeneral
        '
        resources.ApplyResources(Me.TlpGeneral, "TlpGeneral")
        Me.TlpGeneral.Controls.Add(Me.PnlBorderWorkstation, 0, 3)
        Me.TlpGeneral.Controls.Add(Me.CmbLanguage, 4, 1)
        Me.TlpGeneral.Controls.Add(Me.LblDescrTouchEnabled, 2, 0)
        Me.TlpGeneral.Controls.Add(Me.CmbDarkColor, 1, 1)
        Me.TlpGeneral.Controls.Add(Me.PnlBorderAgency, 0, 1)
        Me.TlpGeneral.Controls.Add(Me.CmbAudioEffects, 3, 1)
        Me.TlpGeneral.Controls.Add(Me.LblDescrLanguage, 4, 0)
        Me.TlpGeneral.Controls.Add(Me.CmbTouchEnabled, 2, 1)
        Me.TlpGeneral.Controls.Add(Me.LblAgency, 0, 0)
        Me.TlpGeneral.Controls.Add(Me.LblDescrAudioEffects, 3, 0)
        Me.TlpGeneral.Controls.Add(Me.LblDescrDarkColor, 1, 0)
        Me.TlpGeneral.Controls.Add(Me.LblWorkstation, 0, 2)
        Me.TlpGeneral.Controls.Add(Me.LblCustomDdt, 4, 2)
        Me.TlpGeneral.Controls.Add(Me.PnlBorderCustomDdt, 4, 3)
        Me.TlpGeneral.Controls.Add(Me.LblCustomBatch, 3, 2)
        Me.TlpGeneral.Controls.Add(Me.PnlBorderCustomBatch, 3, 3)
        Me.TlpGeneral.Controls.Add(Me.LblCustomJob, 2, 2)
        Me.TlpGeneral.Controls.Add(Me.PnlBorderCustomJob, 2, 3)
        Me.TlpGeneral.Controls.Add(Me.LblStorageMode, 1, 2)
        Me.TlpGeneral.Controls.Add(Me.CmbStorageMode, 1, 3)
        Me.TlpGeneral.Name = "TlpGeneral"
        '
        'PnlBorderWorkstation
        '
        resources.ApplyResources(Me.PnlBorderWorkstation, "PnlBorderWorkstation")
        Me.PnlBorderWorkstation.BackColor = System.Drawing.Color.White
        Me.PnlBorderWorkstation.Controls.Add(Me.PnlWorkstation)
        Me.PnlBorderWorkstation.ForeColor = System.Drawing.Color.Black
        Me.PnlBorderWorkstation.Name = "PnlBorderWorkstation"
        Me.PnlBorderWorkstation.TabStop = True
        '
        'PnlWorkstation
        '
        Me.PnlWorkstation.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlWorkstation.Controls.Add(Me.TxbWorkstation)
        resources.ApplyResources(Me.PnlWorkstation, "PnlWorkstation")
        Me.PnlWorkstation.Name = "PnlWorkstation"
        Me.PnlWorkstation.TabStop = True
        '
        'TxbWorkstation
        '
        resources.ApplyResources(Me.TxbWorkstation, "TxbWorkstation")
        Me.TxbWorkstation.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbWorkstation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbWorkstation.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbWorkstation.Name = "TxbWorkstation"
        '
        'CmbLanguage
        '
        resources.ApplyResources(Me.CmbLanguage, "CmbLanguage")
        Me.CmbLanguage.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbLanguage.FormattingEnabled = True
        Me.CmbLanguage.Items.AddRange(New Object() {resources.GetString("CmbLanguage.Items"), resources.GetString("CmbLanguage.Items1")})
        Me.CmbLanguage.Name = "CmbLanguage"
        '
        'LblDescrTouchEnabled
        '
        resources.ApplyResources(Me.LblDescrTouchEnabled, "LblDescrTouchEnabled")
        Me.LblDescrTouchEnabled.AutoEllipsis = True
        Me.LblDescrTouchEnabled.Name = "LblDescrTouchEnabled"
        '
        'CmbDarkColor
        '
        resources.ApplyResources(Me.CmbDarkColor, "CmbDarkColor")
        Me.CmbDarkColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbDarkColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbDarkColor.FormattingEnabled = True
        Me.CmbDarkColor.Items.AddRange(New Object() {resources.GetString("CmbDarkColor.Items"), resources.GetString("CmbDarkColor.Items1")})
        Me.CmbDarkColor.Name = "CmbDarkColor"
        '
        'PnlBorderAgency
        '
        resources.ApplyResources(Me.PnlBorderAgency, "PnlBorderAgency")
        Me.PnlBorderAgency.BackColor = System.Drawing.Color.White
        Me.PnlBorderAgency.Controls.Add(Me.PnlAgency)
        Me.PnlBorderAgency.ForeColor = System.Drawing.Color.Black
        Me.PnlBorderAgency.Name = "PnlBorderAgency"
        Me.PnlBorderAgency.TabStop = True
        '
        'PnlAgency
        '
        Me.PnlAgency.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlAgency.Controls.Add(Me.TxbAgency)
        resources.ApplyResources(Me.PnlAgency, "PnlAgency")
        Me.PnlAgency.Name = "PnlAgency"
        Me.PnlAgency.TabStop = True
        '
        'TxbAgency
        '
        resources.ApplyResources(Me.TxbAgency, "TxbAgency")
        Me.TxbAgency.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbAgency.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbAgency.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbAgency.Name = "TxbAgency"
        '
        'CmbAudioEffects
        '
        resources.ApplyResources(Me.CmbAudioEffects, "CmbAudioEffects")
        Me.CmbAudioEffects.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbAudioEffects.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbAudioEffects.FormattingEnabled = True
        Me.CmbAudioEffects.Items.AddRange(New Object() {resources.GetString("CmbAudioEffects.Items"), resources.GetString("CmbAudioEffects.Items1")})
        Me.CmbAudioEffects.Name = "CmbAudioEffects"
        '
        'LblDescrLanguage
        '
        resources.ApplyResources(Me.LblDescrLanguage, "LblDescrLanguage")
        Me.LblDescrLanguage.AutoEllipsis = True
        Me.LblDescrLanguage.Name = "LblDescrLanguage"
        '
        'CmbTouchEnabled
        '
        resources.ApplyResources(Me.CmbTouchEnabled, "CmbTouchEnabled")
        Me.CmbTouchEnabled.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbTouchEnabled.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTouchEnabled.FormattingEnabled = True
        Me.CmbTouchEnabled.Items.AddRange(New Object() {resources.GetString("CmbTouchEnabled.Items"), resources.GetString("CmbTouchEnabled.Items1")})
        Me.CmbTouchEnabled.Name = "CmbTouchEnabled"
        '
        'LblAgency
        '
        resources.ApplyResources(Me.LblAgency, "LblAgency")
        Me.LblAgency.AutoEllipsis = True
        Me.LblAgency.Name = "LblAgency"
        '
        'LblDescrAudioEffects
        '
        resources.ApplyResources(Me.LblDescrAudioEffects, "LblDescrAudioEffects")
        Me.LblDescrAudioEffects.AutoEllipsis = True
        Me.LblDescrAudioEffects.Name = "LblDescrAudioEffects"
        '
        'LblDescrDarkColor
        '
        resources.ApplyResources(Me.LblDescrDarkColor, "LblDescrDarkColor")
        Me.LblDescrDarkColor.AutoEllipsis = True
        Me.LblDescrDarkColor.Name = "LblDescrDarkColor"
        '
        'LblWorkstation
        '
        resources.ApplyResources(Me.LblWorkstation, "LblWorkstation")
        Me.LblWorkstation.AutoEllipsis = True
        Me.LblWorkstation.Name = "LblWorkstation"
        '
        'LblCustomDdt
        '
        resources.ApplyResources(Me.LblCustomDdt, "LblCustomDdt")
        Me.LblCustomDdt.AutoEllipsis = True
        Me.LblCustomDdt.Name = "LblCustomDdt"
        '
        'PnlBorderCustomDdt
        '
        resources.ApplyResources(Me.PnlBorderCustomDdt, "PnlBorderCustomDdt")
        Me.PnlBorderCustomDdt.BackColor = System.Drawing.Color.White
        Me.PnlBorderCustomDdt.Controls.Add(Me.PnlCustomDdt)
        Me.PnlBorderCustomDdt.ForeColor = System.Drawing.Color.Black
        Me.PnlBorderCustomDdt.Name = "PnlBorderCustomDdt"
        Me.PnlBorderCustomDdt.TabStop = True
        '
        'PnlCustomDdt
        '
        Me.PnlCustomDdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlCustomDdt.Controls.Add(Me.TxbCustomDdt)
        resources.ApplyResources(Me.PnlCustomDdt, "PnlCustomDdt")
        Me.PnlCustomDdt.Name = "PnlCustomDdt"
        Me.PnlCustomDdt.TabStop = True
        '
        'TxbCustomDdt
        '
        resources.ApplyResources(Me.TxbCustomDdt, "TxbCustomDdt")
        Me.TxbCustomDdt.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbCustomDdt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCustomDdt.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbCustomDdt.Name = "TxbCustomDdt"
        '
        'LblCustomBatch
        '
        resources.ApplyResources(Me.LblCustomBatch, "LblCustomBatch")
        Me.LblCustomBatch.AutoEllipsis = True
        Me.LblCustomBatch.Name = "LblCustomBatch"
        '
        'PnlBorderCustomBatch
        '
        resources.ApplyResources(Me.PnlBorderCustomBatch, "PnlBorderCustomBatch")
        Me.PnlBorderCustomBatch.BackColor = System.Drawing.Color.White
        Me.PnlBorderCustomBatch.Controls.Add(Me.PnlCustomBatch)
        Me.PnlBorderCustomBatch.ForeColor = System.Drawing.Color.Black
        Me.PnlBorderCustomBatch.Name = "PnlBorderCustomBatch"
        Me.PnlBorderCustomBatch.TabStop = True
        '
        'PnlCustomBatch
        '
        Me.PnlCustomBatch.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlCustomBatch.Controls.Add(Me.TxbCustomBatch)
        resources.ApplyResources(Me.PnlCustomBatch, "PnlCustomBatch")
        Me.PnlCustomBatch.Name = "PnlCustomBatch"
        Me.PnlCustomBatch.TabStop = True
        '
        'TxbCustomBatch
        '
        resources.ApplyResources(Me.TxbCustomBatch, "TxbCustomBatch")
        Me.TxbCustomBatch.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbCustomBatch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCustomBatch.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbCustomBatch.Name = "TxbCustomBatch"
        '
        'LblCustomJob
        '
        resources.ApplyResources(Me.LblCustomJob, "LblCustomJob")
        Me.LblCustomJob.AutoEllipsis = True
        Me.LblCustomJob.Name = "LblCustomJob"
        '
        'PnlBorderCustomJob
        '
        resources.ApplyResources(Me.PnlBorderCustomJob, "PnlBorderCustomJob")
        Me.PnlBorderCustomJob.BackColor = System.Drawing.Color.White
        Me.PnlBorderCustomJob.Controls.Add(Me.PnlCustomJob)
        Me.PnlBorderCustomJob.ForeColor = System.Drawing.Color.Black
        Me.PnlBorderCustomJob.Name = "PnlBorderCustomJob"
        Me.PnlBorderCustomJob.TabStop = True
        '
        'PnlCustomJob
        '
        Me.PnlCustomJob.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.PnlCustomJob.Controls.Add(Me.TxbCustomJob)
        resources.ApplyResources(Me.PnlCustomJob, "PnlCustomJob")
        Me.PnlCustomJob.Name = "PnlCustomJob"
        Me.PnlCustomJob.TabStop = True
        '
        'TxbCustomJob
        '
        resources.ApplyResources(Me.TxbCustomJob, "TxbCustomJob")
        Me.TxbCustomJob.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.TxbCustomJob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCustomJob.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbCustomJob.Name = "TxbCustomJob"
        '
        'LblStorageMode
        '
        resources.ApplyResources(Me.LblStorageMode, "LblStorageMode")
        Me.LblStorageMode.AutoEllipsis = True
        Me.LblStorageMode.Name = "LblStorageMode"
        '
        'CmbStorageMode
        '
        resources.ApplyResources(Me.CmbStorageMode, "CmbStorageMode")
        Me.CmbStorageMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbStorageMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStorageMode.FormattingEnabled = True
        Me.CmbStorageMode.Items.AddRange(New Object() {resources.GetString("CmbStorageMode.Items"), resources.GetString("CmbStorageMode.Items1"), resources.GetString("CmbStorageMode.Items2")})
        Me.CmbStorageMode.Name = "CmbStorageMode"
        '
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.TlpButtons)
        Me.PnlTop.Controls.Add(Me.LblTitle)
        resources.ApplyResources(Me.PnlTop, "PnlTop")
        Me.PnlTop.Name = "PnlTop"
        '
        'TlpButtons
        '
        resources.ApplyResources(Me.TlpButtons, "TlpButtons")
        Me.TlpButtons.Controls.Add(Me.BtnPrinters, 3, 0)
        Me.TlpButtons.Controls.Add(Me.BtnGeneral, 1, 0)
        Me.TlpButtons.Controls.Add(Me.BtnDatabase, 4, 0)
        Me.TlpButtons.Controls.Add(Me.BtnDevices, 2, 0)
        Me.TlpButtons.Name = "TlpButtons"
        '
        'BtnPrinters
        '
        resources.ApplyResources(Me.BtnPrinters, "BtnPrinters")
        Me.BtnPrinters.AutoEllipsis = True
        Me.BtnPrinters.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPrinters.Name = "BtnPrinters"
        Me.BtnPrinters.UseVisualStyleBackColor = True
        '
        'BtnGeneral
        '
        resources.ApplyResources(Me.BtnGeneral, "BtnGeneral")
        Me.BtnGeneral.AutoEllipsis = True
        Me.BtnGeneral.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnGeneral.Name = "BtnGeneral"
        Me.BtnGeneral.UseVisualStyleBackColor = True
        '
        'BtnDatabase
        '
        resources.ApplyResources(Me.BtnDatabase, "BtnDatabase")
        Me.BtnDatabase.AutoEllipsis = True
        Me.BtnDatabase.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDatabase.Name = "BtnDatabase"
        Me.BtnDatabase.UseVisualStyleBackColor = True
        '
        'BtnDevices
        '
        resources.ApplyResources(Me.BtnDevices, "BtnDevices")
        Me.BtnDevices.AutoEllipsis = True
        Me.BtnDevices.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDevices.Name = "BtnDevices"
        Me.BtnDevices.UseVisualStyleBackColor = True
        '
        'LblTitle
        '
        resources.ApplyResources(Me.LblTitle, "LblTitle")
        Me.LblTitle.AutoEllipsis = True
        Me.LblTitle.Name = "LblTitle"
        '
        'FolderBrowserPrinterFormats
        '
        Me.FolderBrowserPrinterFormats.RootFolder = System.Environment.SpecialFolder.MyComputer
        Me.FolderBrowserPrinterFormats.ShowNewFolderButton = False
        '
        'FormSettings
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSettings"
        Me.Opacity = 0.9R
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.PnlDatabase.ResumeLayout(False)
        Me.PnlDatabase1.ResumeLayout(False)
        Me.PnlDatabase2.ResumeLayout(False)
        Me.PnlDatabase2.PerformLayout()
        Me.TlpPmuUpdate.ResumeLayout(False)
        Me.TlpPmuUpdate.PerformLayout()
        Me.TlpRequiredFields.ResumeLayout(False)
        Me.TlpRequiredFields.PerformLayout()
        Me.PnlRemoteDatabase.ResumeLayout(False)
        Me.PnlRemoteDatabase.PerformLayout()
        Me.SubPnlRemoteDatabasePassword.ResumeLayout(False)
        Me.PnlRemoteDatabasePassword.ResumeLayout(False)
        Me.PnlRemoteDatabasePassword.PerformLayout()
        Me.SubPnlRemoteDatabaseUser.ResumeLayout(False)
        Me.PnlRemoteDatabaseUser.ResumeLayout(False)
        Me.PnlRemoteDatabaseUser.PerformLayout()
        Me.SubPnlDatabaseName.ResumeLayout(False)
        Me.PnlDatabaseName.ResumeLayout(False)
        Me.PnlDatabaseName.PerformLayout()
        Me.PnlPrinters.ResumeLayout(False)
        Me.PnlPrinters1.ResumeLayout(False)
        Me.PnlPrinters2.ResumeLayout(False)
        Me.PnlPrinters2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.SubPnlPrinterCopies.ResumeLayout(False)
        Me.PnlPrinterCopies.ResumeLayout(False)
        CType(Me.NumPrinterCopies, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPrinterDirect.ResumeLayout(False)
        Me.PnlPrinterDirect.PerformLayout()
        Me.SubPnlPrintFormatsPath.ResumeLayout(False)
        Me.PnlPrintFormatsPath.ResumeLayout(False)
        Me.PnlPrintFormatsPath.PerformLayout()
        Me.PnlDevices.ResumeLayout(False)
        Me.PnlDevices1.ResumeLayout(False)
        Me.PnlPevices2.ResumeLayout(False)
        Me.TlpScale1.ResumeLayout(False)
        Me.TlpScale1.PerformLayout()
        Me.SubPnlScaleMinimum1.ResumeLayout(False)
        Me.PnlScaleMinimum1.ResumeLayout(False)
        CType(Me.NumScaleMinimum1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpScalePort1.ResumeLayout(False)
        Me.SubPnlScaleAddress1.ResumeLayout(False)
        Me.PnlScaleAddress1.ResumeLayout(False)
        Me.PnlScaleAddress1.PerformLayout()
        Me.SubPnlScaleName1.ResumeLayout(False)
        Me.PnlScaleName1.ResumeLayout(False)
        Me.PnlScaleName1.PerformLayout()
        Me.SubPnlNumScales.ResumeLayout(False)
        Me.PnlNumScales.ResumeLayout(False)
        CType(Me.NumScales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SubPnlNumPlatforms.ResumeLayout(False)
        Me.PnlNumPlatforms.ResumeLayout(False)
        CType(Me.NumPlatforms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpRemoteControls.ResumeLayout(False)
        Me.TlpRemoteControls.PerformLayout()
        Me.TlpScale2.ResumeLayout(False)
        Me.TlpScale2.PerformLayout()
        Me.TlpScalePort2.ResumeLayout(False)
        Me.SubPnlScaleAddress2.ResumeLayout(False)
        Me.PnlScaleAddress2.ResumeLayout(False)
        Me.PnlScaleAddress2.PerformLayout()
        Me.SubPnlScaleMinimum2.ResumeLayout(False)
        Me.PnlScaleMinimum2.ResumeLayout(False)
        CType(Me.NumScaleMinimum2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SubPnlScaleName2.ResumeLayout(False)
        Me.PnlScaleName2.ResumeLayout(False)
        Me.PnlScaleName2.PerformLayout()
        Me.PnlGeneral.ResumeLayout(False)
        Me.PnlGeneral1.ResumeLayout(False)
        Me.PnlGeneral2.ResumeLayout(False)
        Me.PnlGeneral2.PerformLayout()
        Me.TlpGeneral.ResumeLayout(False)
        Me.TlpGeneral.PerformLayout()
        Me.PnlBorderWorkstation.ResumeLayout(False)
        Me.PnlWorkstation.ResumeLayout(False)
        Me.PnlWorkstation.PerformLayout()
        Me.PnlBorderAgency.ResumeLayout(False)
        Me.PnlAgency.ResumeLayout(False)
        Me.PnlAgency.PerformLayout()
        Me.PnlBorderCustomDdt.ResumeLayout(False)
        Me.PnlCustomDdt.ResumeLayout(False)
        Me.PnlCustomDdt.PerformLayout()
        Me.PnlBorderCustomBatch.ResumeLayout(False)
        Me.PnlCustomBatch.ResumeLayout(False)
        Me.PnlCustomBatch.PerformLayout()
        Me.PnlBorderCustomJob.ResumeLayout(False)
        Me.PnlCustomJob.ResumeLayout(False)
        Me.PnlCustomJob.PerformLayout()
        Me.PnlTop.ResumeLayout(False)
        Me.TlpButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
