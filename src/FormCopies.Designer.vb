<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormCopies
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCopies))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpUpDownButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.BtnDown = New System.Windows.Forms.Button()
        Me.SubPnlNumCopies = New System.Windows.Forms.Panel()
        Me.PnlNumCopies = New System.Windows.Forms.Panel()
        Me.NumCopies = New System.Windows.Forms.NumericUpDown()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.LblDescrNumCopies = New System.Windows.Forms.Label()
        Me.LblPrintTimeout = New System.Windows.Forms.Label()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PicPackage = New System.Windows.Forms.PictureBox()
        Me.TimerAutoPrint = New System.Windows.Forms.Timer(Me.components)
        Me.PnlMain.SuspendLayout()
        Me.TlpUpDownButtons.SuspendLayout()
        Me.SubPnlNumCopies.SuspendLayout()
        Me.PnlNumCopies.SuspendLayout()
        CType(Me.NumCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicPackage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlMain.Controls.Add(Me.TlpUpDownButtons)
        Me.PnlMain.Controls.Add(Me.SubPnlNumCopies)
        Me.PnlMain.Controls.Add(Me.BtnCancel)
        Me.PnlMain.Controls.Add(Me.LblDescrNumCopies)
        Me.PnlMain.Controls.Add(Me.LblPrintTimeout)
        Me.PnlMain.Controls.Add(Me.BtnOk)
        Me.PnlMain.Controls.Add(Me.PicPackage)
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Name = "PnlMain"
        '
        'TlpUpDownButtons
        '
        resources.ApplyResources(Me.TlpUpDownButtons, "TlpUpDownButtons")
        Me.TlpUpDownButtons.Controls.Add(Me.BtnUp, 0, 0)
        Me.TlpUpDownButtons.Controls.Add(Me.BtnDown, 1, 0)
        Me.TlpUpDownButtons.Name = "TlpUpDownButtons"
        '
        'BtnUp
        '
        resources.ApplyResources(Me.BtnUp, "BtnUp")
        Me.BtnUp.FlatAppearance.BorderSize = 0
        Me.BtnUp.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.UseVisualStyleBackColor = True
        '
        'BtnDown
        '
        resources.ApplyResources(Me.BtnDown, "BtnDown")
        Me.BtnDown.FlatAppearance.BorderSize = 0
        Me.BtnDown.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.UseVisualStyleBackColor = True
        '
        'SubPnlNumCopies
        '
        Me.SubPnlNumCopies.BackColor = System.Drawing.Color.DeepPink
        Me.SubPnlNumCopies.Controls.Add(Me.PnlNumCopies)
        Me.SubPnlNumCopies.ForeColor = System.Drawing.Color.Black
        resources.ApplyResources(Me.SubPnlNumCopies, "SubPnlNumCopies")
        Me.SubPnlNumCopies.Name = "SubPnlNumCopies"
        Me.SubPnlNumCopies.TabStop = True
        '
        'PnlNumCopies
        '
        Me.PnlNumCopies.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PnlNumCopies.Controls.Add(Me.NumCopies)
        resources.ApplyResources(Me.PnlNumCopies, "PnlNumCopies")
        Me.PnlNumCopies.Name = "PnlNumCopies"
        Me.PnlNumCopies.TabStop = True
        '
        'NumCopies
        '
        resources.ApplyResources(Me.NumCopies, "NumCopies")
        Me.NumCopies.BackColor = System.Drawing.Color.WhiteSmoke
        Me.NumCopies.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumCopies.ForeColor = System.Drawing.Color.DodgerBlue
        Me.NumCopies.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.NumCopies.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCopies.Name = "NumCopies"
        Me.NumCopies.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'BtnCancel
        '
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'LblDescrNumCopies
        '
        resources.ApplyResources(Me.LblDescrNumCopies, "LblDescrNumCopies")
        Me.LblDescrNumCopies.ForeColor = System.Drawing.Color.DarkGray
        Me.LblDescrNumCopies.Name = "LblDescrNumCopies"
        '
        'LblPrintTimeout
        '
        resources.ApplyResources(Me.LblPrintTimeout, "LblPrintTimeout")
        Me.LblPrintTimeout.ForeColor = System.Drawing.Color.DeepPink
        Me.LblPrintTimeout.Name = "LblPrintTimeout"
        '
        'BtnOk
        '
        resources.ApplyResources(Me.BtnOk, "BtnOk")
        Me.BtnOk.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'PicPackage
        '
        resources.ApplyResources(Me.PicPackage, "PicPackage")
        Me.PicPackage.Name = "PicPackage"
        Me.PicPackage.TabStop = False
        '
        'TimerAutoPrint
        '
        Me.TimerAutoPrint.Enabled = True
        Me.TimerAutoPrint.Interval = 1000
        '
        'FormCopies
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
        Me.Name = "FormCopies"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        Me.TlpUpDownButtons.ResumeLayout(False)
        Me.SubPnlNumCopies.ResumeLayout(False)
        Me.PnlNumCopies.ResumeLayout(False)
        CType(Me.NumCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicPackage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As Panel
    Friend WithEvents NumCopies As NumericUpDown
    Friend WithEvents BtnCancel As Button
    Friend WithEvents LblDescrNumCopies As Label
    Friend WithEvents LblPrintTimeout As Label
    Friend WithEvents BtnOk As Button
    Friend WithEvents PicPackage As PictureBox
    Friend WithEvents TimerAutoPrint As Timer
    Friend WithEvents SubPnlNumCopies As Panel
    Friend WithEvents PnlNumCopies As Panel
    Friend WithEvents TlpUpDownButtons As TableLayoutPanel
    Friend WithEvents BtnUp As Button
    Friend WithEvents BtnDown As Button
End Class
