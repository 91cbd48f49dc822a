Imports System.ComponentModel

''' <summary>
''' Choice of the field separator for the CSV/TXT export. The caller fills CmbSeparator, selects
''' the saved separator and reads CmbSeparator.SelectedIndex after ShowDialog, whatever the
''' result: so Cancel (or Escape) puts the starting choice back before closing.
''' </summary>
Public Class FormFieldSeparator

    Private startIndex As Integer

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub FormFieldSeparator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Start fully transparent so nothing is painted before the fade-in in Shown.
        Opacity = 0
        startIndex = CmbSeparator.SelectedIndex
    End Sub

    Private Sub FormFieldSeparator_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        While Opacity < 1
            Opacity += 0.05
            Refresh()
        End While
        CmbSeparator.Focus()
    End Sub

    Private Sub FormFieldSeparator_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Any close other than OK (Cancel, Escape, Alt+F4) leaves the starting separator selected.
        If DialogResult <> DialogResult.OK Then CmbSeparator.SelectedIndex = startIndex
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        While Opacity > 0
            Opacity -= 0.05
            Refresh()
        End While
    End Sub

    Private Sub Btn_MouseDown(sender As Object, e As EventArgs) Handles BtnCancel.MouseEnter, BtnOk.MouseEnter
        Dim Btn As Button = CType(sender, Button)
        While Btn.Height < 30
            Btn.Height += 1
            Btn.Width += 1
            Btn.Refresh()
        End While
    End Sub

    Private Sub Btn_MouseLeave(sender As Object, e As EventArgs) Handles BtnCancel.MouseLeave, BtnOk.MouseLeave
        Dim Btn As Button = CType(sender, Button)
        While Btn.Height > 26
            Btn.Height -= 1
            Btn.Width -= 1
            Btn.Refresh()
        End While
    End Sub

End Class
