''' <summary>
''' Pops this dialog out of the main form's LblPmu label as a growing, fading-in window, and on
''' close shrinks it back toward BtnProduct or the label. Load fetches the main form and runs
''' StartUpControls, which computes start and end screen points and per-step increments into the
''' shared stepPosition and stepSize arrays. Shown then plays the grow animation, and FormClosing
''' recomputes the arrays and plays the shrink. Both animations take N_STEPS frames with a 10 ms
''' sleep each on the UI thread, so the form does not respond while they run. The OK and Cancel
''' buttons pulse before closing, and hovering enlarges them and shows their labels.
''' </summary>
Public Class FormPmuUpdate

    Private Const N_STEPS As Integer = 25
    Private Const X As Integer = 0
    Private Const Y As Integer = 1

    Private startSize As Size = New Size(100, 100)
    Private openPosition As Point
    Private closePosition As Point
    ''' <summary>
    ''' These arrays are indexed with X and Y. ReadOnly only fixes the array reference, so Shown and
    ''' FormClosing still overwrite the elements.
    ''' </summary>
    Private ReadOnly stepSize(1) As Double
    Private ReadOnly stepPosition(1) As Double
    Private fMain As FormMain
    Private ReadOnly startWeight As Decimal?
    Private ReadOnly countFlashLabel As Integer

    ''' <summary>
    ''' Must run after fMain is set, since every position comes from the main form's controls. It
    ''' leaves the form invisible at startSize, centred on the label.
    ''' </summary>
    Private Sub StartUpControls()
        ' impanno il form
        Me.Opacity = 0

        ' disabilito i controlli
        TlpMain.Visible = False

        ' determino la coordinate di apertura
        openPosition = New Point(Screen.FromControl(fMain).Bounds.Left - fMain.LblPmu.PointToClient(Screen.FromControl(fMain).Bounds.Location).X + CInt(fMain.LblPmu.Width / 2), Screen.FromControl(fMain).Bounds.Top - fMain.LblPmu.PointToClient(Screen.FromControl(fMain).Bounds.Location).Y + CInt(fMain.LblPmu.Height / 2))
        ' determino la coordinata di chiusura
        closePosition = New Point(Screen.FromControl(fMain).Bounds.Left - fMain.BtnProduct.PointToClient(Screen.FromControl(fMain).Bounds.Location).X + CInt(fMain.BtnProduct.Width / 2), Screen.FromControl(fMain).Bounds.Top - fMain.BtnProduct.PointToClient(Screen.FromControl(fMain).Bounds.Location).Y + CInt(fMain.BtnProduct.Height / 2))

        ' trattamento colori
        If fMain.DarkColors Then
            Me.BackColor = Color.DodgerBlue
            PnlMain.BackColor = Color.FromArgb(50, 50, 50)
            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.SaveWhite
            ' Matching every flat-style colour to the panel background removes the border and the
            ' hover highlight on both buttons.
            BtnCancel.FlatAppearance.BorderColor = TlpMain.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = TlpMain.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = TlpMain.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = TlpMain.BackColor
            BtnOk.FlatAppearance.BorderColor = TlpMain.BackColor
            BtnOk.FlatAppearance.CheckedBackColor = TlpMain.BackColor
            BtnOk.FlatAppearance.MouseDownBackColor = TlpMain.BackColor
            BtnOk.FlatAppearance.MouseOverBackColor = TlpMain.BackColor
            LblStatus.ForeColor = Color.DodgerBlue
        End If

        ' determino la coordinate di destinazione
        Dim finishPosition As New Point(fMain.Location.X + fMain.Width / 2 - Me.Width / 2, fMain.Location.Y + fMain.Height / 2.7 - Me.Height / 2)

        ' determino le dimensioni e l'offset
        Dim spaceSize As New Size(finishPosition.X - openPosition.X + CInt(startSize.Width / 2), finishPosition.Y - openPosition.Y + CInt(startSize.Height / 2))
        Dim spaceMovingSize As New Size(Me.Width - startSize.Width, Me.Height - startSize.Height)

        ' determino le step
        stepPosition(X) = spaceSize.Width / N_STEPS
        stepPosition(Y) = spaceSize.Height / N_STEPS
        stepSize(X) = spaceMovingSize.Width / N_STEPS
        stepSize(Y) = spaceMovingSize.Height / N_STEPS

        ' imposto la dimensione e la posizione iniziale
        Me.Left = openPosition.X - CInt(startSize.Width / 2)
        Me.Top = openPosition.Y - CInt(startSize.Height / 2)
        Me.Size = New Size(startSize.Width, startSize.Height)
    End Sub

    Private Sub FormSample_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Doubles accumulate the fractional steps, so rounding on each assignment to the Integer
        ' properties does not drift from the target.
        Dim tempWidth As Double = startSize.Width
        Dim tempHeight As Double = startSize.Height
        Dim tempLeft As Double = Me.Left
        Dim tempTop As Double = Me.Top

        For i As Integer = 1 To N_STEPS
            ' Opacity climbs from 0.328 at the first step to exactly 1.0 at step 25.
            Me.Opacity = i * (0.7 / N_STEPS) + 0.3
            tempLeft += stepPosition(X)
            tempTop += stepPosition(Y)
            tempWidth += stepSize(X)
            tempHeight += stepSize(Y)
            Me.Left = tempLeft
            Me.Top = tempTop
            Me.Width = tempWidth
            Me.Height = tempHeight
            Threading.Thread.Sleep(10)
            Me.Refresh()
            TlpMain.Refresh()
        Next
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        ' riabilito i controlli
        TlpMain.Visible = True
    End Sub

    Private Sub FormSample_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' disabilito i controlli
        TlpMain.Visible = False

        ' determino la dimensione dello spazio e l'offset di spostamento
        Dim spaceSize As New Size(Me.Location.X - closePosition.X, Me.Location.Y - closePosition.Y)
        Dim spaceMovingSize As New Size(Me.Width, Me.Height)

        ' determino le step
        stepPosition(X) = spaceSize.Width / N_STEPS
        stepPosition(Y) = spaceSize.Height / N_STEPS
        stepSize(X) = spaceMovingSize.Width / N_STEPS
        stepSize(Y) = spaceMovingSize.Height / N_STEPS

        Dim tempWidth As Double = Me.Width
        Dim tempHeight As Double = Me.Height
        Dim tempLeft As Double = Me.Left
        Dim tempTop As Double = Me.Top

        For i As Integer = 1 To N_STEPS
            ' Opacity fades from 0.972 at the first step down to 0.3 at the last.
            Me.Opacity = (N_STEPS - i) * (0.7 / N_STEPS) + 0.3

            tempLeft -= stepPosition(X)
            tempTop -= stepPosition(Y)
            tempWidth -= stepSize(X)
            tempHeight -= stepSize(Y)
            Me.Left = tempLeft
            Me.Top = tempTop
            Me.Width = tempWidth
            Me.Height = tempHeight
            Threading.Thread.Sleep(10)
            Me.Refresh()
            TlpMain.Refresh()
        Next
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Dim temp As Integer = BtnCancel.Height
        ' Pulses the button 15 pixels larger and back before closing. From the hovered height of
        ' 65, it goes to 80 and returns to 65.
        Do While BtnCancel.Height < temp + 15
            BtnCancel.Height += 1
            BtnCancel.Width += 1
            BtnCancel.Refresh()
        Loop
        Do While BtnCancel.Height > temp
            BtnCancel.Height -= 1
            BtnCancel.Width -= 1
            BtnCancel.Refresh()
        Loop
        ' Sends the shrink animation back to LblPmu, where the dialog came from, instead of to
        ' BtnProduct.
        closePosition = openPosition
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Dim temp As Integer = BtnOk.Height
        Do While BtnOk.Height < temp + 15
            BtnOk.Height += 1
            BtnOk.Width += 1
            BtnOk.Refresh()
        Loop
        Do While BtnOk.Height > temp
            BtnOk.Height -= 1
            BtnOk.Width -= 1
            BtnOk.Refresh()
        Loop
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles MouseEnter and grows the button one pixel per refresh up to height 65. MouseLeave
    ''' shrinks it back to 50.
    ''' </summary>
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnOk.MouseEnter, BtnCancel.MouseEnter
        If sender Is BtnOk Then
            LblOk.Visible = True
        Else
            LblCancel.Visible = True
        End If
        Dim butt As Button = CType(sender, Button)
        Do While butt.Height < 65
            butt.Height += 1
            butt.Width += 1
            butt.Refresh()
        Loop
    End Sub

    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnOk.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnOk Then
            LblOk.Visible = False
        Else
            LblCancel.Visible = False
        End If
        Dim butt As Button = CType(sender, Button)
        Do While butt.Height > 50
            butt.Height -= 1
            butt.Width -= 1
            butt.Refresh()
        Loop
    End Sub

    Private Sub FormSample_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Uses the default FormMain instance. StartUpControls reads fMain, so this assignment must
        ' come first.
        fMain = My.Forms.FormMain
        StartUpControls()
    End Sub
End Class
