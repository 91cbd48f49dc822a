<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SoftwareActivation
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SoftwareActivation))
        Me.LblIstuctions = New System.Windows.Forms.Label()
        Me.LblDescrIdCode = New System.Windows.Forms.Label()
        Me.LblDescrFactory = New System.Windows.Forms.Label()
        Me.TxbFactory = New System.Windows.Forms.TextBox()
        Me.LblDescrActivationCode = New System.Windows.Forms.Label()
        Me.TxbIdCode = New System.Windows.Forms.TextBox()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.BtnActivation = New System.Windows.Forms.Button()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlMain3 = New System.Windows.Forms.Panel()
        Me.PnlMain2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxbActivationCode = New System.Windows.Forms.MaskedTextBox()
        Me.LblTemporaryActivation = New System.Windows.Forms.Label()
        Me.PnlMain1 = New System.Windows.Forms.Panel()
        Me.BtnEmailRequest = New System.Windows.Forms.Button()
        Me.TxbEmail = New System.Windows.Forms.TextBox()
        Me.LblDescrEmail = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TlpMain.SuspendLayout()
        Me.PnlMain3.SuspendLayout()
        Me.PnlMain2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PnlMain1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LblIstuctions
        '
        resources.ApplyResources(Me.LblIstuctions, "LblIstuctions")
        Me.LblIstuctions.ForeColor = System.Drawing.Color.SteelBlue
        Me.LblIstuctions.Name = "LblIstuctions"
        '
        'LblDescrIdCode
        '
        resources.ApplyResources(Me.LblDescrIdCode, "LblDescrIdCode")
        Me.LblDescrIdCode.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrIdCode.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblDescrIdCode.Name = "LblDescrIdCode"
        '
        'LblDescrFactory
        '
        resources.ApplyResources(Me.LblDescrFactory, "LblDescrFactory")
        Me.LblDescrFactory.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrFactory.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblDescrFactory.Name = "LblDescrFactory"
        '
        'TxbFactory
        '
        resources.ApplyResources(Me.TxbFactory, "TxbFactory")
        Me.TxbFactory.Name = "TxbFactory"
        '
        'LblDescrActivationCode
        '
        resources.ApplyResources(Me.LblDescrActivationCode, "LblDescrActivationCode")
        Me.LblDescrActivationCode.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrActivationCode.ForeColor = System.Drawing.SystemColors.Desktop
        Me.LblDescrActivationCode.Name = "LblDescrActivationCode"
        '
        'TxbIdCode
        '
        resources.ApplyResources(Me.TxbIdCode, "TxbIdCode")
        Me.TxbIdCode.BackColor = System.Drawing.Color.White
        Me.TxbIdCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbIdCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxbIdCode.ForeColor = System.Drawing.Color.Red
        Me.TxbIdCode.Name = "TxbIdCode"
        Me.TxbIdCode.ReadOnly = True
        Me.TxbIdCode.TabStop = False
        '
        'BtnClose
        '
        resources.ApplyResources(Me.BtnClose, "BtnClose")
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'BtnActivation
        '
        resources.ApplyResources(Me.BtnActivation, "BtnActivation")
        Me.BtnActivation.Name = "BtnActivation"
        Me.BtnActivation.UseVisualStyleBackColor = True
        '
        'TlpMain
        '
        resources.ApplyResources(Me.TlpMain, "TlpMain")
        Me.TlpMain.Controls.Add(Me.PnlMain3, 2, 0)
        Me.TlpMain.Controls.Add(Me.PnlMain2, 1, 0)
        Me.TlpMain.Controls.Add(Me.PnlMain1, 0, 0)
        Me.TlpMain.Name = "TlpMain"
        '
        'PnlMain3
        '
        resources.ApplyResources(Me.PnlMain3, "PnlMain3")
        Me.PnlMain3.BackColor = System.Drawing.Color.Transparent
        Me.PnlMain3.Controls.Add(Me.BtnClose)
        Me.PnlMain3.Controls.Add(Me.BtnActivation)
        Me.PnlMain3.Controls.Add(Me.LblIstuctions)
        Me.PnlMain3.Name = "PnlMain3"
        '
        'PnlMain2
        '
        resources.ApplyResources(Me.PnlMain2, "PnlMain2")
        Me.PnlMain2.BackColor = System.Drawing.Color.Transparent
        Me.PnlMain2.Controls.Add(Me.Panel1)
        Me.PnlMain2.Controls.Add(Me.LblTemporaryActivation)
        Me.PnlMain2.Name = "PnlMain2"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.TxbActivationCode)
        Me.Panel1.Name = "Panel1"
        '
        'TxbActivationCode
        '
        resources.ApplyResources(Me.TxbActivationCode, "TxbActivationCode")
        Me.TxbActivationCode.AllowDrop = True
        Me.TxbActivationCode.AllowPromptAsInput = False
        Me.TxbActivationCode.AsciiOnly = True
        Me.TxbActivationCode.BackColor = System.Drawing.Color.White
        Me.TxbActivationCode.BeepOnError = True
        Me.TxbActivationCode.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbActivationCode.CutCopyMaskFormat = System.Windows.Forms.MaskFormat.IncludePromptAndLiterals
        Me.TxbActivationCode.ForeColor = System.Drawing.Color.Black
        Me.TxbActivationCode.Name = "TxbActivationCode"
        Me.TxbActivationCode.ResetOnPrompt = False
        Me.TxbActivationCode.ResetOnSpace = False
        Me.TxbActivationCode.TextMaskFormat = System.Windows.Forms.MaskFormat.ExcludePromptAndLiterals
        '
        'LblTemporaryActivation
        '
        resources.ApplyResources(Me.LblTemporaryActivation, "LblTemporaryActivation")
        Me.LblTemporaryActivation.ForeColor = System.Drawing.Color.Red
        Me.LblTemporaryActivation.Name = "LblTemporaryActivation"
        '
        'PnlMain1
        '
        resources.ApplyResources(Me.PnlMain1, "PnlMain1")
        Me.PnlMain1.BackColor = System.Drawing.Color.Transparent
        Me.PnlMain1.Controls.Add(Me.BtnEmailRequest)
        Me.PnlMain1.Controls.Add(Me.TxbIdCode)
        Me.PnlMain1.Controls.Add(Me.TxbEmail)
        Me.PnlMain1.Controls.Add(Me.LblDescrEmail)
        Me.PnlMain1.Controls.Add(Me.TxbFactory)
        Me.PnlMain1.Controls.Add(Me.LblDescrActivationCode)
        Me.PnlMain1.Controls.Add(Me.LblDescrFactory)
        Me.PnlMain1.Controls.Add(Me.LblDescrIdCode)
        Me.PnlMain1.Controls.Add(Me.Label1)
        Me.PnlMain1.Name = "PnlMain1"
        '
        'BtnEmailRequest
        '
        resources.ApplyResources(Me.BtnEmailRequest, "BtnEmailRequest")
        Me.BtnEmailRequest.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnEmailRequest.Name = "BtnEmailRequest"
        Me.BtnEmailRequest.UseVisualStyleBackColor = True
        '
        'TxbEmail
        '
        resources.ApplyResources(Me.TxbEmail, "TxbEmail")
        Me.TxbEmail.CharacterCasing = System.Windows.Forms.CharacterCasing.Lower
        Me.TxbEmail.Name = "TxbEmail"
        '
        'LblDescrEmail
        '
        resources.ApplyResources(Me.LblDescrEmail, "LblDescrEmail")
        Me.LblDescrEmail.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrEmail.ForeColor = System.Drawing.Color.RoyalBlue
        Me.LblDescrEmail.Name = "LblDescrEmail"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
        Me.Label1.Name = "Label1"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'SoftwareActivation
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ControlBox = False
        Me.Controls.Add(Me.TlpMain)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SoftwareActivation"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TlpMain.ResumeLayout(False)
        Me.PnlMain3.ResumeLayout(False)
        Me.PnlMain2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.PnlMain1.ResumeLayout(False)
        Me.PnlMain1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LblIstuctions As Label
    Friend WithEvents LblDescrIdCode As Label
    Friend WithEvents LblDescrFactory As Label
    Friend WithEvents TxbFactory As TextBox
    Friend WithEvents LblDescrActivationCode As Label
    Friend WithEvents TxbIdCode As TextBox
    Friend WithEvents BtnClose As Button
    Friend WithEvents BtnActivation As Button
    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents PnlMain3 As Panel
    Friend WithEvents PnlMain2 As Panel
    Friend WithEvents PnlMain1 As Panel
    Friend WithEvents TxbActivationCode As MaskedTextBox
    Friend WithEvents TxbEmail As TextBox
    Friend WithEvents LblDescrEmail As Label
    Friend WithEvents LblTemporaryActivation As Label
    Friend WithEvents BtnEmailRequest As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents PictureBox1 As PictureBox
End Class
