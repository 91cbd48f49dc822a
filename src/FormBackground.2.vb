''' <summary>
''' Borderless backdrop that, once shown, opens FormDialog as a modal dialog centred on itself, then
''' closes and disposes itself when that dialog returns.
''' </summary>
Public Class FormBackground

    Public Property FormDialog As Form

    Private Sub FormBackground_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        FormDialog.StartPosition = FormStartPosition.CenterParent
        FormDialog.ShowDialog()
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub FormBackground_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormBorderStyle = Windows.Forms.FormBorderStyle.None
    End Sub
End Class
