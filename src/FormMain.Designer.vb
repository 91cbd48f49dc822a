Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlTitleBar = New System.Windows.Forms.Panel()
        Me.IconBar = New System.Windows.Forms.Panel()
        Me.PnlControl = New System.Windows.Forms.Panel()
        Me.BtnMinimize = New System.Windows.Forms.Button()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnMaximize = New System.Windows.Forms.Button()
        Me.TitleBar = New System.Windows.Forms.Label()
        Me.TlpDock = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlButton8 = New System.Windows.Forms.Panel()
        Me.PnlButton7 = New System.Windows.Forms.Panel()
        Me.PnlButton6 = New System.Windows.Forms.Panel()
        Me.PnlButton5 = New System.Windows.Forms.Panel()
        Me.PnlButton4 = New System.Windows.Forms.Panel()
        Me.PnlButton3 = New System.Windows.Forms.Panel()
        Me.PnlButton2 = New System.Windows.Forms.Panel()
        Me.PnlButton1 = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PnlSeparatorMiddle = New System.Windows.Forms.Panel()
        Me.LblButton8 = New System.Windows.Forms.Label()
        Me.LblButton7 = New System.Windows.Forms.Label()
        Me.LblButton6 = New System.Windows.Forms.Label()
        Me.LblButton5 = New System.Windows.Forms.Label()
        Me.LblButton4 = New System.Windows.Forms.Label()
        Me.LblButton3 = New System.Windows.Forms.Label()
        Me.LblButton2 = New System.Windows.Forms.Label()
        Me.LblButton1 = New System.Windows.Forms.Label()
        Me.PnlSeparatorBottom = New System.Windows.Forms.Panel()
        Me.TlpTop = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpRight = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpSelections = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnSample = New System.Windows.Forms.Button()
        Me.TlpSubSelectionsRight = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpTare = New System.Windows.Forms.TableLayoutPanel()
        Me.LblUmTare = New System.Windows.Forms.Label()
        Me.BtnTare = New System.Windows.Forms.Button()
        Me.LblTare = New System.Windows.Forms.Label()
        Me.TlpPmu = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnPmu = New System.Windows.Forms.Button()
        Me.LblUmPmu = New System.Windows.Forms.Label()
        Me.LblPmu = New System.Windows.Forms.Label()
        Me.TlpTarget = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpLed = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnLedRed = New System.Windows.Forms.Button()
        Me.BtnLedYellow = New System.Windows.Forms.Button()
        Me.BtnLedGreen = New System.Windows.Forms.Button()
        Me.PnlTargetBorder = New System.Windows.Forms.Panel()
        Me.PnlTargetBackground = New System.Windows.Forms.Panel()
        Me.PnlTargetBar = New System.Windows.Forms.Panel()
        Me.LblTarget = New System.Windows.Forms.Label()
        Me.LblMinBar = New System.Windows.Forms.Label()
        Me.LblMinBarBack = New System.Windows.Forms.Label()
        Me.LblTargetBack = New System.Windows.Forms.Label()
        Me.TlpZero = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpSmallNet = New System.Windows.Forms.TableLayoutPanel()
        Me.LblNet = New System.Windows.Forms.Label()
        Me.LblUmNet = New System.Windows.Forms.Label()
        Me.BtnZero = New System.Windows.Forms.Button()
        Me.TlpProduct = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnProduct = New System.Windows.Forms.Button()
        Me.TlpProductDescriptions = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCategory = New System.Windows.Forms.Label()
        Me.LblDescriptions = New System.Windows.Forms.Label()
        Me.LblProduct = New System.Windows.Forms.Label()
        Me.TlpStore = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnStore = New System.Windows.Forms.Button()
        Me.BtnStoreManual = New System.Windows.Forms.Button()
        Me.TlpWeight = New System.Windows.Forms.TableLayoutPanel()
        Me.PicUnitMeasure = New System.Windows.Forms.PictureBox()
        Me.TlpNet = New System.Windows.Forms.TableLayoutPanel()
        Me.PicDigit8 = New System.Windows.Forms.PictureBox()
        Me.PicDigit6 = New System.Windows.Forms.PictureBox()
        Me.PicDigit1 = New System.Windows.Forms.PictureBox()
        Me.PicDigit2 = New System.Windows.Forms.PictureBox()
        Me.PicDigit3 = New System.Windows.Forms.PictureBox()
        Me.PicDigit4 = New System.Windows.Forms.PictureBox()
        Me.PicDigit5 = New System.Windows.Forms.PictureBox()
        Me.PicDigit7 = New System.Windows.Forms.PictureBox()
        Me.TlpTopRight = New System.Windows.Forms.TableLayoutPanel()
        Me.LblStability = New System.Windows.Forms.Label()
        Me.TlpPlatform = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpScale = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnScale = New System.Windows.Forms.Button()
        Me.LblScale = New System.Windows.Forms.Label()
        Me.LblPlatform = New System.Windows.Forms.Label()
        Me.BtnPlatform = New System.Windows.Forms.Button()
        Me.PnlSeparatorWeight = New System.Windows.Forms.Panel()
        Me.TlpLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpTopLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpOperator = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOperator = New System.Windows.Forms.Button()
        Me.LblOperator = New System.Windows.Forms.Label()
        Me.LblDateTime = New System.Windows.Forms.Label()
        Me.TlpMessage = New System.Windows.Forms.TableLayoutPanel()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.PnlMessage = New System.Windows.Forms.Panel()
        Me.TlpMiddleLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpWeightList = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridWeights = New System.Windows.Forms.DataGridView()
        Me.ColumnInfo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEmpty1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnUnitMeasure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPmu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEmpty2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPieces = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDescrPcs = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEmpty3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnProductName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCategoryName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnNote = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEnd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Count.DataSetMain()
        Me.PnlSeparatorGrid = New System.Windows.Forms.Panel()
        Me.TlpNavigator = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnPrintFormat = New System.Windows.Forms.Button()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.PnlSeparator1 = New System.Windows.Forms.Panel()
        Me.BtnDeleteWeight = New System.Windows.Forms.Button()
        Me.BtnPrintWeight = New System.Windows.Forms.Button()
        Me.LblNumWeights = New System.Windows.Forms.Label()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.TlpDeleteSearch = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlConfirmDelete = New System.Windows.Forms.Panel()
        Me.BtnConfirmDelete = New System.Windows.Forms.Button()
        Me.PnlSearch = New System.Windows.Forms.Panel()
        Me.PnlSearch1 = New System.Windows.Forms.Panel()
        Me.PnlSearchIcon = New System.Windows.Forms.Panel()
        Me.TxbSearch = New System.Windows.Forms.TextBox()
        Me.PnlStorageMode = New System.Windows.Forms.Panel()
        Me.LblStorageMode = New System.Windows.Forms.Label()
        Me.FlwJob = New System.Windows.Forms.FlowLayoutPanel()
        Me.TlpJob = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOpenJob = New System.Windows.Forms.Button()
        Me.BtnNewJob = New System.Windows.Forms.Button()
        Me.BtnCustomer = New System.Windows.Forms.Button()
        Me.BtnBatch = New System.Windows.Forms.Button()
        Me.BtnDdt = New System.Windows.Forms.Button()
        Me.BtnPackage = New System.Windows.Forms.Button()
        Me.TlpJobData1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnDeselectJob = New System.Windows.Forms.Button()
        Me.LblDescrBatch = New System.Windows.Forms.Label()
        Me.LblDescrJob = New System.Windows.Forms.Label()
        Me.LblBatch = New System.Windows.Forms.Label()
        Me.LblJob = New System.Windows.Forms.Label()
        Me.BtnDeselectBatch = New System.Windows.Forms.Button()
        Me.TlpJobData3 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.LblDescrPackage = New System.Windows.Forms.Label()
        Me.BtnDeselectPackage = New System.Windows.Forms.Button()
        Me.LblDescrCustomer = New System.Windows.Forms.Label()
        Me.BtnDeselectCustomer = New System.Windows.Forms.Button()
        Me.LblPackage = New System.Windows.Forms.Label()
        Me.TlpJobData2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDescrDdt = New System.Windows.Forms.Label()
        Me.LblDdt = New System.Windows.Forms.Label()
        Me.LblSupplier = New System.Windows.Forms.Label()
        Me.BtnDeselectDdt = New System.Windows.Forms.Button()
        Me.LblDescrSupplier = New System.Windows.Forms.Label()
        Me.BtnDeselectSupplier = New System.Windows.Forms.Button()
        Me.PnlJobLabels = New System.Windows.Forms.Panel()
        Me.LblHeadCustomer = New System.Windows.Forms.Label()
        Me.LblHeadDdt = New System.Windows.Forms.Label()
        Me.LblHeadPackage = New System.Windows.Forms.Label()
        Me.LblHeadBatch = New System.Windows.Forms.Label()
        Me.LblHeadOpenJob = New System.Windows.Forms.Label()
        Me.LblHeadNewJob = New System.Windows.Forms.Label()
        Me.TimerAnimation = New System.Windows.Forms.Timer(Me.components)
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPortRemoteControls = New System.IO.Ports.SerialPort(Me.components)
        Me.TimerRemoteControls = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.SerialPortBarcode = New System.IO.Ports.SerialPort(Me.components)
        Me.TransactionsTableAdapter = New PC_Count.DataSetMainTableAdapters.TransactionsTableAdapter()
        Me.TlpMain.SuspendLayout()
        Me.PnlTitleBar.SuspendLayout()
        Me.PnlControl.SuspendLayout()
        Me.TlpDock.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.TlpTop.SuspendLayout()
        Me.TlpRight.SuspendLayout()
        Me.TlpSelections.SuspendLayout()
        Me.TlpSubSelectionsRight.SuspendLayout()
        Me.TlpTare.SuspendLayout()
        Me.TlpPmu.SuspendLayout()
        Me.TlpTarget.SuspendLayout()
        Me.TlpLed.SuspendLayout()
        Me.PnlTargetBorder.SuspendLayout()
        Me.PnlTargetBackground.SuspendLayout()
        Me.PnlTargetBar.SuspendLayout()
        Me.TlpZero.SuspendLayout()
        Me.TlpSmallNet.SuspendLayout()
        Me.TlpProduct.SuspendLayout()
        Me.TlpProductDescriptions.SuspendLayout()
        Me.TlpStore.SuspendLayout()
        Me.TlpWeight.SuspendLayout()
        CType(Me.PicUnitMeasure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpNet.SuspendLayout()
        CType(Me.PicDigit8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDigit6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDigit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDigit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDigit3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDigit4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDigit5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicDigit7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpTopRight.SuspendLayout()
        Me.TlpPlatform.SuspendLayout()
        Me.TlpScale.SuspendLayout()
        Me.TlpLeft.SuspendLayout()
        Me.TlpTopLeft.SuspendLayout()
        Me.TlpOperator.SuspendLayout()
        Me.TlpMessage.SuspendLayout()
        Me.TlpMiddleLeft.SuspendLayout()
        Me.TlpWeightList.SuspendLayout()
        CType(Me.DataGridWeights, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpNavigator.SuspendLayout()
        Me.TlpDeleteSearch.SuspendLayout()
        Me.PnlConfirmDelete.SuspendLayout()
        Me.PnlSearch.SuspendLayout()
        Me.PnlSearch1.SuspendLayout()
        Me.PnlStorageMode.SuspendLayout()
        Me.FlwJob.SuspendLayout()
        Me.TlpJob.SuspendLayout()
        Me.TlpJobData1.SuspendLayout()
        Me.TlpJobData3.SuspendLayout()
        Me.TlpJobData2.SuspendLayout()
        Me.PnlJobLabels.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpMain
        '
        resources.ApplyResources(Me.TlpMain, "TlpMain")
        Me.TlpMain.Controls.Add(Me.PnlTitleBar, 0, 0)
        Me.TlpMain.Controls.Add(Me.TlpDock, 0, 2)
        Me.TlpMain.Controls.Add(Me.PnlMain, 0, 1)
        Me.TlpMain.Name = "TlpMain"
        '
        'PnlTitleBar
        '
        Me.PnlTitleBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.PnlTitleBar.Controls.Add(Me.IconBar)
        Me.PnlTitleBar.Controls.Add(Me.PnlControl)
        Me.PnlTitleBar.Controls.Add(Me.TitleBar)
        resources.ApplyResources(Me.PnlTitleBar, "PnlTitleBar")
        Me.PnlTitleBar.Name = "PnlTitleBar"
        '
        'IconBar
        '
        resources.ApplyResources(Me.IconBar, "IconBar")
        Me.IconBar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IconBar.Name = "IconBar"
        '
        'PnlControl
        '
        resources.ApplyResources(Me.PnlControl, "PnlControl")
        Me.PnlControl.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.PnlControl.Controls.Add(Me.BtnMinimize)
        Me.PnlControl.Controls.Add(Me.BtnClose)
        Me.PnlControl.Controls.Add(Me.BtnMaximize)
        Me.PnlControl.ForeColor = System.Drawing.Color.White
        Me.PnlControl.Name = "PnlControl"
        '
        'BtnMinimize
        '
        resources.ApplyResources(Me.BtnMinimize, "BtnMinimize")
        Me.BtnMinimize.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BtnMinimize.FlatAppearance.BorderSize = 0
        Me.BtnMinimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnMinimize.Name = "BtnMinimize"
        Me.BtnMinimize.TabStop = False
        Me.BtnMinimize.UseVisualStyleBackColor = False
        '
        'BtnClose
        '
        resources.ApplyResources(Me.BtnClose, "BtnClose")
        Me.BtnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.TabStop = False
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'BtnMaximize
        '
        resources.ApplyResources(Me.BtnMaximize, "BtnMaximize")
        Me.BtnMaximize.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BtnMaximize.FlatAppearance.BorderSize = 0
        Me.BtnMaximize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DodgerBlue
        Me.BtnMaximize.Name = "BtnMaximize"
        Me.BtnMaximize.TabStop = False
        Me.BtnMaximize.UseVisualStyleBackColor = False
        '
        'TitleBar
        '
        resources.ApplyResources(Me.TitleBar, "TitleBar")
        Me.TitleBar.AutoEllipsis = True
        Me.TitleBar.ForeColor = System.Drawing.Color.White
        Me.TitleBar.Name = "TitleBar"
        '
        'TlpDock
        '
        resources.ApplyResources(Me.TlpDock, "TlpDock")
        Me.TlpDock.Controls.Add(Me.PnlButton8, 8, 0)
        Me.TlpDock.Controls.Add(Me.PnlButton7, 7, 0)
        Me.TlpDock.Controls.Add(Me.PnlButton6, 6, 0)
        Me.TlpDock.Controls.Add(Me.PnlButton5, 5, 0)
        Me.TlpDock.Controls.Add(Me.PnlButton4, 4, 0)
        Me.TlpDock.Controls.Add(Me.PnlButton3, 3, 0)
        Me.TlpDock.Controls.Add(Me.PnlButton2, 2, 0)
        Me.TlpDock.Controls.Add(Me.PnlButton1, 1, 0)
        Me.TlpDock.Name = "TlpDock"
        '
        'PnlButton8
        '
        resources.ApplyResources(Me.PnlButton8, "PnlButton8")
        Me.PnlButton8.Name = "PnlButton8"
        '
        'PnlButton7
        '
        resources.ApplyResources(Me.PnlButton7, "PnlButton7")
        Me.PnlButton7.Name = "PnlButton7"
        '
        'PnlButton6
        '
        resources.ApplyResources(Me.PnlButton6, "PnlButton6")
        Me.PnlButton6.Name = "PnlButton6"
        '
        'PnlButton5
        '
        resources.ApplyResources(Me.PnlButton5, "PnlButton5")
        Me.PnlButton5.Name = "PnlButton5"
        '
        'PnlButton4
        '
        resources.ApplyResources(Me.PnlButton4, "PnlButton4")
        Me.PnlButton4.Name = "PnlButton4"
        '
        'PnlButton3
        '
        resources.ApplyResources(Me.PnlButton3, "PnlButton3")
        Me.PnlButton3.Name = "PnlButton3"
        '
        'PnlButton2
        '
        resources.ApplyResources(Me.PnlButton2, "PnlButton2")
        Me.PnlButton2.Name = "PnlButton2"
        '
        'PnlButton1
        '
        resources.ApplyResources(Me.PnlButton1, "PnlButton1")
        Me.PnlButton1.Name = "PnlButton1"
        '
        'PnlMain
        '
        Me.PnlMain.Controls.Add(Me.PnlSeparatorMiddle)
        Me.PnlMain.Controls.Add(Me.LblButton8)
        Me.PnlMain.Controls.Add(Me.LblButton7)
        Me.PnlMain.Controls.Add(Me.LblButton6)
        Me.PnlMain.Controls.Add(Me.LblButton5)
        Me.PnlMain.Controls.Add(Me.LblButton4)
        Me.PnlMain.Controls.Add(Me.LblButton3)
        Me.PnlMain.Controls.Add(Me.LblButton2)
        Me.PnlMain.Controls.Add(Me.LblButton1)
        Me.PnlMain.Controls.Add(Me.PnlSeparatorBottom)
        Me.PnlMain.Controls.Add(Me.TlpTop)
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Name = "PnlMain"
        '
        'PnlSeparatorMiddle
        '
        resources.ApplyResources(Me.PnlSeparatorMiddle, "PnlSeparatorMiddle")
        Me.PnlSeparatorMiddle.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparatorMiddle.Name = "PnlSeparatorMiddle"
        '
        'LblButton8
        '
        resources.ApplyResources(Me.LblButton8, "LblButton8")
        Me.LblButton8.BackColor = System.Drawing.Color.White
        Me.LblButton8.ForeColor = System.Drawing.Color.DarkGray
        Me.LblButton8.Name = "LblButton8"
        '
        'LblButton7
        '
        resources.ApplyResources(Me.LblButton7, "LblButton7")
        Me.LblButton7.BackColor = System.Drawing.Color.White
        Me.LblButton7.ForeColor = System.Drawing.Color.DarkGray
        Me.LblButton7.Name = "LblButton7"
        '
        'LblButton6
        '
        resources.ApplyResources(Me.LblButton6, "LblButton6")
        Me.LblButton6.BackColor = System.Drawing.Color.White
        Me.LblButton6.ForeColor = System.Drawing.Color.DarkGray
        Me.LblButton6.Name = "LblButton6"
        '
        'LblButton5
        '
        resources.ApplyResources(Me.LblButton5, "LblButton5")
        Me.LblButton5.BackColor = System.Drawing.Color.White
        Me.LblButton5.ForeColor = System.Drawing.Color.DarkGray
        Me.LblButton5.Name = "LblButton5"
        '
        'LblButton4
        '
        resources.ApplyResources(Me.LblButton4, "LblButton4")
        Me.LblButton4.BackColor = System.Drawing.Color.White
        Me.LblButton4.ForeColor = System.Drawing.Color.DarkGray
        Me.LblButton4.Name = "LblButton4"
        '
        'LblButton3
        '
        resources.ApplyResources(Me.LblButton3, "LblButton3")
        Me.LblButton3.BackColor = System.Drawing.Color.White
        Me.LblButton3.ForeColor = System.Drawing.Color.DarkGray
        Me.LblButton3.Name = "LblButton3"
        '
        'LblButton2
        '
        resources.ApplyResources(Me.LblButton2, "LblButton2")
        Me.LblButton2.BackColor = System.Drawing.Color.White
        Me.LblButton2.ForeColor = System.Drawing.Color.DarkGray
        Me.LblButton2.Name = "LblButton2"
        '
        'LblButton1
        '
        resources.ApplyResources(Me.LblButton1, "LblButton1")
        Me.LblButton1.BackColor = System.Drawing.Color.White
        Me.LblButton1.ForeColor = System.Drawing.Color.DarkGray
        Me.LblButton1.Name = "LblButton1"
        '
        'PnlSeparatorBottom
        '
        resources.ApplyResources(Me.PnlSeparatorBottom, "PnlSeparatorBottom")
        Me.PnlSeparatorBottom.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparatorBottom.Name = "PnlSeparatorBottom"
        '
        'TlpTop
        '
        resources.ApplyResources(Me.TlpTop, "TlpTop")
        Me.TlpTop.Controls.Add(Me.TlpRight, 1, 0)
        Me.TlpTop.Controls.Add(Me.TlpLeft, 0, 0)
        Me.TlpTop.Name = "TlpTop"
        '
        'TlpRight
        '
        resources.ApplyResources(Me.TlpRight, "TlpRight")
        Me.TlpRight.Controls.Add(Me.TlpSelections, 0, 4)
        Me.TlpRight.Controls.Add(Me.TlpWeight, 0, 1)
        Me.TlpRight.Controls.Add(Me.TlpTopRight, 0, 0)
        Me.TlpRight.Controls.Add(Me.PnlSeparatorWeight, 0, 3)
        Me.TlpRight.Name = "TlpRight"
        '
        'TlpSelections
        '
        resources.ApplyResources(Me.TlpSelections, "TlpSelections")
        Me.TlpSelections.Controls.Add(Me.BtnSample, 0, 1)
        Me.TlpSelections.Controls.Add(Me.TlpSubSelectionsRight, 1, 0)
        Me.TlpSelections.Controls.Add(Me.TlpProduct, 0, 0)
        Me.TlpSelections.Controls.Add(Me.TlpStore, 1, 1)
        Me.TlpSelections.Name = "TlpSelections"
        '
        'BtnSample
        '
        resources.ApplyResources(Me.BtnSample, "BtnSample")
        Me.BtnSample.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnSample.Name = "BtnSample"
        Me.BtnSample.UseVisualStyleBackColor = False
        '
        'TlpSubSelectionsRight
        '
        resources.ApplyResources(Me.TlpSubSelectionsRight, "TlpSubSelectionsRight")
        Me.TlpSubSelectionsRight.Controls.Add(Me.TlpTare, 0, 1)
        Me.TlpSubSelectionsRight.Controls.Add(Me.TlpPmu, 0, 2)
        Me.TlpSubSelectionsRight.Controls.Add(Me.TlpTarget, 0, 4)
        Me.TlpSubSelectionsRight.Controls.Add(Me.TlpZero, 0, 0)
        Me.TlpSubSelectionsRight.Name = "TlpSubSelectionsRight"
        '
        'TlpTare
        '
        resources.ApplyResources(Me.TlpTare, "TlpTare")
        Me.TlpTare.Controls.Add(Me.LblUmTare, 2, 0)
        Me.TlpTare.Controls.Add(Me.BtnTare, 0, 0)
        Me.TlpTare.Controls.Add(Me.LblTare, 1, 0)
        Me.TlpTare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.TlpTare.Name = "TlpTare"
        '
        'LblUmTare
        '
        resources.ApplyResources(Me.LblUmTare, "LblUmTare")
        Me.LblUmTare.BackColor = System.Drawing.Color.Transparent
        Me.LblUmTare.Name = "LblUmTare"
        '
        'BtnTare
        '
        resources.ApplyResources(Me.BtnTare, "BtnTare")
        Me.BtnTare.FlatAppearance.BorderSize = 0
        Me.BtnTare.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(110, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.BtnTare.Name = "BtnTare"
        Me.BtnTare.UseVisualStyleBackColor = True
        '
        'LblTare
        '
        resources.ApplyResources(Me.LblTare, "LblTare")
        Me.LblTare.BackColor = System.Drawing.Color.Transparent
        Me.LblTare.Name = "LblTare"
        '
        'TlpPmu
        '
        resources.ApplyResources(Me.TlpPmu, "TlpPmu")
        Me.TlpPmu.Controls.Add(Me.BtnPmu, 0, 0)
        Me.TlpPmu.Controls.Add(Me.LblUmPmu, 2, 0)
        Me.TlpPmu.Controls.Add(Me.LblPmu, 1, 0)
        Me.TlpPmu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.TlpPmu.Name = "TlpPmu"
        '
        'BtnPmu
        '
        resources.ApplyResources(Me.BtnPmu, "BtnPmu")
        Me.BtnPmu.FlatAppearance.BorderSize = 0
        Me.BtnPmu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(200, Byte), Integer))
        Me.BtnPmu.Name = "BtnPmu"
        Me.BtnPmu.UseVisualStyleBackColor = True
        '
        'LblUmPmu
        '
        resources.ApplyResources(Me.LblUmPmu, "LblUmPmu")
        Me.LblUmPmu.BackColor = System.Drawing.Color.Transparent
        Me.LblUmPmu.Name = "LblUmPmu"
        '
        'LblPmu
        '
        resources.ApplyResources(Me.LblPmu, "LblPmu")
        Me.LblPmu.BackColor = System.Drawing.Color.Transparent
        Me.LblPmu.Name = "LblPmu"
        '
        'TlpTarget
        '
        resources.ApplyResources(Me.TlpTarget, "TlpTarget")
        Me.TlpTarget.Controls.Add(Me.TlpLed, 0, 2)
        Me.TlpTarget.Controls.Add(Me.PnlTargetBorder, 0, 0)
        Me.TlpTarget.Name = "TlpTarget"
        '
        'TlpLed
        '
        resources.ApplyResources(Me.TlpLed, "TlpLed")
        Me.TlpLed.Controls.Add(Me.BtnLedRed, 3, 0)
        Me.TlpLed.Controls.Add(Me.BtnLedYellow, 2, 0)
        Me.TlpLed.Controls.Add(Me.BtnLedGreen, 1, 0)
        Me.TlpLed.Name = "TlpLed"
        '
        'BtnLedRed
        '
        resources.ApplyResources(Me.BtnLedRed, "BtnLedRed")
        Me.BtnLedRed.BackgroundImage = My.Resources.Resources.LED_OFF_Red
        Me.BtnLedRed.FlatAppearance.BorderSize = 0
        Me.BtnLedRed.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnLedRed.Name = "BtnLedRed"
        Me.BtnLedRed.UseVisualStyleBackColor = True
        '
        'BtnLedYellow
        '
        resources.ApplyResources(Me.BtnLedYellow, "BtnLedYellow")
        Me.BtnLedYellow.BackgroundImage = My.Resources.Resources.LED_OFF_Yellow
        Me.BtnLedYellow.FlatAppearance.BorderSize = 0
        Me.BtnLedYellow.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnLedYellow.Name = "BtnLedYellow"
        Me.BtnLedYellow.UseVisualStyleBackColor = True
        '
        'BtnLedGreen
        '
        resources.ApplyResources(Me.BtnLedGreen, "BtnLedGreen")
        Me.BtnLedGreen.BackgroundImage = My.Resources.Resources.LED_OFF_Green
        Me.BtnLedGreen.FlatAppearance.BorderSize = 0
        Me.BtnLedGreen.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnLedGreen.Name = "BtnLedGreen"
        Me.BtnLedGreen.UseVisualStyleBackColor = True
        '
        'PnlTargetBorder
        '
        Me.PnlTargetBorder.BackColor = System.Drawing.Color.Gray
        Me.PnlTargetBorder.Controls.Add(Me.PnlTargetBackground)
        resources.ApplyResources(Me.PnlTargetBorder, "PnlTargetBorder")
        Me.PnlTargetBorder.Name = "PnlTargetBorder"
        '
        'PnlTargetBackground
        '
        Me.PnlTargetBackground.BackColor = System.Drawing.Color.White
        Me.PnlTargetBackground.Controls.Add(Me.PnlTargetBar)
        Me.PnlTargetBackground.Controls.Add(Me.LblMinBarBack)
        Me.PnlTargetBackground.Controls.Add(Me.LblTargetBack)
        resources.ApplyResources(Me.PnlTargetBackground, "PnlTargetBackground")
        Me.PnlTargetBackground.Name = "PnlTargetBackground"
        '
        'PnlTargetBar
        '
        Me.PnlTargetBar.BackColor = System.Drawing.Color.Gray
        Me.PnlTargetBar.Controls.Add(Me.LblTarget)
        Me.PnlTargetBar.Controls.Add(Me.LblMinBar)
        resources.ApplyResources(Me.PnlTargetBar, "PnlTargetBar")
        Me.PnlTargetBar.Name = "PnlTargetBar"
        '
        'LblTarget
        '
        resources.ApplyResources(Me.LblTarget, "LblTarget")
        Me.LblTarget.AutoEllipsis = True
        Me.LblTarget.ForeColor = System.Drawing.Color.DarkGray
        Me.LblTarget.Name = "LblTarget"
        '
        'LblMinBar
        '
        resources.ApplyResources(Me.LblMinBar, "LblMinBar")
        Me.LblMinBar.AutoEllipsis = True
        Me.LblMinBar.ForeColor = System.Drawing.Color.DarkGray
        Me.LblMinBar.Name = "LblMinBar"
        '
        'LblMinBarBack
        '
        resources.ApplyResources(Me.LblMinBarBack, "LblMinBarBack")
        Me.LblMinBarBack.AutoEllipsis = True
        Me.LblMinBarBack.ForeColor = System.Drawing.Color.Gray
        Me.LblMinBarBack.Name = "LblMinBarBack"
        '
        'LblTargetBack
        '
        resources.ApplyResources(Me.LblTargetBack, "LblTargetBack")
        Me.LblTargetBack.AutoEllipsis = True
        Me.LblTargetBack.ForeColor = System.Drawing.Color.Gray
        Me.LblTargetBack.Name = "LblTargetBack"
        '
        'TlpZero
        '
        resources.ApplyResources(Me.TlpZero, "TlpZero")
        Me.TlpZero.Controls.Add(Me.TlpSmallNet, 1, 0)
        Me.TlpZero.Controls.Add(Me.BtnZero, 0, 0)
        Me.TlpZero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.TlpZero.Name = "TlpZero"
        '
        'TlpSmallNet
        '
        resources.ApplyResources(Me.TlpSmallNet, "TlpSmallNet")
        Me.TlpSmallNet.Controls.Add(Me.LblNet, 0, 0)
        Me.TlpSmallNet.Controls.Add(Me.LblUmNet, 1, 0)
        Me.TlpSmallNet.Name = "TlpSmallNet"
        '
        'LblNet
        '
        resources.ApplyResources(Me.LblNet, "LblNet")
        Me.LblNet.BackColor = System.Drawing.Color.Transparent
        Me.LblNet.Name = "LblNet"
        '
        'LblUmNet
        '
        resources.ApplyResources(Me.LblUmNet, "LblUmNet")
        Me.LblUmNet.BackColor = System.Drawing.Color.Transparent
        Me.LblUmNet.Name = "LblUmNet"
        '
        'BtnZero
        '
        resources.ApplyResources(Me.BtnZero, "BtnZero")
        Me.BtnZero.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(91, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.BtnZero.Name = "BtnZero"
        Me.BtnZero.UseVisualStyleBackColor = True
        '
        'TlpProduct
        '
        resources.ApplyResources(Me.TlpProduct, "TlpProduct")
        Me.TlpProduct.Controls.Add(Me.BtnProduct, 0, 0)
        Me.TlpProduct.Controls.Add(Me.TlpProductDescriptions, 0, 1)
        Me.TlpProduct.Name = "TlpProduct"
        '
        'BtnProduct
        '
        resources.ApplyResources(Me.BtnProduct, "BtnProduct")
        Me.BtnProduct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnProduct.FlatAppearance.BorderSize = 0
        Me.BtnProduct.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.BtnProduct.Name = "BtnProduct"
        Me.BtnProduct.UseVisualStyleBackColor = True
        '
        'TlpProductDescriptions
        '
        resources.ApplyResources(Me.TlpProductDescriptions, "TlpProductDescriptions")
        Me.TlpProductDescriptions.Controls.Add(Me.LblCategory, 0, 1)
        Me.TlpProductDescriptions.Controls.Add(Me.LblDescriptions, 0, 5)
        Me.TlpProductDescriptions.Controls.Add(Me.LblProduct, 0, 3)
        Me.TlpProductDescriptions.Name = "TlpProductDescriptions"
        '
        'LblCategory
        '
        resources.ApplyResources(Me.LblCategory, "LblCategory")
        Me.LblCategory.AutoEllipsis = True
        Me.LblCategory.BackColor = System.Drawing.Color.Transparent
        Me.LblCategory.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblCategory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(97, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.LblCategory.Name = "LblCategory"
        '
        'LblDescriptions
        '
        resources.ApplyResources(Me.LblDescriptions, "LblDescriptions")
        Me.LblDescriptions.AutoEllipsis = True
        Me.LblDescriptions.BackColor = System.Drawing.Color.Transparent
        Me.LblDescriptions.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblDescriptions.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.LblDescriptions.Name = "LblDescriptions"
        '
        'LblProduct
        '
        resources.ApplyResources(Me.LblProduct, "LblProduct")
        Me.LblProduct.AutoEllipsis = True
        Me.LblProduct.BackColor = System.Drawing.Color.Transparent
        Me.LblProduct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblProduct.ForeColor = System.Drawing.Color.LightGray
        Me.LblProduct.Name = "LblProduct"
        '
        'TlpStore
        '
        resources.ApplyResources(Me.TlpStore, "TlpStore")
        Me.TlpStore.Controls.Add(Me.BtnStore, 0, 0)
        Me.TlpStore.Controls.Add(Me.BtnStoreManual, 1, 0)
        Me.TlpStore.Name = "TlpStore"
        '
        'BtnStore
        '
        resources.ApplyResources(Me.BtnStore, "BtnStore")
        Me.BtnStore.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnStore.Name = "BtnStore"
        Me.BtnStore.UseVisualStyleBackColor = True
        '
        'BtnStoreManual
        '
        resources.ApplyResources(Me.BtnStoreManual, "BtnStoreManual")
        Me.BtnStoreManual.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnStoreManual.Name = "BtnStoreManual"
        Me.BtnStoreManual.UseVisualStyleBackColor = True
        '
        'TlpWeight
        '
        resources.ApplyResources(Me.TlpWeight, "TlpWeight")
        Me.TlpWeight.Controls.Add(Me.PicUnitMeasure, 2, 0)
        Me.TlpWeight.Controls.Add(Me.TlpNet, 0, 0)
        Me.TlpWeight.Name = "TlpWeight"
        '
        'PicUnitMeasure
        '
        resources.ApplyResources(Me.PicUnitMeasure, "PicUnitMeasure")
        Me.PicUnitMeasure.Name = "PicUnitMeasure"
        Me.PicUnitMeasure.TabStop = False
        '
        'TlpNet
        '
        resources.ApplyResources(Me.TlpNet, "TlpNet")
        Me.TlpNet.Controls.Add(Me.PicDigit8, 7, 0)
        Me.TlpNet.Controls.Add(Me.PicDigit6, 6, 0)
        Me.TlpNet.Controls.Add(Me.PicDigit1, 0, 0)
        Me.TlpNet.Controls.Add(Me.PicDigit2, 1, 0)
        Me.TlpNet.Controls.Add(Me.PicDigit3, 2, 0)
        Me.TlpNet.Controls.Add(Me.PicDigit4, 3, 0)
        Me.TlpNet.Controls.Add(Me.PicDigit5, 4, 0)
        Me.TlpNet.Controls.Add(Me.PicDigit7, 5, 0)
        Me.TlpNet.Name = "TlpNet"
        '
        'PicDigit8
        '
        resources.ApplyResources(Me.PicDigit8, "PicDigit8")
        Me.PicDigit8.Name = "PicDigit8"
        Me.PicDigit8.TabStop = False
        '
        'PicDigit6
        '
        resources.ApplyResources(Me.PicDigit6, "PicDigit6")
        Me.PicDigit6.Name = "PicDigit6"
        Me.PicDigit6.TabStop = False
        '
        'PicDigit1
        '
        resources.ApplyResources(Me.PicDigit1, "PicDigit1")
        Me.PicDigit1.Name = "PicDigit1"
        Me.PicDigit1.TabStop = False
        '
        'PicDigit2
        '
        resources.ApplyResources(Me.PicDigit2, "PicDigit2")
        Me.PicDigit2.Name = "PicDigit2"
        Me.PicDigit2.TabStop = False
        '
        'PicDigit3
        '
        resources.ApplyResources(Me.PicDigit3, "PicDigit3")
        Me.PicDigit3.Name = "PicDigit3"
        Me.PicDigit3.TabStop = False
        '
        'PicDigit4
        '
        resources.ApplyResources(Me.PicDigit4, "PicDigit4")
        Me.PicDigit4.Name = "PicDigit4"
        Me.PicDigit4.TabStop = False
        '
        'PicDigit5
        '
        resources.ApplyResources(Me.PicDigit5, "PicDigit5")
        Me.PicDigit5.Name = "PicDigit5"
        Me.PicDigit5.TabStop = False
        '
        'PicDigit7
        '
        resources.ApplyResources(Me.PicDigit7, "PicDigit7")
        Me.PicDigit7.Name = "PicDigit7"
        Me.PicDigit7.TabStop = False
        '
        'TlpTopRight
        '
        resources.ApplyResources(Me.TlpTopRight, "TlpTopRight")
        Me.TlpTopRight.Controls.Add(Me.LblStability, 1, 0)
        Me.TlpTopRight.Controls.Add(Me.TlpPlatform, 0, 0)
        Me.TlpTopRight.Name = "TlpTopRight"
        '
        'LblStability
        '
        resources.ApplyResources(Me.LblStability, "LblStability")
        Me.LblStability.BackColor = System.Drawing.Color.Transparent
        Me.LblStability.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.LblStability.Name = "LblStability"
        '
        'TlpPlatform
        '
        resources.ApplyResources(Me.TlpPlatform, "TlpPlatform")
        Me.TlpPlatform.Controls.Add(Me.TlpScale, 2, 0)
        Me.TlpPlatform.Controls.Add(Me.LblPlatform, 1, 0)
        Me.TlpPlatform.Controls.Add(Me.BtnPlatform, 0, 0)
        Me.TlpPlatform.Name = "TlpPlatform"
        '
        'TlpScale
        '
        resources.ApplyResources(Me.TlpScale, "TlpScale")
        Me.TlpScale.Controls.Add(Me.BtnScale, 0, 0)
        Me.TlpScale.Controls.Add(Me.LblScale, 1, 0)
        Me.TlpScale.Name = "TlpScale"
        '
        'BtnScale
        '
        resources.ApplyResources(Me.BtnScale, "BtnScale")
        Me.BtnScale.BackgroundImage = My.Resources.Resources.ScaleEnabled
        Me.BtnScale.FlatAppearance.BorderSize = 0
        Me.BtnScale.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnScale.Name = "BtnScale"
        Me.BtnScale.UseVisualStyleBackColor = True
        '
        'LblScale
        '
        resources.ApplyResources(Me.LblScale, "LblScale")
        Me.LblScale.AutoEllipsis = True
        Me.LblScale.ForeColor = System.Drawing.Color.DarkGray
        Me.LblScale.Name = "LblScale"
        '
        'LblPlatform
        '
        resources.ApplyResources(Me.LblPlatform, "LblPlatform")
        Me.LblPlatform.AutoEllipsis = True
        Me.LblPlatform.ForeColor = System.Drawing.Color.DarkGray
        Me.LblPlatform.Name = "LblPlatform"
        '
        'BtnPlatform
        '
        resources.ApplyResources(Me.BtnPlatform, "BtnPlatform")
        Me.BtnPlatform.BackgroundImage = My.Resources.Resources.ScaleDisabled
        Me.BtnPlatform.FlatAppearance.BorderSize = 0
        Me.BtnPlatform.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPlatform.Name = "BtnPlatform"
        Me.BtnPlatform.UseVisualStyleBackColor = True
        '
        'PnlSeparatorWeight
        '
        resources.ApplyResources(Me.PnlSeparatorWeight, "PnlSeparatorWeight")
        Me.PnlSeparatorWeight.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparatorWeight.Name = "PnlSeparatorWeight"
        '
        'TlpLeft
        '
        resources.ApplyResources(Me.TlpLeft, "TlpLeft")
        Me.TlpLeft.Controls.Add(Me.TlpTopLeft, 0, 0)
        Me.TlpLeft.Controls.Add(Me.TlpMessage, 0, 2)
        Me.TlpLeft.Controls.Add(Me.TlpMiddleLeft, 0, 1)
        Me.TlpLeft.Name = "TlpLeft"
        '
        'TlpTopLeft
        '
        resources.ApplyResources(Me.TlpTopLeft, "TlpTopLeft")
        Me.TlpTopLeft.Controls.Add(Me.TlpOperator, 0, 0)
        Me.TlpTopLeft.Controls.Add(Me.LblDateTime, 1, 0)
        Me.TlpTopLeft.Name = "TlpTopLeft"
        '
        'TlpOperator
        '
        resources.ApplyResources(Me.TlpOperator, "TlpOperator")
        Me.TlpOperator.Controls.Add(Me.BtnOperator, 0, 0)
        Me.TlpOperator.Controls.Add(Me.LblOperator, 1, 0)
        Me.TlpOperator.Name = "TlpOperator"
        '
        'BtnOperator
        '
        resources.ApplyResources(Me.BtnOperator, "BtnOperator")
        Me.BtnOperator.FlatAppearance.BorderSize = 0
        Me.BtnOperator.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOperator.Name = "BtnOperator"
        Me.BtnOperator.UseVisualStyleBackColor = True
        '
        'LblOperator
        '
        resources.ApplyResources(Me.LblOperator, "LblOperator")
        Me.LblOperator.AutoEllipsis = True
        Me.LblOperator.ForeColor = System.Drawing.Color.DarkGray
        Me.LblOperator.Name = "LblOperator"
        '
        'LblDateTime
        '
        resources.ApplyResources(Me.LblDateTime, "LblDateTime")
        Me.LblDateTime.BackColor = System.Drawing.Color.Transparent
        Me.LblDateTime.ForeColor = System.Drawing.Color.LightGray
        Me.LblDateTime.Name = "LblDateTime"
        '
        'TlpMessage
        '
        resources.ApplyResources(Me.TlpMessage, "TlpMessage")
        Me.TlpMessage.Controls.Add(Me.LblMessage, 3, 0)
        Me.TlpMessage.Controls.Add(Me.PnlMessage, 1, 0)
        Me.TlpMessage.Name = "TlpMessage"
        '
        'LblMessage
        '
        resources.ApplyResources(Me.LblMessage, "LblMessage")
        Me.LblMessage.AutoEllipsis = True
        Me.LblMessage.BackColor = System.Drawing.Color.Transparent
        Me.LblMessage.ForeColor = System.Drawing.Color.DarkGray
        Me.LblMessage.Name = "LblMessage"
        '
        'PnlMessage
        '
        resources.ApplyResources(Me.PnlMessage, "PnlMessage")
        Me.PnlMessage.Name = "PnlMessage"
        '
        'TlpMiddleLeft
        '
        resources.ApplyResources(Me.TlpMiddleLeft, "TlpMiddleLeft")
        Me.TlpMiddleLeft.Controls.Add(Me.TlpWeightList, 0, 2)
        Me.TlpMiddleLeft.Controls.Add(Me.FlwJob, 0, 1)
        Me.TlpMiddleLeft.Controls.Add(Me.PnlJobLabels, 0, 0)
        Me.TlpMiddleLeft.Name = "TlpMiddleLeft"
        '
        'TlpWeightList
        '
        resources.ApplyResources(Me.TlpWeightList, "TlpWeightList")
        Me.TlpWeightList.Controls.Add(Me.DataGridWeights, 0, 2)
        Me.TlpWeightList.Controls.Add(Me.PnlSeparatorGrid, 0, 1)
        Me.TlpWeightList.Controls.Add(Me.TlpNavigator, 0, 0)
        Me.TlpWeightList.Name = "TlpWeightList"
        '
        'DataGridWeights
        '
        Me.DataGridWeights.AllowUserToAddRows = False
        Me.DataGridWeights.AllowUserToDeleteRows = False
        Me.DataGridWeights.AllowUserToResizeRows = False
        Me.DataGridWeights.AutoGenerateColumns = False
        Me.DataGridWeights.BackgroundColor = System.Drawing.Color.White
        Me.DataGridWeights.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridWeights.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridWeights.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridWeights.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DataGridWeights, "DataGridWeights")
        Me.DataGridWeights.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridWeights.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnInfo, Me.ColumnID, Me.ColumnDateTime, Me.ColumnTare, Me.ColumnEmpty1, Me.ColumnWeight, Me.ColumnUnitMeasure, Me.ColumnPmu, Me.ColumnEmpty2, Me.ColumnPieces, Me.ColumnDescrPcs, Me.ColumnEmpty3, Me.ColumnProductName, Me.ColumnCategoryName, Me.ColumnNote, Me.ColumnEnd})
        Me.DataGridWeights.DataSource = Me.TransactionsBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridWeights.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridWeights.EnableHeadersVisualStyles = False
        Me.DataGridWeights.GridColor = System.Drawing.Color.LightGray
        Me.DataGridWeights.MultiSelect = False
        Me.DataGridWeights.Name = "DataGridWeights"
        Me.DataGridWeights.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridWeights.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridWeights.RowHeadersVisible = False
        Me.DataGridWeights.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridWeights.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ColumnInfo
        '
        Me.ColumnInfo.Frozen = True
        resources.ApplyResources(Me.ColumnInfo, "ColumnInfo")
        Me.ColumnInfo.Image = My.Resources.Resources.Info
        Me.ColumnInfo.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.ColumnInfo.Name = "ColumnInfo"
        Me.ColumnInfo.ReadOnly = True
        Me.ColumnInfo.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColumnID
        '
        Me.ColumnID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ColumnID.DataPropertyName = "ID"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Format = "D3"
        Me.ColumnID.DefaultCellStyle = DataGridViewCellStyle4
        Me.ColumnID.Frozen = True
        resources.ApplyResources(Me.ColumnID, "ColumnID")
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.ReadOnly = True
        Me.ColumnID.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnDateTime
        '
        Me.ColumnDateTime.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ColumnDateTime.DataPropertyName = "DateTime"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Format = "g"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.ColumnDateTime.DefaultCellStyle = DataGridViewCellStyle5
        Me.ColumnDateTime.Frozen = True
        resources.ApplyResources(Me.ColumnDateTime, "ColumnDateTime")
        Me.ColumnDateTime.Name = "ColumnDateTime"
        Me.ColumnDateTime.ReadOnly = True
        Me.ColumnDateTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnTare
        '
        Me.ColumnTare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ColumnTare.DataPropertyName = "Tare"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnTare.DefaultCellStyle = DataGridViewCellStyle6
        Me.ColumnTare.Frozen = True
        resources.ApplyResources(Me.ColumnTare, "ColumnTare")
        Me.ColumnTare.Name = "ColumnTare"
        Me.ColumnTare.ReadOnly = True
        Me.ColumnTare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnEmpty1
        '
        Me.ColumnEmpty1.FillWeight = 10.0!
        Me.ColumnEmpty1.Frozen = True
        resources.ApplyResources(Me.ColumnEmpty1, "ColumnEmpty1")
        Me.ColumnEmpty1.Name = "ColumnEmpty1"
        Me.ColumnEmpty1.ReadOnly = True
        Me.ColumnEmpty1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnWeight
        '
        Me.ColumnWeight.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ColumnWeight.DataPropertyName = "Weight"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnWeight.DefaultCellStyle = DataGridViewCellStyle7
        Me.ColumnWeight.Frozen = True
        resources.ApplyResources(Me.ColumnWeight, "ColumnWeight")
        Me.ColumnWeight.Name = "ColumnWeight"
        Me.ColumnWeight.ReadOnly = True
        Me.ColumnWeight.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnUnitMeasure
        '
        Me.ColumnUnitMeasure.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.Format = "kg"
        DataGridViewCellStyle8.NullValue = "kg"
        Me.ColumnUnitMeasure.DefaultCellStyle = DataGridViewCellStyle8
        Me.ColumnUnitMeasure.Frozen = True
        resources.ApplyResources(Me.ColumnUnitMeasure, "ColumnUnitMeasure")
        Me.ColumnUnitMeasure.Name = "ColumnUnitMeasure"
        Me.ColumnUnitMeasure.ReadOnly = True
        Me.ColumnUnitMeasure.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnPmu
        '
        Me.ColumnPmu.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ColumnPmu.DataPropertyName = "Pmu"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnPmu.DefaultCellStyle = DataGridViewCellStyle9
        Me.ColumnPmu.Frozen = True
        resources.ApplyResources(Me.ColumnPmu, "ColumnPmu")
        Me.ColumnPmu.Name = "ColumnPmu"
        Me.ColumnPmu.ReadOnly = True
        Me.ColumnPmu.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnEmpty2
        '
        Me.ColumnEmpty2.FillWeight = 10.0!
        Me.ColumnEmpty2.Frozen = True
        resources.ApplyResources(Me.ColumnEmpty2, "ColumnEmpty2")
        Me.ColumnEmpty2.Name = "ColumnEmpty2"
        Me.ColumnEmpty2.ReadOnly = True
        Me.ColumnEmpty2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnPieces
        '
        Me.ColumnPieces.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ColumnPieces.DataPropertyName = "Pieces"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.ColumnPieces.DefaultCellStyle = DataGridViewCellStyle10
        Me.ColumnPieces.Frozen = True
        resources.ApplyResources(Me.ColumnPieces, "ColumnPieces")
        Me.ColumnPieces.Name = "ColumnPieces"
        Me.ColumnPieces.ReadOnly = True
        Me.ColumnPieces.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnDescrPcs
        '
        Me.ColumnDescrPcs.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.Format = "Pcs"
        DataGridViewCellStyle11.NullValue = "Pcs"
        Me.ColumnDescrPcs.DefaultCellStyle = DataGridViewCellStyle11
        Me.ColumnDescrPcs.Frozen = True
        resources.ApplyResources(Me.ColumnDescrPcs, "ColumnDescrPcs")
        Me.ColumnDescrPcs.Name = "ColumnDescrPcs"
        Me.ColumnDescrPcs.ReadOnly = True
        Me.ColumnDescrPcs.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnEmpty3
        '
        Me.ColumnEmpty3.FillWeight = 10.0!
        resources.ApplyResources(Me.ColumnEmpty3, "ColumnEmpty3")
        Me.ColumnEmpty3.Name = "ColumnEmpty3"
        Me.ColumnEmpty3.ReadOnly = True
        Me.ColumnEmpty3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnProductName
        '
        Me.ColumnProductName.DataPropertyName = "ProductName"
        resources.ApplyResources(Me.ColumnProductName, "ColumnProductName")
        Me.ColumnProductName.Name = "ColumnProductName"
        Me.ColumnProductName.ReadOnly = True
        Me.ColumnProductName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnCategoryName
        '
        Me.ColumnCategoryName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCellsExceptHeader
        Me.ColumnCategoryName.DataPropertyName = "Category"
        resources.ApplyResources(Me.ColumnCategoryName, "ColumnCategoryName")
        Me.ColumnCategoryName.Name = "ColumnCategoryName"
        Me.ColumnCategoryName.ReadOnly = True
        Me.ColumnCategoryName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'ColumnNote
        '
        Me.ColumnNote.DataPropertyName = "Notes"
        resources.ApplyResources(Me.ColumnNote, "ColumnNote")
        Me.ColumnNote.Name = "ColumnNote"
        '
        'ColumnEnd
        '
        Me.ColumnEnd.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.ColumnEnd, "ColumnEnd")
        Me.ColumnEnd.Name = "ColumnEnd"
        Me.ColumnEnd.ReadOnly = True
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataMember = "Transactions"
        Me.TransactionsBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PnlSeparatorGrid
        '
        resources.ApplyResources(Me.PnlSeparatorGrid, "PnlSeparatorGrid")
        Me.PnlSeparatorGrid.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparatorGrid.Name = "PnlSeparatorGrid"
        '
        'TlpNavigator
        '
        resources.ApplyResources(Me.TlpNavigator, "TlpNavigator")
        Me.TlpNavigator.Controls.Add(Me.BtnPrintFormat, 10, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnRefresh, 4, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator1, 3, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnDeleteWeight, 6, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnPrintWeight, 5, 0)
        Me.TlpNavigator.Controls.Add(Me.LblNumWeights, 1, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnNext, 2, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnBack, 0, 0)
        Me.TlpNavigator.Controls.Add(Me.TlpDeleteSearch, 7, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlStorageMode, 9, 0)
        Me.TlpNavigator.Name = "TlpNavigator"
        '
        'BtnPrintFormat
        '
        resources.ApplyResources(Me.BtnPrintFormat, "BtnPrintFormat")
        Me.BtnPrintFormat.AutoEllipsis = True
        Me.BtnPrintFormat.BackColor = System.Drawing.Color.FromArgb(CType(CType(105, Byte), Integer), CType(CType(158, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.BtnPrintFormat.Cursor = System.Windows.Forms.Cursors.Default
        Me.BtnPrintFormat.FlatAppearance.BorderSize = 0
        Me.BtnPrintFormat.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer), CType(CType(40, Byte), Integer))
        Me.BtnPrintFormat.Name = "BtnPrintFormat"
        Me.BtnPrintFormat.UseVisualStyleBackColor = False
        '
        'BtnRefresh
        '
        resources.ApplyResources(Me.BtnRefresh, "BtnRefresh")
        Me.BtnRefresh.FlatAppearance.BorderSize = 0
        Me.BtnRefresh.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'PnlSeparator1
        '
        resources.ApplyResources(Me.PnlSeparator1, "PnlSeparator1")
        Me.PnlSeparator1.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator1.Name = "PnlSeparator1"
        '
        'BtnDeleteWeight
        '
        resources.ApplyResources(Me.BtnDeleteWeight, "BtnDeleteWeight")
        Me.BtnDeleteWeight.FlatAppearance.BorderSize = 0
        Me.BtnDeleteWeight.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDeleteWeight.Name = "BtnDeleteWeight"
        Me.BtnDeleteWeight.UseVisualStyleBackColor = True
        '
        'BtnPrintWeight
        '
        resources.ApplyResources(Me.BtnPrintWeight, "BtnPrintWeight")
        Me.BtnPrintWeight.FlatAppearance.BorderSize = 0
        Me.BtnPrintWeight.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPrintWeight.Name = "BtnPrintWeight"
        Me.BtnPrintWeight.UseVisualStyleBackColor = True
        '
        'LblNumWeights
        '
        resources.ApplyResources(Me.LblNumWeights, "LblNumWeights")
        Me.LblNumWeights.AutoEllipsis = True
        Me.LblNumWeights.ForeColor = System.Drawing.Color.DarkGray
        Me.LblNumWeights.Name = "LblNumWeights"
        '
        'BtnNext
        '
        resources.ApplyResources(Me.BtnNext, "BtnNext")
        Me.BtnNext.FlatAppearance.BorderSize = 0
        Me.BtnNext.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        resources.ApplyResources(Me.BtnBack, "BtnBack")
        Me.BtnBack.FlatAppearance.BorderSize = 0
        Me.BtnBack.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnBack.Name = "BtnBack"
        Me.BtnBack.UseVisualStyleBackColor = True
        '
        'TlpDeleteSearch
        '
        resources.ApplyResources(Me.TlpDeleteSearch, "TlpDeleteSearch")
        Me.TlpNavigator.SetColumnSpan(Me.TlpDeleteSearch, 2)
        Me.TlpDeleteSearch.Controls.Add(Me.PnlConfirmDelete, 0, 0)
        Me.TlpDeleteSearch.Controls.Add(Me.PnlSearch, 1, 0)
        Me.TlpDeleteSearch.Name = "TlpDeleteSearch"
        '
        'PnlConfirmDelete
        '
        resources.ApplyResources(Me.PnlConfirmDelete, "PnlConfirmDelete")
        Me.PnlConfirmDelete.Controls.Add(Me.BtnConfirmDelete)
        Me.PnlConfirmDelete.Name = "PnlConfirmDelete"
        '
        'BtnConfirmDelete
        '
        resources.ApplyResources(Me.BtnConfirmDelete, "BtnConfirmDelete")
        Me.BtnConfirmDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(168, Byte), Integer), CType(CType(168, Byte), Integer), CType(CType(168, Byte), Integer))
        Me.BtnConfirmDelete.FlatAppearance.BorderSize = 0
        Me.BtnConfirmDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BtnConfirmDelete.Name = "BtnConfirmDelete"
        Me.BtnConfirmDelete.UseVisualStyleBackColor = False
        '
        'PnlSearch
        '
        resources.ApplyResources(Me.PnlSearch, "PnlSearch")
        Me.PnlSearch.BackColor = System.Drawing.Color.DarkGray
        Me.PnlSearch.Controls.Add(Me.PnlSearch1)
        Me.PnlSearch.Name = "PnlSearch"
        '
        'PnlSearch1
        '
        Me.PnlSearch1.BackColor = System.Drawing.Color.White
        Me.PnlSearch1.Controls.Add(Me.PnlSearchIcon)
        Me.PnlSearch1.Controls.Add(Me.TxbSearch)
        resources.ApplyResources(Me.PnlSearch1, "PnlSearch1")
        Me.PnlSearch1.Name = "PnlSearch1"
        '
        'PnlSearchIcon
        '
        resources.ApplyResources(Me.PnlSearchIcon, "PnlSearchIcon")
        Me.PnlSearchIcon.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PnlSearchIcon.Name = "PnlSearchIcon"
        '
        'TxbSearch
        '
        resources.ApplyResources(Me.TxbSearch, "TxbSearch")
        Me.TxbSearch.BackColor = System.Drawing.Color.White
        Me.TxbSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbSearch.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbSearch.Name = "TxbSearch"
        '
        'PnlStorageMode
        '
        resources.ApplyResources(Me.PnlStorageMode, "PnlStorageMode")
        Me.PnlStorageMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(205, Byte), Integer), CType(CType(109, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.PnlStorageMode.Controls.Add(Me.LblStorageMode)
        Me.PnlStorageMode.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.PnlStorageMode.Name = "PnlStorageMode"
        '
        'LblStorageMode
        '
        resources.ApplyResources(Me.LblStorageMode, "LblStorageMode")
        Me.LblStorageMode.AutoEllipsis = True
        Me.LblStorageMode.Name = "LblStorageMode"
        '
        'FlwJob
        '
        resources.ApplyResources(Me.FlwJob, "FlwJob")
        Me.FlwJob.Controls.Add(Me.TlpJob)
        Me.FlwJob.Controls.Add(Me.TlpJobData1)
        Me.FlwJob.Controls.Add(Me.TlpJobData3)
        Me.FlwJob.Controls.Add(Me.TlpJobData2)
        Me.FlwJob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.FlwJob.Name = "FlwJob"
        '
        'TlpJob
        '
        resources.ApplyResources(Me.TlpJob, "TlpJob")
        Me.TlpJob.Controls.Add(Me.BtnOpenJob, 1, 0)
        Me.TlpJob.Controls.Add(Me.BtnNewJob, 0, 0)
        Me.TlpJob.Controls.Add(Me.BtnCustomer, 5, 0)
        Me.TlpJob.Controls.Add(Me.BtnBatch, 2, 0)
        Me.TlpJob.Controls.Add(Me.BtnDdt, 4, 0)
        Me.TlpJob.Controls.Add(Me.BtnPackage, 3, 0)
        Me.TlpJob.Name = "TlpJob"
        '
        'BtnOpenJob
        '
        resources.ApplyResources(Me.BtnOpenJob, "BtnOpenJob")
        Me.BtnOpenJob.FlatAppearance.BorderSize = 0
        Me.BtnOpenJob.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOpenJob.Name = "BtnOpenJob"
        Me.BtnOpenJob.UseVisualStyleBackColor = True
        '
        'BtnNewJob
        '
        resources.ApplyResources(Me.BtnNewJob, "BtnNewJob")
        Me.BtnNewJob.FlatAppearance.BorderSize = 0
        Me.BtnNewJob.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnNewJob.Name = "BtnNewJob"
        Me.BtnNewJob.UseVisualStyleBackColor = True
        '
        'BtnCustomer
        '
        resources.ApplyResources(Me.BtnCustomer, "BtnCustomer")
        Me.BtnCustomer.FlatAppearance.BorderSize = 0
        Me.BtnCustomer.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnCustomer.Name = "BtnCustomer"
        Me.BtnCustomer.UseVisualStyleBackColor = True
        '
        'BtnBatch
        '
        resources.ApplyResources(Me.BtnBatch, "BtnBatch")
        Me.BtnBatch.FlatAppearance.BorderSize = 0
        Me.BtnBatch.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnBatch.Name = "BtnBatch"
        Me.BtnBatch.UseVisualStyleBackColor = True
        '
        'BtnDdt
        '
        resources.ApplyResources(Me.BtnDdt, "BtnDdt")
        Me.BtnDdt.FlatAppearance.BorderSize = 0
        Me.BtnDdt.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDdt.Name = "BtnDdt"
        Me.BtnDdt.UseVisualStyleBackColor = True
        '
        'BtnPackage
        '
        resources.ApplyResources(Me.BtnPackage, "BtnPackage")
        Me.BtnPackage.FlatAppearance.BorderSize = 0
        Me.BtnPackage.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPackage.Name = "BtnPackage"
        Me.BtnPackage.UseVisualStyleBackColor = True
        '
        'TlpJobData1
        '
        resources.ApplyResources(Me.TlpJobData1, "TlpJobData1")
        Me.TlpJobData1.Controls.Add(Me.BtnDeselectJob, 2, 0)
        Me.TlpJobData1.Controls.Add(Me.LblDescrBatch, 0, 1)
        Me.TlpJobData1.Controls.Add(Me.LblDescrJob, 0, 0)
        Me.TlpJobData1.Controls.Add(Me.LblBatch, 1, 1)
        Me.TlpJobData1.Controls.Add(Me.LblJob, 1, 0)
        Me.TlpJobData1.Controls.Add(Me.BtnDeselectBatch, 2, 1)
        Me.TlpJobData1.Name = "TlpJobData1"
        '
        'BtnDeselectJob
        '
        resources.ApplyResources(Me.BtnDeselectJob, "BtnDeselectJob")
        Me.BtnDeselectJob.FlatAppearance.BorderSize = 0
        Me.BtnDeselectJob.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDeselectJob.Name = "BtnDeselectJob"
        Me.BtnDeselectJob.UseVisualStyleBackColor = True
        '
        'LblDescrBatch
        '
        resources.ApplyResources(Me.LblDescrBatch, "LblDescrBatch")
        Me.LblDescrBatch.AutoEllipsis = True
        Me.LblDescrBatch.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrBatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDescrBatch.Name = "LblDescrBatch"
        '
        'LblDescrJob
        '
        resources.ApplyResources(Me.LblDescrJob, "LblDescrJob")
        Me.LblDescrJob.AutoEllipsis = True
        Me.LblDescrJob.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrJob.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDescrJob.Name = "LblDescrJob"
        '
        'LblBatch
        '
        resources.ApplyResources(Me.LblBatch, "LblBatch")
        Me.LblBatch.AutoEllipsis = True
        Me.LblBatch.BackColor = System.Drawing.Color.Transparent
        Me.LblBatch.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblBatch.ForeColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(61, Byte), Integer))
        Me.LblBatch.Name = "LblBatch"
        '
        'LblJob
        '
        resources.ApplyResources(Me.LblJob, "LblJob")
        Me.LblJob.AutoEllipsis = True
        Me.LblJob.BackColor = System.Drawing.Color.Transparent
        Me.LblJob.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblJob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(49, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblJob.Name = "LblJob"
        '
        'BtnDeselectBatch
        '
        resources.ApplyResources(Me.BtnDeselectBatch, "BtnDeselectBatch")
        Me.BtnDeselectBatch.FlatAppearance.BorderSize = 0
        Me.BtnDeselectBatch.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDeselectBatch.Name = "BtnDeselectBatch"
        Me.BtnDeselectBatch.UseVisualStyleBackColor = True
        '
        'TlpJobData3
        '
        resources.ApplyResources(Me.TlpJobData3, "TlpJobData3")
        Me.TlpJobData3.Controls.Add(Me.LblCustomer, 1, 1)
        Me.TlpJobData3.Controls.Add(Me.LblDescrPackage, 0, 0)
        Me.TlpJobData3.Controls.Add(Me.BtnDeselectPackage, 2, 0)
        Me.TlpJobData3.Controls.Add(Me.LblDescrCustomer, 0, 1)
        Me.TlpJobData3.Controls.Add(Me.BtnDeselectCustomer, 2, 1)
        Me.TlpJobData3.Controls.Add(Me.LblPackage, 1, 0)
        Me.TlpJobData3.Name = "TlpJobData3"
        '
        'LblCustomer
        '
        resources.ApplyResources(Me.LblCustomer, "LblCustomer")
        Me.LblCustomer.AutoEllipsis = True
        Me.LblCustomer.BackColor = System.Drawing.Color.Transparent
        Me.LblCustomer.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCustomer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(162, Byte), Integer), CType(CType(142, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LblCustomer.Name = "LblCustomer"
        '
        'LblDescrPackage
        '
        resources.ApplyResources(Me.LblDescrPackage, "LblDescrPackage")
        Me.LblDescrPackage.AutoEllipsis = True
        Me.LblDescrPackage.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrPackage.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDescrPackage.Name = "LblDescrPackage"
        '
        'BtnDeselectPackage
        '
        resources.ApplyResources(Me.BtnDeselectPackage, "BtnDeselectPackage")
        Me.BtnDeselectPackage.FlatAppearance.BorderSize = 0
        Me.BtnDeselectPackage.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDeselectPackage.Name = "BtnDeselectPackage"
        Me.BtnDeselectPackage.UseVisualStyleBackColor = True
        '
        'LblDescrCustomer
        '
        resources.ApplyResources(Me.LblDescrCustomer, "LblDescrCustomer")
        Me.LblDescrCustomer.AutoEllipsis = True
        Me.LblDescrCustomer.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrCustomer.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDescrCustomer.Name = "LblDescrCustomer"
        '
        'BtnDeselectCustomer
        '
        resources.ApplyResources(Me.BtnDeselectCustomer, "BtnDeselectCustomer")
        Me.BtnDeselectCustomer.FlatAppearance.BorderSize = 0
        Me.BtnDeselectCustomer.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDeselectCustomer.Name = "BtnDeselectCustomer"
        Me.BtnDeselectCustomer.UseVisualStyleBackColor = True
        '
        'LblPackage
        '
        resources.ApplyResources(Me.LblPackage, "LblPackage")
        Me.LblPackage.AutoEllipsis = True
        Me.LblPackage.BackColor = System.Drawing.Color.Transparent
        Me.LblPackage.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPackage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(218, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(2, Byte), Integer))
        Me.LblPackage.Name = "LblPackage"
        '
        'TlpJobData2
        '
        resources.ApplyResources(Me.TlpJobData2, "TlpJobData2")
        Me.TlpJobData2.Controls.Add(Me.LblDescrDdt, 0, 0)
        Me.TlpJobData2.Controls.Add(Me.LblDdt, 1, 0)
        Me.TlpJobData2.Controls.Add(Me.LblSupplier, 1, 1)
        Me.TlpJobData2.Controls.Add(Me.BtnDeselectDdt, 2, 0)
        Me.TlpJobData2.Controls.Add(Me.LblDescrSupplier, 0, 1)
        Me.TlpJobData2.Controls.Add(Me.BtnDeselectSupplier, 2, 1)
        Me.TlpJobData2.Name = "TlpJobData2"
        '
        'LblDescrDdt
        '
        resources.ApplyResources(Me.LblDescrDdt, "LblDescrDdt")
        Me.LblDescrDdt.AutoEllipsis = True
        Me.LblDescrDdt.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrDdt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDescrDdt.Name = "LblDescrDdt"
        '
        'LblDdt
        '
        resources.ApplyResources(Me.LblDdt, "LblDdt")
        Me.LblDdt.AutoEllipsis = True
        Me.LblDdt.BackColor = System.Drawing.Color.Transparent
        Me.LblDdt.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDdt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.LblDdt.Name = "LblDdt"
        '
        'LblSupplier
        '
        resources.ApplyResources(Me.LblSupplier, "LblSupplier")
        Me.LblSupplier.AutoEllipsis = True
        Me.LblSupplier.BackColor = System.Drawing.Color.Transparent
        Me.LblSupplier.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblSupplier.ForeColor = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(93, Byte), Integer))
        Me.LblSupplier.Name = "LblSupplier"
        '
        'BtnDeselectDdt
        '
        resources.ApplyResources(Me.BtnDeselectDdt, "BtnDeselectDdt")
        Me.BtnDeselectDdt.FlatAppearance.BorderSize = 0
        Me.BtnDeselectDdt.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDeselectDdt.Name = "BtnDeselectDdt"
        Me.BtnDeselectDdt.UseVisualStyleBackColor = True
        '
        'LblDescrSupplier
        '
        resources.ApplyResources(Me.LblDescrSupplier, "LblDescrSupplier")
        Me.LblDescrSupplier.AutoEllipsis = True
        Me.LblDescrSupplier.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrSupplier.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDescrSupplier.Name = "LblDescrSupplier"
        '
        'BtnDeselectSupplier
        '
        resources.ApplyResources(Me.BtnDeselectSupplier, "BtnDeselectSupplier")
        Me.BtnDeselectSupplier.FlatAppearance.BorderSize = 0
        Me.BtnDeselectSupplier.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDeselectSupplier.Name = "BtnDeselectSupplier"
        Me.BtnDeselectSupplier.UseVisualStyleBackColor = True
        '
        'PnlJobLabels
        '
        Me.PnlJobLabels.Controls.Add(Me.LblHeadCustomer)
        Me.PnlJobLabels.Controls.Add(Me.LblHeadDdt)
        Me.PnlJobLabels.Controls.Add(Me.LblHeadPackage)
        Me.PnlJobLabels.Controls.Add(Me.LblHeadBatch)
        Me.PnlJobLabels.Controls.Add(Me.LblHeadOpenJob)
        Me.PnlJobLabels.Controls.Add(Me.LblHeadNewJob)
        resources.ApplyResources(Me.PnlJobLabels, "PnlJobLabels")
        Me.PnlJobLabels.Name = "PnlJobLabels"
        '
        'LblHeadCustomer
        '
        Me.LblHeadCustomer.AutoEllipsis = True
        resources.ApplyResources(Me.LblHeadCustomer, "LblHeadCustomer")
        Me.LblHeadCustomer.BackColor = System.Drawing.Color.Transparent
        Me.LblHeadCustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblHeadCustomer.ForeColor = System.Drawing.Color.Gray
        Me.LblHeadCustomer.Name = "LblHeadCustomer"
        '
        'LblHeadDdt
        '
        Me.LblHeadDdt.AutoEllipsis = True
        resources.ApplyResources(Me.LblHeadDdt, "LblHeadDdt")
        Me.LblHeadDdt.BackColor = System.Drawing.Color.Transparent
        Me.LblHeadDdt.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblHeadDdt.ForeColor = System.Drawing.Color.Gray
        Me.LblHeadDdt.Name = "LblHeadDdt"
        '
        'LblHeadPackage
        '
        Me.LblHeadPackage.AutoEllipsis = True
        resources.ApplyResources(Me.LblHeadPackage, "LblHeadPackage")
        Me.LblHeadPackage.BackColor = System.Drawing.Color.Transparent
        Me.LblHeadPackage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblHeadPackage.ForeColor = System.Drawing.Color.Gray
        Me.LblHeadPackage.Name = "LblHeadPackage"
        '
        'LblHeadBatch
        '
        Me.LblHeadBatch.AutoEllipsis = True
        resources.ApplyResources(Me.LblHeadBatch, "LblHeadBatch")
        Me.LblHeadBatch.BackColor = System.Drawing.Color.Transparent
        Me.LblHeadBatch.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblHeadBatch.ForeColor = System.Drawing.Color.Gray
        Me.LblHeadBatch.Name = "LblHeadBatch"
        '
        'LblHeadOpenJob
        '
        Me.LblHeadOpenJob.AutoEllipsis = True
        resources.ApplyResources(Me.LblHeadOpenJob, "LblHeadOpenJob")
        Me.LblHeadOpenJob.BackColor = System.Drawing.Color.Transparent
        Me.LblHeadOpenJob.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblHeadOpenJob.ForeColor = System.Drawing.Color.Gray
        Me.LblHeadOpenJob.Name = "LblHeadOpenJob"
        '
        'LblHeadNewJob
        '
        Me.LblHeadNewJob.AutoEllipsis = True
        resources.ApplyResources(Me.LblHeadNewJob, "LblHeadNewJob")
        Me.LblHeadNewJob.BackColor = System.Drawing.Color.Transparent
        Me.LblHeadNewJob.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblHeadNewJob.ForeColor = System.Drawing.Color.Gray
        Me.LblHeadNewJob.Name = "LblHeadNewJob"
        '
        'TimerAnimation
        '
        Me.TimerAnimation.Enabled = True
        Me.TimerAnimation.Interval = 1
        '
        'TimerApplication
        '
        Me.TimerApplication.Interval = 1000
        '
        'SerialPortRemoteControls
        '
        Me.SerialPortRemoteControls.PortName = "COM2"
        '
        'TimerRemoteControls
        '
        Me.TimerRemoteControls.Interval = 300
        '
        'DataGridViewImageColumn1
        '
        Me.DataGridViewImageColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewImageColumn1.Description = "Info"
        Me.DataGridViewImageColumn1.Frozen = True
        resources.ApplyResources(Me.DataGridViewImageColumn1, "DataGridViewImageColumn1")
        Me.DataGridViewImageColumn1.Image = CType(resources.GetObject("DataGridViewImageColumn1.Image"), System.Drawing.Image)
        Me.DataGridViewImageColumn1.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.ReadOnly = True
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'FormMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TlpMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FormMain"
        Me.TlpMain.ResumeLayout(False)
        Me.PnlTitleBar.ResumeLayout(False)
        Me.PnlControl.ResumeLayout(False)
        Me.TlpDock.ResumeLayout(False)
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.TlpTop.ResumeLayout(False)
        Me.TlpRight.ResumeLayout(False)
        Me.TlpSelections.ResumeLayout(False)
        Me.TlpSubSelectionsRight.ResumeLayout(False)
        Me.TlpTare.ResumeLayout(False)
        Me.TlpTare.PerformLayout()
        Me.TlpPmu.ResumeLayout(False)
        Me.TlpPmu.PerformLayout()
        Me.TlpTarget.ResumeLayout(False)
        Me.TlpLed.ResumeLayout(False)
        Me.PnlTargetBorder.ResumeLayout(False)
        Me.PnlTargetBackground.ResumeLayout(False)
        Me.PnlTargetBar.ResumeLayout(False)
        Me.TlpZero.ResumeLayout(False)
        Me.TlpSmallNet.ResumeLayout(False)
        Me.TlpSmallNet.PerformLayout()
        Me.TlpProduct.ResumeLayout(False)
        Me.TlpProductDescriptions.ResumeLayout(False)
        Me.TlpProductDescriptions.PerformLayout()
        Me.TlpStore.ResumeLayout(False)
        Me.TlpWeight.ResumeLayout(False)
        CType(Me.PicUnitMeasure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpNet.ResumeLayout(False)
        CType(Me.PicDigit8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDigit6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDigit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDigit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDigit3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDigit4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDigit5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicDigit7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpTopRight.ResumeLayout(False)
        Me.TlpTopRight.PerformLayout()
        Me.TlpPlatform.ResumeLayout(False)
        Me.TlpPlatform.PerformLayout()
        Me.TlpScale.ResumeLayout(False)
        Me.TlpScale.PerformLayout()
        Me.TlpLeft.ResumeLayout(False)
        Me.TlpTopLeft.ResumeLayout(False)
        Me.TlpTopLeft.PerformLayout()
        Me.TlpOperator.ResumeLayout(False)
        Me.TlpOperator.PerformLayout()
        Me.TlpMessage.ResumeLayout(False)
        Me.TlpMessage.PerformLayout()
        Me.TlpMiddleLeft.ResumeLayout(False)
        Me.TlpMiddleLeft.PerformLayout()
        Me.TlpWeightList.ResumeLayout(False)
        CType(Me.DataGridWeights, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpNavigator.ResumeLayout(False)
        Me.TlpNavigator.PerformLayout()
        Me.TlpDeleteSearch.ResumeLayout(False)
        Me.PnlConfirmDelete.ResumeLayout(False)
        Me.PnlSearch.ResumeLayout(False)
        Me.PnlSearch1.ResumeLayout(False)
        Me.PnlSearch1.PerformLayout()
        Me.PnlStorageMode.ResumeLayout(False)
        Me.FlwJob.ResumeLayout(False)
        Me.FlwJob.PerformLayout()
        Me.TlpJob.ResumeLayout(False)
        Me.TlpJobData1.ResumeLayout(False)
        Me.TlpJobData1.PerformLayout()
        Me.TlpJobData3.ResumeLayout(False)
        Me.TlpJobData3.PerformLayout()
        Me.TlpJobData2.ResumeLayout(False)
        Me.TlpJobData2.PerformLayout()
        Me.PnlJobLabels.ResumeLayout(False)
        Me.PnlJobLabels.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
