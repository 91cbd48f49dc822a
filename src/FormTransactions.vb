' Shows the stored weighings in a filterable grid and lets permitted users delete rows and save
' the changes, with optional stock corrections. The grid's BindingSource filter is rebuilt by
' SetFilter from the storage mode, the date range and the search text, and every rebuild starts a
' BackgroundWorker that totals weight and pieces over the filtered rows. Deletions stay in the
' DataSet, and the affected product stock values are queued, until UpdateRecords writes them
' through the TableAdapter. SetSavedStatus clears that queue again, and the notSaved flag it keeps
' drives the prompts on reload, print and close. Column visibility, widths and order are stored in
' My.Settings and reapplied by ShowColumns.
Imports System.ComponentModel
Imports PC_Count.DataSetMainTableAdapters

Public Class FormTransactions

    ''' <summary>
    ''' TxbSearch.Enter is also handled by TxbSearch_Enter further down, so one focus change both
    ''' opens the on-screen keyboard and hides the search icon.
    ''' </summary>
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        'Specifica per textbox "di partenza"
        KeyboardManager.OpenVirtualKeyboard()
    End Sub

    ''' <summary>
    ''' Pairs with TxbSearch_Leave, which runs on the same event and may show the search icon again.
    ''' </summary>
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        'Specifica per textbox "di partenza"
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    ''' <summary>
    ''' Shared by both storage buttons: BtnLoad selects storage code 1 and any other sender selects
    ''' code 0, which SetStorageMode turns into the Storage part of the grid filter.
    ''' </summary>
    Private Sub BtnInputOutput_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click, BtnUnload.Click
        'Gestione bottoni carichi/scarichi
        If sender Is BtnLoad Then
            SetStorageMode(1)
        Else
            SetStorageMode(0)
        End If
    End Sub

    Private fMain As FormMain           'FormMain chiamante
    ''' <summary>
    ''' Changed only through SetSavedStatus; while True, closing, reloading and printing ask the
    ''' user before discarding or saving the edits.
    ''' </summary>
    Private notSaved As Boolean 'Indica variazioni al DataSource non salvate
    ''' <summary>
    ''' Holds 0 or 1 as set by SetStorageMode and is written into the filter as "Storage = n".
    ''' </summary>
    Private currentStorage As Integer   'Archivio (carichi/scarichi)
    ''' <summary>
    ''' Both dates carry no time part, because they come from Now.Date or a calendar selection;
    ''' SetMainFilter treats the range as covering every moment of both days, and the label handlers
    ''' keep dateStart no later than dateEnd.
    ''' </summary>
    Private dateStart As Date           'Data inizio filtro
    Private dateEnd As Date             'Data fine filtro


    ''' <summary>
    ''' ARCHIVE is 0 and SELECTION is 1, and SetStorageMode compares the integer storage codes
    ''' against these values.
    ''' </summary>
    Private Enum OPEN_MODE
        ARCHIVE
        SELECTION
    End Enum

    ''' <summary>
    ''' Twenty flags read from My.Settings.ShowItem_Local in Form_Load; index i decides the
    ''' visibility of one column in ShowColumns, in the order listed there.
    ''' </summary>
    Private showItem As New List(Of Boolean)
    ''' <summary>
    ''' Each entry holds the Weight and Pieces values of one filtered row, copied on the UI thread
    ''' so the worker thread never touches the BindingSource.
    ''' </summary>
    Private totalRows As New List(Of Object())  'Valori peso/pezzi per il calcolo del totale

    ''' <summary>
    ''' Needs fMain and all twenty showItem entries to be set first, which is why Form_Load calls it
    ''' last and SelectFields calls it after saving new flags.
    ''' </summary>
    Private Sub ShowColumns()
        'Personalizzazione nome intestazione colonne
        If fMain.CUSTOM_DESCRIPTION_JOB <> String.Empty Then ColumnJob.HeaderText = fMain.CUSTOM_DESCRIPTION_JOB
        If fMain.CUSTOM_DESCRIPTION_BATCH <> String.Empty Then ColumnBatch.HeaderText = fMain.CUSTOM_DESCRIPTION_BATCH
        If fMain.CUSTOM_DESCRIPTION_DDT <> String.Empty Then ColumnDdt.HeaderText = fMain.CUSTOM_DESCRIPTION_DDT
        'Visibilità colonne
        If showItem(0) = True Then ColumnId.Visible = True Else ColumnId.Visible = False
        If showItem(1) = True Then ColumnJob.Visible = True Else ColumnJob.Visible = False
        If showItem(2) = True Then ColumnDateTime.Visible = True Else ColumnDateTime.Visible = False
        If showItem(3) = True Then ColumnTare.Visible = True Else ColumnTare.Visible = False
        If showItem(4) = True Then ColumnWeight.Visible = True Else ColumnWeight.Visible = False
        If showItem(5) = True Then ColumnPmu.Visible = True Else ColumnPmu.Visible = False
        If showItem(6) = True Then ColumnPieces.Visible = True Else ColumnPieces.Visible = False
        If showItem(7) = True Then ColumnProduct.Visible = True Else ColumnProduct.Visible = False
        If showItem(8) = True Then ColumnCategory.Visible = True Else ColumnCategory.Visible = False
        If showItem(9) = True Then ColumnCustomer.Visible = True Else ColumnCustomer.Visible = False
        If showItem(10) = True Then ColumnSupplier.Visible = True Else ColumnSupplier.Visible = False
        If showItem(11) = True Then ColumnBatch.Visible = True Else ColumnBatch.Visible = False
        If showItem(12) = True Then ColumnAlibiMemory.Visible = True Else ColumnAlibiMemory.Visible = False
        If showItem(13) = True Then ColumnIdScale.Visible = True Else ColumnIdScale.Visible = False
        If showItem(14) = True Then ColumnOperator.Visible = True Else ColumnOperator.Visible = False
        If showItem(15) = True Then ColumnWorkStation.Visible = True Else ColumnWorkStation.Visible = False
        If showItem(16) = True Then ColumnProductCode.Visible = True Else ColumnProductCode.Visible = False
        If showItem(17) = True Then ColumnCustomerCode.Visible = True Else ColumnCustomerCode.Visible = False
        If showItem(18) = True Then ColumnSupplierCode.Visible = True Else ColumnSupplierCode.Visible = False
        If showItem(19) = True Then ColumnDdt.Visible = True Else ColumnDdt.Visible = False
        'Format Cell
        ColumnDateTime.DefaultCellStyle.Format = "g"
        ColumnTare.DefaultCellStyle.Format = "N" & fMain.CurrentDecimals
        ColumnWeight.DefaultCellStyle.Format = "N" & fMain.CurrentDecimals
        'Ridimensiona colonne
        For i As Integer = 0 To My.Settings.TransactionsColumnSizes_Local.Count - 1
            If i < DataGridInput.ColumnCount Then
                Dim newSize As String = My.Settings.TransactionsColumnSizes_Local(i)
                If IsNumeric(newSize) Then DataGridInput.Columns(i).Width = CInt(newSize)
            End If
        Next
        'Riordina colonne
        For i As Integer = 0 To My.Settings.TransactionsColumnIndex_Local.Count - 1
            Dim iCol As Integer = My.Settings.TransactionsColumnIndex_Local.IndexOf(i.ToString)
            If iCol >= 0 And iCol < DataGridInput.ColumnCount Then DataGridInput.Columns(iCol).DisplayIndex = i
        Next
    End Sub

    ''' <summary>
    ''' The three code columns are combo boxes bound to Products and Customers, so a transaction
    ''' whose ID has no matching row raises DataError; for these columns only, the error is
    ''' suppressed instead of thrown.
    ''' </summary>
    Private Sub DataGridInput_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) _
        Handles DataGridInput.DataError
        'Gestione errore colonne (prodotto,cliente e fornitore) appartenenti a tabelle correlate
        If e.ColumnIndex = ColumnProductCode.Index Or e.ColumnIndex = ColumnCustomerCode.Index Or
            e.ColumnIndex = ColumnSupplierCode.Index Then
            e.ThrowException = False
        End If
    End Sub

    Private Sub BtnFirst_Click(sender As Object, e As EventArgs) Handles BtnFirst.Click
        'Bottone primo record
        MoveFirstRecord()
    End Sub
    Private Sub BtnLast_Click(sender As Object, e As EventArgs) Handles BtnLast.Click
        'Bottone ultimo record
        MoveLastRecord()
    End Sub
    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        'Bottone record successivo
        MoveNexRecord()
    End Sub
    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        'Bottone record precedente
        MoveBackRecord()
    End Sub
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        'Bottone Annulla (ricarica tutti i record)
        ReloadRecords()
    End Sub
    Private Sub BtnPrintTicket_Click(sender As Object, e As EventArgs) Handles BtnPrintTicket.Click
        'Bottone Stampa record
        PrintRecord()
    End Sub
    ''' <summary>
    ''' Double-click edits only for administrators or users with edit rights, the same test
    ''' Form_Load uses for Delete and Save.
    ''' </summary>
    Private Sub DataGridCurrent_CellDoubleClick(ByVal sender As Object, e As DataGridViewCellEventArgs) _
        Handles DataGridInput.CellDoubleClick
        'Apre form modifica su riga corrente        
        If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then ModifyRecord()
    End Sub

    Private Sub BtnAddModify_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click, BtnModify.Click
        'Bottone Aggiungi record
        If sender Is BtnAdd Then
            AddRecord()
        Else
            ModifyRecord()
        End If
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        'Bottone Elimina record
        PnlConfirmDelete.Visible = True
    End Sub
    ''' <summary>
    ''' Leaving the delete button hides the confirmation panel unless focus went to the confirm
    ''' button, so clicking anywhere else cancels the delete.
    ''' </summary>
    Private Sub BtnDelete_Leave(sender As Object, e As EventArgs) Handles BtnDelete.Leave
        'Bottone Elimina record
        If Me.ActiveControl IsNot BtnConfirmDelete Then PnlConfirmDelete.Visible = False
    End Sub
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        'Bottone Salva Modifiche
        UpdateRecords()
    End Sub
    ''' <summary>
    ''' Both CurrentChanged and ListChanged refresh the buttons and counter, covering both
    ''' navigation and filter or row changes.
    ''' </summary>
    Private Sub CurrentBindingSource_CurrentChanged(sender As Object, e As EventArgs) _
        Handles TransactionsBindingSource.CurrentChanged
        'Cambia record corrente
        UpdateRecordList()
    End Sub

    Private Sub CurrentBindingSource_ListChanged(sender As Object, e As ListChangedEventArgs) _
        Handles TransactionsBindingSource.ListChanged
        'Aggiorna lista
        UpdateRecordList()
    End Sub
    ''' <summary>
    ''' Reads the ID of the current row and deletes it by ID, because DeleteRecord looks the row up
    ''' again with Find.
    ''' </summary>
    Private Sub BtnConfirmDelete_Click(sender As Object, e As EventArgs) Handles BtnConfirmDelete.Click
        'Bottone Elimina record
        If TransactionsBindingSource.Position >= 0 Then
            Dim id As Integer = CInt(CType(TransactionsBindingSource.Current, DataRowView).Item("ID"))
            DeleteRecord(id)
        End If
        PnlConfirmDelete.Visible = False
    End Sub
    Private Sub TxbSearch_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        'Rimuove etichetta "Ricerca"
        PnlSearchIcon.Visible = False
    End Sub
    ''' <summary>
    ''' The icon comes back only if the box is empty, so typed search text stays visible after focus
    ''' leaves.
    ''' </summary>
    Private Sub TxbSearch_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        'Aggiunge etichetta "Ricerca"
        If Me.TxbSearch.Text = String.Empty Then PnlSearchIcon.Visible = True
    End Sub
    Private Sub PnlSearchIcon_Click(sender As Object, e As EventArgs) Handles PnlSearchIcon.Click
        'Porta il focus nella TxbSearch quando si clicca sull'etichetta "Ricerca"
        TxbSearch.Focus()
    End Sub
    ''' <summary>
    ''' Every keystroke rebuilds the filter and restarts the totals calculation.
    ''' </summary>
    Private Sub TxbSearch_TextChanged(sender As Object, e As EventArgs) Handles TxbSearch.TextChanged
        SetFilter(TxbSearch.Text)
    End Sub
    Private Sub UpdateRecordList()
        'Controllore lista record - abilita/disabilita bottonii e label record n°
        Try
            If TransactionsBindingSource.Count > 0 Then
                BtnModify.Enabled = True
                BtnDelete.Enabled = True
                BtnPrintTicket.Enabled = True
                Dim currentIndex As String = "0"
                ' Position is -1 when rows exist but none is current; then Modify, Delete and
                ' Print are disabled while the navigation buttons keep their last state.
                If TransactionsBindingSource.Position >= 0 Then
                    currentIndex = (TransactionsBindingSource.Position + 1).ToString
                    'Naviga
                    BtnFirst.Enabled = True
                    BtnLast.Enabled = True
                    BtnNext.Enabled = True
                    BtnBack.Enabled = True
                Else
                    BtnModify.Enabled = False
                    BtnDelete.Enabled = False
                    BtnPrintTicket.Enabled = False
                End If
                'Aggiorna etichette records
                currentIndex = currentIndex & GlobalMessages.Translate(" di ") & CStr(TransactionsBindingSource.Count)
                LblNumRecords.Text = currentIndex
            Else
                LblNumRecords.Text = GlobalMessages.Translate(" Lista vuota ")
                'Naviga
                BtnFirst.Enabled = False
                BtnLast.Enabled = False
                BtnNext.Enabled = False
                BtnBack.Enabled = False
                'Modifica/elimina
                BtnModify.Enabled = False
                BtnDelete.Enabled = False
                BtnPrintTicket.Enabled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs the FormFields dialog on the current flags and reads the edited list back before
    ''' disposing the form.
    ''' </summary>
    Private Sub SelectFields()
        'Modifica elementi mostrati
        Dim fieldsForm As New FormFields
        ' The dialog is 2 px smaller than this form and offset by 1 px, so it sits exactly inside
        ' it.
        fieldsForm.Size = Size.Subtract(Me.Size, New Size(2, 2))
        Dim frm As FormFields
        fieldsForm.Location = New Point(Me.Location.X + 1, Me.Location.Y + 1)
        fieldsForm.EnabledItems = showItem
        frm = fieldsForm
        frm.ShowDialog()
        showItem = frm.EnabledItems
        fieldsForm.Dispose()
        'Salva impostazioni
        For i As Integer = 0 To 19
            If i >= My.Settings.ShowItem_Local.Count Then My.Settings.ShowItem_Local.Add("True")
            My.Settings.ShowItem_Local(i) = showItem(i).ToString
        Next
        My.Settings.Save()
        ShowColumns()
    End Sub

    ''' <summary>
    ''' The field dialog runs first, so the report is built from the grid after the user has chosen
    ''' its columns.
    ''' </summary>
    Private Sub BtnReport_Click(sender As Object, e As EventArgs) Handles BtnReport.Click
        'Bottone report
        SelectFields()
        Dim report As New ReportManagement
        report.DataGrid = DataGridInput
        ' Weight and pieces are the columns passed as totalled, the same two that CalculateTotal
        ' sums.
        report.SetColumnsWithTotal({ColumnWeight.Index, ColumnPieces.Index})
        report.Title = TitleDocument()
        report.Preview()
    End Sub

    ''' <summary>
    ''' Same flow as the report button, without the totalled columns.
    ''' </summary>
    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        'Bottone export 
        SelectFields()
        Dim report As New ReportManagement
        report.DataGrid = DataGridInput
        report.Title = TitleDocument()
        report.ExportToFile()
    End Sub

    ''' <summary>
    ''' One day gives the translated "Pesate del " plus that date; a range of days gives "Pesate dal
    ''' " start " al " end.
    ''' </summary>
    Private Function TitleDocument() As String
        'Imposta titoli da articoli report
        Dim newTitle As String = GlobalMessages.Translate("Pesate del ") & dateStart.ToShortDateString
        If dateStart.Date <> dateEnd.Date Then _
            newTitle = GlobalMessages.Translate("Pesate dal ") & dateStart.ToShortDateString &
                       GlobalMessages.Translate(" al ") & dateEnd.ToShortDateString
        Return newTitle
    End Function

    ''' <summary>
    ''' Snapshots the filtered rows on the UI thread and starts the worker; results arrive through
    ''' ProgressChanged, and RunWorkerCompleted restores the cursor.
    ''' </summary>
    Private Sub CalculateTotal()
        'Calcola totale
        LblTotal.Cursor = Cursors.WaitCursor
        ' RunWorkerAsync throws if the worker is still running, and the previous run still reads
        ' totalRows, so this pumps messages until it finishes before the list is replaced.
        Do While BackWorkerTotal.IsBusy
            Application.DoEvents()
        Loop
        totalRows = New List(Of Object())
        ' Iterating the BindingSource visits only the rows that pass the current filter.
        For Each myRecord As DataRowView In TransactionsBindingSource
            totalRows.Add(New Object() {myRecord.Item("Weight"), myRecord.Item("Pieces")})
        Next
        BackWorkerTotal.RunWorkerAsync()
    End Sub

    Private Sub BackWorkerTotal_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) _
        Handles BackWorkerTotal.DoWork
        ScrollNet()
    End Sub

    Private Sub ScrollNet()
        'Somma pesi o pezzi in BackWorker
        Dim sum(1) As Decimal
        ' Runs on the worker thread and walks a copy of the filtered view taken on the UI thread,
        ' so the totals cover only the visible rows.
        For Each myValues As Object() In totalRows
            ' DBNull values add nothing, so a row with no weight still counts its pieces.
            If myValues(0) IsNot System.DBNull.Value Then
                sum(0) += CDec(myValues(0))
            End If
            If myValues(1) IsNot System.DBNull.Value Then
                sum(1) += CInt(myValues(1))
            End If
            ' The same array is reported after every row, so the label grows while the sum runs.
            BackWorkerTotal.ReportProgress(0, sum)
        Next
        ' The last report also covers an empty list, in which case the label shows 0 kg and 0
        ' pieces.
        BackWorkerTotal.ReportProgress(0, sum)
    End Sub

    Private Sub BackWorkerTotal_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) _
        Handles BackWorkerTotal.RunWorkerCompleted
        LblTotal.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Copies both values out of the reported array at once, because the worker keeps adding to
    ''' that same array after each report.
    ''' </summary>
    Private Sub BackWorkerTotal_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs) _
        Handles BackWorkerTotal.ProgressChanged
        'Mostra somma
        Dim sum() As Decimal = {CType(e.UserState, Decimal())(0), CType(e.UserState, Decimal())(1)}
        ' Sums of 125.5 kg and 3 pieces give the translated "TOTALE", then " :   125.5 kg / 3 "
        ' and the translated "Pz".
        LblTotal.Text = GlobalMessages.Translate("TOTALE") & " :   " & sum(0).ToString & " kg / " & Convert.ToInt32(sum(1)).ToString & " " & GlobalMessages.Translate("Pz")
        LblTotal.Refresh()
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        MyBase.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The close is blocked while changes are unsaved and not discarded; otherwise the column
    ''' layout is stored before the form fades out.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Answering Yes discards the edits by clearing the flag and the stock queues; answering No
        ' leaves notSaved True, so the close is cancelled below.
        If notSaved Then
            'Salvare le modifiche in archivio?
            If MsgBox(GlobalMessages.Translate("L'archivio contiene modifiche non salvate. Chiudere e abbandonare le modifiche?"), MsgBoxStyle.YesNo) =
                MsgBoxResult.Yes Then _
                SetSavedStatus(True)
        End If
        If notSaved Then
            e.Cancel = True
        Else
            'Aggiorna settings larghezza e ordine colonne
            For i As Integer = 0 To DataGridInput.ColumnCount - 1
                If i < My.Settings.TransactionsColumnSizes_Local.Count Then
                    My.Settings.TransactionsColumnSizes_Local(i) = DataGridInput.Columns(i).Width.ToString()
                Else
                    My.Settings.TransactionsColumnSizes_Local.Add(DataGridInput.Columns(i).Width.ToString())
                End If
            Next
            ' Drops entries left from a grid that had more columns, so the list length always
            ' matches the column count.
            While My.Settings.TransactionsColumnSizes_Local.Count > DataGridInput.ColumnCount
                My.Settings.TransactionsColumnSizes_Local.RemoveAt(My.Settings.TransactionsColumnSizes_Local.Count - 1)
            End While
            ' Saves each column's DisplayIndex at the column's own index, the format ShowColumns
            ' decodes when it restores the order.
            For i As Integer = 0 To DataGridInput.ColumnCount - 1
                If i < My.Settings.TransactionsColumnIndex_Local.Count Then
                    My.Settings.TransactionsColumnIndex_Local(i) = DataGridInput.Columns(i).DisplayIndex.ToString()
                Else
                    My.Settings.TransactionsColumnIndex_Local.Add(DataGridInput.Columns(i).DisplayIndex.ToString())
                End If
            Next
            While My.Settings.TransactionsColumnIndex_Local.Count > DataGridInput.ColumnCount
                My.Settings.TransactionsColumnIndex_Local.RemoveAt(
                    My.Settings.TransactionsColumnIndex_Local.Count - 1)
            End While
            'Effetto dissolvenza chiusura
            TlpMain.Visible = False
            ' A hundred steps of 0.01 opacity, each repainted, fade the form out before it closes.
            Do While Me.Opacity > 0
                Me.Opacity -= 0.01
                Me.Refresh()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Prepares everything that does not need the transactions data; filling the grid and choosing
    ''' the storage mode wait for Form_Shown.
    ''' </summary>
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        'Effetto dissolvenza apertura
        Me.Opacity = 0
        TitleBar.Text = Me.Text
        TlpMain.Visible = False
        ' Every permission, theme, decimals and storage-mode check in this form reads from this
        ' reference.
        fMain = My.Forms.FormMain
        ' The date range starts as today only.
        dateStart = Now.Date
        dateEnd = dateStart
        BtnAdd.Visible = False
        BtnModify.Visible = False
        'Permessi modifica
        If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then
            BtnDelete.Visible = True
            BtnSave.Visible = True
        Else
            BtnDelete.Visible = False
            BtnSave.Visible = False
        End If
        If fMain.DarkColors Then
            'Colore forms Dark
            Me.BackColor = Color.DodgerBlue
            Me.PnlMain.BackColor = Color.FromArgb(50, 50, 50)
            Me.PnlSeparatorTop.BackColor = Color.FromArgb(60, 60, 60)
            Me.PnlSeparator1.BackColor = Color.FromArgb(60, 60, 60)
            Me.PnlSeparator2.BackColor = Color.FromArgb(60, 60, 60)
            Me.PnlSeparator3.BackColor = Color.FromArgb(60, 60, 60)
            Me.DataGridInput.BackgroundColor = Me.PnlMain.BackColor
            Me.DataGridInput.GridColor = Me.PnlMain.BackColor
            Me.TxbSearch.BackColor = Me.PnlMain.BackColor
            Me.PnlSearch1.BackColor = Me.PnlMain.BackColor
            Me.PnlSearchIcon.BackColor = Me.PnlMain.BackColor
        End If
        'Imposta elementi da mostrare
        For i As Integer = 0 To 19
            If i >= My.Settings.ShowItem_Local.Count Then My.Settings.ShowItem_Local.Add("True")
            showItem.Add(CBool(My.Settings.ShowItem_Local(i)))
        Next

        ' Products and customers are loaded so the code combo columns can turn stored IDs into
        ' codes; a failure is only logged, and the form opens without those lookups.
        Try
            'Fill dataset di ricerca
            Dim productsTA As New ProductsTableAdapter
            Dim customersTA As New CustomersTableAdapter
            productsTA.Fill(DataSetMain.Products)
            customersTA.Fill(DataSetMain.Customers)
            'Codice prodotto
            ColumnProductCode.DataSource = DataSetMain.Products
            ColumnProductCode.ValueMember = DataSetMain.Products.IDColumn.ColumnName
            ColumnProductCode.DisplayMember = DataSetMain.Products.CodeColumn.ColumnName
            ColumnProductCode.DataPropertyName = DataSetMain.Transactions.ProductIdColumn.ColumnName
            'Codice cliente
            ColumnCustomerCode.DataSource = DataSetMain.Customers
            ColumnCustomerCode.ValueMember = DataSetMain.Customers.IDColumn.ColumnName
            ColumnCustomerCode.DisplayMember = DataSetMain.Customers.CodeColumn.ColumnName
            ColumnCustomerCode.DataPropertyName = DataSetMain.Transactions.CustomerIdColumn.ColumnName

            'Codice fornitore
            ColumnSupplierCode.DataSource = DataSetMain.Customers
            ColumnSupplierCode.ValueMember = DataSetMain.Customers.IDColumn.ColumnName
            ColumnSupplierCode.DisplayMember = DataSetMain.Customers.CodeColumn.ColumnName
            ColumnSupplierCode.DataPropertyName = DataSetMain.Transactions.SupplierIdColumn.ColumnName
        Catch ex As Exception
            'Log errore
            WriteLog(ex)
        End Try

        'Mostra label colonne
        ShowColumns()
    End Sub

    ''' <summary>
    ''' Fades the form in, selects the storage mode, then loads the transactions.
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Effetto dissolvenza apertura 
        Do While Me.Opacity < 1
            Me.Opacity += 0.01
            Me.Refresh()
        Loop
        TlpMain.Visible = True
        'Carichi oppure carichi/scarichi
        If fMain.StorageMode = 2 Then
            BtnLoad.Visible = True
            BtnUnload.Visible = True
            SetStorageMode(1)
        Else
            BtnLoad.Visible = False
            BtnUnload.Visible = False
            SetStorageMode(fMain.StorageMode)
        End If
        'Fill TableAdapter
        Try
            ' SetStorageMode has already set the filter, so the rows loaded here appear filtered
            ' at once.
            TransactionsTableAdapter.Fill(Me.DataSetMain.Transactions)
        Catch ex As Exception
            WriteLog(ex)
            MsgBox(ex.Message)
        End Try
        TxbSearch.Focus()
        ' The earlier SetFilter call in SetStorageMode summed an empty table; calling it again
        ' after the fill recalculates the totals on the loaded rows.
        SetFilter(String.Empty)
    End Sub

    ''' <summary>
    ''' Refills the table from the database, dropping local edits and queued stock changes while
    ''' keeping the same row selected where it still exists.
    ''' </summary>
    Private Sub ReloadRecords()
        'Ricarica record
        If notSaved AndAlso MsgBox(GlobalMessages.Translate("Tutte le modifiche non salvate saranno annullate." & vbCrLf &
                  "Annullare le modifiche?"), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then _
            Exit Sub
        'Conferma modifiche
        Try
            ' Validate commits a pending cell edit and CancelEdit then abandons it, so no
            ' half-edited row survives the refill.
            Me.Validate()
            TransactionsBindingSource.CancelEdit()
            'Salva ID record corrente
            Dim currentID As Integer = 0
            If TransactionsBindingSource.Position >= 0 Then _
                currentID = CInt(CType(TransactionsBindingSource.Current, DataRowView).Item("ID"))
            'Ricarica datasource e transactions view
            TransactionsTableAdapter.Fill(Me.DataSetMain.Transactions)
            ' Find returns -1 when the row is gone or filtered out, and the position is then left
            ' as the refill set it.
            If currentID > 0 Then
                'Posizione su record selezionato
                Dim find As Integer = TransactionsBindingSource.Find("ID", currentID)
                If find >= 0 Then TransactionsBindingSource.Position = find
            End If
            ' Clearing the status also empties both stock lists, since the deletions they describe
            ' were abandoned.
            SetSavedStatus(True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes all pending changes, refreshes the main form's transactions and then offers to apply
    ''' the queued stock corrections.
    ''' </summary>
    Private Sub UpdateRecords()
        'Salva modifiche databASE
        Try
            ' Commits the cell being edited and the current row so that Update sees them.
            Me.Validate()
            TransactionsBindingSource.EndEdit()
            ' Sends inserts, updates and deletes, including rows removed by DeleteRecord, to the
            ' database.
            TransactionsTableAdapter.Update(Me.DataSetMain.Transactions)
            fMain.FillTransactions()
            'Gestione StockProducts 
            If restoreStockValues.Count > 0 Or pendingStockValues.Count > 0 Then
                If MsgBox(GlobalMessages.Translate("A seguito delle modifiche la giacenza/magazzino di alcuni prodotti non corrisponde. Aggiornare le giacenze in archivio?"),
                          MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim storage As Integer
                    'Ripristina giacenze
                    For i As Integer = 0 To restoreStockValues.Count - 1
                        ' For deleted rows the stored storage code is inverted before the call: 0
                        ' becomes 1 and anything else becomes 0.
                        If restoreStockValues(i).storage = 0 Then storage = 1 Else storage = 0 'IMPORTANTE!
                        fMain.UpdateProductStock(restoreStockValues(i).id, restoreStockValues(i).weight,
                                                 restoreStockValues(i).pieces, storage)
                    Next
                    'Giacenze mancanti
                    For i As Integer = 0 To pendingStockValues.Count - 1
                        ' Pending entries keep their code: 1 stays 1 and anything else becomes 0.
                        If pendingStockValues(i).storage = 1 Then storage = 1 Else storage = 0 'IMPORTANTE!
                        fMain.UpdateProductStock(pendingStockValues(i).id, pendingStockValues(i).weight,
                                                 pendingStockValues(i).pieces, storage)
                    Next
                End If
            End If
            ' Reached only when no exception occurred; after a failure the flag and stock lists
            ' stay as they were, so the user can retry.
            SetSavedStatus(True)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' saved=True clears the flag, disables Save and empties both stock lists; saved=False marks
    ''' the archive dirty and enables Save.
    ''' </summary>
    Private Sub SetSavedStatus(saved As Boolean)
        'Gestione flag modifiche salvate
        If saved Then
            notSaved = False
            BtnSave.Enabled = False
            restoreStockValues.Clear()
            pendingStockValues.Clear()
        Else
            notSaved = True
            BtnSave.Enabled = True
        End If
    End Sub

    Private Sub MoveFirstRecord()
        'Sposta record corrente primo record
        TransactionsBindingSource.MoveFirst()
    End Sub

    Private Sub MoveLastRecord()
        'Sposta record corrente ultimo record
        TransactionsBindingSource.MoveLast()
    End Sub
    Private Sub MoveNexRecord()
        'Sposta record corrente al successivo
        TransactionsBindingSource.MoveNext()
    End Sub
    Private Sub MoveBackRecord()
        'Sposta record corrente al precedente
        TransactionsBindingSource.MovePrevious()
    End Sub

    ''' <summary>
    ''' Saves on request; otherwise it reloads, which asks first if changes exist, and then prints
    ''' the current row.
    ''' </summary>
    Private Sub PrintRecord()
        'Stampa record in etichetta se connesso a stampante)
        'Salvare le modifiche in archivio?
        If notSaved AndAlso MsgBox(GlobalMessages.Translate("L'archivio contiene modifiche non salvate. Salvare le modifiche?"), MsgBoxStyle.YesNo) =
            MsgBoxResult.Yes Then
            UpdateRecords()
        Else
            ReloadRecords()
        End If
        ' Totals are recalculated because a save or reload may have changed the rows.
        CalculateTotal()
        If TransactionsBindingSource.Position >= 0 Then
            Dim printRow As DataRowView = CType(TransactionsBindingSource.Current, DataRowView)
            fMain.PrintLabel(0, printRow)
        End If
    End Sub

    Private Sub AddRecord()

    End Sub

    Private Sub ModifyRecord()

    End Sub

    ''' <summary>
    ''' Removes the row only from the DataSet and queues its stock values; nothing reaches the
    ''' database until UpdateRecords.
    ''' </summary>
    Private Sub DeleteRecord(id As Integer)
        'Elimina record
        Dim find As Integer = TransactionsBindingSource.Find("ID", id)
        ' The row view is read by AddRestoreStockProduct before RemoveAt, since the values can't
        ' be read once the row is removed.
        If find >= 0 Then
            'Gestione StokProducts
            AddRestoreStockProduct(CType(TransactionsBindingSource.Item(find), DataRowView))
            'Rimuove record dal DataSource        
            TransactionsBindingSource.RemoveAt(find)
            SetSavedStatus(False)
        End If
        ' Runs even when the ID is not found, so the totals always match the grid.
        CalculateTotal()
    End Sub

    'Struttura valori Giacenze
    Private Structure StockValues
        ''' <summary>
        ''' One queued stock change: product ID, weight, pieces and the row's storage code.
        ''' </summary>
        Dim id As Integer
        Dim weight As Decimal
        Dim pieces As Integer
        Dim storage As Integer
    End Structure

    ''' <summary>
    ''' Both lists are emptied only by SetSavedStatus(True), after a save, reload or discarded
    ''' close.
    ''' </summary>
    Private ReadOnly restoreStockValues As New List(Of StockValues) 'Lista prodotti da ripristinare (per eliminazione)
    Private ReadOnly pendingStockValues As New List(Of StockValues) 'Lista prodotti in sospeso (per eliminazione ripristinata)    

    ''' <summary>
    ''' Rows without a product (ProductId 0 or less) queue nothing.
    ''' </summary>
    Private Sub AddRestoreStockProduct(lastRecord As DataRowView)
        'Aggiunge prodotto da ripristinare (per eliminazione)
        If CType(lastRecord.Item("ProductId"), Integer) > 0 Then
            Dim stockValues As New StockValues
            stockValues.id = CType(lastRecord.Item("ProductId"), Integer)
            ' Null weight or pieces leave the field at its default of 0.
            If lastRecord.Item("Weight") IsNot System.DBNull.Value Then stockValues.weight = CType(lastRecord.Item("Weight"), Decimal)
            If lastRecord.Item("Pieces") IsNot System.DBNull.Value Then stockValues.pieces = CType(lastRecord.Item("Pieces"), Integer)
            ' The storage code is stored as it is; UpdateRecords inverts it when applying the
            ' change.
            stockValues.storage = CType(lastRecord.Item("Storage"), Integer)
            restoreStockValues.Add(stockValues)
        End If
    End Sub

    ''' <summary>
    ''' Queues the values of a row with a product; weight and pieces are converted directly, with no
    ''' DBNull check.
    ''' </summary>
    Private Sub AddPendingStockProduct(newRecord As DataRowView)
        'Aggiunge prodotto in sospeso (per eliminazione ripristinata)
        If CType(newRecord.Item("ProductId"), Integer) > 0 Then
            Dim stockValues As New StockValues
            stockValues.id = CType(newRecord.Item("ProductId"), Integer)
            stockValues.weight = CType(newRecord.Item("Weight"), Decimal)
            stockValues.pieces = CType(newRecord.Item("Pieces"), Integer)
            stockValues.storage = CType(newRecord.Item("Storage"), Integer)
            pendingStockValues.Add(stockValues)
        End If
    End Sub

    ''' <summary>
    ''' Combines the storage and date filter with a prefix search on seven text columns, then
    ''' updates the date labels and restarts the totals.
    ''' </summary>
    Private Sub SetFilter(value As String)
        'Cerca
        Dim filterText As String = EscapeLikeValue(value.TrimStart(Chr(32)).ToUpper)
        If filterText <> String.Empty Then
            Dim myFilter As String = SetMainFilter()
            ' Each LIKE ends in %, so typing "ROS" matches values starting with ROS in any of the
            ' seven columns.
            myFilter &= " AND ((SupplierName LIKE '" & filterText & "%') OR (ProductName LIKE '" & filterText & "%') OR (Category LIKE '" & filterText & "%') OR" &
                       " (CustomerName LIKE '" & filterText & "%') OR (Batch LIKE '" & filterText & "%') OR (Job LIKE '" & filterText & "%') OR" &
                       " (Operator LIKE '" & filterText & "%'))"
            TransactionsBindingSource.Filter = myFilter
        Else
            TransactionsBindingSource.Filter = SetMainFilter()
        End If
        'Data inizio e data fine
        LblDateStart.Text = dateStart.ToLongDateString()
        LblDateEnd.Text = dateEnd.ToLongDateString()
        CalculateTotal()
    End Sub

    ''' <summary>
    ''' Makes the search text literal inside a DataView filter expression before the trailing
    ''' wildcard is added.
    ''' </summary>
    Private Function EscapeLikeValue(value As String) As String
        'Protegge i caratteri speciali del filtro di ricerca
        Dim escaped As New System.Text.StringBuilder
        For Each c As Char In value
            Select Case c
                ' Wildcard and bracket characters are wrapped in brackets, so "50%" becomes
                ' "50[%]".
                Case "["c, "]"c, "*"c, "%"c
                    escaped.Append("[").Append(c).Append("]")
                ' A single quote is doubled, so "D'AMICO" stays inside the quoted literal as
                ' "D''AMICO".
                Case "'"c
                    escaped.Append("''")
                Case Else
                    escaped.Append(c)
            End Select
        Next
        Return escaped.ToString
    End Function

    ''' <summary>
    ''' Builds the filter that is always applied: AgencyFilter, the current storage code and the
    ''' date range.
    ''' </summary>
    Private Function SetMainFilter() As String
        'Imposta filtro data inizio e fine
        Dim myFilter As String = AgencyFilter & " AND (Storage = " & CStr(currentStorage) & ")"
        ' The end bound is midnight of the day after dateEnd, so a range from day 5 to day 5 keeps
        ' rows from 00:00 on day 5 up to, but not including, 00:00 on day 6.
        myFilter &= " AND (DateTime >= '" & dateStart.ToString() & "')"
        myFilter &= " AND (DateTime < '" & dateEnd.AddDays(1).ToString() & "')"
        Return myFilter
    End Function

    ''' <summary>
    ''' Opens a calendar on the start date, stores the chosen day and reapplies the filter with the
    ''' current search text.
    ''' </summary>
    Private Sub LblDateStart_Click(sender As Object, e As EventArgs) Handles LblDateStart.Click
        'Scelta data di inizio
        Dim newForm As New FormDate
        newForm.Calendar.SetDate(dateStart)
        ' Bounds.Left minus the PointToClient X gives the label's screen X; for a label at X 300
        ' and 200 px wide with a 250 px calendar, the calendar opens at 300+100-125 = 275, 5 px
        ' below the label.
        newForm.Location = New Point(Screen.FromControl(Me).Bounds.Left - LblDateStart.PointToClient(Screen.FromControl(Me).Bounds.Location).X + CInt(LblDateStart.Width / 2) -
                                     CInt(newForm.Width / 2), Screen.FromControl(Me).Bounds.Top - LblDateStart.PointToClient(Screen.FromControl(Me).Bounds.Location).Y +
                                     LblDateStart.Height + 5)
        newForm.ShowDialog()
        dateStart = newForm.Calendar.SelectionStart
        newForm.Dispose()
        ' Moving the start past the end pulls the end along, so the range never becomes empty.
        If dateEnd < dateStart Then _
            dateEnd = dateStart
        SetFilter(TxbSearch.Text)
    End Sub

    ''' <summary>
    ''' Mirror of the start-date handler for the end date.
    ''' </summary>
    Private Sub LblDateEnd_Click(sender As Object, e As EventArgs) Handles LblDateEnd.Click
        'Scelta data di fine
        Dim newForm As New FormDate
        newForm.Calendar.SetDate(dateEnd)
        newForm.Location = New Point(Screen.FromControl(Me).Bounds.Left - LblDateEnd.PointToClient(Screen.FromControl(Me).Bounds.Location).X + CInt(LblDateEnd.Width / 2) -
                                     CInt(newForm.Width / 2), Screen.FromControl(Me).Bounds.Top - LblDateEnd.PointToClient(Screen.FromControl(Me).Bounds.Location).Y +
                                     LblDateEnd.Height + 5)
        newForm.ShowDialog()
        dateEnd = newForm.Calendar.SelectionStart
        newForm.Dispose()
        ' Moving the end before the start pulls the start back to the same day.
        If dateStart > dateEnd Then _
            dateStart = dateEnd
        SetFilter(TxbSearch.Text)
    End Sub

    ''' <summary>
    ''' Stores the storage code, highlights the matching button, then refilters and refreshes the
    ''' buttons and counter.
    ''' </summary>
    Private Sub SetStorageMode(storage As Integer)
        'Cambia archivio carichi/scarichi
        If storage = OPEN_MODE.SELECTION Then
            currentStorage = OPEN_MODE.SELECTION
            BtnLoad.BackColor = Color.DodgerBlue
            BtnLoad.ForeColor = Color.White
            BtnUnload.BackColor = Nothing
            BtnUnload.ForeColor = Color.DarkGray
        Else
            currentStorage = OPEN_MODE.ARCHIVE
            BtnLoad.BackColor = Nothing
            BtnLoad.ForeColor = Color.DarkGray
            BtnUnload.BackColor = Color.DodgerBlue
            BtnUnload.ForeColor = Color.White
        End If
        BtnLoad.Refresh()
        BtnUnload.Refresh()
        ' The search text is kept, so switching storage filters the new code with the same search.
        SetFilter(TxbSearch.Text)
        UpdateRecordList()
    End Sub

End Class
