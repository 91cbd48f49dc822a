' Dialog for picking a number in a NumValue spinner, with OK and Cancel buttons that set
' DialogResult and close it. It fades in when shown and fades out while closing, playing a sound
' each time. It opens the virtual keyboard while NumValue has focus. Holding the up or down button
' repeats the step on a timer that speeds up the longer it is held, and hovered buttons grow
' slightly.
Imports System.ComponentModel

Public Class FormInputValue

    Private upDownStepCounter As Integer

    Private Sub TextApplication_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumValue.Enter
        KeyboardManager.OpenVirtualKeyboard()
    End Sub

    Private Sub TextApplication_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumValue.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOk.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub FormInputValue_Load(sender As Object, e As EventArgs) Handles Me.Load
        Opacity = 0
        ' With no transparency key set, the main form's back colour becomes the key, so the form
        ' background turns see-through.
        If Me.TransparencyKey = Nothing Then
            BackColor = FormMain.BackColor
            TransparencyKey = BackColor
        Else
            BackColor = TransparencyKey
        End If
    End Sub

    Private Sub FormInputValue_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        ' Steps of 0.05 take about 20 repaints to reach full opacity, run synchronously before
        ' focus moves to NumValue.
        While Opacity < 1
            Opacity += 0.05
            Refresh()
        End While
        NumValue.Focus()
    End Sub

    Private Sub FormInputValue_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        ' Fades out in the same 0.05 steps before the close goes ahead.
        While Opacity > 0
            Opacity -= 0.05
            Refresh()
        End While
    End Sub

    Private Sub Btn_MouseDown(sender As Object, e As EventArgs) Handles BtnCancel.MouseEnter, BtnOk.MouseEnter, BtnUp.MouseEnter, BtnDown.MouseEnter
        Dim Btn As Button = sender
        ' Height and width grow together until the height reaches 30; leaving shrinks them back to
        ' a height of 26.
        While Btn.Height < 30
            Btn.Height += 1
            Btn.Width += 1
            Btn.Refresh()
        End While
    End Sub

    Private Sub Btn_MouseLeave(sender As Object, e As EventArgs) Handles BtnCancel.MouseLeave, BtnOk.MouseLeave, BtnUp.MouseLeave, BtnDown.MouseLeave
        Dim Btn As Button = sender
        While Btn.Height > 26
            Btn.Height -= 1
            Btn.Width -= 1
            Btn.Refresh()
        End While
    End Sub

    Private Sub BtnUpDown_MouseDown(sender As Object, e As MouseEventArgs) Handles BtnUp.MouseDown, BtnDown.MouseDown
        StartUpDounCounter()
    End Sub

    Private Sub BtnUpDown_MouseUp(sender As Object, e As MouseEventArgs) Handles BtnUp.MouseUp, BtnDown.MouseUp
        TimerUpDown.Stop()
    End Sub

    Private Sub StartUpDounCounter()
        ' The pressed button is told apart through ActiveControl; if neither button is active, no
        ' step is made but the timer still starts.
        If ActiveControl Is BtnUp Then
            NumValue.UpButton()
        ElseIf ActiveControl Is BtnDown Then
            NumValue.DownButton()
        End If

        ' Resetting the counter restarts the acceleration from the 300 ms interval on each press.
        upDownStepCounter = 0
        TimerUpDown.Interval = 300
        TimerUpDown.Start()
    End Sub

    Private Sub TimerUpDown_Tick(sender As Object, e As EventArgs) Handles TimerUpDown.Tick
        If ActiveControl Is BtnUp Then
            NumValue.UpButton()
        ElseIf ActiveControl Is BtnDown Then
            NumValue.DownButton()
        End If

        upDownStepCounter += 1
        ' Each interval change fires once, on an exact tick count: 5 ticks go to 100 ms, 20 to 50
        ' ms, 50 to 10 ms and 120 to 1 ms.
        If upDownStepCounter = 120 Then
            TimerUpDown.Interval = 1
        ElseIf upDownStepCounter = 50 Then
            TimerUpDown.Interval = 10
        ElseIf upDownStepCounter = 20 Then
            TimerUpDown.Interval = 50
        ElseIf upDownStepCounter = 5 Then
            TimerUpDown.Interval = 100
        End If
    End Sub
End Class
