''' <summary>
''' Shows the current agency's package records in a grid. It works either as an archive to browse
''' and edit or, when OpenInSelectionMode is set before the form loads, as a picker that closes with
''' OK on a chosen row or a typed temporary item. Load sets up permissions, colours, the target-mode
''' lookup and the saved column layout; Shown fades the form in, then FillRecords loads products and
''' packages and moves to CurrentId. Adds, edits and deletes stay in DataSetMain until Save writes
''' them, notSaved tracks that pending state and FormClosing prompts on it. Closing stores the
''' column layout and fades out, and the public functions let other forms reload the table to read
''' one package, an ID or a count.
''' </summary>
Public Class FormPackages

    'MODALITÀ FORM
    Private Const MODE_ARCHIVE As Integer = 0
    Private Const MODE_SELECTION As Integer = 1

    'VARIABILI INTERNE
    Private notSaved As Boolean                                             'indica che l'utente ha apportato modifiche non salvate
    Private openMode As Integer                                             'indica la modalità di apertura del form
    ''' <summary>
    ''' Set from the default FormMain instance in Load and read afterwards for permissions, dark
    ''' colours, decimals and the agency stamped on saved rows, so nothing that uses it may run
    ''' before Load.
    ''' </summary>
    Private fMain As FormMain
    ''' <summary>
    ''' Target row ID from CurrentId; FillRecords only looks it up when it is above zero, so it must
    ''' be set before the form is shown.
    ''' </summary>
    Private openId As Integer

    'EVENTO LOAD
    ' carica le impostazioni per il form principale e il datagridview
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load

        'Variazione dell'Opacità dell'interfaccia
        Me.Opacity = 0.00                         'imposta Form trasparente
        TlpMain.Visible = False

        'reperimento del form principale
        fMain = FormMain

        'stabilisce le proprietà di modifica visibile
        If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then
            ' Editing controls appear only for administrators or users with edit rights; the
            ' double-click and DataError handlers test the same pair of flags again.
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

        'nasconde la sezione temporanea se il form è in modalità ARCHIVE
        If openMode = MODE_SELECTION Then
            ' The bottom panel with the temporary item box and OK/Cancel is only needed when
            ' picking a package, so archive mode hides it.
            PnlBottom.Visible = True
            Me.Text = GlobalMessages.Translate("Selezione Imballo")
        Else
            PnlBottom.Visible = False
        End If
        ' Copied after the possible retitle so the custom title bar matches, and the report and
        ' export buttons reuse the same text as their title.
        TitleBar.Text = Me.Text

        'SETUP ADDIZIONALE PER LA MODALITÀ NOTTURNA
        If fMain.DarkColors Then
            ' Dark mode repaints the panels, separators, grid and text boxes and makes every
            ' flat-appearance state of OK and Cancel match the layout background so the buttons
            ' show no frame or hover colour.
            Me.BackColor = Color.DodgerBlue
            PnlMain.BackColor = Color.FromArgb(50, 50, 50)
            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.SaveWhite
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
        End If

        'IMPOSTAZIONE DEI FORMATI NUMERICI
        ColumnTare.DefaultCellStyle.Format = "N" & fMain.CurrentDecimals

        'RIEMPIMENTO DELLA COLONNA TARGET
        'crea la tabella per l'associazione ID->values
        Dim data As New DataSet
        ' Builds a two-column ID/VALUES table so the TargetMode combo column can turn the stored
        ' integer unit code into the text label shown in each cell.
        data.Tables.Add(ColumnTargetMode.Name)
        data.Tables(ColumnTargetMode.Name).Columns.Add("ID", Type.GetType("System.Int32"))
        data.Tables(ColumnTargetMode.Name).Columns.Add("VALUES", Type.GetType("System.String"))
        ' Two-element array reused for each row: slot 0 takes the unit constant, slot 1 its label.
        Dim myCellValues(1) As Object
        myCellValues(0) = GlobalConstants.UM.GR
        myCellValues(1) = "GR"                                                                                       'Grammi
        data.Tables(ColumnTargetMode.Name).Rows.Add(myCellValues)
        myCellValues(0) = GlobalConstants.UM.KG
        myCellValues(1) = "KG"                                                                                       'Kilogrammi
        data.Tables(ColumnTargetMode.Name).Rows.Add(myCellValues)
        myCellValues(0) = GlobalConstants.UM.PCS
        myCellValues(1) = "PCS"                                                                                       'Pezzi
        data.Tables(ColumnTargetMode.Name).Rows.Add(myCellValues)
        'assegna la tabella appena creata alla colonna della grid
        ColumnTargetMode.DataSource = data.Tables(ColumnTargetMode.Name)
        ColumnTargetMode.DisplayMember = "VALUES"
        ColumnTargetMode.ValueMember = "ID"

        'MEMORIA DEL DIFFERENTE DIMENSIONAMENTO DELLE COLONNE
        'carica le impostazioni salvate nella griglia
        For I As Integer = 0 To My.Settings.PackagesColumnSizes_Local.Count - 1
            If I < DataGridCurrent.ColumnCount Then 'Nota: se il numero di colonne è diminuito, settings non verrà aggiornato!
                ' Widths are saved one per column in column order; non-numeric entries are skipped
                ' and the designer width stays.
                Dim val As String = My.Settings.PackagesColumnSizes_Local.Item(I)
                If IsNumeric(val) Then DataGridCurrent.Columns(I).Width = CInt(val)
            End If
        Next
        'carica l'ordine impostato dall'utente
        For I As Integer = 0 To My.Settings.PackagesColumnIndex_Local.Count - 1
            ' Each saved entry holds the display index of the column at that position, so
            ' IndexOf(I) finds the column that should show at position I. Example: saved
            ' "2","0","1" gives column 1 display 0, column 2 display 1 and column 0 display 2,
            ' assigned in ascending order.
            Dim currentIndex As Integer = My.Settings.PackagesColumnIndex_Local.IndexOf(I.ToString)
            If currentIndex >= 0 And currentIndex < DataGridCurrent.ColumnCount Then
                DataGridCurrent.Columns(currentIndex).DisplayIndex = I
            End If
        Next

    End Sub

    '*************************************************************************
    '* NAVIGAZIONE RECORD ( PULSANTI )
    '*************************************************************************
    Private Sub BtnFirst_Click(sender As Object, e As EventArgs) Handles BtnFirst.Click
        MoveFirstRecord()
    End Sub
    Private Sub BtnLast_Click(sender As Object, e As EventArgs) Handles BtnLast.Click
        MoveLastRecord()
    End Sub
    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        MoveNexRecord()
    End Sub
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        MoveBackRecord()
    End Sub

    '*************************************************************************
    '* GESTIONE GRIDVIEW CLICK E DOPPI CLICK
    '*************************************************************************
    'Gestione doppi click
    Private Sub DataGridCurrent_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridCurrent.CellDoubleClick
        ' In selection mode a double-click picks the row under the cursor: the typed temporary
        ' item is cleared and the form closes with OK, and the closing check passes because a row
        ' is current.
        If openMode = MODE_SELECTION Then
            TxbTemporaryItem.Text = String.Empty
            DialogResult = DialogResult.OK
            Close()
        Else
            ' Archive mode opens the edit dialog on double-click only for users allowed to edit,
            ' because a hidden Modify button alone would not stop the gesture.
            If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then ModifyRecord()
        End If
    End Sub
    'Gestione click 
    Private Sub BtnAddModify_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click, BtnModify.Click
        If sender Is BtnAdd Then                  'aggiunta nuovo record
            AddRecord()
        Else                                'modifica record
            ModifyRecord()
        End If
    End Sub

    '*************************************************************************
    '* CANCELLAZIONE RECORD GRIDVIEW
    '*************************************************************************
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        ' Delete is two-step: this only shows the confirmation panel, and the row is removed by
        ' the confirm button.
        PnlConfirmDelete.Visible = True
    End Sub
    Private Sub BtnDelete_Leave(sender As Object, e As EventArgs) Handles BtnDelete.Leave
        ' Focus leaving Delete hides the confirmation unless it moved to the confirm button
        ' itself, so clicking elsewhere cancels the pending delete.
        If Not Me.ActiveControl Is BtnConfirmDelete Then
            PnlConfirmDelete.Visible = False
        End If
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Save()
    End Sub

    '*************************************************************************
    '* GESTIONE EVENTI DATASOURCE
    '*************************************************************************
    'evento di variazione record corrente
    Private Sub CurrentBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles CurrentBindingSource.CurrentChanged
        UpdateRecordList()
    End Sub
    'evento modifca datasource
    Private Sub CurrentBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles CurrentBindingSource.ListChanged
        UpdateRecordList()
    End Sub

    '*************************************************************************
    '* GESTIONE RICERCA
    '*************************************************************************
    Private Sub BtnConfirmDelete_Click(sender As Object, e As EventArgs) Handles BtnConfirmDelete.Click
        ' Deletes by the ID of the current row rather than by position; with no current row
        ' (position -1) nothing is removed but the panel still closes.
        If CurrentBindingSource.Position >= 0 Then
            Dim currentId As Integer = CType(CurrentBindingSource.Current, DataRowView)("ID")
            DeleteRecord(currentId)
        End If
        PnlConfirmDelete.Visible = False
    End Sub
    Private Sub TxbSearch_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        PnlSearchIcon.Visible = False
    End Sub
    Private Sub TxbSearch_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        If TxbSearch.Text = String.Empty Then PnlSearchIcon.Visible = True
    End Sub
    Private Sub PnlSearchIcon_Click(sender As Object, e As EventArgs) Handles PnlSearchIcon.Click
        TxbSearch.Focus()
    End Sub
    Private Sub TxbSearch_TextChanged(sender As Object, e As EventArgs) Handles TxbSearch.TextChanged
        ' Every keystroke rebuilds the search filter; SetFilter skips the reassignment when the
        ' expression comes out unchanged.
        SetFilter(TxbSearch.Text)
    End Sub

    '*************************************************************************
    '* GESTIONE PANNELLO TEMPORANEO
    '*************************************************************************
    'Gestione variazione dimensione pulsanti aggiunta al temporaneo
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnCancel.MouseEnter, BtnOk.MouseEnter
        ' Shows the caption label of the hovered button, then grows it one pixel at a time in both
        ' width and height until it is 65 tall, repainting each step for a simple zoom animation.
        If sender Is BtnOk Then LblOk.Visible = True Else LblCancel.Visible = True
        Dim myButton As Button = sender
        While myButton.Height < 65
            myButton.Height += 1
            myButton.Width += 1
            myButton.Refresh()
        End While
    End Sub
    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnCancel.MouseLeave, BtnOk.MouseLeave
        If sender Is BtnOk Then LblOk.Visible = False Else LblCancel.Visible = False
        Dim myButton As Button = sender
        ' Reverse of the hover growth: shrinks the button one pixel per step until it is back to
        ' 50 tall and hides its label.
        While myButton.Height > 50
            myButton.Height -= 1
            myButton.Width -= 1
            myButton.Refresh()
        End While
    End Sub

    '*************************************************************************
    '* GIESTIONE INTERFACCIA GRAFICA E NAVIGAZIONE RECORD
    '*************************************************************************
    'Esegue l'update della label e delle abilitazioni dei pulsanti
    Private Sub UpdateRecordList()
        ' Runs on every position or list change of the binding source, so the counter and button
        ' states follow navigation, filtering, adds and deletes.
        If CurrentBindingSource.Count > 0 Then
            BtnModify.Enabled = True
            BtnDelete.Enabled = True
            Dim recordNumStr As String = "0"
            ' Example: position 2 in a list of 7 shows "3 di 7" (translated); position -1 with
            ' rows present shows "0 di 7", disables Modify and Delete and leaves the navigation
            ' buttons as they were.
            If CurrentBindingSource.Position >= 0 Then
                recordNumStr = (CurrentBindingSource.Position + 1).ToString
                BtnFirst.Enabled = True
                BtnLast.Enabled = True
                BtnNext.Enabled = True
                BtnBack.Enabled = True
            Else
                BtnModify.Enabled = False
                BtnDelete.Enabled = False
            End If
            recordNumStr &= GlobalMessages.Translate(" di ") & CurrentBindingSource.Count
            LblNumRecords.Text = recordNumStr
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
    Private Sub DataGridCurrent_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridCurrent.DataError
        ' Only the two product columns are handled: a package whose ProductId has no matching
        ' product row cannot be shown by those lookups and raises this error.
        If e.ColumnIndex = ColumnProductCode.Index Or e.ColumnIndex = ColumnProductName.Index Then
            ' Cancels the failing operation for these columns, and the code below repairs the
            ' value.
            e.Cancel = True
            Dim objValue As Object = DataGridCurrent.Item(e.ColumnIndex, e.RowIndex).Value
            If objValue IsNot Nothing AndAlso IsNumeric(objValue) Then
                ' An unknown numeric product ID is reset to 0, which FillRecords guarantees exists
                ' as the "<nessuno>" placeholder product.
                If ProductsBindingSource.Find("ID", objValue) < 0 Then
                    DataGridCurrent.Item(e.ColumnIndex, e.RowIndex).Value = 0
                    ' The reset counts as an unsaved change only for users who can save, so a
                    ' read-only user is not blocked by the save prompt on closing.
                    If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then notSaved = True
                End If
            End If
        End If
    End Sub

    '*************************************************************************
    '* GESTIONE REPORT
    '*************************************************************************
    'frontend di report
    Private Sub BtnReport_Click(sender As Object, e As EventArgs) Handles BtnReport.Click
        ' Report and export both hand the live grid and the window title to ReportManagement, so
        ' the output follows the current filter, column order and formats.
        Dim t As New ReportManagement
        t.DataGrid = DataGridCurrent
        t.Title = Me.Text
        t.Preview()
    End Sub
    'frontend di export
    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Dim t As New ReportManagement
        t.DataGrid = DataGridCurrent
        t.Title = Me.Text
        t.ExportToFile()
    End Sub

    '*************************************************************************
    '* GESTIONE TASTIERA VIRTUALE
    '*************************************************************************
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter, TxbTemporaryItem.Enter
        KeyboardManager.OpenVirtualKeyboard()
    End Sub
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave, TxbTemporaryItem.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    '*************************************************************************
    '* GIESTIONE SCELTE PANNELLO TEMPORANEO
    '*************************************************************************
    Public Property OpenInSelectionMode() As Boolean
        Get
            ' Reads openMode back as a boolean; any value other than MODE_SELECTION reports
            ' archive mode.
            If openMode = MODE_SELECTION Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            ' Must be set before the form loads, because Load reads openMode to decide the bottom
            ' panel and the title.
            If value Then
                openMode = MODE_SELECTION
            Else
                openMode = MODE_ARCHIVE
            End If
        End Set
    End Property
    Public Property CurrentId() As Integer
        Get
            Return openId
        End Get
        Set(value As Integer)
            openId = value
        End Set
    End Property
    'GESTIONE SELEZIONE PANNELLO
    'gestione bottone ok
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        DialogResult = DialogResult.OK
        ' Under Mono setting DialogResult already runs the closing check, which puts it back to None
        ' on a refusal; Close would then shut the dialog past the check.
        If DialogResult = DialogResult.OK Then Close()
    End Sub
    'gestione bottone annullamento uscita immediata
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click, BtnClose.Click
        ' Cancel, and the title bar's close button through the same handler, close right away with
        ' Cancel, which skips the selection check in FormClosing.
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    '*************************************************************************
    '* GESTIONE SCELTE PANNELLO TEMPORANEO ALLA CHIUSURA
    '*************************************************************************
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        'GESTIONE PANNELLO TEMPORANEO FORZATO
        If openMode = MODE_SELECTION And DialogResult = Windows.Forms.DialogResult.OK And CurrentBindingSource.Position < 0 And TxbTemporaryItem.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" ")) = String.Empty Then
            ' In selection mode an OK close needs either a current row or a temporary item that is
            ' not blank after trimming spaces; otherwise the close is refused with a beep and the
            ' form stays open.
            e.Cancel = True
            Beep()
        Else

            'AVVISO CHIUSURA CON MODIFICHE NON SALVATE E SALVATAGGIO MODIFICHE
            If notSaved Then
                ' Yes saves and No drops the unsaved flag; Cancel, or a save that leaves changes
                ' pending, keeps notSaved set, so the check below refuses the close.
                Dim ans As MsgBoxResult = MsgBox(GlobalMessages.Translate("L'archivio contiene modifiche non salvate. Salvare le modifiche?"), MsgBoxStyle.YesNoCancel)
                ' Choosing No only clears the flag, so the pending dataset changes are not written
                ' to the database.
                If ans = MsgBoxResult.Yes Then Save() Else If ans = MsgBoxResult.No Then notSaved = False
            End If
            'BLOCCO SULL'USCITA IMMEDIATA PER SALVARE
            If notSaved Then
                ' Keeping the form open lets the user save or retry; the layout is stored and the
                ' fade runs only on a close that goes through.
                e.Cancel = True

            Else

                'MEMORIZZAZIONE DELLE DIMENSIONI DEL DATAGRIED
                For I As Integer = 0 To DataGridCurrent.ColumnCount - 1
                    ' Overwrites existing entries in column order and appends new ones, so the
                    ' list ends with exactly one width per grid column once the surplus below is
                    ' trimmed.
                    If I < My.Settings.PackagesColumnSizes_Local.Count Then         'MODIFICA IN SCRITTURA
                        My.Settings.PackagesColumnSizes_Local.Item(I) = DataGridCurrent.Columns(I).Width.ToString
                    Else                                'MODIFICA IN AGGIUNTA
                        My.Settings.PackagesColumnSizes_Local.Add(DataGridCurrent.Columns(I).Width.ToString)
                    End If
                Next
                'toglie i parametri sovrabbondanti dalla lista delle settings
                While My.Settings.PackagesColumnSizes_Local.Count > DataGridCurrent.ColumnCount   'MODIFICA IN CANCELLAZIONE
                    ' Removes entries left from a grid that once had more columns, so Load never
                    ' reads widths for columns that no longer exist.
                    My.Settings.PackagesColumnSizes_Local.RemoveAt(My.Settings.PackagesColumnSizes_Local.Count - 1)
                End While

                'MEMORIZZAZIONE DELL'ORDINE COLONNE
                For I As Integer = 0 To DataGridCurrent.ColumnCount - 1
                    ' Stores each column's DisplayIndex at the column's own position, which is the
                    ' layout Load expects when it searches with IndexOf.
                    If I < My.Settings.PackagesColumnIndex_Local.Count Then
                        My.Settings.PackagesColumnIndex_Local.Item(I) = DataGridCurrent.Columns(I).DisplayIndex.ToString
                    Else
                        My.Settings.PackagesColumnIndex_Local.Add(DataGridCurrent.Columns(I).DisplayIndex.ToString)
                    End If
                Next
                'toglie i parametri sovrabbondanti dalla lista delle settings
                While My.Settings.PackagesColumnIndex_Local.Count > DataGridCurrent.ColumnCount
                    ' Same trimming as for widths, keeping the order list as long as the column
                    ' count.
                    My.Settings.PackagesColumnIndex_Local.RemoveAt(My.Settings.PackagesColumnIndex_Local.Count - 1)
                End While

                'INIZIO CHIUSURA
                TlpMain.Visible = False

                'Variazione dell'Opacità dell'interfaccia
                While Me.Opacity > 0.00
                    ' Fades out in 0.01 steps with a repaint each time, about a hundred steps,
                    ' mirroring the fade-in in Shown.
                    Me.Opacity -= 0.01
                    Me.Refresh()
                End While

            End If
        End If
    End Sub
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'Variazione dell'Opacità dell'interfaccia
        While Me.Opacity < 1.0
            ' Fades in from the zero opacity set in Load; the layout is shown and the data loaded
            ' only after the window is fully opaque.
            Me.Opacity += 0.01
            Me.Refresh()
        End While
        TlpMain.Visible = True

        'riempie i campi
        FillRecords()

        'imposta il focus
        If CurrentBindingSource.Count > 0 Then
            ' Focus goes to the search box when there are packages to filter, otherwise to the
            ' temporary item box as the only useful input.
            TxbSearch.Focus()
        Else
            TxbTemporaryItem.Focus()
        End If

    End Sub

    '*************************************************************************
    '* CARICAMENTO DATI RECORDS DAL DATABASE
    '*************************************************************************
    'FillRecords() - effettua il caricamento dei dati all'interno della tabella Packages
    Private Sub FillRecords()
        Try
            'aggionamento database interno
            ProductsTableAdapter.Fill(DataSetMain.Products)
            ' Adds a product row with ID 0 named "<nessuno>" when the database has none, so
            ' packages with no product (ProductId 0) still find a match in the product lookup
            ' columns.
            If ProductsBindingSource.Find("ID", 0) < 0 Then
                Dim currentRow As DataRowView = CType(ProductsBindingSource.AddNew, DataRowView)
                currentRow.Item("ID") = 0
                currentRow.Item("Name") = GlobalMessages.Translate("<nessuno>")
                Validate()
                ProductsBindingSource.EndEdit()
            End If

            'caricamento imballi
            CurrentBindingSource.Filter = UtilityFunctions.AgencyFilter
            ' The agency filter is applied before the fill, so the grid only ever lists the
            ' current agency's packages.
            CurrentTableAdapter.Fill(DataSetMain.Packages)

            'imposta la posizione sull'elemento richiesto
            If openId > 0 Then
                ' Moves to the requested package only when its ID is found under the current
                ' filter; a missing ID leaves the default position.
                Dim currentIndex As Integer = CurrentBindingSource.Find("ID", openId)
                If currentIndex >= 0 Then CurrentBindingSource.Position = currentIndex
            End If

        Catch ex As Exception
            UtilityFunctions.WriteLog(ex)
        End Try
    End Sub
    'aggiornamento database DB
    Public Sub UpdateRecords()
        Try
            ' Validate commits the value in the active cell editor and EndEdit commits the current
            ' row edit, so both reach the table before Update sends its pending inserts, updates
            ' and deletes.
            Me.Validate()
            CurrentBindingSource.EndEdit()
            CurrentTableAdapter.Update(DataSetMain.Packages)
        Catch ex As Exception
            ' Errors are shown but not rethrown; Save then finds the changes still pending and
            ' leaves notSaved set.
            MsgBox(ex.Message)
        End Try
    End Sub

    '*************************************************************************
    '* AGGIUNTA-MODIFICA-CANCELLAZIONE-NAVIGAZIONE (INTERNI)
    '* Riservato al manager per il differimento delle modifiche
    '*************************************************************************
    'navigatore
    Private Sub MoveFirstRecord()
        CurrentBindingSource.MoveFirst()
    End Sub
    Private Sub MoveLastRecord()
        CurrentBindingSource.MoveLast()
    End Sub
    Private Sub MoveNexRecord()
        CurrentBindingSource.MoveNext()
    End Sub
    Private Sub MoveBackRecord()
        CurrentBindingSource.MovePrevious()
    End Sub
    'aggiunta
    Private Sub AddRecord()

        ' Clears every field of the edit dialog first so it opens as a blank package with no
        ' product, the same defaults ModifyRecord starts from.
        Dim mImballo As New FormPackage
        mImballo.TxbCode.Text = String.Empty
        mImballo.TxbName.Text = String.Empty
        mImballo.NumTare.Value = 0
        mImballo.NumTarget.Value = 0
        ' Second entry of the target-mode list as default; the combo index is stored in the row
        ' plus one.
        mImballo.CmbTargetMode.SelectedIndex = 1
        mImballo.NumToleranceMin.Value = 0
        mImballo.NumToleranceMax.Value = 0
        mImballo.NumPercent.Value = 0
        mImballo.ProductId = 0
        mImballo.TxbProduct.Text = GlobalMessages.Translate("<nessuno>")
        mImballo.ShowDialog()

        If mImballo.DialogResult = Windows.Forms.DialogResult.OK Then

            ' Clearing the search text fires SetFilter, which drops back to the agency-only filter
            ' before the new row is added.
            TxbSearch.Text = String.Empty
            Dim currentRow As DataRowView = CType(CurrentBindingSource.AddNew, DataRowView)
            currentRow.Item("Code") = mImballo.TxbCode.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
            currentRow.Item("Name") = mImballo.TxbName.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
            currentRow.Item("Tare") = mImballo.NumTare.Value
            currentRow.Item("Target") = mImballo.NumTarget.Value                                'numerico
            ' The stored TargetMode is the combo index plus one; ModifyRecord subtracts one when
            ' loading, so index 0 is stored as 1.
            currentRow.Item("TargetMode") = mImballo.CmbTargetMode.SelectedIndex + 1            'in grammi,kg,pcs
            currentRow.Item("ToleranceMin") = mImballo.NumToleranceMin.Value                    'float
            currentRow.Item("ToleranceMax") = mImballo.NumToleranceMax.Value                    'float
            currentRow.Item("TolerPercent") = mImballo.NumPercent.Value                         'integer
            currentRow.Item("ProductId") = mImballo.ProductId                                   'integer
            currentRow.Item("Agency") = fMain.Agency
            ' The row only lives in DataSetMain; it reaches the database when Save runs, so the
            ' flag and the Save button mark it pending.
            notSaved = True
            BtnSave.Enabled = True
            Me.Validate()
            ' Mono's AddNew leaves the position on the old row, so the new row itself is ended.
            currentRow.EndEdit()
        End If
    End Sub
    'modifica
    Private Sub ModifyRecord()
        ' Does nothing without a current row; Modify is disabled in that state anyway, but a
        ' double-click can still call this.
        If CurrentBindingSource.Position >= 0 Then
            Dim currentRow As DataRowView = CurrentBindingSource.Current
            Dim mImballo As New FormPackage
            mImballo.TxbCode.Text = String.Empty
            mImballo.TxbName.Text = String.Empty
            mImballo.NumTare.Value = 0
            mImballo.NumTarget.Value = 0
            mImballo.CmbTargetMode.SelectedIndex = 1
            mImballo.NumToleranceMin.Value = 0
            mImballo.NumToleranceMax.Value = 0
            mImballo.NumPercent.Value = 0
            mImballo.ProductId = 0
            mImballo.TxbProduct.Text = GlobalMessages.Translate("<nessuno>")
            mImballo.TxbCode.Text = currentRow.Item("Code").ToString
            mImballo.TxbName.Text = currentRow.Item("Name").ToString
            Dim cellValue As Object = currentRow.Item("Tare")
            If cellValue IsNot System.DBNull.Value Then mImballo.NumTare.Value = CType(cellValue, Decimal)
            cellValue = currentRow.Item("Target")
            If cellValue IsNot System.DBNull.Value Then mImballo.NumTarget.Value = CType(cellValue, Decimal)
            cellValue = currentRow.Item("TargetMode")
            ' Converts the stored unit code back to a combo index, e.g. a stored 3 selects index
            ' 2; DBNull fields keep the defaults set above.
            If cellValue IsNot System.DBNull.Value Then mImballo.CmbTargetMode.SelectedIndex = CType(cellValue, Integer) - 1
            cellValue = currentRow.Item("ToleranceMin")
            If cellValue IsNot System.DBNull.Value Then mImballo.NumToleranceMin.Value = CType(cellValue, Decimal)
            cellValue = currentRow.Item("ToleranceMax")
            If cellValue IsNot System.DBNull.Value Then mImballo.NumToleranceMax.Value = CType(cellValue, Decimal)
            cellValue = currentRow.Item("TolerPercent")
            If cellValue IsNot System.DBNull.Value Then mImballo.NumPercent.Value = CType(cellValue, Decimal)
            cellValue = currentRow.Item("ProductId")
            If cellValue IsNot System.DBNull.Value Then
                ' Looks up the product by ID; when none is found the dialog keeps ProductId 0 and
                ' the "<nessuno>" text.
                Dim index As Integer = ProductsBindingSource.Find("ID", cellValue)
                If index >= 0 Then
                    Dim sourceRow As DataRowView = ProductsBindingSource.Item(index)
                    mImballo.ProductId = sourceRow.Item("ID")
                    ' The product text is the code, then a space only if both parts exist, then
                    ' the name: code "P01" and name "Box" give "P01 Box", an empty code gives just
                    ' "Box".
                    mImballo.TxbProduct.Text = sourceRow.Item("Code").ToString                              'messo prima della condizione successiva: aggiunge il codice
                    Dim nameStr As String = sourceRow.Item("Name").ToString
                    If nameStr <> String.Empty Then
                        If mImballo.TxbProduct.Text <> String.Empty Then mImballo.TxbProduct.Text &= " "    'un eventuale spazio di separzione
                        mImballo.TxbProduct.Text &= nameStr
                    End If
                End If
            End If

            ' Modal: the row is written back only after the dialog closes with OK, and Cancel
            ' leaves it untouched.
            mImballo.ShowDialog()

            If mImballo.DialogResult = Windows.Forms.DialogResult.OK Then
                currentRow.Item("Code") = mImballo.TxbCode.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
                currentRow.Item("Name") = mImballo.TxbName.Text.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
                currentRow.Item("Tare") = mImballo.NumTare.Value
                currentRow.Item("Target") = mImballo.NumTarget.Value            'numerico
                currentRow.Item("TargetMode") = mImballo.CmbTargetMode.SelectedIndex + 1            'in grammi,kg,pcs
                currentRow.Item("ToleranceMin") = mImballo.NumToleranceMin.Value        'float
                currentRow.Item("ToleranceMax") = mImballo.NumToleranceMax.Value        'float
                currentRow.Item("TolerPercent") = mImballo.NumPercent.Value          'integer
                currentRow.Item("ProductId") = mImballo.ProductId                'integer
                ' Writes back every field as AddRecord does, including stamping the row with the
                ' current agency.
                currentRow.Item("Agency") = fMain.Agency
                notSaved = True
                BtnSave.Enabled = True
                Me.Validate()
                CurrentBindingSource.EndEdit()
            End If
        End If
    End Sub
    'cancellazione record
    Private Sub DeleteRecord(id As Integer)
        ' Searches by ID over the binding source's current view, so a package hidden by the active
        ' filter is not found and nothing changes.
        Dim currentIndex As Integer = CurrentBindingSource.Find("ID", id)
        If currentIndex >= 0 Then
            ' Removing through the binding source leaves the deletion pending in the dataset; the
            ' database row goes only when Save runs Update.
            CurrentBindingSource.RemoveAt(currentIndex)
            notSaved = True
            BtnSave.Enabled = True
        End If
    End Sub
    'salvataggio delle modifiche al db
    Private Sub Save()
        Me.Cursor = Cursors.WaitCursor
        UpdateRecords()
        ' The flag and button are cleared only when the table has no pending changes left, so a
        ' failed update keeps both set for another try.
        If DataSetMain.Packages.GetChanges() Is Nothing Then
            notSaved = False
            BtnSave.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub
    'impostazione del filto di ricerca alla barra di ricerca
    Private Sub SetFilter(value As String)
        Dim strFilter As String = UtilityFunctions.AgencyFilter
        ' Only spaces are trimmed, so leading or trailing tabs stay part of the search.
        Dim searchString As String = value.TrimStart(CChar(" ")).TrimEnd(CChar(" "))
        'protegge apici e caratteri jolly del filtro LIKE
        Dim safeSearch As New System.Text.StringBuilder
        ' Brackets, asterisk and percent are wrapped in brackets so LIKE matches them as plain
        ' characters, and quotes are doubled for the string literal: "a*b'" becomes "a[*]b''".
        For Each c As Char In searchString
            Select Case c
                Case "["c, "]"c, "*"c, "%"c
                    safeSearch.Append("[").Append(c).Append("]")
                Case "'"c
                    safeSearch.Append("''")
                Case Else
                    safeSearch.Append(c)
            End Select
        Next
        ' Prefix search on code or name, added to the agency filter. Example: "box" yields
        ' AgencyFilter AND ((Code LIKE 'box%') OR (Name LIKE 'box%')).
        If searchString <> String.Empty Then strFilter &= " AND ((Code LIKE '" & safeSearch.ToString & "%') OR (Name LIKE '" & safeSearch.ToString & "%'))"
        ' Reassigns only on a real change, so keystrokes such as trailing spaces that leave the
        ' expression the same do not re-filter the list.
        If strFilter <> CurrentBindingSource.Filter Then CurrentBindingSource.Filter = strFilter
    End Sub

    '*************************************************************************
    '* OUTSIDE INTERFACE FOR OTHER FORMS
    '*************************************************************************
    'carica un elemento nella grid per l'utilizzo da parte di altri form
    Public Function LoadPackage(id As Integer) As DataRowView
        Dim myRow As DataRowView = Nothing
        ' IDs of zero or less skip the lookup and return Nothing, and so does an ID missing under
        ' the agency filter.
        If id > 0 Then
            Try
                ' Resets any search filter to the agency filter and reloads from the database
                ' before searching, so the result reflects the stored data; errors are swallowed
                ' and also return Nothing.
                CurrentBindingSource.Filter = UtilityFunctions.AgencyFilter
                CurrentTableAdapter.Fill(DataSetMain.Packages)
                Dim i As Integer = CurrentBindingSource.Find("ID", id)
                If i >= 0 Then myRow = CType(CurrentBindingSource.Item(i), DataRowView)
            Catch ex As Exception

            End Try
        End If
        Return myRow
    End Function
    'restituisce l'id in base al contatore vero della grid
    Public Function IdByPosition(index As Integer) As Integer
        Dim id As Integer = 0
        ' Index is a position in the reloaded, agency-filtered list: with 5 rows, index 2 returns
        ' the third row's ID, while index 5 or any negative index returns 0.
        If index >= 0 Then
            Try
                CurrentBindingSource.Filter = UtilityFunctions.AgencyFilter
                CurrentTableAdapter.Fill(DataSetMain.Packages)
                If index < CurrentBindingSource.Count Then id = CType(CurrentBindingSource.Item(index), DataRowView).Item("ID")
            Catch ex As Exception

            End Try
        End If
        Return id
    End Function
    'restituisce il numero di records
    Public Function MaxRecords() As Integer
        ' Same reload as the other lookups, but with no error handling, so a failing fill reaches
        ' the caller instead of returning a default.
        CurrentBindingSource.Filter = UtilityFunctions.AgencyFilter
        CurrentTableAdapter.Fill(DataSetMain.Packages)
        Return CurrentBindingSource.Count
    End Function

End Class
