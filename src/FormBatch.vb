' Dialog for entering a batch value, closed by OK or Cancel with a matching DialogResult. The
' virtual keyboard stays open only while the text box has focus. The form fades in and out with a
' sound, and the buttons grow on hover.
Imports System.ComponentModel

Public Class FormBatch

#Region " VIRTUAL KEYBOARD "
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbBatch.Enter
        OpenVirtualKeyboard()
    End Sub
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbBatch.Leave
        CloseVirtualKeyboard()
    End Sub
#End Region

#Region " KEYBOARD layout "

#End Region

#Region " DIALOG RESULT "
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        ' Setting DialogResult before Close lets a modal caller read which button was pressed.
        Me.DialogResult = DialogResult.OK
        Close()
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Close()
    End Sub
#End Region

#Region " FORM LOADING STUFF "
    Private Sub FormBatch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Opacity = 0
        BackColor = FormMain.BackColor
        ' Making the back color the transparency key hides the form background, leaving only the
        ' controls visible.
        TransparencyKey = BackColor
    End Sub
    Private Sub FormBatch_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        SingSong(My.Resources.Whoosh, False)
        ' Starting from the zero opacity set in Load, 0.05 steps reach 1 after about twenty
        ' passes.
        While Opacity < 1
            Opacity += 0.05
            Refresh()
        End While
    End Sub
    Private Sub FormBatch_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        SingSong(My.Resources.Whoosh, False)
        While Opacity > 0
            Opacity -= 0.05
            Refresh()
        End While
    End Sub
    Private Sub Btn_MouseDown(sender As Object, e As EventArgs) Handles BtnCancel.MouseEnter, BtnOk.MouseEnter
        Dim Btn As Button = CType(sender, Button)
        ' This handles MouseEnter. A 26-high button grows one pixel per pass, reaching 30 after
        ' four passes.
        While Btn.Height < 30
            Btn.Height += 1
            Btn.Width += 1
            Btn.Refresh()
        End While
    End Sub
    Private Sub Btn_MouseLeave(sender As Object, e As EventArgs) Handles BtnCancel.MouseLeave, BtnOk.MouseLeave
        Dim Btn As Button = CType(sender, Button)
        ' This shrinks the button back to height 26, undoing the hover growth.
        While Btn.Height > 26
            Btn.Height -= 1
            Btn.Width -= 1
            Btn.Refresh()
        End While
    End Sub
#End Region

End Class
