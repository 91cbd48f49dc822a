<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustomers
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCustomers))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpNavigator = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnReport = New System.Windows.Forms.Button()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.PnlSeparator2 = New System.Windows.Forms.Panel()
        Me.BtnSuppliers = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnCustomers = New System.Windows.Forms.Button()
        Me.PnlSeparator3 = New System.Windows.Forms.Panel()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.BtnLast = New System.Windows.Forms.Button()
        Me.BtnFirst = New System.Windows.Forms.Button()
        Me.PnlSearch = New System.Windows.Forms.Panel()
        Me.PnlSearch1 = New System.Windows.Forms.Panel()
        Me.PnlSearchIcon = New System.Windows.Forms.Panel()
        Me.TxbSearch = New System.Windows.Forms.TextBox()
        Me.PnlSeparator1 = New System.Windows.Forms.Panel()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnModify = New System.Windows.Forms.Button()
        Me.LblNumRecords = New System.Windows.Forms.Label()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.PnlConfirmDelete = New System.Windows.Forms.Panel()
        Me.BtnConfirmDelete = New System.Windows.Forms.Button()
        Me.DataGridCurrent = New System.Windows.Forms.DataGridView()
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnAddress = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCity = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnVat = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Count.DataSetMain()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.PnlTemporaryData = New System.Windows.Forms.Panel()
        Me.LblDescrTemporaryItem = New System.Windows.Forms.Label()
        Me.PnlTemporaryItem = New System.Windows.Forms.Panel()
        Me.PnlTemporaryItem1 = New System.Windows.Forms.Panel()
        Me.TxbTemporaryItem = New System.Windows.Forms.TextBox()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PnlSeparatorBottom = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PnlTitle = New System.Windows.Forms.Panel()
        Me.TitleBar = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.CurrentTableAdapter = New PC_Count.DataSetMainTableAdapters.CustomersTableAdapter()
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.TlpNavigator.SuspendLayout()
        Me.PnlSearch.SuspendLayout()
        Me.PnlSearch1.SuspendLayout()
        Me.PnlConfirmDelete.SuspendLayout()
        CType(Me.DataGridCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBottom.SuspendLayout()
        Me.PnlTemporaryData.SuspendLayout()
        Me.PnlTemporaryItem.SuspendLayout()
        Me.PnlTemporaryItem1.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.PnlTitle.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.Controls.Add(Me.TlpMain)
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Name = "PnlMain"
        '
        'TlpMain
        '
        resources.ApplyResources(Me.TlpMain, "TlpMain")
        Me.TlpMain.Controls.Add(Me.TlpNavigator, 0, 1)
        Me.TlpMain.Controls.Add(Me.DataGridCurrent, 0, 2)
        Me.TlpMain.Controls.Add(Me.PnlBottom, 0, 3)
        Me.TlpMain.Controls.Add(Me.PnlTitle, 0, 0)
        Me.TlpMain.Name = "TlpMain"
        '
        'TlpNavigator
        '
        resources.ApplyResources(Me.TlpNavigator, "TlpNavigator")
        Me.TlpNavigator.Controls.Add(Me.BtnReport, 6, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnExport, 7, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator2, 8, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnSuppliers, 17, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnSave, 14, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnCustomers, 16, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator3, 13, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnAdd, 9, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnLast, 4, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnFirst, 0, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSearch, 15, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator1, 5, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnDelete, 11, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnModify, 10, 0)
        Me.TlpNavigator.Controls.Add(Me.LblNumRecords, 2, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnNext, 3, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnBack, 1, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlConfirmDelete, 12, 0)
        Me.TlpNavigator.Name = "TlpNavigator"
        '
        'BtnReport
        '
        resources.ApplyResources(Me.BtnReport, "BtnReport")
        Me.BtnReport.FlatAppearance.BorderSize = 0
        Me.BtnReport.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnReport.Name = "BtnReport"
        Me.BtnReport.UseVisualStyleBackColor = True
        '
        'BtnExport
        '
        resources.ApplyResources(Me.BtnExport, "BtnExport")
        Me.BtnExport.FlatAppearance.BorderSize = 0
        Me.BtnExport.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'PnlSeparator2
        '
        resources.ApplyResources(Me.PnlSeparator2, "PnlSeparator2")
        Me.PnlSeparator2.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator2.Name = "PnlSeparator2"
        '
        'BtnSuppliers
        '
        resources.ApplyResources(Me.BtnSuppliers, "BtnSuppliers")
        Me.BtnSuppliers.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnSuppliers.Name = "BtnSuppliers"
        Me.BtnSuppliers.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.FlatAppearance.BorderSize = 0
        Me.BtnSave.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnCustomers
        '
        resources.ApplyResources(Me.BtnCustomers, "BtnCustomers")
        Me.BtnCustomers.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnCustomers.Name = "BtnCustomers"
        Me.BtnCustomers.UseVisualStyleBackColor = True
        '
        'PnlSeparator3
        '
        resources.ApplyResources(Me.PnlSeparator3, "PnlSeparator3")
        Me.PnlSeparator3.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator3.Name = "PnlSeparator3"
        '
        'BtnAdd
        '
        resources.ApplyResources(Me.BtnAdd, "BtnAdd")
        Me.BtnAdd.FlatAppearance.BorderSize = 0
        Me.BtnAdd.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'BtnLast
        '
        resources.ApplyResources(Me.BtnLast, "BtnLast")
        Me.BtnLast.FlatAppearance.BorderSize = 0
        Me.BtnLast.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnLast.Name = "BtnLast"
        Me.BtnLast.UseVisualStyleBackColor = True
        '
        'BtnFirst
        '
        resources.ApplyResources(Me.BtnFirst, "BtnFirst")
        Me.BtnFirst.FlatAppearance.BorderSize = 0
        Me.BtnFirst.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnFirst.Name = "BtnFirst"
        Me.BtnFirst.UseVisualStyleBackColor = True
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
        'PnlSeparator1
        '
        resources.ApplyResources(Me.PnlSeparator1, "PnlSeparator1")
        Me.PnlSeparator1.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator1.Name = "PnlSeparator1"
        '
        'BtnDelete
        '
        resources.ApplyResources(Me.BtnDelete, "BtnDelete")
        Me.BtnDelete.FlatAppearance.BorderSize = 0
        Me.BtnDelete.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDelete.Name = "BtnDelete"
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnModify
        '
        resources.ApplyResources(Me.BtnModify, "BtnModify")
        Me.BtnModify.FlatAppearance.BorderSize = 0
        Me.BtnModify.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnModify.Name = "BtnModify"
        Me.BtnModify.UseVisualStyleBackColor = True
        '
        'LblNumRecords
        '
        resources.ApplyResources(Me.LblNumRecords, "LblNumRecords")
        Me.LblNumRecords.AutoEllipsis = True
        Me.LblNumRecords.ForeColor = System.Drawing.Color.DarkGray
        Me.LblNumRecords.Name = "LblNumRecords"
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
        'DataGridCurrent
        '
        Me.DataGridCurrent.AllowUserToAddRows = False
        Me.DataGridCurrent.AllowUserToDeleteRows = False
        Me.DataGridCurrent.AutoGenerateColumns = False
        Me.DataGridCurrent.BackgroundColor = System.Drawing.Color.White
        Me.DataGridCurrent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridCurrent.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DataGridCurrent.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCurrent.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DataGridCurrent, "DataGridCurrent")
        Me.DataGridCurrent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridCurrent.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnID, Me.ColumnCode, Me.ColumnName, Me.ColumnAddress, Me.ColumnCity, Me.ColumnVat, Me.ColumnEmpty})
        Me.DataGridCurrent.DataSource = Me.CurrentBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridCurrent.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridCurrent.EnableHeadersVisualStyles = False
        Me.DataGridCurrent.GridColor = System.Drawing.Color.Gray
        Me.DataGridCurrent.Name = "DataGridCurrent"
        Me.DataGridCurrent.ReadOnly = True
        Me.DataGridCurrent.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.SlateGray
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridCurrent.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridCurrent.RowTemplate.Height = 32
        Me.DataGridCurrent.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ColumnID
        '
        Me.ColumnID.DataPropertyName = "ID"
        resources.ApplyResources(Me.ColumnID, "ColumnID")
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.ReadOnly = True
        '
        'ColumnCode
        '
        Me.ColumnCode.DataPropertyName = "Code"
        resources.ApplyResources(Me.ColumnCode, "ColumnCode")
        Me.ColumnCode.Name = "ColumnCode"
        Me.ColumnCode.ReadOnly = True
        '
        'ColumnName
        '
        Me.ColumnName.DataPropertyName = "Name"
        resources.ApplyResources(Me.ColumnName, "ColumnName")
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.ReadOnly = True
        '
        'ColumnAddress
        '
        Me.ColumnAddress.DataPropertyName = "Address"
        resources.ApplyResources(Me.ColumnAddress, "ColumnAddress")
        Me.ColumnAddress.Name = "ColumnAddress"
        Me.ColumnAddress.ReadOnly = True
        '
        'ColumnCity
        '
        Me.ColumnCity.DataPropertyName = "City"
        resources.ApplyResources(Me.ColumnCity, "ColumnCity")
        Me.ColumnCity.Name = "ColumnCity"
        Me.ColumnCity.ReadOnly = True
        '
        'ColumnVat
        '
        Me.ColumnVat.DataPropertyName = "Vat"
        resources.ApplyResources(Me.ColumnVat, "ColumnVat")
        Me.ColumnVat.Name = "ColumnVat"
        Me.ColumnVat.ReadOnly = True
        '
        'ColumnEmpty
        '
        Me.ColumnEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.ColumnEmpty, "ColumnEmpty")
        Me.ColumnEmpty.Name = "ColumnEmpty"
        Me.ColumnEmpty.ReadOnly = True
        '
        'CurrentBindingSource
        '
        Me.CurrentBindingSource.DataMember = "Customers"
        Me.CurrentBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PnlBottom
        '
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.PnlTemporaryData)
        Me.PnlBottom.Controls.Add(Me.LblOk)
        Me.PnlBottom.Controls.Add(Me.LblCancel)
        Me.PnlBottom.Controls.Add(Me.PnlSeparatorBottom)
        Me.PnlBottom.Controls.Add(Me.TlpBottom)
        resources.ApplyResources(Me.PnlBottom, "PnlBottom")
        Me.PnlBottom.Name = "PnlBottom"
        '
        'PnlTemporaryData
        '
        resources.ApplyResources(Me.PnlTemporaryData, "PnlTemporaryData")
        Me.PnlTemporaryData.Controls.Add(Me.LblDescrTemporaryItem)
        Me.PnlTemporaryData.Controls.Add(Me.PnlTemporaryItem)
        Me.PnlTemporaryData.Name = "PnlTemporaryData"
        '
        'LblDescrTemporaryItem
        '
        resources.ApplyResources(Me.LblDescrTemporaryItem, "LblDescrTemporaryItem")
        Me.LblDescrTemporaryItem.AutoEllipsis = True
        Me.LblDescrTemporaryItem.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDescrTemporaryItem.Name = "LblDescrTemporaryItem"
        '
        'PnlTemporaryItem
        '
        resources.ApplyResources(Me.PnlTemporaryItem, "PnlTemporaryItem")
        Me.PnlTemporaryItem.BackColor = System.Drawing.Color.DarkGray
        Me.PnlTemporaryItem.Controls.Add(Me.PnlTemporaryItem1)
        Me.PnlTemporaryItem.Name = "PnlTemporaryItem"
        '
        'PnlTemporaryItem1
        '
        Me.PnlTemporaryItem1.BackColor = System.Drawing.Color.White
        Me.PnlTemporaryItem1.Controls.Add(Me.TxbTemporaryItem)
        resources.ApplyResources(Me.PnlTemporaryItem1, "PnlTemporaryItem1")
        Me.PnlTemporaryItem1.Name = "PnlTemporaryItem1"
        '
        'TxbTemporaryItem
        '
        resources.ApplyResources(Me.TxbTemporaryItem, "TxbTemporaryItem")
        Me.TxbTemporaryItem.BackColor = System.Drawing.Color.White
        Me.TxbTemporaryItem.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbTemporaryItem.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbTemporaryItem.Name = "TxbTemporaryItem"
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
        'PnlSeparatorBottom
        '
        resources.ApplyResources(Me.PnlSeparatorBottom, "PnlSeparatorBottom")
        Me.PnlSeparatorBottom.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparatorBottom.Name = "PnlSeparatorBottom"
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
        Me.BtnCancel.BackgroundImage = My.Resources.Resources.ExitBlack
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
        Me.BtnOk.BackgroundImage = My.Resources.Resources.SaveBlack
        Me.BtnOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.Name = "BtnOk"
        '
        'PnlTitle
        '
        Me.PnlTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.PnlTitle.Controls.Add(Me.TitleBar)
        Me.PnlTitle.Controls.Add(Me.BtnClose)
        resources.ApplyResources(Me.PnlTitle, "PnlTitle")
        Me.PnlTitle.Name = "PnlTitle"
        '
        'TitleBar
        '
        resources.ApplyResources(Me.TitleBar, "TitleBar")
        Me.TitleBar.AutoEllipsis = True
        Me.TitleBar.ForeColor = System.Drawing.Color.White
        Me.TitleBar.Name = "TitleBar"
        '
        'BtnClose
        '
        resources.ApplyResources(Me.BtnClose, "BtnClose")
        Me.BtnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.BtnClose.ForeColor = System.Drawing.Color.White
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.TabStop = False
        Me.BtnClose.UseVisualStyleBackColor = False
        '
        'CurrentTableAdapter
        '
        Me.CurrentTableAdapter.ClearBeforeFill = True
        '
        'FormCustomers
        '
        Me.AcceptButton = Me.BtnOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.CancelButton = Me.BtnClose
        Me.Controls.Add(Me.PnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCustomers"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.TlpNavigator.ResumeLayout(False)
        Me.TlpNavigator.PerformLayout()
        Me.PnlSearch.ResumeLayout(False)
        Me.PnlSearch1.ResumeLayout(False)
        Me.PnlSearch1.PerformLayout()
        Me.PnlConfirmDelete.ResumeLayout(False)
        CType(Me.DataGridCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.PnlTemporaryData.ResumeLayout(False)
        Me.PnlTemporaryData.PerformLayout()
        Me.PnlTemporaryItem.ResumeLayout(False)
        Me.PnlTemporaryItem1.ResumeLayout(False)
        Me.PnlTemporaryItem1.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.PnlTitle.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlBottom As System.Windows.Forms.Panel
    Friend WithEvents LblOk As System.Windows.Forms.Label
    Friend WithEvents LblCancel As System.Windows.Forms.Label
    Friend WithEvents PnlSeparatorBottom As System.Windows.Forms.Panel
    Friend WithEvents TlpBottom As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents DataSetMain As PC_Count.DataSetMain
    Friend WithEvents CurrentBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CurrentTableAdapter As PC_Count.DataSetMainTableAdapters.CustomersTableAdapter
    Friend WithEvents DataGridCurrent As System.Windows.Forms.DataGridView
    Friend WithEvents TlpNavigator As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlSearch As System.Windows.Forms.Panel
    Friend WithEvents PnlSearch1 As System.Windows.Forms.Panel
    Friend WithEvents PnlSearchIcon As System.Windows.Forms.Panel
    Friend WithEvents TxbSearch As System.Windows.Forms.TextBox
    Friend WithEvents PnlSeparator1 As System.Windows.Forms.Panel
    Friend WithEvents BtnDelete As System.Windows.Forms.Button
    Friend WithEvents BtnModify As System.Windows.Forms.Button
    Friend WithEvents LblNumRecords As System.Windows.Forms.Label
    Friend WithEvents BtnNext As System.Windows.Forms.Button
    Friend WithEvents BtnBack As System.Windows.Forms.Button
    Friend WithEvents PnlConfirmDelete As System.Windows.Forms.Panel
    Friend WithEvents BtnConfirmDelete As System.Windows.Forms.Button
    Friend WithEvents PnlTitle As System.Windows.Forms.Panel
    Friend WithEvents BtnClose As System.Windows.Forms.Button
    Friend WithEvents TitleBar As System.Windows.Forms.Label
    Friend WithEvents BtnLast As System.Windows.Forms.Button
    Friend WithEvents BtnFirst As System.Windows.Forms.Button
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents PnlTemporaryItem As System.Windows.Forms.Panel
    Friend WithEvents PnlTemporaryItem1 As System.Windows.Forms.Panel
    Friend WithEvents TxbTemporaryItem As System.Windows.Forms.TextBox
    Friend WithEvents LblDescrTemporaryItem As System.Windows.Forms.Label
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents PnlSeparator3 As System.Windows.Forms.Panel
    Friend WithEvents BtnSuppliers As System.Windows.Forms.Button
    Friend WithEvents BtnCustomers As System.Windows.Forms.Button
    Friend WithEvents ColumnID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnAddress As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnCity As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnVat As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColumnEmpty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnReport As System.Windows.Forms.Button
    Friend WithEvents PnlSeparator2 As System.Windows.Forms.Panel
    Friend WithEvents BtnExport As System.Windows.Forms.Button
    Friend WithEvents PnlTemporaryData As System.Windows.Forms.Panel
End Class
