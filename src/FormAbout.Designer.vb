<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormAbout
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

    Friend WithEvents TableLayoutPanel As TableLayoutPanel
    Friend WithEvents LabelProductName As Label
    Friend WithEvents LabelVersion As Label
    Friend WithEvents OKButton As Button
    Friend WithEvents LabelCopyright As Label

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormAbout))
        TableLayoutPanel = New TableLayoutPanel()
        LabelProductName = New Label()
        LabelVersion = New Label()
        LabelCopyright = New Label()
        OKButton = New Button()
        LabelBoxDescription = New Label()
        LinkLabel1 = New LinkLabel()
        TableLayoutPanel.SuspendLayout()
        SuspendLayout()
        ' 
        ' TableLayoutPanel
        ' 
        TableLayoutPanel.BackColor = Color.Transparent
        TableLayoutPanel.ColumnCount = 1
        TableLayoutPanel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100F))
        TableLayoutPanel.Controls.Add(LabelProductName, 0, 0)
        TableLayoutPanel.Controls.Add(LabelVersion, 0, 1)
        TableLayoutPanel.Controls.Add(LabelCopyright, 0, 2)
        TableLayoutPanel.Controls.Add(OKButton, 0, 5)
        TableLayoutPanel.Controls.Add(LabelBoxDescription, 0, 4)
        TableLayoutPanel.Controls.Add(LinkLabel1, 0, 3)
        TableLayoutPanel.Dock = DockStyle.Fill
        TableLayoutPanel.Location = New Point(16, 9)
        TableLayoutPanel.Margin = New Padding(6, 6, 6, 6)
        TableLayoutPanel.Name = "TableLayoutPanel"
        TableLayoutPanel.RowCount = 6
        TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 20F))
        TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 10F))
        TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 11F))
        TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 13F))
        TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 33F))
        TableLayoutPanel.RowStyles.Add(New RowStyle(SizeType.Percent, 13F))
        TableLayoutPanel.Size = New Size(700, 416)
        TableLayoutPanel.TabIndex = 0
        ' 
        ' LabelProductName
        ' 
        LabelProductName.Dock = DockStyle.Fill
        LabelProductName.Font = New Font("Microsoft Sans Serif", 14.25F, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        LabelProductName.ForeColor = Color.SteelBlue
        LabelProductName.Location = New Point(6, 0)
        LabelProductName.Margin = New Padding(6, 0, 6, 0)
        LabelProductName.Name = "LabelProductName"
        LabelProductName.Size = New Size(688, 83)
        LabelProductName.TabIndex = 0
        LabelProductName.Text = "Nome prodotto"
        ' 
        ' LabelVersion
        ' 
        LabelVersion.Dock = DockStyle.Fill
        LabelVersion.ForeColor = Color.MidnightBlue
        LabelVersion.Location = New Point(18, 83)
        LabelVersion.Margin = New Padding(18, 0, 6, 0)
        LabelVersion.MaximumSize = New Size(0, 31)
        LabelVersion.Name = "LabelVersion"
        LabelVersion.Size = New Size(676, 31)
        LabelVersion.TabIndex = 0
        LabelVersion.Text = "Versione"
        LabelVersion.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' LabelCopyright
        ' 
        LabelCopyright.Dock = DockStyle.Fill
        LabelCopyright.ForeColor = Color.MidnightBlue
        LabelCopyright.Location = New Point(18, 124)
        LabelCopyright.Margin = New Padding(18, 0, 6, 0)
        LabelCopyright.MaximumSize = New Size(0, 31)
        LabelCopyright.Name = "LabelCopyright"
        LabelCopyright.Size = New Size(676, 31)
        LabelCopyright.TabIndex = 0
        LabelCopyright.Text = "Copyright"
        LabelCopyright.TextAlign = ContentAlignment.MiddleLeft
        ' 
        ' OKButton
        ' 
        OKButton.Anchor = AnchorStyles.Bottom Or AnchorStyles.Right
        OKButton.DialogResult = DialogResult.Cancel
        OKButton.Location = New Point(544, 366)
        OKButton.Margin = New Padding(6, 6, 6, 6)
        OKButton.Name = "OKButton"
        OKButton.Size = New Size(150, 44)
        OKButton.TabIndex = 0
        OKButton.Text = "&OK"
        ' 
        ' LabelBoxDescription
        ' 
        LabelBoxDescription.Dock = DockStyle.Fill
        LabelBoxDescription.ForeColor = Color.MidnightBlue
        LabelBoxDescription.Location = New Point(18, 229)
        LabelBoxDescription.Margin = New Padding(18, 6, 6, 6)
        LabelBoxDescription.Name = "LabelBoxDescription"
        LabelBoxDescription.Size = New Size(676, 125)
        LabelBoxDescription.TabIndex = 0
        LabelBoxDescription.Text = resources.GetString("LabelBoxDescription.Text")
        ' 
        ' LinkLabel1
        ' 
        LinkLabel1.AutoSize = True
        LinkLabel1.Location = New Point(18, 169)
        LinkLabel1.Margin = New Padding(18, 0, 6, 0)
        LinkLabel1.Name = "LinkLabel1"
        LinkLabel1.Size = New Size(127, 25)
        LinkLabel1.TabIndex = 1
        LinkLabel1.TabStop = True
        LinkLabel1.Text = "www.ixdezo.it"
        ' 
        ' FormAbout
        ' 
        AutoScaleDimensions = New SizeF(11F, 24F)
        AutoScaleMode = AutoScaleMode.Font
        BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), Image)
        BackgroundImageLayout = ImageLayout.Stretch
        CancelButton = OKButton
        ClientSize = New Size(732, 434)
        Controls.Add(TableLayoutPanel)
        FormBorderStyle = FormBorderStyle.FixedDialog
        Margin = New Padding(6, 6, 6, 6)
        MaximizeBox = False
        MinimizeBox = False
        Name = "FormAbout"
        Padding = New Padding(16, 9, 16, 9)
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        Text = "Informazioni ..."
        TableLayoutPanel.ResumeLayout(False)
        TableLayoutPanel.PerformLayout()
        ResumeLayout(False)
    End Sub
    Friend WithEvents LabelBoxDescription As Label
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
