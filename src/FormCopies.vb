''' <summary>
''' Asks how many copies to print. It closes with OK on BtnOk, or on its own when TimerAutoPrint has
''' counted countDown down to zero, updating LblPrintTimeout on each tick. Any use of the number
''' field or the up/down buttons stops the timer and hides the countdown, so printing starts by
''' itself only if the operator does nothing. BtnCancel stops the timer and returns Cancel.
''' </summary>
Public Class FormCopies
    ''' <summary>
    ''' Ticks left before the automatic print; it is decremented before the check, so the tenth tick
    ''' closes the dialog.
    ''' </summary>
    Dim countDown As Int32 = 10
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles NumCopies.Enter
        Call TimerAutoPrint.Stop()
        Me.LblPrintTimeout.Visible = False
        ' Focus on NumCopies opens the on-screen keyboard, and leaving the field closes it.
        Call KeyboardManager.OpenVirtualKeyboard()
    End Sub
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles NumCopies.Leave
        Call KeyboardManager.CloseVirtualKeyboard()
    End Sub
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        'Essenziale per la conferma della risorsa in uscita
        NumCopies.Validate()
        ' The timer is stopped on every exit path, so no further tick runs the countdown once a
        ' result has been chosen.
        Call Me.TimerAutoPrint.Stop()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Call Me.TimerAutoPrint.Stop()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub FormCopies_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ''''''''''''''''''''''
        '''' DARK MODE
        ''''''''''''''''''''''
        If FormMain.DarkColors Then
            Me.BackColor = Color.DodgerBlue
            Me.PnlMain.BackColor = Color.FromArgb(50, 50, 50)
            Me.LblPrintTimeout.ForeColor = Me.BackColor
            Me.SubPnlNumCopies.BackColor = Me.BackColor
            Me.PnlNumCopies.BackColor = Me.PnlMain.BackColor
            Me.NumCopies.BackColor = Me.PnlMain.BackColor
            Me.NumCopies.ForeColor = Color.DeepPink
        End If
    End Sub
    Private Sub BtnUpDown_Click(sender As Object, e As EventArgs) Handles BtnUp.Click, BtnDown.Click
        Call Me.TimerAutoPrint.Stop()
        Me.LblPrintTimeout.Visible = False
        Dim onCopies As Decimal = NumCopies.Value
        ' Steps are bounded by Minimum and Maximum; at Maximum, BtnUp leaves the value unchanged,
        ' which avoids assigning an out-of-range Value.
        If sender Is BtnDown AndAlso onCopies > NumCopies.Minimum Then
            onCopies -= 1
        ElseIf sender Is BtnUp AndAlso onCopies < NumCopies.Maximum Then
            onCopies += 1
        End If
        NumCopies.Value = onCopies
    End Sub
    Private Sub TimerAutoPrint_Tick(sender As Object, e As EventArgs) Handles TimerAutoPrint.Tick
        Me.countDown -= 1
        ' Since countDown starts at 10, the label reads 9 after the first tick; at 0 the dialog
        ' closes with OK, just as if BtnOk had been pressed.
        Me.LblPrintTimeout.Text = Translate("Stampa automatica tra ") + CStr(Me.countDown) + " secondi..."
        If Me.countDown <= 0 Then
            'Essenziale per la conferma della risorsa in uscita
            NumCopies.Validate()
            Call Me.TimerAutoPrint.Stop()
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub
End Class
