' Drives a settings dialog. It switches between four pages of a table layout, recolors every
' editor for a dark or light theme behind an opacity fade, keeps serial port choices from
' colliding, and checks the entered values when the dialog closes with OK. ChangeColor and
' SetPageSettings share the currentPage and currentIndexColor fields, and ChangeColor ends by
' calling SetPageSettings so the page tab buttons take the new colors. Closing with OK passes
' through FormClosing, which can cancel the close and show a message in LblMessage; editing one of
' the checked text boxes hides that message again. The chosen logo image is exposed through
' LabelLogo, and whether the external ODB Sync tool was run is exposed through NeedDBUpdate.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports System.Windows.Forms

Imports OnBarcode.Barcode

Partial Public Class FormSettings
    Inherits System.Windows.Forms.Form

#Region "    Private Methods    "

    ''' <summary>
    ''' Applies the theme given by fMain.DarkColors to every themed control. The layout is hidden
    ''' and the form faded out first, then faded back in afterwards, so the user never sees a
    ''' half-recolored form.
    ''' </summary>
    Private Sub ChangeColor()

        ' Disabilito la form
        TlpMain.Visible = False
        '
        ' Dissolvo la form
        While Opacity > 0D
            ' Each step lowers opacity by 0.01 and forces a repaint, so a full fade from 1 takes
            ' about 100 drawn steps. Without Refresh the loop would run on the UI thread with no
            ' visible animation.
            Opacity -= 0.01
            Refresh()
        End While

        ' Four colors are picked by theme and applied below: the form accent, the panel
        ' background, a muted panel foreground used for lines and headers, and the text color of
        ' editable controls.
        Dim formColor As Color
        Dim settingsPanelBackColor As Color
        Dim settingsPanelForeColor As Color
        Dim itemControlForeColor As Color

        If fMain.DarkColors Then

            ' Index 1 stands for the dark theme and 0 for the light one, matching how
            ' CmbDarkColor_SelectedIndexChanged maps the combo index to DarkColors. That handler
            ' compares against this field to skip re-theming.
            currentIndexColor = 1

            ' The dock button icons switch to the white variants for the dark theme and to the
            ' black variants for the light one.
            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.SaveWhite

            itemControlForeColor = Color.FromArgb(255, 20, 167)
            ' The dark theme pairs a DodgerBlue accent with dark grey panels, and the light branch
            ' uses a DeepPink accent with light grey panels. The sync button's text takes the
            ' opposite accent in each case.
            formColor = Color.DodgerBlue
            settingsPanelBackColor = Color.FromArgb(50, 50, 50)
            settingsPanelForeColor = Color.FromArgb(80, 80, 80)

            BtnDbSync.ForeColor = Color.DeepPink

        Else

            currentIndexColor = 0

            BtnCancel.BackgroundImage = My.Resources.ExitBlack
            BtnOk.BackgroundImage = My.Resources.SaveBlack

            itemControlForeColor = Color.MediumBlue
            formColor = Color.DeepPink
            settingsPanelBackColor = Color.FromArgb(225, 225, 225)
            settingsPanelForeColor = Color.DarkGray

            BtnDbSync.ForeColor = Color.DodgerBlue

        End If

        ' BackColor must be set before the menu panels below, because their ForeColor is copied
        ' from it. Moving this line later would paint those headers with the previous theme's
        ' accent.
        BackColor = formColor
        PnlMain.BackColor = settingsPanelBackColor
        LblTitle.ForeColor = settingsPanelForeColor

        BtnDbSync.BackColor = settingsPanelBackColor
        BtnDbSync.FlatAppearance.BorderColor = settingsPanelForeColor

        ' The dock buttons' border and their pressed, checked and hover backgrounds all match the
        ' panel. Only the icon image shows, and no flat-button highlight appears while they grow
        ' on hover.
        BtnCancel.FlatAppearance.BorderColor = settingsPanelBackColor
        BtnCancel.FlatAppearance.CheckedBackColor = settingsPanelBackColor
        BtnCancel.FlatAppearance.MouseDownBackColor = settingsPanelBackColor
        BtnCancel.FlatAppearance.MouseOverBackColor = settingsPanelBackColor

        BtnOk.FlatAppearance.BorderColor = settingsPanelBackColor
        BtnOk.FlatAppearance.CheckedBackColor = settingsPanelBackColor
        BtnOk.FlatAppearance.MouseDownBackColor = settingsPanelBackColor
        BtnOk.FlatAppearance.MouseOverBackColor = settingsPanelBackColor
        '
        ' Colora le linee
        PnlSeparator1.BackColor = settingsPanelForeColor
        PnlSeparator2.BackColor = settingsPanelForeColor

        ' Colora i pannelli dei menu
        PnlGeneral1.BackColor = settingsPanelForeColor
        PnlGeneral1.ForeColor = BackColor

        PnlGeneral2.BackColor = settingsPanelBackColor

        PnlDevices1.BackColor = settingsPanelForeColor
        PnlDevices1.ForeColor = BackColor

        PnlPevices2.BackColor = settingsPanelBackColor

        PnlPrinters1.BackColor = settingsPanelForeColor
        PnlPrinters1.ForeColor = BackColor

        PnlPrinters2.BackColor = settingsPanelBackColor

        PnlDatabase1.BackColor = settingsPanelForeColor
        PnlDatabase1.ForeColor = BackColor

        PnlDatabase2.BackColor = settingsPanelBackColor

        '
        ' Cambio il colore a tutte le combobox
        CmbDarkColor.BackColor = settingsPanelBackColor

        CmbAudioEffects.BackColor = settingsPanelBackColor
        CmbLanguage.BackColor = settingsPanelBackColor
        CmbTouchEnabled.BackColor = settingsPanelBackColor
        CmbStorageMode.BackColor = settingsPanelBackColor
        CmbRemoteTransaction.BackColor = settingsPanelBackColor
        CmbInvertWeight.BackColor = settingsPanelBackColor

        ' Both scale columns are recolored even when only one scale is in use, so a later switch
        ' to two scales shows controls that already carry the theme.
        CmbScaleConnection1.BackColor = settingsPanelBackColor
        CmbScaleConnection2.BackColor = settingsPanelBackColor
        CmbScalePort1.BackColor = settingsPanelBackColor
        CmbScalePort2.BackColor = settingsPanelBackColor
        CmbScaleUm1.BackColor = settingsPanelBackColor
        CmbScaleUm2.BackColor = settingsPanelBackColor
        CmbModel1.BackColor = settingsPanelBackColor
        CmbModel2.BackColor = settingsPanelBackColor

        CmbRemoteControlsPort.BackColor = settingsPanelBackColor
        CmbRemoteControlsMode.BackColor = settingsPanelBackColor

        CmbPrinterReport.BackColor = settingsPanelBackColor
        CmbPrinterTicket.BackColor = settingsPanelBackColor
        CmbPrinterRequestCopies.BackColor = settingsPanelBackColor

        CmbRemoteDatabaseServer.BackColor = settingsPanelBackColor
        CmbPmuUpdateMode.BackColor = settingsPanelBackColor

        ' Cambio il colore a tutte le textbox
        TxbAgency.BackColor = settingsPanelBackColor
        TxbWorkstation.BackColor = settingsPanelBackColor
        TxbCustomJob.BackColor = settingsPanelBackColor
        TxbCustomBatch.BackColor = settingsPanelBackColor
        TxbCustomDdt.BackColor = settingsPanelBackColor
        TxbScaleName1.BackColor = settingsPanelBackColor
        TxbScaleName2.BackColor = settingsPanelBackColor
        TxbScaleAddress1.BackColor = settingsPanelBackColor
        TxbScaleAddress2.BackColor = settingsPanelBackColor
        TxbPrintFormatsPath.BackColor = settingsPanelBackColor
        TxbRemoteDatabaseName.BackColor = settingsPanelBackColor
        TxbRemoteDatabaseUser.BackColor = settingsPanelBackColor
        TxbRemoteDatabasePassword.BackColor = settingsPanelBackColor

        ' Cambio il colore a tutte le numeric
        NumScales.BackColor = settingsPanelBackColor
        NumPlatforms.BackColor = settingsPanelBackColor
        NumScaleMinimum1.BackColor = settingsPanelBackColor
        NumScaleMinimum2.BackColor = settingsPanelBackColor
        NumPrinterCopies.BackColor = settingsPanelBackColor

        ' Cambio il colore alle opzioni di fondo
        PnlAgency.BackColor = settingsPanelBackColor
        PnlWorkstation.BackColor = settingsPanelBackColor
        PnlNumScales.BackColor = settingsPanelBackColor
        PnlNumPlatforms.BackColor = settingsPanelBackColor
        PnlCustomJob.BackColor = settingsPanelBackColor
        PnlCustomBatch.BackColor = settingsPanelBackColor
        PnlCustomDdt.BackColor = settingsPanelBackColor

        PnlScaleName1.BackColor = settingsPanelBackColor
        PnlScaleName2.BackColor = settingsPanelBackColor
        PnlScaleMinimum1.BackColor = settingsPanelBackColor
        PnlScaleMinimum2.BackColor = settingsPanelBackColor
        PnlScaleAddress1.BackColor = settingsPanelBackColor
        PnlScaleAddress2.BackColor = settingsPanelBackColor

        PnlPrinterCopies.BackColor = settingsPanelBackColor
        PnlPrintFormatsPath.BackColor = settingsPanelBackColor

        PnlDatabaseName.BackColor = settingsPanelBackColor
        PnlRemoteDatabaseUser.BackColor = settingsPanelBackColor
        PnlRemoteDatabasePassword.BackColor = settingsPanelBackColor

        ' The foreground pass follows the same control list as the background pass above. A
        ' control added to one list but not the other ends up with a mixed theme.
        CmbDarkColor.ForeColor = itemControlForeColor

        CmbAudioEffects.ForeColor = itemControlForeColor
        CmbLanguage.ForeColor = itemControlForeColor
        CmbTouchEnabled.ForeColor = itemControlForeColor
        CmbStorageMode.ForeColor = itemControlForeColor
        CmbRemoteTransaction.ForeColor = itemControlForeColor
        CmbInvertWeight.ForeColor = itemControlForeColor

        CmbScaleConnection1.ForeColor = itemControlForeColor
        CmbScaleConnection2.ForeColor = itemControlForeColor
        CmbScalePort1.ForeColor = itemControlForeColor
        CmbScalePort2.ForeColor = itemControlForeColor
        CmbScaleUm1.ForeColor = itemControlForeColor
        CmbScaleUm2.ForeColor = itemControlForeColor
        CmbModel1.ForeColor = itemControlForeColor
        CmbModel2.ForeColor = itemControlForeColor

        CmbRemoteControlsPort.ForeColor = itemControlForeColor
        CmbRemoteControlsMode.ForeColor = itemControlForeColor

        CmbPrinterReport.ForeColor = itemControlForeColor
        CmbPrinterTicket.ForeColor = itemControlForeColor
        CmbPrinterRequestCopies.ForeColor = itemControlForeColor

        CmbRemoteDatabaseServer.ForeColor = itemControlForeColor
        CmbPmuUpdateMode.ForeColor = itemControlForeColor

        TxbAgency.ForeColor = itemControlForeColor
        TxbWorkstation.ForeColor = itemControlForeColor
        TxbCustomJob.ForeColor = itemControlForeColor
        TxbCustomBatch.ForeColor = itemControlForeColor
        TxbCustomDdt.ForeColor = itemControlForeColor
        TxbScaleName1.ForeColor = itemControlForeColor
        TxbScaleName2.ForeColor = itemControlForeColor
        TxbScaleAddress1.ForeColor = itemControlForeColor
        TxbScaleAddress2.ForeColor = itemControlForeColor
        TxbPrintFormatsPath.ForeColor = itemControlForeColor
        TxbRemoteDatabaseName.ForeColor = itemControlForeColor
        TxbRemoteDatabaseUser.ForeColor = itemControlForeColor
        TxbRemoteDatabasePassword.ForeColor = itemControlForeColor

        NumScales.ForeColor = itemControlForeColor
        NumPlatforms.ForeColor = itemControlForeColor
        NumScaleMinimum1.ForeColor = itemControlForeColor
        NumScaleMinimum2.ForeColor = itemControlForeColor
        NumPrinterCopies.ForeColor = itemControlForeColor


        ' Ricompongo la form
        While Opacity < 1
            ' Fades back in with the same 0.01 steps up to full opacity. Afterwards
            ' SetPageSettings reapplies the current page so the tab buttons pick up the new
            ' BackColor and PnlMain.BackColor.
            Opacity += 0.01
            Refresh()
        End While

        ' Setto la pagina corrente
        SetPageSettings(currentPage)

        ' Riabilito la form
        TlpMain.Visible = True

    End Sub

#End Region

#Region "    Event Handlers   "

#Region "    Control Events    "


    ' Gestione dei pulsanti che si espandono
    Private Sub DockButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.MouseEnter, BtnOk.MouseEnter

        ' Hovering reveals the caption label of the hovered dock button. Any sender other than
        ' BtnOk is treated as BtnCancel.
        If sender Is BtnOk Then
            LblOk.Visible = True
        Else
            LblCancel.Visible = True
        End If

        Dim btnControl As Button = CType(sender, Button)

        ' Grows the button by one pixel in each dimension per repaint until it is 65 pixels tall.
        ' From the resting height of 50 that takes 15 steps, and the width grows by the same 15
        ' pixels.
        While btnControl.Height < 65
            btnControl.Height += 1
            btnControl.Width += 1
            btnControl.Refresh()
        End While

    End Sub
    ''' <summary>
    ''' Reverses the enter handler: it hides the caption and shrinks the button one pixel at a time
    ''' back to 50 pixels tall. Because width and height move together, the button returns to its
    ''' resting size.
    ''' </summary>
    Private Sub DockButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCancel.MouseLeave, BtnOk.MouseLeave


        If sender Is BtnOk Then
            LblOk.Visible = False
        Else
            LblCancel.Visible = False
        End If

        Dim btnControl As Button = CType(sender, Button)

        While btnControl.Height > 50
            btnControl.Height -= 1
            btnControl.Width -= 1
            btnControl.Refresh()
        End While

    End Sub
    ''' <summary>
    ''' Reacts to the theme combo: index 1 turns dark colors on, and any other index turns them off.
    ''' The early exit skips the work when the selection already matches the theme last applied by
    ''' ChangeColor.
    ''' </summary>
    Private Sub CmbDarkColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDarkColor.SelectedIndexChanged

        If currentIndexColor = CmbDarkColor.SelectedIndex Then Exit Sub
        Try

            ' The theme changes only when the background form is found among the open forms. That
            ' form is first made fully opaque, then repainted with the new colors, and then this
            ' dialog recolors itself. Any exception ends the change silently.
            Dim FR As FormBackground = CType(My.Application.OpenForms.Item(My.Forms.FormBackground.Name), FormBackground)
            If FR IsNot Nothing Then
                While FR.Opacity < 1
                    FR.Opacity += 0.01
                    FR.Refresh()
                End While
                If CmbDarkColor.SelectedIndex = 1 Then
                    fMain.DarkColors = True
                Else
                    fMain.DarkColors = False
                End If
                FR.SetColorBackground()
                ChangeColor()

            End If

        Catch

        End Try

    End Sub

    ' Selezione del numero di bilance
    Private Sub Controls_SelectionsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumScales.ValueChanged

        ' Mostra o nasconde i dati relativi alla bilancia 2
        If NumScales.Value = 1 Then
            ' With one scale, the second scale's column is hidden and the platform count can be
            ' edited. With two scales, the column is shown and the platform count is locked.
            ' Values other than 1 or 2 leave both as they were.
            TlpScale2.Visible = False
            SubPnlNumPlatforms.Enabled = True
        ElseIf NumScales.Value = 2 Then
            TlpScale2.Visible = True
            SubPnlNumPlatforms.Enabled = False
        End If


        ' Nasconde i pannelli
        TlpRemoteControls.Visible = False

    End Sub
    ''' <summary>
    ''' Index 1 of a connection combo shows the address panel instead of the serial port combo;
    ''' every other index shows the port. FormClosing checks the address for any index above 0.
    ''' </summary>
    Private Sub CmbScaleConnection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbScaleConnection1.SelectedIndexChanged, CmbScaleConnection2.SelectedIndexChanged

        If sender Is CmbScaleConnection1 Then
            If CmbScaleConnection1.SelectedIndex = 1 Then
                CmbScalePort1.Visible = False
                SubPnlScaleAddress1.Visible = True
            Else
                SubPnlScaleAddress1.Visible = False
                CmbScalePort1.Visible = True
            End If

        ElseIf sender Is CmbScaleConnection2 Then
            If CmbScaleConnection2.SelectedIndex = 1 Then
                CmbScalePort2.Visible = False
                SubPnlScaleAddress2.Visible = True
            Else
                SubPnlScaleAddress2.Visible = False
                CmbScalePort2.Visible = True
            End If
        End If

    End Sub
    ''' <summary>
    ''' Keeps the two scale ports and the remote controls port on different serial ports by
    ''' swapping. When a new selection collides with another combo, that combo receives the active
    ''' combo's previous index from lastPortIndex.
    ''' </summary>
    Private Sub CmbSerialPort_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CmbScalePort1.SelectedIndexChanged, CmbScalePort2.SelectedIndexChanged, CmbRemoteControlsPort.SelectedIndexChanged

        ' Evita di settare lo stesso Com su più seriali
        Dim cmb As ComboBox = CType(sender, ComboBox)
        Dim idx As Integer = cmb.SelectedIndex
        ' Slots 0 and 1 of lastPortIndex belong to the two scale port combos. Any other sender,
        ' which among the handled controls is CmbRemoteControlsPort, uses slot 2.
        Dim noControl As Integer = 2

        ' Individua la ComboBox attiva
        If sender Is CmbScalePort1 Then
            noControl = 0
        ElseIf sender Is CmbScalePort2 Then
            noControl = 1
        End If

        ' Disabilita gli altri controlli in base alla selezione
        ' effettuata sulla combobox attiva
        If noControl <> 0 AndAlso CmbScalePort1.SelectedIndex = idx Then
            ' Example: scale 1 is on index 2, scale 2 is on index 4, and scale 1 is changed to 4.
            ' Scale 2 matches, so it is set to lastPortIndex(0) = 2. That assignment re-enters
            ' this handler for scale 2, which finds no clash because scale 1 already shows 4, and
            ' stores 2 in slot 1. Back here, slot 0 becomes 4, so the two ports have swapped.
            CmbScalePort1.SelectedIndex = lastPortIndex(noControl)
        End If
        If noControl <> 1 AndAlso CmbScalePort2.SelectedIndex = idx Then
            CmbScalePort2.SelectedIndex = lastPortIndex(noControl)
        End If
        If noControl <> 2 AndAlso CmbRemoteControlsPort.SelectedIndex = idx Then
            CmbRemoteControlsPort.SelectedIndex = lastPortIndex(noControl)
        End If

        ' Salva l'indice corrente
        lastPortIndex(noControl) = idx

    End Sub
    ''' <summary>
    ''' Any edit to a field that FormClosing checks hides the last validation message.
    ''' </summary>
    Private Sub Txb_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxbScaleAddress1.TextChanged, TxbScaleAddress2.TextChanged, TxbScaleName1.TextChanged, TxbScaleName2.TextChanged, TxbWorkstation.TextChanged, TxbAgency.TextChanged
        LblMessage.Visible = False
    End Sub
    ' Gestisce la tastiera
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles NumScaleMinimum1.Enter, NumScaleMinimum2.Enter, TxbScaleAddress1.Enter, TxbScaleAddress2.Enter, TxbScaleName1.Enter, TxbScaleName2.Enter, TxbPrintFormatsPath.Enter, NumPrinterCopies.Enter, CmbRemoteDatabaseServer.Enter, TxbRemoteDatabaseName.Enter, TxbRemoteDatabaseUser.Enter, TxbRemoteDatabasePassword.Enter, TxbWorkstation.Enter, TxbAgency.Enter, NumScales.Enter, NumPlatforms.Enter
        KeyboardManager.OpenVirtualKeyboard()
    End Sub
    ''' <summary>
    ''' Leaving any of the fields listed for the enter handler closes the on-screen keyboard that
    ''' entering them opened.
    ''' </summary>
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles NumScaleMinimum1.Leave, NumScaleMinimum2.Leave, TxbScaleAddress1.Leave, TxbScaleAddress2.Leave, TxbScaleName1.Leave, TxbScaleName2.Leave, TxbPrintFormatsPath.Leave, NumPrinterCopies.Leave, CmbRemoteDatabaseServer.Leave, TxbRemoteDatabaseName.Leave, TxbRemoteDatabaseUser.Leave, TxbRemoteDatabasePassword.Leave, TxbWorkstation.Leave, TxbAgency.Leave, NumScales.Leave, NumPlatforms.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

#End Region

#Region "    Local Events    "

    '  Property per il logo selezionato
    Public Property LabelLogo() As Image
        Get
            ' The backing field logo is also written by OpenFileImage_FileOk. Reading this
            ' property therefore returns the picture chosen in the file dialog, or whatever was
            ' assigned before.
            Return logo
        End Get
        Set(value As Image)
            logo = value
        End Set
    End Property

    ' Property che indica se il db deve essere aggiornato o meno
    Public ReadOnly Property NeedDBUpdate() As Boolean
        Get
            ' Becomes True when BtnDbSync_Click has run ODB Sync to completion without an
            ' exception.
            Return syncStarted
        End Get
    End Property

    ''' <summary>
    ''' Setting DialogResult on a modal form starts closing it, which runs FormSettings_FormClosing.
    ''' That validation can cancel the close and keep the dialog open.
    ''' </summary>
    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click

        ' Restituisce OK alla form chiamante per farle controllare le nuove impostazioni
        DialogResult = DialogResult.OK

    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click

        ' Ripristina le impostazioni precedenti
        Dim fR As FormBackground

        ' The theme may have been previewed through CmbDarkColor. When the live value differs from
        ' the saved DarkColors_Local, the saved value is restored and the background form
        ' repainted. This dialog is not recolored because it is closing.
        If fMain.DarkColors <> My.Settings.DarkColors_Local Then

            Try

                ' Any failure here, including the background form not being open, is caught, and
                ' the cancel still proceeds.
                fR = CType(My.Application.OpenForms.Item(My.Forms.FormBackground.Name), FormBackground)
                While fR.Opacity < 1
                    fR.Opacity += 0.01
                    fR.Refresh()
                End While

                fMain.DarkColors = My.Settings.DarkColors_Local
                fR.SetColorBackground()

            Catch
            End Try

        End If

        ' Restituisce Cancel alla form chiamante che non testerà le eventuali modifiche
        DialogResult = DialogResult.Cancel
        ' Closing runs FormSettings_FormClosing, which skips validation for a Cancel result and
        ' only fades the form out.
        Close()

    End Sub

#End Region

#Region "    Form Events    "
    ' Controllo validità
    Private Sub FormSettings_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' v holds the failing rule: 1 and 2 for missing scale names, 3 and 4 for invalid IPs, 5
        ' for a missing agency, 6 for a missing workstation. The checks run in that order and each
        ' one overwrites v, so only the last failure is reported. With both agency and workstation
        ' empty, the user sees the workstation message.
        Dim v As Integer = 0

        If DialogResult = Windows.Forms.DialogResult.OK Then

            ' Trim with a space argument removes only space characters, so other whitespace counts
            ' as text.
            If TxbScaleName1.Text.Trim(" "c) = String.Empty Then
                v = 1
            End If
            ' The second scale name is required only when more than one scale is configured.
            If TxbScaleName2.Text.Trim(" "c) = String.Empty And NumScales.Value > 1D Then
                v = 2
            End If
            ' An address is checked only when its connection index is above 0. At index 0, where
            ' the port combo is shown, the address box is ignored.
            If CmbScaleConnection1.SelectedIndex > 0 AndAlso Not VerifyIP(TxbScaleAddress1.Text) Then
                v = 3
            End If
            If CmbScaleConnection2.SelectedIndex > 0 AndAlso Not VerifyIP(TxbScaleAddress2.Text) Then
                v = 4
            End If
            If TxbAgency.Text.Trim(" "c) = String.Empty Then
                v = 5
            End If
            If TxbWorkstation.Text.Trim(" "c) = String.Empty Then
                v = 6
            End If

        End If

        ' A failure cancels the close and writes a translated message naming the problem; IP
        ' errors quote the scale's name. Focus then moves to the field that needs correcting.
        If v > 0 Then
            e.Cancel = True
            If v = 1 Then
                LblMessage.Text = "OPPS! " & " " & Translate("Assegna un nome alla Bilancia") & " 1  ;-)"
                TxbScaleName1.Focus()
            End If
            If v = 2 Then
                LblMessage.Text = "OPPS! " & " " & Translate("Assegna un nome alla Bilancia") & " 2  ;-)"
                TxbScaleName2.Focus()
            End If
            If v = 3 Then
                LblMessage.Text = "OPPS! " & " " & Translate("Assegna un indirizzo IP valido a") & "  """ & TxbScaleName1.Text & """  ;-)"
                TxbScaleAddress1.Focus()
            End If
            If v = 4 Then
                LblMessage.Text = "OPPS! " & " " & Translate("Assegna un indirizzo IP valido a") & "  """ & TxbScaleName2.Text & """  ;-)"
                TxbScaleAddress2.Focus()
            End If

            If v = 5 Then
                LblMessage.Text = "OPPS! " & " " & Translate("L'Agenzia/Sede è un dato fondamentale, inserisci un valore corretto") & "  ;-)"
                TxbAgency.Focus()
            End If
            If v = 6 Then
                LblMessage.Text = "OPPS! " & " " & Translate("L'identificativo della postazione è un dato fondamentale, inserisci un valore corretto") & "  ;-)"
                TxbWorkstation.Focus()
            End If

            LblMessage.Visible = True

        Else

            ' Disabilito la form
            TlpMain.Visible = False
            '
            ' Dissolvo la form
            While Opacity > 0.0
                ' A valid OK, a Cancel, or any other close path fades the form to transparent with
                ' the layout hidden, one 0.01 step per repaint.
                Opacity -= 0.01
                Refresh()
            End While
        End If

    End Sub
    Private Sub Form_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        ' The form starts transparent and stays that way until something raises Opacity, such as
        ' the fade-in at the end of ChangeColor. fMain is the main form whose DarkColors drives
        ' the theme, and page 0 is the general page.
        Opacity = 0.0

        fMain = My.Forms.FormMain

        currentPage = 0

    End Sub

#End Region

#Region "    Button Page Events    "

    ''' <summary>
    ''' Maps each page button to a page index. Any sender other than the first three buttons selects
    ''' the database page, 3.
    ''' </summary>
    Private Sub BtnPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGeneral.Click, BtnDevices.Click, BtnPrinters.Click, BtnDatabase.Click

        If sender Is BtnGeneral Then
            SetPageSettings(0)
        ElseIf sender Is BtnDevices Then
            SetPageSettings(1)
        ElseIf sender Is BtnPrinters Then
            SetPageSettings(2)
        Else
            SetPageSettings(3)
        End If

    End Sub
    ''' <summary>
    ''' Shows one page by giving its TlpMain row 100 and the other three page rows zero height; row
    ''' 0 is left unchanged. The active tab gets the form accent with white text, and the other tabs
    ''' get the panel color with DarkGray text. The page is then recorded in currentPage. Page
    ''' numbers other than 0, 1 or 2 select the database page.
    ''' </summary>
    Private Sub SetPageSettings(ByVal page As Integer)

        If page = 0 Then
            LblTitle.Text = Translate("Impostazioni Generali")
            BtnGeneral.BackColor = BackColor
            BtnGeneral.ForeColor = Color.White
            BtnDevices.BackColor = PnlMain.BackColor
            BtnDevices.ForeColor = Color.DarkGray
            BtnPrinters.BackColor = PnlMain.BackColor
            BtnPrinters.ForeColor = Color.DarkGray
            BtnDatabase.BackColor = PnlMain.BackColor
            BtnDatabase.ForeColor = Color.DarkGray
            ' Rows 1 to 4 hold the general, scales, printing and database pages, in that order, as
            ' the titles set in each branch show.
            TlpMain.RowStyles(4).Height = 0.0F
            TlpMain.RowStyles(3).Height = 0.0F
            TlpMain.RowStyles(2).Height = 0.0F
            TlpMain.RowStyles(1).Height = 100.0F

        ElseIf page = 1 Then
            LblTitle.Text = Translate("Impostazione Bilance")
            BtnDevices.BackColor = BackColor
            BtnDevices.ForeColor = Color.White
            BtnGeneral.BackColor = PnlMain.BackColor
            BtnGeneral.ForeColor = Color.DarkGray
            BtnPrinters.BackColor = PnlMain.BackColor
            BtnPrinters.ForeColor = Color.DarkGray
            BtnDatabase.BackColor = PnlMain.BackColor
            BtnDatabase.ForeColor = Color.DarkGray
            TlpMain.RowStyles(4).Height = 0.0F
            TlpMain.RowStyles(3).Height = 0.0F
            TlpMain.RowStyles(1).Height = 0.0F
            TlpMain.RowStyles(2).Height = 100.0F

        ElseIf page = 2 Then
            LblTitle.Text = Translate("Impostazioni Stampa")
            BtnPrinters.BackColor = BackColor
            BtnPrinters.ForeColor = Color.White
            BtnGeneral.BackColor = PnlMain.BackColor
            BtnGeneral.ForeColor = Color.DarkGray
            BtnDevices.BackColor = PnlMain.BackColor
            BtnDevices.ForeColor = Color.DarkGray
            BtnDatabase.BackColor = PnlMain.BackColor
            BtnDatabase.ForeColor = Color.DarkGray
            TlpMain.RowStyles(4).Height = 0.0F
            TlpMain.RowStyles(2).Height = 0.0F
            TlpMain.RowStyles(1).Height = 0.0F
            TlpMain.RowStyles(3).Height = 100.0F

        Else
            LblTitle.Text = Translate("Impostazioni Database")
            BtnDatabase.BackColor = BackColor
            BtnDatabase.ForeColor = Color.White
            BtnGeneral.BackColor = PnlMain.BackColor
            BtnGeneral.ForeColor = Color.DarkGray
            BtnDevices.BackColor = PnlMain.BackColor
            BtnDevices.ForeColor = Color.DarkGray
            BtnPrinters.BackColor = PnlMain.BackColor
            BtnPrinters.ForeColor = Color.DarkGray
            TlpMain.RowStyles(3).Height = 0.0F
            TlpMain.RowStyles(2).Height = 0.0F
            TlpMain.RowStyles(1).Height = 0.0F
            TlpMain.RowStyles(4).Height = 100.0F

        End If

        ' Stored so ChangeColor can reselect the same page, and so the database server search runs
        ' only while page 3 is shown.
        currentPage = page

    End Sub

#End Region

#Region "    Other Events    "

    Private Function VerifyIP(ByVal ip As String) As Boolean

        Dim c As Integer = 0
        Dim i As Integer = 0
        Dim g As Integer = 0

        For idx As Integer = 0 To ip.Length - 1
            If IsNumeric(ip.Chars(idx)) Then
                c += 1
                If c > 3 Then
                    Return False
                End If
                ' g is built digit by digit: "2", "5", "5" give 2, then 25, then 255. A fourth
                ' digit is rejected earlier by the count check, so leading zeros such as "010" are
                ' accepted.
                g = g * 10 + CInt(Char.GetNumericValue(ip.Chars(idx)))
                If g > 255 Then
                    Return False
                End If
            ElseIf ip.Chars(idx) = "." Then
                If c = 0 Then
                    Return False
                Else
                    c = 0
                    g = 0
                    i += 1
                End If
            Else
                Return False
            End If
        Next

        ' c = 0 at this point means the text ended with a dot, as in "1.2.3.".
        If i <> 3 OrElse c = 0 Then
            Return False
        End If

        Return True

    End Function

#End Region

#Region "    Printers Events    "

    ' Visualizza la scelta delle Layout di stampa
    Private Sub BtnLayout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLayoutReport.Click
        ' Both layout buttons open their settings form modally and ignore its result.
        Dim frmPageSettings As New FormPageSettings()
        frmPageSettings.ShowDialog()
    End Sub
    Private Sub BtnLayoutLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLayoutLabel.Click
        Dim frmLabelSettings As New FormLabelSettings()
        frmLabelSettings.ShowDialog()
    End Sub
    Private Sub ChbPrinterDirect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbPrinterDirect.CheckedChanged
        ' The direct printing panel is visible exactly when the box is checked.
        If ChbPrinterDirect.Checked Then
            PnlPrinterDirect.Visible = True
        Else
            PnlPrinterDirect.Visible = False
        End If
    End Sub

    ' Ricerca della cartella con i formati di stampa custom
    Private Sub BtnPrintFormatsPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrintFormatsPath.Click

        ' The dialog opens at the folder in the text box if that folder exists, and otherwise with
        ' no preselection. The text box takes SelectedPath whichever button closed the dialog.
        ' Cancelling therefore keeps the old folder when it existed and clears a path that did not
        ' exist.
        Dim defaultFolder As String = TxbPrintFormatsPath.Text
        If My.Computer.FileSystem.DirectoryExists(defaultFolder) Then
            FolderBrowserPrinterFormats.SelectedPath = defaultFolder
        Else
            FolderBrowserPrinterFormats.SelectedPath = Nothing
        End If
        FolderBrowserPrinterFormats.ShowDialog()
        TxbPrintFormatsPath.Text = FolderBrowserPrinterFormats.SelectedPath

    End Sub

#End Region

#Region "    Database Events    "

    ' Remote mcrosoft sql server database
    Private Sub ChbRemoteDatabaseEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChbRemoteDatabaseEnabled.CheckedChanged

        ' Checking the box reveals the remote database panel. Only while the database page is
        ' current does it also list SQL Server instances from DatabaseManager.SQLServerList,
        ' showing a wait cursor and adding each name not yet in the server combo. Errors during
        ' the search are swallowed, and the names added so far are kept.
        If ChbRemoteDatabaseEnabled.Checked Then
            PnlRemoteDatabase.Visible = True
            If currentPage = 3 Then
                ' Cerca i server
                Me.Cursor = Cursors.WaitCursor
                ' The repaint happens before the blocking search so the wait cursor and the newly
                ' shown panel appear.
                Refresh()
                Try
                    Dim dbManager As New DatabaseManager()
                    For Each s As String In dbManager.SQLServerList

                        If Not CmbRemoteDatabaseServer.Items.Contains(s) Then CmbRemoteDatabaseServer.Items.Add(s)

                    Next

                Catch
                End Try
                Me.Cursor = Cursors.Default
            End If
        Else
            PnlRemoteDatabase.Visible = False
        End If

    End Sub

    ' Metodo utilizzato per lanciare ODB Sync dall'applicazione
    Private Sub BtnDbSync_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDbSync.Click

        ' Controlla che ODB Sync sia presente nella cartella
        If My.Computer.FileSystem.FileExists(UtilityFunctions.ApplicationDirectory(0) + "\ODB Sync.exe") Then

            ' The settings form is made transparent while the external tool runs. After a
            ' one-second pause the UI thread polls every 500 ms until the process exits, so this
            ' form does not respond during the sync.
            Opacity = 0.0
            Dim p As Process = Nothing
            Try
                p = Process.Start(UtilityFunctions.ApplicationDirectory(0) + "\ODB Sync.exe", "AutoStart=True AutoClose=True")
                Thread.Sleep(1000)
                While (p IsNot Nothing AndAlso Not p.HasExited)
                    Thread.Sleep(500)
                End While
                ' Reached only when the start and the wait finished without an exception, which is
                ' what NeedDBUpdate then reports.
                Me.syncStarted = True
            Catch
            Finally
                ' The process object is disposed whether the wait ended normally or through an
                ' exception after the start.
                If p IsNot Nothing Then p.Dispose()
            End Try

            ' Opacity is restored even when starting the tool failed.
            Opacity = 1.0

            ' Segnala sulla form che la sincronizzazione non è disponibile
        Else

            LblMessage.Text = "OPPS! " & " " & Translate("Sincronizzazione non disponibile") & "  :-("
            LblMessage.Visible = True
            ' Shows the message for about one second while pumping events, so the label gets
            ' painted and the form stays responsive, then hides it.
            Dim n As System.DateTime = Now.AddSeconds(1)
            While n > Now
                Application.DoEvents()
            End While

            LblMessage.Visible = False

        End If

    End Sub

#End Region

#Region "    General Events    "

    ' Logo Image dialog
    Private Sub BtnLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLogo.Click

        ' Builds the image filter from the installed GDI+ encoders. Each FilenameExtension is
        ' already a semicolon-separated pattern list, so the lists are lower-cased and joined with
        ' semicolons into one pattern, such as "*.bmp;*.dib;...". A second filter entry allows all
        ' files.
        Dim imageExtensions As String = String.Empty
        For Each ici As Imaging.ImageCodecInfo In Imaging.ImageCodecInfo.GetImageEncoders
            If imageExtensions <> String.Empty Then imageExtensions += ";"
            imageExtensions += ici.FilenameExtension.ToLower
        Next
        OpenFileImage.Filter = Translate("Tutti i file immagine") & "|" + imageExtensions & "|" & Translate("Tutti i file") & "|*.*"

        ' A previously picked file reopens the dialog in that file's folder with its name
        ' preselected. Otherwise the dialog starts in the user's Pictures folder.
        If OpenFileImage.FileName = String.Empty Then
            OpenFileImage.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            OpenFileImage.FileName = String.Empty
        Else
            Dim fi As New FileInfo(OpenFileImage.FileName)
            OpenFileImage.InitialDirectory = fi.Directory.FullName
            OpenFileImage.FileName = fi.Name
        End If

        OpenFileImage.ShowDialog()

    End Sub
    Private Sub OpenFileImage_FileOk(ByVal sender As Object, ByVal e As CancelEventArgs) Handles OpenFileImage.FileOk

        ' Loads the chosen file through LoadBitmapCopy into logo, the field that LabelLogo
        ' returns. A read or decode failure is written to the log and leaves logo unchanged. The
        ' dialog still closes because e.Cancel is not set.
        Try
            Using stream = New StreamReader(OpenFileImage.FileName)
                logo = LoadBitmapCopy(stream.BaseStream)
                stream.Close()
            End Using
        Catch ex As Exception
            WriteLog(ex)
        End Try

    End Sub

#End Region

#End Region

End Class
