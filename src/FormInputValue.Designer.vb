<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormInputValue
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormInputValue))
        Me.TlpInputValue = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlInputValueBottom = New System.Windows.Forms.Panel()
        Me.PnlInputValueTop1 = New System.Windows.Forms.Panel()
        Me.PnlInputValueTop2 = New System.Windows.Forms.Panel()
        Me.PnlInputValueTop3 = New System.Windows.Forms.Panel()
        Me.TlpButtonsLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.BtnDown = New System.Windows.Forms.Button()
        Me.TlpButtonsRight = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.NumValue = New System.Windows.Forms.NumericUpDown()
        Me.TimerUpDown = New System.Windows.Forms.Timer(Me.components)
        Me.TlpInputValue.SuspendLayout()
        Me.PnlInputValueTop1.SuspendLayout()
        Me.PnlInputValueTop2.SuspendLayout()
        Me.PnlInputValueTop3.SuspendLayout()
        Me.TlpButtonsLeft.SuspendLayout()
        Me.TlpButtonsRight.SuspendLayout()
        CType(Me.NumValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlpInputValue
        '
        Me.TlpInputValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TlpInputValue.ColumnCount = 1
        Me.TlpInputValue.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpInputValue.Controls.Add(Me.PnlInputValueBottom, 0, 1)
        Me.TlpInputValue.Controls.Add(Me.PnlInputValueTop1, 0, 0)
        Me.TlpInputValue.Location = New System.Drawing.Point(0, 0)
        Me.TlpInputValue.Name = "TlpInputValue"
        Me.TlpInputValue.RowCount = 2
        Me.TlpInputValue.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpInputValue.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 16.0!))
        Me.TlpInputValue.Size = New System.Drawing.Size(300, 90)
        Me.TlpInputValue.TabIndex = 16
        '
        'PnlInputValueBottom
        '
        Me.PnlInputValueBottom.BackgroundImage = CType(resources.GetObject("PnlInputValueBottom.BackgroundImage"), System.Drawing.Image)
        Me.PnlInputValueBottom.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PnlInputValueBottom.Dock = System.Windows.Forms.DockStyle.Left
        Me.PnlInputValueBottom.Location = New System.Drawing.Point(0, 74)
        Me.PnlInputValueBottom.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlInputValueBottom.Name = "PnlInputValueBottom"
        Me.PnlInputValueBottom.Size = New System.Drawing.Size(200, 16)
        Me.PnlInputValueBottom.TabIndex = 1
        '
        'PnlInputValueTop1
        '
        Me.PnlInputValueTop1.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlInputValueTop1.Controls.Add(Me.PnlInputValueTop2)
        Me.PnlInputValueTop1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlInputValueTop1.Location = New System.Drawing.Point(0, 0)
        Me.PnlInputValueTop1.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlInputValueTop1.Name = "PnlInputValueTop1"
        Me.PnlInputValueTop1.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlInputValueTop1.Size = New System.Drawing.Size(300, 74)
        Me.PnlInputValueTop1.TabIndex = 0
        '
        'PnlInputValueTop2
        '
        Me.PnlInputValueTop2.BackColor = System.Drawing.Color.DodgerBlue
        Me.PnlInputValueTop2.Controls.Add(Me.PnlInputValueTop3)
        Me.PnlInputValueTop2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlInputValueTop2.Location = New System.Drawing.Point(4, 4)
        Me.PnlInputValueTop2.Name = "PnlInputValueTop2"
        Me.PnlInputValueTop2.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlInputValueTop2.Size = New System.Drawing.Size(292, 66)
        Me.PnlInputValueTop2.TabIndex = 1
        '
        'PnlInputValueTop3
        '
        Me.PnlInputValueTop3.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlInputValueTop3.Controls.Add(Me.TlpButtonsLeft)
        Me.PnlInputValueTop3.Controls.Add(Me.TlpButtonsRight)
        Me.PnlInputValueTop3.Controls.Add(Me.NumValue)
        Me.PnlInputValueTop3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlInputValueTop3.Location = New System.Drawing.Point(1, 1)
        Me.PnlInputValueTop3.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlInputValueTop3.Name = "PnlInputValueTop3"
        Me.PnlInputValueTop3.Padding = New System.Windows.Forms.Padding(2)
        Me.PnlInputValueTop3.Size = New System.Drawing.Size(290, 64)
        Me.PnlInputValueTop3.TabIndex = 1
        '
        'TlpButtonsLeft
        '
        Me.TlpButtonsLeft.ColumnCount = 1
        Me.TlpButtonsLeft.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsLeft.Controls.Add(Me.BtnUp, 0, 0)
        Me.TlpButtonsLeft.Controls.Add(Me.BtnDown, 0, 1)
        Me.TlpButtonsLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.TlpButtonsLeft.Location = New System.Drawing.Point(2, 2)
        Me.TlpButtonsLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpButtonsLeft.Name = "TlpButtonsLeft"
        Me.TlpButtonsLeft.RowCount = 2
        Me.TlpButtonsLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsLeft.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsLeft.Size = New System.Drawing.Size(30, 60)
        Me.TlpButtonsLeft.TabIndex = 4
        '
        'BtnUp
        '
        Me.BtnUp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnUp.BackgroundImage = CType(resources.GetObject("BtnUp.BackgroundImage"), System.Drawing.Image)
        Me.BtnUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnUp.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnUp.FlatAppearance.BorderSize = 0
        Me.BtnUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnUp.Location = New System.Drawing.Point(2, 2)
        Me.BtnUp.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnUp.Name = "BtnUp"
        Me.BtnUp.Size = New System.Drawing.Size(26, 26)
        Me.BtnUp.TabIndex = 2
        '
        'BtnDown
        '
        Me.BtnDown.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.BtnDown.BackgroundImage = CType(resources.GetObject("BtnDown.BackgroundImage"), System.Drawing.Image)
        Me.BtnDown.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.BtnDown.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnDown.FlatAppearance.BorderSize = 0
        Me.BtnDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.BtnDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnDown.Location = New System.Drawing.Point(2, 32)
        Me.BtnDown.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnDown.Name = "BtnDown"
        Me.BtnDown.Size = New System.Drawing.Size(26, 26)
        Me.BtnDown.TabIndex = 1
        '
        'TlpButtonsRight
        '
        Me.TlpButtonsRight.ColumnCount = 1
        Me.TlpButtonsRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.Controls.Add(Me.BtnCancel, 0, 0)
        Me.TlpButtonsRight.Controls.Add(Me.BtnOk, 0, 1)
        Me.TlpButtonsRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.TlpButtonsRight.Location = New System.Drawing.Point(258, 2)
        Me.TlpButtonsRight.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpButtonsRight.Name = "TlpButtonsRight"
        Me.TlpButtonsRight.RowCount = 2
        Me.TlpButtonsRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.Size = New System.Drawing.Size(30, 60)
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
        Me.BtnCancel.Location = New System.Drawing.Point(2, 2)
        Me.BtnCancel.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(26, 26)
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
        Me.BtnOk.Location = New System.Drawing.Point(2, 32)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(26, 26)
        Me.BtnOk.TabIndex = 1
        '
        'NumValue
        '
        Me.NumValue.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.NumValue.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumValue.DecimalPlaces = 6
        Me.NumValue.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumValue.ForeColor = System.Drawing.Color.DodgerBlue
        Me.NumValue.Location = New System.Drawing.Point(9, 9)
        Me.NumValue.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumValue.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumValue.Name = "NumValue"
        Me.NumValue.Size = New System.Drawing.Size(250, 46)
        Me.NumValue.TabIndex = 3
        Me.NumValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumValue.UpDownAlign = System.Windows.Forms.LeftRightAlignment.Left
        Me.NumValue.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'TimerUpDown
        '
        Me.TimerUpDown.Interval = 500
        '
        'FormInputValue
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(300, 90)
        Me.Controls.Add(Me.TlpInputValue)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormInputValue"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Tare"
        Me.TlpInputValue.ResumeLayout(False)
        Me.PnlInputValueTop1.ResumeLayout(False)
        Me.PnlInputValueTop2.ResumeLayout(False)
        Me.PnlInputValueTop3.ResumeLayout(False)
        Me.TlpButtonsLeft.ResumeLayout(False)
        Me.TlpButtonsRight.ResumeLayout(False)
        CType(Me.NumValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnOk As System.Windows.Forms.Button
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents TlpInputValue As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PnlInputValueBottom As System.Windows.Forms.Panel
    Friend WithEvents PnlInputValueTop1 As System.Windows.Forms.Panel
    Friend WithEvents PnlInputValueTop2 As System.Windows.Forms.Panel
    Friend WithEvents PnlInputValueTop3 As System.Windows.Forms.Panel
    Friend WithEvents NumValue As System.Windows.Forms.NumericUpDown
    Friend WithEvents TlpButtonsRight As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TlpButtonsLeft As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnUp As System.Windows.Forms.Button
    Friend WithEvents BtnDown As System.Windows.Forms.Button
    Friend WithEvents TimerUpDown As System.Windows.Forms.Timer

End Class
