' A dialog for editing an operator's name, surname, alias, password and picture. It fades in and
' out, applies a dark palette when the main form asks for one, and opens the on-screen keyboard
' while a text field has focus. OK closes with DialogResult.OK only if the password is empty or
' matches its confirmation; otherwise a timed message appears through ShowMessage and
' TimerApplication. The picture's Tag records whether it is the default image or one the user
' picked, and that decides whether LblDefaultImage is offered.
Imports System.Drawing.Imaging
Imports System.IO

Public Class FormOperator

#Region "CONSTANTS"
    ''' <summary>
    ''' Tag values stored on PicOperator.Image, compared in Form_Load and set by the file dialog and
    ''' the reset label.
    ''' </summary>
    Private Const IMAGE_NEW As String = "New"
    Private Const IMAGE_CUSTOM As String = "Custom"
    Private Const IMAGE_DEFAULT As String = "Default"
#End Region

#Region "FROM EVENT TEXT BOX"
    ' Gestione della tastiera sullo schermo
    '
    ' Questi eventi sono stati creati almeno uno per ogni
    ' TextBox che ha bisogno della tastiera virtuale.
    '
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbPassword.Enter, TxbName.Enter,
        TxbSurname.Enter, TxbAlias.Enter, TxbConfirm.Enter
        ' Each of the five text fields opens the keyboard on Enter and closes it on Leave, so
        ' moving between fields closes it and then reopens it.
        KeyboardManager.OpenVirtualKeyboard()
    End Sub
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbPassword.Leave, TxbName.Leave,
        TxbSurname.Leave, TxbAlias.Leave, TxbConfirm.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    ' Gestione password
    '
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        ' An empty password is accepted without a confirmation. TxbPassword_TextChanged clears
        ' TxbConfirm on every edit, so any change means the confirmation must be typed again.
        If TxbPassword.Text = String.Empty Or TxbPassword.Text = TxbConfirm.Text Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Dim TxMessage As String = "OPPS!" & ControlChars.NewLine & GlobalMessages.Translate("Password e conferma sono diverse  :-(")
            ' An empty confirmation replaces the mismatch text with a reminder. Both texts stay on
            ' screen for 5000 ms through ShowMessage.
            If TxbConfirm.Text = String.Empty Then TxMessage = "OPPS!" & " " & GlobalMessages.Translate("Non dimenticarti di" &
                ControlChars.NewLine & "confermare la password  ;-)")
            ShowMessage(TxMessage, True, 5000)
            Beep()
            ' Focus and selection go back to the confirmation field so it can be retyped at once.
            TxbConfirm.Focus()
            TxbConfirm.SelectAll()
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "FORM EVENT"
    Dim fMain As FormMain

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The layout is hidden first so only the form background shows while the opacity drops by
        ' 0.01 per step (about 100 steps from full). The loop runs on the UI thread and holds the
        ' close until it ends.
        TlpMain.Visible = False
        While Me.Opacity > 0
            Me.Opacity -= 0.01
            Me.Refresh()
        End While
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Keeps the FormMain default instance to read its DarkColors setting.
        fMain = FormMain
        ' Starts fully transparent with the layout hidden; Form_Shown fades the form in and then
        ' reveals the layout.
        Me.Opacity = 0
        TlpMain.Visible = False
        ' In dark mode each text box takes the panel colour, and each field's two panels take the
        ' form colour and the panel colour.
        If fMain.DarkColors Then
            Me.BackColor = Color.DodgerBlue
            PnlMain.BackColor = Color.FromArgb(45, 45, 45)
            PnlSeparator.BackColor = Color.FromArgb(60, 60, 60)

            TxbName.BackColor = PnlMain.BackColor
            PnlName1.BackColor = Me.BackColor
            PnlName2.BackColor = PnlMain.BackColor

            TxbSurname.BackColor = PnlMain.BackColor
            PnlSurname1.BackColor = Me.BackColor
            PnlSurname2.BackColor = PnlMain.BackColor

            TxbAlias.BackColor = PnlMain.BackColor
            PnlAlias1.BackColor = Me.BackColor
            PnlAlias2.BackColor = PnlMain.BackColor

            TxbPassword.BackColor = PnlMain.BackColor
            PnlPassword1.BackColor = Me.BackColor
            PnlPassword2.BackColor = PnlMain.BackColor

            TxbConfirm.BackColor = PnlMain.BackColor
            PnlConfirm1.BackColor = Me.BackColor
            PnlConfirm2.BackColor = PnlMain.BackColor

            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.SaveWhite

            ' Flat-style colours for hover, press and checked match the panel, so the buttons show
            ' no coloured box when used.
            BtnCancel.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = PnlMain.BackColor

            BtnOk.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnOk.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseOverBackColor = PnlMain.BackColor

        End If
        ' The confirmation row stays hidden until the password text changes to something
        ' non-empty.
        PnlConfirm.Visible = False
        ' The reset label is shown only when the current picture is not the default one.
        If PicOperator.Image.Tag.ToString = IMAGE_DEFAULT Then LblDefaultImage.Visible = False
    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        While Me.Opacity < 1
            Me.Opacity += 0.01
            Me.Refresh()
        End While
        TlpMain.Visible = True
    End Sub

    ' Gestione dei bottoni in mouse on e mouse off
    '
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnOk.MouseEnter, BtnCancel.MouseEnter
        ' Shows the caption for the hovered button, then grows it one pixel per step in both
        ' directions until it is 65 high, e.g. 15 steps from 50.
        If sender Is BtnOk Then LblOk.Visible = True Else LblCancel.Visible = True
        Dim btn As Button = CType(sender, Button)
        While btn.Height < 65
            btn.Height += 1
            btn.Width += 1
            btn.Refresh()
        End While
    End Sub

    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnOk.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnOk Then LblOk.Visible = False Else LblCancel.Visible = False
        Dim btn As Button = CType(sender, Button)
        ' Shrinks it back one pixel per step until it is 50 high and hides its caption.
        While btn.Height > 50
            btn.Height -= 1
            btn.Width -= 1
            btn.Refresh()
        End While
    End Sub


#End Region

#Region "SHOW MESSAGE"
    Dim timeoutMessage As Integer

    Private Sub ShowMessage(ByVal message As String, Optional errorMessage As Boolean = False, Optional timeout As Integer = 3000)

        LblMessage.Visible = False

        If errorMessage Then
            LblMessage.ForeColor = Color.DeepPink
        Else
            LblMessage.ForeColor = Color.DodgerBlue
        End If

        LblMessage.Text = message

        ' Converts the timeout into a count of timer ticks, e.g. 5000 ms with an interval of 100
        ' ms gives 50 ticks.
        timeoutMessage = CInt(timeout / TimerApplication.Interval)

        LblMessage.Visible = True
        TimerApplication.Start()

    End Sub

    Private Sub TimerApplication_Tick(sender As Object, e As EventArgs) Handles TimerApplication.Tick
        ' Each tick keeps the label visible and counts down. Once the count reaches zero the label
        ' is hidden on the next tick.
        If timeoutMessage > 0 Then
            timeoutMessage -= 1
            LblMessage.Visible = True
        Else
            LblMessage.Visible = False
        End If
    End Sub
#End Region

#Region "MANAGE DATA"

    Private Sub TxbPassword_TextChanged(sender As Object, e As EventArgs) Handles TxbPassword.TextChanged
        ' Any change to a non-empty password clears the confirmation and shows its row. Clearing
        ' the password hides the row again.
        If TxbPassword.Text <> String.Empty Then
            TxbConfirm.Text = String.Empty
            PnlConfirm.Visible = True
        Else
            PnlConfirm.Visible = False
        End If
    End Sub

    Private Sub PicOperator_Click(sender As Object, e As EventArgs) Handles PicOperator.Click

        ' Modifica immagine predefinita
        '
        Dim filter As String = String.Empty
        Dim myCodecs() As ImageCodecInfo = ImageCodecInfo.GetImageEncoders()
        ' Joins the lower-cased extension patterns of every installed image encoder with ";", e.g.
        ' "*.bmp;*.dib;*.jpg;...", to build the first filter entry.
        For Each codec As ImageCodecInfo In myCodecs
            If filter <> String.Empty Then filter &= ";"
            filter &= codec.FilenameExtension.ToLower
        Next
        OpenFileImage.Filter = GlobalMessages.Translate("Tutti i file immagine") & "|" & filter & "|" &
            GlobalMessages.Translate("Tutti i file") & "|*.*"

        ' Visualizza la finestra di dialogo di scelta
        '
        If OpenFileImage.FileName = String.Empty Then
            OpenFileImage.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
            OpenFileImage.FileName = String.Empty
        Else
            Dim path As IO.FileInfo
            path = New IO.FileInfo(OpenFileImage.FileName) ' salva l'ultimo percorso usato
            OpenFileImage.InitialDirectory = path.Directory.FullName
            OpenFileImage.FileName = path.Name
        End If

        OpenFileImage.ShowDialog()

    End Sub

    Private Sub OpenFileImage_FileOk(sender As Object, e As ComponentModel.CancelEventArgs) Handles OpenFileImage.FileOk
        ' imposta l'immagine scelta
        Try
            ' The bitmap comes from LoadBitmapCopy on the file's base stream and is shown in
            ' PicOperator.
            Using readerImage As StreamReader = New StreamReader(OpenFileImage.FileName)
                Dim newImage As Image
                Dim myBitmap As Bitmap = LoadBitmapCopy(readerImage.BaseStream)
                newImage = CType(myBitmap, Image)

                PicOperator.Image = newImage
                readerImage.Close()
            End Using
            ' Marks the picture as user-chosen and shows the label that resets it to the default.
            PicOperator.Image.Tag = IMAGE_NEW

            LblDefaultImage.Visible = True
        Catch expErr As Exception
        End Try
    End Sub

    Private Sub LblDefaultImage_Click(sender As Object, e As EventArgs) Handles LblDefaultImage.Click
        ' Restores the built-in picture, tags it as default and hides the reset label.
        PicOperator.Image = My.Resources.UserDefault
        PicOperator.Image.Tag = IMAGE_DEFAULT
        LblDefaultImage.Visible = False
    End Sub

#End Region

#Region "DISPOSE"
#End Region

End Class
