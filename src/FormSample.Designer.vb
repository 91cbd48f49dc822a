<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSample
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormSample))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PicWait = New System.Windows.Forms.PictureBox()
        Me.PnlInputValueTop1 = New System.Windows.Forms.Panel()
        Me.PnlInputValueTop2 = New System.Windows.Forms.Panel()
        Me.PnlInputValueTop3 = New System.Windows.Forms.Panel()
        Me.TlpButtonsLeft = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnUp = New System.Windows.Forms.Button()
        Me.BtnDown = New System.Windows.Forms.Button()
        Me.NumPieces = New System.Windows.Forms.NumericUpDown()
        Me.TlpPlatform = New System.Windows.Forms.TableLayoutPanel()
        Me.LblScale = New System.Windows.Forms.Label()
        Me.LblPlatform = New System.Windows.Forms.Label()
        Me.BtnPlatform = New System.Windows.Forms.Button()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.LblSample = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PicAnimation = New System.Windows.Forms.PictureBox()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnSample = New System.Windows.Forms.Button()
        Me.LblSampleWeight = New System.Windows.Forms.Label()
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.TimerUpDown = New System.Windows.Forms.Timer(Me.components)
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        CType(Me.PicWait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlInputValueTop1.SuspendLayout()
        Me.PnlInputValueTop2.SuspendLayout()
        Me.PnlInputValueTop3.SuspendLayout()
        Me.TlpButtonsLeft.SuspendLayout()
        CType(Me.NumPieces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlpPlatform.SuspendLayout()
        CType(Me.PicAnimation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Controls.Add(Me.TlpMain)
        Me.PnlMain.Name = "PnlMain"
        '
        'TlpMain
        '
        resources.ApplyResources(Me.TlpMain, "TlpMain")
        Me.TlpMain.Controls.Add(Me.PnlTop, 0, 0)
        Me.TlpMain.Controls.Add(Me.PnlBottom, 0, 1)
        Me.TlpMain.Name = "TlpMain"
        '
        'PnlTop
        '
        Me.PnlTop.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.PnlTop, "PnlTop")
        Me.PnlTop.Controls.Add(Me.PicWait)
        Me.PnlTop.Controls.Add(Me.PnlInputValueTop1)
        Me.PnlTop.Controls.Add(Me.TlpPlatform)
        Me.PnlTop.Controls.Add(Me.LblStatus)
        Me.PnlTop.Controls.Add(Me.LblSample)
        Me.PnlTop.Controls.Add(Me.LblCancel)
        Me.PnlTop.Controls.Add(Me.PicAnimation)
        Me.PnlTop.Name = "PnlTop"
        '
        'PicWait
        '
        resources.ApplyResources(Me.PicWait, "PicWait")
        Me.PicWait.Name = "PicWait"
        Me.PicWait.TabStop = False
        '
        'PnlInputValueTop1
        '
        Me.PnlInputValueTop1.BackColor = System.Drawing.Color.White
        Me.PnlInputValueTop1.Controls.Add(Me.PnlInputValueTop2)
        resources.ApplyResources(Me.PnlInputValueTop1, "PnlInputValueTop1")
        Me.PnlInputValueTop1.Name = "PnlInputValueTop1"
        '
        'PnlInputValueTop2
        '
        Me.PnlInputValueTop2.BackColor = System.Drawing.Color.DodgerBlue
        Me.PnlInputValueTop2.Controls.Add(Me.PnlInputValueTop3)
        resources.ApplyResources(Me.PnlInputValueTop2, "PnlInputValueTop2")
        Me.PnlInputValueTop2.Name = "PnlInputValueTop2"
        '
        'PnlInputValueTop3
        '
        Me.PnlInputValueTop3.BackColor = System.Drawing.Color.White
        Me.PnlInputValueTop3.Controls.Add(Me.TlpButtonsLeft)
        Me.PnlInputValueTop3.Controls.Add(Me.NumPieces)
        resources.ApplyResources(Me.PnlInputValueTop3, "PnlInputValueTop3")
        Me.PnlInputValueTop3.Name = "PnlInputValueTop3"
        '
        'TlpButtonsLeft
        '
        resources.ApplyResources(Me.TlpButtonsLeft, "TlpButtonsLeft")
        Me.TlpButtonsLeft.Controls.Add(Me.BtnUp, 0, 0)
        Me.TlpButtonsLeft.Controls.Add(Me.BtnDown, 0, 1)
        Me.TlpButtonsLeft.Name = "TlpButtonsLeft"
        '
        'BtnUp
        '
        resources.ApplyResources(Me.BtnUp, "BtnUp")
        Me.BtnUp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnUp.FlatAppearance.BorderSize = 0
        Me.BtnUp.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnUp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnUp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnUp.Name = "BtnUp"
        '
        'BtnDown
        '
        resources.ApplyResources(Me.BtnDown, "BtnDown")
        Me.BtnDown.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnDown.FlatAppearance.BorderSize = 0
        Me.BtnDown.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnDown.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.BtnDown.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.BtnDown.Name = "BtnDown"
        '
        'NumPieces
        '
        resources.ApplyResources(Me.NumPieces, "NumPieces")
        Me.NumPieces.BackColor = System.Drawing.Color.White
        Me.NumPieces.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.NumPieces.ForeColor = System.Drawing.Color.DodgerBlue
        Me.NumPieces.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumPieces.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumPieces.Name = "NumPieces"
        Me.NumPieces.Value = New Decimal(New Integer() {10000, 0, 0, 0})
        '
        'TlpPlatform
        '
        resources.ApplyResources(Me.TlpPlatform, "TlpPlatform")
        Me.TlpPlatform.Controls.Add(Me.LblScale, 3, 0)
        Me.TlpPlatform.Controls.Add(Me.LblPlatform, 2, 0)
        Me.TlpPlatform.Controls.Add(Me.BtnPlatform, 1, 0)
        Me.TlpPlatform.Name = "TlpPlatform"
        '
        'LblScale
        '
        resources.ApplyResources(Me.LblScale, "LblScale")
        Me.LblScale.AutoEllipsis = True
        Me.LblScale.ForeColor = System.Drawing.Color.DarkGray
        Me.LblScale.Name = "LblScale"
        '
        'LblPlatform
        '
        resources.ApplyResources(Me.LblPlatform, "LblPlatform")
        Me.LblPlatform.AutoEllipsis = True
        Me.LblPlatform.ForeColor = System.Drawing.Color.DarkGray
        Me.LblPlatform.Name = "LblPlatform"
        '
        'BtnPlatform
        '
        resources.ApplyResources(Me.BtnPlatform, "BtnPlatform")
        Me.BtnPlatform.BackgroundImage = Global.PC_Count.My.Resources.Resources.ScaleDisabled
        Me.BtnPlatform.FlatAppearance.BorderSize = 0
        Me.BtnPlatform.ForeColor = System.Drawing.Color.DarkGray
        Me.BtnPlatform.Name = "BtnPlatform"
        Me.BtnPlatform.UseVisualStyleBackColor = True
        '
        'LblStatus
        '
        Me.LblStatus.AutoEllipsis = True
        Me.LblStatus.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LblStatus, "LblStatus")
        Me.LblStatus.ForeColor = System.Drawing.Color.DeepPink
        Me.LblStatus.Name = "LblStatus"
        '
        'LblSample
        '
        resources.ApplyResources(Me.LblSample, "LblSample")
        Me.LblSample.BackColor = System.Drawing.Color.Transparent
        Me.LblSample.ForeColor = System.Drawing.Color.DarkGray
        Me.LblSample.Name = "LblSample"
        '
        'LblCancel
        '
        resources.ApplyResources(Me.LblCancel, "LblCancel")
        Me.LblCancel.BackColor = System.Drawing.Color.Transparent
        Me.LblCancel.ForeColor = System.Drawing.Color.DarkGray
        Me.LblCancel.Name = "LblCancel"
        '
        'PicAnimation
        '
        resources.ApplyResources(Me.PicAnimation, "PicAnimation")
        Me.PicAnimation.Name = "PicAnimation"
        Me.PicAnimation.TabStop = False
        '
        'PnlBottom
        '
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.TlpBottom)
        Me.PnlBottom.Controls.Add(Me.LblSampleWeight)
        resources.ApplyResources(Me.PnlBottom, "PnlBottom")
        Me.PnlBottom.Name = "PnlBottom"
        '
        'TlpBottom
        '
        Me.TlpBottom.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.TlpBottom, "TlpBottom")
        Me.TlpBottom.Controls.Add(Me.BtnCancel, 1, 0)
        Me.TlpBottom.Controls.Add(Me.BtnSample, 2, 0)
        Me.TlpBottom.Name = "TlpBottom"
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.BackgroundImage = Global.PC_Count.My.Resources.Resources.ExitBlack
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.Name = "BtnCancel"
        '
        'BtnSample
        '
        resources.ApplyResources(Me.BtnSample, "BtnSample")
        Me.BtnSample.BackgroundImage = Global.PC_Count.My.Resources.Resources.SaveBlack
        Me.BtnSample.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnSample.FlatAppearance.BorderSize = 0
        Me.BtnSample.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnSample.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnSample.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnSample.Name = "BtnSample"
        '
        'LblSampleWeight
        '
        Me.LblSampleWeight.BackColor = System.Drawing.Color.Transparent
        resources.ApplyResources(Me.LblSampleWeight, "LblSampleWeight")
        Me.LblSampleWeight.ForeColor = System.Drawing.Color.DarkGray
        Me.LblSampleWeight.Name = "LblSampleWeight"
        '
        'TimerUpdate
        '
        '
        'TimerUpDown
        '
        Me.TimerUpDown.Interval = 500
        '
        'FormSample
        '
        Me.AcceptButton = Me.BtnSample
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSample"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        CType(Me.PicWait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlInputValueTop1.ResumeLayout(False)
        Me.PnlInputValueTop2.ResumeLayout(False)
        Me.PnlInputValueTop3.ResumeLayout(False)
        Me.TlpButtonsLeft.ResumeLayout(False)
        CType(Me.NumPieces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlpPlatform.ResumeLayout(False)
        Me.TlpPlatform.PerformLayout()
        CType(Me.PicAnimation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PnlBottom.ResumeLayout(False)
        Me.TlpBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PnlMain As Panel
    Friend WithEvents TimerUpdate As Timer
    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents PnlTop As Panel
    Friend WithEvents PicWait As PictureBox
    Friend WithEvents LblSampleWeight As Label
    Friend WithEvents LblSample As Label
    Friend WithEvents LblCancel As Label
    Friend WithEvents PnlBottom As Panel
    Friend WithEvents LblStatus As Label
    Friend WithEvents TlpBottom As TableLayoutPanel
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnSample As Button
    Friend WithEvents PnlInputValueTop1 As Panel
    Friend WithEvents PnlInputValueTop2 As Panel
    Friend WithEvents PnlInputValueTop3 As Panel
    Friend WithEvents TlpButtonsLeft As TableLayoutPanel
    Friend WithEvents BtnUp As Button
    Friend WithEvents BtnDown As Button
    Friend WithEvents NumPieces As NumericUpDown
    Friend WithEvents TlpPlatform As TableLayoutPanel
    Friend WithEvents LblScale As Label
    Friend WithEvents LblPlatform As Label
    Friend WithEvents BtnPlatform As Button
    Friend WithEvents TimerUpDown As Timer
    Friend WithEvents PicAnimation As PictureBox
End Class
