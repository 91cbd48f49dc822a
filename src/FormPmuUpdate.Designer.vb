<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormPmuUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPmuUpdate))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.PnlTop = New System.Windows.Forms.Panel()
        Me.PnlImage = New System.Windows.Forms.Panel()
        Me.LblProduct = New System.Windows.Forms.Label()
        Me.LblStatus = New System.Windows.Forms.Label()
        Me.LblOk = New System.Windows.Forms.Label()
        Me.LblCancel = New System.Windows.Forms.Label()
        Me.PnlBottom = New System.Windows.Forms.Panel()
        Me.TlpBottom = New System.Windows.Forms.TableLayoutPanel()
        Me.LblUmPmu = New System.Windows.Forms.Label()
        Me.LblDescrPmu = New System.Windows.Forms.Label()
        Me.LblPmu = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.BtnOk = New System.Windows.Forms.Button()
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.PnlTop.SuspendLayout()
        Me.PnlBottom.SuspendLayout()
        Me.TlpBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.BackColor = System.Drawing.Color.WhiteSmoke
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
        resources.ApplyResources(Me.PnlTop, "PnlTop")
        Me.PnlTop.BackColor = System.Drawing.Color.Transparent
        Me.PnlTop.Controls.Add(Me.PnlImage)
        Me.PnlTop.Controls.Add(Me.LblProduct)
        Me.PnlTop.Controls.Add(Me.LblStatus)
        Me.PnlTop.Controls.Add(Me.LblOk)
        Me.PnlTop.Controls.Add(Me.LblCancel)
        Me.PnlTop.Name = "PnlTop"
        '
        'PnlImage
        '
        resources.ApplyResources(Me.PnlImage, "PnlImage")
        Me.PnlImage.BackgroundImage = My.Resources.Resources.ProductDefault
        Me.PnlImage.Name = "PnlImage"
        '
        'LblProduct
        '
        resources.ApplyResources(Me.LblProduct, "LblProduct")
        Me.LblProduct.AutoEllipsis = True
        Me.LblProduct.BackColor = System.Drawing.Color.Transparent
        Me.LblProduct.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblProduct.ForeColor = System.Drawing.Color.LightGray
        Me.LblProduct.Name = "LblProduct"
        '
        'LblStatus
        '
        resources.ApplyResources(Me.LblStatus, "LblStatus")
        Me.LblStatus.AutoEllipsis = True
        Me.LblStatus.BackColor = System.Drawing.Color.Transparent
        Me.LblStatus.ForeColor = System.Drawing.Color.DeepPink
        Me.LblStatus.Name = "LblStatus"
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
        'PnlBottom
        '
        resources.ApplyResources(Me.PnlBottom, "PnlBottom")
        Me.PnlBottom.BackColor = System.Drawing.Color.Transparent
        Me.PnlBottom.Controls.Add(Me.TlpBottom)
        Me.PnlBottom.Name = "PnlBottom"
        '
        'TlpBottom
        '
        resources.ApplyResources(Me.TlpBottom, "TlpBottom")
        Me.TlpBottom.BackColor = System.Drawing.Color.Transparent
        Me.TlpBottom.Controls.Add(Me.LblUmPmu, 2, 0)
        Me.TlpBottom.Controls.Add(Me.LblDescrPmu, 0, 0)
        Me.TlpBottom.Controls.Add(Me.LblPmu, 1, 0)
        Me.TlpBottom.Controls.Add(Me.BtnCancel, 3, 0)
        Me.TlpBottom.Controls.Add(Me.BtnOk, 4, 0)
        Me.TlpBottom.ForeColor = System.Drawing.Color.SlateGray
        Me.TlpBottom.Name = "TlpBottom"
        '
        'LblUmPmu
        '
        resources.ApplyResources(Me.LblUmPmu, "LblUmPmu")
        Me.LblUmPmu.AutoEllipsis = True
        Me.LblUmPmu.BackColor = System.Drawing.Color.Transparent
        Me.LblUmPmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblUmPmu.Name = "LblUmPmu"
        '
        'LblDescrPmu
        '
        resources.ApplyResources(Me.LblDescrPmu, "LblDescrPmu")
        Me.LblDescrPmu.AutoEllipsis = True
        Me.LblDescrPmu.BackColor = System.Drawing.Color.Transparent
        Me.LblDescrPmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblDescrPmu.Name = "LblDescrPmu"
        '
        'LblPmu
        '
        resources.ApplyResources(Me.LblPmu, "LblPmu")
        Me.LblPmu.AutoEllipsis = True
        Me.LblPmu.BackColor = System.Drawing.Color.Transparent
        Me.LblPmu.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblPmu.Name = "LblPmu"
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
        'FormPmuUpdate
        '
        Me.AcceptButton = Me.BtnOk
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.PnlMain)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPmuUpdate"
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.PnlTop.ResumeLayout(False)
        Me.PnlTop.PerformLayout()
        Me.PnlBottom.ResumeLayout(False)
        Me.TlpBottom.ResumeLayout(False)
        Me.TlpBottom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As Panel
    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents PnlTop As Panel
    Friend WithEvents LblOk As Label
    Friend WithEvents LblCancel As Label
    Friend WithEvents PnlBottom As Panel
    Friend WithEvents LblStatus As Label
    Friend WithEvents TlpBottom As TableLayoutPanel
    Friend WithEvents BtnCancel As Button
    Friend WithEvents BtnOk As Button
    Friend WithEvents LblProduct As Label
    Friend WithEvents PnlImage As Panel
    Friend WithEvents LblUmPmu As Label
    Friend WithEvents LblDescrPmu As Label
    Friend WithEvents LblPmu As Label
End Class
