<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormOperator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormOperator))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.LblDefaultImage = New System.Windows.Forms.Label()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PnlSeparator = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlData = New System.Windows.Forms.Panel()
        Me.PnlConfirm = New System.Windows.Forms.Panel()
        Me.LblConfirm = New System.Windows.Forms.Label()
        Me.PnlConfirm1 = New System.Windows.Forms.Panel()
        Me.PnlConfirm2 = New System.Windows.Forms.Panel()
        Me.TxbConfirm = New System.Windows.Forms.TextBox()
        Me.ChbAdmin = New System.Windows.Forms.CheckBox()
        Me.LblAlias = New System.Windows.Forms.Label()
        Me.PnlAlias1 = New System.Windows.Forms.Panel()
        Me.PnlAlias2 = New System.Windows.Forms.Panel()
        Me.TxbAlias = New System.Windows.Forms.TextBox()
        Me.LblSurname = New System.Windows.Forms.Label()
        Me.PnlSurname1 = New System.Windows.Forms.Panel()
        Me.PnlSurname2 = New System.Windows.Forms.Panel()
        Me.TxbSurname = New System.Windows.Forms.TextBox()
        Me.LblName = New System.Windows.Forms.Label()
        Me.PnlName1 = New System.Windows.Forms.Panel()
        Me.PnlName2 = New System.Windows.Forms.Panel()
        Me.TxbName = New System.Windows.Forms.TextBox()
        Me.LblPassword = New System.Windows.Forms.Label()
        Me.PnlPassword1 = New System.Windows.Forms.Panel()
        Me.PnlPassword2 = New System.Windows.Forms.Panel()
        Me.TxbPassword = New System.Windows.Forms.TextBox()
        Me.PicOperator = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileImage = New System.Windows.Forms.OpenFileDialog()
        Me.TimerApplication = New System.Windows.Forms.Timer(Me.components)
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.PnlData.SuspendLayout()
        Me.PnlConfirm.SuspendLayout()
        Me.PnlConfirm1.SuspendLayout()
        Me.PnlConfirm2.SuspendLayout()
        Me.PnlAlias1.SuspendLayout()
        Me.PnlAlias2.SuspendLayout()
        Me.PnlSurname1.SuspendLayout()
        Me.PnlSurname2.SuspendLayout()
        Me.PnlName1.SuspendLayout()
        Me.PnlName2.SuspendLayout()
        Me.PnlPassword1.SuspendLayout()
        Me.PnlPassword2.SuspendLayout()
        CType(Me.PicOperator, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TlpMain.Controls.Add(Me.PnlBottom, 0, 1)
        Me.TlpMain.Controls.Add(Me.PnlTop, 0, 0)
        Me.TlpMain.Name = "TlpMain"
        '
        'PnlBottom
        '
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.LblDefaultImage)
        Me.PnlBottom.Controls.Add(Me.LblMessage)
        Me.PnlBottom.Controls.Add(Me.LblOk)
        Me.PnlBottom.Controls.Add(Me.LblCancel)
        Me.PnlBottom.Controls.Add(Me.PnlSeparator)
        Me.PnlBottom.Controls.Add(Me.TlpBottom)
        resources.ApplyResources(Me.PnlBottom, "PnlBottom")
        Me.PnlBottom.Name = "PnlBottom"
        '
        'LblDefaultImage
        '
        Me.LblDefaultImage.BackColor = System.Drawing.Color.Transparent
        Me.LblDefaultImage.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.LblDefaultImage, "LblDefaultImage")
        Me.LblDefaultImage.ForeColor = System.Drawing.Color.DodgerBlue
        Me.LblDefaultImage.Name = "LblDefaultImage"
        Me.ToolTip1.SetToolTip(Me.LblDefaultImage, resources.GetString("LblDefaultImage.ToolTip"))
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
        'PnlTop
        '
        Me.PnlTop.Controls.Add(Me.PnlData)
        Me.PnlTop.Controls.Add(Me.PicOperator)
        resources.ApplyResources(Me.PnlTop, "PnlTop")
        Me.PnlTop.Name = "PnlTop"
        '
        'PnlData
        '
        Me.PnlData.Controls.Add(Me.PnlConfirm)
        Me.PnlData.Controls.Add(Me.ChbAdmin)
        Me.PnlData.Controls.Add(Me.LblAlias)
        Me.PnlData.Controls.Add(Me.PnlAlias1)
        Me.PnlData.Controls.Add(Me.LblSurname)
        Me.PnlData.Controls.Add(Me.PnlSurname1)
        Me.PnlData.Controls.Add(Me.LblName)
        Me.PnlData.Controls.Add(Me.PnlName1)
        Me.PnlData.Controls.Add(Me.LblPassword)
        Me.PnlData.Controls.Add(Me.PnlPassword1)
        resources.ApplyResources(Me.PnlData, "PnlData")
        Me.PnlData.Name = "PnlData"
        '
        'PnlConfirm
        '
        Me.PnlConfirm.Controls.Add(Me.LblConfirm)
        Me.PnlConfirm.Controls.Add(Me.PnlConfirm1)
        resources.ApplyResources(Me.PnlConfirm, "PnlConfirm")
        Me.PnlConfirm.Name = "PnlConfirm"
        '
        'LblConfirm
        '
        resources.ApplyResources(Me.LblConfirm, "LblConfirm")
        Me.LblConfirm.BackColor = System.Drawing.Color.Transparent
        Me.LblConfirm.ForeColor = System.Drawing.Color.Gray
        Me.LblConfirm.Name = "LblConfirm"
        '
        'PnlConfirm1
        '
        Me.PnlConfirm1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlConfirm1.Controls.Add(Me.PnlConfirm2)
        resources.ApplyResources(Me.PnlConfirm1, "PnlConfirm1")
        Me.PnlConfirm1.Name = "PnlConfirm1"
        '
        'PnlConfirm2
        '
        Me.PnlConfirm2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlConfirm2.Controls.Add(Me.TxbConfirm)
        resources.ApplyResources(Me.PnlConfirm2, "PnlConfirm2")
        Me.PnlConfirm2.Name = "PnlConfirm2"
        '
        'TxbConfirm
        '
        Me.TxbConfirm.AcceptsReturn = True
        resources.ApplyResources(Me.TxbConfirm, "TxbConfirm")
        Me.TxbConfirm.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbConfirm.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbConfirm.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbConfirm.Name = "TxbConfirm"
        Me.TxbConfirm.UseSystemPasswordChar = True
        '
        'ChbAdmin
        '
        resources.ApplyResources(Me.ChbAdmin, "ChbAdmin")
        Me.ChbAdmin.ForeColor = System.Drawing.Color.Gray
        Me.ChbAdmin.Name = "ChbAdmin"
        Me.ChbAdmin.UseVisualStyleBackColor = True
        '
        'LblAlias
        '
        resources.ApplyResources(Me.LblAlias, "LblAlias")
        Me.LblAlias.BackColor = System.Drawing.Color.Transparent
        Me.LblAlias.ForeColor = System.Drawing.Color.Gray
        Me.LblAlias.Name = "LblAlias"
        '
        'PnlAlias1
        '
        Me.PnlAlias1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlAlias1.Controls.Add(Me.PnlAlias2)
        resources.ApplyResources(Me.PnlAlias1, "PnlAlias1")
        Me.PnlAlias1.Name = "PnlAlias1"
        '
        'PnlAlias2
        '
        Me.PnlAlias2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlAlias2.Controls.Add(Me.TxbAlias)
        resources.ApplyResources(Me.PnlAlias2, "PnlAlias2")
        Me.PnlAlias2.Name = "PnlAlias2"
        '
        'TxbAlias
        '
        Me.TxbAlias.AcceptsReturn = True
        resources.ApplyResources(Me.TxbAlias, "TxbAlias")
        Me.TxbAlias.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbAlias.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbAlias.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbAlias.Name = "TxbAlias"
        '
        'LblSurname
        '
        resources.ApplyResources(Me.LblSurname, "LblSurname")
        Me.LblSurname.BackColor = System.Drawing.Color.Transparent
        Me.LblSurname.ForeColor = System.Drawing.Color.Gray
        Me.LblSurname.Name = "LblSurname"
        '
        'PnlSurname1
        '
        Me.PnlSurname1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlSurname1.Controls.Add(Me.PnlSurname2)
        resources.ApplyResources(Me.PnlSurname1, "PnlSurname1")
        Me.PnlSurname1.Name = "PnlSurname1"
        '
        'PnlSurname2
        '
        Me.PnlSurname2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlSurname2.Controls.Add(Me.TxbSurname)
        resources.ApplyResources(Me.PnlSurname2, "PnlSurname2")
        Me.PnlSurname2.Name = "PnlSurname2"
        '
        'TxbSurname
        '
        Me.TxbSurname.AcceptsReturn = True
        resources.ApplyResources(Me.TxbSurname, "TxbSurname")
        Me.TxbSurname.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbSurname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbSurname.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbSurname.Name = "TxbSurname"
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
        'LblPassword
        '
        resources.ApplyResources(Me.LblPassword, "LblPassword")
        Me.LblPassword.BackColor = System.Drawing.Color.Transparent
        Me.LblPassword.ForeColor = System.Drawing.Color.Gray
        Me.LblPassword.Name = "LblPassword"
        '
        'PnlPassword1
        '
        Me.PnlPassword1.BackColor = System.Drawing.Color.DeepPink
        Me.PnlPassword1.Controls.Add(Me.PnlPassword2)
        resources.ApplyResources(Me.PnlPassword1, "PnlPassword1")
        Me.PnlPassword1.Name = "PnlPassword1"
        '
        'PnlPassword2
        '
        Me.PnlPassword2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlPassword2.Controls.Add(Me.TxbPassword)
        resources.ApplyResources(Me.PnlPassword2, "PnlPassword2")
        Me.PnlPassword2.Name = "PnlPassword2"
        '
        'TxbPassword
        '
        Me.TxbPassword.AcceptsReturn = True
        resources.ApplyResources(Me.TxbPassword, "TxbPassword")
        Me.TxbPassword.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxbPassword.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbPassword.ForeColor = System.Drawing.Color.DarkGray
        Me.TxbPassword.Name = "TxbPassword"
        Me.TxbPassword.UseSystemPasswordChar = True
        '
        'PicOperator
        '
        Me.PicOperator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicOperator.Image = My.Resources.Resources.UserDefault
        resources.ApplyResources(Me.PicOperator, "PicOperator")
        Me.PicOperator.Name = "PicOperator"
        Me.PicOperator.TabStop = False
        Me.PicOperator.Tag = ""
        Me.ToolTip1.SetToolTip(Me.PicOperator, resources.GetString("PicOperator.ToolTip"))
        '
        'OpenFileImage
        '
        '
        'TimerApplication
        '
        Me.TimerApplication.Interval = 1000
        '
        'FormOperator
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
        Me.Name = "FormOperator"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.PnlBottom.ResumeLayout(False)
        Me.PnlBottom.PerformLayout()
        Me.TlpBottom.ResumeLayout(False)
        Me.PnlTop.ResumeLayout(False)
        Me.PnlData.ResumeLayout(False)
        Me.PnlData.PerformLayout()
        Me.PnlConfirm.ResumeLayout(False)
        Me.PnlConfirm.PerformLayout()
        Me.PnlConfirm1.ResumeLayout(False)
        Me.PnlConfirm2.ResumeLayout(False)
        Me.PnlConfirm2.PerformLayout()
        Me.PnlAlias1.ResumeLayout(False)
        Me.PnlAlias2.ResumeLayout(False)
        Me.PnlAlias2.PerformLayout()
        Me.PnlSurname1.ResumeLayout(False)
        Me.PnlSurname2.ResumeLayout(False)
        Me.PnlSurname2.PerformLayout()
        Me.PnlName1.ResumeLayout(False)
        Me.PnlName2.ResumeLayout(False)
        Me.PnlName2.PerformLayout()
        Me.PnlPassword1.ResumeLayout(False)
        Me.PnlPassword2.ResumeLayout(False)
        Me.PnlPassword2.PerformLayout()
        CType(Me.PicOperator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As System.Windows.Forms.Panel
    Friend WithEvents PicOperator As System.Windows.Forms.PictureBox
    Friend WithEvents PnlData As System.Windows.Forms.Panel
    Friend WithEvents LblConfirm As System.Windows.Forms.Label
    Friend WithEvents PnlConfirm1 As System.Windows.Forms.Panel
    Friend WithEvents PnlConfirm2 As System.Windows.Forms.Panel
    Friend WithEvents TxbConfirm As System.Windows.Forms.TextBox
    Friend WithEvents ChbAdmin As System.Windows.Forms.CheckBox
    Friend WithEvents LblAlias As System.Windows.Forms.Label
    Friend WithEvents PnlAlias1 As System.Windows.Forms.Panel
    Friend WithEvents PnlAlias2 As System.Windows.Forms.Panel
    Friend WithEvents TxbAlias As System.Windows.Forms.TextBox
    Friend WithEvents LblSurname As System.Windows.Forms.Label
    Friend WithEvents PnlSurname1 As System.Windows.Forms.Panel
    Friend WithEvents PnlSurname2 As System.Windows.Forms.Panel
    Friend WithEvents TxbSurname As System.Windows.Forms.TextBox
    Friend WithEvents LblName As System.Windows.Forms.Label
    Friend WithEvents PnlName1 As System.Windows.Forms.Panel
    Friend WithEvents PnlName2 As System.Windows.Forms.Panel
    Friend WithEvents TxbName As System.Windows.Forms.TextBox
    Friend WithEvents LblPassword As System.Windows.Forms.Label
    Friend WithEvents PnlPassword1 As System.Windows.Forms.Panel
    Friend WithEvents PnlPassword2 As System.Windows.Forms.Panel
    Friend WithEvents TxbPassword As System.Windows.Forms.TextBox
    Friend WithEvents PnlBottom As System.Windows.Forms.Panel
    Friend WithEvents LblMessage As System.Windows.Forms.Label
    Friend WithEvents LblOk As System.Windows.Forms.Label
    Friend WithEvents LblCancel As System.Windows.Forms.Label
    Friend WithEvents PnlSeparator As System.Windows.Forms.Panel
    Friend WithEvents TlpBottom As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents PnlConfirm As System.Windows.Forms.Panel
    Friend WithEvents TlpMain As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlTop As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents OpenFileImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents LblDefaultImage As System.Windows.Forms.Label
    Friend WithEvents TimerApplication As System.Windows.Forms.Timer
End Class
