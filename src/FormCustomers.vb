Public Class FormCustomers

    'MODALITA' DI APERTURA O DI VISUALIZZAZIONE
    'Modalita' archvio (con funzioni di modifica)
    Private Const MODE_ARCHIVE As Integer = 0
    'Modalita' selezione (finestra di ruicerca)
    Private Const MODE_SELECTION As Integer = 1

    'ARCHIVIO CORRENTEMENTE VISUALIZZATO (ARCHIVIO CLIENTI O FORNITORI)
    Private currentArchive As Integer
    Private notSaved As Boolean
    Private openMode As Integer
    Private fMain As FormMain
    Private openId As Integer

    'DICHIARAZIONE DEGLI EVENTI DELLA MASCHERA
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Inizializza delle proprieta' e imposta la grafica del componente tlpMain
        Me.Opacity = 0
        Me.TlpMain.Visible = False


        'Modalita' archivio
        fMain = FormMain

        ' The edit buttons are hidden without rights. The double-click handler repeats the check
        ' because it does not go through these buttons.
        If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then
            BtnAdd.Visible = True
            BtnModify.Visible = True
            BtnDelete.Visible = True
            BtnSave.Visible = True
            PnlSeparator3.Visible = True
        Else
            BtnAdd.Visible = False
            BtnModify.Visible = False
            BtnDelete.Visible = False
            BtnSave.Visible = False
            PnlSeparator3.Visible = False
        End If

        If openMode = MODE_SELECTION Then
            'Modalita' selezione
            PnlBottom.Visible = True
            ' The title must be set before TitleBar copies Me.Text below.
            Me.Text = GlobalMessages.Translate("Selezione Cliente/Fornitore")
        Else
            'Modalita' archivio (con controlli di modifica)
            PnlBottom.Visible = False
        End If

        TitleBar.Text = Me.Text

        'TEMA SCURO
        If fMain.DarkColors Then
            Me.BackColor = Color.DodgerBlue
            PnlMain.BackColor = Color.FromArgb(50, 50, 50)

            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.SaveWhite

            ' In the dark theme, the OK/Cancel flat colors follow TlpMain, so hovering or pressing
            ' adds no highlight.
            BtnCancel.FlatAppearance.BorderColor = TlpMain.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = TlpMain.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = TlpMain.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = TlpMain.BackColor
            BtnOk.FlatAppearance.BorderColor = TlpMain.BackColor
            BtnOk.FlatAppearance.CheckedBackColor = TlpMain.BackColor
            BtnOk.FlatAppearance.MouseDownBackColor = TlpMain.BackColor
            BtnOk.FlatAppearance.MouseOverBackColor = TlpMain.BackColor

            PnlSeparator1.BackColor = Color.FromArgb(60, 60, 60)
            PnlSeparator2.BackColor = Color.FromArgb(60, 60, 60)
            PnlSeparator3.BackColor = Color.FromArgb(60, 60, 60)
            PnlSeparatorBottom.BackColor = Color.FromArgb(60, 60, 60)

            DataGridCurrent.BackgroundColor = PnlMain.BackColor
            DataGridCurrent.GridColor = PnlMain.BackColor
            TxbSearch.BackColor = PnlMain.BackColor
            PnlSearch1.BackColor = PnlMain.BackColor
            PnlSearchIcon.BackColor = PnlMain.BackColor
            TxbTemporaryItem.BackColor = PnlMain.BackColor
            PnlTemporaryItem1.BackColor = PnlMain.BackColor

            ' These lines use Me.BackColor after it was set to DodgerBlue above, so they must stay
            ' after that assignment.
            BtnCustomers.FlatAppearance.BorderColor = Me.BackColor
            BtnSuppliers.FlatAppearance.BorderColor = Me.BackColor
        End If

    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        'Effetto di fade-in
        While Me.Opacity < 1
            ' There are 100 steps of 0.01 from the opacity of 0 set in Form_Load, each with a
            ' repaint, and all of them block the UI thread.
            Me.Opacity = Me.Opacity + 0.01
            Me.Refresh()
        End While

        'Riempimento della tabella
        Me.TlpMain.Visible = True
        FillRecords()

        ' With an empty list, focus goes to the free-text field, which is the only way to confirm
        ' a selection.
        If CurrentBindingSource.Count > 0 Then
            TxbSearch.Focus()
            Exit Sub
        End If
        TxbTemporaryItem.Focus()

    End Sub
    'Naviga al primo elemento
    Private Sub BtnFirst_Click(sender As Object, e As EventArgs) Handles BtnFirst.Click
        MoveFirstRecord()
    End Sub
    'Naviga all'ultimo elemento
    Private Sub BtnLast_Click(sender As Object, e As EventArgs) Handles BtnLast.Click
        MoveLastRecord()
    End Sub
    'Naviga al prossimo elemento
    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        MoveNexRecord()
    End Sub
    'Naviga al precedente elemento
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        MoveBackRecord()
    End Sub
    'In modalita a selezione seleziona il record
    'In modalita archvio consente la modifica, se l'utente attivo e' abilitato alla modifica
    Private Sub DataGridCurrent_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridCurrent.CellDoubleClick
        If openMode = MODE_SELECTION Then
            ' Clearing the free text makes the current row the only basis for the OK check in
            ' FormClosing.
            TxbTemporaryItem.Text = String.Empty
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then
                'Entra in modalita' modifica
                ModifyRecord()

            End If
        End If
    End Sub
    'Aggiunge un nuovo elemento all'archivio
    Private Sub BtnAddModify_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click, BtnModify.Click
        'Gestisce l'aggiunta o modifica record
        If sender Is BtnAdd Then
            AddRecord()
        Else
            ModifyRecord()
        End If
    End Sub
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        Me.PnlConfirmDelete.Visible = True
    End Sub
    'Gestisce l'uscita dal fuco del pulsante elimina in modo da chiudere il pulsante conferma eliminazione
    'Solo se l'uscita dal fuoco non e' dovuta al click sul pulsante conferma eliminazione
    Private Sub BtnDelete_Leave(sender As Object, e As EventArgs) Handles BtnDelete.Leave
        ' The confirm panel stays open when focus moved to the confirm button itself, so its click
        ' can still run.
        If Not Me.ActiveControl Is BtnConfirmDelete Then
            Me.PnlConfirmDelete.Visible = False
        End If
    End Sub
    'SALVATAGGIO DELLE MODIFICHE
    'Salva tutte le modifiche 
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Save()
    End Sub
    'Aggiorna lo stato della lista di record ogni volta che cambia l'elemento corrente o cambia l'elenco
    Private Sub CurrentBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles CurrentBindingSource.CurrentChanged
        UpdateRecordList()
    End Sub
    Private Sub CurrentBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles CurrentBindingSource.ListChanged
        UpdateRecordList()
    End Sub
    'Conferma eliminazione
    Private Sub BtnConfirmDelete_Click(sender As Object, e As EventArgs) Handles BtnConfirmDelete.Click
        ' Position is -1 when there is no current row, and then nothing is deleted.
        If CurrentBindingSource.Position >= 0 Then
            Dim id As Integer
            id = CType(CurrentBindingSource.Current, DataRowView)("ID")
            DeleteRecord(id)
        End If

        Me.PnlConfirmDelete.Visible = False
    End Sub
    'Colore icona campo ricerca
    Private Sub TxbSearch_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        Me.PnlSearchIcon.Visible = False

    End Sub
    Private Sub TxbSearch_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        If TxbSearch.Text = String.Empty Then
            Me.PnlSearchIcon.Visible = True
        End If

    End Sub
    Private Sub PnlSearchIcon_Click(sender As Object, e As EventArgs) Handles PnlSearchIcon.Click
        Me.TxbSearch.Focus()
    End Sub
    'Filtro elenco in base al contenuto del campo testo di ricerca
    Private Sub TxbSearch_TextChanged(sender As Object, e As EventArgs) Handles TxbSearch.TextChanged
        SetFilter(TxbSearch.Text)
    End Sub
    'Aumenta l'ampiezza dei pulsanti ok e annulla quando il cursore vi passa sopra
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnOk.MouseEnter, BtnCancel.MouseEnter
        If sender Is BtnOk Then
            LblOk.Visible = True
        Else
            LblCancel.Visible = True
        End If

        Dim btn As Button
        btn = sender
        ' Starting from 50, the button grows 15 pixels in each dimension up to 65. MouseLeave
        ' shrinks it back to 50.
        While btn.Height < 65
            btn.Height += 1
            btn.Width += 1
            btn.Refresh()
        End While

    End Sub
    'Resetta l'ampiezza dei pulsanti ok e annulla quando il cursore esce dal pulsante
    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnOk.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnOk Then
            LblOk.Visible = False
        Else
            LblCancel.Visible = False
        End If
        Dim btn As Button = sender
        While btn.Height > 50
            btn.Height -= 1
            btn.Width -= 1
            btn.Refresh()
        End While

    End Sub

    'FUNZIONI DI USO COMUNE
    'Aggiorna lo stato della bara di navigazione(lo stato dei pulsanti e l label numero riga)
    Private Sub UpdateRecordList()
        Dim currentLine As String

        If CurrentBindingSource.Count > 0 Then
            BtnModify.Enabled = True
            BtnDelete.Enabled = True

            ' With rows but no current position, the label reads "0 of N" and edit and delete are
            ' disabled. With Position 4 and Count 12, it reads "5 of 12" in the translated form.
            currentLine = "0"

            If CurrentBindingSource.Position >= 0 Then
                currentLine = (CurrentBindingSource.Position + 1).ToString
                BtnFirst.Enabled = True
                BtnLast.Enabled = True
                BtnNext.Enabled = True
                BtnBack.Enabled = True
            Else
                BtnModify.Enabled = False
                BtnDelete.Enabled = False
            End If

            currentLine = currentLine & GlobalMessages.Translate(" di ") & CurrentBindingSource.Count

            LblNumRecords.Text = currentLine
        Else
            LblNumRecords.Text = GlobalMessages.Translate(" Lista vuota ")
            BtnFirst.Enabled = False
            BtnLast.Enabled = False
            BtnNext.Enabled = False
            BtnBack.Enabled = False

            BtnModify.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

    Private Sub BtnReport_Click(sender As Object, e As EventArgs) Handles BtnReport.Click
        Dim rm As New ReportManagement
        rm.DataGrid = DataGridCurrent
        ' Archive 0 is titled as customers, and any other value as suppliers.
        If currentArchive = 0 Then
            rm.Title = GlobalMessages.Translate("Archivio Clienti")
        Else
            rm.Title = GlobalMessages.Translate("Archivio Fornitori")
        End If

        rm.Preview()
    End Sub

    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Dim rm As New ReportManagement
        rm.DataGrid = DataGridCurrent
        If currentArchive = 0 Then
            rm.Title = GlobalMessages.Translate("Archivio Clienti")
        Else
            rm.Title = GlobalMessages.Translate("Archivio Fornitori")
        End If

        rm.ExportToFile()
    End Sub

    'Attiva la tastiera virtuale
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter, TxbTemporaryItem.Enter
        KeyboardManager.OpenVirtualKeyboard()
    End Sub
    'Disattiva la tastiera virtuale
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave, TxbTemporaryItem.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    'PROPRIETA' PUBBLICHE
    'Gestisce la visualizzazione della maschera in modalita a selezione
    Public Property OpenInSelectionMode() As Boolean
        Get
            If openMode = MODE_SELECTION Then
                OpenInSelectionMode = True
            Else
                OpenInSelectionMode = False
            End If
        End Get
        Set(ByVal value As Boolean)
            If value = True Then
                openMode = MODE_SELECTION
            Else
                openMode = MODE_ARCHIVE
            End If
        End Set
    End Property

    'Indica il record che deve essere impostato come corrente al momento dell'apertura della maschera
    Public Property CurrentId() As Integer
        Get
            Return openId
        End Get
        Set(ByVal value As Integer)
            openId = value
        End Set
    End Property

    ' Indica l'archivio correntemente visualizzato
    Public Property SelectedArchive() As Integer
        Get
            Return currentArchive
        End Get
        Set(ByVal value As Integer)
            currentArchive = value
        End Set
    End Property

    'GESTISCE LA CONCLUSIONE DELLA MASCHERA
    'Solo nella modalita a selezione verifica la presenza di righe selezionate
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.DialogResult = DialogResult.OK
        ' Under Mono setting DialogResult already runs the closing check, which puts it back to None
        ' on a refusal; Close would then shut the dialog past the check.
        If Me.DialogResult = DialogResult.OK Then Me.Close()
    End Sub
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click, BtnClose.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        'Verifica azione non annullata
        If Me.openMode = MODE_SELECTION And Me.DialogResult = DialogResult.OK And Me.CurrentBindingSource.Position < 0 And TxbTemporaryItem.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "}) = String.Empty Then
            e.Cancel = True
            Beep()
            Exit Sub
        End If
        '/verifica azione non annullata

        'Verifica modiche non salvate
        If notSaved Then
            ' Cancel leaves notSaved set, so the check below keeps the form open. No discards the
            ' pending changes only for this close.
            Select Case MsgBox(GlobalMessages.Translate("L'archivio contiene modifiche non salvate. Salvare le modifiche?"), MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    Save()
                Case MsgBoxResult.No
                    'Ingore change
                    Me.notSaved = False
            End Select
        End If
        '/Verifica modiche non salvate

        If notSaved Then
            e.Cancel = True
            Exit Sub
        End If

        'Effetto di fade-out
        Me.TlpMain.Visible = False
        ' The fade-out runs only after every check has passed, so a refused close leaves the form
        ' fully visible.
        While Me.Opacity > 0
            Me.Opacity = Me.Opacity - 0.01
            Me.Refresh()
        End While
        '/Effetto di fade-out

    End Sub

    'FUNZIONI GESTIONALI DEL COMPONENTE (RIEMPIMENTO/AGGIORNAMENTO LISTA)
    'Riempe la lista di record
    Private Sub FillRecords()
        Try
            ' ClearBeforeFill is True, so every Fill replaces the whole Customers table and drops
            ' any unsaved added, edited or deleted rows. SetArchiveMode sets the whole filter
            ' (agency, customer/supplier and search), so the record below is looked up in the list
            ' shown.
            SetArchiveMode()

            Me.CurrentTableAdapter.Fill(Me.DataSetMain.Customers)

            ' An openId of 0 or less means no record is preselected. An ID not found under the
            ' filter leaves the position unchanged.
            If openId > 0 Then
                'Imposta come corrente il record richiesto
                Dim index As Integer
                index = CurrentBindingSource.Find("ID", openId)
                If index >= 0 Then
                    CurrentBindingSource.Position = index
                End If
            End If

        Catch ex As Exception
            UtilityFunctions.WriteLog(ex)
        End Try
    End Sub

    Private Sub UpdateRecords()
        Try
            ' Validate and EndEdit push the pending control edits and commit the current row
            ' before Update sends the added, modified and deleted rows. A failure is only shown to
            ' the user.
            Me.Validate()
            Me.CurrentBindingSource.EndEdit()
            Me.CurrentTableAdapter.Update(Me.DataSetMain.Customers)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'GESTIONE NAVIGAZIONE LISTA DI RECORD

    Private Sub MoveFirstRecord()
        Me.CurrentBindingSource.MoveFirst()
    End Sub

    Private Sub MoveLastRecord()
        Me.CurrentBindingSource.MoveLast()
    End Sub

    Private Sub MoveNexRecord()
        Me.CurrentBindingSource.MoveNext()
    End Sub

    Private Sub MoveBackRecord()
        Me.CurrentBindingSource.MovePrevious()
    End Sub

    'AGGIUNTA ELEMENTO
    Private Sub AddRecord()
        'Visualizza la maschera per l'inserimento in modalita aggiunta
        Dim input As New FormCustomer
        input.TxbCode.Text = String.Empty
        input.TxbName.Text = String.Empty
        input.TxbAddress.Text = String.Empty
        input.TxbCity.Text = String.Empty
        input.TxbVat.Text = String.Empty

        input.ShowDialog()

        If input.DialogResult = DialogResult.OK Then
            ' Clearing the search resets the filter through TextChanged, so a new row that does
            ' not match the old search text stays visible after the commit.
            TxbSearch.Text = String.Empty

            Dim row As DataRowView
            row = Me.CurrentBindingSource.AddNew()
            row("Code") = input.TxbCode.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
            row("Name") = input.TxbName.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
            row("Address") = input.TxbAddress.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
            row("City") = input.TxbCity.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
            row("Vat") = input.TxbVat.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
            ' C/S and Agency take the current archive and agency so the row falls inside the
            ' filter SetFilter builds.
            row("C/S") = Me.currentArchive
            row("Agency") = fMain.Agency
            Me.notSaved = True
            Me.BtnSave.Enabled = True

            Me.Validate()
            ' Mono's AddNew leaves the position on the old row, so the new row itself is ended.
            row.EndEdit()

        End If

    End Sub

    'MODIFICA ELEMENTO
    Private Sub ModifyRecord()
        If Me.CurrentBindingSource.Position >= 0 Then
            Dim row As DataRowView

            row = CurrentBindingSource.Current

            Dim input = New FormCustomer

            input.TxbCode.Text = row("Code").ToString
            input.TxbName.Text = row("Name").ToString
            input.TxbAddress.Text = row("Address").ToString
            input.TxbCity.Text = row("City").ToString
            input.TxbVat.Text = row("Vat").ToString

            input.ShowDialog()

            If input.DialogResult = DialogResult.OK Then
                row("Code") = input.TxbCode.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
                row("Name") = input.TxbName.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
                row("Address") = input.TxbAddress.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
                row("City") = input.TxbCity.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
                row("Vat") = input.TxbVat.Text.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})
                ' Editing also rewrites C/S and Agency, so a row listed as a customer because C/S
                ' was NULL is stored as 0.
                row("C/S") = Me.currentArchive
                row("Agency") = fMain.Agency

                Me.notSaved = True
                Me.BtnSave.Enabled = True

                Me.Validate()
                Me.CurrentBindingSource.EndEdit()
            End If
        End If
    End Sub

    Private Sub DeleteRecord(ByVal id As Integer)
        Dim ind As Integer

        ind = CurrentBindingSource.Find("ID", id)

        If ind >= 0 Then
            ' A removed row is only marked on the table. The deletion reaches the database at the
            ' next Save.
            CurrentBindingSource.RemoveAt(ind)
            Me.notSaved = True
            Me.BtnSave.Enabled = True
        End If

    End Sub

    'Salva tutte le modifiche
    Private Sub Save()
        ' UpdateRecords catches its own errors, so the cursor is always restored.
        Me.Cursor = Cursors.WaitCursor

        UpdateRecords()
        Me.notSaved = Me.DataSetMain.Customers.GetChanges() IsNot Nothing
        Me.BtnSave.Enabled = Me.notSaved

        Me.Cursor = Cursors.Default
    End Sub

    'FUNZIONI DI RICERCA
    'Imposta il filtro sull'elenco dei record in base all'archvio corrente
    Private Sub SetFilter(ByVal value As String)
        Dim filt As String

        filt = UtilityFunctions.AgencyFilter

        'Filtro archivio
        If currentArchive = 0 Then
            'Archvio clienti
            filt = filt & " AND (([C/S] = " & 0 & ") OR ([C/S] IS NULL))"
        Else
            'Archivio fornitori
            filt = filt & " AND ([C/S] = " & currentArchive & ")"
        End If
        '/Filtro archvio

        'Filtro ricerca testo
        Dim searchText As String
        searchText = value.TrimStart(New Char() {" "}).TrimEnd(New Char() {" "})

        If searchText <> String.Empty Then
            Dim likeText As String = EscapeLikeValue(searchText)
            ' This is a prefix match on Code, Name, City and Vat, but not on Address. For example,
            ' "ro" gives Code LIKE 'ro%' and so on.
            filt = filt & " AND ((Code LIKE '" & likeText & "%') OR (Name LIKE '" & likeText & "%') OR (City LIKE '" & likeText & "%') OR (Vat LIKE '" & likeText & "%'))"
        End If

        ' Reassigning an identical filter would still refresh the list and raise ListChanged, so
        ' it is skipped.
        If filt <> CurrentBindingSource.Filter Then
            CurrentBindingSource.Filter = filt
        End If

    End Sub

    'FUNZIONI PER LA GESTIONE DEL CAMBIO AREA (PASSA DA ARCHVIO CLIENTI A FORNITORI)

    'Imposta il filtro per la visualizzazione dell'archivio coerentente con la scelta
    'dell'utente (archivio Clienti / archvio Fornitori)
    Private Sub BtnC_S_Click(sender As Object, e As EventArgs) Handles BtnCustomers.Click, BtnSuppliers.Click
        If sender Is BtnCustomers Then
            currentArchive = 0
        Else
            currentArchive = 1
        End If
        SetArchiveMode()

    End Sub

    ''' <summary>
    ''' This does not refresh the filter. It takes effect when SetArchiveMode runs, at Shown or on
    ''' the next archive switch.
    ''' </summary>
    Public Sub ShowOnly(ByVal archive As Integer)
        Me.currentArchive = archive
        BtnCustomers.Visible = False
        BtnSuppliers.Visible = False
    End Sub

    Private Sub SetArchiveMode()
        'Imposta lo stato della maschera per la corrente gestione dell'archvio
        If currentArchive = 0 Then
            ' The selected archive button takes the form's back color, which the dark theme
            ' changes to DodgerBlue.
            Me.BtnCustomers.BackColor = Me.BackColor
            Me.BtnSuppliers.BackColor = Me.TlpMain.BackColor
            Me.BtnCustomers.ForeColor = Color.White
            Me.BtnSuppliers.ForeColor = Color.DarkGray
        Else
            Me.BtnSuppliers.BackColor = Me.BackColor
            Me.BtnCustomers.BackColor = Me.TlpMain.BackColor
            Me.BtnSuppliers.ForeColor = Color.White
            Me.BtnCustomers.ForeColor = Color.DarkGray
        End If

        SetFilter(Me.TxbSearch.Text)

    End Sub

    'FUNZIONI PER IL DIALOGO CON ALTRI COMPONENTI
    'Carica il cliente con l'id indicato e la restituisce all'utente
    Public Function LoadCustomer(ByVal id As Integer) As DataRowView
        ' This returns Nothing for an id of 0 or less, an id not found under the agency filter, or
        ' any error, which is swallowed.
        LoadCustomer = Nothing
        If id > 0 Then
            Try
                ' Calling this replaces the table and the form's filter, losing unsaved changes
                ' and the archive and search filters.
                CurrentBindingSource.Filter = UtilityFunctions.AgencyFilter
                CurrentTableAdapter.Fill(Me.DataSetMain.Customers)

                Dim pos As Integer
                'Seleziona il record corrente
                pos = CurrentBindingSource.Find("ID", id)
                If pos >= 0 Then
                    LoadCustomer = CurrentBindingSource(pos)
                End If
                '/Seleziona il record corrente
            Catch ex As Exception

            End Try
        End If
    End Function

    'Resituisce l'id del Cliente/Fornitore alla posizione specificata
    Public Function IdByPosition(ByVal index As Integer) As Integer
        ' This returns 0 for a negative index, an index beyond the list, or an error. Positions
        ' count both archives, under the agency filter only.
        IdByPosition = 0
        If index >= 0 Then
            Try
                CurrentBindingSource.Filter = UtilityFunctions.AgencyFilter
                CurrentTableAdapter.Fill(Me.DataSetMain.Customers)

                If index < CurrentBindingSource.Count Then
                    IdByPosition = CType(Me.CurrentBindingSource(index), DataRowView)("ID")
                End If

            Catch ex As Exception

            End Try
        End If
    End Function

    'Restituisce il numero massimo di posizioni nell'elenco
    Public Function MaxRecords() As Integer
        ' This has no error handling, unlike the two functions above. The valid indexes for
        ' IdByPosition are 0 to MaxRecords - 1.
        CurrentBindingSource.Filter = UtilityFunctions.AgencyFilter
        CurrentTableAdapter.Fill(Me.DataSetMain.Customers)

        MaxRecords = CurrentBindingSource.Count
    End Function

End Class
