<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormJob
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormJob))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpStorageMode = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnUnload = New System.Windows.Forms.Button()
        Me.BtnLoad = New System.Windows.Forms.Button()
        Me.PnlOpenJob = New System.Windows.Forms.Panel()
        Me.PnlSearch = New System.Windows.Forms.Panel()
        Me.PnlSearch1 = New System.Windows.Forms.Panel()
        Me.PnlSearchIcon = New System.Windows.Forms.Panel()
        Me.TxbSearch = New System.Windows.Forms.TextBox()
        Me.LblSelectJob = New System.Windows.Forms.Label()
        Me.PnlSelectJob1 = New System.Windows.Forms.Panel()
        Me.PnlSelectJob2 = New System.Windows.Forms.Panel()
        Me.ListJobs = New System.Windows.Forms.ListBox()
        Me.JobsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataSetMain = New PC_Count.DataSetMain()
        Me.PnlNewJob = New System.Windows.Forms.Panel()
        Me.PnlJob1 = New System.Windows.Forms.Panel()
        Me.PnlJob2 = New System.Windows.Forms.Panel()
        Me.TxbJob = New System.Windows.Forms.TextBox()
        Me.LblJob = New System.Windows.Forms.Label()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.LblMessageExists = New System.Windows.Forms.Label()
        Me.LblMessageEmpty = New System.Windows.Forms.Label()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PnlSeparator = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.TransactionsTableAdapter = New PC_Count.DataSetMainTableAdapters.TransactionsTableAdapter()
        Me.PnlMain.SuspendLayout()
        Me.TlpStorageMode.SuspendLayout()
        Me.PnlOpenJob.SuspendLayout()
        Me.PnlSearch.SuspendLayout()
        Me.PnlSearch1.SuspendLayout()
        Me.PnlSelectJob1.SuspendLayout()
        Me.PnlSelectJob2.SuspendLayout()
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlNewJob.SuspendLayout()
        Me.PnlJob1.SuspendLayout()
        Me.PnlJob2.SuspendLayout()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.TlpStorageMode)
        Me.PnlMain.Controls.Add(Me.PnlOpenJob)
        Me.PnlMain.Controls.Add(Me.PnlNewJob)
        Me.PnlMain.Controls.Add(Me.PnlBottom)
        Me.PnlMain.Name = "PnlMain"
        '
        'TlpStorageMode
        '
        resources.ApplyResources(Me.TlpStorageMode, "TlpStorageMode")
        Me.TlpStorageMode.Controls.Add(Me.BtnUnload, 1, 0)
        Me.TlpStorageMode.Controls.Add(Me.BtnLoad, 0, 0)
        Me.TlpStorageMode.Name = "TlpStorageMode"
        '
        'BtnUnload
        '
        resources.ApplyResources(Me.BtnUnload, "BtnUnload")
        Me.BtnUnload.AutoEllipsis = True
        Me.BtnUnload.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.BtnUnload.ForeColor = System.Drawing.Color.DodgerBlue
        Me.BtnUnload.Name = "BtnUnload"
        Me.BtnUnload.UseVisualStyleBackColor = True
        '
        'BtnLoad
        '
        resources.ApplyResources(Me.BtnLoad, "BtnLoad")
        Me.BtnLoad.AutoEllipsis = True
        Me.BtnLoad.BackColor = System.Drawing.Color.DodgerBlue
        Me.BtnLoad.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.BtnLoad.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.UseVisualStyleBackColor = False
        '
        'PnlOpenJob
        '
        resources.ApplyResources(Me.PnlOpenJob, "PnlOpenJob")
        Me.PnlOpenJob.Controls.Add(Me.PnlSearch)
        Me.PnlOpenJob.Controls.Add(Me.LblSelectJob)
        Me.PnlOpenJob.Controls.Add(Me.PnlSelectJob1)
        Me.PnlOpenJob.Name = "PnlOpenJob"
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
        resources.ApplyResources(Me.PnlSearch1, "PnlSearch1")
        Me.PnlSearch1.BackColor = System.Drawing.Color.White
        Me.PnlSearch1.Controls.Add(Me.PnlSearchIcon)
        Me.PnlSearch1.Controls.Add(Me.TxbSearch)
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
        Me.TxbSearch.ForeColor = System.Drawing.Color.DimGray
        Me.TxbSearch.Name = "TxbSearch"
        '
        'LblSelectJob
        '
        resources.ApplyResources(Me.LblSelectJob, "LblSelectJob")
        Me.LblSelectJob.BackColor = System.Drawing.Color.Transparent
        Me.LblSelectJob.ForeColor = System.Drawing.Color.Gray
        Me.LblSelectJob.Name = "LblSelectJob"
        '
        'PnlSelectJob1
        '
        resources.ApplyResources(Me.PnlSelectJob1, "PnlSelectJob1")
        Me.PnlSelectJob1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlSelectJob1.Controls.Add(Me.PnlSelectJob2)
        Me.PnlSelectJob1.Name = "PnlSelectJob1"
        '
        'PnlSelectJob2
        '
        resources.ApplyResources(Me.PnlSelectJob2, "PnlSelectJob2")
        Me.PnlSelectJob2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlSelectJob2.Controls.Add(Me.ListJobs)
        Me.PnlSelectJob2.Name = "PnlSelectJob2"
        '
        'ListJobs
        '
        resources.ApplyResources(Me.ListJobs, "ListJobs")
        Me.ListJobs.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ListJobs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ListJobs.DataSource = Me.JobsBindingSource
        Me.ListJobs.DisplayMember = "Job"
        Me.ListJobs.ForeColor = System.Drawing.Color.DarkGray
        Me.ListJobs.FormattingEnabled = True
        Me.ListJobs.Name = "ListJobs"
        '
        'JobsBindingSource
        '
        Me.JobsBindingSource.DataMember = "Transactions"
        Me.JobsBindingSource.DataSource = Me.DataSetMain
        '
        'DataSetMain
        '
        Me.DataSetMain.DataSetName = "DataSetMain"
        Me.DataSetMain.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'PnlNewJob
        '
        resources.ApplyResources(Me.PnlNewJob, "PnlNewJob")
        Me.PnlNewJob.Controls.Add(Me.PnlJob1)
        Me.PnlNewJob.Controls.Add(Me.LblJob)
        Me.PnlNewJob.Name = "PnlNewJob"
        '
        'PnlJob1
        '
        resources.ApplyResources(Me.PnlJob1, "PnlJob1")
        Me.PnlJob1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlJob1.Controls.Add(Me.PnlJob2)
        Me.PnlJob1.Name = "PnlJob1"
        '
        'PnlJob2
        '
        resources.ApplyResources(Me.PnlJob2, "PnlJob2")
        Me.PnlJob2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlJob2.Controls.Add(Me.TxbJob)
        Me.PnlJob2.Name = "PnlJob2"
        '
        'TxbJob
        '
        Me.TxbJob.AcceptsReturn = True
        resources.ApplyResources(Me.TxbJob, "TxbJob")
        Me.TxbJob.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbJob.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbJob.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbJob.Name = "TxbJob"
        '
        'LblJob
        '
        resources.ApplyResources(Me.LblJob, "LblJob")
        Me.LblJob.BackColor = System.Drawing.Color.Transparent
        Me.LblJob.ForeColor = System.Drawing.Color.Gray
        Me.LblJob.Name = "LblJob"
        '
        'PnlBottom
        '
        resources.ApplyResources(Me.PnlBottom, "PnlBottom")
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.LblMessageExists)
        Me.PnlBottom.Controls.Add(Me.LblMessageEmpty)
        Me.PnlBottom.Controls.Add(Me.LblOk)
        Me.PnlBottom.Controls.Add(Me.LblCancel)
        Me.PnlBottom.Controls.Add(Me.PnlSeparator)
        Me.PnlBottom.Controls.Add(Me.TlpBottom)
        Me.PnlBottom.Name = "PnlBottom"
        '
        'LblMessageExists
        '
        resources.ApplyResources(Me.LblMessageExists, "LblMessageExists")
        Me.LblMessageExists.BackColor = System.Drawing.Color.Transparent
        Me.LblMessageExists.ForeColor = System.Drawing.Color.DeepPink
        Me.LblMessageExists.Name = "LblMessageExists"
        '
        'LblMessageEmpty
        '
        resources.ApplyResources(Me.LblMessageEmpty, "LblMessageEmpty")
        Me.LblMessageEmpty.BackColor = System.Drawing.Color.Transparent
        Me.LblMessageEmpty.ForeColor = System.Drawing.Color.DeepPink
        Me.LblMessageEmpty.Name = "LblMessageEmpty"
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
        'PnlSeparator
        '
        resources.ApplyResources(Me.PnlSeparator, "PnlSeparator")
        Me.PnlSeparator.BackColor = System.Drawing.Color.LightGray
        Me.PnlSeparator.Name = "PnlSeparator"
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
        'TransactionsTableAdapter
        '
        Me.TransactionsTableAdapter.ClearBeforeFill = True
        '
        'FormJob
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
        Me.Name = "FormJob"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.TlpStorageMode.ResumeLayout(False)
        Me.PnlOpenJob.ResumeLayout(False)
        Me.PnlOpenJob.PerformLayout()
        Me.PnlSearch.ResumeLayout(False)
        Me.PnlSearch1.ResumeLayout(False)
        Me.PnlSearch1.PerformLayout()
        Me.PnlSelectJob1.ResumeLayout(False)
        Me.PnlSelectJob2.ResumeLayout(False)
        CType(Me.JobsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlNewJob.ResumeLayout(False)
        Me.PnlNewJob.PerformLayout()
        Me.PnlJob1.ResumeLayout(False)
        Me.PnlJob2.ResumeLayout(False)
        Me.PnlJob2.PerformLayout()
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As Panel
    Friend WithEvents PnlNewJob As Panel
    Friend WithEvents PnlSelectJob1 As Panel
    Friend WithEvents PnlSelectJob2 As Panel
    Friend WithEvents LblJob As Label
    Friend WithEvents PnlJob1 As Panel
    Friend WithEvents PnlJob2 As Panel
    Friend WithEvents TxbJob As TextBox
    Friend WithEvents PnlBottom As Panel
    Friend WithEvents LblMessageEmpty As Label
    Friend WithEvents LblOk As Label
    Friend WithEvents LblCancel As Label
    Friend WithEvents PnlSeparator As Panel
    Friend WithEvents TlpBottom As TableLayoutPanel
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnOk As Button
    Friend WithEvents LblSelectJob As Label
    Friend WithEvents PnlOpenJob As Panel
    Friend WithEvents PnlSearch As Panel
    Friend WithEvents PnlSearch1 As Panel
    Friend WithEvents PnlSearchIcon As Panel
    Friend WithEvents TxbSearch As TextBox
    Friend WithEvents ListJobs As ListBox
    Friend WithEvents JobsBindingSource As BindingSource
    Friend WithEvents DataSetMain As DataSetMain
    Friend WithEvents TransactionsTableAdapter As DataSetMainTableAdapters.TransactionsTableAdapter
    Friend WithEvents LblMessageExists As Label
    Friend WithEvents TlpStorageMode As TableLayoutPanel
    Friend WithEvents BtnLoad As Button
    Friend WithEvents BtnUnload As Button
End Class
