<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPackage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPackage))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PnlData = New System.Windows.Forms.Panel()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.PnlCode1 = New System.Windows.Forms.Panel()
        Me.PnlCode2 = New System.Windows.Forms.Panel()
        Me.TxbCode = New System.Windows.Forms.TextBox()
        Me.LblToleranceMax = New System.Windows.Forms.Label()
        Me.PnlToleranceMax1 = New System.Windows.Forms.Panel()
        Me.PnlToleranceMax2 = New System.Windows.Forms.Panel()
        Me.NumToleranceMax = New System.Windows.Forms.NumericUpDown()
        Me.LblToleranceMin = New System.Windows.Forms.Label()
        Me.PnlToleranceMin1 = New System.Windows.Forms.Panel()
        Me.PnlToleranceMin2 = New System.Windows.Forms.Panel()
        Me.NumToleranceMin = New System.Windows.Forms.NumericUpDown()
        Me.LblTargetMode = New System.Windows.Forms.Label()
        Me.CmbTargetMode = New System.Windows.Forms.ComboBox()
        Me.BtnProduct = New System.Windows.Forms.Button()
        Me.LblPercent = New System.Windows.Forms.Label()
        Me.PnlPercent1 = New System.Windows.Forms.Panel()
        Me.PnlPercent2 = New System.Windows.Forms.Panel()
        Me.NumPercent = New System.Windows.Forms.NumericUpDown()
        Me.LblTarget = New System.Windows.Forms.Label()
        Me.PnlTarget1 = New System.Windows.Forms.Panel()
        Me.PnlTarget2 = New System.Windows.Forms.Panel()
        Me.NumTarget = New System.Windows.Forms.NumericUpDown()
        Me.LblTare = New System.Windows.Forms.Label()
        Me.PnlTare1 = New System.Windows.Forms.Panel()
        Me.PnlTare2 = New System.Windows.Forms.Panel()
        Me.NumTare = New System.Windows.Forms.NumericUpDown()
        Me.LblName = New System.Windows.Forms.Label()
        Me.PnlName1 = New System.Windows.Forms.Panel()
        Me.PnlName2 = New System.Windows.Forms.Panel()
        Me.TxbName = New System.Windows.Forms.TextBox()
        Me.LblProduct = New System.Windows.Forms.Label()
        Me.PnlProduct1 = New System.Windows.Forms.Panel()
        Me.PnlProduct2 = New System.Windows.Forms.Panel()
        Me.TxbProduct = New System.Windows.Forms.TextBox()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PnlSeparator = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PnlMain.SuspendLayout()
        Me.PnlData.SuspendLayout()
        Me.PnlCode1.SuspendLayout()
        Me.PnlCode2.SuspendLayout()
        Me.PnlToleranceMax1.SuspendLayout()
        Me.PnlToleranceMax2.SuspendLayout()
        CType(Me.NumToleranceMax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlToleranceMin1.SuspendLayout()
        Me.PnlToleranceMin2.SuspendLayout()
        CType(Me.NumToleranceMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPercent1.SuspendLayout()
        Me.PnlPercent2.SuspendLayout()
        CType(Me.NumPercent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTarget1.SuspendLayout()
        Me.PnlTarget2.SuspendLayout()
        CType(Me.NumTarget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlTare1.SuspendLayout()
        Me.PnlTare2.SuspendLayout()
        CType(Me.NumTare, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlName1.SuspendLayout()
        Me.PnlName2.SuspendLayout()
        Me.PnlProduct1.SuspendLayout()
        Me.PnlProduct2.SuspendLayout()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.PnlData)
        Me.PnlMain.Controls.Add(Me.PnlBottom)
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Name = "PnlMain"
        '
        'PnlData
        '
        Me.PnlData.Controls.Add(Me.LblCode)
        Me.PnlData.Controls.Add(Me.PnlCode1)
        Me.PnlData.Controls.Add(Me.LblToleranceMax)
        Me.PnlData.Controls.Add(Me.PnlToleranceMax1)
        Me.PnlData.Controls.Add(Me.LblToleranceMin)
        Me.PnlData.Controls.Add(Me.PnlToleranceMin1)
        Me.PnlData.Controls.Add(Me.LblTargetMode)
        Me.PnlData.Controls.Add(Me.CmbTargetMode)
        Me.PnlData.Controls.Add(Me.BtnProduct)
        Me.PnlData.Controls.Add(Me.LblPercent)
        Me.PnlData.Controls.Add(Me.PnlPercent1)
        Me.PnlData.Controls.Add(Me.LblTarget)
        Me.PnlData.Controls.Add(Me.PnlTarget1)
        Me.PnlData.Controls.Add(Me.LblTare)
        Me.PnlData.Controls.Add(Me.PnlTare1)
        Me.PnlData.Controls.Add(Me.LblName)
        Me.PnlData.Controls.Add(Me.PnlName1)
        Me.PnlData.Controls.Add(Me.LblProduct)
        Me.PnlData.Controls.Add(Me.PnlProduct1)
        resources.ApplyResources(Me.PnlData, "PnlData")
        Me.PnlData.Name = "PnlData"
        '
        'LblCode
        '
        resources.ApplyResources(Me.LblCode, "LblCode")
        Me.LblCode.BackColor = System.Drawing.Color.Transparent
        Me.LblCode.ForeColor = System.Drawing.Color.Gray
        Me.LblCode.Name = "LblCode"
        '
        'PnlCode1
        '
        Me.PnlCode1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlCode1.Controls.Add(Me.PnlCode2)
        resources.ApplyResources(Me.PnlCode1, "PnlCode1")
        Me.PnlCode1.Name = "PnlCode1"
        '
        'PnlCode2
        '
        Me.PnlCode2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCode2.Controls.Add(Me.TxbCode)
        resources.ApplyResources(Me.PnlCode2, "PnlCode2")
        Me.PnlCode2.Name = "PnlCode2"
        '
        'TxbCode
        '
        Me.TxbCode.AcceptsReturn = True
        resources.ApplyResources(Me.TxbCode, "TxbCode")
        Me.TxbCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCode.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbCode.Name = "TxbCode"
        '
        'LblToleranceMax
        '
        resources.ApplyResources(Me.LblToleranceMax, "LblToleranceMax")
        Me.LblToleranceMax.BackColor = System.Drawing.Color.Transparent
        Me.LblToleranceMax.ForeColor = System.Drawing.Color.Gray
        Me.LblToleranceMax.Name = "LblToleranceMax"
        '
        'PnlToleranceMax1
        '
        resources.ApplyResources(Me.PnlToleranceMax1, "PnlToleranceMax1")
        Me.PnlToleranceMax1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlToleranceMax1.Controls.Add(Me.PnlToleranceMax2)
        Me.PnlToleranceMax1.Name = "PnlToleranceMax1"
        '
        'PnlToleranceMax2
        '
        Me.PnlToleranceMax2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlToleranceMax2.Controls.Add(Me.NumToleranceMax)
        resources.ApplyResources(Me.PnlToleranceMax2, "PnlToleranceMax2")
        Me.PnlToleranceMax2.Name = "PnlToleranceMax2"
        '
        'NumToleranceMax
        '
        resources.ApplyResources(Me.NumToleranceMax, "NumToleranceMax")
        Me.NumToleranceMax.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumToleranceMax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumToleranceMax.DecimalPlaces = 6
        Me.NumToleranceMax.ForeColor = System.Drawing.Color.DarkGray
        Me.NumToleranceMax.Increment = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumToleranceMax.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumToleranceMax.Name = "NumToleranceMax"
        Me.NumToleranceMax.TabStop = False
        '
        'LblToleranceMin
        '
        resources.ApplyResources(Me.LblToleranceMin, "LblToleranceMin")
        Me.LblToleranceMin.BackColor = System.Drawing.Color.Transparent
        Me.LblToleranceMin.ForeColor = System.Drawing.Color.Gray
        Me.LblToleranceMin.Name = "LblToleranceMin"
        '
        'PnlToleranceMin1
        '
        resources.ApplyResources(Me.PnlToleranceMin1, "PnlToleranceMin1")
        Me.PnlToleranceMin1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlToleranceMin1.Controls.Add(Me.PnlToleranceMin2)
        Me.PnlToleranceMin1.Name = "PnlToleranceMin1"
        '
        'PnlToleranceMin2
        '
        Me.PnlToleranceMin2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlToleranceMin2.Controls.Add(Me.NumToleranceMin)
        resources.ApplyResources(Me.PnlToleranceMin2, "PnlToleranceMin2")
        Me.PnlToleranceMin2.Name = "PnlToleranceMin2"
        '
        'NumToleranceMin
        '
        resources.ApplyResources(Me.NumToleranceMin, "NumToleranceMin")
        Me.NumToleranceMin.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumToleranceMin.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumToleranceMin.DecimalPlaces = 6
        Me.NumToleranceMin.ForeColor = System.Drawing.Color.DarkGray
        Me.NumToleranceMin.Increment = New Decimal(New Integer() {1, 0, 0, 393216})
        Me.NumToleranceMin.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumToleranceMin.Name = "NumToleranceMin"
        Me.NumToleranceMin.TabStop = False
        '
        'LblTargetMode
        '
        resources.ApplyResources(Me.LblTargetMode, "LblTargetMode")
        Me.LblTargetMode.BackColor = System.Drawing.Color.Transparent
        Me.LblTargetMode.ForeColor = System.Drawing.Color.Gray
        Me.LblTargetMode.Name = "LblTargetMode"
        '
        'CmbTargetMode
        '
        resources.ApplyResources(Me.CmbTargetMode, "CmbTargetMode")
        Me.CmbTargetMode.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.CmbTargetMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbTargetMode.DropDownWidth = 144
        Me.CmbTargetMode.ForeColor = System.Drawing.Color.DarkGray
        Me.CmbTargetMode.FormattingEnabled = True
        Me.CmbTargetMode.Items.AddRange(New Object() {resources.GetString("CmbTargetMode.Items"), resources.GetString("CmbTargetMode.Items1")})
        Me.CmbTargetMode.Name = "CmbTargetMode"
        '
        'BtnProduct
        '
        resources.ApplyResources(Me.BtnProduct, "BtnProduct")
        Me.BtnProduct.AutoEllipsis = True
        Me.BtnProduct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnProduct.FlatAppearance.BorderColor = System.Drawing.Color.DeepPink
        Me.BtnProduct.ForeColor = System.Drawing.Color.Gray
        Me.BtnProduct.Name = "BtnProduct"
        Me.BtnProduct.UseVisualStyleBackColor = False
        '
        'LblPercent
        '
        resources.ApplyResources(Me.LblPercent, "LblPercent")
        Me.LblPercent.BackColor = System.Drawing.Color.Transparent
        Me.LblPercent.ForeColor = System.Drawing.Color.Gray
        Me.LblPercent.Name = "LblPercent"
        '
        'PnlPercent1
        '
        resources.ApplyResources(Me.PnlPercent1, "PnlPercent1")
        Me.PnlPercent1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlPercent1.Controls.Add(Me.PnlPercent2)
        Me.PnlPercent1.Name = "PnlPercent1"
        '
        'PnlPercent2
        '
        Me.PnlPercent2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPercent2.Controls.Add(Me.NumPercent)
        resources.ApplyResources(Me.PnlPercent2, "PnlPercent2")
        Me.PnlPercent2.Name = "PnlPercent2"
        '
        'NumPercent
        '
        resources.ApplyResources(Me.NumPercent, "NumPercent")
        Me.NumPercent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumPercent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumPercent.DecimalPlaces = 1
        Me.NumPercent.ForeColor = System.Drawing.Color.DarkGray
        Me.NumPercent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NumPercent.Name = "NumPercent"
        Me.NumPercent.TabStop = False
        '
        'LblTarget
        '
        resources.ApplyResources(Me.LblTarget, "LblTarget")
        Me.LblTarget.BackColor = System.Drawing.Color.Transparent
        Me.LblTarget.ForeColor = System.Drawing.Color.Gray
        Me.LblTarget.Name = "LblTarget"
        '
        'PnlTarget1
        '
        Me.PnlTarget1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlTarget1.Controls.Add(Me.PnlTarget2)
        resources.ApplyResources(Me.PnlTarget1, "PnlTarget1")
        Me.PnlTarget1.Name = "PnlTarget1"
        '
        'PnlTarget2
        '
        Me.PnlTarget2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlTarget2.Controls.Add(Me.NumTarget)
        resources.ApplyResources(Me.PnlTarget2, "PnlTarget2")
        Me.PnlTarget2.Name = "PnlTarget2"
        '
        'NumTarget
        '
        resources.ApplyResources(Me.NumTarget, "NumTarget")
        Me.NumTarget.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumTarget.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumTarget.DecimalPlaces = 3
        Me.NumTarget.ForeColor = System.Drawing.Color.DarkGray
        Me.NumTarget.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumTarget.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumTarget.Name = "NumTarget"
        Me.NumTarget.TabStop = False
        '
        'LblTare
        '
        resources.ApplyResources(Me.LblTare, "LblTare")
        Me.LblTare.BackColor = System.Drawing.Color.Transparent
        Me.LblTare.ForeColor = System.Drawing.Color.Gray
        Me.LblTare.Name = "LblTare"
        '
        'PnlTare1
        '
        Me.PnlTare1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlTare1.Controls.Add(Me.PnlTare2)
        resources.ApplyResources(Me.PnlTare1, "PnlTare1")
        Me.PnlTare1.Name = "PnlTare1"
        '
        'PnlTare2
        '
        Me.PnlTare2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlTare2.Controls.Add(Me.NumTare)
        resources.ApplyResources(Me.PnlTare2, "PnlTare2")
        Me.PnlTare2.Name = "PnlTare2"
        '
        'NumTare
        '
        resources.ApplyResources(Me.NumTare, "NumTare")
        Me.NumTare.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumTare.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumTare.DecimalPlaces = 3
        Me.NumTare.ForeColor = System.Drawing.Color.DarkGray
        Me.NumTare.Increment = New Decimal(New Integer() {1, 0, 0, 196608})
        Me.NumTare.Maximum = New Decimal(New Integer() {999999, 0, 0, 0})
        Me.NumTare.Name = "NumTare"
        Me.NumTare.TabStop = False
        '
        'LblName
        '
        resources.ApplyResources(Me.LblName, "LblName")
        Me.LblName.BackColor = System.Drawing.Color.Transparent
        Me.LblName.ForeColor = System.Drawing.Color.Gray
        Me.LblName.Name = "LblName"
        '
        'PnlName1
        '
        Me.PnlName1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlName1.Controls.Add(Me.PnlName2)
        resources.ApplyResources(Me.PnlName1, "PnlName1")
        Me.PnlName1.Name = "PnlName1"
        '
        'PnlName2
        '
        Me.PnlName2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlName2.Controls.Add(Me.TxbName)
        resources.ApplyResources(Me.PnlName2, "PnlName2")
        Me.PnlName2.Name = "PnlName2"
        '
        'TxbName
        '
        Me.TxbName.AcceptsReturn = True
        resources.ApplyResources(Me.TxbName, "TxbName")
        Me.TxbName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbName.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbName.Name = "TxbName"
        '
        'LblProduct
        '
        resources.ApplyResources(Me.LblProduct, "LblProduct")
        Me.LblProduct.BackColor = System.Drawing.Color.Transparent
        Me.LblProduct.ForeColor = System.Drawing.Color.Gray
        Me.LblProduct.Name = "LblProduct"
        '
        'PnlProduct1
        '
        Me.PnlProduct1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlProduct1.Controls.Add(Me.PnlProduct2)
        resources.ApplyResources(Me.PnlProduct1, "PnlProduct1")
        Me.PnlProduct1.Name = "PnlProduct1"
        '
        'PnlProduct2
        '
        Me.PnlProduct2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlProduct2.Controls.Add(Me.TxbProduct)
        resources.ApplyResources(Me.PnlProduct2, "PnlProduct2")
        Me.PnlProduct2.Name = "PnlProduct2"
        '
        'TxbProduct
        '
        Me.TxbProduct.AcceptsReturn = True
        resources.ApplyResources(Me.TxbProduct, "TxbProduct")
        Me.TxbProduct.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbProduct.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbProduct.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbProduct.Name = "TxbProduct"
        Me.TxbProduct.ReadOnly = True
        '
        'PnlBottom
        '
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.LblMessage)
        Me.PnlBottom.Controls.Add(Me.LblOk)
        Me.PnlBottom.Controls.Add(Me.LblCancel)
        Me.PnlBottom.Controls.Add(Me.PnlSeparator)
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
        'FormPackage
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
        Me.Name = "FormPackage"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.PnlData.ResumeLayout(False)
        Me.PnlData.PerformLayout()
        Me.PnlCode1.ResumeLayout(False)
        Me.PnlCode2.ResumeLayout(False)
        Me.PnlCode2.PerformLayout()
        Me.PnlToleranceMax1.ResumeLayout(False)
        Me.PnlToleranceMax2.ResumeLayout(False)
        CType(Me.NumToleranceMax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlToleranceMin1.ResumeLayout(False)
        Me.PnlToleranceMin2.ResumeLayout(False)
        CType(Me.NumToleranceMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPercent1.ResumeLayout(False)
        Me.PnlPercent2.ResumeLayout(False)
        CType(Me.NumPercent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTarget1.ResumeLayout(False)
        Me.PnlTarget2.ResumeLayout(False)
        CType(Me.NumTarget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlTare1.ResumeLayout(False)
        Me.PnlTare2.ResumeLayout(False)
        CType(Me.NumTare, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlName1.ResumeLayout(False)
        Me.PnlName2.ResumeLayout(False)
        Me.PnlName2.PerformLayout()
        Me.PnlProduct1.ResumeLayout(False)
        Me.PnlProduct2.ResumeLayout(False)
        Me.PnlProduct2.PerformLayout()
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As Panel
    Friend WithEvents PnlData As Panel
    Friend WithEvents LblPercent As Label
    Friend WithEvents PnlPercent1 As Panel
    Friend WithEvents PnlPercent2 As Panel
    Friend WithEvents PnlTarget1 As Panel
    Friend WithEvents PnlTarget2 As Panel
    Friend WithEvents LblTare As Label
    Friend WithEvents PnlTare1 As Panel
    Friend WithEvents PnlTare2 As Panel
    Friend WithEvents LblName As Label
    Friend WithEvents PnlName1 As Panel
    Friend WithEvents PnlName2 As Panel
    Friend WithEvents TxbName As TextBox
    Friend WithEvents LblProduct As Label
    Friend WithEvents PnlProduct1 As Panel
    Friend WithEvents PnlProduct2 As Panel
    Friend WithEvents TxbProduct As TextBox
    Friend WithEvents PnlBottom As Panel
    Friend WithEvents LblMessage As Label
    Friend WithEvents LblOk As Label
    Friend WithEvents LblCancel As Label
    Friend WithEvents PnlSeparator As Panel
    Friend WithEvents TlpBottom As TableLayoutPanel
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnOk As Button
    Friend WithEvents LblTarget As Label
    Friend WithEvents NumTarget As NumericUpDown
    Friend WithEvents NumTare As NumericUpDown
    Friend WithEvents BtnProduct As Button
    Friend WithEvents LblTargetMode As Label
    Friend WithEvents CmbTargetMode As ComboBox
    Friend WithEvents LblToleranceMax As Label
    Friend WithEvents PnlToleranceMax1 As Panel
    Friend WithEvents PnlToleranceMax2 As Panel
    Friend WithEvents NumToleranceMax As NumericUpDown
    Friend WithEvents LblToleranceMin As Label
    Friend WithEvents PnlToleranceMin1 As Panel
    Friend WithEvents PnlToleranceMin2 As Panel
    Friend WithEvents NumToleranceMin As NumericUpDown
    Friend WithEvents NumPercent As NumericUpDown
    Friend WithEvents LblCode As Label
    Friend WithEvents PnlCode1 As Panel
    Friend WithEvents PnlCode2 As Panel
    Friend WithEvents TxbCode As TextBox
End Class
