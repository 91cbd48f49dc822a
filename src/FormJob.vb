''' <summary>
''' Lets the user either type a new job name or pick an existing job from a filtered list, depending
''' on NewJob, which the caller sets before showing it. Form_Load hides the panels, sets opacity to
''' zero and applies theme and labels from FormMain. Form_Shown fades the form in, fills
''' Transactions and calls SetStorageMode. That call reapplies the filter and then proposes the
''' first free number or preselects SelectedJob. Search text and the Load/Unload buttons rebuild the
''' filter through SetFilter. Every close with OK passes through Form_FormClosing, which can refuse
''' it and show a message, or accept it and fade the form out.
''' </summary>
Public Class FormJob

    ' TEXT ENTER/LEAVE
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbJob.Enter, TxbSearch.Enter
        ' TxbSearch also has its own Enter and Leave handlers below, so two handlers run for that
        ' box.
        KeyboardManager.OpenVirtualKeyboard()
    End Sub

    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbJob.Leave, TxbSearch.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    ' SHOWN
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Aumento gradualmente l'opacità
        While Me.Opacity < 1
            ' Blocking fade on the UI thread: about 100 steps of 0.01, each repainted, starting
            ' from the zero opacity set in Form_Load.
            Me.Opacity += 0.01
            Me.Refresh()
        End While
        Me.PnlBottom.Visible = True

        ' Carico gli ordini presenti e filtro
        Try
            ' Any load or filter error is shown to the user. The list then stays empty, and
            ' SetStorageMode is skipped, so no job number is proposed.
            Me.TransactionsTableAdapter.FillJobs(Me.DataSetMain.Transactions)
            Me.SetStorageMode(Me.currentStorage)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Nuovo ordine: mostro il pannello di inserimento
        If Me.isNewJob Then
            ' Form_Load hid both panels, so only the panel for the current mode becomes visible.
            Me.PnlNewJob.Visible = True

            ' Apro ordine esistente: pongo il focus sulla maschera di selezione
        Else
            Me.PnlOpenJob.Visible = True
            Me.ListJobs.Focus()
        End If

    End Sub

    ' BUTTONS BOTTOM BAR DOCKING
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnOk.MouseEnter, BtnCancel.MouseEnter
        ' Bound to MouseEnter despite its name. The hovered button grows by one pixel in each
        ' dimension until it is 65 high; from 50 that takes 15 steps, and the width also gains 15.
        ' The Leave handler shrinks it back to 50.
        If sender Is BtnOk Then
            Me.LblOk.Visible = True
        Else
            Me.LblCancel.Visible = True
        End If
        While DirectCast(sender, Button).Height < 65
            With DirectCast(sender, Button)
                .Height += 1
                .Width += 1
                .Refresh()
            End With
        End While
    End Sub

    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnOk.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnOk Then
            Me.LblOk.Visible = False
        Else
            Me.LblCancel.Visible = False
        End If
        While DirectCast(sender, Button).Height > 50
            With DirectCast(sender, Button)
                .Height -= 1
                .Width -= 1
                .Refresh()
            End With
        End While
    End Sub

    ' TEXT APPLICATION
    Private Sub TxbJob_TextChanged(sender As Object, e As EventArgs) Handles TxbJob.TextChanged
        ' Blank means only spaces once trimmed. The duplicate warning is hidden on any edit,
        ' because the check runs again when the form closes.
        If Me.isNewJob And Not Me.TxbJob.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" ")) = String.Empty Then
            Me.LblMessageEmpty.Visible = False
        End If
        Me.LblMessageExists.Visible = False
    End Sub

    ' SELECTED INDEX CHANGED
    Private Sub ListJobs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListJobs.SelectedIndexChanged
        ' In open mode, choosing any row clears the warning that nothing was selected.
        If Not Me.isNewJob And Me.ListJobs.SelectedIndex >= 0 Then
            Me.LblMessageEmpty.Visible = False
        End If
    End Sub

    ' BUTTON LOAD
    Private Sub BtnLoad_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click
        ' 1 and 0 are the values stored in currentStorage and placed into the filter as "Storage =
        ' mode".
        Me.SetStorageMode(1)
    End Sub

    ' BUTTON UNLOAD
    Private Sub BtnUnload_Click(sender As Object, e As EventArgs) Handles BtnUnload.Click
        Me.SetStorageMode(0)
    End Sub

    ' SET STORAGE MODE
    Private Sub SetStorageMode(mode As Integer)
        ' Any value other than 1 highlights Unload.
        If mode = 1 Then
            Me.BtnLoad.BackColor = Color.DodgerBlue : Me.BtnLoad.ForeColor = Color.White
            Me.BtnUnload.BackColor = Nothing : Me.BtnUnload.ForeColor = Color.DodgerBlue
        Else
            Me.BtnUnload.BackColor = Color.DodgerBlue : Me.BtnUnload.ForeColor = Color.White
            Me.BtnLoad.BackColor = Nothing : Me.BtnLoad.ForeColor = Color.DodgerBlue
        End If
        Me.currentStorage = mode
        ' The filter is applied first, so the Find calls below search only the list as just
        ' filtered by agency, storage and search text.
        Me.SetFilter(Me.TxbSearch.Text)

        ' New job
        If Me.isNewJob Then
            ' Finds the smallest positive integer not yet used as a Job, not the largest. For
            ' example, jobs "1", "2" and "4" give 3.
            Dim maxValue As Integer = 1
            While Me.JobsBindingSource.Find("Job", maxValue.ToString()) >= 0
                maxValue += 1
            End While
            ' Typed text is replaced only when it is empty or is a number that rounds to something
            ' else. With a free number of 3, "5" becomes "3", while "A12" stays unchanged.
            If Me.TxbJob.Text = String.Empty OrElse (IsNumeric(Me.TxbJob.Text) AndAlso Math.Round(CDbl(Me.TxbJob.Text)) <> maxValue) Then
                Me.TxbJob.Text = maxValue.ToString()
            End If

            ' open job
        Else
            ' A SelectedJob that was never set is Nothing, which VB compares as equal to
            ' String.Empty, so it is skipped here too.
            If Not Me.currentJob = String.Empty Then
                ' If the job is not in the filtered list, the current selection is left unchanged.
                Dim jobIndex As Integer = Me.JobsBindingSource.Find("Job", Me.currentJob)
                If jobIndex >= 0 Then
                    Me.ListJobs.SelectedIndex = jobIndex
                End If
            End If
        End If

    End Sub

    ' TXB SEARCH ENTER
    Private Sub TxbSearch_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        ' The search icon acts as a placeholder. It is hidden while the box has focus and comes
        ' back on Leave only if the box is empty.
        Me.PnlSearchIcon.Visible = False
    End Sub

    ' TXB SEARCH LEAVE
    Private Sub TxbSearch_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        If Me.TxbSearch.Text = String.Empty Then
            Me.PnlSearchIcon.Visible = True
        End If
    End Sub

    ' PNL SEARCH ICON CLICK
    Private Sub PnlSearchIcon_Click(sender As Object, e As EventArgs) Handles PnlSearchIcon.Click
        Me.TxbSearch.Focus()
    End Sub

    ' TEXTBOX SEARCH CHANGED
    Private Sub TxbSearch_TextChanged(sender As Object, e As EventArgs) Handles TxbSearch.TextChanged
        ' Only the filter is refreshed here. The proposed new number is recomputed only by
        ' SetStorageMode.
        Me.SetFilter(Me.TxbSearch.Text)
    End Sub

    ' OK
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.DialogResult = DialogResult.OK
        ' Under Mono setting DialogResult already runs the closing check, which puts it back to None
        ' on a refusal; Close would then shut the dialog past the check.
        If Me.DialogResult = DialogResult.OK Then Me.Close()
    End Sub

    ' LIST JOBS DOUBLE CLICK
    Private Sub ListJobs_DoubleClick(sender As Object, e As EventArgs) Handles ListJobs.DoubleClick
        ' Form_FormClosing still checks that a row is selected and cancels the close if it is not.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ' CANCEL
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click

        ' Annullo e chiudo la maschera
        Me.DialogResult = DialogResult.Cancel
        ' Form_FormClosing checks only an OK result, so cancelling closes without validation.
        Me.Close()

    End Sub

    ' PROPERTIES
    Private isNewJob As Boolean
    Private currentJob As String
    ''' <summary>
    ''' Defaults to 0, which is unload mode, unless StorageMode is set before the form is shown.
    ''' </summary>
    Private currentStorage As Integer
    ''' <summary>
    ''' Read by Form_Shown, SetStorageMode and Form_FormClosing, so it must be set before the form
    ''' is shown.
    ''' </summary>
    Public Property NewJob() As Boolean
        Get
            Return Me.isNewJob
        End Get
        Set(ByVal value As Boolean)
            Me.isNewJob = value
        End Set
    End Property
    Public Property SelectedJob() As String
        Get
            Return Me.currentJob
        End Get
        Set(ByVal value As String)
            Me.currentJob = value
        End Set
    End Property
    Public Property StorageMode() As Integer
        Get
            Return Me.currentStorage
        End Get
        Set(ByVal value As Integer)
            Me.currentStorage = value
        End Set
    End Property

    ' ==========================================================================================
    ' FORM CLOSING
    ' ==========================================================================================
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' CONTROLLO DIALOG RESULT OK
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then

            ' CONTROLLO CHE SIA STATO INSERITO ARTICOLO O SELEZIONATO
            If (Me.isNewJob And Not Me.TxbJob.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" ")) = String.Empty) Or (Not Me.isNewJob And ListJobs.SelectedIndex >= 0) Then

                ' Controllo che non esista già
                Dim YesSave As Boolean = True
                If Me.isNewJob Then
                    ' The spaces are trimmed and the trimmed text is written back to the box, so
                    ' the caller reads the same text that was checked.
                    Me.TxbJob.Text = Me.TxbJob.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
                    ' Find looks only at rows that pass the current filter, so only jobs with the
                    ' current agency, storage and search text count as duplicates.
                    If Me.JobsBindingSource.Find("Job", Me.TxbJob.Text) >= 0 Then
                        YesSave = False
                    End If
                End If

                ' Chiudo
                If YesSave Then
                    Me.PnlNewJob.Visible = False
                    Me.PnlBottom.Visible = False
                    ' This fade-out, the counterpart of the fade-in in Form_Shown, runs only after
                    ' the close has been accepted.
                    While Me.Opacity > 0
                        Me.Opacity -= 0.01
                        Me.Refresh()
                    End While

                Else
                    Me.LblMessageExists.Visible = True
                    Me.TxbJob.Focus()
                    Me.TxbJob.SelectAll()
                    ' Cancelling keeps the dialog open so the user can correct the name.
                    e.Cancel = True
                End If

            Else

                Me.LblMessageEmpty.Visible = True
                Me.TxbJob.Focus()
                Me.TxbJob.SelectAll()
                e.Cancel = True
            End If

        End If

    End Sub

    ' LOAD
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Load Main
        Dim mainForm As FormMain = My.Forms.FormMain

        ' Load
        Me.Opacity = 0
        ' Every panel starts hidden so that Form_Shown can reveal them once the fade-in is
        ' complete.
        Me.PnlNewJob.Visible = False
        Me.PnlOpenJob.Visible = False
        Me.PnlBottom.Visible = False
        Me.TxbSearch.Text = String.Empty

        ' Colori: dark
        If mainForm.DarkColors Then
            ' Without DarkColors, all colours keep their designer values.
            Me.BackColor = Color.DodgerBlue
            Me.PnlMain.BackColor = Color.FromArgb(40, 40, 40)
            Dim MyGrayColor As Color = Color.FromArgb(50, 50, 50)

            ' Bottom bar
            Me.BtnCancel.BackgroundImage = My.Resources.ExitWhite
            Me.BtnOk.BackgroundImage = My.Resources.SaveWhite
            ' Giving every flat-appearance state the panel colour removes the border and the hover
            ' and press highlights, leaving only the size animation as feedback.
            Me.BtnCancel.FlatAppearance.BorderColor = Me.PnlMain.BackColor
            Me.BtnCancel.FlatAppearance.CheckedBackColor = Me.PnlMain.BackColor
            Me.BtnCancel.FlatAppearance.MouseDownBackColor = Me.PnlMain.BackColor
            Me.BtnCancel.FlatAppearance.MouseOverBackColor = Me.PnlMain.BackColor
            Me.BtnOk.FlatAppearance.BorderColor = Me.PnlMain.BackColor
            Me.BtnOk.FlatAppearance.CheckedBackColor = Me.PnlMain.BackColor
            Me.BtnOk.FlatAppearance.MouseDownBackColor = Me.PnlMain.BackColor
            Me.BtnOk.FlatAppearance.MouseOverBackColor = Me.PnlMain.BackColor
            Me.PnlSeparator.BackColor = Color.FromArgb(60, 60, 60)

            Me.TxbJob.BackColor = MyGrayColor
            Me.PnlJob1.BackColor = Me.BackColor
            Me.PnlJob2.BackColor = MyGrayColor
            Me.TxbJob.BackColor = MyGrayColor
            Me.PnlJob1.BackColor = Me.BackColor
            Me.PnlJob2.BackColor = MyGrayColor
            Me.PnlSelectJob1.BackColor = Me.BackColor
            Me.TxbSearch.BackColor = MyGrayColor
            Me.PnlSearch1.BackColor = MyGrayColor
            Me.ListJobs.BackColor = Me.PnlMain.BackColor
            Me.PnlSelectJob2.BackColor = Me.PnlMain.BackColor
        End If

        ' Storage mode
        If mainForm.StorageMode = 2 Then
            ' The Load/Unload choice is shown only when FormMain's StorageMode is 2. Otherwise
            ' currentStorage still filters the list, but the user cannot change it.
            Me.TlpStorageMode.Visible = True
        Else
            Me.TlpStorageMode.Visible = False
        End If

        ' Custom description
        If Not mainForm.CUSTOM_DESCRIPTION_JOB = String.Empty Then
            ' The custom description replaces the label wording. The Replace calls cover both the
            ' Italian and the English default messages, whichever one the labels currently hold.
            Me.LblJob.Text = GlobalMessages.Translate("Nuovo/a") + " " + mainForm.CUSTOM_DESCRIPTION_JOB + ":"
            Me.LblSelectJob.Text = GlobalMessages.Translate("Seleziona") + " " + mainForm.CUSTOM_DESCRIPTION_JOB + ":"
            Me.LblMessageEmpty.Text = Me.LblMessageEmpty.Text.Replace("L'ordine", "Questo campo")

            Me.LblMessageEmpty.Text = Me.LblMessageEmpty.Text.Replace("The work name", "This field")
            Me.LblMessageExists.Text = Me.LblMessageExists.Text.Replace("L'ordine", "Questo campo")
            Me.LblMessageExists.Text = Me.LblMessageExists.Text.Replace("The work name", "This field")
        End If

    End Sub

    ' SET FILTER
    Private Sub SetFilter(value As String)
        ' The base filter always combines the agency condition with the current storage value.
        ' Search text adds a prefix match on top of it.
        Dim filter As String = UtilityFunctions.AgencyFilter + " AND (Storage = " & Me.currentStorage & ")"
        Dim valueTrimmed = value.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
        If Not valueTrimmed = String.Empty Then
            ' "[", "]", "*" and "%" are each wrapped in brackets so LIKE matches them literally,
            ' and quotes are doubled. For example, "50%" becomes "Job LIKE '50[%]%'".
            Dim valueEscaped As String = System.Text.RegularExpressions.Regex.Replace(valueTrimmed, "[\[\]\*%]", "[$0]").Replace("'", "''")
            filter += " AND (Job LIKE '" & valueEscaped & "%')"
        End If
        ' The filter is assigned only when it has changed, so repeating the same filter does not
        ' reset the list and its selection.
        If Not filter = Me.JobsBindingSource.Filter Then
            Me.JobsBindingSource.Filter = filter
        End If
    End Sub

End Class
