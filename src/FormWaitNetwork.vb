''' <summary>
''' Waits for a network connection. On load it applies the dark theme and starts TimerScanNetwork,
''' whose every tick checks My.Computer.Network.IsAvailable and closes the form with DialogResult OK
''' once a network is found. The link label ends the wait early with DialogResult Cancel, so a
''' caller using ShowDialog can tell the two outcomes apart.
''' </summary>
Public Class FormWaitNetwork
    Private Sub FormWaitNetwork_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Applico il tema scuro
        If FormMain.DarkColors = True Then
            LblMessage.ForeColor = Color.Silver
            PnlMain.BackColor = Color.FromArgb(40, 40, 40)
            PicReel.Image = My.Resources.ReelGray
        End If
        TimerScanNetwork.Start()
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Cancela l'operazione
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub TimerScanNetwork_Tick(sender As Object, e As EventArgs) Handles TimerScanNetwork.Tick
        ' Controlla la disponibilità della rete
        If My.Computer.Network.IsAvailable = True Then
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
