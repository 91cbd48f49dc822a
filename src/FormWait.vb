''' <summary>
''' Shows a waiting message and, on load, switches the label, background and reel image to dark
''' colors when FormMain.DarkColors is set.
''' </summary>
Public Class FormWait
    Private Sub FormWait_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Applico il tema scuro
        If FormMain.DarkColors = True Then
            LblMessage.ForeColor = Color.Silver
            PnlMain.BackColor = Color.FromArgb(40, 40, 40)
            PicReel.Image = My.Resources.ReelGray
        End If
    End Sub
End Class
