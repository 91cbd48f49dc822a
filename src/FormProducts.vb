Imports System.IO

Public Class FormProducts

#Region "Dichiarazioni"
    Private Enum OPEN_MODE
        ARCHIVE     ' Form aperta per modifiche all'archivio
        SELECTION   ' Form aperta per selezionare un elemento
    End Enum

    Private fMain As FormMain
    Private notSaved As Boolean         ' Indica se sono state effettuate modifiche
    Private openMode As Integer         ' Indica la modalita' con cui è stata aperta la form
    Private openId As Integer           ' Id dell'elemento da preselezionare
    Private currentStorage As Integer   ' Magazzino corrente

    ''' <summary>
    ''' Imposta o legge l'Id dell'oggetto da precaricare alla visualizzazione
    ''' </summary>
    ''' <value>Id oggetto</value>
    ''' <returns>Id oggetto</returns>
    Public Property CurrentId As Integer
        Get
            Return openId
        End Get
        Set(value As Integer)
            ' Set this before showing the form: FillRecords, run from Form_Shown, preselects this
            ' ID.
            openId = value
        End Set
    End Property

    ''' <summary>
    ''' Imposta o legge il magazzino corrente
    ''' </summary>
    ''' <value>0=scarico, 1=carico, 2=tutti</value>
    ''' <returns>0=scarico, 1=carico, 2=tutti</returns>
    Public Property StorageMode As Integer
        Get
            Return currentStorage
        End Get
        Set(value As Integer)
            ' Set this before showing the form, because Form_Load highlights and filters by it.
            ' The user can change it from the storage buttons only when fMain.StorageMode is 2.
            currentStorage = value
        End Set
    End Property
#End Region

#Region "Inizializzazione e chiusura form"
    ''' <summary>
    ''' Inizializzazioni eseguite all'apertura della form
    ''' </summary>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Abilita effetto dissolvenza
        Opacity = 0
        TlpMain.Visible = False

        ' Carica il form principale
        fMain = FormMain

        ' Aggiorna pannello comandi
        If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then
            ' Editing commands appear only for administrators or users with edit permission;
            ' double-click editing uses the same check.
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

        ' Visualizza le opzioni per la selezione del magazzino
        If fMain.StorageMode = 2 Then
            ' The storage buttons appear only when fMain.StorageMode is 2. Otherwise
            ' currentStorage keeps the value the caller set.
            BtnMixed.Visible = True
            BtnLoad.Visible = True
            BtnUnload.Visible = True
        Else
            BtnMixed.Visible = False
            BtnLoad.Visible = False
            BtnUnload.Visible = False
        End If
        UpdateStorageControls()

        ' Applica i filtri per la ricerca
        SetFilter(String.Empty)

        ' Se la form è aperta in modalita selezione visualizza il pannello di conferma
        If openMode = OPEN_MODE.SELECTION Then
            PnlBottom.Visible = True
            ' Text is also used as the title of reports and exports.
            Text = GlobalMessages.Translate.Item("Selezione Articolo")
        Else
            PnlBottom.Visible = False
        End If
        TitleBar.Text = Text

        ' Imposta il colore per le impostazioni color scuro
        If fMain.DarkColors Then
            BackColor = Color.DodgerBlue
            ' PnlMain.BackColor must be set before the lines below that copy it.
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
    End Sub

    ''' <summary>
    ''' Evento per fare partire l'animazione di apertura dall'opacita al 100%
    ''' </summary>
    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Effetto transizione
        While Opacity < 1
            ' The fade takes 100 steps of 0.01, repainting after each one, and blocks the UI
            ' thread until it ends. TlpMain stays hidden until the fade is complete.
            Opacity += 0.01
            Refresh()
        End While

        TlpMain.Visible = True

        ' All'apertura del programma carica tutti gli articoli dell'archivio
        FillRecords()

        ' Applica il focus nella casella di ricerca
        If CurrentBindingSource.Count > 0 Then
            TxbSearch.Focus()
        Else
            TxbTemporaryItem.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Chiude la form
    ''' </summary>
    ''' <remarks>Evento lanciato al tentativo di chiusura della form</remarks>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Verifica che non sia stato selezionato un articolo
        If openMode = OPEN_MODE.SELECTION And DialogResult = Windows.Forms.DialogResult.OK And CurrentBindingSource.Position < 0 And TxbTemporaryItem.Text.TrimStart(" ").TrimEnd(" ") = String.Empty Then
            e.Cancel = True
            Beep()
            Exit Sub
        End If

        ' Chiedi se salvare le modifiche
        If notSaved Then
            ' Yes saves and No drops the unsaved flag. Cancel leaves notSaved True, so the close
            ' is cancelled below.
            Dim aswr As MsgBoxResult = MsgBox(GlobalMessages.Translate("L'archivio contiene modifiche non salvate. Salvare le modifiche?"), MsgBoxStyle.YesNoCancel)
            If aswr = MsgBoxResult.Yes Then
                Save()
            ElseIf aswr = MsgBoxResult.No Then
                notSaved = False
            End If
        End If
        If notSaved Then
            e.Cancel = True
        Else
            ' Rimuove la tabella
            TlpMain.Visible = False

            ' Effetto dissolvenza
            While Opacity > 0
                Opacity -= 0.01
                Refresh()
            End While
        End If
    End Sub
#End Region

#Region "Riempimento tabella e navigazione"
    ''' <summary>
    ''' Scarica tutti gli articoli dell'archivio
    ''' </summary>
    Private Sub FillRecords()
        ' Libera risorse
        GC.Collect()
        GC.WaitForPendingFinalizers()

        Try
            ' Carica la tabella dei clienti
            CustomersTableAdapter.Fill(DataSetMain.Customers)
            ' Every fill clears Customers because ClearBeforeFill is set, so the ID 0 row has to
            ' be added again each time. Customer and supplier combo cells holding 0 then show
            ' "<nessuno>" instead of raising DataError. The row exists only in DataSetMain, since
            ' UpdateRecords sends back only Products.
            If CustomersBindingSource.Find("ID", 0) < 0 Then
                Dim newRow As DataRowView = CustomersBindingSource.AddNew
                newRow("ID") = 0
                newRow("Name") = GlobalMessages.Translate("<nessuno>")
                Validate()
                CustomersBindingSource.EndEdit()
            End If

            ' Carica la tabella a monitor
            SetFilter(TxbSearch.Text)
            CurrentTableAdapter.Fill(DataSetMain.Products)
            ' Categories are loaded into the separate DataSetForCategories so they do not replace
            ' the product rows. AddRecord and ModifyRecord read its Category column to build the
            ' autocomplete list.
            CurrentTableAdapter.FillCategories(DataSetForCategories.Products)

            ' Se è in modalita archivio allora seleziona l'elemento specificato se è possibile
            If openId > 0 Then
                Dim index As Integer = CurrentBindingSource.Find("ID", openId)
                If index >= 0 Then
                    CurrentBindingSource.Position = index
                End If
            End If
        Catch ex As Exception
            WriteLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sovrascrive l'archivio su file dati con i dati visualizzati
    ''' </summary>
    Public Sub UpdateRecords()
        Try
            ' Salva le modifiche all'archivio su file
            Validate()
            CurrentBindingSource.EndEdit()
            ' Update sends every added, modified and deleted Products row, including rows hidden
            ' by the current filter.
            CurrentTableAdapter.Update(DataSetMain.Products)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Carica le categorie dei prodotti
    ''' </summary>
    Private Sub FillCategoriesToolStripButton_Click(sender As Object, e As EventArgs)
        Try
            CurrentTableAdapter.FillCategories(DataSetMain.Products)
        Catch ex As System.Exception
            System.Windows.Forms.MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Seleziona il magazzino da visualizzare
    ''' </summary>
    ''' <param name="sender">button che genera l'evento</param>
    ''' <param name="e">event arguments</param>
    Private Sub BtnStorage_Click(sender As Object, e As EventArgs) Handles BtnLoad.Click, BtnMixed.Click, BtnUnload.Click
        ' Aggiorna pannello comandi
        If sender Is BtnLoad Then
            currentStorage = 1
        ElseIf sender Is BtnUnload Then
            currentStorage = 0
        Else
            ' Any other sender, which is BtnMixed, selects all storages.
            currentStorage = 2
        End If
        UpdateStorageControls()

        ' Applica i filtri per la ricerca
        SetFilter(TxbSearch.Text)
    End Sub

    ''' <summary>
    ''' Aggiorna colori dei comandi del magazzino corrente
    ''' </summary>
    Private Sub UpdateStorageControls()
        Select Case currentStorage
            Case 0
                ' Nothing sets BackColor to Color.Empty, so the button takes its default colour
                ' again.
                BtnMixed.BackColor = Nothing
                BtnLoad.BackColor = Nothing
                BtnUnload.BackColor = Color.DodgerBlue
                BtnMixed.ForeColor = Color.DarkGray
                BtnLoad.ForeColor = Color.DarkGray
                BtnUnload.ForeColor = Color.WhiteSmoke

            Case 1
                BtnMixed.BackColor = Nothing
                BtnLoad.BackColor = Color.DodgerBlue
                BtnUnload.BackColor = Nothing
                BtnMixed.ForeColor = Color.DarkGray
                BtnLoad.ForeColor = Color.WhiteSmoke
                BtnUnload.ForeColor = Color.DarkGray

            Case Else
                BtnMixed.BackColor = Color.DodgerBlue
                BtnLoad.BackColor = Nothing
                BtnUnload.BackColor = Nothing
                BtnMixed.ForeColor = Color.WhiteSmoke
                BtnLoad.ForeColor = Color.DarkGray
                BtnUnload.ForeColor = Color.DarkGray
        End Select
    End Sub

    ''' <summary>
    ''' Comandi di navigazione che modificano la posizione corrente della tabella <c>CurrentBindingSource</c>
    ''' </summary>
    ''' <param name="sender">button che genera l'evento</param>
    ''' <param name="e">event arguments</param>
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

    ''' <summary>
    ''' Spostamenti della posizione corrente
    ''' </summary>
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

    ''' <summary>
    ''' Evento generato al doppio click sul controllo della griglia
    ''' </summary>
    Private Sub DataGridCurrent_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridCurrent.CellDoubleClick
        If openMode = OPEN_MODE.SELECTION Then
            'Se è in modalita selezione consentita, si selezione automaticamente l'elemento e si chiude la form
            TxbTemporaryItem.Text = String.Empty
            ' Clearing the free-text item leaves the current grid row as the only selection when
            ' the form closes with OK.
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        ElseIf fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then
            ModifyRecord()
        End If
    End Sub

    ''' <summary>
    ''' Aggiorna lo stato dei pulsanti al cambiamento della posizione o della lista
    ''' </summary>
    Private Sub CurrentBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles CurrentBindingSource.CurrentChanged
        UpdateRecordList()
    End Sub
    Private Sub CurrentBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles CurrentBindingSource.ListChanged
        UpdateRecordList()
    End Sub

    ''' <summary>
    ''' Aggiorna lo stato dei pulsanti in base alla posizione del record attuale
    ''' </summary>
    Private Sub UpdateRecordList()
        If CurrentBindingSource.Count > 0 Then
            BtnModify.Enabled = True
            BtnDelete.Enabled = True

            Dim numRecord As String = "0"
            If CurrentBindingSource.Position >= 0 Then
                ' Position is zero-based, so Position 4 with Count 12 shows "5 di 12"
                ' (translated). When there are rows but no current row, the label shows "0 di 12"
                ' and modify and delete are disabled, while the navigation buttons keep their
                ' previous state.
                numRecord = (CurrentBindingSource.Position + 1).ToString
                BtnFirst.Enabled = True
                BtnLast.Enabled = True
                BtnNext.Enabled = True
                BtnBack.Enabled = True
            Else
                BtnModify.Enabled = False
                BtnDelete.Enabled = False
            End If
            numRecord &= GlobalMessages.Translate(" di ") & CStr(CurrentBindingSource.Count)
            LblNumRecords.Text = numRecord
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

    ''' <summary>
    ''' Evento sollevato se viene popolato un campo a griglia con un id cliente non presente nell'archivio
    ''' </summary>
    ''' <param name="sender">Oggetto che ha sollevato l'eccezione</param>
    ''' <param name="e">Informazioni adizionali sull'eccezione sollevata</param>
    Private Sub DataGridCurrent_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles DataGridCurrent.DataError
        If e.ColumnIndex = ColumnCustomer.Index Or e.ColumnIndex = ColumnSupplier.Index Then
            e.Cancel = True
            Dim xVal As Object = DataGridCurrent.Item(e.ColumnIndex, e.RowIndex).Value
            ' An ID missing from Customers is reset to 0, which is the "<nessuno>" row added in
            ' FillRecords, and e.Cancel suppresses the grid's default error dialog. The change is
            ' marked unsaved only for users who can see the save button.
            If xVal IsNot Nothing AndAlso IsNumeric(xVal) AndAlso CustomersBindingSource.Find("ID", xVal) < 0 Then
                DataGridCurrent.Item(e.ColumnIndex, e.RowIndex).Value = 0
                If fMain.IsAdministrator Or fMain.CurrentUserEditAllow Then
                    notSaved = True
                End If
            End If
        End If
    End Sub
#End Region

#Region "Effetti pulsanti"
    ''' <summary>
    ''' Ingrandisce il pulsante e visualizza la descrizione al passaggio del mouse
    ''' </summary>
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnOk.MouseEnter, BtnCancel.MouseEnter
        If sender Is BtnOk Then
            LblOk.Visible = True
        Else
            LblCancel.Visible = True
        End If
        Dim aButton As Button = CType(sender, Button)
        ' The button grows 1 pixel per step in both dimensions until it is 65 pixels high, and
        ' MouseLeave shrinks it back to 50. The loop runs on the UI thread with a repaint at every
        ' step.
        While aButton.Height < 65
            aButton.Height += 1
            aButton.Width += 1
            aButton.Refresh()
        End While
    End Sub

    ''' <summary>
    ''' Riduce il pulsante e nasconde la descrizione quando il mouse esce
    ''' </summary>
    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnOk.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnOk Then
            LblOk.Visible = False
        Else
            LblCancel.Visible = False
        End If
        Dim aButton As Button = CType(sender, Button)
        While aButton.Height > 50
            aButton.Height -= 1
            aButton.Width -= 1
            aButton.Refresh()
        End While
    End Sub
#End Region

#Region "Navigazione Form"
    ''' <summary>
    ''' Evento per restituire l'articolo selezionato e chiudere la form
    ''' </summary>
    ''' <param name="sender">Button ok</param>
    ''' <param name="e">Non utilizzato</param>
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        DialogResult = Windows.Forms.DialogResult.OK
        ' FormClosing may still cancel this close.
        ' Under Mono setting DialogResult already runs the closing check, which puts it back to None
        ' on a refusal; Close would then shut the dialog past the check.
        If DialogResult = Windows.Forms.DialogResult.OK Then Close()
    End Sub

    ''' <summary>
    ''' Evento per annullare la selezione e chiudere la form
    ''' </summary>
    ''' <param name="sender">Button cancel</param>
    ''' <param name="e">Non utilizzato</param>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click, BtnClose.Click
        ' Conferma di uscita senza salvare le modifiche
        DialogResult = Windows.Forms.DialogResult.Cancel
        ' BtnClose is also the form's CancelButton, so Escape arrives here too. Unsaved changes
        ' are still prompted for in FormClosing.
        Close()
    End Sub
#End Region

#Region "Comandi principali"
    ''' <summary>
    ''' Aggiunge un nuovo record
    ''' </summary>
    Private Sub AddRecord()
        Dim aForm As New FormProduct

        ' Dati iniziali
        aForm.TxbCode.Text = String.Empty
        aForm.TxbName.Text = String.Empty
        aForm.TxbBarcode.Text = String.Empty
        aForm.TxbCategory.AutoCompleteCustomSource.Clear()
        For i As Integer = 0 To CategoriesBindingSource.Count - 1
            Dim aValue As String = CType(CategoriesBindingSource.Item(i), DataRowView).Item("Category").ToString
            If aValue <> String.Empty Then
                aForm.TxbCategory.AutoCompleteCustomSource.Add(aValue)
            End If
        Next
        aForm.TxbCategory.AutoCompleteMode = AutoCompleteMode.Append
        aForm.TxbCategory.AutoCompleteSource = AutoCompleteSource.CustomSource
        aForm.TxbCategory.Text = String.Empty
        aForm.TxbDescriptions.Text = String.Empty
        aForm.NumPmu.Value = 0
        aForm.NumStockWgt.Value = 0
        aForm.NumStockPcs.Value = 0
        aForm.CustomerId = 0
        aForm.TxbCustomer.Text = GlobalMessages.Translate("<nessuno>")
        aForm.SupplierId = 0
        aForm.TxbSupplier.Text = GlobalMessages.Translate("<nessuno>")
        aForm.PrintFormat = String.Empty
        aForm.TxbPrintFormat.Text = GlobalMessages.Translate("<nessuno>")
        aForm.CmbStorageMode.Items.Clear()
        aForm.CmbStorageMode.Items.Add(GlobalMessages.Translate("Prodotto finito (scarico)"))
        aForm.CmbStorageMode.Items.Add(GlobalMessages.Translate("Materia prima (carico)"))
        aForm.CmbStorageMode.Items.Add(GlobalMessages.Translate("Non specificata"))
        aForm.CmbStorageMode.SelectedIndex = 2

        ' Commit dei dati sulla tabella a schermo
        aForm.ShowDialog()
        If aForm.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Svuota la casella di ricerca per rimuovere il filtro
            TxbSearch.Text = String.Empty

            ' Crea il nuovo record
            Dim newRow As DataRowView = CurrentBindingSource.AddNew

            ' Imposta immagine
            If aForm.ImageProduct IsNot Nothing Then
                Try
                    ' Ottiene il byte stream dall'immagine
                    Dim aByteStream As New MemoryStream
                    ' Copying into a new Bitmap before encoding gives an image that no longer
                    ' depends on the stream or file it was decoded from. New products are stored
                    ' as PNG bytes.
                    Dim aClearBitMap As New Bitmap(aForm.ImageProduct)
                    aClearBitMap.Save(aByteStream, Drawing.Imaging.ImageFormat.Png)
                    Dim aBytes() As Byte = aByteStream.ToArray()
                    aByteStream.Dispose()
                    newRow("Image") = aBytes
                Catch ex As Exception
                    ' Ininizializza una nuova immagine se non è possibile confermare l'immagine
                    newRow("Image") = DBNull.Value
                End Try
            Else
                newRow("Image") = DBNull.Value
            End If

            ' Imposta i valori di testo per il nuovo record
            newRow("Code") = aForm.TxbCode.Text.TrimStart(" ").TrimEnd(" ")
            newRow("Name") = aForm.TxbName.Text.TrimStart(" ").TrimEnd(" ")
            newRow("Pmu") = aForm.NumPmu.Value
            newRow("Barcode") = aForm.TxbBarcode.Text.TrimStart(" ").TrimEnd(" ")
            newRow("Category") = aForm.TxbCategory.Text.TrimStart(" ").TrimEnd(" ")
            newRow("CustomerId") = aForm.CustomerId
            newRow("SupplierId") = aForm.SupplierId
            newRow("Notes") = aForm.TxbDescriptions.Text.TrimStart(" ").TrimEnd(" ")
            newRow("StockWgt") = aForm.NumStockWgt.Value
            newRow("StockPcs") = aForm.NumStockPcs.Value
            newRow("Label") = aForm.PrintFormat
            newRow("Agency") = fMain.Agency

            ' Combo index 0 (finished product) and 1 (raw material) are stored as Storage 0 and 1,
            ' the same values as currentStorage. Index 2 is stored as NULL, which SetFilter shows
            ' under every storage.
            If aForm.CmbStorageMode.SelectedIndex < 2 Then
                newRow("Storage") = aForm.CmbStorageMode.SelectedIndex
            Else
                newRow("Storage") = DBNull.Value
            End If

            ' Salva le modifiche sulla tabella a schermo
            notSaved = True
            BtnSave.Enabled = True
            Validate()
            ' This commits the row to DataSetMain only; the database is written on Save.
            ' Mono's AddNew leaves the position on the old row, so the new row itself is ended.
            newRow.EndEdit()
        End If
    End Sub

    ''' <summary>
    ''' Modifica il record selezionato
    ''' </summary>
    Private Sub ModifyRecord()
        If CurrentBindingSource.Position >= 0 Then
            Dim oldRow As DataRowView = CType(CurrentBindingSource.Current, DataRowView)
            Dim aForm As New FormProduct

            ' Imposta immagine
            Dim aValue As Object = oldRow("Image")
            If aValue IsNot DBNull.Value Then
                ' Libera risorse
                GC.Collect()
                GC.WaitForPendingFinalizers()
                Dim aByteStream() As Byte = CType(aValue, Byte())
                Dim aByteMemory As New MemoryStream(aByteStream)
                Try
                    Dim aImage As System.Drawing.Image = LoadBitmapCopy(aByteMemory)
                    aForm.ImageProduct = aImage
                Catch ex As Exception
                    ' Nessuna immagine
                    WriteLog(ex)
                Finally
                    aByteMemory.Dispose()
                End Try
            End If

            ' Dati iniziali
            aForm.TxbCode.Text = oldRow.Item("Code").ToString
            aForm.TxbName.Text = oldRow.Item("Name").ToString
            aForm.TxbCategory.AutoCompleteCustomSource.Clear()
            For i As Integer = 0 To CategoriesBindingSource.Count - 1
                Dim itemValue As String = CType(CategoriesBindingSource.Item(i), DataRowView).Item("Category").ToString
                If itemValue <> String.Empty Then
                    aForm.TxbCategory.AutoCompleteCustomSource.Add(itemValue)
                End If
            Next
            aForm.TxbCategory.AutoCompleteMode = AutoCompleteMode.Append
            aForm.TxbCategory.AutoCompleteSource = AutoCompleteSource.CustomSource
            aForm.TxbCategory.Text = oldRow.Item("Category").ToString
            aForm.TxbBarcode.Text = oldRow.Item("Barcode").ToString
            aForm.TxbDescriptions.Text = oldRow.Item("Notes").ToString

            aValue = oldRow.Item("Pmu")
            If aValue IsNot DBNull.Value Then
                aForm.NumPmu.Value = CDec(aValue)
            Else
                aForm.NumPmu.Value = 0
            End If

            aValue = oldRow.Item("StockWgt")
            If aValue IsNot DBNull.Value Then
                aForm.NumStockWgt.Value = CDec(aValue)
            Else
                aForm.NumStockWgt.Value = 0
            End If

            aValue = oldRow.Item("StockPcs")
            If aValue IsNot DBNull.Value Then
                aForm.NumStockPcs.Value = CInt(aValue)
            Else
                aForm.NumStockPcs.Value = 0
            End If

            aForm.CmbStorageMode.Items.Clear()
            aForm.CmbStorageMode.Items.Add(GlobalMessages.Translate("Prodotto finito (scarico)"))
            aForm.CmbStorageMode.Items.Add(GlobalMessages.Translate("Materia prima (carico)"))
            aForm.CmbStorageMode.Items.Add(GlobalMessages.Translate("Non specificata"))
            aValue = oldRow.Item("Storage")
            ' A stored Storage value past the three items falls back to index 2, "not specified".
            If aValue IsNot DBNull.Value AndAlso aForm.CmbStorageMode.Items.Count > CInt(aValue) Then
                aForm.CmbStorageMode.SelectedIndex = CInt(aValue)
            Else
                aForm.CmbStorageMode.SelectedIndex = 2
            End If

            aValue = oldRow.Item("CustomerId")
            ' A DBNull CustomerId fails IsNumeric and becomes 0.
            If aValue IsNot Nothing AndAlso IsNumeric(aValue) Then
                aForm.CustomerId = CInt(aValue)
            Else
                aForm.CustomerId = 0
            End If

            ' The customer is shown as its name followed by the city when one is set. An ID no
            ' longer in Customers is reset to 0.
            If aForm.CustomerId > 0 Then
                ' Trova l'indice del cliente
                Dim customerIndex As Integer = CustomersBindingSource.Find("ID", aForm.CustomerId)
                If customerIndex >= 0 Then
                    Dim customerRow As DataRowView = CType(CustomersBindingSource.Item(customerIndex), DataRowView)
                    aForm.TxbCustomer.Text = customerRow("Name").ToString

                    Dim customerCity As String = customerRow("City").ToString
                    If customerCity <> String.Empty Then
                        aForm.TxbCustomer.Text &= " " & customerCity
                    End If
                Else
                    ' Il cliente non esiste piu'
                    aForm.CustomerId = 0
                    aForm.TxbCustomer.Text = GlobalMessages.Translate("<nessuno>")
                End If
            Else
                aForm.TxbCustomer.Text = GlobalMessages.Translate("<nessuno>")
            End If

            aValue = oldRow.Item("SupplierId")
            If aValue IsNot Nothing AndAlso IsNumeric(aValue) Then
                aForm.SupplierId = CInt(aValue)
            Else
                aForm.SupplierId = 0
            End If

            If aForm.SupplierId > 0 Then
                ' Trova l'indice del fornitore
                Dim supplierIndex As Integer = CustomersBindingSource.Find("ID", aForm.SupplierId)
                If supplierIndex >= 0 Then
                    Dim supplierRow As DataRowView = CType(CustomersBindingSource.Item(supplierIndex), DataRowView)
                    aForm.TxbSupplier.Text = supplierRow("Name").ToString

                    Dim supplierCity As String = supplierRow("City").ToString
                    If supplierCity <> String.Empty Then
                        aForm.TxbSupplier.Text &= " " & supplierCity
                    End If
                Else
                    ' Il fornitore non esiste piu'
                    aForm.SupplierId = 0
                    aForm.TxbSupplier.Text = GlobalMessages.Translate("<nessuno>")
                End If
            Else
                aForm.TxbSupplier.Text = GlobalMessages.Translate("<nessuno>")
            End If

            ' Imposta formato stampa
            Dim aPath As String = oldRow.Item("Label").ToString
            ' A label path whose file no longer exists is dropped here. Confirming the edit then
            ' writes an empty string to Label.
            If aPath <> String.Empty And My.Computer.FileSystem.FileExists(aPath) Then
                aForm.PrintFormat = aPath
                Dim aFile As New FileInfo(aPath)
                aForm.TxbPrintFormat.Text = aFile.Name
            Else
                aForm.PrintFormat = String.Empty
                aForm.TxbPrintFormat.Text = GlobalMessages.Translate("<nessuno>")
            End If

            ' Commit dei dati sulla tabella a schermo
            aForm.ShowDialog()
            If aForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Imposta immagine
                If aForm.ImageProduct IsNot Nothing Then
                    Try
                        ' Ottiene il byte stream dall'immagine
                        Dim aByteStream As New MemoryStream
                        Dim aClearBitMap As New Bitmap(aForm.ImageProduct)
                        ' Every confirmed edit re-encodes the image as JPEG, unlike AddRecord
                        ' which stores PNG. The stored image is therefore recompressed on each
                        ' edit even when the user did not change it.
                        aClearBitMap.Save(aByteStream, Drawing.Imaging.ImageFormat.Jpeg)
                        Dim aBytes() As Byte = aByteStream.ToArray()
                        aByteStream.Dispose()
                        oldRow("Image") = aBytes
                    Catch ex As Exception
                        ' Ininizializza una nuova immagine se non è possibile confermare l'immagine
                        oldRow("Image") = DBNull.Value
                    End Try
                Else
                    oldRow("Image") = DBNull.Value
                End If

                ' Imposta i valori di testo per il record
                oldRow("Code") = aForm.TxbCode.Text.TrimStart(" ").TrimEnd(" ")
                oldRow("Name") = aForm.TxbName.Text.TrimStart(" ").TrimEnd(" ")
                oldRow("Pmu") = aForm.NumPmu.Value
                oldRow("Barcode") = aForm.TxbBarcode.Text.TrimStart(" ").TrimEnd(" ")
                oldRow("Category") = aForm.TxbCategory.Text.TrimStart(" ").TrimEnd(" ")
                oldRow("CustomerId") = aForm.CustomerId
                oldRow("SupplierId") = aForm.SupplierId
                oldRow("Notes") = aForm.TxbDescriptions.Text.TrimStart(" ").TrimEnd(" ")
                oldRow("StockWgt") = aForm.NumStockWgt.Value
                oldRow("StockPcs") = aForm.NumStockPcs.Value
                oldRow("Label") = aForm.PrintFormat
                ' Confirming an edit also assigns the product to the current fMain.Agency.
                oldRow("Agency") = fMain.Agency

                If aForm.CmbStorageMode.SelectedIndex < 2 Then
                    oldRow("Storage") = aForm.CmbStorageMode.SelectedIndex
                Else
                    oldRow("Storage") = DBNull.Value
                End If

                ' Salva le modifiche sulla tabella a schermo
                notSaved = True
                BtnSave.Enabled = True
                Validate()
                CurrentBindingSource.EndEdit()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Elimina il record selezionato
    ''' </summary>
    Private Sub DeleteRecord(id As Integer)
        ' Find searches only the filtered view, so an ID hidden by the current filter is not
        ' removed. RemoveAt only marks the row deleted in the DataSet; the database changes on
        ' Save.
        Dim recordIndex As Integer = CurrentBindingSource.Find("ID", id)
        If recordIndex >= 0 Then
            CurrentBindingSource.RemoveAt(recordIndex)
            notSaved = True
            BtnSave.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Salva le modifiche
    ''' </summary>
    Private Sub Save()
        Cursor = Cursors.WaitCursor

        ' Sovrascrive l'archivio su file con i dati visualizzati
        UpdateRecords()
        ' UpdateRecords catches and shows its own errors; after a failed update the changes are
        ' still pending, so notSaved and the save button stay set.
        notSaved = DataSetMain.Products.GetChanges() IsNot Nothing
        BtnSave.Enabled = notSaved
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Visualizza l'anteprima di stampa
    ''' </summary>
    Private Sub BtnReport_Click(sender As Object, e As EventArgs) Handles BtnReport.Click
        Dim aReport As New ReportManagement
        With aReport
            .DataGrid = DataGridCurrent
            .Title = Text
            .Preview()
        End With
    End Sub

    ''' <summary>
    ''' Esporta su File
    ''' </summary>
    Private Sub BtnExport_Click(sender As Object, e As EventArgs) Handles BtnExport.Click
        Dim aReport As New ReportManagement
        With aReport
            .DataGrid = DataGridCurrent
            .Title = Text
            .ExportToFile()
        End With
    End Sub
#End Region

#Region "Comandi Aggiungi/Modifica"
    ''' <summary>
    ''' Aggiunge un nuovo record o modifica quello selezionato
    ''' </summary>
    ''' <param name="sender">Comando che ha generato l'evento</param>
    ''' <param name="e">Event arguments</param>
    Private Sub BtnAddModify_Click(sender As Object, e As EventArgs) Handles BtnAdd.Click, BtnModify.Click
        If sender Is BtnAdd Then
            AddRecord()
        Else
            ModifyRecord()
        End If
    End Sub

    ''' <summary>
    ''' Attiva il messaggio di conferma della cancellazione dell'elemento selezionato
    ''' </summary>
    ''' <param name="sender">Comando che ha generato l'evento</param>
    ''' <param name="e">Event arguments</param>
    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        PnlConfirmDelete.Visible = True
    End Sub

    ''' <summary>
    ''' Nasconde il messaggio di conferma se il fuoco non passa al comando di conferma
    ''' </summary>
    ''' <param name="sender">Comando che ha generato l'evento</param>
    ''' <param name="e">Event arguments</param>
    Private Sub BtnDelete_Leave(sender As Object, e As EventArgs) Handles BtnDelete.Leave
        ' The confirmation panel stays open only when focus moves onto its own confirm button; any
        ' other target hides it.
        If ActiveControl IsNot BtnConfirmDelete Then
            PnlConfirmDelete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Salva le modifiche
    ''' </summary>
    ''' <param name="sender">Comando che ha generato l'evento</param>
    ''' <param name="e">Event arguments</param>
    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' Conferma l'eliminazione del record visualizzato
    ''' </summary>
    ''' <param name="sender">Comando che ha generato l'evento</param>
    ''' <param name="e">Event arguments</param>
    Private Sub BtnConfirmDelete_Click(sender As Object, e As EventArgs) Handles BtnConfirmDelete.Click
        If CurrentBindingSource.Position >= 0 Then
            Dim aId As Integer = CInt(CType(CurrentBindingSource.Current, DataRowView)("ID"))
            DeleteRecord(aId)
        End If
        PnlConfirmDelete.Visible = False
    End Sub

#End Region

#Region "Comandi di ricerca e filtro"
    ''' <summary>
    ''' Nasconde l'icona della ricerca all'ingresso nella casella
    ''' </summary>
    Private Sub TxbSearch_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        PnlSearchIcon.Visible = False
    End Sub

    ''' <summary>
    ''' Visualizza l'icona della ricerca se fuoco perso e casella vuota
    ''' </summary>
    Private Sub TxbSearch_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        If TxbSearch.Text = String.Empty Then
            PnlSearchIcon.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Applica il focus nella casella di ricerca al click sull'icona
    ''' </summary>
    Private Sub PnlSearchIcon_Click(sender As Object, e As EventArgs) Handles PnlSearchIcon.Click
        TxbSearch.Focus()
    End Sub

    ''' <summary>
    ''' Evento per avviare la ricerca al cambiamento del testo
    ''' </summary>
    ''' <param name="sender">Casella di testo contenente il contenuto da ricercare</param>
    ''' <param name="e">Event arguments (non utilizzati)</param>
    Private Sub TxbSearch_TextChanged(sender As Object, e As EventArgs) Handles TxbSearch.TextChanged
        SetFilter(TxbSearch.Text)
    End Sub

    ''' <summary>
    ''' Applica il filtro di ricerca e del magazzino corrente
    ''' </summary>
    ''' <param name="value">Testo da ricercare</param>
    Private Sub SetFilter(value As String)
        ' Applica i filtri per la ricerca
        Dim newFilter As String = AgencyFilter

        ' Filtra il magazzino in base all' utilizzo
        If currentStorage <> 2 Then
            ' With currentStorage 0 or 1, only rows of that storage or with no storage set pass;
            ' with 2 no clause is added. For example, currentStorage 1 appends " AND ( (Storage =
            ' 1) OR (Storage IS NULL) )". Every value except exactly 2 adds the clause, although
            ' UpdateStorageControls highlights the all button for every value other than 0 and 1.
            newFilter &= " AND ( (Storage = " & CStr(currentStorage) & ") OR (Storage IS NULL) )"
        End If

        ' Applica i filtri per la ricerca
        Dim searchString As String = value.TrimStart(" ").TrimEnd(" ")
        If searchString <> String.Empty Then
            ' Single quotes are doubled so the text stays inside the quoted literal of the filter
            ' expression, so "d'oro" becomes "d''oro", and [ ] * % are bracketed so they match
            ' literally. The LIKE patterns match prefixes only: "ab" finds codes, names or
            ' categories that start with "ab".
            Dim escapedString As String = EscapeLikeValue(searchString)
            newFilter &= " AND ((Code LIKE '" & escapedString & "%') OR (Name LIKE '" & escapedString & "%') OR (Category LIKE '" & escapedString & "%'))"
        End If

        ' Applica i filtri per la ricerca
        If newFilter <> CurrentBindingSource.Filter Then
            CurrentBindingSource.Filter = newFilter
        End If
    End Sub
#End Region

#Region "Gestione Messaggi di Testo"
    ''' <summary>
    ''' Apre la tastiera virtuale
    ''' </summary>
    ''' <param name="sender">Messaggio lanciato</param>
    ''' <param name="e">Event arguments</param>
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter, TxbTemporaryItem.Enter
        KeyboardManager.OpenVirtualKeyboard()
    End Sub

    ''' <summary>
    ''' Chiude la tastiera virtuale
    ''' </summary>
    ''' <param name="sender">Messaggio lanciato</param>
    ''' <param name="e">Event arguments</param>
    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave, TxbTemporaryItem.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub
#End Region

#Region "Comandi accessibili esternamente"
    ''' <summary>
    ''' Carica l'elemento con l'id specificato senza visualizzare i controlli della form
    ''' </summary>
    ''' <param name="id">Id dell'elemento da selezionare</param>
    ''' <returns>Ritorna 1 riga DataRowView se è esistente altrimenti Nothing</returns>
    Public Function LoadProduct(id As Integer) As DataRowView
        Dim retValue As DataRowView = Nothing
        If id > 0 Then
            Try
                ' Carica la tabella a monitor
                CurrentBindingSource.Filter = AgencyFilter
                CurrentTableAdapter.Fill(DataSetMain.Products)

                ' Trova l'articolo
                Dim aIndex As Integer = CurrentBindingSource.Find("ID", id)
                If aIndex >= 0 Then
                    ' Ritorna la riga trovata
                    retValue = CType(CurrentBindingSource.Item(aIndex), DataRowView)
                End If
            Catch ex As Exception

            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Ritorna l'Id della riga alla posizione x
    ''' </summary>
    ''' <param name="index">Indice della riga</param>
    ''' <returns>Id riga oppure 0 se errore o non esiste</returns>
    Public Function IdByPosition(index As Integer) As Integer
        Dim retValue As Integer = 0

        If index >= 0 Then
            Try
                ' Carica la tabella a monitor
                CurrentBindingSource.Filter = AgencyFilter
                CurrentTableAdapter.Fill(DataSetMain.Products)

                If index < CurrentBindingSource.Count Then
                    retValue = CInt(CType(CurrentBindingSource.Item(index), DataRowView)("ID"))
                End If
            Catch ex As Exception

            End Try
        End If
        Return retValue
    End Function

    ''' <summary>
    ''' Ritorna il numero massimo di oggetti caricati
    ''' </summary>
    ''' <returns>Numero massimo di oggetti caricati</returns>
    Public Function MaxRecords() As Integer
        ' Carica la tabella a monitor
        CurrentBindingSource.Filter = AgencyFilter
        ' This also resets the filter to the agency filter. Unlike LoadProduct and IdByPosition, a
        ' failing fill is not caught here and reaches the caller.
        CurrentTableAdapter.Fill(DataSetMain.Products)

        Return CurrentBindingSource.Count
    End Function

#End Region

#Region "Metodi esposti"
    ''' <summary>
    ''' Espone la proprieta OpenInSelectionMode per poterla impostare al di fuori della form
    ''' </summary>
    ''' <value>True o false</value>
    ''' <returns>OpenInSelectionMode</returns>
    Public Property OpenInSelectionMode As Boolean
        Get
            If openMode = OPEN_MODE.SELECTION Then
                Return True
            Else
                Return False
            End If
        End Get
        Set(value As Boolean)
            ' This must be set before the form loads, because Form_Load reads openMode to show the
            ' OK/cancel panel and to set the title.
            If value Then
                openMode = OPEN_MODE.SELECTION
            Else
                openMode = OPEN_MODE.ARCHIVE
            End If
        End Set
    End Property
#End Region

End Class
