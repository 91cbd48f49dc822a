<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormWaitNetwork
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormWaitNetwork))
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LblMessage = New System.Windows.Forms.Label()
        Me.PicReel = New System.Windows.Forms.PictureBox()
        Me.TimerScanNetwork = New System.Windows.Forms.Timer(Me.components)
        Me.PnlMain.SuspendLayout()
        CType(Me.PicReel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.BackColor = System.Drawing.Color.White
        Me.PnlMain.Controls.Add(Me.LinkLabel1)
        Me.PnlMain.Controls.Add(Me.LblMessage)
        Me.PnlMain.Controls.Add(Me.PicReel)
        Me.PnlMain.Name = "PnlMain"
        '
        'LinkLabel1
        '
        resources.ApplyResources(Me.LinkLabel1, "LinkLabel1")
        Me.LinkLabel1.LinkColor = System.Drawing.Color.DimGray
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.TabStop = True
        '
        'LblMessage
        '
        resources.ApplyResources(Me.LblMessage, "LblMessage")
        Me.LblMessage.AutoEllipsis = True
        Me.LblMessage.BackColor = System.Drawing.Color.Transparent
        Me.LblMessage.ForeColor = System.Drawing.Color.DeepPink
        Me.LblMessage.Name = "LblMessage"
        '
        'PicReel
        '
        resources.ApplyResources(Me.PicReel, "PicReel")
        Me.PicReel.Image = My.Resources.Resources.ReelWhite
        Me.PicReel.Name = "PicReel"
        Me.PicReel.TabStop = False
        '
        'TimerScanNetwork
        '
        Me.TimerScanNetwork.Interval = 1000
        '
        'FormWaitNetwork
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DeepPink
        Me.Controls.Add(Me.PnlMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormWaitNetwork"
        Me.Opacity = 0.9R
        Me.ShowInTaskbar = False
        Me.PnlMain.ResumeLayout(False)
        Me.PnlMain.PerformLayout()
        CType(Me.PicReel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PnlMain As Panel
    Friend WithEvents LblMessage As Label
    Friend WithEvents PicReel As PictureBox
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents TimerScanNetwork As Timer
End Class
