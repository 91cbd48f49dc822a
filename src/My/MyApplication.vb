' Runs the application's licence check at startup, shows a waiting window when the network drops
' and logs any unhandled exception before closing. At startup a machine identifier from
' SoftwareActivation is turned into the expected activation code and compared with the stored
' setting. When they differ, a valid temporary code that has not expired shows the remaining days
' in a modal dialog. An expired or invalid code replaces the main form with the activation form.
Namespace My

    Partial Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            GlobalMessages.SetDictionary()
            Dim arraySoftware As New SoftwareActivation
            Dim codiceAttivazione As String = arraySoftware.GeneraCodiceId
            Dim code As String = arraySoftware.GeneraCodiceAttivazione(codiceAttivazione)
            ' A stored code equal to the one derived from this machine means full activation, so
            ' nothing is shown.
            If Not (code = My.Settings.ActivationCode) Then
                If arraySoftware.VerificaCodiceAttivazioneTemporanea(My.Settings.ActivationCode, codiceAttivazione) Then
                    ' provare prima a vedere se il codice di attivazione temporanea ha una scadenza
                    Dim dataScadenza As Date = arraySoftware.ScadenzaAttivazioneTemporanea(My.Settings.ActivationCode)
                    ' Only dates are compared, so the code stays valid through the whole expiry
                    ' day.
                    If dataScadenza.Date >= Now.Date Then
                        arraySoftware.RestartSystem = False
                        ' si sta attivando temporaneamente. Mettere il label che indichi il numero di giorni mancanti alla scadenza
                        Dim durata As TimeSpan = dataScadenza.Date - Now.Date
                        ' calc giorni rimanenti (+1 per contare anche oggi)
                        Dim giorniRimanenti As String = arraySoftware.MSG_NN_DAYS.Replace("NN", (durata.Days + 1).ToString)
                        ' Expiry today gives Days 0 and the single-day message; expiry tomorrow
                        ' gives Days 1, shown as 2 days.
                        If durata.Days = 0 Then
                            ' solo un giorno rimanente
                            giorniRimanenti = arraySoftware.MSG_1_DAY
                        End If
                        arraySoftware.LblTemporaryActivation.Text = (giorniRimanenti & My.Application.Info.ProductName).ToUpper
                        arraySoftware.LblTemporaryActivation.Visible = True
                        ' This dialog is modal, so startup waits until it closes before the normal
                        ' main form loads.
                        arraySoftware.ShowDialog()
                    Else
                        MsgBox(arraySoftware.MSG_EXPIRY, MsgBoxStyle.Exclamation)
                        Me.HideSplashScreen()
                        ' The activation form becomes the main form, so the application runs with
                        ' it in place of the usual one.
                        Me.MainForm = arraySoftware
                        arraySoftware.Show()
                    End If
                Else
                    Me.HideSplashScreen()
                    Me.MainForm = arraySoftware
                    arraySoftware.Show()
                End If
            End If
        End Sub

        Private Sub MyApplication_NetworkAvailabilityChanged(sender As Object, e As Microsoft.VisualBasic.Devices.NetworkAvailableEventArgs) Handles Me.NetworkAvailabilityChanged
            If Not e.IsNetworkAvailable Then
                ' A new window is created each time the network is lost.
                Dim finestraAttesaRete As New FormWaitNetwork
                finestraAttesaRete.TopMost = True
                finestraAttesaRete.TopLevel = True
                finestraAttesaRete.Show()
            End If
        End Sub

        Private Sub MyApplication_UnhandledException(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            UtilityFunctions.WriteLog(e.Exception)
            ' The message text is used as the key for its translation.
            MsgBox(GlobalMessages.Translate.Item("A causa di un problema l'applicazione " & My.Application.Info.Title & " verrà chiusa." & vbCrLf & "Per un'analisi dettagliata del problema controllare il log degli eventi dell'applicazione o contattare Ixdezo srl ." & Space(4)), MsgBoxStyle.Information, My.Application.Info.Title & "  -  " & GlobalMessages.Translate.Item("Problema imprevisto"))
            e.ExitApplication = True
        End Sub

    End Class

End Namespace
