<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOperators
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOperators))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlSeparatorTop = New System.Windows.Forms.Panel()
        Me.TlpNavigator = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlSearch = New System.Windows.Forms.Panel()
        Me.PnlSearch1 = New System.Windows.Forms.Panel()
        Me.PnlSearchIcon = New System.Windows.Forms.Panel()
        Me.TxbSearch = New System.Windows.Forms.TextBox()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.PnlSeparator1 = New System.Windows.Forms.Panel()
        Me.BtnDelete = New System.Windows.Forms.Button()
        Me.BtnModify = New System.Windows.Forms.Button()
        Me.LblNumRecords = New System.Windows.Forms.Label()
        Me.BtnNext = New System.Windows.Forms.Button()
        Me.BtnBack = New System.Windows.Forms.Button()
        Me.PnlConfirmDelete = New System.Windows.Forms.Panel()
        Me.BtnConfirmDelete = New System.Windows.Forms.Button()
        Me.DataGridTable = New System.Windows.Forms.DataGridView()
        Me.ColumnID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnImage = New System.Windows.Forms.DataGridViewImageColumn()
        Me.ColumnName = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnSurname = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnAlias = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ColumnAdmin = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ColumnEmpty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CurrentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Count.DataSetMain()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PnlSeparatorBottom = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.CurrentTableAdapter = New PC_Count.DataSetMainTableAdapters.OperatorsTableAdapter()
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewImageColumn1 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.TlpNavigator.SuspendLayout()
        Me.PnlSearch.SuspendLayout()
        Me.PnlSearch1.SuspendLayout()
        Me.PnlConfirmDelete.SuspendLayout()
        CType(Me.DataGridTable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CurrentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.TlpMain)
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Name = "PnlMain"
        '
        'TlpMain
        '
        resources.ApplyResources(Me.TlpMain, "TlpMain")
        Me.TlpMain.Controls.Add(Me.PnlSeparatorTop, 0, 1)
        Me.TlpMain.Controls.Add(Me.TlpNavigator, 0, 0)
        Me.TlpMain.Controls.Add(Me.DataGridTable, 0, 2)
        Me.TlpMain.Controls.Add(Me.PnlBottom, 0, 3)
        Me.TlpMain.Name = "TlpMain"
        '
        'PnlSeparatorTop
        '
        resources.ApplyResources(Me.PnlSeparatorTop, "PnlSeparatorTop")
        Me.PnlSeparatorTop.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparatorTop.Name = "PnlSeparatorTop"
        '
        'TlpNavigator
        '
        resources.ApplyResources(Me.TlpNavigator, "TlpNavigator")
        Me.TlpNavigator.Controls.Add(Me.PnlSearch, 9, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnAdd, 4, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlSeparator1, 3, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnDelete, 6, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnModify, 5, 0)
        Me.TlpNavigator.Controls.Add(Me.LblNumRecords, 1, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnNext, 2, 0)
        Me.TlpNavigator.Controls.Add(Me.BtnBack, 0, 0)
        Me.TlpNavigator.Controls.Add(Me.PnlConfirmDelete, 7, 0)
        Me.TlpNavigator.Name = "TlpNavigator"
        '
        'PnlSearch
        '
        resources.ApplyResources(Me.PnlSearch, "PnlSearch")
        Me.PnlSearch.BackColor = System.Drawing.Color.DeepPink
        Me.PnlSearch.Controls.Add(Me.PnlSearch1)
        Me.PnlSearch.Name = "PnlSearch"
        '
        'PnlSearch1
        '
        Me.PnlSearch1.BackColor = System.Drawing.Color.WhiteSmoke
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
        Me.TxbSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbSearch.ForeColor = System.Drawing.Color.DimGray
        Me.TxbSearch.Name = "TxbSearch"
        '
        'BtnAdd
        '
        resources.ApplyResources(Me.BtnAdd, "BtnAdd")
        Me.BtnAdd.FlatAppearance.BorderSize = 0
        Me.BtnAdd.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnAdd.Name = "BtnAdd"
        Me.ToolTip1.SetToolTip(Me.BtnAdd, resources.GetString("BtnAdd.ToolTip"))
        Me.BtnAdd.UseVisualStyleBackColor = True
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
        Me.ToolTip1.SetToolTip(Me.BtnDelete, resources.GetString("BtnDelete.ToolTip"))
        Me.BtnDelete.UseVisualStyleBackColor = True
        '
        'BtnModify
        '
        resources.ApplyResources(Me.BtnModify, "BtnModify")
        Me.BtnModify.FlatAppearance.BorderSize = 0
        Me.BtnModify.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnModify.Name = "BtnModify"
        Me.ToolTip1.SetToolTip(Me.BtnModify, resources.GetString("BtnModify.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.BtnNext, resources.GetString("BtnNext.ToolTip"))
        Me.BtnNext.UseVisualStyleBackColor = True
        '
        'BtnBack
        '
        resources.ApplyResources(Me.BtnBack, "BtnBack")
        Me.BtnBack.FlatAppearance.BorderSize = 0
        Me.BtnBack.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnBack.Name = "BtnBack"
        Me.ToolTip1.SetToolTip(Me.BtnBack, resources.GetString("BtnBack.ToolTip"))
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
        'DataGridTable
        '
        Me.DataGridTable.AllowUserToAddRows = False
        Me.DataGridTable.AllowUserToDeleteRows = False
        Me.DataGridTable.AllowUserToResizeRows = False
        Me.DataGridTable.AutoGenerateColumns = False
        Me.DataGridTable.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridTable.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DataGridTable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridTable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.DarkGray
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridTable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.DataGridTable, "DataGridTable")
        Me.DataGridTable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridTable.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColumnID, Me.ColumnImage, Me.ColumnName, Me.ColumnSurname, Me.ColumnAlias, Me.ColumnAdmin, Me.ColumnEmpty})
        Me.DataGridTable.DataSource = Me.CurrentBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(190, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.DodgerBlue
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTable.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridTable.EnableHeadersVisualStyles = False
        Me.DataGridTable.GridColor = System.Drawing.Color.LightGray
        Me.DataGridTable.MultiSelect = False
        Me.DataGridTable.Name = "DataGridTable"
        Me.DataGridTable.ReadOnly = True
        Me.DataGridTable.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Segoe UI", 8.25!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridTable.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridTable.RowHeadersVisible = False
        Me.DataGridTable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DataGridTable.RowTemplate.Height = 31
        Me.DataGridTable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'ColumnID
        '
        Me.ColumnID.DataPropertyName = "ID"
        resources.ApplyResources(Me.ColumnID, "ColumnID")
        Me.ColumnID.Name = "ColumnID"
        Me.ColumnID.ReadOnly = True
        '
        'ColumnImage
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.NullValue = resources.GetObject("DataGridViewCellStyle2.NullValue")
        Me.ColumnImage.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.ColumnImage, "ColumnImage")
        Me.ColumnImage.Image = My.Resources.Resources.UserDefault
        Me.ColumnImage.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.ColumnImage.Name = "ColumnImage"
        Me.ColumnImage.ReadOnly = True
        Me.ColumnImage.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'ColumnName
        '
        Me.ColumnName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnName.DataPropertyName = "Name"
        resources.ApplyResources(Me.ColumnName, "ColumnName")
        Me.ColumnName.Name = "ColumnName"
        Me.ColumnName.ReadOnly = True
        '
        'ColumnSurname
        '
        Me.ColumnSurname.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnSurname.DataPropertyName = "Surname"
        resources.ApplyResources(Me.ColumnSurname, "ColumnSurname")
        Me.ColumnSurname.Name = "ColumnSurname"
        Me.ColumnSurname.ReadOnly = True
        '
        'ColumnAlias
        '
        Me.ColumnAlias.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnAlias.DataPropertyName = "Alias"
        resources.ApplyResources(Me.ColumnAlias, "ColumnAlias")
        Me.ColumnAlias.Name = "ColumnAlias"
        Me.ColumnAlias.ReadOnly = True
        '
        'ColumnAdmin
        '
        Me.ColumnAdmin.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.ColumnAdmin.DataPropertyName = "Admin"
        resources.ApplyResources(Me.ColumnAdmin, "ColumnAdmin")
        Me.ColumnAdmin.Name = "ColumnAdmin"
        Me.ColumnAdmin.ReadOnly = True
        '
        'ColumnEmpty
        '
        Me.ColumnEmpty.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ColumnEmpty.FillWeight = 10.0!
        resources.ApplyResources(Me.ColumnEmpty, "ColumnEmpty")
        Me.ColumnEmpty.Name = "ColumnEmpty"
        Me.ColumnEmpty.ReadOnly = True
        '
        'CurrentBindingSource
        '
        Me.CurrentBindingSource.DataMember = "Operators"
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
        Me.PnlBottom.Controls.Add(Me.LblMessage)
        Me.PnlBottom.Controls.Add(Me.LblOk)
        Me.PnlBottom.Controls.Add(Me.LblCancel)
        Me.PnlBottom.Controls.Add(Me.PnlSeparatorBottom)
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
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnOk.Name = "BtnOk"
        '
        'CurrentTableAdapter
        '
        Me.CurrentTableAdapter.ClearBeforeFill = True
        '
        'TimerApplication
        '
        Me.TimerApplication.Interval = 1000
        '
        'DataGridViewImageColumn1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.NullValue = resources.GetObject("DataGridViewCellStyle5.NullValue")
        Me.DataGridViewImageColumn1.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.DataGridViewImageColumn1, "DataGridViewImageColumn1")
        Me.DataGridViewImageColumn1.Image = My.Resources.Resources.UserDefault
        Me.DataGridViewImageColumn1.ImageLayout = System.Windows.Forms.DataGridViewImageCellLayout.Zoom
        Me.DataGridViewImageColumn1.Name = "DataGridViewImageColumn1"
        Me.DataGridViewImageColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'FormOperators
        '
        Me.AcceptButton = Me.BtnOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.PnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOperators"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.TlpNavigator.ResumeLayout(False)
        Me.TlpNavigator.PerformLayout()
        Me.PnlSearch.ResumeLayout(False)
        Me.PnlSearch1.ResumeLayout(False)
        Me.PnlSearch1.PerformLayout()
        Me.PnlConfirmDelete.ResumeLayout(False)
        CType(Me.DataGridTable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CurrentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As Panel
    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents DataSetMain As DataSetMain
    Friend WithEvents CurrentBindingSource As BindingSource
    Friend WithEvents CurrentTableAdapter As DataSetMainTableAdapters.OperatorsTableAdapter
    Friend WithEvents DataGridTable As DataGridView
    Friend WithEvents TlpNavigator As TableLayoutPanel
    Friend WithEvents PnlSeparator1 As Panel
    Friend WithEvents BtnDelete As Button
    Friend WithEvents BtnModify As Button
    Friend WithEvents LblNumRecords As Label
    Friend WithEvents BtnNext As Button
    Friend WithEvents BtnBack As Button
    Friend WithEvents PnlConfirmDelete As Panel
    Friend WithEvents BtnConfirmDelete As Button
    Friend WithEvents PnlBottom As Panel
    Friend WithEvents LblMessage As Label
    Friend WithEvents LblOk As Label
    Friend WithEvents LblCancel As Label
    Friend WithEvents PnlSeparatorBottom As Panel
    Friend WithEvents TlpBottom As TableLayoutPanel
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnOk As Button
    Friend WithEvents PnlSeparatorTop As Panel
    Friend WithEvents TimerApplication As Timer
    Friend WithEvents BtnAdd As Button
    Friend WithEvents PnlSearch As Panel
    Friend WithEvents PnlSearch1 As Panel
    Friend WithEvents PnlSearchIcon As Panel
    Friend WithEvents TxbSearch As TextBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents DataGridViewImageColumn1 As DataGridViewImageColumn
    Friend WithEvents ColumnID As DataGridViewTextBoxColumn
    Friend WithEvents ColumnImage As DataGridViewImageColumn
    Friend WithEvents ColumnName As DataGridViewTextBoxColumn
    Friend WithEvents ColumnSurname As DataGridViewTextBoxColumn
    Friend WithEvents ColumnAlias As DataGridViewTextBoxColumn
    Friend WithEvents ColumnAdmin As DataGridViewCheckBoxColumn
    Friend WithEvents ColumnEmpty As DataGridViewTextBoxColumn
End Class
