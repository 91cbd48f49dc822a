<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDate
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
        Me.PnlDate1 = New System.Windows.Forms.Panel()
        Me.PnlDate2 = New System.Windows.Forms.Panel()
        Me.PnlDate3 = New System.Windows.Forms.Panel()
        Me.Calendar = New System.Windows.Forms.MonthCalendar()
        Me.TlpButtonsRight = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PnlDate1.SuspendLayout()
        Me.PnlDate2.SuspendLayout()
        Me.PnlDate3.SuspendLayout()
        Me.TlpButtonsRight.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlDate1
        '
        Me.PnlDate1.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlDate1.Controls.Add(Me.PnlDate2)
        Me.PnlDate1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDate1.Location = New System.Drawing.Point(1, 1)
        Me.PnlDate1.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlDate1.Name = "PnlDate1"
        Me.PnlDate1.Padding = New System.Windows.Forms.Padding(4)
        Me.PnlDate1.Size = New System.Drawing.Size(288, 190)
        Me.PnlDate1.TabIndex = 0
        '
        'PnlDate2
        '
        Me.PnlDate2.BackColor = System.Drawing.Color.DodgerBlue
        Me.PnlDate2.Controls.Add(Me.PnlDate3)
        Me.PnlDate2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDate2.Location = New System.Drawing.Point(4, 4)
        Me.PnlDate2.Name = "PnlDate2"
        Me.PnlDate2.Padding = New System.Windows.Forms.Padding(1)
        Me.PnlDate2.Size = New System.Drawing.Size(280, 182)
        Me.PnlDate2.TabIndex = 0
        '
        'PnlDate3
        '
        Me.PnlDate3.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.PnlDate3.Controls.Add(Me.Calendar)
        Me.PnlDate3.Controls.Add(Me.TlpButtonsRight)
        Me.PnlDate3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlDate3.Location = New System.Drawing.Point(1, 1)
        Me.PnlDate3.Margin = New System.Windows.Forms.Padding(0)
        Me.PnlDate3.Name = "PnlDate3"
        Me.PnlDate3.Padding = New System.Windows.Forms.Padding(2)
        Me.PnlDate3.Size = New System.Drawing.Size(278, 180)
        Me.PnlDate3.TabIndex = 0
        '
        'Calendar
        '
        Me.Calendar.Location = New System.Drawing.Point(9, 9)
        Me.Calendar.MaxSelectionCount = 1
        Me.Calendar.Name = "Calendar"
        Me.Calendar.ShowWeekNumbers = False
        Me.Calendar.TabIndex = 0
        '
        'TlpButtonsRight
        '
        Me.TlpButtonsRight.ColumnCount = 1
        Me.TlpButtonsRight.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TlpButtonsRight.Controls.Add(Me.BtnCancel, 0, 0)
        Me.TlpButtonsRight.Controls.Add(Me.BtnOk, 0, 1)
        Me.TlpButtonsRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.TlpButtonsRight.Location = New System.Drawing.Point(246, 2)
        Me.TlpButtonsRight.Margin = New System.Windows.Forms.Padding(0)
        Me.TlpButtonsRight.Name = "TlpButtonsRight"
        Me.TlpButtonsRight.RowCount = 2
        Me.TlpButtonsRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TlpButtonsRight.Size = New System.Drawing.Size(30, 176)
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
        Me.BtnCancel.Location = New System.Drawing.Point(2, 31)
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
        Me.BtnOk.Location = New System.Drawing.Point(2, 119)
        Me.BtnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.Size = New System.Drawing.Size(26, 26)
        Me.BtnOk.TabIndex = 1
        '
        'FormDate
        '
        Me.AcceptButton = Me.BtnOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(290, 192)
        Me.Controls.Add(Me.PnlDate1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDate"
        Me.Padding = New System.Windows.Forms.Padding(1)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Data"
        Me.PnlDate1.ResumeLayout(False)
        Me.PnlDate2.ResumeLayout(False)
        Me.PnlDate3.ResumeLayout(False)
        Me.TlpButtonsRight.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlDate1 As System.Windows.Forms.Panel
    Friend WithEvents PnlDate2 As System.Windows.Forms.Panel
    Friend WithEvents PnlDate3 As System.Windows.Forms.Panel
    Friend WithEvents Calendar As System.Windows.Forms.MonthCalendar
    Friend WithEvents TlpButtonsRight As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents BtnCancel As System.Windows.Forms.Button
    Friend WithEvents BtnOk As System.Windows.Forms.Button
End Class
