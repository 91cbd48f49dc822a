Imports System.ComponentModel

''' <summary>
''' Date choice popup. The caller sets the date with Calendar.SetDate, places the form under the
''' clicked label and reads Calendar.SelectionStart after ShowDialog, whatever the result: so
''' Cancel (or Escape) puts the starting date back before closing.
''' </summary>
Public Class FormDate

    Private startDate As Date

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub Calendar_DateSelected(sender As Object, e As DateRangeEventArgs) Handles Calendar.DateSelected
        ' Un click su un giorno conferma subito la data
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub FormDate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Start fully transparent so nothing is painted before the fade-in in Shown.
        Opacity = 0
        startDate = Calendar.SelectionStart
    End Sub

    Private Sub FormDate_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        While Opacity < 1
            Opacity += 0.05
            Refresh()
        End While
        Calendar.Focus()
    End Sub

    Private Sub FormDate_Closing(sender As Object, e As CancelEventArgs) Handles MyBase.Closing
        ' Any close other than OK (Cancel, Escape, Alt+F4) leaves the starting date selected.
        If DialogResult <> DialogResult.OK Then Calendar.SetDate(startDate)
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
