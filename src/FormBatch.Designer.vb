<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormBatch
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBatch))
        Me.TlpBatch = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlBatchBottom = New System.Windows.Forms.Panel()
        Me.PnlBatchTop1 = New System.Windows.Forms.Panel()
        Me.PnlBatchTop2 = New System.Windows.Forms.Panel()
        Me.PnlBatchTop3 = New System.Windows.Forms.Panel()
        Me.TxbBatch = New System.Windows.Forms.TextBox()
        Me.TlpButtonsRight = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.TimerUpDown = New System.Windows.Forms.Timer(Me.components)
        Me.TlpBatch.SuspendLayout()
        Me.PnlBatchTop1.SuspendLayout()
        Me.PnlBatchTop2.SuspendLayout()
        Me.PnlBatchTop3.SuspendLayout()
        Me.TlpButtonsRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpBatch
        '
        Me.TlpBatch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpBatch.ColumnCount = 1
        Me.TlpBatch.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBatch.Controls.Add(Me.PnlBatchBottom, 0, 0)
        Me.TlpBatch.Controls.Add(Me.PnlBatchTop1, 0, 1)
        Me.TlpBatch.Location = New System.Drawing.Point(0, 0)
        Me.TlpBatch.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TlpBatch.Name = "TlpBatch"
        Me.TlpBatch.RowCount = 2
        Me.TlpBatch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TlpBatch.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpBatch.Size = New System.Drawing.Size(550, 166)
        Me.TlpBatch.TabIndex = 16
        '
        'PnlBatchBottom
        '
        Me.PnlBatchBottom.BackgroundImage = CType(resources.GetObject("PnlBatchBottom.BackgroundImage"), System.Drawing.Image)
        Me.PnlBatchBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlBatchBottom.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlBatchBottom.Location = New System.Drawing.Point(0, 0)
        Me.PnlBatchBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlBatchBottom.Name = "PnlBatchBottom"
        Me.PnlBatchBottom.Size = New System.Drawing.Size(367, 30)
        Me.PnlBatchBottom.TabIndex = 1
        '
        'PnlBatchTop1
        '
        Me.PnlBatchTop1.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlBatchTop1.Controls.Add(Me.PnlBatchTop2)
        Me.PnlBatchTop1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBatchTop1.Location = New System.Drawing.Point(0, 30)
        Me.PnlBatchTop1.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlBatchTop1.Name = "PnlBatchTop1"
        Me.PnlBatchTop1.Padding = New System.Windows.Forms.Padding(7, 7, 7, 7)
        Me.PnlBatchTop1.Size = New System.Drawing.Size(550, 136)
        Me.PnlBatchTop1.TabIndex = 0
        '
        'PnlBatchTop2
        '
        Me.PnlBatchTop2.BackColor = System.Drawing.Color.DodgerBlue
        Me.PnlBatchTop2.Controls.Add(Me.PnlBatchTop3)
        Me.PnlBatchTop2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBatchTop2.Location = New System.Drawing.Point(7, 7)
        Me.PnlBatchTop2.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.PnlBatchTop2.Name = "PnlBatchTop2"
        Me.PnlBatchTop2.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PnlBatchTop2.Size = New System.Drawing.Size(536, 122)
        Me.PnlBatchTop2.TabIndex = 1
        '
        'PnlBatchTop3
        '
        Me.PnlBatchTop3.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlBatchTop3.Controls.Add(Me.TxbBatch)
        Me.PnlBatchTop3.Controls.Add(Me.TlpButtonsRight)
        Me.PnlBatchTop3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlBatchTop3.Location = New System.Drawing.Point(2, 2)
        Me.PnlBatchTop3.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlBatchTop3.Name = "PnlBatchTop3"
        Me.PnlBatchTop3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PnlBatchTop3.Size = New System.Drawing.Size(532, 118)
        Me.PnlBatchTop3.TabIndex = 1
        '
        'TxbBatch
        '
        Me.TxbBatch.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxbBatch.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.TxbBatch.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxbBatch.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxbBatch.Font = New System.Drawing.Font("Arial", 27.75!)
        Me.TxbBatch.ForeColor = System.Drawing.Color.DodgerBlue
        Me.TxbBatch.Location = New System.Drawing.Point(20, 20)
        Me.TxbBatch.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.TxbBatch.MaxLength = 50
        Me.TxbBatch.Name = "TxbBatch"
        Me.TxbBatch.Size = New System.Drawing.Size(447, 75)
        Me.TxbBatch.TabIndex = 0
        '
        'TlpButtonsRight
        '
        Me.TlpButtonsRight.ColumnCount = 1
        Me.TlpButtonsRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.Controls.Add(Me.BtnCancel, 0, 0)
        Me.TlpButtonsRight.Controls.Add(Me.BtnOk, 0, 1)
        Me.TlpButtonsRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.TlpButtonsRight.Location = New System.Drawing.Point(473, 4)
        Me.TlpButtonsRight.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpButtonsRight.Name = "TlpButtonsRight"
        Me.TlpButtonsRight.RowCount = 2
        Me.TlpButtonsRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.Size = New System.Drawing.Size(55, 110)
        Me.TlpButtonsRight.TabIndex = 1
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnCancel.BackgroundImage = CType(resources.GetObject("BtnCancel.BackgroundImage"), System.Drawing.Image)
        Me.BtnCancel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnCancel.Location = New System.Drawing.Point(3, 3)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(48, 48)
        Me.BtnCancel.TabIndex = 2
        '
        'BtnOk
        '
        Me.BtnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnOk.BackgroundImage = CType(resources.GetObject("BtnOk.BackgroundImage"), System.Drawing.Image)
        Me.BtnOk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnOk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnOk.FlatAppearance.BorderSize = 0
        Me.BtnOk.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnOk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnOk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnOk.Location = New System.Drawing.Point(3, 58)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(48, 48)
        Me.BtnOk.TabIndex = 1
        '
        'TimerUpDown
        '
        Me.TimerUpDown.Interval = 500
        '
        'FormBatch
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(550, 166)
        Me.Controls.Add(Me.TlpBatch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBatch"
        Me.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Tare"
        Me.TlpBatch.ResumeLayout(False)
        Me.PnlBatchTop1.ResumeLayout(False)
        Me.PnlBatchTop2.ResumeLayout(False)
        Me.PnlBatchTop3.ResumeLayout(False)
        Me.PnlBatchTop3.PerformLayout()
        Me.TlpButtonsRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TlpBatch As TableLayoutPanel
    Friend WithEvents PnlBatchBottom As Panel
    Friend WithEvents PnlBatchTop1 As Panel
    Friend WithEvents PnlBatchTop2 As Panel
    Friend WithEvents PnlBatchTop3 As Panel
    Friend WithEvents TlpButtonsRight As TableLayoutPanel
    Friend WithEvents TimerUpDown As Timer
    Friend WithEvents TxbBatch As TextBox
End Class
