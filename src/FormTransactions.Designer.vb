<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormTransactions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormTransactions))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlSeparatorTop = New System.Windows.Forms.Panel()
        Me.DataGridInput = New System.Windows.Forms.DataGridView()
        Me.ColumnId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnJob = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnTare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnWeight = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPmu = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnPieces = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnProductCode = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnProduct = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCategory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnCustomerCode = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnCustomer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSupplierCode = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ColumnSupplier = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnBatch = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnDdt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnAlibiMemory = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnIdScale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnOperator = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnWorkStation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TransactionsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Count.DataSetMain()
        Me.TlpNavigator = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnRefresh = New System.Windows.Forms.Button()
        Me.LblTotal = New System.Windows.Forms.Label()
        Me.BtnExport = New System.Windows.Forms.Button()
        Me.PnlSeparator3 = New System.Windows.Forms.Panel()
        Me.BtnPrintTicket = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.BtnReport = New System.Windows.Forms.Button()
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
        Me.PnlSeparator2 = New System.Windows.Forms.Panel()
        Me.PnlTitle = New System.Windows.Forms.Panel()
        Me.TitleBar = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.TlpDateTime = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDateEnd = New System.Windows.Forms.Label()
        Me.LblDescrDateStart = New System.Windows.Forms.Label()
        Me.BtnUnload = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.LblDateStart = New System.Windows.Forms.Label()
        Me.LblDescrDateEnd = New System.Windows.Forms.Label()
        Me.BackWorkerTotal = New System.ComponentModel.BackgroundWorker()
        Me.TransactionsTableAdapter = New PC_Count.DataSetMainTableAdapters.TransactionsTableAdapter()
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        CType(Me.DataGridInput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpNavigator.SuspendLayout()
        Me.PnlSearch.SuspendLayout()
        Me.PnlSearch1.SuspendLayout()
        Me.PnlConfirmDelete.SuspendLayout()
        Me.PnlTitle.SuspendLayout()
        Me.TlpDateTime.SuspendLayout()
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
        Me.TlpMain.Controls.Add(Me.PnlSeparatorTop, 0, 2)
        Me.TlpMain.Controls.Add(Me.DataGridInput, 0, 4)
        Me.TlpMain.Controls.Add(Me.TlpNavigator, 0, 3)
        Me.TlpMain.Controls.Add(Me.PnlTitle, 0, 0)
        Me.TlpMain.Controls.Add(Me.TlpDateTime, 0, 1)
        Me.TlpMain.Name = "TlpMain"
        '
        'PnlSeparatorTop
        '
        resources.ApplyResources(Me.PnlSeparatorTop, "PnlSeparatorTop")
        Me.PnlSeparatorTop.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparatorTop.Name = "PnlSeparatorTop"
        '
        'DataGridInput
        '
        Me.DataGridInput.AllowUserToAddRows = False
        Me.DataGridInput.AllowUserToDeleteRows = False
        Me.DataGridInput.AllowUserToOrderColumns = True
        Me.DataGridInput.AutoGenerateColumns = False
        Me.DataGridInput.BackgroundColor = System.Drawing.Color.White
        Me.DataGridInput.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridInput.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.DataGridInput.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.DimGray
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridInput.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DataGridInput, "DataGridInput")
        Me.DataGridInput.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridInput.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnId, Me.ColumnJob, Me.ColumnDateTime, Me.ColumnTare, Me.ColumnWeight, Me.ColumnPmu, Me.ColumnPieces, Me.ColumnProductCode, Me.ColumnProduct, Me.ColumnCategory, Me.ColumnCustomerCode, Me.ColumnCustomer, Me.ColumnSupplierCode, Me.ColumnSupplier, Me.ColumnBatch, Me.ColumnDdt, Me.ColumnAlibiMemory, Me.ColumnIdScale, Me.ColumnOperator, Me.ColumnWorkStation, Me.ColumnEmpty})
        Me.DataGridInput.DataSource = Me.TransactionsBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(104, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 11.25!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridInput.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridInput.EnableHeadersVisualStyles = False
        Me.DataGridInput.GridColor = System.Drawing.Color.Gray
        Me.DataGridInput.Name = "DataGridInput"
        Me.DataGridInput.ReadOnly = True
        Me.DataGridInput.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(82, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(104, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridInput.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridInput.RowTemplate.Height = 32
        Me.DataGridInput.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ColumnId
        '
        Me.ColumnId.DataPropertyName = "ID"
        resources.ApplyResources(Me.ColumnId, "ColumnId")
        Me.ColumnId.Name = "ColumnId"
        Me.ColumnId.ReadOnly = True
        '
        'ColumnJob
        '
        Me.ColumnJob.DataPropertyName = "Job"
        resources.ApplyResources(Me.ColumnJob, "ColumnJob")
        Me.ColumnJob.Name = "ColumnJob"
        Me.ColumnJob.ReadOnly = True
        '
        'ColumnDateTime
        '
        Me.ColumnDateTime.DataPropertyName = "DateTime"
        resources.ApplyResources(Me.ColumnDateTime, "ColumnDateTime")
        Me.ColumnDateTime.Name = "ColumnDateTime"
        Me.ColumnDateTime.ReadOnly = True
        '
        'ColumnTare
        '
        Me.ColumnTare.DataPropertyName = "Tare"
        resources.ApplyResources(Me.ColumnTare, "ColumnTare")
        Me.ColumnTare.Name = "ColumnTare"
        Me.ColumnTare.ReadOnly = True
        '
        'ColumnWeight
        '
        Me.ColumnWeight.DataPropertyName = "Weight"
        resources.ApplyResources(Me.ColumnWeight, "ColumnWeight")
        Me.ColumnWeight.Name = "ColumnWeight"
        Me.ColumnWeight.ReadOnly = True
        '
        'ColumnPmu
        '
        Me.ColumnPmu.DataPropertyName = "Pmu"
        resources.ApplyResources(Me.ColumnPmu, "ColumnPmu")
        Me.ColumnPmu.Name = "ColumnPmu"
        Me.ColumnPmu.ReadOnly = True
        '
        'ColumnPieces
        '
        Me.ColumnPieces.DataPropertyName = "Pieces"
        resources.ApplyResources(Me.ColumnPieces, "ColumnPieces")
        Me.ColumnPieces.Name = "ColumnPieces"
        Me.ColumnPieces.ReadOnly = True
        '
        'ColumnProductCode
        '
        Me.ColumnProductCode.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.ColumnProductCode.DisplayStyleForCurrentCellOnly = True
        Me.ColumnProductCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.ColumnProductCode, "ColumnProductCode")
        Me.ColumnProductCode.Name = "ColumnProductCode"
        Me.ColumnProductCode.ReadOnly = True
        '
        'ColumnProduct
        '
        Me.ColumnProduct.DataPropertyName = "ProductName"
        resources.ApplyResources(Me.ColumnProduct, "ColumnProduct")
        Me.ColumnProduct.Name = "ColumnProduct"
        Me.ColumnProduct.ReadOnly = True
        '
        'ColumnCategory
        '
        Me.ColumnCategory.DataPropertyName = "Category"
        resources.ApplyResources(Me.ColumnCategory, "ColumnCategory")
        Me.ColumnCategory.Name = "ColumnCategory"
        Me.ColumnCategory.ReadOnly = True
        '
        'ColumnCustomerCode
        '
        Me.ColumnCustomerCode.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.ColumnCustomerCode.DisplayStyleForCurrentCellOnly = True
        Me.ColumnCustomerCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.ColumnCustomerCode, "ColumnCustomerCode")
        Me.ColumnCustomerCode.Name = "ColumnCustomerCode"
        Me.ColumnCustomerCode.ReadOnly = True
        '
        'ColumnCustomer
        '
        Me.ColumnCustomer.DataPropertyName = "CustomerName"
        resources.ApplyResources(Me.ColumnCustomer, "ColumnCustomer")
        Me.ColumnCustomer.Name = "ColumnCustomer"
        Me.ColumnCustomer.ReadOnly = True
        '
        'ColumnSupplierCode
        '
        Me.ColumnSupplierCode.DisplayStyle = System.Windows.Forms.DataGridViewComboBoxDisplayStyle.Nothing
        Me.ColumnSupplierCode.DisplayStyleForCurrentCellOnly = True
        Me.ColumnSupplierCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        resources.ApplyResources(Me.ColumnSupplierCode, "ColumnSupplierCode")
        Me.ColumnSupplierCode.Name = "ColumnSupplierCode"
        Me.ColumnSupplierCode.ReadOnly = True
        '
        'ColumnSupplier
        '
        Me.ColumnSupplier.DataPropertyName = "SupplierName"
        resources.ApplyResources(Me.ColumnSupplier, "ColumnSupplier")
        Me.ColumnSupplier.Name = "ColumnSupplier"
        Me.ColumnSupplier.ReadOnly = True
        '
        'ColumnBatch
        '
        Me.ColumnBatch.DataPropertyName = "Batch"
        resources.ApplyResources(Me.ColumnBatch, "ColumnBatch")
        Me.ColumnBatch.Name = "ColumnBatch"
        Me.ColumnBatch.ReadOnly = True
        '
        'ColumnDdt
        '
        Me.ColumnDdt.DataPropertyName = "Ddt"
        resources.ApplyResources(Me.ColumnDdt, "ColumnDdt")
        Me.ColumnDdt.Name = "ColumnDdt"
        Me.ColumnDdt.ReadOnly = True
        '
        'ColumnAlibiMemory
        '
        Me.ColumnAlibiMemory.DataPropertyName = "AlibiMemory"
        resources.ApplyResources(Me.ColumnAlibiMemory, "ColumnAlibiMemory")
        Me.ColumnAlibiMemory.Name = "ColumnAlibiMemory"
        Me.ColumnAlibiMemory.ReadOnly = True
        '
        'ColumnIdScale
        '
        Me.ColumnIdScale.DataPropertyName = "IdScale"
        resources.ApplyResources(Me.ColumnIdScale, "ColumnIdScale")
        Me.ColumnIdScale.Name = "ColumnIdScale"
        Me.ColumnIdScale.ReadOnly = True
        '
        'ColumnOperator
        '
        Me.ColumnOperator.DataPropertyName = "Operator"
        resources.ApplyResources(Me.ColumnOperator, "ColumnOperator")
        Me.ColumnOperator.Name = "ColumnOperator"
        Me.ColumnOperator.ReadOnly = True
        '
        'ColumnWorkStation
        '
        Me.ColumnWorkStation.DataPropertyName = "WorkStation"
        resources.ApplyResources(Me.ColumnWorkStation, "ColumnWorkStation")
        Me.ColumnWorkStation.Name = "ColumnWorkStation"
        Me.ColumnWorkStation.ReadOnly = True
        '
        'ColumnEmpty
        '
        Me.ColumnEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        resources.ApplyResources(Me.ColumnEmpty, "ColumnEmpty")
        Me.ColumnEmpty.Name = "ColumnEmpty"
        Me.ColumnEmpty.ReadOnly = True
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
        'TlpNavigator
        '
        resources.ApplyResources(Me.TlpNavigator, "TlpNavigator")
        Me.TlpNavigator.Controls.Add(Me.BtnRefresh, 6, 0)
        Me.TlpNavigator.Controls.Add(Me.LblTotal, 18, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnExport, 9, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator3, 15, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnPrintTicket, 7, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnSave, 16, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnReport, 8, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnAdd, 11, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnLast, 4, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnFirst, 0, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSearch, 17, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator1, 5, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnDelete, 13, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnModify, 12, 0)
        Me.TlpNavigator.Controls.Add(Me.LblNumRecords, 2, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnNext, 3, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnBack, 1, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlConfirmDelete, 14, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator2, 10, 0)
        Me.TlpNavigator.Name = "TlpNavigator"
        '
        'BtnRefresh
        '
        resources.ApplyResources(Me.BtnRefresh, "BtnRefresh")
        Me.BtnRefresh.FlatAppearance.BorderSize = 0
        Me.BtnRefresh.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.UseVisualStyleBackColor = True
        '
        'LblTotal
        '
        resources.ApplyResources(Me.LblTotal, "LblTotal")
        Me.LblTotal.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblTotal.Name = "LblTotal"
        '
        'BtnExport
        '
        resources.ApplyResources(Me.BtnExport, "BtnExport")
        Me.BtnExport.FlatAppearance.BorderSize = 0
        Me.BtnExport.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnExport.Name = "BtnExport"
        Me.BtnExport.UseVisualStyleBackColor = True
        '
        'PnlSeparator3
        '
        resources.ApplyResources(Me.PnlSeparator3, "PnlSeparator3")
        Me.PnlSeparator3.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator3.Name = "PnlSeparator3"
        '
        'BtnPrintTicket
        '
        resources.ApplyResources(Me.BtnPrintTicket, "BtnPrintTicket")
        Me.BtnPrintTicket.FlatAppearance.BorderSize = 0
        Me.BtnPrintTicket.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPrintTicket.Name = "BtnPrintTicket"
        Me.BtnPrintTicket.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        resources.ApplyResources(Me.BtnSave, "BtnSave")
        Me.BtnSave.FlatAppearance.BorderSize = 0
        Me.BtnSave.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'BtnReport
        '
        resources.ApplyResources(Me.BtnReport, "BtnReport")
        Me.BtnReport.FlatAppearance.BorderSize = 0
        Me.BtnReport.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnReport.Name = "BtnReport"
        Me.BtnReport.UseVisualStyleBackColor = True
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
        'PnlSeparator2
        '
        resources.ApplyResources(Me.PnlSeparator2, "PnlSeparator2")
        Me.PnlSeparator2.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator2.Name = "PnlSeparator2"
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
        'TlpDateTime
        '
        resources.ApplyResources(Me.TlpDateTime, "TlpDateTime")
        Me.TlpDateTime.Controls.Add(Me.LblDateEnd, 3, 0)
        Me.TlpDateTime.Controls.Add(Me.LblDescrDateStart, 0, 0)
        Me.TlpDateTime.Controls.Add(Me.BtnUnload, 6, 0)
        Me.TlpDateTime.Controls.Add(Me.BtnLoad, 5, 0)
        Me.TlpDateTime.Controls.Add(Me.LblDateStart, 1, 0)
        Me.TlpDateTime.Controls.Add(Me.LblDescrDateEnd, 2, 0)
        Me.TlpDateTime.Name = "TlpDateTime"
        '
        'LblDateEnd
        '
        resources.ApplyResources(Me.LblDateEnd, "LblDateEnd")
        Me.LblDateEnd.AutoEllipsis = True
        Me.LblDateEnd.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblDateEnd.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblDateEnd.Name = "LblDateEnd"
        '
        'LblDescrDateStart
        '
        resources.ApplyResources(Me.LblDescrDateStart, "LblDescrDateStart")
        Me.LblDescrDateStart.AutoEllipsis = True
        Me.LblDescrDateStart.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDescrDateStart.Name = "LblDescrDateStart"
        '
        'BtnUnload
        '
        resources.ApplyResources(Me.BtnUnload, "BtnUnload")
        Me.BtnUnload.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.BtnUnload.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnUnload.Name = "BtnUnload"
        Me.BtnUnload.UseVisualStyleBackColor = True
        '
        'BtnLoad
        '
        resources.ApplyResources(Me.BtnLoad, "BtnLoad")
        Me.BtnLoad.BackColor = System.Drawing.Color.DodgerBlue
        Me.BtnLoad.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.BtnLoad.ForeColor = System.Drawing.Color.White
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.UseVisualStyleBackColor = False
        '
        'LblDateStart
        '
        resources.ApplyResources(Me.LblDateStart, "LblDateStart")
        Me.LblDateStart.AutoEllipsis = True
        Me.LblDateStart.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LblDateStart.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblDateStart.Name = "LblDateStart"
        '
        'LblDescrDateEnd
        '
        resources.ApplyResources(Me.LblDescrDateEnd, "LblDescrDateEnd")
        Me.LblDescrDateEnd.AutoEllipsis = True
        Me.LblDescrDateEnd.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDescrDateEnd.Name = "LblDescrDateEnd"
        '
        'BackWorkerTotal
        '
        Me.BackWorkerTotal.WorkerReportsProgress = True
        '
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'FormTransactions
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.Controls.Add(Me.PnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormTransactions"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        CType(Me.DataGridInput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpNavigator.ResumeLayout(False)
        Me.TlpNavigator.PerformLayout()
        Me.PnlSearch.ResumeLayout(False)
        Me.PnlSearch1.ResumeLayout(False)
        Me.PnlSearch1.PerformLayout()
        Me.PnlConfirmDelete.ResumeLayout(False)
        Me.PnlTitle.ResumeLayout(False)
        Me.TlpDateTime.ResumeLayout(False)
        Me.TlpDateTime.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataSetMain As DataSetMain
    Friend WithEvents PnlMain As Panel
    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents TlpNavigator As TableLayoutPanel
    Friend WithEvents BtnUnload As Button
    Friend WithEvents BtnSave As Button
    Friend WithEvents BtnLoad As Button
    Friend WithEvents PnlSeparator2 As Panel
    Friend WithEvents BtnAdd As Button
    Friend WithEvents BtnLast As Button
    Friend WithEvents BtnFirst As Button
    Friend WithEvents PnlSearch As Panel
    Friend WithEvents PnlSearch1 As Panel
    Friend WithEvents PnlSearchIcon As Panel
    Friend WithEvents TxbSearch As TextBox
    Friend WithEvents PnlSeparator1 As Panel
    Friend WithEvents BtnDelete As Button
    Friend WithEvents BtnModify As Button
    Friend WithEvents LblNumRecords As Label
    Friend WithEvents BtnNext As Button
    Friend WithEvents BtnBack As Button
    Friend WithEvents PnlConfirmDelete As Panel
    Friend WithEvents BtnConfirmDelete As Button
    Friend WithEvents PnlTitle As Panel
    Friend WithEvents TitleBar As Label
    Friend WithEvents BtnClose As Button
    Friend WithEvents DataGridInput As DataGridView
    Friend WithEvents TransactionsBindingSource As BindingSource
    Friend WithEvents TransactionsTableAdapter As DataSetMainTableAdapters.TransactionsTableAdapter
    Friend WithEvents BtnPrintTicket As Button
    Friend WithEvents TlpDateTime As TableLayoutPanel
    Friend WithEvents LblDateEnd As Label
    Friend WithEvents LblDescrDateStart As Label
    Friend WithEvents BtnReport As Button
    Friend WithEvents LblDateStart As Label
    Friend WithEvents LblDescrDateEnd As Label
    Friend WithEvents PnlSeparator3 As Panel
    Friend WithEvents PnlSeparatorTop As Panel
    Friend WithEvents BtnExport As Button
    Friend WithEvents BackWorkerTotal As System.ComponentModel.BackgroundWorker
    Friend WithEvents LblTotal As System.Windows.Forms.Label
    Friend WithEvents ColumnId As DataGridViewTextBoxColumn
    Friend WithEvents ColumnJob As DataGridViewTextBoxColumn
    Friend WithEvents ColumnDateTime As DataGridViewTextBoxColumn
    Friend WithEvents ColumnTare As DataGridViewTextBoxColumn
    Friend WithEvents ColumnWeight As DataGridViewTextBoxColumn
    Friend WithEvents ColumnPmu As DataGridViewTextBoxColumn
    Friend WithEvents ColumnPieces As DataGridViewTextBoxColumn
    Friend WithEvents ColumnProductCode As DataGridViewComboBoxColumn
    Friend WithEvents ColumnProduct As DataGridViewTextBoxColumn
    Friend WithEvents ColumnCategory As DataGridViewTextBoxColumn
    Friend WithEvents ColumnCustomerCode As DataGridViewComboBoxColumn
    Friend WithEvents ColumnCustomer As DataGridViewTextBoxColumn
    Friend WithEvents ColumnSupplierCode As DataGridViewComboBoxColumn
    Friend WithEvents ColumnSupplier As DataGridViewTextBoxColumn
    Friend WithEvents ColumnBatch As DataGridViewTextBoxColumn
    Friend WithEvents ColumnDdt As DataGridViewTextBoxColumn
    Friend WithEvents ColumnAlibiMemory As DataGridViewTextBoxColumn
    Friend WithEvents ColumnIdScale As DataGridViewTextBoxColumn
    Friend WithEvents ColumnOperator As DataGridViewTextBoxColumn
    Friend WithEvents ColumnWorkStation As DataGridViewTextBoxColumn
    Friend WithEvents ColumnEmpty As DataGridViewTextBoxColumn
    Friend WithEvents BtnRefresh As Button
End Class
