''' <summary>
''' Shows a semi-transparent break screen that fades in when shown and fades out on close, playing
''' the Laser jingle each time. Closing is refused unless DialogResult is already OK or the window
''' is closed for a reason other than the user, so the operator leaves only through BtnCancel. That
''' button opens FormLogin and, on a valid selection, passes the chosen operator to
''' FormMain.SetOperator. SetColorBackground lets the colours follow FormMain.DarkColors by stepping
''' the background one colour unit at a time.
''' </summary>
Public Class FormCoffee
    ''' <summary>
    ''' FORM AUSILIARE PER RIPOSO OPERATORE
    ''' </summary>
    Private Sub FormCoffee_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' VB evaluates And before Or, so the close goes ahead when the reason is neither
        ' UserClosing nor None (0), or when DialogResult is OK; a click on the window's close box
        ' falls to the Else branch.
        If Not e.CloseReason = CloseReason.UserClosing And e.CloseReason <> 0 Or Me.DialogResult = DialogResult.OK Then
            'Suona un jingle di sgancio dal form
            Call UtilityFunctions.SingSong(My.Resources.Laser, False)
            'Rende trasparente la Form fino a opacità 0
            While Me.Opacity > 0 'Se opacity=0 si ferma
                ' Opacity cannot go below 0, so the loop ends after about twenty steps of 0.05,
                ' each repainted so the fade is visible.
                Me.Opacity -= 0.05 'Diminuisce progressivamente l'opacità
                Me.Refresh()
            End While
        Else
            ' Keeps the break screen open when the user tries to close it without going through
            ' SelectOperator.
            e.Cancel = True
        End If
    End Sub
    Private Sub FormCoffee_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Starting fully transparent lets the Shown handler fade the form in rather than have it
        ' appear at once.
        Me.Opacity = 0
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''' GESTIONE DARK MODE
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If FormMain.DarkColors Then
            Me.BackColor = Color.FromArgb(20, 20, 20)
            Me.ForeColor = Color.Silver
            Me.BtnCancel.BackgroundImage = My.Resources.EntryGray
            ' Matching every button state to the form background keeps the flat button from
            ' showing a border or a highlight colour in the dark theme.
            Me.BtnCancel.FlatAppearance.BorderColor = Me.BackColor
            Me.BtnCancel.FlatAppearance.CheckedBackColor = Me.BackColor
            Me.BtnCancel.FlatAppearance.MouseDownBackColor = Me.BackColor
            Me.BtnCancel.FlatAppearance.MouseOverBackColor = Me.BackColor
        End If
    End Sub
    Private Sub FormCoffee_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Suona un jingle di aggancio da parte della Form
        Call UtilityFunctions.SingSong(My.Resources.Laser, False)
        'Rende visibile la Form da opacità 0 a 0.9
        While Me.Opacity < 0.9
            ' From 0, about eighteen steps of 0.05 reach the 0.9 target, which leaves the form
            ' slightly see-through.
            Me.Opacity += 0.05
            Me.Refresh()
        End While
    End Sub
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnCancel.MouseEnter
        ' The hint label shows only while the pointer is over BtnCancel, and MouseLeave hides it
        ' again.
        Me.LblCancel.Visible = True
    End Sub
    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnCancel.MouseLeave
        Me.LblCancel.Visible = False
    End Sub
    ''' <summary>
    ''' COLORI AUSILIARI PER LA GESTIONE DEL DARKMODE
    ''' </summary>
    Public Sub SetColorBackground()
        'Inizializzo variabili locali a tempo di runtime
        Dim currentR As Integer = Me.BackColor.R
        Dim currentG As Integer = Me.BackColor.G
        Dim currentB As Integer = Me.BackColor.B
        Dim destBackColor As Color
        ' The target colour is chosen from FormMain.DarkColors at call time; the text colour
        ' switches at once, while the background is animated below.
        If FormMain.DarkColors Then
            destBackColor = Color.FromArgb(20, 20, 20)
            Me.ForeColor = Color.Silver
        Else
            destBackColor = DefaultBackColor
            Me.ForeColor = DefaultForeColor
        End If
        Dim destR As Integer = destBackColor.R
        Dim destG As Integer = destBackColor.G
        Dim destB As Integer = destBackColor.B
        ' Each pass moves every channel one unit toward its target, so the loop runs as many times
        ' as the largest channel gap. For example, going from (240,240,240) to (20,20,20) takes
        ' 220 repaints.
        While (currentR <> destR Or currentG <> destG Or currentB <> destB)
            If currentR > destR Then
                currentR -= 1
            ElseIf currentR < destR Then
                currentR += 1
            End If
            If currentG > destG Then
                currentG -= 1
            ElseIf currentG < destG Then
                currentG += 1
            End If
            If currentB > destB Then
                currentB -= 1
            ElseIf currentB < destB Then
                currentB += 1
            End If
            Me.BackColor = Color.FromArgb(currentR, currentG, currentB)
            Me.Refresh()
        End While
        ' An opacity above 0.9 is lowered to 0.9 in steps of 0.01; a lower opacity is left
        ' unchanged.
        While Me.Opacity > 0.9
            Me.Opacity -= 0.01
            Me.Refresh()
        End While
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Call SelectOperator()
    End Sub
    ''' <summary>
    ''' RIPRISTINO DELL'OPERATORE A SELEZIONE 
    ''' </summary>
    Private Sub SelectOperator()
        'Selezione operatore
        Dim currentForm As FormMain = FormMain
        ' The login dialog is opened through OpenDialogBackground with this form's size and
        ' location, and its result and controls are read only after that call returns.
        Dim formLogin As New FormLogin
        OpenDialogBackground(formLogin, Me.Size, Me.Location)
        If formLogin.DialogResult = DialogResult.OK Then
            If Not formLogin.ListViewOperators.SelectedItems.Count <= 0 Then
                Dim amm As Boolean = False
                ' Admin rights are inferred by comparing the shown role text with the translated
                ' "Amministratore", so both texts must go through the same translation.
                If formLogin.LblName3.Text = Translate("Amministratore") Then
                    amm = True
                End If
                'Facendo selezione di un operatore, chiude il form home
                currentForm.SetOperator(formLogin.LblName1.Text, formLogin.PicOperator.Image, formLogin.TxbPassword.Text, amm)
                TlpMain.Visible = False
                ' Setting DialogResult to OK before Close is what makes FormCoffee_FormClosing
                ' accept the close and run the fade-out instead of cancelling it.
                Me.DialogResult = DialogResult.OK
                Me.Close()
            Else
                ' With no operator selected, the message stays visible for the CoffeeBreak(3000)
                ' call and is then hidden, and the break screen stays open.
                LblMessage.Visible = True
                Call CoffeeBreak(3000)
                LblMessage.Visible = False
            End If
        End If
    End Sub
End Class
