<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormProduct
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PnlData = New System.Windows.Forms.Panel()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.PnlCode1 = New System.Windows.Forms.Panel()
        Me.PnlCode2 = New System.Windows.Forms.Panel()
        Me.TxbCode = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.PnlName1 = New System.Windows.Forms.Panel()
        Me.PnlName2 = New System.Windows.Forms.Panel()
        Me.TxbName = New System.Windows.Forms.TextBox()
        Me.LblBarcode = New System.Windows.Forms.Label()
        Me.PnlBarcode1 = New System.Windows.Forms.Panel()
        Me.PnlBarcode2 = New System.Windows.Forms.Panel()
        Me.TxbBarcode = New System.Windows.Forms.TextBox()
        Me.LblCategory = New System.Windows.Forms.Label()
        Me.PnlCategory1 = New System.Windows.Forms.Panel()
        Me.PnlCategory2 = New System.Windows.Forms.Panel()
        Me.TxbCategory = New System.Windows.Forms.TextBox()
        Me.LblDescriptions = New System.Windows.Forms.Label()
        Me.PnlDescriptions1 = New System.Windows.Forms.Panel()
        Me.PnlDescriptions2 = New System.Windows.Forms.Panel()
        Me.TxbDescriptions = New System.Windows.Forms.TextBox()
        Me.LblPmu = New System.Windows.Forms.Label()
        Me.PnlPmu1 = New System.Windows.Forms.Panel()
        Me.PnlPmu2 = New System.Windows.Forms.Panel()
        Me.NumPmu = New System.Windows.Forms.NumericUpDown()
        Me.LblStockWgt = New System.Windows.Forms.Label()
        Me.PnlStockWgt1 = New System.Windows.Forms.Panel()
        Me.PnlStockWgt2 = New System.Windows.Forms.Panel()
        Me.NumStockWgt = New System.Windows.Forms.NumericUpDown()
        Me.LblStockPcs = New System.Windows.Forms.Label()
        Me.PnlStockPcs1 = New System.Windows.Forms.Panel()
        Me.PnlStockPcs2 = New System.Windows.Forms.Panel()
        Me.NumStockPcs = New System.Windows.Forms.NumericUpDown()
        Me.LblCustomer = New System.Windows.Forms.Label()
        Me.PnlCustomer1 = New System.Windows.Forms.Panel()
        Me.PnlCustomer2 = New System.Windows.Forms.Panel()
        Me.TxbCustomer = New System.Windows.Forms.TextBox()
        Me.BtnCustomer = New System.Windows.Forms.Button()
        Me.LblSupplier = New System.Windows.Forms.Label()
        Me.PnlSupplier1 = New System.Windows.Forms.Panel()
        Me.PnlSupplier2 = New System.Windows.Forms.Panel()
        Me.TxbSupplier = New System.Windows.Forms.TextBox()
        Me.BtnSupplier = New System.Windows.Forms.Button()
        Me.LblPrintFormat = New System.Windows.Forms.Label()
        Me.PnlPrintFormat1 = New System.Windows.Forms.Panel()
        Me.PnlPrintFormat2 = New System.Windows.Forms.Panel()
        Me.TxbPrintFormat = New System.Windows.Forms.TextBox()
        Me.BtnPrintFormat = New System.Windows.Forms.Button()
        Me.LblStorageMode = New System.Windows.Forms.Label()
        Me.CmbStorageMode = New System.Windows.Forms.ComboBox()
        Me.LblImage = New System.Windows.Forms.Label()
        Me.PicProduct = New System.Windows.Forms.PictureBox()
        Me.LblRemoveImage = New System.Windows.Forms.Label()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PnlSeparator = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.OpenFileImage = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFilePrintFormat = New System.Windows.Forms.OpenFileDialog()
        Me.PnlMain.SuspendLayout()
        Me.PnlData.SuspendLayout()
        Me.PnlCode1.SuspendLayout()
        Me.PnlCode2.SuspendLayout()
        Me.PnlName1.SuspendLayout()
        Me.PnlName2.SuspendLayout()
        Me.PnlBarcode1.SuspendLayout()
        Me.PnlBarcode2.SuspendLayout()
        Me.PnlCategory1.SuspendLayout()
        Me.PnlCategory2.SuspendLayout()
        Me.PnlDescriptions1.SuspendLayout()
        Me.PnlDescriptions2.SuspendLayout()
        Me.PnlPmu1.SuspendLayout()
        Me.PnlPmu2.SuspendLayout()
        Me.PnlStockWgt1.SuspendLayout()
        Me.PnlStockWgt2.SuspendLayout()
        Me.PnlStockPcs1.SuspendLayout()
        Me.PnlStockPcs2.SuspendLayout()
        Me.PnlCustomer1.SuspendLayout()
        Me.PnlCustomer2.SuspendLayout()
        Me.PnlSupplier1.SuspendLayout()
        Me.PnlSupplier2.SuspendLayout()
        Me.PnlPrintFormat1.SuspendLayout()
        Me.PnlPrintFormat2.SuspendLayout()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        CType(Me.NumPmu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumStockWgt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumStockPcs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.PnlData)
        Me.PnlMain.Controls.Add(Me.PnlBottom)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(2, 2)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(750, 520)
        Me.PnlMain.TabIndex = 0
        '
        'PnlData
        '
        Me.PnlData.Controls.Add(Me.LblCode)
        Me.PnlData.Controls.Add(Me.PnlCode1)
        Me.PnlData.Controls.Add(Me.LblName)
        Me.PnlData.Controls.Add(Me.PnlName1)
        Me.PnlData.Controls.Add(Me.LblBarcode)
        Me.PnlData.Controls.Add(Me.PnlBarcode1)
        Me.PnlData.Controls.Add(Me.LblCategory)
        Me.PnlData.Controls.Add(Me.PnlCategory1)
        Me.PnlData.Controls.Add(Me.LblDescriptions)
        Me.PnlData.Controls.Add(Me.PnlDescriptions1)
        Me.PnlData.Controls.Add(Me.LblPmu)
        Me.PnlData.Controls.Add(Me.PnlPmu1)
        Me.PnlData.Controls.Add(Me.LblStockWgt)
        Me.PnlData.Controls.Add(Me.PnlStockWgt1)
        Me.PnlData.Controls.Add(Me.LblStockPcs)
        Me.PnlData.Controls.Add(Me.PnlStockPcs1)
        Me.PnlData.Controls.Add(Me.LblCustomer)
        Me.PnlData.Controls.Add(Me.PnlCustomer1)
        Me.PnlData.Controls.Add(Me.LblSupplier)
        Me.PnlData.Controls.Add(Me.PnlSupplier1)
        Me.PnlData.Controls.Add(Me.LblPrintFormat)
        Me.PnlData.Controls.Add(Me.PnlPrintFormat1)
        Me.PnlData.Controls.Add(Me.LblStorageMode)
        Me.PnlData.Controls.Add(Me.CmbStorageMode)
        Me.PnlData.Controls.Add(Me.LblImage)
        Me.PnlData.Controls.Add(Me.PicProduct)
        Me.PnlData.Controls.Add(Me.LblRemoveImage)
        Me.PnlData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlData.Location = New System.Drawing.Point(0, 0)
        Me.PnlData.Name = "PnlData"
        Me.PnlData.Size = New System.Drawing.Size(750, 430)
        Me.PnlData.TabIndex = 0
        '
        'LblCode
        '
        Me.LblCode.AutoSize = True
        Me.LblCode.BackColor = System.Drawing.Color.Transparent
        Me.LblCode.ForeColor = System.Drawing.Color.Gray
        Me.LblCode.Location = New System.Drawing.Point(20, 15)
        Me.LblCode.Name = "LblCode"
        Me.LblCode.Size = New System.Drawing.Size(42, 13)
        Me.LblCode.TabIndex = 31
        Me.LblCode.Text = "Codice"
        '
        'PnlCode1
        '
        Me.PnlCode1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlCode1.Controls.Add(Me.PnlCode2)
        Me.PnlCode1.Location = New System.Drawing.Point(20, 35)
        Me.PnlCode1.Name = "PnlCode1"
        Me.PnlCode1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCode1.Size = New System.Drawing.Size(340, 32)
        Me.PnlCode1.TabIndex = 0
        '
        'PnlCode2
        '
        Me.PnlCode2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCode2.Controls.Add(Me.TxbCode)
        Me.PnlCode2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCode2.Location = New System.Drawing.Point(1, 1)
        Me.PnlCode2.Name = "PnlCode2"
        Me.PnlCode2.Padding = New System.Windows.Forms.Padding(6, 6, 2, 2)
        Me.PnlCode2.Size = New System.Drawing.Size(338, 30)
        Me.PnlCode2.TabIndex = 0
        '
        'TxbCode
        '
        Me.TxbCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCode.AcceptsReturn = True
        Me.TxbCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxbCode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbCode.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbCode.MaxLength = 50
        Me.TxbCode.Location = New System.Drawing.Point(6, 6)
        Me.TxbCode.Name = "TxbCode"
        Me.TxbCode.Size = New System.Drawing.Size(330, 22)
        Me.TxbCode.TabIndex = 0
        '
        'LblName
        '
        Me.LblName.AutoSize = True
        Me.LblName.BackColor = System.Drawing.Color.Transparent
        Me.LblName.ForeColor = System.Drawing.Color.Gray
        Me.LblName.Location = New System.Drawing.Point(20, 75)
        Me.LblName.Name = "LblName"
        Me.LblName.Size = New System.Drawing.Size(28, 13)
        Me.LblName.TabIndex = 32
        Me.LblName.Text = "Nome"
        '
        'PnlName1
        '
        Me.PnlName1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlName1.Controls.Add(Me.PnlName2)
        Me.PnlName1.Location = New System.Drawing.Point(20, 95)
        Me.PnlName1.Name = "PnlName1"
        Me.PnlName1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlName1.Size = New System.Drawing.Size(340, 32)
        Me.PnlName1.TabIndex = 1
        '
        'PnlName2
        '
        Me.PnlName2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlName2.Controls.Add(Me.TxbName)
        Me.PnlName2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlName2.Location = New System.Drawing.Point(1, 1)
        Me.PnlName2.Name = "PnlName2"
        Me.PnlName2.Padding = New System.Windows.Forms.Padding(6, 6, 2, 2)
        Me.PnlName2.Size = New System.Drawing.Size(338, 30)
        Me.PnlName2.TabIndex = 0
        '
        'TxbName
        '
        Me.TxbName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbName.AcceptsReturn = True
        Me.TxbName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxbName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbName.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbName.MaxLength = 50
        Me.TxbName.Location = New System.Drawing.Point(6, 6)
        Me.TxbName.Name = "TxbName"
        Me.TxbName.Size = New System.Drawing.Size(330, 22)
        Me.TxbName.TabIndex = 0
        '
        'LblBarcode
        '
        Me.LblBarcode.AutoSize = True
        Me.LblBarcode.BackColor = System.Drawing.Color.Transparent
        Me.LblBarcode.ForeColor = System.Drawing.Color.Gray
        Me.LblBarcode.Location = New System.Drawing.Point(20, 135)
        Me.LblBarcode.Name = "LblBarcode"
        Me.LblBarcode.Size = New System.Drawing.Size(98, 13)
        Me.LblBarcode.TabIndex = 33
        Me.LblBarcode.Text = "Codice a barre"
        '
        'PnlBarcode1
        '
        Me.PnlBarcode1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlBarcode1.Controls.Add(Me.PnlBarcode2)
        Me.PnlBarcode1.Location = New System.Drawing.Point(20, 155)
        Me.PnlBarcode1.Name = "PnlBarcode1"
        Me.PnlBarcode1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlBarcode1.Size = New System.Drawing.Size(340, 32)
        Me.PnlBarcode1.TabIndex = 2
        '
        'PnlBarcode2
        '
        Me.PnlBarcode2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlBarcode2.Controls.Add(Me.TxbBarcode)
        Me.PnlBarcode2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBarcode2.Location = New System.Drawing.Point(1, 1)
        Me.PnlBarcode2.Name = "PnlBarcode2"
        Me.PnlBarcode2.Padding = New System.Windows.Forms.Padding(6, 6, 2, 2)
        Me.PnlBarcode2.Size = New System.Drawing.Size(338, 30)
        Me.PnlBarcode2.TabIndex = 0
        '
        'TxbBarcode
        '
        Me.TxbBarcode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbBarcode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbBarcode.AcceptsReturn = True
        Me.TxbBarcode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxbBarcode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbBarcode.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbBarcode.MaxLength = 50
        Me.TxbBarcode.Location = New System.Drawing.Point(6, 6)
        Me.TxbBarcode.Name = "TxbBarcode"
        Me.TxbBarcode.Size = New System.Drawing.Size(330, 22)
        Me.TxbBarcode.TabIndex = 0
        '
        'LblCategory
        '
        Me.LblCategory.AutoSize = True
        Me.LblCategory.BackColor = System.Drawing.Color.Transparent
        Me.LblCategory.ForeColor = System.Drawing.Color.Gray
        Me.LblCategory.Location = New System.Drawing.Point(20, 195)
        Me.LblCategory.Name = "LblCategory"
        Me.LblCategory.Size = New System.Drawing.Size(63, 13)
        Me.LblCategory.TabIndex = 34
        Me.LblCategory.Text = "Categoria"
        '
        'PnlCategory1
        '
        Me.PnlCategory1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlCategory1.Controls.Add(Me.PnlCategory2)
        Me.PnlCategory1.Location = New System.Drawing.Point(20, 215)
        Me.PnlCategory1.Name = "PnlCategory1"
        Me.PnlCategory1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCategory1.Size = New System.Drawing.Size(340, 32)
        Me.PnlCategory1.TabIndex = 3
        '
        'PnlCategory2
        '
        Me.PnlCategory2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCategory2.Controls.Add(Me.TxbCategory)
        Me.PnlCategory2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCategory2.Location = New System.Drawing.Point(1, 1)
        Me.PnlCategory2.Name = "PnlCategory2"
        Me.PnlCategory2.Padding = New System.Windows.Forms.Padding(6, 6, 2, 2)
        Me.PnlCategory2.Size = New System.Drawing.Size(338, 30)
        Me.PnlCategory2.TabIndex = 0
        '
        'TxbCategory
        '
        Me.TxbCategory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbCategory.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCategory.AcceptsReturn = True
        Me.TxbCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxbCategory.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbCategory.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbCategory.MaxLength = 50
        Me.TxbCategory.Location = New System.Drawing.Point(6, 6)
        Me.TxbCategory.Name = "TxbCategory"
        Me.TxbCategory.Size = New System.Drawing.Size(330, 22)
        Me.TxbCategory.TabIndex = 0
        '
        'LblDescriptions
        '
        Me.LblDescriptions.AutoSize = True
        Me.LblDescriptions.BackColor = System.Drawing.Color.Transparent
        Me.LblDescriptions.ForeColor = System.Drawing.Color.Gray
        Me.LblDescriptions.Location = New System.Drawing.Point(20, 255)
        Me.LblDescriptions.Name = "LblDescriptions"
        Me.LblDescriptions.Size = New System.Drawing.Size(77, 13)
        Me.LblDescriptions.TabIndex = 35
        Me.LblDescriptions.Text = "Descrizione"
        '
        'PnlDescriptions1
        '
        Me.PnlDescriptions1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlDescriptions1.Controls.Add(Me.PnlDescriptions2)
        Me.PnlDescriptions1.Location = New System.Drawing.Point(20, 275)
        Me.PnlDescriptions1.Name = "PnlDescriptions1"
        Me.PnlDescriptions1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlDescriptions1.Size = New System.Drawing.Size(340, 90)
        Me.PnlDescriptions1.TabIndex = 4
        '
        'PnlDescriptions2
        '
        Me.PnlDescriptions2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlDescriptions2.Controls.Add(Me.TxbDescriptions)
        Me.PnlDescriptions2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDescriptions2.Location = New System.Drawing.Point(1, 1)
        Me.PnlDescriptions2.Name = "PnlDescriptions2"
        Me.PnlDescriptions2.Padding = New System.Windows.Forms.Padding(6, 6, 2, 2)
        Me.PnlDescriptions2.Size = New System.Drawing.Size(338, 88)
        Me.PnlDescriptions2.TabIndex = 0
        '
        'TxbDescriptions
        '
        Me.TxbDescriptions.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbDescriptions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbDescriptions.AcceptsReturn = True
        Me.TxbDescriptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxbDescriptions.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbDescriptions.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbDescriptions.MaxLength = 255
        Me.TxbDescriptions.Multiline = True
        Me.TxbDescriptions.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxbDescriptions.Location = New System.Drawing.Point(6, 6)
        Me.TxbDescriptions.Name = "TxbDescriptions"
        Me.TxbDescriptions.Size = New System.Drawing.Size(330, 80)
        Me.TxbDescriptions.TabIndex = 0
        '
        'LblPmu
        '
        Me.LblPmu.AutoSize = True
        Me.LblPmu.BackColor = System.Drawing.Color.Transparent
        Me.LblPmu.ForeColor = System.Drawing.Color.Gray
        Me.LblPmu.Location = New System.Drawing.Point(515, 15)
        Me.LblPmu.Name = "LblPmu"
        Me.LblPmu.Size = New System.Drawing.Size(49, 13)
        Me.LblPmu.TabIndex = 36
        Me.LblPmu.Text = "PMU (g)"
        '
        'PnlPmu1
        '
        Me.PnlPmu1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlPmu1.Controls.Add(Me.PnlPmu2)
        Me.PnlPmu1.Location = New System.Drawing.Point(515, 35)
        Me.PnlPmu1.Name = "PnlPmu1"
        Me.PnlPmu1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPmu1.Size = New System.Drawing.Size(215, 32)
        Me.PnlPmu1.TabIndex = 6
        '
        'PnlPmu2
        '
        Me.PnlPmu2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPmu2.Controls.Add(Me.NumPmu)
        Me.PnlPmu2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPmu2.Location = New System.Drawing.Point(1, 1)
        Me.PnlPmu2.Name = "PnlPmu2"
        Me.PnlPmu2.Padding = New System.Windows.Forms.Padding(6, 6, 2, 2)
        Me.PnlPmu2.Size = New System.Drawing.Size(213, 30)
        Me.PnlPmu2.TabIndex = 0
        '
        'NumPmu
        '
        Me.NumPmu.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumPmu.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumPmu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NumPmu.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumPmu.ForeColor = System.Drawing.Color.DarkGray
        Me.NumPmu.DecimalPlaces = 6
        Me.NumPmu.Increment = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumPmu.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumPmu.Location = New System.Drawing.Point(6, 6)
        Me.NumPmu.Name = "NumPmu"
        Me.NumPmu.Size = New System.Drawing.Size(205, 22)
        Me.NumPmu.TabIndex = 0
        '
        'LblStockWgt
        '
        Me.LblStockWgt.AutoSize = True
        Me.LblStockWgt.BackColor = System.Drawing.Color.Transparent
        Me.LblStockWgt.ForeColor = System.Drawing.Color.Gray
        Me.LblStockWgt.Location = New System.Drawing.Point(515, 75)
        Me.LblStockWgt.Name = "LblStockWgt"
        Me.LblStockWgt.Size = New System.Drawing.Size(91, 13)
        Me.LblStockWgt.TabIndex = 37
        Me.LblStockWgt.Text = "Giacenza (kg)"
        '
        'PnlStockWgt1
        '
        Me.PnlStockWgt1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlStockWgt1.Controls.Add(Me.PnlStockWgt2)
        Me.PnlStockWgt1.Location = New System.Drawing.Point(515, 95)
        Me.PnlStockWgt1.Name = "PnlStockWgt1"
        Me.PnlStockWgt1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlStockWgt1.Size = New System.Drawing.Size(215, 32)
        Me.PnlStockWgt1.TabIndex = 7
        '
        'PnlStockWgt2
        '
        Me.PnlStockWgt2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlStockWgt2.Controls.Add(Me.NumStockWgt)
        Me.PnlStockWgt2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlStockWgt2.Location = New System.Drawing.Point(1, 1)
        Me.PnlStockWgt2.Name = "PnlStockWgt2"
        Me.PnlStockWgt2.Padding = New System.Windows.Forms.Padding(6, 6, 2, 2)
        Me.PnlStockWgt2.Size = New System.Drawing.Size(213, 30)
        Me.PnlStockWgt2.TabIndex = 0
        '
        'NumStockWgt
        '
        Me.NumStockWgt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumStockWgt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumStockWgt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NumStockWgt.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumStockWgt.ForeColor = System.Drawing.Color.DarkGray
        Me.NumStockWgt.DecimalPlaces = 3
        Me.NumStockWgt.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumStockWgt.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumStockWgt.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.NumStockWgt.Location = New System.Drawing.Point(6, 6)
        Me.NumStockWgt.Name = "NumStockWgt"
        Me.NumStockWgt.Size = New System.Drawing.Size(205, 22)
        Me.NumStockWgt.TabIndex = 0
        '
        'LblStockPcs
        '
        Me.LblStockPcs.AutoSize = True
        Me.LblStockPcs.BackColor = System.Drawing.Color.Transparent
        Me.LblStockPcs.ForeColor = System.Drawing.Color.Gray
        Me.LblStockPcs.Location = New System.Drawing.Point(515, 135)
        Me.LblStockPcs.Name = "LblStockPcs"
        Me.LblStockPcs.Size = New System.Drawing.Size(91, 13)
        Me.LblStockPcs.TabIndex = 38
        Me.LblStockPcs.Text = "Giacenza (pz)"
        '
        'PnlStockPcs1
        '
        Me.PnlStockPcs1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlStockPcs1.Controls.Add(Me.PnlStockPcs2)
        Me.PnlStockPcs1.Location = New System.Drawing.Point(515, 155)
        Me.PnlStockPcs1.Name = "PnlStockPcs1"
        Me.PnlStockPcs1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlStockPcs1.Size = New System.Drawing.Size(215, 32)
        Me.PnlStockPcs1.TabIndex = 8
        '
        'PnlStockPcs2
        '
        Me.PnlStockPcs2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlStockPcs2.Controls.Add(Me.NumStockPcs)
        Me.PnlStockPcs2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlStockPcs2.Location = New System.Drawing.Point(1, 1)
        Me.PnlStockPcs2.Name = "PnlStockPcs2"
        Me.PnlStockPcs2.Padding = New System.Windows.Forms.Padding(6, 6, 2, 2)
        Me.PnlStockPcs2.Size = New System.Drawing.Size(213, 30)
        Me.PnlStockPcs2.TabIndex = 0
        '
        'NumStockPcs
        '
        Me.NumStockPcs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumStockPcs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumStockPcs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NumStockPcs.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumStockPcs.ForeColor = System.Drawing.Color.DarkGray
        Me.NumStockPcs.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.NumStockPcs.Minimum = New Decimal(New Integer() {999999999, 0, 0, -2147483648})
        Me.NumStockPcs.Location = New System.Drawing.Point(6, 6)
        Me.NumStockPcs.Name = "NumStockPcs"
        Me.NumStockPcs.Size = New System.Drawing.Size(205, 22)
        Me.NumStockPcs.TabIndex = 0
        '
        'LblCustomer
        '
        Me.LblCustomer.AutoSize = True
        Me.LblCustomer.BackColor = System.Drawing.Color.Transparent
        Me.LblCustomer.ForeColor = System.Drawing.Color.Gray
        Me.LblCustomer.Location = New System.Drawing.Point(390, 195)
        Me.LblCustomer.Name = "LblCustomer"
        Me.LblCustomer.Size = New System.Drawing.Size(49, 13)
        Me.LblCustomer.TabIndex = 39
        Me.LblCustomer.Text = "Cliente"
        '
        'PnlCustomer1
        '
        Me.PnlCustomer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlCustomer1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlCustomer1.Controls.Add(Me.PnlCustomer2)
        Me.PnlCustomer1.Location = New System.Drawing.Point(390, 215)
        Me.PnlCustomer1.Name = "PnlCustomer1"
        Me.PnlCustomer1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlCustomer1.Size = New System.Drawing.Size(340, 32)
        Me.PnlCustomer1.TabIndex = 9
        '
        'PnlCustomer2
        '
        Me.PnlCustomer2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCustomer2.Controls.Add(Me.TxbCustomer)
        Me.PnlCustomer2.Controls.Add(Me.BtnCustomer)
        Me.PnlCustomer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlCustomer2.Location = New System.Drawing.Point(1, 1)
        Me.PnlCustomer2.Name = "PnlCustomer2"
        Me.PnlCustomer2.Padding = New System.Windows.Forms.Padding(6, 2, 2, 2)
        Me.PnlCustomer2.Size = New System.Drawing.Size(338, 30)
        Me.PnlCustomer2.TabIndex = 0
        '
        'TxbCustomer
        '
        Me.TxbCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TxbCustomer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbCustomer.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCustomer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbCustomer.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbCustomer.Location = New System.Drawing.Point(6, 5)
        Me.TxbCustomer.ReadOnly = True
        Me.TxbCustomer.Name = "TxbCustomer"
        Me.TxbCustomer.Size = New System.Drawing.Size(174, 19)
        Me.TxbCustomer.TabStop = False
        Me.TxbCustomer.Text = "<nessuno>"
        Me.TxbCustomer.TabIndex = 0
        '
        'BtnCustomer
        '
        Me.BtnCustomer.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCustomer.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnCustomer.FlatAppearance.BorderColor = System.Drawing.Color.DeepPink
        Me.BtnCustomer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCustomer.ForeColor = System.Drawing.Color.Gray
        Me.BtnCustomer.Location = New System.Drawing.Point(186, 2)
        Me.BtnCustomer.Name = "BtnCustomer"
        Me.BtnCustomer.Size = New System.Drawing.Size(150, 26)
        Me.BtnCustomer.TabIndex = 1
        Me.BtnCustomer.Text = "Seleziona cliente..."
        Me.BtnCustomer.UseVisualStyleBackColor = False
        '
        'LblSupplier
        '
        Me.LblSupplier.AutoSize = True
        Me.LblSupplier.BackColor = System.Drawing.Color.Transparent
        Me.LblSupplier.ForeColor = System.Drawing.Color.Gray
        Me.LblSupplier.Location = New System.Drawing.Point(390, 255)
        Me.LblSupplier.Name = "LblSupplier"
        Me.LblSupplier.Size = New System.Drawing.Size(63, 13)
        Me.LblSupplier.TabIndex = 40
        Me.LblSupplier.Text = "Fornitore"
        '
        'PnlSupplier1
        '
        Me.PnlSupplier1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlSupplier1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlSupplier1.Controls.Add(Me.PnlSupplier2)
        Me.PnlSupplier1.Location = New System.Drawing.Point(390, 275)
        Me.PnlSupplier1.Name = "PnlSupplier1"
        Me.PnlSupplier1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSupplier1.Size = New System.Drawing.Size(340, 32)
        Me.PnlSupplier1.TabIndex = 10
        '
        'PnlSupplier2
        '
        Me.PnlSupplier2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlSupplier2.Controls.Add(Me.TxbSupplier)
        Me.PnlSupplier2.Controls.Add(Me.BtnSupplier)
        Me.PnlSupplier2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSupplier2.Location = New System.Drawing.Point(1, 1)
        Me.PnlSupplier2.Name = "PnlSupplier2"
        Me.PnlSupplier2.Padding = New System.Windows.Forms.Padding(6, 2, 2, 2)
        Me.PnlSupplier2.Size = New System.Drawing.Size(338, 30)
        Me.PnlSupplier2.TabIndex = 0
        '
        'TxbSupplier
        '
        Me.TxbSupplier.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TxbSupplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbSupplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbSupplier.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbSupplier.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbSupplier.Location = New System.Drawing.Point(6, 5)
        Me.TxbSupplier.ReadOnly = True
        Me.TxbSupplier.Name = "TxbSupplier"
        Me.TxbSupplier.Size = New System.Drawing.Size(174, 19)
        Me.TxbSupplier.TabStop = False
        Me.TxbSupplier.Text = "<nessuno>"
        Me.TxbSupplier.TabIndex = 0
        '
        'BtnSupplier
        '
        Me.BtnSupplier.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnSupplier.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnSupplier.FlatAppearance.BorderColor = System.Drawing.Color.DeepPink
        Me.BtnSupplier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnSupplier.ForeColor = System.Drawing.Color.Gray
        Me.BtnSupplier.Location = New System.Drawing.Point(186, 2)
        Me.BtnSupplier.Name = "BtnSupplier"
        Me.BtnSupplier.Size = New System.Drawing.Size(150, 26)
        Me.BtnSupplier.TabIndex = 1
        Me.BtnSupplier.Text = "Seleziona fornitore..."
        Me.BtnSupplier.UseVisualStyleBackColor = False
        '
        'LblPrintFormat
        '
        Me.LblPrintFormat.AutoSize = True
        Me.LblPrintFormat.BackColor = System.Drawing.Color.Transparent
        Me.LblPrintFormat.ForeColor = System.Drawing.Color.Gray
        Me.LblPrintFormat.Location = New System.Drawing.Point(390, 315)
        Me.LblPrintFormat.Name = "LblPrintFormat"
        Me.LblPrintFormat.Size = New System.Drawing.Size(98, 13)
        Me.LblPrintFormat.TabIndex = 41
        Me.LblPrintFormat.Text = "Formato stampa"
        '
        'PnlPrintFormat1
        '
        Me.PnlPrintFormat1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PnlPrintFormat1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlPrintFormat1.Controls.Add(Me.PnlPrintFormat2)
        Me.PnlPrintFormat1.Location = New System.Drawing.Point(390, 335)
        Me.PnlPrintFormat1.Name = "PnlPrintFormat1"
        Me.PnlPrintFormat1.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlPrintFormat1.Size = New System.Drawing.Size(340, 32)
        Me.PnlPrintFormat1.TabIndex = 11
        '
        'PnlPrintFormat2
        '
        Me.PnlPrintFormat2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPrintFormat2.Controls.Add(Me.TxbPrintFormat)
        Me.PnlPrintFormat2.Controls.Add(Me.BtnPrintFormat)
        Me.PnlPrintFormat2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlPrintFormat2.Location = New System.Drawing.Point(1, 1)
        Me.PnlPrintFormat2.Name = "PnlPrintFormat2"
        Me.PnlPrintFormat2.Padding = New System.Windows.Forms.Padding(6, 2, 2, 2)
        Me.PnlPrintFormat2.Size = New System.Drawing.Size(338, 30)
        Me.PnlPrintFormat2.TabIndex = 0
        '
        'TxbPrintFormat
        '
        Me.TxbPrintFormat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TxbPrintFormat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbPrintFormat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbPrintFormat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxbPrintFormat.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbPrintFormat.Location = New System.Drawing.Point(6, 5)
        Me.TxbPrintFormat.ReadOnly = True
        Me.TxbPrintFormat.Name = "TxbPrintFormat"
        Me.TxbPrintFormat.Size = New System.Drawing.Size(174, 19)
        Me.TxbPrintFormat.TabStop = False
        Me.TxbPrintFormat.Text = "<nessuno>"
        Me.TxbPrintFormat.TabIndex = 0
        '
        'BtnPrintFormat
        '
        Me.BtnPrintFormat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnPrintFormat.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnPrintFormat.FlatAppearance.BorderColor = System.Drawing.Color.DeepPink
        Me.BtnPrintFormat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnPrintFormat.ForeColor = System.Drawing.Color.Gray
        Me.BtnPrintFormat.Location = New System.Drawing.Point(186, 2)
        Me.BtnPrintFormat.Name = "BtnPrintFormat"
        Me.BtnPrintFormat.Size = New System.Drawing.Size(150, 26)
        Me.BtnPrintFormat.TabIndex = 1
        Me.BtnPrintFormat.Text = "Seleziona formato stampa..."
        Me.BtnPrintFormat.UseVisualStyleBackColor = False
        '
        'LblStorageMode
        '
        Me.LblStorageMode.AutoSize = True
        Me.LblStorageMode.BackColor = System.Drawing.Color.Transparent
        Me.LblStorageMode.ForeColor = System.Drawing.Color.Gray
        Me.LblStorageMode.Location = New System.Drawing.Point(20, 370)
        Me.LblStorageMode.Name = "LblStorageMode"
        Me.LblStorageMode.Size = New System.Drawing.Size(126, 13)
        Me.LblStorageMode.TabIndex = 42
        Me.LblStorageMode.Text = "Gestione magazzino"
        '
        'CmbStorageMode
        '
        Me.CmbStorageMode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CmbStorageMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbStorageMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbStorageMode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbStorageMode.ForeColor = System.Drawing.Color.DarkGray
        Me.CmbStorageMode.FormattingEnabled = True
        Me.CmbStorageMode.Location = New System.Drawing.Point(20, 390)
        Me.CmbStorageMode.Name = "CmbStorageMode"
        Me.CmbStorageMode.Size = New System.Drawing.Size(340, 26)
        Me.CmbStorageMode.TabIndex = 5
        '
        'LblImage
        '
        Me.LblImage.AutoSize = True
        Me.LblImage.BackColor = System.Drawing.Color.Transparent
        Me.LblImage.ForeColor = System.Drawing.Color.Gray
        Me.LblImage.Location = New System.Drawing.Point(390, 15)
        Me.LblImage.Name = "LblImage"
        Me.LblImage.Size = New System.Drawing.Size(56, 13)
        Me.LblImage.TabIndex = 43
        Me.LblImage.Text = "Immagine"
        '
        'PicProduct
        '
        Me.PicProduct.BackColor = System.Drawing.Color.White
        Me.PicProduct.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicProduct.Image = My.Resources.Resources.ProductDefault
        Me.PicProduct.Location = New System.Drawing.Point(390, 35)
        Me.PicProduct.Name = "PicProduct"
        Me.PicProduct.Size = New System.Drawing.Size(110, 110)
        Me.PicProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicProduct.TabIndex = 101
        Me.PicProduct.TabStop = False
        '
        'LblRemoveImage
        '
        Me.LblRemoveImage.AutoSize = True
        Me.LblRemoveImage.BackColor = System.Drawing.Color.Transparent
        Me.LblRemoveImage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblRemoveImage.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblRemoveImage.Location = New System.Drawing.Point(390, 150)
        Me.LblRemoveImage.Name = "LblRemoveImage"
        Me.LblRemoveImage.Size = New System.Drawing.Size(92, 13)
        Me.LblRemoveImage.TabIndex = 102
        Me.LblRemoveImage.Text = "Rimuovi immagine"
        Me.LblRemoveImage.Visible = False
        '
        'PnlBottom
        '
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.LblMessage)
        Me.PnlBottom.Controls.Add(Me.LblOk)
        Me.PnlBottom.Controls.Add(Me.LblCancel)
        Me.PnlBottom.Controls.Add(Me.PnlSeparator)
        Me.PnlBottom.Controls.Add(Me.TlpBottom)
        Me.PnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PnlBottom.Location = New System.Drawing.Point(0, 430)
        Me.PnlBottom.Name = "PnlBottom"
        Me.PnlBottom.Size = New System.Drawing.Size(750, 90)
        Me.PnlBottom.TabIndex = 1
        '
        'LblMessage
        '
        Me.LblMessage.AutoSize = True
        Me.LblMessage.BackColor = System.Drawing.Color.Transparent
        Me.LblMessage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMessage.ForeColor = System.Drawing.Color.DeepPink
        Me.LblMessage.Location = New System.Drawing.Point(20, 35)
        Me.LblMessage.Name = "LblMessage"
        Me.LblMessage.Size = New System.Drawing.Size(300, 18)
        Me.LblMessage.TabIndex = 100
        Me.LblMessage.Text = "Non dimenticarti di inserire il nome  ;-)"
        Me.LblMessage.Visible = False
        '
        'LblOk
        '
        Me.LblOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblOk.BackColor = System.Drawing.Color.Transparent
        Me.LblOk.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOk.ForeColor = System.Drawing.Color.DarkGray
        Me.LblOk.Location = New System.Drawing.Point(460, 35)
        Me.LblOk.Name = "LblOk"
        Me.LblOk.Size = New System.Drawing.Size(100, 20)
        Me.LblOk.TabIndex = 100
        Me.LblOk.Text = "Conferma"
        Me.LblOk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblOk.Visible = False
        '
        'LblCancel
        '
        Me.LblCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblCancel.BackColor = System.Drawing.Color.Transparent
        Me.LblCancel.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.LblCancel.Location = New System.Drawing.Point(460, 35)
        Me.LblCancel.Name = "LblCancel"
        Me.LblCancel.Size = New System.Drawing.Size(100, 20)
        Me.LblCancel.TabIndex = 100
        Me.LblCancel.Text = "Annulla"
        Me.LblCancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LblCancel.Visible = False
        '
        'PnlSeparator
        '
        Me.PnlSeparator.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator.Dock = System.Windows.Forms.DockStyle.Top
        Me.PnlSeparator.Location = New System.Drawing.Point(0, 0)
        Me.PnlSeparator.Name = "PnlSeparator"
        Me.PnlSeparator.Size = New System.Drawing.Size(750, 1)
        Me.PnlSeparator.TabIndex = 100
        '
        'TlpBottom
        '
        Me.TlpBottom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBottom.BackColor = System.Drawing.Color.Transparent
        Me.TlpBottom.ColumnCount = 3
        Me.TlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TlpBottom.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TlpBottom.Controls.Add(Me.BtnCancel, 1, 0)
        Me.TlpBottom.Controls.Add(Me.BtnOk, 2, 0)
        Me.TlpBottom.Location = New System.Drawing.Point(570, 10)
        Me.TlpBottom.Name = "TlpBottom"
        Me.TlpBottom.RowCount = 1
        Me.TlpBottom.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBottom.Size = New System.Drawing.Size(170, 72)
        Me.TlpBottom.TabIndex = 20
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnCancel.BackgroundImage = My.Resources.Resources.ExitBlack
        Me.BtnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.Location = New System.Drawing.Point(12, 11)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(50, 50)
        Me.BtnCancel.TabIndex = 22
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOk.BackgroundImage = My.Resources.Resources.SaveBlack
        Me.BtnOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.Location = New System.Drawing.Point(87, 11)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(50, 50)
        Me.BtnOk.TabIndex = 21
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'OpenFileImage
        '
        Me.OpenFileImage.FileName = String.Empty
        '
        'OpenFilePrintFormat
        '
        Me.OpenFilePrintFormat.FileName = String.Empty
        '
        'FormProduct
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(754, 524)
        Me.Controls.Add(Me.PnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormProduct"
        Me.Padding = New System.Windows.Forms.Padding(2)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Articolo"
        Me.PnlMain.ResumeLayout(False)
        Me.PnlData.ResumeLayout(False)
        Me.PnlData.PerformLayout()
        Me.PnlCode1.ResumeLayout(False)
        Me.PnlCode2.ResumeLayout(False)
        Me.PnlCode2.PerformLayout()
        Me.PnlName1.ResumeLayout(False)
        Me.PnlName2.ResumeLayout(False)
        Me.PnlName2.PerformLayout()
        Me.PnlBarcode1.ResumeLayout(False)
        Me.PnlBarcode2.ResumeLayout(False)
        Me.PnlBarcode2.PerformLayout()
        Me.PnlCategory1.ResumeLayout(False)
        Me.PnlCategory2.ResumeLayout(False)
        Me.PnlCategory2.PerformLayout()
        Me.PnlDescriptions1.ResumeLayout(False)
        Me.PnlDescriptions2.ResumeLayout(False)
        Me.PnlDescriptions2.PerformLayout()
        Me.PnlPmu1.ResumeLayout(False)
        Me.PnlPmu2.ResumeLayout(False)
        Me.PnlPmu2.PerformLayout()
        Me.PnlStockWgt1.ResumeLayout(False)
        Me.PnlStockWgt2.ResumeLayout(False)
        Me.PnlStockWgt2.PerformLayout()
        Me.PnlStockPcs1.ResumeLayout(False)
        Me.PnlStockPcs2.ResumeLayout(False)
        Me.PnlStockPcs2.PerformLayout()
        Me.PnlCustomer1.ResumeLayout(False)
        Me.PnlCustomer2.ResumeLayout(False)
        Me.PnlCustomer2.PerformLayout()
        Me.PnlSupplier1.ResumeLayout(False)
        Me.PnlSupplier2.ResumeLayout(False)
        Me.PnlSupplier2.PerformLayout()
        Me.PnlPrintFormat1.ResumeLayout(False)
        Me.PnlPrintFormat2.ResumeLayout(False)
        Me.PnlPrintFormat2.PerformLayout()
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        CType(Me.NumPmu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumStockWgt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumStockPcs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PnlData As System.Windows.Forms.Panel
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents PnlCode1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCode2 As System.Windows.Forms.Panel
    Friend WithEvents TxbCode As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents PnlName1 As System.Windows.Forms.Panel
    Friend WithEvents PnlName2 As System.Windows.Forms.Panel
    Friend WithEvents TxbName As System.Windows.Forms.TextBox
    Friend WithEvents LblBarcode As System.Windows.Forms.Label
    Friend WithEvents PnlBarcode1 As System.Windows.Forms.Panel
    Friend WithEvents PnlBarcode2 As System.Windows.Forms.Panel
    Friend WithEvents TxbBarcode As System.Windows.Forms.TextBox
    Friend WithEvents LblCategory As System.Windows.Forms.Label
    Friend WithEvents PnlCategory1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCategory2 As System.Windows.Forms.Panel
    Friend WithEvents TxbCategory As System.Windows.Forms.TextBox
    Friend WithEvents LblDescriptions As System.Windows.Forms.Label
    Friend WithEvents PnlDescriptions1 As System.Windows.Forms.Panel
    Friend WithEvents PnlDescriptions2 As System.Windows.Forms.Panel
    Friend WithEvents TxbDescriptions As System.Windows.Forms.TextBox
    Friend WithEvents LblPmu As System.Windows.Forms.Label
    Friend WithEvents PnlPmu1 As System.Windows.Forms.Panel
    Friend WithEvents PnlPmu2 As System.Windows.Forms.Panel
    Friend WithEvents NumPmu As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblStockWgt As System.Windows.Forms.Label
    Friend WithEvents PnlStockWgt1 As System.Windows.Forms.Panel
    Friend WithEvents PnlStockWgt2 As System.Windows.Forms.Panel
    Friend WithEvents NumStockWgt As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblStockPcs As System.Windows.Forms.Label
    Friend WithEvents PnlStockPcs1 As System.Windows.Forms.Panel
    Friend WithEvents PnlStockPcs2 As System.Windows.Forms.Panel
    Friend WithEvents NumStockPcs As System.Windows.Forms.NumericUpDown
    Friend WithEvents LblCustomer As System.Windows.Forms.Label
    Friend WithEvents PnlCustomer1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCustomer2 As System.Windows.Forms.Panel
    Friend WithEvents TxbCustomer As System.Windows.Forms.TextBox
    Friend WithEvents BtnCustomer As System.Windows.Forms.Button
    Friend WithEvents LblSupplier As System.Windows.Forms.Label
    Friend WithEvents PnlSupplier1 As System.Windows.Forms.Panel
    Friend WithEvents PnlSupplier2 As System.Windows.Forms.Panel
    Friend WithEvents TxbSupplier As System.Windows.Forms.TextBox
    Friend WithEvents BtnSupplier As System.Windows.Forms.Button
    Friend WithEvents LblPrintFormat As System.Windows.Forms.Label
    Friend WithEvents PnlPrintFormat1 As System.Windows.Forms.Panel
    Friend WithEvents PnlPrintFormat2 As System.Windows.Forms.Panel
    Friend WithEvents TxbPrintFormat As System.Windows.Forms.TextBox
    Friend WithEvents BtnPrintFormat As System.Windows.Forms.Button
    Friend WithEvents LblStorageMode As System.Windows.Forms.Label
    Friend WithEvents CmbStorageMode As System.Windows.Forms.ComboBox
    Friend WithEvents LblImage As System.Windows.Forms.Label
    Friend WithEvents PicProduct As System.Windows.Forms.PictureBox
    Friend WithEvents LblRemoveImage As System.Windows.Forms.Label
    Friend WithEvents PnlBottom As System.Windows.Forms.Panel
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents LblOk As System.Windows.Forms.Label
    Friend WithEvents LblCancel As System.Windows.Forms.Label
    Friend WithEvents PnlSeparator As System.Windows.Forms.Panel
    Friend WithEvents TlpBottom As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents OpenFileImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFilePrintFormat As System.Windows.Forms.OpenFileDialog
End Class
