' Runs an animated sampling dialog over the main form. The dialog grows out of fMain.BtnSample,
' lets the user pick a piece count, and then polls fMain.SampleStatus until sampling ends, when it
' shrinks into fMain.LblPmu, or back into the button if cancelled. Load assigns fMain, then
' StartUpControls computes the per-frame steps, and Shown plays them before starting TimerUpdate.
' TimerUpdate is the only place that calls Close, which triggers the shrink animation in
' FormClosing. The tick and the two exit buttons share startWeight, the net weight captured when
' status 2 begins, so the sample weight is relative, and countFlashLabel, which counts
' status-label blink ticks.
Imports System.Threading

Public Class FormSample

    ''' <summary>
    ''' Frame count for both animations; each frame sleeps 10 ms, so the motion itself takes at
    ''' least 250 ms.
    ''' </summary>
    Const N_STEPS As Integer = 25
    ''' <summary>
    ''' X and Y index the two-element Double arrays used for position and size.
    ''' </summary>
    Const X As Integer = 0
    Const Y As Integer = 1

    ' Ingresso da FormMain
    Dim fMain As FormMain

    ' Animazione apertura chiusura
    Dim startSize As New Size(100, 100)
    ''' <summary>
    ''' Screen-coordinate centre of fMain.BtnSample, the point the opening animation starts from.
    ''' </summary>
    Dim openPosition As Point
    ''' <summary>
    ''' Screen-coordinate centre of fMain.LblPmu, where the closing animation ends; a cancel
    ''' replaces it with openPosition so the form shrinks back into the button.
    ''' </summary>
    Dim closePosition As Point
    ''' <summary>
    ''' Per-frame increments kept as Double so fractional steps accumulate without drift; set for
    ''' opening in StartUpControls and overwritten in FormClosing.
    ''' </summary>
    Private ReadOnly stepSize(1) As Double
    Private ReadOnly stepPosition(1) As Double

    ' Funzionalita accessorie
    Dim startWeight As Decimal?
    ''' <summary>
    ''' Remaining TimerUpdate ticks of status-label blinking; 8 gives four hide/show cycles.
    ''' </summary>
    Dim countFlashLabel As Integer

    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles NumPieces.Enter
        KeyboardManager.OpenVirtualKeyboard()
    End Sub

    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles NumPieces.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    ''' <summary>
    ''' Needs fMain already assigned. PointToClient of the screen origin returns minus the control's
    ''' screen offset, so subtracting it yields screen coordinates. Example: screen at (0,0) and
    ''' button at screen (300,200) give PointToClient (-300,-200), so X = 0 + 300 + Width/2.
    ''' </summary>
    Private Sub StartUpControls()

        ' Stato di partenza del form
        Me.Opacity = 0
        ' Starts invisible so the designer-size form is never seen before it is moved to the
        ' button.
        Me.TlpMain.Visible = False

        ' Start position di apertura form
        openPosition = New Point(
            Screen.FromControl(fMain).Bounds.Left - fMain.BtnSample.PointToClient(Screen.FromControl(fMain).Bounds.Location).X + CInt(fMain.BtnSample.Width / 2),
            Screen.FromControl(fMain).Bounds.Top - fMain.BtnSample.PointToClient(Screen.FromControl(fMain).Bounds.Location).Y + CInt(fMain.BtnSample.Height / 2)
            )

        ' Start position di chiusura form
        closePosition = New Point(
            Screen.FromControl(fMain).Bounds.Left - fMain.LblPmu.PointToClient(Screen.FromControl(fMain).Bounds.Location).X + CInt(fMain.LblPmu.Width / 2),
            Screen.FromControl(fMain).Bounds.Top - fMain.LblPmu.PointToClient(Screen.FromControl(fMain).Bounds.Location).Y + CInt(fMain.LblPmu.Height / 2)
            )

        ' Costruendo il form con l'ombra, alla prima apertura l'oggetto
        ' viene renderizzato erroneamente. Portandolo a dodgerblue,
        ' questo bug non si verifica più.
        If fMain.DarkColors Then
            Me.BackColor = Color.DodgerBlue
            Me.PnlMain.BackColor = Color.FromArgb(50, 50, 50)
            Me.BtnCancel.BackgroundImage = My.Resources.ExitWhite
            Me.BtnSample.BackgroundImage = My.Resources.SaveWhite
            ' The flat-style states reuse TlpMain's background, so hovering or pressing these
            ' buttons shows no colour change behind the image.
            Me.BtnCancel.FlatAppearance.BorderColor = Me.TlpMain.BackColor
            Me.BtnCancel.FlatAppearance.CheckedBackColor = Me.TlpMain.BackColor
            Me.BtnCancel.FlatAppearance.MouseDownBackColor = Me.TlpMain.BackColor
            Me.BtnCancel.FlatAppearance.MouseOverBackColor = Me.TlpMain.BackColor
            Me.BtnSample.FlatAppearance.BorderColor = Me.TlpMain.BackColor
            Me.BtnSample.FlatAppearance.CheckedBackColor = Me.TlpMain.BackColor
            Me.BtnSample.FlatAppearance.MouseDownBackColor = Me.TlpMain.BackColor
            Me.BtnSample.FlatAppearance.MouseOverBackColor = Me.TlpMain.BackColor
            Me.PicWait.Image = My.Resources.GearsGray
            Me.LblStatus.ForeColor = Color.DodgerBlue
            ' One dark shade shared by the number box, its panels and the up/down button states so
            ' they read as one input field.
            Me.NumPieces.BackColor = Color.FromArgb(40, 40, 40)
            Me.PnlInputValueTop1.BackColor = Color.FromArgb(40, 40, 40)
            Me.PnlInputValueTop3.BackColor = Color.FromArgb(40, 40, 40)
            Me.BtnUp.FlatAppearance.BorderColor = Color.FromArgb(40, 40, 40)
            Me.BtnUp.FlatAppearance.MouseDownBackColor = Color.FromArgb(40, 40, 40)
            Me.BtnUp.FlatAppearance.MouseOverBackColor = Color.FromArgb(40, 40, 40)
            Me.BtnDown.FlatAppearance.BorderColor = Color.FromArgb(40, 40, 40)
            Me.BtnDown.FlatAppearance.MouseDownBackColor = Color.FromArgb(40, 40, 40)
            Me.BtnDown.FlatAppearance.MouseOverBackColor = Color.FromArgb(40, 40, 40)
        End If

        ' End position
        Dim finalPosition As New Point(
            CInt(fMain.Location.X + fMain.Width / 2 - Me.Width / 2),
            CInt(fMain.Location.Y + fMain.Height / 2.7 - Me.Height / 2)
            )

        ' Dimensione e posizione del form
        Dim positionVariation As Size = New Size(
            finalPosition.X - openPosition.X + CInt(startSize.Width / 2),
            finalPosition.Y - openPosition.Y + CInt(startSize.Height / 2)
            )
        Dim sizeVariation As System.Drawing.Size = New System.Drawing.Size(
            Me.Width - startSize.Width,
            Me.Height - startSize.Height
            )

        ' Suddivisione in passi
        stepPosition(X) = positionVariation.Width / N_STEPS
        ' Integer / Integer gives a Double in VB, so fractions are kept; a 600x400 form gives
        ' sizeVariation 500x300 and stepSize 20x12 per frame.
        stepPosition(Y) = positionVariation.Height / N_STEPS
        stepSize(X) = sizeVariation.Width / N_STEPS
        stepSize(Y) = sizeVariation.Height / N_STEPS

        ' Impostazione della posizione iniziale
        Me.Left = openPosition.X - CInt(startSize.Width / 2)
        ' Centres the 100x100 starting form on the button.
        Me.Top = openPosition.Y - CInt(startSize.Height / 2)
        Me.Size = New Size(startSize.Width, startSize.Height)

    End Sub

    ''' <summary>
    ''' Runs synchronously on the UI thread, so input is blocked for the whole animation. Opacity
    ''' climbs from 0.328 at i=1 to 1.0 at i=25, and after 25 steps size and position reach the
    ''' values computed in StartUpControls.
    ''' </summary>
    Private Sub FormSample_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Dimensione e posizione di partenza
        Dim current(1) As Double : current(X) = startSize.Width : current(Y) = startSize.Height
        ' Exact positions stay in Double and are rounded only when assigned to Left/Top, so
        ' rounding error does not accumulate.
        Dim posRounder(1) As Double : posRounder(X) = Me.Left : posRounder(Y) = Me.Top

        For i As Integer = 1 To N_STEPS

            ' Opacità
            Me.Opacity = 0.7 / N_STEPS * i + 0.3

            ' Posizione e dimensione
            posRounder(X) += stepPosition(X) : posRounder(Y) += stepPosition(Y)
            current(X) += stepSize(X) : current(Y) += stepSize(Y)
            Me.Left = posRounder(X) : Me.Top = posRounder(Y)
            Me.Width = current(X) : Me.Height = current(Y)

            ' Regarder
            Thread.Sleep(10)
            ' The message loop is not pumped inside the loop, so an explicit Refresh is needed for
            ' each frame to paint.
            Me.Refresh()
            TlpMain.Refresh()

        Next

        ' Apre il pannelo principale
        UtilityFunctions.SingSong(My.Resources.Whoosh, False)
        ' Content and status polling start only after the animation finishes.
        TlpMain.Visible = True
        TimerUpdate.Start()

    End Sub

    ''' <summary>
    ''' The close is not cancelled, so the form closes after this animation. Steps come from the
    ''' current bounds: location (500,300) and closePosition (100,50) give (16,10) per frame, so the
    ''' top-left ends on closePosition while the size shrinks toward zero. Opacity falls from 0.972
    ''' to 0.3.
    ''' </summary>
    Private Sub FormSample_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Animazione
        Me.TlpMain.Visible = False

        ' Posizioni di partenza e quantità
        Dim positionVariation As Size = New Size(Me.Location.X - closePosition.X, Me.Location.Y - closePosition.Y)
        Dim sizeVariation As Size = New Size(Me.Width, Me.Height)
        stepPosition(X) = positionVariation.Width / N_STEPS : stepPosition(Y) = positionVariation.Height / N_STEPS
        stepSize(X) = sizeVariation.Width / N_STEPS : stepSize(Y) = sizeVariation.Height / N_STEPS
        Dim current(1) As Double : current(X) = Me.Width : current(Y) = Me.Height
        Dim posRounder(1) As Double : posRounder(X) = Me.Left : posRounder(Y) = Me.Top

        ' Terminato...
        For i As Integer = 1 To N_STEPS

            ' Opacità
            Me.Opacity = 0.7 / N_STEPS * (N_STEPS - i) + 0.3

            ' POSIZIONE e dimensione
            posRounder(X) -= stepPosition(X) : posRounder(Y) -= stepPosition(Y)
            current(X) -= stepSize(X) : current(Y) -= stepSize(Y)
            Me.Left = posRounder(X) : Me.Top = posRounder(Y)
            Me.Width = current(X) : Me.Height = current(Y)

            ' Regarder
            Thread.Sleep(10)
            Me.Refresh()
            TlpMain.Refresh()

        Next

        UtilityFunctions.SingSong(My.Resources.Whoosh, False)

    End Sub

    ''' <summary>
    ''' Wired to MouseEnter: grows the up/down button one pixel per repaint until it is 26 tall;
    ''' MouseLeave shrinks it back to 24.
    ''' </summary>
    Private Sub Btn_MouseDown(sender As Object, e As EventArgs) Handles BtnDown.MouseEnter, BtnUp.MouseEnter
        Dim b As Button = sender
        Do Until b.Height >= 26
            b.Height += 1 : b.Width += 1 : b.Refresh()
        Loop
    End Sub

    Private Sub Btn_MouseLeave(sender As Object, e As EventArgs) Handles BtnDown.MouseLeave, BtnUp.MouseLeave
        Dim b As Button = sender
        Do Until b.Height <= 24
            b.Height -= 1 : b.Width -= 1 : b.Refresh()
        Loop
    End Sub

    ''' <summary>
    ''' Holding a button repeats its step until MouseUp stops the timer.
    ''' </summary>
    Private Sub BtnUpDown_MouseDown(sender As Object, e As MouseEventArgs) Handles BtnUp.MouseDown, BtnDown.MouseDown
        StartUpDounCounter()
    End Sub

    Private Sub BtnUpDown_MouseUp(sender As Object, e As MouseEventArgs) Handles BtnUp.MouseUp, BtnDown.MouseUp
        TimerUpDown.Stop()
    End Sub

    ''' <summary>
    ''' Uses ActiveControl to tell which button was pressed, takes one step at once, then waits 300
    ''' ms before repeating.
    ''' </summary>
    Private Sub StartUpDounCounter()

        If Me.ActiveControl Is BtnUp Then
            NumPieces.UpButton()
        ElseIf Me.ActiveControl Is BtnDown Then
            NumPieces.DownButton()
        End If
        ' Resetting the counter restarts the acceleration on every new press.
        upDownStepCounter = 0
        TimerUpDown.Interval = 300
        TimerUpDown.Start()

    End Sub

    Private upDownStepCounter As Integer
    Private Sub TimerUpDown_Tick(sender As Object, e As EventArgs) Handles TimerUpDown.Tick

        If Me.ActiveControl Is BtnUp Then
            NumPieces.UpButton()
        ElseIf Me.ActiveControl Is BtnDown Then
            NumPieces.DownButton()
        End If

        ' Acceleration: ticks 1-4 at 300 ms, 100 ms from the 5th, 50 ms from the 20th, 10 ms from
        ' the 50th, 1 ms from the 120th. Only equality tests are used, so each threshold fires
        ' once and the branch order does not matter.
        upDownStepCounter += 1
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

    ''' <summary>
    ''' Grows the button 15 px and back as a drop effect. This method does not close the form; only
    ''' TimerUpdate_Tick does, once fMain.SampleStatus leaves 1 and 2.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        ' Analisi goccia
        Dim base As Integer = BtnCancel.Height
        Do Until BtnCancel.Height >= base + 15
            BtnCancel.Height += 1 : BtnCancel.Width += 1 : BtnCancel.Refresh()
        Loop

        ' Annullamento effetto goccia
        Do Until BtnCancel.Height <= base
            BtnCancel.Height -= 1 : BtnCancel.Width -= 1 : BtnCancel.Refresh()
        Loop

        ' Chiusura
        closePosition = openPosition
        ExitSample(False)

    End Sub

    Private Sub BtnSample_Click(sender As Object, e As EventArgs) Handles BtnSample.Click

        ' Analisi goccia
        Dim base As Integer = BtnSample.Height
        Do Until BtnSample.Height >= base + 15
            BtnSample.Height += 1 : BtnSample.Width += 1 : BtnSample.Refresh()
        Loop

        ' Annullamento effetto goccia
        Do Until BtnSample.Height <= base
            BtnSample.Height -= 1 : BtnSample.Width -= 1 : BtnSample.Refresh()
        Loop

        ' closePosition is left unchanged, so a confirmed sample shrinks toward LblPmu.
        ExitSample(True)

    End Sub

    ''' <summary>
    ''' Only BtnSample and BtnCancel are wired here, so Else always means BtnCancel; enter grows the
    ''' button to 65 and leave shrinks it to 50.
    ''' </summary>
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnSample.MouseEnter, BtnCancel.MouseEnter
        If sender Is BtnSample Then LblSample.Visible = True Else LblCancel.Visible = True
        Dim b As Button = sender
        Do Until b.Height >= 65
            b.Height += 1 : b.Width += 1 : b.Refresh()
        Loop
    End Sub

    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnSample.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnSample Then LblSample.Visible = False Else LblCancel.Visible = False
        Dim b As Button = sender
        Do Until b.Height <= 50
            b.Height -= 1 : b.Width -= 1 : b.Refresh()
        Loop
    End Sub

    Private Sub FormSample_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Must precede the next two calls, which both read fMain.
        fMain = My.Forms.FormMain
        LoadCurrentScale()
        StartUpControls()
    End Sub

    Private Sub LoadCurrentScale()
        ' Mirrors the main form's scale and platform labels; it is repeated on every status-2 tick
        ' to follow changes.
        LblScale.Text = fMain.LblScale.Text
        LblPlatform.Text = fMain.LblPlatform.Text
        LblScale.Visible = fMain.LblScale.Visible
        LblPlatform.Visible = fMain.LblPlatform.Visible
    End Sub

    Private Sub TimerUpdate_Tick(sender As Object, e As EventArgs) Handles TimerUpdate.Tick


        ' Status 1 clears startWeight so a fresh baseline is taken when status 2 begins. In status
        ' 2 the piece count is pushed to fMain on every tick. The weight shown is CurrentNet minus
        ' the first reading, for example 3.750 - 1.250 = 2.500, displayed with a dot separator.
        Select Case fMain.SampleStatus

            Case 1  ' In attesa di mandare
                LblStatus.Text = GlobalMessages.Translate("Campionamento in corso... Attendere...")
                PicWait.Visible = True
                PicAnimation.Image = Nothing
                startWeight = Nothing

            Case 2  ' In attesa della bilancia
                LblStatus.Text = GlobalMessages.Translate("Posizionare i campioni sulla bilancia di riferimento...")
                PicWait.Visible = False
                If PicAnimation.Image Is Nothing Then
                    countFlashLabel = 8
                    PicAnimation.Image = My.Resources.ScrewDown
                End If

                fMain.UpdateSample(CInt(NumPieces.Value))

                If startWeight Is Nothing Then startWeight = fMain.CurrentNet
                Dim totSampleNetWeight As Decimal = Math.Round(fMain.CurrentNet - startWeight.Value, fMain.CurrentDecimals)
                LblSampleWeight.Text = GlobalMessages.Translate("Peso campioni  ") & totSampleNetWeight.ToString.Replace(",", ".") & " " & fMain.LblUmNet.Text
                ' Grey means no usable reading yet: zero difference or an unstable scale.
                If totSampleNetWeight = 0 Or fMain.CurrentStable = False Then
                    LblSampleWeight.ForeColor = Color.DarkGray
                Else
                    LblSampleWeight.ForeColor = Color.DarkCyan
                End If

                LoadCurrentScale()

            Case Else   ' Completato con successo

                ' The timer is stopped first so no further tick re-enters during the pause and
                ' Close. Status 3 is success; any other value counts as a cancel and sends the
                ' form back to the button.
                TimerUpdate.Stop()

                If fMain.SampleStatus = 3 Then
                    LblStatus.Text = GlobalMessages.Translate("Campionamento completato con successo...")
                    LblSampleWeight.ForeColor = Color.DarkCyan
                    PicWait.Image = My.Resources.Approved
                Else
                    LblStatus.Text = GlobalMessages.Translate("Campionamento annullato dal dispositivo...")
                    LblSampleWeight.ForeColor = Color.DarkGray
                    PicWait.Image = My.Resources.Cancelled
                    closePosition = openPosition
                End If

                PicWait.Visible = True
                PicAnimation.Image = Nothing

                ' pausa...
                UtilityFunctions.CoffeeBreak(1000)
                ' Close runs the FormClosing shrink animation; the blink code below still runs
                ' once afterwards.
                Me.Close()

        End Select

        ' Gestione lampeggio
        If countFlashLabel > 0 Then
            ' Even counts hide the label and odd counts show it: starting at 8, it is hidden at 8,
            ' 6, 4 and 2, then stays visible once the count reaches 0.
            If countFlashLabel Mod 2 = 0 Then
                LblStatus.Visible = False
            Else
                LblStatus.Visible = True
            End If
            countFlashLabel -= 1
        Else
            LblStatus.Visible = True
        End If

    End Sub

    Private Sub ExitSample(confirmed As Boolean)

        ' A confirm with zero accumulated weight is refused and only starts the 8-tick blink; if
        ' no baseline was ever taken, it is taken now, so the difference is 0 and the confirm is
        ' refused too.
        If confirmed Then
            If startWeight Is Nothing Then startWeight = fMain.CurrentNet
            Dim totSampleNetWeight As Decimal = Math.Round(fMain.CurrentNet - startWeight.Value, fMain.CurrentDecimals)
            If totSampleNetWeight = 0 Then
                countFlashLabel = 8
                Exit Sub
            Else
                fMain.ConfirmSample(CInt(NumPieces.Value))
            End If
        Else
            fMain.ExitSample()
        End If

    End Sub

End Class
