<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormFields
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormFields))
        Me.PnlBorder = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.Lbl_18 = New System.Windows.Forms.Label()
        Me.Lbl_17 = New System.Windows.Forms.Label()
        Me.Lbl_16 = New System.Windows.Forms.Label()
        Me.Pnl_18 = New System.Windows.Forms.Panel()
        Me.Pnl_17 = New System.Windows.Forms.Panel()
        Me.Pnl_16 = New System.Windows.Forms.Panel()
        Me.Pnl_06 = New System.Windows.Forms.Panel()
        Me.Pnl_05 = New System.Windows.Forms.Panel()
        Me.Pnl_04 = New System.Windows.Forms.Panel()
        Me.Pnl_03 = New System.Windows.Forms.Panel()
        Me.Pnl_02 = New System.Windows.Forms.Panel()
        Me.Pnl_01 = New System.Windows.Forms.Panel()
        Me.Pnl_00 = New System.Windows.Forms.Panel()
        Me.Lbl_00 = New System.Windows.Forms.Label()
        Me.Lbl_02 = New System.Windows.Forms.Label()
        Me.Lbl_01 = New System.Windows.Forms.Label()
        Me.Lbl_03 = New System.Windows.Forms.Label()
        Me.Lbl_04 = New System.Windows.Forms.Label()
        Me.Lbl_05 = New System.Windows.Forms.Label()
        Me.Lbl_06 = New System.Windows.Forms.Label()
        Me.Pnl_12 = New System.Windows.Forms.Panel()
        Me.Lbl_12 = New System.Windows.Forms.Label()
        Me.Pnl_10 = New System.Windows.Forms.Panel()
        Me.Lbl_10 = New System.Windows.Forms.Label()
        Me.Pnl_11 = New System.Windows.Forms.Panel()
        Me.Lbl_11 = New System.Windows.Forms.Label()
        Me.Pnl_08 = New System.Windows.Forms.Panel()
        Me.Lbl_08 = New System.Windows.Forms.Label()
        Me.Pnl_07 = New System.Windows.Forms.Panel()
        Me.Lbl_07 = New System.Windows.Forms.Label()
        Me.Pnl_09 = New System.Windows.Forms.Panel()
        Me.Lbl_09 = New System.Windows.Forms.Label()
        Me.Pnl_14 = New System.Windows.Forms.Panel()
        Me.Lbl_14 = New System.Windows.Forms.Label()
        Me.Pnl_13 = New System.Windows.Forms.Panel()
        Me.Lbl_13 = New System.Windows.Forms.Label()
        Me.Pnl_15 = New System.Windows.Forms.Panel()
        Me.Pnl_19 = New System.Windows.Forms.Panel()
        Me.Lbl_15 = New System.Windows.Forms.Label()
        Me.Lbl_19 = New System.Windows.Forms.Label()
        Me.BtnCancel = New System.Windows.Forms.Button()
        Me.PnlBorder.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlBorder
        '
        resources.ApplyResources(Me.PnlBorder, "PnlBorder")
        Me.PnlBorder.BackColor = System.Drawing.Color.DarkGray
        Me.PnlBorder.Controls.Add(Me.PnlMain)
        Me.PnlBorder.Name = "PnlBorder"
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
        Me.TlpMain.Controls.Add(Me.Lbl_18, 4, 5)
        Me.TlpMain.Controls.Add(Me.Lbl_17, 4, 3)
        Me.TlpMain.Controls.Add(Me.Lbl_16, 4, 1)
        Me.TlpMain.Controls.Add(Me.Pnl_18, 3, 5)
        Me.TlpMain.Controls.Add(Me.Pnl_17, 3, 3)
        Me.TlpMain.Controls.Add(Me.Pnl_16, 3, 1)
        Me.TlpMain.Controls.Add(Me.Pnl_06, 0, 6)
        Me.TlpMain.Controls.Add(Me.Pnl_05, 0, 5)
        Me.TlpMain.Controls.Add(Me.Pnl_04, 0, 4)
        Me.TlpMain.Controls.Add(Me.Pnl_03, 0, 3)
        Me.TlpMain.Controls.Add(Me.Pnl_02, 0, 2)
        Me.TlpMain.Controls.Add(Me.Pnl_01, 0, 1)
        Me.TlpMain.Controls.Add(Me.Pnl_00, 0, 0)
        Me.TlpMain.Controls.Add(Me.Lbl_00, 1, 0)
        Me.TlpMain.Controls.Add(Me.Lbl_02, 1, 2)
        Me.TlpMain.Controls.Add(Me.Lbl_01, 1, 1)
        Me.TlpMain.Controls.Add(Me.Lbl_03, 1, 3)
        Me.TlpMain.Controls.Add(Me.Lbl_04, 1, 4)
        Me.TlpMain.Controls.Add(Me.Lbl_05, 1, 5)
        Me.TlpMain.Controls.Add(Me.Lbl_06, 1, 6)
        Me.TlpMain.Controls.Add(Me.Pnl_12, 0, 7)
        Me.TlpMain.Controls.Add(Me.Lbl_12, 1, 7)
        Me.TlpMain.Controls.Add(Me.Pnl_10, 3, 4)
        Me.TlpMain.Controls.Add(Me.Lbl_10, 4, 4)
        Me.TlpMain.Controls.Add(Me.Pnl_11, 0, 8)
        Me.TlpMain.Controls.Add(Me.Lbl_11, 1, 8)
        Me.TlpMain.Controls.Add(Me.Pnl_08, 0, 9)
        Me.TlpMain.Controls.Add(Me.Lbl_08, 1, 9)
        Me.TlpMain.Controls.Add(Me.Pnl_07, 3, 0)
        Me.TlpMain.Controls.Add(Me.Lbl_07, 4, 0)
        Me.TlpMain.Controls.Add(Me.Pnl_09, 3, 2)
        Me.TlpMain.Controls.Add(Me.Lbl_09, 4, 2)
        Me.TlpMain.Controls.Add(Me.Pnl_14, 3, 7)
        Me.TlpMain.Controls.Add(Me.Lbl_14, 4, 7)
        Me.TlpMain.Controls.Add(Me.Pnl_13, 3, 6)
        Me.TlpMain.Controls.Add(Me.Lbl_13, 4, 6)
        Me.TlpMain.Controls.Add(Me.Pnl_15, 3, 9)
        Me.TlpMain.Controls.Add(Me.Pnl_19, 3, 8)
        Me.TlpMain.Controls.Add(Me.Lbl_15, 4, 9)
        Me.TlpMain.Controls.Add(Me.Lbl_19, 4, 8)
        Me.TlpMain.Name = "TlpMain"
        '
        'Lbl_18
        '
        resources.ApplyResources(Me.Lbl_18, "Lbl_18")
        Me.Lbl_18.AutoEllipsis = True
        Me.Lbl_18.Name = "Lbl_18"
        '
        'Lbl_17
        '
        resources.ApplyResources(Me.Lbl_17, "Lbl_17")
        Me.Lbl_17.AutoEllipsis = True
        Me.Lbl_17.Name = "Lbl_17"
        '
        'Lbl_16
        '
        resources.ApplyResources(Me.Lbl_16, "Lbl_16")
        Me.Lbl_16.AutoEllipsis = True
        Me.Lbl_16.Name = "Lbl_16"
        '
        'Pnl_18
        '
        resources.ApplyResources(Me.Pnl_18, "Pnl_18")
        Me.Pnl_18.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_18.Name = "Pnl_18"
        '
        'Pnl_17
        '
        resources.ApplyResources(Me.Pnl_17, "Pnl_17")
        Me.Pnl_17.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_17.Name = "Pnl_17"
        '
        'Pnl_16
        '
        resources.ApplyResources(Me.Pnl_16, "Pnl_16")
        Me.Pnl_16.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_16.Name = "Pnl_16"
        '
        'Pnl_06
        '
        resources.ApplyResources(Me.Pnl_06, "Pnl_06")
        Me.Pnl_06.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_06.Name = "Pnl_06"
        '
        'Pnl_05
        '
        resources.ApplyResources(Me.Pnl_05, "Pnl_05")
        Me.Pnl_05.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_05.Name = "Pnl_05"
        '
        'Pnl_04
        '
        resources.ApplyResources(Me.Pnl_04, "Pnl_04")
        Me.Pnl_04.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_04.Name = "Pnl_04"
        '
        'Pnl_03
        '
        resources.ApplyResources(Me.Pnl_03, "Pnl_03")
        Me.Pnl_03.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_03.Name = "Pnl_03"
        '
        'Pnl_02
        '
        resources.ApplyResources(Me.Pnl_02, "Pnl_02")
        Me.Pnl_02.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_02.Name = "Pnl_02"
        '
        'Pnl_01
        '
        resources.ApplyResources(Me.Pnl_01, "Pnl_01")
        Me.Pnl_01.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_01.Name = "Pnl_01"
        '
        'Pnl_00
        '
        resources.ApplyResources(Me.Pnl_00, "Pnl_00")
        Me.Pnl_00.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_00.Name = "Pnl_00"
        '
        'Lbl_00
        '
        resources.ApplyResources(Me.Lbl_00, "Lbl_00")
        Me.Lbl_00.AutoEllipsis = True
        Me.Lbl_00.Name = "Lbl_00"
        '
        'Lbl_02
        '
        resources.ApplyResources(Me.Lbl_02, "Lbl_02")
        Me.Lbl_02.AutoEllipsis = True
        Me.Lbl_02.Name = "Lbl_02"
        '
        'Lbl_01
        '
        resources.ApplyResources(Me.Lbl_01, "Lbl_01")
        Me.Lbl_01.AutoEllipsis = True
        Me.Lbl_01.Name = "Lbl_01"
        '
        'Lbl_03
        '
        resources.ApplyResources(Me.Lbl_03, "Lbl_03")
        Me.Lbl_03.AutoEllipsis = True
        Me.Lbl_03.Name = "Lbl_03"
        '
        'Lbl_04
        '
        resources.ApplyResources(Me.Lbl_04, "Lbl_04")
        Me.Lbl_04.AutoEllipsis = True
        Me.Lbl_04.Name = "Lbl_04"
        '
        'Lbl_05
        '
        resources.ApplyResources(Me.Lbl_05, "Lbl_05")
        Me.Lbl_05.AutoEllipsis = True
        Me.Lbl_05.Name = "Lbl_05"
        '
        'Lbl_06
        '
        resources.ApplyResources(Me.Lbl_06, "Lbl_06")
        Me.Lbl_06.AutoEllipsis = True
        Me.Lbl_06.Name = "Lbl_06"
        '
        'Pnl_12
        '
        resources.ApplyResources(Me.Pnl_12, "Pnl_12")
        Me.Pnl_12.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_12.Name = "Pnl_12"
        '
        'Lbl_12
        '
        resources.ApplyResources(Me.Lbl_12, "Lbl_12")
        Me.Lbl_12.AutoEllipsis = True
        Me.Lbl_12.Name = "Lbl_12"
        '
        'Pnl_10
        '
        resources.ApplyResources(Me.Pnl_10, "Pnl_10")
        Me.Pnl_10.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_10.Name = "Pnl_10"
        '
        'Lbl_10
        '
        resources.ApplyResources(Me.Lbl_10, "Lbl_10")
        Me.Lbl_10.AutoEllipsis = True
        Me.Lbl_10.Name = "Lbl_10"
        '
        'Pnl_11
        '
        resources.ApplyResources(Me.Pnl_11, "Pnl_11")
        Me.Pnl_11.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_11.Name = "Pnl_11"
        '
        'Lbl_11
        '
        resources.ApplyResources(Me.Lbl_11, "Lbl_11")
        Me.Lbl_11.AutoEllipsis = True
        Me.Lbl_11.Name = "Lbl_11"
        '
        'Pnl_08
        '
        resources.ApplyResources(Me.Pnl_08, "Pnl_08")
        Me.Pnl_08.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_08.Name = "Pnl_08"
        '
        'Lbl_08
        '
        resources.ApplyResources(Me.Lbl_08, "Lbl_08")
        Me.Lbl_08.AutoEllipsis = True
        Me.Lbl_08.Name = "Lbl_08"
        '
        'Pnl_07
        '
        resources.ApplyResources(Me.Pnl_07, "Pnl_07")
        Me.Pnl_07.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_07.Name = "Pnl_07"
        '
        'Lbl_07
        '
        resources.ApplyResources(Me.Lbl_07, "Lbl_07")
        Me.Lbl_07.AutoEllipsis = True
        Me.Lbl_07.Name = "Lbl_07"
        '
        'Pnl_09
        '
        resources.ApplyResources(Me.Pnl_09, "Pnl_09")
        Me.Pnl_09.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_09.Name = "Pnl_09"
        '
        'Lbl_09
        '
        resources.ApplyResources(Me.Lbl_09, "Lbl_09")
        Me.Lbl_09.AutoEllipsis = True
        Me.Lbl_09.Name = "Lbl_09"
        '
        'Pnl_14
        '
        resources.ApplyResources(Me.Pnl_14, "Pnl_14")
        Me.Pnl_14.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_14.Name = "Pnl_14"
        '
        'Lbl_14
        '
        resources.ApplyResources(Me.Lbl_14, "Lbl_14")
        Me.Lbl_14.AutoEllipsis = True
        Me.Lbl_14.Name = "Lbl_14"
        '
        'Pnl_13
        '
        resources.ApplyResources(Me.Pnl_13, "Pnl_13")
        Me.Pnl_13.BackgroundImage = My.Resources.Resources.ItemCheck
        Me.Pnl_13.Name = "Pnl_13"
        '
        'Lbl_13
        '
        resources.ApplyResources(Me.Lbl_13, "Lbl_13")
        Me.Lbl_13.AutoEllipsis = True
        Me.Lbl_13.Name = "Lbl_13"
        '
        'Pnl_15
        '
        resources.ApplyResources(Me.Pnl_15, "Pnl_15")
        Me.Pnl_15.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_15.Name = "Pnl_15"
        '
        'Pnl_19
        '
        resources.ApplyResources(Me.Pnl_19, "Pnl_19")
        Me.Pnl_19.BackgroundImage = My.Resources.Resources.ItemUncheck
        Me.Pnl_19.Name = "Pnl_19"
        '
        'Lbl_15
        '
        resources.ApplyResources(Me.Lbl_15, "Lbl_15")
        Me.Lbl_15.AutoEllipsis = True
        Me.Lbl_15.Name = "Lbl_15"
        '
        'Lbl_19
        '
        resources.ApplyResources(Me.Lbl_19, "Lbl_19")
        Me.Lbl_19.AutoEllipsis = True
        Me.Lbl_19.Name = "Lbl_19"
        '
        'BtnCancel
        '
        resources.ApplyResources(Me.BtnCancel, "BtnCancel")
        Me.BtnCancel.BackgroundImage = My.Resources.Resources.BtnOk
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.FlatAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.BorderSize = 0
        Me.BtnCancel.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.BtnCancel.FlatAppearance.MouseDownBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.FlatAppearance.MouseOverBackColor = System.Drawing.Color.WhiteSmoke
        Me.BtnCancel.Name = "BtnCancel"
        '
        'FormFields
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.PnlBorder)
        Me.ForeColor = System.Drawing.Color.Gray
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormFields"
        Me.ShowInTaskbar = False
        Me.PnlBorder.ResumeLayout(False)
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.TlpMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BtnCancel As Button
    Friend WithEvents PnlBorder As Panel
    Friend WithEvents PnlMain As Panel
    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents Pnl_07 As Panel
    Friend WithEvents Pnl_00 As Panel
    Friend WithEvents Lbl_12 As Label
    Friend WithEvents Lbl_05 As Label
    Friend WithEvents Lbl_11 As Label
    Friend WithEvents Lbl_08 As Label
    Friend WithEvents Lbl_09 As Label
    Friend WithEvents Lbl_07 As Label
    Friend WithEvents Lbl_02 As Label
    Friend WithEvents Lbl_00 As Label
    Friend WithEvents Lbl_01 As Label
    Friend WithEvents Lbl_10 As Label
    Friend WithEvents Lbl_03 As Label
    Friend WithEvents Lbl_04 As Label
    Friend WithEvents Lbl_06 As Label
    Friend WithEvents Lbl_13 As Label
    Friend WithEvents Pnl_12 As Panel
    Friend WithEvents Pnl_11 As Panel
    Friend WithEvents Pnl_10 As Panel
    Friend WithEvents Pnl_09 As Panel
    Friend WithEvents Pnl_06 As Panel
    Friend WithEvents Pnl_05 As Panel
    Friend WithEvents Pnl_04 As Panel
    Friend WithEvents Pnl_03 As Panel
    Friend WithEvents Pnl_02 As Panel
    Friend WithEvents Pnl_01 As Panel
    Friend WithEvents Pnl_13 As Panel
    Friend WithEvents Pnl_08 As Panel
    Friend WithEvents Lbl_15 As Label
    Friend WithEvents Lbl_14 As Label
    Friend WithEvents Pnl_15 As Panel
    Friend WithEvents Pnl_14 As Panel
    Friend WithEvents Lbl_18 As Label
    Friend WithEvents Lbl_17 As Label
    Friend WithEvents Lbl_16 As Label
    Friend WithEvents Pnl_18 As Panel
    Friend WithEvents Pnl_17 As Panel
    Friend WithEvents Pnl_16 As Panel
    Friend WithEvents Pnl_19 As Panel
    Friend WithEvents Lbl_19 As Label
End Class
