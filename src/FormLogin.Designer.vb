<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormLogin
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLogin))
        Me.ListViewOperators = New System.Windows.Forms.ListView()
        Me.ColumnName1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnName2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnName3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ImageListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.LblModify = New System.Windows.Forms.Label()
        Me.LblError = New System.Windows.Forms.Label()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PnlSeparator = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.TlpModify = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnModify = New System.Windows.Forms.Button()
        Me.TlpOperators = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlOperatorList = New System.Windows.Forms.Panel()
        Me.TlpTop = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnViewList = New System.Windows.Forms.Button()
        Me.BtnViewDetails = New System.Windows.Forms.Button()
        Me.BtnViewSmall = New System.Windows.Forms.Button()
        Me.BtnViewLarge = New System.Windows.Forms.Button()
        Me.BtnViewTile = New System.Windows.Forms.Button()
        Me.BtnSearch = New System.Windows.Forms.Button()
        Me.PnlSearch = New System.Windows.Forms.Panel()
        Me.PnlSearch1 = New System.Windows.Forms.Panel()
        Me.PnlSearchIcon = New System.Windows.Forms.Panel()
        Me.TxbSearch = New System.Windows.Forms.TextBox()
        Me.LblOperatorNotPresent = New System.Windows.Forms.Label()
        Me.PnlOperatorCurrent = New System.Windows.Forms.Panel()
        Me.PicOperator = New System.Windows.Forms.PictureBox()
        Me.TlpRetry = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnRetry = New System.Windows.Forms.Button()
        Me.PnlPassword = New System.Windows.Forms.Panel()
        Me.LblPassword = New System.Windows.Forms.Label()
        Me.PnlPassword1 = New System.Windows.Forms.Panel()
        Me.PnlPassword2 = New System.Windows.Forms.Panel()
        Me.TxbPassword = New System.Windows.Forms.TextBox()
        Me.TlpNames = New System.Windows.Forms.TableLayoutPanel()
        Me.LblName3 = New System.Windows.Forms.Label()
        Me.LblName1 = New System.Windows.Forms.Label()
        Me.LblName2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataSetMain = New PC_Count.DataSetMain()
        Me.OperatorsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.OperatorsTableAdapter = New PC_Count.DataSetMainTableAdapters.OperatorsTableAdapter()
        Me.PnlMain.SuspendLayout()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.TlpModify.SuspendLayout()
        Me.TlpOperators.SuspendLayout()
        Me.PnlOperatorList.SuspendLayout()
        Me.TlpTop.SuspendLayout()
        Me.PnlSearch.SuspendLayout()
        Me.PnlSearch1.SuspendLayout()
        Me.PnlOperatorCurrent.SuspendLayout()
        CType(Me.PicOperator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpRetry.SuspendLayout()
        Me.PnlPassword.SuspendLayout()
        Me.PnlPassword1.SuspendLayout()
        Me.PnlPassword2.SuspendLayout()
        Me.TlpNames.SuspendLayout()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OperatorsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListViewOperators
        '
        resources.ApplyResources(Me.ListViewOperators, "ListViewOperators")
        Me.ListViewOperators.Activation = System.Windows.Forms.ItemActivation.OneClick
        Me.ListViewOperators.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListViewOperators.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListViewOperators.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnName1, Me.ColumnName2, Me.ColumnName3})
        Me.ListViewOperators.FullRowSelect = True
        Me.ListViewOperators.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListViewOperators.HideSelection = False
        Me.ListViewOperators.Items.AddRange(New System.Windows.Forms.ListViewItem() {CType(resources.GetObject("ListViewOperators.Items"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewOperators.Items1"), System.Windows.Forms.ListViewItem), CType(resources.GetObject("ListViewOperators.Items2"), System.Windows.Forms.ListViewItem)})
        Me.ListViewOperators.LargeImageList = Me.ImageListLarge
        Me.ListViewOperators.MultiSelect = False
        Me.ListViewOperators.Name = "ListViewOperators"
        Me.ListViewOperators.ShowGroups = False
        Me.ListViewOperators.SmallImageList = Me.ImageListSmall
        Me.ListViewOperators.TileSize = New System.Drawing.Size(275, 78)
        Me.ToolTip1.SetToolTip(Me.ListViewOperators, resources.GetString("ListViewOperators.ToolTip"))
        Me.ListViewOperators.UseCompatibleStateImageBehavior = False
        Me.ListViewOperators.View = System.Windows.Forms.View.Tile
        '
        'ColumnName1
        '
        resources.ApplyResources(Me.ColumnName1, "ColumnName1")
        '
        'ColumnName2
        '
        resources.ApplyResources(Me.ColumnName2, "ColumnName2")
        '
        'ColumnName3
        '
        resources.ApplyResources(Me.ColumnName3, "ColumnName3")
        '
        'ImageListLarge
        '
        Me.ImageListLarge.ImageStream = CType(resources.GetObject("ImageListLarge.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListLarge.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListLarge.Images.SetKeyName(0, "UserDefault.png")
        Me.ImageListLarge.Images.SetKeyName(1, "UserDefault.png")
        Me.ImageListLarge.Images.SetKeyName(2, "UserDefault.png")
        '
        'ImageListSmall
        '
        Me.ImageListSmall.ImageStream = CType(resources.GetObject("ImageListSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListSmall.Images.SetKeyName(0, "UserDefault.png")
        Me.ImageListSmall.Images.SetKeyName(1, "UserDefault.png")
        Me.ImageListSmall.Images.SetKeyName(2, "UserDefault.png")
        '
        'PnlMain
        '
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.PnlBottom)
        Me.PnlMain.Controls.Add(Me.TlpOperators)
        Me.PnlMain.ForeColor = System.Drawing.Color.DarkGray
        Me.PnlMain.Name = "PnlMain"
        Me.ToolTip1.SetToolTip(Me.PnlMain, resources.GetString("PnlMain.ToolTip"))
        '
        'PnlBottom
        '
        resources.ApplyResources(Me.PnlBottom, "PnlBottom")
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.LblModify)
        Me.PnlBottom.Controls.Add(Me.LblError)
        Me.PnlBottom.Controls.Add(Me.LblOk)
        Me.PnlBottom.Controls.Add(Me.LblCancel)
        Me.PnlBottom.Controls.Add(Me.PnlSeparator)
        Me.PnlBottom.Controls.Add(Me.TlpBottom)
        Me.PnlBottom.Controls.Add(Me.TlpModify)
        Me.PnlBottom.Name = "PnlBottom"
        Me.ToolTip1.SetToolTip(Me.PnlBottom, resources.GetString("PnlBottom.ToolTip"))
        '
        'LblModify
        '
        resources.ApplyResources(Me.LblModify, "LblModify")
        Me.LblModify.BackColor = System.Drawing.Color.Transparent
        Me.LblModify.ForeColor = System.Drawing.Color.DarkGray
        Me.LblModify.Name = "LblModify"
        Me.ToolTip1.SetToolTip(Me.LblModify, resources.GetString("LblModify.ToolTip"))
        '
        'LblError
        '
        resources.ApplyResources(Me.LblError, "LblError")
        Me.LblError.BackColor = System.Drawing.Color.Transparent
        Me.LblError.ForeColor = System.Drawing.Color.DeepPink
        Me.LblError.Name = "LblError"
        Me.ToolTip1.SetToolTip(Me.LblError, resources.GetString("LblError.ToolTip"))
        '
        'LblOk
        '
        resources.ApplyResources(Me.LblOk, "LblOk")
        Me.LblOk.BackColor = System.Drawing.Color.Transparent
        Me.LblOk.ForeColor = System.Drawing.Color.DarkGray
        Me.LblOk.Name = "LblOk"
        Me.ToolTip1.SetToolTip(Me.LblOk, resources.GetString("LblOk.ToolTip"))
        '
        'LblCancel
        '
        resources.ApplyResources(Me.LblCancel, "LblCancel")
        Me.LblCancel.BackColor = System.Drawing.Color.Transparent
        Me.LblCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.LblCancel.Name = "LblCancel"
        Me.ToolTip1.SetToolTip(Me.LblCancel, resources.GetString("LblCancel.ToolTip"))
        '
        'PnlSeparator
        '
        resources.ApplyResources(Me.PnlSeparator, "PnlSeparator")
        Me.PnlSeparator.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator.Name = "PnlSeparator"
        Me.ToolTip1.SetToolTip(Me.PnlSeparator, resources.GetString("PnlSeparator.ToolTip"))
        '
        'TlpBottom
        '
        resources.ApplyResources(Me.TlpBottom, "TlpBottom")
        Me.TlpBottom.BackColor = System.Drawing.Color.Transparent
        Me.TlpBottom.Controls.Add(Me.BtnCancel, 1, 0)
        Me.TlpBottom.Controls.Add(Me.BtnOk, 2, 0)
        Me.TlpBottom.Name = "TlpBottom"
        Me.ToolTip1.SetToolTip(Me.TlpBottom, resources.GetString("TlpBottom.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.BtnCancel, resources.GetString("BtnCancel.ToolTip"))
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
        Me.ToolTip1.SetToolTip(Me.BtnOk, resources.GetString("BtnOk.ToolTip"))
        '
        'TlpModify
        '
        resources.ApplyResources(Me.TlpModify, "TlpModify")
        Me.TlpModify.BackColor = System.Drawing.Color.Transparent
        Me.TlpModify.Controls.Add(Me.BtnModify, 1, 0)
        Me.TlpModify.Name = "TlpModify"
        Me.ToolTip1.SetToolTip(Me.TlpModify, resources.GetString("TlpModify.ToolTip"))
        '
        'BtnModify
        '
        resources.ApplyResources(Me.BtnModify, "BtnModify")
        Me.BtnModify.BackgroundImage = My.Resources.Resources.ToolsBlack
        Me.BtnModify.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnModify.FlatAppearance.BorderSize = 0
        Me.BtnModify.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnModify.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnModify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnModify.Name = "BtnModify"
        Me.ToolTip1.SetToolTip(Me.BtnModify, resources.GetString("BtnModify.ToolTip"))
        '
        'TlpOperators
        '
        resources.ApplyResources(Me.TlpOperators, "TlpOperators")
        Me.TlpOperators.Controls.Add(Me.PnlOperatorList, 0, 0)
        Me.TlpOperators.Controls.Add(Me.PnlOperatorCurrent, 1, 0)
        Me.TlpOperators.Name = "TlpOperators"
        Me.ToolTip1.SetToolTip(Me.TlpOperators, resources.GetString("TlpOperators.ToolTip"))
        '
        'PnlOperatorList
        '
        resources.ApplyResources(Me.PnlOperatorList, "PnlOperatorList")
        Me.PnlOperatorList.Controls.Add(Me.TlpTop)
        Me.PnlOperatorList.Controls.Add(Me.ListViewOperators)
        Me.PnlOperatorList.Controls.Add(Me.LblOperatorNotPresent)
        Me.PnlOperatorList.Name = "PnlOperatorList"
        Me.ToolTip1.SetToolTip(Me.PnlOperatorList, resources.GetString("PnlOperatorList.ToolTip"))
        '
        'TlpTop
        '
        resources.ApplyResources(Me.TlpTop, "TlpTop")
        Me.TlpTop.Controls.Add(Me.BtnViewList, 5, 1)
        Me.TlpTop.Controls.Add(Me.BtnViewDetails, 4, 1)
        Me.TlpTop.Controls.Add(Me.BtnViewSmall, 3, 1)
        Me.TlpTop.Controls.Add(Me.BtnViewLarge, 2, 1)
        Me.TlpTop.Controls.Add(Me.BtnViewTile, 1, 1)
        Me.TlpTop.Controls.Add(Me.BtnSearch, 8, 1)
        Me.TlpTop.Controls.Add(Me.PnlSearch, 7, 1)
        Me.TlpTop.Name = "TlpTop"
        Me.ToolTip1.SetToolTip(Me.TlpTop, resources.GetString("TlpTop.ToolTip"))
        '
        'BtnViewList
        '
        resources.ApplyResources(Me.BtnViewList, "BtnViewList")
        Me.BtnViewList.FlatAppearance.BorderSize = 0
        Me.BtnViewList.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnViewList.Name = "BtnViewList"
        Me.ToolTip1.SetToolTip(Me.BtnViewList, resources.GetString("BtnViewList.ToolTip"))
        Me.BtnViewList.UseVisualStyleBackColor = True
        '
        'BtnViewDetails
        '
        resources.ApplyResources(Me.BtnViewDetails, "BtnViewDetails")
        Me.BtnViewDetails.FlatAppearance.BorderSize = 0
        Me.BtnViewDetails.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnViewDetails.Name = "BtnViewDetails"
        Me.ToolTip1.SetToolTip(Me.BtnViewDetails, resources.GetString("BtnViewDetails.ToolTip"))
        Me.BtnViewDetails.UseVisualStyleBackColor = True
        '
        'BtnViewSmall
        '
        resources.ApplyResources(Me.BtnViewSmall, "BtnViewSmall")
        Me.BtnViewSmall.FlatAppearance.BorderSize = 0
        Me.BtnViewSmall.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnViewSmall.Name = "BtnViewSmall"
        Me.ToolTip1.SetToolTip(Me.BtnViewSmall, resources.GetString("BtnViewSmall.ToolTip"))
        Me.BtnViewSmall.UseVisualStyleBackColor = True
        '
        'BtnViewLarge
        '
        resources.ApplyResources(Me.BtnViewLarge, "BtnViewLarge")
        Me.BtnViewLarge.FlatAppearance.BorderSize = 0
        Me.BtnViewLarge.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnViewLarge.Name = "BtnViewLarge"
        Me.ToolTip1.SetToolTip(Me.BtnViewLarge, resources.GetString("BtnViewLarge.ToolTip"))
        Me.BtnViewLarge.UseVisualStyleBackColor = True
        '
        'BtnViewTile
        '
        resources.ApplyResources(Me.BtnViewTile, "BtnViewTile")
        Me.BtnViewTile.FlatAppearance.BorderSize = 0
        Me.BtnViewTile.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnViewTile.Name = "BtnViewTile"
        Me.ToolTip1.SetToolTip(Me.BtnViewTile, resources.GetString("BtnViewTile.ToolTip"))
        Me.BtnViewTile.UseVisualStyleBackColor = True
        '
        'BtnSearch
        '
        resources.ApplyResources(Me.BtnSearch, "BtnSearch")
        Me.BtnSearch.FlatAppearance.BorderSize = 0
        Me.BtnSearch.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnSearch.Name = "BtnSearch"
        Me.ToolTip1.SetToolTip(Me.BtnSearch, resources.GetString("BtnSearch.ToolTip"))
        Me.BtnSearch.UseVisualStyleBackColor = True
        '
        'PnlSearch
        '
        resources.ApplyResources(Me.PnlSearch, "PnlSearch")
        Me.PnlSearch.BackColor = System.Drawing.Color.DeepPink
        Me.PnlSearch.Controls.Add(Me.PnlSearch1)
        Me.PnlSearch.Name = "PnlSearch"
        Me.ToolTip1.SetToolTip(Me.PnlSearch, resources.GetString("PnlSearch.ToolTip"))
        '
        'PnlSearch1
        '
        resources.ApplyResources(Me.PnlSearch1, "PnlSearch1")
        Me.PnlSearch1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlSearch1.Controls.Add(Me.PnlSearchIcon)
        Me.PnlSearch1.Controls.Add(Me.TxbSearch)
        Me.PnlSearch1.Name = "PnlSearch1"
        Me.ToolTip1.SetToolTip(Me.PnlSearch1, resources.GetString("PnlSearch1.ToolTip"))
        '
        'PnlSearchIcon
        '
        resources.ApplyResources(Me.PnlSearchIcon, "PnlSearchIcon")
        Me.PnlSearchIcon.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PnlSearchIcon.Name = "PnlSearchIcon"
        Me.ToolTip1.SetToolTip(Me.PnlSearchIcon, resources.GetString("PnlSearchIcon.ToolTip"))
        '
        'TxbSearch
        '
        resources.ApplyResources(Me.TxbSearch, "TxbSearch")
        Me.TxbSearch.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbSearch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbSearch.ForeColor = System.Drawing.Color.DimGray
        Me.TxbSearch.Name = "TxbSearch"
        Me.ToolTip1.SetToolTip(Me.TxbSearch, resources.GetString("TxbSearch.ToolTip"))
        '
        'LblOperatorNotPresent
        '
        resources.ApplyResources(Me.LblOperatorNotPresent, "LblOperatorNotPresent")
        Me.LblOperatorNotPresent.Name = "LblOperatorNotPresent"
        Me.ToolTip1.SetToolTip(Me.LblOperatorNotPresent, resources.GetString("LblOperatorNotPresent.ToolTip"))
        '
        'PnlOperatorCurrent
        '
        resources.ApplyResources(Me.PnlOperatorCurrent, "PnlOperatorCurrent")
        Me.PnlOperatorCurrent.Controls.Add(Me.PicOperator)
        Me.PnlOperatorCurrent.Controls.Add(Me.TlpRetry)
        Me.PnlOperatorCurrent.Controls.Add(Me.PnlPassword)
        Me.PnlOperatorCurrent.Controls.Add(Me.TlpNames)
        Me.PnlOperatorCurrent.Name = "PnlOperatorCurrent"
        Me.ToolTip1.SetToolTip(Me.PnlOperatorCurrent, resources.GetString("PnlOperatorCurrent.ToolTip"))
        '
        'PicOperator
        '
        resources.ApplyResources(Me.PicOperator, "PicOperator")
        Me.PicOperator.Image = My.Resources.Resources.UserDefault
        Me.PicOperator.Name = "PicOperator"
        Me.PicOperator.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PicOperator, resources.GetString("PicOperator.ToolTip"))
        '
        'TlpRetry
        '
        resources.ApplyResources(Me.TlpRetry, "TlpRetry")
        Me.TlpRetry.BackColor = System.Drawing.Color.Transparent
        Me.TlpRetry.Controls.Add(Me.BtnRetry, 0, 0)
        Me.TlpRetry.Name = "TlpRetry"
        Me.ToolTip1.SetToolTip(Me.TlpRetry, resources.GetString("TlpRetry.ToolTip"))
        '
        'BtnRetry
        '
        resources.ApplyResources(Me.BtnRetry, "BtnRetry")
        Me.BtnRetry.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnRetry.FlatAppearance.BorderSize = 0
        Me.BtnRetry.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnRetry.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnRetry.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnRetry.Name = "BtnRetry"
        Me.ToolTip1.SetToolTip(Me.BtnRetry, resources.GetString("BtnRetry.ToolTip"))
        '
        'PnlPassword
        '
        resources.ApplyResources(Me.PnlPassword, "PnlPassword")
        Me.PnlPassword.Controls.Add(Me.LblPassword)
        Me.PnlPassword.Controls.Add(Me.PnlPassword1)
        Me.PnlPassword.Name = "PnlPassword"
        Me.ToolTip1.SetToolTip(Me.PnlPassword, resources.GetString("PnlPassword.ToolTip"))
        '
        'LblPassword
        '
        resources.ApplyResources(Me.LblPassword, "LblPassword")
        Me.LblPassword.BackColor = System.Drawing.Color.Transparent
        Me.LblPassword.ForeColor = System.Drawing.Color.DarkGray
        Me.LblPassword.Name = "LblPassword"
        Me.ToolTip1.SetToolTip(Me.LblPassword, resources.GetString("LblPassword.ToolTip"))
        '
        'PnlPassword1
        '
        resources.ApplyResources(Me.PnlPassword1, "PnlPassword1")
        Me.PnlPassword1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlPassword1.Controls.Add(Me.PnlPassword2)
        Me.PnlPassword1.Name = "PnlPassword1"
        Me.ToolTip1.SetToolTip(Me.PnlPassword1, resources.GetString("PnlPassword1.ToolTip"))
        '
        'PnlPassword2
        '
        resources.ApplyResources(Me.PnlPassword2, "PnlPassword2")
        Me.PnlPassword2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPassword2.Controls.Add(Me.TxbPassword)
        Me.PnlPassword2.Name = "PnlPassword2"
        Me.ToolTip1.SetToolTip(Me.PnlPassword2, resources.GetString("PnlPassword2.ToolTip"))
        '
        'TxbPassword
        '
        Me.TxbPassword.AcceptsReturn = True
        resources.ApplyResources(Me.TxbPassword, "TxbPassword")
        Me.TxbPassword.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbPassword.ForeColor = System.Drawing.Color.DimGray
        Me.TxbPassword.Name = "TxbPassword"
        Me.ToolTip1.SetToolTip(Me.TxbPassword, resources.GetString("TxbPassword.ToolTip"))
        Me.TxbPassword.UseSystemPasswordChar = True
        '
        'TlpNames
        '
        resources.ApplyResources(Me.TlpNames, "TlpNames")
        Me.TlpNames.Controls.Add(Me.LblName3, 0, 3)
        Me.TlpNames.Controls.Add(Me.LblName1, 0, 1)
        Me.TlpNames.Controls.Add(Me.LblName2, 0, 2)
        Me.TlpNames.Name = "TlpNames"
        Me.ToolTip1.SetToolTip(Me.TlpNames, resources.GetString("TlpNames.ToolTip"))
        '
        'LblName3
        '
        resources.ApplyResources(Me.LblName3, "LblName3")
        Me.LblName3.AutoEllipsis = True
        Me.LblName3.ForeColor = System.Drawing.Color.DarkGray
        Me.LblName3.Name = "LblName3"
        Me.ToolTip1.SetToolTip(Me.LblName3, resources.GetString("LblName3.ToolTip"))
        '
        'LblName1
        '
        resources.ApplyResources(Me.LblName1, "LblName1")
        Me.LblName1.AutoEllipsis = True
        Me.LblName1.ForeColor = System.Drawing.Color.Gray
        Me.LblName1.Name = "LblName1"
        Me.ToolTip1.SetToolTip(Me.LblName1, resources.GetString("LblName1.ToolTip"))
        '
        'LblName2
        '
        resources.ApplyResources(Me.LblName2, "LblName2")
        Me.LblName2.AutoEllipsis = True
        Me.LblName2.ForeColor = System.Drawing.Color.DarkGray
        Me.LblName2.Name = "LblName2"
        Me.ToolTip1.SetToolTip(Me.LblName2, resources.GetString("LblName2.ToolTip"))
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'OperatorsBindingSource
        '
        Me.OperatorsBindingSource.DataMember = "Operators"
        Me.OperatorsBindingSource.DataSource = Me.DataSetMain
        '
        'OperatorsTableAdapter
        '
        Me.OperatorsTableAdapter.ClearBeforeFill = True
        '
        'FormLogin
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.PnlMain)
        Me.ForeColor = System.Drawing.Color.Silver
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLogin"
        Me.ShowInTaskbar = False
        Me.ToolTip1.SetToolTip(Me, resources.GetString("$this.ToolTip"))
        Me.PnlMain.ResumeLayout(False)
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.TlpModify.ResumeLayout(False)
        Me.TlpOperators.ResumeLayout(False)
        Me.PnlOperatorList.ResumeLayout(False)
        Me.TlpTop.ResumeLayout(False)
        Me.PnlSearch.ResumeLayout(False)
        Me.PnlSearch1.ResumeLayout(False)
        Me.PnlSearch1.PerformLayout()
        Me.PnlOperatorCurrent.ResumeLayout(False)
        CType(Me.PicOperator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpRetry.ResumeLayout(False)
        Me.PnlPassword.ResumeLayout(False)
        Me.PnlPassword.PerformLayout()
        Me.PnlPassword1.ResumeLayout(False)
        Me.PnlPassword2.ResumeLayout(False)
        Me.PnlPassword2.PerformLayout()
        Me.TlpNames.ResumeLayout(False)
        Me.TlpNames.PerformLayout()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OperatorsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ListViewOperators As ListView
    Friend WithEvents ColumnName1 As ColumnHeader
    Friend WithEvents ColumnName2 As ColumnHeader
    Friend WithEvents ColumnName3 As ColumnHeader
    Friend WithEvents ImageListLarge As System.Windows.Forms.ImageList
    Friend WithEvents ImageListSmall As System.Windows.Forms.ImageList
    Friend WithEvents PnlMain As Panel
    Friend WithEvents PnlBottom As Panel
    Friend WithEvents TlpBottom As TableLayoutPanel
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnOk As Button
    Friend WithEvents LblOk As Label
    Friend WithEvents LblCancel As Label
    Friend WithEvents LblPassword As Label
    Friend WithEvents PnlPassword1 As Panel
    Friend WithEvents PnlPassword2 As Panel
    Friend WithEvents TxbPassword As TextBox
    Friend WithEvents DataSetMain As DataSetMain
    Friend WithEvents OperatorsBindingSource As BindingSource
    Friend WithEvents OperatorsTableAdapter As DataSetMainTableAdapters.OperatorsTableAdapter
    Friend WithEvents TlpOperators As TableLayoutPanel
    Friend WithEvents PnlOperatorList As Panel
    Friend WithEvents PnlOperatorCurrent As Panel
    Friend WithEvents BtnRetry As Button
    Friend WithEvents PnlPassword As Panel
    Friend WithEvents TlpRetry As TableLayoutPanel
    Friend WithEvents LblOperatorNotPresent As Label
    Friend WithEvents LblName3 As Label
    Friend WithEvents LblName2 As Label
    Friend WithEvents LblName1 As Label
    Friend WithEvents PicOperator As PictureBox
    Friend WithEvents TlpNames As TableLayoutPanel
    Friend WithEvents LblError As Label
    Friend WithEvents PnlSearch As Panel
    Friend WithEvents PnlSearch1 As Panel
    Friend WithEvents TxbSearch As TextBox
    Friend WithEvents TlpTop As TableLayoutPanel
    Friend WithEvents PnlSearchIcon As Panel
    Friend WithEvents BtnViewTile As Button
    Friend WithEvents BtnSearch As Button
    Friend WithEvents BtnViewList As Button
    Friend WithEvents BtnViewDetails As Button
    Friend WithEvents BtnViewSmall As Button
    Friend WithEvents BtnViewLarge As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PnlSeparator As Panel
    Friend WithEvents TlpModify As TableLayoutPanel
    Friend WithEvents BtnModify As Button
    Friend WithEvents LblModify As Label
End Class
