<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormCoffee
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormCoffee))
        Me.LblCoffeeBreak = New System.Windows.Forms.Label()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.TlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'LblCoffeeBreak
        '
        resources.ApplyResources(Me.LblCoffeeBreak, "LblCoffeeBreak")
        Me.LblCoffeeBreak.AutoEllipsis = True
        Me.LblCoffeeBreak.BackColor = System.Drawing.Color.Transparent
        Me.LblCoffeeBreak.Name = "LblCoffeeBreak"
        '
        'LblMessage
        '
        resources.ApplyResources(Me.LblMessage, "LblMessage")
        Me.LblMessage.BackColor = System.Drawing.Color.Transparent
        Me.LblMessage.ForeColor = System.Drawing.Color.DeepPink
        Me.LblMessage.Name = "LblMessage"
        '
        'TlpMain
        '
        resources.ApplyResources(Me.TlpMain, "TlpMain")
        Me.TlpMain.Controls.Add(Me.BtnCancel, 2, 1)
        Me.TlpMain.Controls.Add(Me.LblCancel, 2, 0)
        Me.TlpMain.Controls.Add(Me.LblCoffeeBreak, 1, 1)
        Me.TlpMain.Name = "TlpMain"
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.Name = "BtnCancel"
        '
        'LblCancel
        '
        resources.ApplyResources(Me.LblCancel, "LblCancel")
        Me.LblCancel.AutoEllipsis = True
        Me.LblCancel.BackColor = System.Drawing.Color.Transparent
        Me.LblCancel.Name = "LblCancel"
        '
        'FormCoffee
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.LblMessage)
        Me.Controls.Add(Me.TlpMain)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(34, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormCoffee"
        Me.ShowInTaskbar = False
        Me.TlpMain.ResumeLayout(False)
        Me.TlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnCancel As Button
    Friend WithEvents LblCoffeeBreak As Label
    Friend WithEvents LblMessage As Label
    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents LblCancel As Label
End Class
