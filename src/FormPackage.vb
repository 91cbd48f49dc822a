Public Class FormPackage
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) _
         Handles TxbName.Enter, TxbCode.Enter, NumTare.Enter, NumTarget.Enter,
                 NumToleranceMin.Enter, NumToleranceMax.Enter, NumPercent.Enter
        ' TxbProduct is read-only and is left out, so it never opens the keyboard.
        KeyboardManager.OpenVirtualKeyboard()
    End Sub

    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) _
         Handles TxbName.Leave, TxbCode.Leave, NumTare.Leave, NumTarget.Leave,
                 NumToleranceMin.Leave, NumToleranceMax.Leave, NumPercent.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    Private idProduct As Integer
    Property ProductId As Integer
        Get
            Return idProduct
        End Get
        Set(value As Integer)
            idProduct = value
        End Set
    End Property

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        DialogResult = DialogResult.OK 'Chiude la form con pulsante OK
        ' Under Mono setting DialogResult already runs the closing check, which puts it back to None
        ' on a refusal; Close would then shut the dialog past the check.
        If DialogResult = DialogResult.OK Then Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel 'Chiude la form con pulsante Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Cancel, the X and Alt+F4 always close the form; OK closes only when the name is not blank.
    ''' Only spaces are trimmed, so a name made of tabs counts as filled in.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        'Questo evento viene chiamato sia quando l'utente preme la "X" o con Alt+F4,
        'sia quando invece la chiusura è fatta tramite BtnOk o BtnCancel.
        'Il parametro e.Cancel della form viene impostato a TRUE qualora la form debba rimanere visibile,
        'ed in questo modo il sistema la fa ritornare al suo normale funzionamento.

        If TxbName.Text.TrimStart(" ").TrimEnd(" ") <> String.Empty Or Not DialogResult = DialogResult.OK Then
            'Nasconde i pannelli ed esegue il fade-out del form

            PnlData.Visible = False 'Dati e risultati che spariscono
            PnlBottom.Visible = False 'Pannello etichette chiusura che sparisce

            ' This fade-out runs on the UI thread: 100 steps of 0.01, each with a full repaint,
            ' before the form actually closes.
            Do While Opacity > 0
                Opacity -= 0.01 'Rende semi-trasparente la form
                Refresh()
            Loop

            'Form si chiude...
        Else
            LblMessage.Visible = True 'Messaggio di aiuto, inserimento del campo Nome obbligatorio
            TxbName.Focus() 'Seleziona il campo Nome
            TxbName.SelectAll()

            ' Cancelling the close keeps the dialog open; the OK result stays set until the next
            ' close attempt.
            e.Cancel = True 'Il parametro e.Cancel viene impostato a TRUE così il sistema non chiude la form.
        End If
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The form starts invisible so Form_Shown can fade it in; the panels stay hidden until the
        ' fade has finished.
        Opacity = 0 'Imposta la trasparenza della form al massimo

        PnlData.Visible = False 'Nasconde il panel contenete dati e risultati
        PnlBottom.Visible = False

        ' In the dark theme each outer Pnl...1 panel takes the form colour and frames its inner
        ' Pnl...2 panel, which acts as the coloured border around the field.
        If FormMain.DarkColors Then
            BackColor = Color.DodgerBlue

            PnlMain.BackColor = Color.FromArgb(40, 40, 40)
            Dim panel2 As Color = Color.FromArgb(50, 50, 50)

            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.SaveWhite
            BtnCancel.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnOk.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseOverBackColor = PnlMain.BackColor

            PnlSeparator.BackColor = Color.FromArgb(60, 60, 60)

            'Sfondo pannello codice
            PnlCode1.BackColor = BackColor
            PnlCode2.BackColor = panel2
            TxbCode.BackColor = panel2
            'Sfondo pannello nome
            PnlName1.BackColor = BackColor
            PnlName2.BackColor = panel2
            TxbName.BackColor = panel2
            'Sfondo pannello tara
            PnlTare1.BackColor = BackColor
            PnlTare2.BackColor = panel2
            NumTare.BackColor = panel2
            'Sfondo pannello articolo
            PnlProduct1.BackColor = BackColor
            PnlProduct2.BackColor = panel2
            TxbProduct.BackColor = panel2
            BtnProduct.BackColor = panel2
            'Sfondo pannello modalità di impostazione target
            CmbTargetMode.BackColor = panel2
            'Sfondo pannello target
            PnlTarget1.BackColor = BackColor
            PnlTarget2.BackColor = panel2
            NumTarget.BackColor = panel2
            'Sfondo pannello tolleranza minima
            PnlToleranceMin1.BackColor = BackColor
            PnlToleranceMin2.BackColor = panel2
            NumToleranceMin.BackColor = panel2
            'Sfondo pannello tolleranza massima
            PnlToleranceMax1.BackColor = BackColor
            PnlToleranceMax2.BackColor = panel2
            NumToleranceMax.BackColor = panel2
            'Sfondo pannello percentuale
            PnlPercent1.BackColor = BackColor
            PnlPercent2.BackColor = panel2
            NumPercent.BackColor = panel2

            ' This overrides the panel2 colour set on BtnProduct a few lines above.
            BtnProduct.BackColor = PnlMain.BackColor
            BtnProduct.FlatAppearance.BorderColor = BackColor
        End If
    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Do While Opacity < 1
            Opacity += 0.01 ' Effetto progressivo di fade-in della form
            Refresh()
        Loop

        PnlData.Visible = True 'Mostra i dati e risultati che appaiono
        PnlBottom.Visible = True 'Mostra i pannello delle etichette di chiusura
    End Sub

    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnOk.MouseEnter, BtnCancel.MouseEnter
        If sender Is BtnOk Then

            LblOk.Visible = True

        Else

            LblCancel.Visible = True

        End If

        Dim button As Button = DirectCast(sender, Button)

        ' Hovering grows the button to 65 pixels high and leaving shrinks it back to 50. Width
        ' changes by the same amount each step.
        Do While button.Height < 65
            button.Height += 1
            button.Width += 1
            button.Refresh()
        Loop
    End Sub

    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnOk.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnOk Then

            LblOk.Visible = False

        Else

            LblCancel.Visible = False

        End If

        Dim button As Button = DirectCast(sender, Button)

        Do While button.Height > 50
            button.Height -= 1
            button.Width -= 1
            button.Refresh()
        Loop
    End Sub


    Private Sub TxbName_TextChanged(sender As Object, e As EventArgs) Handles TxbName.TextChanged
        If TxbName.Text.TrimStart(" ").TrimEnd(" ") <> String.Empty Then
            LblMessage.Visible = False
        End If
    End Sub

    Private Sub TxbProduct_TextChanged(sender As Object, e As EventArgs) Handles TxbProduct.TextChanged
        ' This must match the exact translated text set when the product is deselected, otherwise
        ' the button shows the wrong action.
        If TxbProduct.Text = GlobalMessages.Translate("<nessuno>") Then
            BtnProduct.Text = GlobalMessages.Translate("Seleziona articolo...")
        Else
            BtnProduct.Text = GlobalMessages.Translate("Deseleziona articolo")
        End If
    End Sub

    Private Sub CmbTargetMode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbTargetMode.SelectedIndexChanged
        ' Index 0 means weight in kg and index 1 means piece count. Each unit replaces either of
        ' the other two, so the labels follow whatever unit they showed before.
        Select Case CmbTargetMode.SelectedIndex
            Case 0
                LblTarget.Text = LblTarget.Text.Replace("(g)", "(kg)").Replace("(Pcs)", "(kg)")
                LblToleranceMin.Text = LblToleranceMin.Text.Replace("(g)", "(kg)").Replace("(Pcs)", "(kg)")
                LblToleranceMax.Text = LblToleranceMax.Text.Replace("(g)", "(kg)").Replace("(Pcs)", "(kg)")
                NumTarget.DecimalPlaces = 3
                NumToleranceMin.DecimalPlaces = 6
                NumToleranceMax.DecimalPlaces = 6
            Case 1
                LblTarget.Text = LblTarget.Text.Replace("(kg)", "(Pcs)").Replace("(g)", "(Pcs)")
                LblToleranceMin.Text = LblToleranceMin.Text.Replace("(kg)", "(Pcs)").Replace("(g)", "(Pcs)")
                LblToleranceMax.Text = LblToleranceMax.Text.Replace("(kg)", "(Pcs)").Replace("(g)", "(Pcs)")
                NumTarget.DecimalPlaces = 0
                NumToleranceMin.DecimalPlaces = 0
                NumToleranceMax.DecimalPlaces = 0
        End Select

        ' The spinner step is one unit in the last shown decimal: 3 places gives 0.001 and 0
        ' places gives 1.
        NumTarget.Increment = CDec(1 / (10 ^ NumTarget.DecimalPlaces))
        NumToleranceMin.Increment = CDec(1 / (10 ^ NumToleranceMin.DecimalPlaces))
        NumToleranceMax.Increment = CDec(1 / (10 ^ NumToleranceMax.DecimalPlaces))
    End Sub

    Private Sub NumPercent_ValueChanged(sender As Object, e As EventArgs) Handles NumPercent.ValueChanged, NumTarget.ValueChanged
        ' Tolerances are recalculated only while the user is editing the percent or the target.
        ' Values set from code leave tolerances typed by hand untouched.
        If ActiveControl Is NumPercent Or ActiveControl Is NumTarget Then SetToleranceValues()

        ' Any percent above zero locks the tolerance fields, because they are then derived from
        ' the percent.
        If NumPercent.Value > 0 Then
            NumToleranceMin.Enabled = False
            NumToleranceMax.Enabled = False
        Else
            NumToleranceMin.Enabled = True
            NumToleranceMax.Enabled = True
        End If
    End Sub

    Private Sub SetToleranceValues()
        If NumTarget.Value = 0 Or NumPercent.Value = 0 Then
            NumToleranceMin.Value = 0
            NumToleranceMax.Value = 0
        Else
            ' For example, target 2.500 kg at 2.0% gives min 2.450000 and max 2.550000. Decimal
            ' Math.Round rounds halves to even, so 10 pieces at 5% gives 10 and 10, from 9.5 and
            ' 10.5.
            NumToleranceMin.Value = Math.Round(NumTarget.Value * (100 - NumPercent.Value) / 100, NumToleranceMin.DecimalPlaces)
            NumToleranceMax.Value = Math.Round(NumTarget.Value * (100 + NumPercent.Value) / 100, NumToleranceMax.DecimalPlaces)
        End If
    End Sub

    Private Sub BtnProduct_Click(sender As Object, e As EventArgs) Handles BtnProduct.Click
        ' An idProduct of zero means no product is linked, so the same button either picks a
        ' product or clears the link.
        If idProduct = 0 Then
            Dim formProduct As New FormProducts With {
                .Size = New Size(800, 550)
            } 'Form articolo

            ' The size is capped at FormMain less 100 by 50. The picker then grows from 800x550 in
            ' steps of 100x50 while both sides still fit. With a cap of 1100x850 it stops at
            ' 1000x650.
            Dim dimResize As Size = New Size(1100, 850)

            With FormMain
                If dimResize.Width + 100 > .Width Then dimResize.Width = .Width - 100
                If dimResize.Height + 50 > .Height Then dimResize.Height = .Height - 50
            End With

            Do While formProduct.Width + 100 < dimResize.Width And formProduct.Height + 50 < dimResize.Height
                formProduct.Width += 100
                formProduct.Height += 50
            Loop

            formProduct.StorageMode = STORAGE_MODE.MIXED
            formProduct.OpenInSelectionMode = True
            formProduct.LblDescrTemporaryItem.Visible = False
            formProduct.PnlTemporaryItem.Visible = False

            formProduct.ShowDialog() 'Apre la form articoli

            If formProduct.DialogResult = DialogResult.OK Then
                ' A negative position means the list has no current row, so nothing is linked.
                If formProduct.CurrentBindingSource.Position >= 0 Then 'Controlla che ci sia almeno una riga
                    Dim selectedResult As DataRowView = formProduct.CurrentBindingSource.Current 'Ottiene la riga corrente
                    idProduct = CInt(selectedResult.Item("ID")) 'Recupera il valore della colonna ID

                    TxbProduct.Text = selectedResult.Item("Code").ToString 'Mostra il codice dell'articolo
                    Dim productName As String = selectedResult.Item("Name").ToString 'Riporta il nome dell'articolo

                    If productName <> String.Empty Then
                        ' Code and name are joined with a space only when both are present.
                        If TxbProduct.Text <> String.Empty Then TxbProduct.Text &= " "
                        TxbProduct.Text &= productName
                    End If
                End If
            End If

            formProduct.Dispose() 'Rilascia la form articoli
        Else
            idProduct = 0
            TxbProduct.Text = GlobalMessages.Translate("<nessuno>")
        End If
    End Sub
End Class
