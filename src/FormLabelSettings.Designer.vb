<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLabelSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormLabelSettings))
        Me.TlpButtons = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.GrbLandscape = New System.Windows.Forms.GroupBox()
        Me.RdbHorizontal = New System.Windows.Forms.RadioButton()
        Me.RdbVertical = New System.Windows.Forms.RadioButton()
        Me.GrbMargins = New System.Windows.Forms.GroupBox()
        Me.NumMarginBottom = New System.Windows.Forms.NumericUpDown()
        Me.NumMarginTop = New System.Windows.Forms.NumericUpDown()
        Me.NumMarginRight = New System.Windows.Forms.NumericUpDown()
        Me.NumMarginLeft = New System.Windows.Forms.NumericUpDown()
        Me.LblDescrMarginBottom = New System.Windows.Forms.Label()
        Me.LblDescrMarginTop = New System.Windows.Forms.Label()
        Me.LblDescrMarginRight = New System.Windows.Forms.Label()
        Me.LblDescrMarginLeft = New System.Windows.Forms.Label()
        Me.GrbPageSize = New System.Windows.Forms.GroupBox()
        Me.NumCustomHeight = New System.Windows.Forms.NumericUpDown()
        Me.NumCustomWidth = New System.Windows.Forms.NumericUpDown()
        Me.LblDescrCustomHeight = New System.Windows.Forms.Label()
        Me.LblDescrCustomWidth = New System.Windows.Forms.Label()
        Me.PnlPreview = New System.Windows.Forms.Panel()
        Me.PnlImage = New System.Windows.Forms.Panel()
        Me.TlpPreview = New System.Windows.Forms.TableLayoutPanel()
        Me.ImageListPaper = New System.Windows.Forms.ImageList(Me.components)
        Me.ChbBlackAndWhite = New System.Windows.Forms.CheckBox()
        Me.ChbSplitTwoCopies = New System.Windows.Forms.CheckBox()
        Me.TlpButtons.SuspendLayout()
        Me.GrbLandscape.SuspendLayout()
        Me.GrbMargins.SuspendLayout()
        CType(Me.NumMarginBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMarginTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMarginRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumMarginLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrbPageSize.SuspendLayout()
        CType(Me.NumCustomHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumCustomWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlPreview.SuspendLayout()
        Me.TlpPreview.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlpButtons
        '
        resources.ApplyResources(Me.TlpButtons, "TlpButtons")
        Me.TlpButtons.Controls.Add(Me.BtnOk, 2, 0)
        Me.TlpButtons.Controls.Add(Me.BtnCancel, 0, 0)
        Me.TlpButtons.Name = "TlpButtons"
        '
        'BtnOk
        '
        resources.ApplyResources(Me.BtnOk, "BtnOk")
        Me.BtnOk.BackColor = System.Drawing.Color.White
        Me.BtnOk.ForeColor = System.Drawing.Color.Black
        Me.BtnOk.Name = "BtnOk"
        Me.BtnOk.UseVisualStyleBackColor = False
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.BackColor = System.Drawing.Color.White
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.ForeColor = System.Drawing.Color.Black
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.UseVisualStyleBackColor = False
        '
        'GrbLandscape
        '
        Me.GrbLandscape.Controls.Add(Me.RdbHorizontal)
        Me.GrbLandscape.Controls.Add(Me.RdbVertical)
        Me.GrbLandscape.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GrbLandscape, "GrbLandscape")
        Me.GrbLandscape.Name = "GrbLandscape"
        Me.GrbLandscape.TabStop = False
        '
        'RdbHorizontal
        '
        resources.ApplyResources(Me.RdbHorizontal, "RdbHorizontal")
        Me.RdbHorizontal.Name = "RdbHorizontal"
        Me.RdbHorizontal.UseVisualStyleBackColor = True
        '
        'RdbVertical
        '
        resources.ApplyResources(Me.RdbVertical, "RdbVertical")
        Me.RdbVertical.Checked = True
        Me.RdbVertical.Name = "RdbVertical"
        Me.RdbVertical.TabStop = True
        Me.RdbVertical.UseVisualStyleBackColor = True
        '
        'GrbMargins
        '
        Me.GrbMargins.Controls.Add(Me.NumMarginBottom)
        Me.GrbMargins.Controls.Add(Me.NumMarginTop)
        Me.GrbMargins.Controls.Add(Me.NumMarginRight)
        Me.GrbMargins.Controls.Add(Me.NumMarginLeft)
        Me.GrbMargins.Controls.Add(Me.LblDescrMarginBottom)
        Me.GrbMargins.Controls.Add(Me.LblDescrMarginTop)
        Me.GrbMargins.Controls.Add(Me.LblDescrMarginRight)
        Me.GrbMargins.Controls.Add(Me.LblDescrMarginLeft)
        Me.GrbMargins.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GrbMargins, "GrbMargins")
        Me.GrbMargins.Name = "GrbMargins"
        Me.GrbMargins.TabStop = False
        '
        'NumMarginBottom
        '
        resources.ApplyResources(Me.NumMarginBottom, "NumMarginBottom")
        Me.NumMarginBottom.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumMarginBottom.Name = "NumMarginBottom"
        '
        'NumMarginTop
        '
        resources.ApplyResources(Me.NumMarginTop, "NumMarginTop")
        Me.NumMarginTop.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumMarginTop.Name = "NumMarginTop"
        '
        'NumMarginRight
        '
        resources.ApplyResources(Me.NumMarginRight, "NumMarginRight")
        Me.NumMarginRight.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumMarginRight.Name = "NumMarginRight"
        '
        'NumMarginLeft
        '
        resources.ApplyResources(Me.NumMarginLeft, "NumMarginLeft")
        Me.NumMarginLeft.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumMarginLeft.Name = "NumMarginLeft"
        '
        'LblDescrMarginBottom
        '
        resources.ApplyResources(Me.LblDescrMarginBottom, "LblDescrMarginBottom")
        Me.LblDescrMarginBottom.Name = "LblDescrMarginBottom"
        '
        'LblDescrMarginTop
        '
        resources.ApplyResources(Me.LblDescrMarginTop, "LblDescrMarginTop")
        Me.LblDescrMarginTop.Name = "LblDescrMarginTop"
        '
        'LblDescrMarginRight
        '
        resources.ApplyResources(Me.LblDescrMarginRight, "LblDescrMarginRight")
        Me.LblDescrMarginRight.Name = "LblDescrMarginRight"
        '
        'LblDescrMarginLeft
        '
        resources.ApplyResources(Me.LblDescrMarginLeft, "LblDescrMarginLeft")
        Me.LblDescrMarginLeft.Name = "LblDescrMarginLeft"
        '
        'GrbPageSize
        '
        Me.GrbPageSize.Controls.Add(Me.NumCustomHeight)
        Me.GrbPageSize.Controls.Add(Me.NumCustomWidth)
        Me.GrbPageSize.Controls.Add(Me.LblDescrCustomHeight)
        Me.GrbPageSize.Controls.Add(Me.LblDescrCustomWidth)
        Me.GrbPageSize.ForeColor = System.Drawing.Color.White
        resources.ApplyResources(Me.GrbPageSize, "GrbPageSize")
        Me.GrbPageSize.Name = "GrbPageSize"
        Me.GrbPageSize.TabStop = False
        '
        'NumCustomHeight
        '
        resources.ApplyResources(Me.NumCustomHeight, "NumCustomHeight")
        Me.NumCustomHeight.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumCustomHeight.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCustomHeight.Name = "NumCustomHeight"
        Me.NumCustomHeight.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'NumCustomWidth
        '
        resources.ApplyResources(Me.NumCustomWidth, "NumCustomWidth")
        Me.NumCustomWidth.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NumCustomWidth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumCustomWidth.Name = "NumCustomWidth"
        Me.NumCustomWidth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LblDescrCustomHeight
        '
        resources.ApplyResources(Me.LblDescrCustomHeight, "LblDescrCustomHeight")
        Me.LblDescrCustomHeight.Name = "LblDescrCustomHeight"
        '
        'LblDescrCustomWidth
        '
        resources.ApplyResources(Me.LblDescrCustomWidth, "LblDescrCustomWidth")
        Me.LblDescrCustomWidth.Name = "LblDescrCustomWidth"
        '
        'PnlPreview
        '
        resources.ApplyResources(Me.PnlPreview, "PnlPreview")
        Me.PnlPreview.BackColor = System.Drawing.Color.White
        Me.PnlPreview.Controls.Add(Me.PnlImage)
        Me.PnlPreview.Name = "PnlPreview"
        '
        'PnlImage
        '
        resources.ApplyResources(Me.PnlImage, "PnlImage")
        Me.PnlImage.Name = "PnlImage"
        '
        'TlpPreview
        '
        resources.ApplyResources(Me.TlpPreview, "TlpPreview")
        Me.TlpPreview.Controls.Add(Me.PnlPreview, 0, 0)
        Me.TlpPreview.Name = "TlpPreview"
        '
        'ImageListPaper
        '
        Me.ImageListPaper.ImageStream = CType(resources.GetObject("ImageListPaper.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListPaper.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListPaper.Images.SetKeyName(0, "LabelColorVertical.png")
        Me.ImageListPaper.Images.SetKeyName(1, "LabelColorHorizontal.png")
        Me.ImageListPaper.Images.SetKeyName(2, "LabelBlack&WhiteVertical.png")
        Me.ImageListPaper.Images.SetKeyName(3, "LabelBlack&WhiteHorizontal.png")
        '
        'ChbBlackAndWhite
        '
        resources.ApplyResources(Me.ChbBlackAndWhite, "ChbBlackAndWhite")
        Me.ChbBlackAndWhite.Name = "ChbBlackAndWhite"
        Me.ChbBlackAndWhite.UseVisualStyleBackColor = True
        '
        'ChbSplitTwoCopies
        '
        resources.ApplyResources(Me.ChbSplitTwoCopies, "ChbSplitTwoCopies")
        Me.ChbSplitTwoCopies.Name = "ChbSplitTwoCopies"
        Me.ChbSplitTwoCopies.UseVisualStyleBackColor = True
        '
        'FormLabelSettings
        '
        Me.AcceptButton = Me.BtnOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.ChbSplitTwoCopies)
        Me.Controls.Add(Me.ChbBlackAndWhite)
        Me.Controls.Add(Me.GrbPageSize)
        Me.Controls.Add(Me.GrbMargins)
        Me.Controls.Add(Me.GrbLandscape)
        Me.Controls.Add(Me.TlpButtons)
        Me.Controls.Add(Me.TlpPreview)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormLabelSettings"
        Me.ShowInTaskbar = False
        Me.TlpButtons.ResumeLayout(False)
        Me.GrbLandscape.ResumeLayout(False)
        Me.GrbLandscape.PerformLayout()
        Me.GrbMargins.ResumeLayout(False)
        CType(Me.NumMarginBottom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMarginTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMarginRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumMarginLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrbPageSize.ResumeLayout(False)
        CType(Me.NumCustomHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumCustomWidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlPreview.ResumeLayout(False)
        Me.TlpPreview.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TlpButtons As TableLayoutPanel
    Friend WithEvents BtnOk As Button
    Friend WithEvents BtnCancel As Button
    Friend WithEvents PnlPreview As Panel
    Friend WithEvents GrbLandscape As GroupBox
    Friend WithEvents RdbHorizontal As RadioButton
    Friend WithEvents RdbVertical As RadioButton
    Friend WithEvents GrbMargins As GroupBox
    Friend WithEvents LblDescrMarginBottom As Label
    Friend WithEvents LblDescrMarginTop As Label
    Friend WithEvents LblDescrMarginRight As Label
    Friend WithEvents LblDescrMarginLeft As Label
    Friend WithEvents GrbPageSize As GroupBox
    Friend WithEvents LblDescrCustomHeight As Label
    Friend WithEvents LblDescrCustomWidth As Label
    Friend WithEvents NumMarginBottom As NumericUpDown
    Friend WithEvents NumMarginTop As NumericUpDown
    Friend WithEvents NumMarginRight As NumericUpDown
    Friend WithEvents NumMarginLeft As NumericUpDown
    Friend WithEvents NumCustomHeight As NumericUpDown
    Friend WithEvents NumCustomWidth As NumericUpDown
    Friend WithEvents TlpPreview As TableLayoutPanel
    Friend WithEvents PnlImage As Panel
    Friend WithEvents ImageListPaper As ImageList
    Friend WithEvents ChbBlackAndWhite As CheckBox
    Friend WithEvents ChbSplitTwoCopies As CheckBox
End Class
