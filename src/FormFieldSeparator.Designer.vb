<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFieldSeparator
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
        Me.PnlSeparator1 = New System.Windows.Forms.Panel()
        Me.PnlSeparator2 = New System.Windows.Forms.Panel()
        Me.PnlSeparator3 = New System.Windows.Forms.Panel()
        Me.LblSeparator = New System.Windows.Forms.Label()
        Me.CmbSeparator = New System.Windows.Forms.ComboBox()
        Me.TlpButtonsRight = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PnlSeparator1.SuspendLayout()
        Me.PnlSeparator2.SuspendLayout()
        Me.PnlSeparator3.SuspendLayout()
        Me.TlpButtonsRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlSeparator1
        '
        Me.PnlSeparator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlSeparator1.Controls.Add(Me.PnlSeparator2)
        Me.PnlSeparator1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSeparator1.Location = New System.Drawing.Point(1, 1)
        Me.PnlSeparator1.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlSeparator1.Name = "PnlSeparator1"
        Me.PnlSeparator1.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlSeparator1.Size = New System.Drawing.Size(318, 88)
        Me.PnlSeparator1.TabIndex = 0
        '
        'PnlSeparator2
        '
        Me.PnlSeparator2.BackColor = System.Drawing.Color.DodgerBlue
        Me.PnlSeparator2.Controls.Add(Me.PnlSeparator3)
        Me.PnlSeparator2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSeparator2.Location = New System.Drawing.Point(4, 4)
        Me.PnlSeparator2.Name = "PnlSeparator2"
        Me.PnlSeparator2.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlSeparator2.Size = New System.Drawing.Size(310, 80)
        Me.PnlSeparator2.TabIndex = 0
        '
        'PnlSeparator3
        '
        Me.PnlSeparator3.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlSeparator3.Controls.Add(Me.LblSeparator)
        Me.PnlSeparator3.Controls.Add(Me.CmbSeparator)
        Me.PnlSeparator3.Controls.Add(Me.TlpButtonsRight)
        Me.PnlSeparator3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlSeparator3.Location = New System.Drawing.Point(1, 1)
        Me.PnlSeparator3.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlSeparator3.Name = "PnlSeparator3"
        Me.PnlSeparator3.Padding = New System.Windows.Forms.Padding(2)
        Me.PnlSeparator3.Size = New System.Drawing.Size(308, 78)
        Me.PnlSeparator3.TabIndex = 0
        '
        'LblSeparator
        '
        Me.LblSeparator.AutoSize = True
        Me.LblSeparator.BackColor = System.Drawing.Color.Transparent
        Me.LblSeparator.ForeColor = System.Drawing.Color.Gray
        Me.LblSeparator.Location = New System.Drawing.Point(10, 10)
        Me.LblSeparator.Name = "LblSeparator"
        Me.LblSeparator.Size = New System.Drawing.Size(104, 13)
        Me.LblSeparator.TabIndex = 2
        Me.LblSeparator.Text = "Separatore di campo"
        '
        'CmbSeparator
        '
        Me.CmbSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CmbSeparator.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.CmbSeparator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CmbSeparator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CmbSeparator.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbSeparator.ForeColor = System.Drawing.Color.DodgerBlue
        Me.CmbSeparator.FormattingEnabled = True
        Me.CmbSeparator.Location = New System.Drawing.Point(10, 32)
        Me.CmbSeparator.Name = "CmbSeparator"
        Me.CmbSeparator.Size = New System.Drawing.Size(254, 32)
        Me.CmbSeparator.TabIndex = 0
        '
        'TlpButtonsRight
        '
        Me.TlpButtonsRight.ColumnCount = 1
        Me.TlpButtonsRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpButtonsRight.Controls.Add(Me.BtnCancel, 0, 0)
        Me.TlpButtonsRight.Controls.Add(Me.BtnOk, 0, 1)
        Me.TlpButtonsRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.TlpButtonsRight.Location = New System.Drawing.Point(276, 2)
        Me.TlpButtonsRight.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpButtonsRight.Name = "TlpButtonsRight"
        Me.TlpButtonsRight.RowCount = 2
        Me.TlpButtonsRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.Size = New System.Drawing.Size(30, 74)
        Me.TlpButtonsRight.TabIndex = 1
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnCancel.BackgroundImage = My.Resources.Resources.ExitWhite
        Me.BtnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.Location = New System.Drawing.Point(2, 5)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(26, 26)
        Me.BtnCancel.TabIndex = 2
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOk.BackgroundImage = My.Resources.Resources.SaveWhite
        Me.BtnOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.Location = New System.Drawing.Point(2, 42)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(26, 26)
        Me.BtnOk.TabIndex = 1
        '
        'FormFieldSeparator
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(320, 90)
        Me.Controls.Add(Me.PnlSeparator1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFieldSeparator"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Separatore di campo"
        Me.PnlSeparator1.ResumeLayout(False)
        Me.PnlSeparator2.ResumeLayout(False)
        Me.PnlSeparator3.ResumeLayout(False)
        Me.PnlSeparator3.PerformLayout()
        Me.TlpButtonsRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlSeparator1 As System.Windows.Forms.Panel
    Friend WithEvents PnlSeparator2 As System.Windows.Forms.Panel
    Friend WithEvents PnlSeparator3 As System.Windows.Forms.Panel
    Friend WithEvents LblSeparator As System.Windows.Forms.Label
    Friend WithEvents CmbSeparator As System.Windows.Forms.ComboBox
    Friend WithEvents TlpButtonsRight As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
End Class
