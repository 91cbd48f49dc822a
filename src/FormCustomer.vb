' A dialog for entering a customer's code, name, address, city and VAT fields, which opens the
' on-screen keyboard while any of those boxes has focus and closes it on leave. Load makes the
' form transparent and hides its panels, Shown fades it in, and FormClosing fades it out. Closing
' with OK is refused while the name is blank, and a warning label is shown until the name gets
' text. A dark palette is applied on load when FormMain's DarkColors flag is set.
Imports System.Windows.Forms
Public Class FormCustomer

    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles _
       TxbCode.Enter, TxbName.Enter, TxbAddress.Enter, TxbCity.Enter, TxbVat.Enter
        KeyboardManager.OpenVirtualKeyboard()
    End Sub
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles _
        TxbCode.Leave, TxbName.Leave, TxbAddress.Leave, TxbCity.Leave, TxbVat.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' Under Mono setting DialogResult already runs the closing check, which puts it back to None
        ' on a refusal; Close would then shut the dialog past the check.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then Me.Close()
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ' Cancel passes the closing check regardless of the name, so the fade-out always runs.
        Me.Close()
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'animazione form che si chiude
        If TxbName.Text.TrimStart(Chr(32)).TrimEnd(Chr(32)) <> String.Empty Or DialogResult <> System.Windows.Forms.DialogResult.OK Then
            PnlData.Visible = False : PnlBottom.Visible = False
            ' The fade runs synchronously, so closing waits for about 100 repaints from 1 down to
            ' 0.
            While Me.Opacity > 0
                Me.Opacity -= 0.01
                Me.Refresh()
            End While
        Else
            LblMessage.Visible = True
            TxbName.Focus()
            TxbName.SelectAll()
            ' Cancelling keeps the dialog open with the name selected for correction.
            e.Cancel = True
        End If
    End Sub
    Private Sub Form_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The form starts invisible with its panels hidden so that Shown can fade it in and reveal
        ' the panels only at full opacity.
        Me.Opacity = 0
        PnlData.Visible = False : PnlBottom.Visible = False
        If My.Forms.FormMain.DarkColors Then
            Me.BackColor = Color.DodgerBlue
            PnlMain.BackColor = Color.FromArgb(40, 40, 40)
            Dim DarkLightColor As Color = Color.FromArgb(50, 50, 50)
            'back buttons images
            BtnCancel.BackgroundImage = My.Resources.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.Resources.SaveWhite
            'back buttons Color
            BtnCancel.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnOk.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            'backcolor
            PnlSeparator.BackColor = Color.FromArgb(60, 60, 60)
            ' Each field's first panel takes the form's blue and its second panel takes the field
            ' colour, matching the text box.
            TxbCode.BackColor = DarkLightColor : PnlCode1.BackColor = Me.BackColor : PnlCode2.BackColor = DarkLightColor
            TxbName.BackColor = DarkLightColor : PnlName1.BackColor = Me.BackColor : PnlName2.BackColor = DarkLightColor
            TxbAddress.BackColor = DarkLightColor : PnlAddress1.BackColor = Me.BackColor : PnlAddress2.BackColor = DarkLightColor
            TxbCity.BackColor = DarkLightColor : PnlCity1.BackColor = Me.BackColor : PnlCity2.BackColor = DarkLightColor
            TxbVat.BackColor = DarkLightColor : PnlVat1.BackColor = Me.BackColor : PnlVat2.BackColor = DarkLightColor
        End If
    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'animazione form che si apre
        While Me.Opacity < 1
            Me.Opacity += 0.01
            Me.Refresh()
        End While
        PnlData.Visible = True : PnlBottom.Visible = True
    End Sub

    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnCancel.MouseEnter, BtnOk.MouseEnter
        ' Although named for MouseDown, this handles MouseEnter, showing the matching caption
        ' label.
        If sender Is BtnOk Then LblOk.Visible = True Else LblCancel.Visible = True
        Dim DockBtnSender As Button = CType(sender, Button)
        ' The button grows one pixel per step in both directions, so going from height 50 to 65
        ' takes 15 repainted steps.
        While DockBtnSender.Height < 65
            DockBtnSender.Height += 1
            DockBtnSender.Width += 1
            DockBtnSender.Refresh()
        End While
    End Sub
    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnCancel.MouseLeave, BtnOk.MouseLeave
        If sender Is BtnOk Then LblOk.Visible = False Else LblCancel.Visible = False
        Dim DockBtnSender As Button = CType(sender, Button)
        ' Shrinks the button back down to height 50, mirroring the growth on enter.
        While DockBtnSender.Height > 50
            DockBtnSender.Height -= 1
            DockBtnSender.Width -= 1
            DockBtnSender.Refresh()
        End While
    End Sub

    Private Sub TxbName_TextChanged(sender As Object, e As EventArgs) Handles TxbName.TextChanged
        ' This only hides the warning, and the closing check is what shows it again.
        If TxbName.Text.TrimStart(Chr(32)).TrimEnd(Chr(32)) <> String.Empty Then LblMessage.Visible = False
    End Sub
End Class
