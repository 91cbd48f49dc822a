<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormCustomer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCustomer))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PnlData = New System.Windows.Forms.Panel()
        Me.LblVat = New System.Windows.Forms.Label()
        Me.PnlVat1 = New System.Windows.Forms.Panel()
        Me.PnlVat2 = New System.Windows.Forms.Panel()
        Me.TxbVat = New System.Windows.Forms.TextBox()
        Me.LblAddress = New System.Windows.Forms.Label()
        Me.PnlAddress1 = New System.Windows.Forms.Panel()
        Me.PnlAddress2 = New System.Windows.Forms.Panel()
        Me.TxbAddress = New System.Windows.Forms.TextBox()
        Me.LblCode = New System.Windows.Forms.Label()
        Me.PnlCode1 = New System.Windows.Forms.Panel()
        Me.PnlCode2 = New System.Windows.Forms.Panel()
        Me.TxbCode = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.PnlName1 = New System.Windows.Forms.Panel()
        Me.PnlName2 = New System.Windows.Forms.Panel()
        Me.TxbName = New System.Windows.Forms.TextBox()
        Me.LblCity = New System.Windows.Forms.Label()
        Me.PnlCity1 = New System.Windows.Forms.Panel()
        Me.PnlCity2 = New System.Windows.Forms.Panel()
        Me.TxbCity = New System.Windows.Forms.TextBox()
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
        Me.PnlVat1.SuspendLayout()
        Me.PnlVat2.SuspendLayout()
        Me.PnlAddress1.SuspendLayout()
        Me.PnlAddress2.SuspendLayout()
        Me.PnlCode1.SuspendLayout()
        Me.PnlCode2.SuspendLayout()
        Me.PnlName1.SuspendLayout()
        Me.PnlName2.SuspendLayout()
        Me.PnlCity1.SuspendLayout()
        Me.PnlCity2.SuspendLayout()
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
        Me.PnlData.Controls.Add(Me.LblVat)
        Me.PnlData.Controls.Add(Me.PnlVat1)
        Me.PnlData.Controls.Add(Me.LblAddress)
        Me.PnlData.Controls.Add(Me.PnlAddress1)
        Me.PnlData.Controls.Add(Me.LblCode)
        Me.PnlData.Controls.Add(Me.PnlCode1)
        Me.PnlData.Controls.Add(Me.LblName)
        Me.PnlData.Controls.Add(Me.PnlName1)
        Me.PnlData.Controls.Add(Me.LblCity)
        Me.PnlData.Controls.Add(Me.PnlCity1)
        resources.ApplyResources(Me.PnlData, "PnlData")
        Me.PnlData.Name = "PnlData"
        '
        'LblVat
        '
        resources.ApplyResources(Me.LblVat, "LblVat")
        Me.LblVat.BackColor = System.Drawing.Color.Transparent
        Me.LblVat.ForeColor = System.Drawing.Color.Gray
        Me.LblVat.Name = "LblVat"
        '
        'PnlVat1
        '
        Me.PnlVat1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlVat1.Controls.Add(Me.PnlVat2)
        resources.ApplyResources(Me.PnlVat1, "PnlVat1")
        Me.PnlVat1.Name = "PnlVat1"
        '
        'PnlVat2
        '
        Me.PnlVat2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlVat2.Controls.Add(Me.TxbVat)
        resources.ApplyResources(Me.PnlVat2, "PnlVat2")
        Me.PnlVat2.Name = "PnlVat2"
        '
        'TxbVat
        '
        Me.TxbVat.AcceptsReturn = True
        resources.ApplyResources(Me.TxbVat, "TxbVat")
        Me.TxbVat.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbVat.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbVat.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbVat.Name = "TxbVat"
        '
        'LblAddress
        '
        resources.ApplyResources(Me.LblAddress, "LblAddress")
        Me.LblAddress.BackColor = System.Drawing.Color.Transparent
        Me.LblAddress.ForeColor = System.Drawing.Color.Gray
        Me.LblAddress.Name = "LblAddress"
        '
        'PnlAddress1
        '
        Me.PnlAddress1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlAddress1.Controls.Add(Me.PnlAddress2)
        resources.ApplyResources(Me.PnlAddress1, "PnlAddress1")
        Me.PnlAddress1.Name = "PnlAddress1"
        '
        'PnlAddress2
        '
        Me.PnlAddress2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlAddress2.Controls.Add(Me.TxbAddress)
        resources.ApplyResources(Me.PnlAddress2, "PnlAddress2")
        Me.PnlAddress2.Name = "PnlAddress2"
        '
        'TxbAddress
        '
        Me.TxbAddress.AcceptsReturn = True
        resources.ApplyResources(Me.TxbAddress, "TxbAddress")
        Me.TxbAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbAddress.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbAddress.Name = "TxbAddress"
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
        'LblCity
        '
        resources.ApplyResources(Me.LblCity, "LblCity")
        Me.LblCity.BackColor = System.Drawing.Color.Transparent
        Me.LblCity.ForeColor = System.Drawing.Color.Gray
        Me.LblCity.Name = "LblCity"
        '
        'PnlCity1
        '
        Me.PnlCity1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlCity1.Controls.Add(Me.PnlCity2)
        resources.ApplyResources(Me.PnlCity1, "PnlCity1")
        Me.PnlCity1.Name = "PnlCity1"
        '
        'PnlCity2
        '
        Me.PnlCity2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlCity2.Controls.Add(Me.TxbCity)
        resources.ApplyResources(Me.PnlCity2, "PnlCity2")
        Me.PnlCity2.Name = "PnlCity2"
        '
        'TxbCity
        '
        Me.TxbCity.AcceptsReturn = True
        resources.ApplyResources(Me.TxbCity, "TxbCity")
        Me.TxbCity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbCity.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbCity.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbCity.Name = "TxbCity"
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
        'FormCustomer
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
        Me.Name = "FormCustomer"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.PnlData.ResumeLayout(False)
        Me.PnlData.PerformLayout()
        Me.PnlVat1.ResumeLayout(False)
        Me.PnlVat2.ResumeLayout(False)
        Me.PnlVat2.PerformLayout()
        Me.PnlAddress1.ResumeLayout(False)
        Me.PnlAddress2.ResumeLayout(False)
        Me.PnlAddress2.PerformLayout()
        Me.PnlCode1.ResumeLayout(False)
        Me.PnlCode2.ResumeLayout(False)
        Me.PnlCode2.PerformLayout()
        Me.PnlName1.ResumeLayout(False)
        Me.PnlName2.ResumeLayout(False)
        Me.PnlName2.PerformLayout()
        Me.PnlCity1.ResumeLayout(False)
        Me.PnlCity2.ResumeLayout(False)
        Me.PnlCity2.PerformLayout()
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PnlBottom As System.Windows.Forms.Panel
    Friend WithEvents LblOk As System.Windows.Forms.Label
    Friend WithEvents LblCancel As System.Windows.Forms.Label
    Friend WithEvents PnlSeparator As System.Windows.Forms.Panel
    Friend WithEvents TlpBottom As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents PnlData As System.Windows.Forms.Panel
    Friend WithEvents LblVat As System.Windows.Forms.Label
    Friend WithEvents PnlVat1 As System.Windows.Forms.Panel
    Friend WithEvents PnlVat2 As System.Windows.Forms.Panel
    Friend WithEvents TxbVat As System.Windows.Forms.TextBox
    Friend WithEvents LblAddress As System.Windows.Forms.Label
    Friend WithEvents PnlAddress1 As System.Windows.Forms.Panel
    Friend WithEvents PnlAddress2 As System.Windows.Forms.Panel
    Friend WithEvents TxbAddress As System.Windows.Forms.TextBox
    Friend WithEvents LblCode As System.Windows.Forms.Label
    Friend WithEvents PnlCode1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCode2 As System.Windows.Forms.Panel
    Friend WithEvents TxbCode As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents PnlName1 As System.Windows.Forms.Panel
    Friend WithEvents PnlName2 As System.Windows.Forms.Panel
    Friend WithEvents TxbName As System.Windows.Forms.TextBox
    Friend WithEvents LblCity As System.Windows.Forms.Label
    Friend WithEvents PnlCity1 As System.Windows.Forms.Panel
    Friend WithEvents PnlCity2 As System.Windows.Forms.Panel
    Friend WithEvents TxbCity As System.Windows.Forms.TextBox
    Friend WithEvents LblMessage As System.Windows.Forms.Label
End Class
