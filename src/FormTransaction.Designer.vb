<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTransaction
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
    'Può essere modificata in Progettazione Windows.  Non modificarla
    'nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTransaction))
        Me.TimerWeight = New System.Windows.Forms.Timer(Me.components)
        Me.BtnStore = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.PnlMainNotes = New System.Windows.Forms.Panel()
        Me.PnlNotes = New System.Windows.Forms.Panel()
        Me.PnlBorderNotes = New System.Windows.Forms.Panel()
        Me.PnlSubNotes = New System.Windows.Forms.Panel()
        Me.BtnCloseNotes = New System.Windows.Forms.Button()
        Me.LblDescrNotes = New System.Windows.Forms.Label()
        Me.TxbNotes = New System.Windows.Forms.TextBox()
        Me.PnlPopupNotes = New System.Windows.Forms.Panel()
        Me.LblPackage = New System.Windows.Forms.Label()
        Me.PicWait = New System.Windows.Forms.PictureBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnNotes = New System.Windows.Forms.Button()
        Me.LblAddNotes = New System.Windows.Forms.Label()
        Me.LblError = New System.Windows.Forms.Label()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnPrint = New System.Windows.Forms.Button()
        Me.PnlData = New System.Windows.Forms.Panel()
        Me.LblPrint = New System.Windows.Forms.Label()
        Me.LblStore = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.TlpMoreData = New System.Windows.Forms.TableLayoutPanel()
        Me.LblSupplierName = New System.Windows.Forms.Label()
        Me.PnlLabel = New System.Windows.Forms.Panel()
        Me.PnlLabelBorder = New System.Windows.Forms.Panel()
        Me.PnlLabelBackground = New System.Windows.Forms.Panel()
        Me.PnlProductImage = New System.Windows.Forms.Panel()
        Me.TlpCustomer = New System.Windows.Forms.TableLayoutPanel()
        Me.LblCustomerName = New System.Windows.Forms.Label()
        Me.LblCustomerAddress = New System.Windows.Forms.Label()
        Me.LblCustomerCity = New System.Windows.Forms.Label()
        Me.TlpProduct = New System.Windows.Forms.TableLayoutPanel()
        Me.LblProductCode = New System.Windows.Forms.Label()
        Me.LblProductName = New System.Windows.Forms.Label()
        Me.LblProductCategory = New System.Windows.Forms.Label()
        Me.LblProductDescription = New System.Windows.Forms.Label()
        Me.PnlBarcode2 = New System.Windows.Forms.Panel()
        Me.PnlBarcode1 = New System.Windows.Forms.Panel()
        Me.LblNotes = New System.Windows.Forms.Label()
        Me.LblDescr12 = New System.Windows.Forms.Label()
        Me.LblDescrCustomer = New System.Windows.Forms.Label()
        Me.LblPieces = New System.Windows.Forms.Label()
        Me.LblDescr10 = New System.Windows.Forms.Label()
        Me.LblTare = New System.Windows.Forms.Label()
        Me.LblDescr9 = New System.Windows.Forms.Label()
        Me.LblWeight = New System.Windows.Forms.Label()
        Me.LblPmu = New System.Windows.Forms.Label()
        Me.LblDescr7 = New System.Windows.Forms.Label()
        Me.LblDescr8 = New System.Windows.Forms.Label()
        Me.LblSerialNumber = New System.Windows.Forms.Label()
        Me.LblBatch = New System.Windows.Forms.Label()
        Me.LblOperator = New System.Windows.Forms.Label()
        Me.PnlLineHorizontal5 = New System.Windows.Forms.Panel()
        Me.PnlLineHorizontal3 = New System.Windows.Forms.Panel()
        Me.LblDescr6 = New System.Windows.Forms.Label()
        Me.LblDescr5 = New System.Windows.Forms.Label()
        Me.LblDescrOperator = New System.Windows.Forms.Label()
        Me.PnlLineHorizontal1 = New System.Windows.Forms.Panel()
        Me.LblJob = New System.Windows.Forms.Label()
        Me.LblTime = New System.Windows.Forms.Label()
        Me.LblDate = New System.Windows.Forms.Label()
        Me.LblDescr4 = New System.Windows.Forms.Label()
        Me.LblDescr3 = New System.Windows.Forms.Label()
        Me.LblDescr2 = New System.Windows.Forms.Label()
        Me.LblDescr1 = New System.Windows.Forms.Label()
        Me.PnlLineHorizontal6 = New System.Windows.Forms.Panel()
        Me.PnlLineVertical4 = New System.Windows.Forms.Panel()
        Me.PnlLineVertical3 = New System.Windows.Forms.Panel()
        Me.PnlLineVertical2 = New System.Windows.Forms.Panel()
        Me.PnlLineVertical1 = New System.Windows.Forms.Panel()
        Me.PnlLineHorizontal4 = New System.Windows.Forms.Panel()
        Me.PnlLineHorizontal2 = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.BackgroundWorkerBarcode = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorkerLastID = New System.ComponentModel.BackgroundWorker()
        Me.PnlMainNotes.SuspendLayout()
        Me.PnlNotes.SuspendLayout()
        Me.PnlBorderNotes.SuspendLayout()
        Me.PnlSubNotes.SuspendLayout()
        CType(Me.PicWait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.PnlData.SuspendLayout()
        Me.TlpMoreData.SuspendLayout()
        Me.PnlLabel.SuspendLayout()
        Me.PnlLabelBorder.SuspendLayout()
        Me.PnlLabelBackground.SuspendLayout()
        Me.TlpCustomer.SuspendLayout()
        Me.TlpProduct.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerWeight
        '
        Me.TimerWeight.Interval = 200
        '
        'BtnStore
        '
        resources.ApplyResources(Me.BtnStore, "BtnStore")
        Me.BtnStore.BackgroundImage = My.Resources.Resources.SaveBlack
        Me.BtnStore.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnStore.FlatAppearance.BorderSize = 0
        Me.BtnStore.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnStore.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnStore.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnStore.Name = "BtnStore"
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.BackgroundImage = My.Resources.Resources.ExitBlack
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.Name = "BtnCancel"
        '
        'PnlMainNotes
        '
        resources.ApplyResources(Me.PnlMainNotes, "PnlMainNotes")
        Me.PnlMainNotes.Controls.Add(Me.PnlNotes)
        Me.PnlMainNotes.Controls.Add(Me.PnlPopupNotes)
        Me.PnlMainNotes.Name = "PnlMainNotes"
        '
        'PnlNotes
        '
        resources.ApplyResources(Me.PnlNotes, "PnlNotes")
        Me.PnlNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlNotes.Controls.Add(Me.PnlBorderNotes)
        Me.PnlNotes.Name = "PnlNotes"
        '
        'PnlBorderNotes
        '
        Me.PnlBorderNotes.BackColor = System.Drawing.Color.DeepPink
        Me.PnlBorderNotes.Controls.Add(Me.PnlSubNotes)
        resources.ApplyResources(Me.PnlBorderNotes, "PnlBorderNotes")
        Me.PnlBorderNotes.Name = "PnlBorderNotes"
        '
        'PnlSubNotes
        '
        Me.PnlSubNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlSubNotes.Controls.Add(Me.BtnCloseNotes)
        Me.PnlSubNotes.Controls.Add(Me.LblDescrNotes)
        Me.PnlSubNotes.Controls.Add(Me.TxbNotes)
        resources.ApplyResources(Me.PnlSubNotes, "PnlSubNotes")
        Me.PnlSubNotes.Name = "PnlSubNotes"
        '
        'BtnCloseNotes
        '
        resources.ApplyResources(Me.BtnCloseNotes, "BtnCloseNotes")
        Me.BtnCloseNotes.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCloseNotes.FlatAppearance.BorderSize = 0
        Me.BtnCloseNotes.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCloseNotes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCloseNotes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCloseNotes.Name = "BtnCloseNotes"
        '
        'LblDescrNotes
        '
        resources.ApplyResources(Me.LblDescrNotes, "LblDescrNotes")
        Me.LblDescrNotes.AutoEllipsis = True
        Me.LblDescrNotes.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrNotes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblDescrNotes.ForeColor = System.Drawing.Color.DeepPink
        Me.LblDescrNotes.Name = "LblDescrNotes"
        '
        'TxbNotes
        '
        Me.TxbNotes.AcceptsReturn = True
        resources.ApplyResources(Me.TxbNotes, "TxbNotes")
        Me.TxbNotes.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.TxbNotes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbNotes.ForeColor = System.Drawing.Color.LightGray
        Me.TxbNotes.Name = "TxbNotes"
        Me.TxbNotes.TabStop = False
        '
        'PnlPopupNotes
        '
        resources.ApplyResources(Me.PnlPopupNotes, "PnlPopupNotes")
        Me.PnlPopupNotes.Name = "PnlPopupNotes"
        '
        'LblPackage
        '
        resources.ApplyResources(Me.LblPackage, "LblPackage")
        Me.LblPackage.AutoEllipsis = True
        Me.LblPackage.BackColor = System.Drawing.Color.Transparent
        Me.LblPackage.Name = "LblPackage"
        '
        'PicWait
        '
        resources.ApplyResources(Me.PicWait, "PicWait")
        Me.PicWait.Image = My.Resources.Resources.ProductDefault
        Me.PicWait.Name = "PicWait"
        Me.PicWait.TabStop = False
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.BtnNotes, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.LblAddNotes, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'BtnNotes
        '
        resources.ApplyResources(Me.BtnNotes, "BtnNotes")
        Me.BtnNotes.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnNotes.FlatAppearance.BorderSize = 0
        Me.BtnNotes.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnNotes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnNotes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnNotes.Name = "BtnNotes"
        Me.BtnNotes.TabStop = False
        '
        'LblAddNotes
        '
        resources.ApplyResources(Me.LblAddNotes, "LblAddNotes")
        Me.LblAddNotes.BackColor = System.Drawing.Color.Transparent
        Me.LblAddNotes.ForeColor = System.Drawing.Color.DarkGray
        Me.LblAddNotes.Name = "LblAddNotes"
        '
        'LblError
        '
        resources.ApplyResources(Me.LblError, "LblError")
        Me.LblError.AutoEllipsis = True
        Me.LblError.BackColor = System.Drawing.Color.Transparent
        Me.LblError.ForeColor = System.Drawing.Color.DeepPink
        Me.LblError.Name = "LblError"
        '
        'TlpBottom
        '
        resources.ApplyResources(Me.TlpBottom, "TlpBottom")
        Me.TlpBottom.BackColor = System.Drawing.Color.Transparent
        Me.TlpBottom.Controls.Add(Me.BtnCancel, 1, 0)
        Me.TlpBottom.Controls.Add(Me.BtnStore, 2, 0)
        Me.TlpBottom.Controls.Add(Me.BtnPrint, 3, 0)
        Me.TlpBottom.Name = "TlpBottom"
        '
        'BtnPrint
        '
        resources.ApplyResources(Me.BtnPrint, "BtnPrint")
        Me.BtnPrint.BackgroundImage = My.Resources.Resources.PrintBlack
        Me.BtnPrint.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnPrint.FlatAppearance.BorderSize = 0
        Me.BtnPrint.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnPrint.Name = "BtnPrint"
        '
        'PnlData
        '
        Me.PnlData.Controls.Add(Me.LblPrint)
        Me.PnlData.Controls.Add(Me.LblStore)
        Me.PnlData.Controls.Add(Me.LblCancel)
        Me.PnlData.Controls.Add(Me.TlpMoreData)
        Me.PnlData.Controls.Add(Me.PnlMainNotes)
        Me.PnlData.Controls.Add(Me.PnlLabel)
        Me.PnlData.Controls.Add(Me.PicWait)
        Me.PnlData.Controls.Add(Me.TlpBottom)
        Me.PnlData.Controls.Add(Me.TableLayoutPanel1)
        Me.PnlData.Controls.Add(Me.LblError)
        resources.ApplyResources(Me.PnlData, "PnlData")
        Me.PnlData.Name = "PnlData"
        '
        'LblPrint
        '
        resources.ApplyResources(Me.LblPrint, "LblPrint")
        Me.LblPrint.BackColor = System.Drawing.Color.Transparent
        Me.LblPrint.ForeColor = System.Drawing.Color.DarkGray
        Me.LblPrint.Name = "LblPrint"
        '
        'LblStore
        '
        resources.ApplyResources(Me.LblStore, "LblStore")
        Me.LblStore.BackColor = System.Drawing.Color.Transparent
        Me.LblStore.ForeColor = System.Drawing.Color.DarkGray
        Me.LblStore.Name = "LblStore"
        '
        'LblCancel
        '
        resources.ApplyResources(Me.LblCancel, "LblCancel")
        Me.LblCancel.BackColor = System.Drawing.Color.Transparent
        Me.LblCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.LblCancel.Name = "LblCancel"
        '
        'TlpMoreData
        '
        resources.ApplyResources(Me.TlpMoreData, "TlpMoreData")
        Me.TlpMoreData.Controls.Add(Me.LblSupplierName, 0, 1)
        Me.TlpMoreData.Controls.Add(Me.LblPackage, 0, 0)
        Me.TlpMoreData.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer), CType(CType(84, Byte), Integer))
        Me.TlpMoreData.Name = "TlpMoreData"
        '
        'LblSupplierName
        '
        resources.ApplyResources(Me.LblSupplierName, "LblSupplierName")
        Me.LblSupplierName.AutoEllipsis = True
        Me.LblSupplierName.BackColor = System.Drawing.Color.Transparent
        Me.LblSupplierName.Name = "LblSupplierName"
        '
        'PnlLabel
        '
        Me.PnlLabel.BackColor = System.Drawing.Color.White
        Me.PnlLabel.Controls.Add(Me.PnlLabelBorder)
        Me.PnlLabel.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.PnlLabel, "PnlLabel")
        Me.PnlLabel.Name = "PnlLabel"
        '
        'PnlLabelBorder
        '
        Me.PnlLabelBorder.BackColor = System.Drawing.Color.Black
        Me.PnlLabelBorder.Controls.Add(Me.PnlLabelBackground)
        resources.ApplyResources(Me.PnlLabelBorder, "PnlLabelBorder")
        Me.PnlLabelBorder.Name = "PnlLabelBorder"
        '
        'PnlLabelBackground
        '
        Me.PnlLabelBackground.BackColor = System.Drawing.Color.White
        Me.PnlLabelBackground.Controls.Add(Me.PnlProductImage)
        Me.PnlLabelBackground.Controls.Add(Me.TlpCustomer)
        Me.PnlLabelBackground.Controls.Add(Me.TlpProduct)
        Me.PnlLabelBackground.Controls.Add(Me.PnlBarcode2)
        Me.PnlLabelBackground.Controls.Add(Me.PnlBarcode1)
        Me.PnlLabelBackground.Controls.Add(Me.LblNotes)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr12)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescrCustomer)
        Me.PnlLabelBackground.Controls.Add(Me.LblPieces)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr10)
        Me.PnlLabelBackground.Controls.Add(Me.LblTare)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr9)
        Me.PnlLabelBackground.Controls.Add(Me.LblWeight)
        Me.PnlLabelBackground.Controls.Add(Me.LblPmu)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr7)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr8)
        Me.PnlLabelBackground.Controls.Add(Me.LblSerialNumber)
        Me.PnlLabelBackground.Controls.Add(Me.LblBatch)
        Me.PnlLabelBackground.Controls.Add(Me.LblOperator)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineHorizontal5)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineHorizontal3)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr6)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr5)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescrOperator)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineHorizontal1)
        Me.PnlLabelBackground.Controls.Add(Me.LblJob)
        Me.PnlLabelBackground.Controls.Add(Me.LblTime)
        Me.PnlLabelBackground.Controls.Add(Me.LblDate)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr4)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr3)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr2)
        Me.PnlLabelBackground.Controls.Add(Me.LblDescr1)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineHorizontal6)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineVertical4)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineVertical3)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineVertical2)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineVertical1)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineHorizontal4)
        Me.PnlLabelBackground.Controls.Add(Me.PnlLineHorizontal2)
        resources.ApplyResources(Me.PnlLabelBackground, "PnlLabelBackground")
        Me.PnlLabelBackground.Name = "PnlLabelBackground"
        '
        'PnlProductImage
        '
        resources.ApplyResources(Me.PnlProductImage, "PnlProductImage")
        Me.PnlProductImage.Name = "PnlProductImage"
        '
        'TlpCustomer
        '
        resources.ApplyResources(Me.TlpCustomer, "TlpCustomer")
        Me.TlpCustomer.Controls.Add(Me.LblCustomerName, 0, 0)
        Me.TlpCustomer.Controls.Add(Me.LblCustomerAddress, 0, 1)
        Me.TlpCustomer.Controls.Add(Me.LblCustomerCity, 0, 2)
        Me.TlpCustomer.Name = "TlpCustomer"
        '
        'LblCustomerName
        '
        resources.ApplyResources(Me.LblCustomerName, "LblCustomerName")
        Me.LblCustomerName.Name = "LblCustomerName"
        '
        'LblCustomerAddress
        '
        resources.ApplyResources(Me.LblCustomerAddress, "LblCustomerAddress")
        Me.LblCustomerAddress.Name = "LblCustomerAddress"
        '
        'LblCustomerCity
        '
        resources.ApplyResources(Me.LblCustomerCity, "LblCustomerCity")
        Me.LblCustomerCity.Name = "LblCustomerCity"
        '
        'TlpProduct
        '
        resources.ApplyResources(Me.TlpProduct, "TlpProduct")
        Me.TlpProduct.Controls.Add(Me.LblProductCode, 0, 0)
        Me.TlpProduct.Controls.Add(Me.LblProductName, 0, 1)
        Me.TlpProduct.Controls.Add(Me.LblProductCategory, 0, 2)
        Me.TlpProduct.Controls.Add(Me.LblProductDescription, 0, 3)
        Me.TlpProduct.Name = "TlpProduct"
        '
        'LblProductCode
        '
        resources.ApplyResources(Me.LblProductCode, "LblProductCode")
        Me.LblProductCode.Name = "LblProductCode"
        '
        'LblProductName
        '
        resources.ApplyResources(Me.LblProductName, "LblProductName")
        Me.LblProductName.Name = "LblProductName"
        '
        'LblProductCategory
        '
        Me.LblProductCategory.AutoEllipsis = True
        resources.ApplyResources(Me.LblProductCategory, "LblProductCategory")
        Me.LblProductCategory.Name = "LblProductCategory"
        '
        'LblProductDescription
        '
        Me.LblProductDescription.AutoEllipsis = True
        resources.ApplyResources(Me.LblProductDescription, "LblProductDescription")
        Me.LblProductDescription.Name = "LblProductDescription"
        '
        'PnlBarcode2
        '
        resources.ApplyResources(Me.PnlBarcode2, "PnlBarcode2")
        Me.PnlBarcode2.Name = "PnlBarcode2"
        '
        'PnlBarcode1
        '
        resources.ApplyResources(Me.PnlBarcode1, "PnlBarcode1")
        Me.PnlBarcode1.Name = "PnlBarcode1"
        '
        'LblNotes
        '
        resources.ApplyResources(Me.LblNotes, "LblNotes")
        Me.LblNotes.AutoEllipsis = True
        Me.LblNotes.Name = "LblNotes"
        '
        'LblDescr12
        '
        resources.ApplyResources(Me.LblDescr12, "LblDescr12")
        Me.LblDescr12.Name = "LblDescr12"
        '
        'LblDescrCustomer
        '
        resources.ApplyResources(Me.LblDescrCustomer, "LblDescrCustomer")
        Me.LblDescrCustomer.Name = "LblDescrCustomer"
        '
        'LblPieces
        '
        resources.ApplyResources(Me.LblPieces, "LblPieces")
        Me.LblPieces.Name = "LblPieces"
        '
        'LblDescr10
        '
        resources.ApplyResources(Me.LblDescr10, "LblDescr10")
        Me.LblDescr10.Name = "LblDescr10"
        '
        'LblTare
        '
        resources.ApplyResources(Me.LblTare, "LblTare")
        Me.LblTare.Name = "LblTare"
        '
        'LblDescr9
        '
        resources.ApplyResources(Me.LblDescr9, "LblDescr9")
        Me.LblDescr9.Name = "LblDescr9"
        '
        'LblWeight
        '
        resources.ApplyResources(Me.LblWeight, "LblWeight")
        Me.LblWeight.Name = "LblWeight"
        '
        'LblPmu
        '
        resources.ApplyResources(Me.LblPmu, "LblPmu")
        Me.LblPmu.Name = "LblPmu"
        '
        'LblDescr7
        '
        resources.ApplyResources(Me.LblDescr7, "LblDescr7")
        Me.LblDescr7.Name = "LblDescr7"
        '
        'LblDescr8
        '
        resources.ApplyResources(Me.LblDescr8, "LblDescr8")
        Me.LblDescr8.Name = "LblDescr8"
        '
        'LblSerialNumber
        '
        resources.ApplyResources(Me.LblSerialNumber, "LblSerialNumber")
        Me.LblSerialNumber.Name = "LblSerialNumber"
        '
        'LblBatch
        '
        resources.ApplyResources(Me.LblBatch, "LblBatch")
        Me.LblBatch.Name = "LblBatch"
        '
        'LblOperator
        '
        resources.ApplyResources(Me.LblOperator, "LblOperator")
        Me.LblOperator.Name = "LblOperator"
        '
        'PnlLineHorizontal5
        '
        resources.ApplyResources(Me.PnlLineHorizontal5, "PnlLineHorizontal5")
        Me.PnlLineHorizontal5.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal5.Name = "PnlLineHorizontal5"
        '
        'PnlLineHorizontal3
        '
        resources.ApplyResources(Me.PnlLineHorizontal3, "PnlLineHorizontal3")
        Me.PnlLineHorizontal3.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal3.Name = "PnlLineHorizontal3"
        '
        'LblDescr6
        '
        resources.ApplyResources(Me.LblDescr6, "LblDescr6")
        Me.LblDescr6.Name = "LblDescr6"
        '
        'LblDescr5
        '
        resources.ApplyResources(Me.LblDescr5, "LblDescr5")
        Me.LblDescr5.Name = "LblDescr5"
        '
        'LblDescrOperator
        '
        resources.ApplyResources(Me.LblDescrOperator, "LblDescrOperator")
        Me.LblDescrOperator.Name = "LblDescrOperator"
        '
        'PnlLineHorizontal1
        '
        resources.ApplyResources(Me.PnlLineHorizontal1, "PnlLineHorizontal1")
        Me.PnlLineHorizontal1.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal1.Name = "PnlLineHorizontal1"
        '
        'LblJob
        '
        resources.ApplyResources(Me.LblJob, "LblJob")
        Me.LblJob.Name = "LblJob"
        '
        'LblTime
        '
        resources.ApplyResources(Me.LblTime, "LblTime")
        Me.LblTime.Name = "LblTime"
        '
        'LblDate
        '
        resources.ApplyResources(Me.LblDate, "LblDate")
        Me.LblDate.Name = "LblDate"
        '
        'LblDescr4
        '
        resources.ApplyResources(Me.LblDescr4, "LblDescr4")
        Me.LblDescr4.Name = "LblDescr4"
        '
        'LblDescr3
        '
        resources.ApplyResources(Me.LblDescr3, "LblDescr3")
        Me.LblDescr3.Name = "LblDescr3"
        '
        'LblDescr2
        '
        resources.ApplyResources(Me.LblDescr2, "LblDescr2")
        Me.LblDescr2.Name = "LblDescr2"
        '
        'LblDescr1
        '
        resources.ApplyResources(Me.LblDescr1, "LblDescr1")
        Me.LblDescr1.Name = "LblDescr1"
        '
        'PnlLineHorizontal6
        '
        resources.ApplyResources(Me.PnlLineHorizontal6, "PnlLineHorizontal6")
        Me.PnlLineHorizontal6.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal6.Name = "PnlLineHorizontal6"
        '
        'PnlLineVertical4
        '
        resources.ApplyResources(Me.PnlLineVertical4, "PnlLineVertical4")
        Me.PnlLineVertical4.BackColor = System.Drawing.Color.Black
        Me.PnlLineVertical4.Name = "PnlLineVertical4"
        '
        'PnlLineVertical3
        '
        resources.ApplyResources(Me.PnlLineVertical3, "PnlLineVertical3")
        Me.PnlLineVertical3.BackColor = System.Drawing.Color.Black
        Me.PnlLineVertical3.Name = "PnlLineVertical3"
        '
        'PnlLineVertical2
        '
        resources.ApplyResources(Me.PnlLineVertical2, "PnlLineVertical2")
        Me.PnlLineVertical2.BackColor = System.Drawing.Color.Black
        Me.PnlLineVertical2.Name = "PnlLineVertical2"
        '
        'PnlLineVertical1
        '
        resources.ApplyResources(Me.PnlLineVertical1, "PnlLineVertical1")
        Me.PnlLineVertical1.BackColor = System.Drawing.Color.Black
        Me.PnlLineVertical1.Name = "PnlLineVertical1"
        '
        'PnlLineHorizontal4
        '
        resources.ApplyResources(Me.PnlLineHorizontal4, "PnlLineHorizontal4")
        Me.PnlLineHorizontal4.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal4.Name = "PnlLineHorizontal4"
        '
        'PnlLineHorizontal2
        '
        resources.ApplyResources(Me.PnlLineHorizontal2, "PnlLineHorizontal2")
        Me.PnlLineHorizontal2.BackColor = System.Drawing.Color.Black
        Me.PnlLineHorizontal2.Name = "PnlLineHorizontal2"
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.PnlData)
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Name = "PnlMain"
        '
        'BackgroundWorkerBarcode
        '
        '
        'BackgroundWorkerLastID
        '
        '
        'FormTransaction
        '
        Me.AcceptButton = Me.BtnStore
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.DarkGray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTransaction"
        Me.ShowInTaskbar = False
        Me.PnlMainNotes.ResumeLayout(False)
        Me.PnlNotes.ResumeLayout(False)
        Me.PnlBorderNotes.ResumeLayout(False)
        Me.PnlSubNotes.ResumeLayout(False)
        Me.PnlSubNotes.PerformLayout()
        CType(Me.PicWait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.PnlData.ResumeLayout(False)
        Me.TlpMoreData.ResumeLayout(False)
        Me.TlpMoreData.PerformLayout()
        Me.PnlLabel.ResumeLayout(False)
        Me.PnlLabelBorder.ResumeLayout(False)
        Me.PnlLabelBackground.ResumeLayout(False)
        Me.PnlLabelBackground.PerformLayout()
        Me.TlpCustomer.ResumeLayout(False)
        Me.TlpCustomer.PerformLayout()
        Me.TlpProduct.ResumeLayout(False)
        Me.TlpProduct.PerformLayout()
        Me.PnlMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpBottom As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnStore As System.Windows.Forms.Button
    Friend WithEvents BtnPrint As System.Windows.Forms.Button
    Friend WithEvents LblPackage As System.Windows.Forms.Label
    Friend WithEvents TimerWeight As System.Windows.Forms.Timer
    Friend WithEvents LblError As System.Windows.Forms.Label
    Friend WithEvents BtnNotes As System.Windows.Forms.Button
    Friend WithEvents LblAddNotes As System.Windows.Forms.Label
    Friend WithEvents PnlMainNotes As System.Windows.Forms.Panel
    Friend WithEvents PnlNotes As System.Windows.Forms.Panel
    Friend WithEvents PnlBorderNotes As System.Windows.Forms.Panel
    Friend WithEvents PnlSubNotes As System.Windows.Forms.Panel
    Friend WithEvents LblDescrNotes As System.Windows.Forms.Label
    Friend WithEvents TxbNotes As System.Windows.Forms.TextBox
    Friend WithEvents PnlPopupNotes As System.Windows.Forms.Panel
    Friend WithEvents BtnCloseNotes As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PicWait As System.Windows.Forms.PictureBox
    Friend WithEvents PnlData As System.Windows.Forms.Panel
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PnlLabel As System.Windows.Forms.Panel
    Friend WithEvents PnlLabelBorder As System.Windows.Forms.Panel
    Friend WithEvents PnlLabelBackground As System.Windows.Forms.Panel
    Friend WithEvents TlpCustomer As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblCustomerName As System.Windows.Forms.Label
    Friend WithEvents LblCustomerAddress As System.Windows.Forms.Label
    Friend WithEvents LblCustomerCity As System.Windows.Forms.Label
    Friend WithEvents TlpProduct As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LblProductCode As System.Windows.Forms.Label
    Friend WithEvents LblProductName As System.Windows.Forms.Label
    Friend WithEvents LblProductCategory As System.Windows.Forms.Label
    Friend WithEvents LblProductDescription As System.Windows.Forms.Label
    Friend WithEvents PnlBarcode2 As System.Windows.Forms.Panel
    Friend WithEvents PnlBarcode1 As System.Windows.Forms.Panel
    Friend WithEvents LblNotes As System.Windows.Forms.Label
    Friend WithEvents LblDescr12 As System.Windows.Forms.Label
    Friend WithEvents LblDescrCustomer As System.Windows.Forms.Label
    Friend WithEvents LblPieces As System.Windows.Forms.Label
    Friend WithEvents LblDescr10 As System.Windows.Forms.Label
    Friend WithEvents LblTare As System.Windows.Forms.Label
    Friend WithEvents LblDescr9 As System.Windows.Forms.Label
    Friend WithEvents LblWeight As System.Windows.Forms.Label
    Friend WithEvents LblPmu As System.Windows.Forms.Label
    Friend WithEvents LblDescr7 As System.Windows.Forms.Label
    Friend WithEvents LblDescr8 As System.Windows.Forms.Label
    Friend WithEvents LblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents LblBatch As System.Windows.Forms.Label
    Friend WithEvents LblOperator As System.Windows.Forms.Label
    Friend WithEvents PnlLineHorizontal5 As System.Windows.Forms.Panel
    Friend WithEvents PnlLineHorizontal3 As System.Windows.Forms.Panel
    Friend WithEvents LblDescr6 As System.Windows.Forms.Label
    Friend WithEvents LblDescr5 As System.Windows.Forms.Label
    Friend WithEvents LblDescrOperator As System.Windows.Forms.Label
    Friend WithEvents PnlLineHorizontal1 As System.Windows.Forms.Panel
    Friend WithEvents LblJob As System.Windows.Forms.Label
    Friend WithEvents LblTime As System.Windows.Forms.Label
    Friend WithEvents LblDate As System.Windows.Forms.Label
    Friend WithEvents LblDescr4 As System.Windows.Forms.Label
    Friend WithEvents LblDescr3 As System.Windows.Forms.Label
    Friend WithEvents LblDescr2 As System.Windows.Forms.Label
    Friend WithEvents LblDescr1 As System.Windows.Forms.Label
    Friend WithEvents PnlLineHorizontal6 As System.Windows.Forms.Panel
    Friend WithEvents PnlLineVertical4 As System.Windows.Forms.Panel
    Friend WithEvents PnlLineVertical3 As System.Windows.Forms.Panel
    Friend WithEvents PnlLineVertical2 As System.Windows.Forms.Panel
    Friend WithEvents PnlLineVertical1 As System.Windows.Forms.Panel
    Friend WithEvents PnlLineHorizontal4 As System.Windows.Forms.Panel
    Friend WithEvents PnlLineHorizontal2 As System.Windows.Forms.Panel
    Friend WithEvents TlpMoreData As TableLayoutPanel
    Friend WithEvents LblSupplierName As Label
    Friend WithEvents LblPrint As Label
    Friend WithEvents LblStore As Label
    Friend WithEvents LblCancel As Label
    Friend WithEvents BackgroundWorkerBarcode As System.ComponentModel.BackgroundWorker
    Friend WithEvents BackgroundWorkerLastID As System.ComponentModel.BackgroundWorker
    Friend WithEvents PnlProductImage As Panel
End Class
