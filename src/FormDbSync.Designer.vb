<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDbSync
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDbSync))
        Me.PnlBorder = New System.Windows.Forms.Panel()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.TlpMain = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpScale2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpRecordProgress2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecordProgress2 = New System.Windows.Forms.Label()
        Me.TlpRecordDescriptions2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDescrInProgress2 = New System.Windows.Forms.Label()
        Me.LblRecordName2 = New System.Windows.Forms.Label()
        Me.LblRecordCode2 = New System.Windows.Forms.Label()
        Me.LblRecordNumber2 = New System.Windows.Forms.Label()
        Me.LblRecordDescription2 = New System.Windows.Forms.Label()
        Me.TlpDescriptions2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDescrAndSeconds2 = New System.Windows.Forms.Label()
        Me.LblDescrAndMinutes2 = New System.Windows.Forms.Label()
        Me.LblDescrHours2 = New System.Windows.Forms.Label()
        Me.LblHours2 = New System.Windows.Forms.Label()
        Me.LblDescrMinutes2 = New System.Windows.Forms.Label()
        Me.LblMinutes2 = New System.Windows.Forms.Label()
        Me.LblSeconds2 = New System.Windows.Forms.Label()
        Me.LblDescrSeconds2 = New System.Windows.Forms.Label()
        Me.LblDescrOperation2 = New System.Windows.Forms.Label()
        Me.LblDescrCompleted2 = New System.Windows.Forms.Label()
        Me.LblPercent2 = New System.Windows.Forms.Label()
        Me.LblDescrStatus2 = New System.Windows.Forms.Label()
        Me.TlpProgress2 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblProgress2 = New System.Windows.Forms.Label()
        Me.LblReel2 = New System.Windows.Forms.Label()
        Me.LblScale2 = New System.Windows.Forms.Label()
        Me.TlpScale1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TlpRecordProgress1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblRecordProgress1 = New System.Windows.Forms.Label()
        Me.TlpRecordDescriptions1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDescrInProgress1 = New System.Windows.Forms.Label()
        Me.LblRecordName1 = New System.Windows.Forms.Label()
        Me.LblRecordCode1 = New System.Windows.Forms.Label()
        Me.LblRecordNumber1 = New System.Windows.Forms.Label()
        Me.LblRecordDescription1 = New System.Windows.Forms.Label()
        Me.TlpDescriptions1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblDescrAndSeconds1 = New System.Windows.Forms.Label()
        Me.LblDescrAndMinutes1 = New System.Windows.Forms.Label()
        Me.LblDescrHours1 = New System.Windows.Forms.Label()
        Me.LblHours1 = New System.Windows.Forms.Label()
        Me.LblDescrMinutes1 = New System.Windows.Forms.Label()
        Me.LblMinutes1 = New System.Windows.Forms.Label()
        Me.LblSeconds1 = New System.Windows.Forms.Label()
        Me.LblDescrSeconds1 = New System.Windows.Forms.Label()
        Me.LblDescrOperation1 = New System.Windows.Forms.Label()
        Me.LblDescrCompleted1 = New System.Windows.Forms.Label()
        Me.LblPercent1 = New System.Windows.Forms.Label()
        Me.LblDescrStatus1 = New System.Windows.Forms.Label()
        Me.TlpProgress1 = New System.Windows.Forms.TableLayoutPanel()
        Me.LblProgress1 = New System.Windows.Forms.Label()
        Me.LblReel1 = New System.Windows.Forms.Label()
        Me.LblScale1 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnClose = New System.Windows.Forms.Button()
        Me.TimerUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.PnlBorder.SuspendLayout()
        Me.PnlMain.SuspendLayout()
        Me.TlpMain.SuspendLayout()
        Me.TlpScale2.SuspendLayout()
        Me.TlpRecordProgress2.SuspendLayout()
        Me.TlpRecordDescriptions2.SuspendLayout()
        Me.TlpDescriptions2.SuspendLayout()
        Me.TlpProgress2.SuspendLayout()
        Me.TlpScale1.SuspendLayout()
        Me.TlpRecordProgress1.SuspendLayout()
        Me.TlpRecordDescriptions1.SuspendLayout()
        Me.TlpDescriptions1.SuspendLayout()
        Me.TlpProgress1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlBorder
        '
        resources.ApplyResources(Me.PnlBorder, "PnlBorder")
        Me.PnlBorder.BackColor = System.Drawing.Color.White
        Me.PnlBorder.Controls.Add(Me.PnlMain)
        Me.PnlBorder.Name = "PnlBorder"
        '
        'PnlMain
        '
        Me.PnlMain.BackColor = System.Drawing.Color.Black
        Me.PnlMain.Controls.Add(Me.TlpMain)
        resources.ApplyResources(Me.PnlMain, "PnlMain")
        Me.PnlMain.Name = "PnlMain"
        '
        'TlpMain
        '
        resources.ApplyResources(Me.TlpMain, "TlpMain")
        Me.TlpMain.Controls.Add(Me.TlpScale2, 0, 1)
        Me.TlpMain.Controls.Add(Me.TlpScale1, 0, 0)
        Me.TlpMain.Name = "TlpMain"
        '
        'TlpScale2
        '
        resources.ApplyResources(Me.TlpScale2, "TlpScale2")
        Me.TlpScale2.Controls.Add(Me.TlpRecordProgress2, 0, 4)
        Me.TlpScale2.Controls.Add(Me.TlpRecordDescriptions2, 0, 3)
        Me.TlpScale2.Controls.Add(Me.TlpDescriptions2, 0, 1)
        Me.TlpScale2.Controls.Add(Me.TlpProgress2, 0, 2)
        Me.TlpScale2.Controls.Add(Me.LblScale2, 0, 0)
        Me.TlpScale2.Name = "TlpScale2"
        '
        'TlpRecordProgress2
        '
        resources.ApplyResources(Me.TlpRecordProgress2, "TlpRecordProgress2")
        Me.TlpRecordProgress2.Controls.Add(Me.LblRecordProgress2, 0, 0)
        Me.TlpRecordProgress2.Name = "TlpRecordProgress2"
        '
        'LblRecordProgress2
        '
        resources.ApplyResources(Me.LblRecordProgress2, "LblRecordProgress2")
        Me.LblRecordProgress2.Name = "LblRecordProgress2"
        '
        'TlpRecordDescriptions2
        '
        resources.ApplyResources(Me.TlpRecordDescriptions2, "TlpRecordDescriptions2")
        Me.TlpRecordDescriptions2.Controls.Add(Me.LblDescrInProgress2, 4, 0)
        Me.TlpRecordDescriptions2.Controls.Add(Me.LblRecordName2, 3, 0)
        Me.TlpRecordDescriptions2.Controls.Add(Me.LblRecordCode2, 2, 0)
        Me.TlpRecordDescriptions2.Controls.Add(Me.LblRecordNumber2, 1, 0)
        Me.TlpRecordDescriptions2.Controls.Add(Me.LblRecordDescription2, 0, 0)
        Me.TlpRecordDescriptions2.Name = "TlpRecordDescriptions2"
        '
        'LblDescrInProgress2
        '
        resources.ApplyResources(Me.LblDescrInProgress2, "LblDescrInProgress2")
        Me.LblDescrInProgress2.AutoEllipsis = True
        Me.LblDescrInProgress2.Name = "LblDescrInProgress2"
        '
        'LblRecordName2
        '
        resources.ApplyResources(Me.LblRecordName2, "LblRecordName2")
        Me.LblRecordName2.Name = "LblRecordName2"
        '
        'LblRecordCode2
        '
        resources.ApplyResources(Me.LblRecordCode2, "LblRecordCode2")
        Me.LblRecordCode2.Name = "LblRecordCode2"
        '
        'LblRecordNumber2
        '
        resources.ApplyResources(Me.LblRecordNumber2, "LblRecordNumber2")
        Me.LblRecordNumber2.Name = "LblRecordNumber2"
        '
        'LblRecordDescription2
        '
        resources.ApplyResources(Me.LblRecordDescription2, "LblRecordDescription2")
        Me.LblRecordDescription2.Name = "LblRecordDescription2"
        '
        'TlpDescriptions2
        '
        resources.ApplyResources(Me.TlpDescriptions2, "TlpDescriptions2")
        Me.TlpDescriptions2.Controls.Add(Me.LblDescrAndSeconds2, 8, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblDescrAndMinutes2, 5, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblDescrHours2, 4, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblHours2, 3, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblDescrMinutes2, 7, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblMinutes2, 6, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblSeconds2, 9, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblDescrSeconds2, 10, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblDescrOperation2, 11, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblDescrCompleted2, 2, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblPercent2, 1, 0)
        Me.TlpDescriptions2.Controls.Add(Me.LblDescrStatus2, 0, 0)
        Me.TlpDescriptions2.Name = "TlpDescriptions2"
        '
        'LblDescrAndSeconds2
        '
        resources.ApplyResources(Me.LblDescrAndSeconds2, "LblDescrAndSeconds2")
        Me.LblDescrAndSeconds2.Name = "LblDescrAndSeconds2"
        '
        'LblDescrAndMinutes2
        '
        resources.ApplyResources(Me.LblDescrAndMinutes2, "LblDescrAndMinutes2")
        Me.LblDescrAndMinutes2.Name = "LblDescrAndMinutes2"
        '
        'LblDescrHours2
        '
        resources.ApplyResources(Me.LblDescrHours2, "LblDescrHours2")
        Me.LblDescrHours2.Name = "LblDescrHours2"
        '
        'LblHours2
        '
        resources.ApplyResources(Me.LblHours2, "LblHours2")
        Me.LblHours2.Name = "LblHours2"
        '
        'LblDescrMinutes2
        '
        resources.ApplyResources(Me.LblDescrMinutes2, "LblDescrMinutes2")
        Me.LblDescrMinutes2.Name = "LblDescrMinutes2"
        '
        'LblMinutes2
        '
        resources.ApplyResources(Me.LblMinutes2, "LblMinutes2")
        Me.LblMinutes2.Name = "LblMinutes2"
        '
        'LblSeconds2
        '
        resources.ApplyResources(Me.LblSeconds2, "LblSeconds2")
        Me.LblSeconds2.Name = "LblSeconds2"
        '
        'LblDescrSeconds2
        '
        resources.ApplyResources(Me.LblDescrSeconds2, "LblDescrSeconds2")
        Me.LblDescrSeconds2.Name = "LblDescrSeconds2"
        '
        'LblDescrOperation2
        '
        resources.ApplyResources(Me.LblDescrOperation2, "LblDescrOperation2")
        Me.LblDescrOperation2.AutoEllipsis = True
        Me.LblDescrOperation2.Name = "LblDescrOperation2"
        '
        'LblDescrCompleted2
        '
        resources.ApplyResources(Me.LblDescrCompleted2, "LblDescrCompleted2")
        Me.LblDescrCompleted2.Name = "LblDescrCompleted2"
        '
        'LblPercent2
        '
        resources.ApplyResources(Me.LblPercent2, "LblPercent2")
        Me.LblPercent2.Name = "LblPercent2"
        '
        'LblDescrStatus2
        '
        resources.ApplyResources(Me.LblDescrStatus2, "LblDescrStatus2")
        Me.LblDescrStatus2.Name = "LblDescrStatus2"
        '
        'TlpProgress2
        '
        resources.ApplyResources(Me.TlpProgress2, "TlpProgress2")
        Me.TlpProgress2.Controls.Add(Me.LblProgress2, 0, 0)
        Me.TlpProgress2.Controls.Add(Me.LblReel2, 1, 0)
        Me.TlpProgress2.Name = "TlpProgress2"
        '
        'LblProgress2
        '
        resources.ApplyResources(Me.LblProgress2, "LblProgress2")
        Me.LblProgress2.Name = "LblProgress2"
        '
        'LblReel2
        '
        resources.ApplyResources(Me.LblReel2, "LblReel2")
        Me.LblReel2.Name = "LblReel2"
        '
        'LblScale2
        '
        resources.ApplyResources(Me.LblScale2, "LblScale2")
        Me.LblScale2.BackColor = System.Drawing.Color.White
        Me.LblScale2.ForeColor = System.Drawing.Color.Black
        Me.LblScale2.Name = "LblScale2"
        '
        'TlpScale1
        '
        resources.ApplyResources(Me.TlpScale1, "TlpScale1")
        Me.TlpScale1.Controls.Add(Me.TlpRecordProgress1, 0, 4)
        Me.TlpScale1.Controls.Add(Me.TlpRecordDescriptions1, 0, 3)
        Me.TlpScale1.Controls.Add(Me.TlpDescriptions1, 0, 1)
        Me.TlpScale1.Controls.Add(Me.TlpProgress1, 0, 2)
        Me.TlpScale1.Controls.Add(Me.LblScale1, 0, 0)
        Me.TlpScale1.Name = "TlpScale1"
        '
        'TlpRecordProgress1
        '
        resources.ApplyResources(Me.TlpRecordProgress1, "TlpRecordProgress1")
        Me.TlpRecordProgress1.Controls.Add(Me.LblRecordProgress1, 0, 0)
        Me.TlpRecordProgress1.Name = "TlpRecordProgress1"
        '
        'LblRecordProgress1
        '
        resources.ApplyResources(Me.LblRecordProgress1, "LblRecordProgress1")
        Me.LblRecordProgress1.Name = "LblRecordProgress1"
        '
        'TlpRecordDescriptions1
        '
        resources.ApplyResources(Me.TlpRecordDescriptions1, "TlpRecordDescriptions1")
        Me.TlpRecordDescriptions1.Controls.Add(Me.LblDescrInProgress1, 4, 0)
        Me.TlpRecordDescriptions1.Controls.Add(Me.LblRecordName1, 3, 0)
        Me.TlpRecordDescriptions1.Controls.Add(Me.LblRecordCode1, 2, 0)
        Me.TlpRecordDescriptions1.Controls.Add(Me.LblRecordNumber1, 1, 0)
        Me.TlpRecordDescriptions1.Controls.Add(Me.LblRecordDescription1, 0, 0)
        Me.TlpRecordDescriptions1.Name = "TlpRecordDescriptions1"
        '
        'LblDescrInProgress1
        '
        resources.ApplyResources(Me.LblDescrInProgress1, "LblDescrInProgress1")
        Me.LblDescrInProgress1.AutoEllipsis = True
        Me.LblDescrInProgress1.Name = "LblDescrInProgress1"
        '
        'LblRecordName1
        '
        resources.ApplyResources(Me.LblRecordName1, "LblRecordName1")
        Me.LblRecordName1.Name = "LblRecordName1"
        '
        'LblRecordCode1
        '
        resources.ApplyResources(Me.LblRecordCode1, "LblRecordCode1")
        Me.LblRecordCode1.Name = "LblRecordCode1"
        '
        'LblRecordNumber1
        '
        resources.ApplyResources(Me.LblRecordNumber1, "LblRecordNumber1")
        Me.LblRecordNumber1.Name = "LblRecordNumber1"
        '
        'LblRecordDescription1
        '
        resources.ApplyResources(Me.LblRecordDescription1, "LblRecordDescription1")
        Me.LblRecordDescription1.Name = "LblRecordDescription1"
        '
        'TlpDescriptions1
        '
        resources.ApplyResources(Me.TlpDescriptions1, "TlpDescriptions1")
        Me.TlpDescriptions1.Controls.Add(Me.LblDescrAndSeconds1, 8, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblDescrAndMinutes1, 5, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblDescrHours1, 4, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblHours1, 3, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblDescrMinutes1, 7, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblMinutes1, 6, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblSeconds1, 9, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblDescrSeconds1, 10, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblDescrOperation1, 11, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblDescrCompleted1, 2, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblPercent1, 1, 0)
        Me.TlpDescriptions1.Controls.Add(Me.LblDescrStatus1, 0, 0)
        Me.TlpDescriptions1.Name = "TlpDescriptions1"
        '
        'LblDescrAndSeconds1
        '
        resources.ApplyResources(Me.LblDescrAndSeconds1, "LblDescrAndSeconds1")
        Me.LblDescrAndSeconds1.Name = "LblDescrAndSeconds1"
        '
        'LblDescrAndMinutes1
        '
        resources.ApplyResources(Me.LblDescrAndMinutes1, "LblDescrAndMinutes1")
        Me.LblDescrAndMinutes1.Name = "LblDescrAndMinutes1"
        '
        'LblDescrHours1
        '
        resources.ApplyResources(Me.LblDescrHours1, "LblDescrHours1")
        Me.LblDescrHours1.Name = "LblDescrHours1"
        '
        'LblHours1
        '
        resources.ApplyResources(Me.LblHours1, "LblHours1")
        Me.LblHours1.Name = "LblHours1"
        '
        'LblDescrMinutes1
        '
        resources.ApplyResources(Me.LblDescrMinutes1, "LblDescrMinutes1")
        Me.LblDescrMinutes1.Name = "LblDescrMinutes1"
        '
        'LblMinutes1
        '
        resources.ApplyResources(Me.LblMinutes1, "LblMinutes1")
        Me.LblMinutes1.Name = "LblMinutes1"
        '
        'LblSeconds1
        '
        resources.ApplyResources(Me.LblSeconds1, "LblSeconds1")
        Me.LblSeconds1.Name = "LblSeconds1"
        '
        'LblDescrSeconds1
        '
        resources.ApplyResources(Me.LblDescrSeconds1, "LblDescrSeconds1")
        Me.LblDescrSeconds1.Name = "LblDescrSeconds1"
        '
        'LblDescrOperation1
        '
        resources.ApplyResources(Me.LblDescrOperation1, "LblDescrOperation1")
        Me.LblDescrOperation1.AutoEllipsis = True
        Me.LblDescrOperation1.Name = "LblDescrOperation1"
        '
        'LblDescrCompleted1
        '
        resources.ApplyResources(Me.LblDescrCompleted1, "LblDescrCompleted1")
        Me.LblDescrCompleted1.Name = "LblDescrCompleted1"
        '
        'LblPercent1
        '
        resources.ApplyResources(Me.LblPercent1, "LblPercent1")
        Me.LblPercent1.Name = "LblPercent1"
        '
        'LblDescrStatus1
        '
        resources.ApplyResources(Me.LblDescrStatus1, "LblDescrStatus1")
        Me.LblDescrStatus1.Name = "LblDescrStatus1"
        '
        'TlpProgress1
        '
        resources.ApplyResources(Me.TlpProgress1, "TlpProgress1")
        Me.TlpProgress1.Controls.Add(Me.LblProgress1, 0, 0)
        Me.TlpProgress1.Controls.Add(Me.LblReel1, 1, 0)
        Me.TlpProgress1.Name = "TlpProgress1"
        '
        'LblProgress1
        '
        resources.ApplyResources(Me.LblProgress1, "LblProgress1")
        Me.LblProgress1.Name = "LblProgress1"
        '
        'LblReel1
        '
        resources.ApplyResources(Me.LblReel1, "LblReel1")
        Me.LblReel1.Name = "LblReel1"
        '
        'LblScale1
        '
        resources.ApplyResources(Me.LblScale1, "LblScale1")
        Me.LblScale1.BackColor = System.Drawing.Color.White
        Me.LblScale1.ForeColor = System.Drawing.Color.Black
        Me.LblScale1.Name = "LblScale1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.DarkGray
        Me.Label1.Name = "Label1"
        '
        'BtnClose
        '
        resources.ApplyResources(Me.BtnClose, "BtnClose")
        Me.BtnClose.BackgroundImage = Global.PC_Count.My.Resources.Resources.BtnCancel_White
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BtnClose.FlatAppearance.BorderSize = 0
        Me.BtnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.BtnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.TabStop = False
        Me.BtnClose.UseVisualStyleBackColor = True
        '
        'TimerUpdate
        '
        Me.TimerUpdate.Interval = 50
        '
        'FormDbSync
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.Black
        Me.CancelButton = Me.BtnClose
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnClose)
        Me.Controls.Add(Me.PnlBorder)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDbSync"
        Me.ShowInTaskbar = False
        Me.PnlBorder.ResumeLayout(False)
        Me.PnlMain.ResumeLayout(False)
        Me.TlpMain.ResumeLayout(False)
        Me.TlpScale2.ResumeLayout(False)
        Me.TlpRecordProgress2.ResumeLayout(False)
        Me.TlpRecordProgress2.PerformLayout()
        Me.TlpRecordDescriptions2.ResumeLayout(False)
        Me.TlpRecordDescriptions2.PerformLayout()
        Me.TlpDescriptions2.ResumeLayout(False)
        Me.TlpDescriptions2.PerformLayout()
        Me.TlpProgress2.ResumeLayout(False)
        Me.TlpProgress2.PerformLayout()
        Me.TlpScale1.ResumeLayout(False)
        Me.TlpRecordProgress1.ResumeLayout(False)
        Me.TlpRecordProgress1.PerformLayout()
        Me.TlpRecordDescriptions1.ResumeLayout(False)
        Me.TlpRecordDescriptions1.PerformLayout()
        Me.TlpDescriptions1.ResumeLayout(False)
        Me.TlpDescriptions1.PerformLayout()
        Me.TlpProgress1.ResumeLayout(False)
        Me.TlpProgress1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PnlBorder As Panel
    Friend WithEvents PnlMain As Panel
    Friend WithEvents TlpMain As TableLayoutPanel
    Friend WithEvents TlpProgress1 As TableLayoutPanel
    Friend WithEvents LblProgress1 As Label
    Friend WithEvents LblReel1 As Label
    Friend WithEvents TlpDescriptions1 As TableLayoutPanel
    Friend WithEvents LblScale1 As Label
    Friend WithEvents BtnClose As Button
    Friend WithEvents TlpScale1 As TableLayoutPanel
    Friend WithEvents TlpRecordProgress1 As TableLayoutPanel
    Friend WithEvents LblRecordProgress1 As Label
    Friend WithEvents TlpRecordDescriptions1 As TableLayoutPanel
    Friend WithEvents LblDescrInProgress1 As Label
    Friend WithEvents LblRecordName1 As Label
    Friend WithEvents LblRecordCode1 As Label
    Friend WithEvents LblRecordNumber1 As Label
    Friend WithEvents LblRecordDescription1 As Label
    Friend WithEvents LblDescrAndSeconds1 As Label
    Friend WithEvents LblDescrAndMinutes1 As Label
    Friend WithEvents LblDescrHours1 As Label
    Friend WithEvents LblHours1 As Label
    Friend WithEvents LblDescrMinutes1 As Label
    Friend WithEvents LblMinutes1 As Label
    Friend WithEvents LblSeconds1 As Label
    Friend WithEvents LblDescrSeconds1 As Label
    Friend WithEvents LblDescrOperation1 As Label
    Friend WithEvents LblDescrCompleted1 As Label
    Friend WithEvents LblPercent1 As Label
    Friend WithEvents LblDescrStatus1 As Label
    Friend WithEvents TlpScale2 As TableLayoutPanel
    Friend WithEvents TlpRecordProgress2 As TableLayoutPanel
    Friend WithEvents LblRecordProgress2 As Label
    Friend WithEvents TlpRecordDescriptions2 As TableLayoutPanel
    Friend WithEvents LblDescrInProgress2 As Label
    Friend WithEvents LblRecordName2 As Label
    Friend WithEvents LblRecordCode2 As Label
    Friend WithEvents LblRecordNumber2 As Label
    Friend WithEvents LblRecordDescription2 As Label
    Friend WithEvents TlpDescriptions2 As TableLayoutPanel
    Friend WithEvents LblDescrAndSeconds2 As Label
    Friend WithEvents LblDescrAndMinutes2 As Label
    Friend WithEvents LblDescrHours2 As Label
    Friend WithEvents LblHours2 As Label
    Friend WithEvents LblDescrMinutes2 As Label
    Friend WithEvents LblMinutes2 As Label
    Friend WithEvents LblSeconds2 As Label
    Friend WithEvents LblDescrSeconds2 As Label
    Friend WithEvents LblDescrOperation2 As Label
    Friend WithEvents LblDescrCompleted2 As Label
    Friend WithEvents LblPercent2 As Label
    Friend WithEvents LblDescrStatus2 As Label
    Friend WithEvents TlpProgress2 As TableLayoutPanel
    Friend WithEvents LblProgress2 As Label
    Friend WithEvents LblReel2 As Label
    Friend WithEvents LblScale2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TimerUpdate As Timer
End Class
