''' <summary>
''' Builds a lookup table from fixed Italian UI texts to the same texts in the active language, so
''' the rest of the program can index Translate with the Italian wording and get back Italian or
''' English. SetDictionary reads the language number from the application settings and switches the
''' culture for English. It then empties the table and feeds every pair through AddMessage, which
''' picks the half that matches the language and keeps only the first value seen for each key.
''' PCTrucksLanguage exposes the language number stored by the last SetDictionary call. Until
''' SetDictionary runs, the table is empty and the language reads as LANG_IT.
''' </summary>
Module GlobalMessages
    ' Lingue
    Public Const LANG_IT As Integer = 0
    Public Const LANG_EN As Integer = 1
    ''' <summary>
    ''' Written only by SetDictionary; as an Integer field it starts at 0, which equals LANG_IT, so
    ''' AddMessage and PCTrucksLanguage behave as Italian before the first call.
    ''' </summary>
    Private currentLanguage As Integer

    ''' <summary>
    ''' Keys are always the Italian texts exactly as passed to AddMessage; values are the Italian or
    ''' English half, chosen by currentLanguage at the moment each pair was added. The default
    ''' string comparer is ordinal and case-sensitive, so "PESO", "Peso" and "Peso  " with two
    ''' trailing spaces are three separate keys.
    ''' </summary>
    Private ReadOnly strToLang As Dictionary(Of String, String) = New Dictionary(Of String, String)
    Public ReadOnly Property PCTrucksLanguage As Integer
        Get
            Return currentLanguage
        End Get
    End Property
    ''' <summary>
    ''' Hands out the live dictionary instance, so callers see the entries rebuilt by a later
    ''' SetDictionary, and any change a caller makes lands in the shared table; ReadOnly on the
    ''' field only stops reassignment. Indexing with a key that was never added raises
    ''' KeyNotFoundException, so a caller's string must match a key character for character, spaces
    ''' and vbNewLine breaks included.
    ''' </summary>
    Public ReadOnly Property Translate As Dictionary(Of String, String)
        Get
            Return strToLang
        End Get
    End Property

    ''' <summary>
    ''' Must run before any lookup through Translate; each later call rebuilds the whole table from
    ''' the Language setting as it stands at that moment.
    ''' </summary>
    Public Sub SetDictionary()
        ' Example: a stored setting of 1 makes AddMessage("Utente", "User") store "User" under
        ' "Utente"; a setting of 0, or any other number, stores "Utente" under "Utente".
        currentLanguage = My.Settings.Language

        ' Only English switches culture: ChangeCulture affects number and date formatting,
        ' ChangeUICulture affects which localized resources load. For Italian the culture already
        ' in effect is left untouched, so a switch back to Italian within the same run does not
        ' restore an Italian culture.
        If currentLanguage = LANG_EN Then
            My.Application.ChangeCulture("en-US")
            My.Application.ChangeUICulture("en-US")
        End If

        ' AddMessage never overwrites an existing key, so without this Clear a second call would
        ' keep every value from the previous language and only add keys that were new.
        strToLang.Clear()

        ' generale
        AddMessage("Amministratore", "Administrator")
        AddMessage("Utente", "User")

        AddMessage("<nessuno>", "<none>")
        AddMessage("n.n.", "none")
        AddMessage("<predefinita>", "<default>")

        AddMessage("Problema imprevisto", "Unexpected problem")
        ' The key embeds the application title read at run time, so a caller must build the same
        ' concatenation, title, line break and trailing spaces included, to find this entry.
        AddMessage("A causa di un problema l'applicazione " & My.Application.Info.Title & " verrà chiusa." & vbNewLine &
                   "Per un'analisi dettagliata del problema controllare il log degli eventi dell'applicazione o contattare Ixdezo srl .    ",
                   "A problem occurred while application runs, " & My.Application.Info.Title & " will close." & vbNewLine &
                   "For details of the problem check the event log or contact Ixdezo srl .    ")

        'Attivazione
        AddMessage("Attivazione di ", "Activation of ")

        ' The NN token appears in both language halves, so a replacement of NN done on the
        ' looked-up text works whichever language is active; the one-day variant below is a
        ' separate key without the token.
        AddMessage(" disponibile in prova gratuita per un periodo di NN giorni.",
                   " available as a free trial for NN days.")
        AddMessage(" disponibile in prova gratuita solo per un giorno.",
                   " available as a free trial for only one day.")

        ' Multi-line keys such as this one are joined with vbNewLine, so lookups must use the same
        ' line break sequence; the dd/mm/aaaa token is kept unchanged in both halves.
        AddMessage("Codice di attivazione temporanea scaduto il dd/mm/aaaa." & vbNewLine &
                   "Se non si dispone di un codice per l'attivazione definitiva del software" & vbNewLine &
                   "cliccare sul tasto ""Richiedi Attivazione"" per effettuare la richiesta di attivazione" & vbNewLine &
                   "via email o contattare direttamente IXDEZO SRL al numero (+39) 0000 123456.",
                   "Temporary activation code expired on dd/mm/aaaa." & vbNewLine &
                   "If you do not have a code for the defined activation of the software" & vbNewLine &
                   "press the key ""Require Activation"" or directly contact IXDEZO SRL at (+39) 0000 000000")

        AddMessage("Codice di attivazione errato!",
                   "Incorrect activation code!")
        AddMessage("E' il 3° tentativo di attivazione irregolare" & vbNewLine &
                   "stiamo per contattare la  GUARDIA DI FINANZA!",
                   "It's the 3rd irregular attempt of activation" & vbNewLine &
                   "we are about to contact the FINANCE POLICE!")
        AddMessage("Inserire il Codice di Attivazione nell'apposita casella per attivare il programma." & vbNewLine &
                   "Se non si dispone del Codice di Attivazione cliccare su ""Richiedi Attivazione"" per effettuare la richiesta via email" & vbNewLine &
                   "o contattare direttamente IXDEZO SRL al numero (+39) 0000 123456.",
                   "Insert the Activation Code in the apposite box to activate the program." & vbNewLine &
                   "If you do not have the Activation Code press ""Request Activation"" to ask for it through email" & vbNewLine &
                   "or directly contact IXDEZO SRL at (+39) 0000 000000.")

        AddMessage(" ATTIVATO!", " ACTIVE ON YOUR PC!")
        AddMessage("Il computer sarà riavviato automaticamente, chiudere tutte le applicazioni aperte prima di confermare.",
                   "The computer will automatically restart, close all open applications before confirming")

        AddMessage("SOFTWARE NON ATTIVATO.", "INACTIVE SOFTWARE.")

        AddMessage("Richiesta inviata con successo." & vbNewLine &
                   "Il codice di attivazione vi sarà comunicato al più presto da IXDEZO SRL.",
                   "Request successfully sent." & vbNewLine &
                   "The activation code will be provided by IXDEZO SRL as soon as possible.")
        AddMessage("Impossibile inviare la richiesta di attivazione tramite posta elettronica." & vbNewLine &
                   "Contattare IXDEZO SRL al numero (+39) 0000 123456 per ottenere il codice di attivazione.",
                   "Unable to send the activation request through email." & vbNewLine &
                   "Contact IXDEZO SRL at (+39) 0000 000000 to get the activation code.")
        AddMessage("Inserire i dati richiesti nelle caselle ""Ragione sociale"" e ""Email"".",
                   "Insert the required data in the boxes ""Company name"" and ""Email"".")
        AddMessage("L'indirizzo di posta elettronica inserito non è corretto.",
                   "Incorrect email address.")
        AddMessage("Connessione a internet non disponibile." & vbNewLine &
                   "Contattare IXDEZO SRL al numero (+39) 0000 123456 per ottenere il codice di attivazione.",
                   "Internet connection is not available." & vbNewLine &
                   "Contact IXDEZO SRL at (+39) 0000 000000 to get the activation code.")

        AddMessage("Inserire il proprio nominativo o ragione sociale nell'apposita casella di testo.",
                   "Enter your name or company name in the apposite text box.")

        ' This key and the next hold two spaces between words, and the space count is part of the
        ' key.
        AddMessage("Prova  software", "Try the software")
        AddMessage("Attiva  Software", "Activate  Software")
        AddMessage("Mi arrendo", "Give up")
        AddMessage("TI  DICHIARO  " & vbNewLine &
                   "IN  " & vbNewLine &
                   "ARRESTO!!" & vbNewLine & vbNewLine &
                   "Hai superato il " & vbNewLine &
                   "3° tentativo di " & vbNewLine &
                   "attivazione irregolare",
                   "YOU ARE " & vbNewLine &
                   "UNDER ARREST!!" & vbNewLine & vbNewLine &
                   "You have exceeded " & vbNewLine &
                   "the 3rd attempt " & vbNewLine &
                   "irregular activation")

        AddMessage("Ancora NN giorni disponibili per l'utilizzo di ", "NN days still available for the use of ")
        AddMessage("Solo un giorno disponibile per l'utilizzo di ", "Only one day available for the use of ")

        ' richiesta attivazione via email
        AddMessage("Richiesta codice di attivazione", "Activation code request")
        AddMessage("attivazione@activation.example", "activation@ixdezo.example")

        ' generale
        AddMessage("Nessun" & vbNewLine & "ARTICOLO", "ITEM" & vbNewLine & "Not selected")
        AddMessage("Seleziona  Articolo", "Select  ITEM")
        AddMessage("Deseleziona  Articolo", "Deselect  ITEM")
        AddMessage("Attendere...", "Please wait...")

        ' "Ingresso" and "Uscita" are added again further down with the same values; those later
        ' calls find the key present and change nothing.
        AddMessage("Ingresso", "Entry")
        AddMessage("Uscita", "Exit")

        ' finezza  bilancia
        AddMessage("PROBLEMA...", "PROBLEM...")
        AddMessage("Problemi di comunicazione...", "Communication troubles...")
        AddMessage("Errore lettore barcode...", "Barcode reader error...")
        AddMessage("NON RAGGIUNGIBILE...", "NOT FOUND...")

        AddMessage("Operazione completata...", "Operation completed...")
        AddMessage("Azzeramento eseguito...", "The weight has been set to zero...")
        AddMessage("Azzeramento tara eseguito...", "The reset of the tare has been completed...")
        AddMessage("Peso medio unitario aggiornato...", "Average piece weight updated...")
        AddMessage("Peso medio unitario archiviato...", "Average piece weight updated...")
        AddMessage("Peso Medio Unitario", "Average Piece Weight")
        AddMessage("Bilancia", "Scale")
        AddMessage("selezionata", "selected")
        AddMessage("Memorizzazione pesata in corso...", "Storing of the weight in progress...")

        AddMessage("Operazione impossibile...", "Operation not allowded...")
        AddMessage("Azzeramento impossibile...", "Reset not allowded...")
        AddMessage("Azzeramento tara impossibile...", "Reset of the tare not allowded...")
        AddMessage("Impossibile aggiornare il P.M.U...", "Impossible updating A.P.W...")
        AddMessage("Impossibile selezionare la bilancia ", "Impossible selecting the scale")
        AddMessage("Impossibile selezionare la piattaforma...", "Impossible selecting the platform...")
        AddMessage("Impossibile memorizzare la pesata...", "Impossible storing the weight...")

        AddMessage("STABILE", "STABLE")
        AddMessage("IN MOVIMENTO...", "MOVING...")
        AddMessage("SOTTO CARICO...", "UNDERLOAD...")
        AddMessage("SOVRACCARICO...", "OVERLOAD...")

        ' These upper-case labels are distinct keys from the mixed-case "Peso", "Tara  " and
        ' "Netto  " entries added later, so each spelling has to be looked up as written.
        AddMessage("PESO", "WEIGHT")
        AddMessage("TARA", "TARE")
        AddMessage("NETTO", "NET")
        ' Pairs whose halves are identical are still added so that lookups of these keys succeed
        ' in either language instead of failing on a missing key.
        AddMessage("ZERO", "ZERO")

        AddMessage("P.M.U.", "A.P.W.")
        AddMessage("PMU", "APW")

        AddMessage("Comunicazione assente...", "No communication...")
        AddMessage("Errore sensori...", "Trouble with sensors...")
        AddMessage("Stampante non presente...", "Printer not found...")

        ' stampa 
        AddMessage("Tara preimpostata", "Predetermined tare")
        AddMessage("Pesata manuale", "Manual weight")
        AddMessage("Etichetta", "Label")
        AddMessage("Stampante non compatibile con il tipo di stampa...", "Printer not compatible with the type of printing...")
        AddMessage("Etichetta personalizzata non disponibile...", "Customized label not available...")
        AddMessage("Etichetta standard non disponibile...", "Standard label not available...")
        AddMessage("Chiaro", "Clear")
        AddMessage("Scuro", "Dark")

        ' bilancia
        AddMessage("Attivati", "Active")
        AddMessage("Disattivati", "Inactive")

        ' impostazioni 
        AddMessage("Seriale", "Serial")
        AddMessage("Network", "Network")

        AddMessage("NO", "NO")
        AddMessage("SI", "YES")
        AddMessage("TUTTE", "ALL")

        AddMessage("Manuale", "Manual")
        AddMessage("Automatico", "Automatic")
        AddMessage("Semiautomatico", "Semi-automatic")

        AddMessage("Impostazioni salvate correttamente...", "Settings successfully saved...")
        AddMessage("Per rendere effettive le modifiche apportate alle impostazioni del database è necessario riavviare l'applicazione .    " & vbNewLine & vbNewLine & "Riavviare l'applicazione adesso ?",
                   "It is necessary to restart the application to make the changes of the settings of the database .    " & vbNewLine & vbNewLine & "Restart the application now ?")
        AddMessage("Solo l'amministratore può modificare le impostazioni...", "Only the administrator can change the settings...")

        ' formato stampa
        AddMessage("NETTO TRANSAZIONE :  ", "TRANSACTION NET :  ")

        ' bilancia
        AddMessage("Operazione impossibile! Nessuna pesata in ", "Operation not allowded! No weight in ")
        ' This key and the next are repeated word for word in the weighing section below; because
        ' the first AddMessage wins, the values stored here are the ones Translate returns.
        AddMessage("Nessun peso da memorizzare!", "No weights to be stored!")
        AddMessage("Carico inferiore al peso minimo!", "Load lower than the minimum weight!")
        AddMessage("Carico inferiore al valore minimo!", "Load lower than the minimum value!")
        AddMessage("Carico superiore al valore massimo!", "Load greater than the maximum value!")
        AddMessage(" Annullare la tara o caricare l'automezzo...", " Cancel the tare or load the vehicle up...")
        AddMessage(" Caricare l'automezzo...", " Load the vehicle up...")
        AddMessage("Posizionare correttamente il carico...", "Put load in the right position...")

        ' finestre contestuali
        AddMessage("Operazione impossibile! Selezionare l'operatore...", "Operation not allowded! Select the operator...")
        AddMessage("Operazione impossibile! Selezionare l'ordine...", "Operation not allowded! Select the order...")
        ' Fragment keys such as this one and " di " carry their surrounding spaces as part of the
        ' key, so a lookup must include them exactly.
        AddMessage("Operazione impossibile! Selezionare", "Operation not allowded! Select the")
        AddMessage(" di ", " of ")
        AddMessage(" Lista vuota ", " Empty list ")

        AddMessage("Data/Ora : ", "Date/Time :")
        AddMessage("Tara :  ", "Tare :  ")
        AddMessage("Peso :  ", "Weight :")
        AddMessage("P.M.U. :  ", "A.W.P. :  ")
        AddMessage("N° Pezzi:", "Pieces: ")

        'elenco argomenti predefiniti/variabili
        AddMessage("Articolo :", "Item : ")
        AddMessage("Cli./Fornitore :", "Cust./Supplier :")
        AddMessage("Categoria :", "Category  :")
        AddMessage("Targa :", "Plate :")
        AddMessage("Trasportatore :", "Carrier :      ")
        AddMessage("Note : ", "Notes :")

        AddMessage("Italiano", "Italian")
        AddMessage("Inglese", "English")
        AddMessage("Nessuna", "None")

        ' finestra di dialogo
        AddMessage("Memorizza", "Store weighs")
        AddMessage("Memorizza e stampa", "Store and print")
        AddMessage("Stampa solo uscita", "Print only exit")
        AddMessage("Stampa solo ingresso", "Print only entry")

        ' impostazioni
        AddMessage("Per rendere effettiva la modifica della lingua è necessario riavviare l'applicazione .    " & vbNewLine & vbNewLine & "Riavviare l'applicazione adesso ?",
                   "it is necessary to restart the application to make the change of the language real  .    " & vbNewLine & vbNewLine & "Restart now ?")
        AddMessage("Piattaforma", "Platform")
        AddMessage("Bilancia remota", "Remote scale")
        AddMessage("Sincronizzazione archivi in corso...", "Database synchronization in progress...")
        AddMessage("Automezzo :", "Vehicle :")
        AddMessage("Problemi nella sincronizzazione degli archivi...", "Database synchronization troubles...")
        AddMessage(" non presente...", " not found...")
        AddMessage("Pezzi", "Pieces")
        AddMessage("Pz", "Pcs")
        AddMessage("Nuovo/a", "New")
        AddMessage("Apri", "Open")
        AddMessage("Seleziona", "Select")
        AddMessage("Scarico magazzino", "Unloading goods")
        AddMessage("Carico magazzino", "Loading goods")
        AddMessage("Modalità mista", "Mixed mode")
        AddMessage("SCARICO MAGAZZINO", "UNLOADING GOODS")
        AddMessage("CARICO MAGAZZINO", "LOADING GOODS")
        AddMessage("SCARICO", "UNLOADING")
        AddMessage("CARICO", "LOADING")
        AddMessage("MERCE", "GOODS")

        ' stampa
        AddMessage("Stampa standard", "Standard print")

        ' menu  bilancia
        AddMessage("Campionamento in corso... Attendere...", "Sampling in process... Please wait...")
        AddMessage("Posizionare i campioni sulla bilancia di riferimento...", "Place the samples on the reference scale...")
        AddMessage("Peso campioni  ", "Sample weight  ")
        AddMessage("Campionamento completato con successo...", "Sampling successfully completed...")
        AddMessage("Campionamento annullato dal dispositivo...", "Sampling canceled from connected device...")

        AddMessage("Manca il peso" & vbNewLine & "Il peso è un dato fondamentale  ;-)", "Missing weight" & vbNewLine & "The weight is an essential value  ;-)")
        AddMessage("Non dimenticarti l'articolo  ;-)", "Do not forget the product  ;-)")
        AddMessage("Non dimenticarti il fornitore  ;-)", "Do not forget the supplier  ;-)")
        AddMessage("Non dimenticarti l'imballo  ;-)", "Do not forget the package  ;-)")
        AddMessage("Non dimenticarti del lotto  ;-)", "Do not forget the batch  ;-)")
        AddMessage("Non dimenticarti il DDT  ;-)", "Do not forget the delivery note  ;-)")
        AddMessage("Non dimenticare", "Do not forget the")
        AddMessage("Non dimenticarti il cliente  ;-)", "Do not forget the customer  ;-)")
        AddMessage("Non dimenticarti le note  ;-)", "Do not forget to insert the notes  ;-)")
        AddMessage("Memorizzazione fallita! Riprovare...", "Storing failed! Try again...")

        AddMessage("Impossibile annullare la tara! Riprovare...", "It's impossible to delete the tare! Try again...")
        ' Repeats of keys already added above; ContainsKey turns these calls into no-ops, so
        ' editing only these English halves would not change what Translate returns.
        AddMessage("Nessun peso da memorizzare!", "No weights to be stored!")
        AddMessage("Carico inferiore al peso minimo!", "Load lower than the minimum weight!")
        AddMessage(" Annullare la tara o caricare il veicolo...", " Cancel the tare or load the vehicle up...")
        AddMessage(" Caricare il veicolo...", " Load the vehicle up...")
        AddMessage("Posizionare correttamente l'automezzo...", "Put the vehicle in the right position...")

        AddMessage("Peso  ", "Weight ")
        AddMessage("Tara  ", "Tare  ")
        AddMessage("Netto  ", "Net   ")
        AddMessage("Ingresso", "Entry")
        AddMessage("Uscita", "Exit")

        ' chiusura archivio
        AddMessage("L'archivio contiene modifiche non salvate. Chiudere e abbandonare le modifiche?",
                    "In the storage there are some changes that have not been saved yet. Close and discard the changes?")

        ' prodotti
        AddMessage("L'archivio contiene modifiche non salvate. Salvare le modifiche?",
                    "In the storage there are some changes that have not been saved yet. Save the changes?")
        AddMessage("A seguito delle modifiche la giacenza/magazzino di alcuni prodotti non corrisponde. Aggiornare le giacenze in archivio?",
                    "After the changes, stock of some products does not match. Update stock values in the storage?")

        ' report
        AddMessage(" di ", " of ")
        AddMessage(" Lista vuota ", " Empty list ")
        AddMessage("Lista pesate", "Weight list")
        AddMessage("Documento", "Document")
        AddMessage("Pesate del ", "Weighs of ")
        AddMessage("Pesate dal ", "Weighs from ")
        AddMessage("Transiti del ", "Transits of ")
        AddMessage("Transiti dal ", "Transits from ")
        AddMessage(" al ", " to ")
        AddMessage("TOTALE", "TOTAL")

        ' annulla 
        AddMessage("Tutte le modifiche non salvate saranno annullate." & vbNewLine & "Annullare le modifiche?",
                    "All unsaved changes will be discarded." & vbNewLine & "Do you want discard the changes?")

        ' info
        AddMessage("Informazioni su {0}", "About {0}")
        AddMessage("Versione {0}", "Version {0}")
        AddMessage("Descrizione:", "Description:")
        ' The key is the assembly description read at run time rather than fixed text, so it
        ' follows any change to that description; in Italian the value is the description itself,
        ' in English a fixed sentence.
        AddMessage(My.Application.Info.Description, "Manage entry and exit of vehicles")

        ' coda
        AddMessage("Stampa automatica tra ", "Automatic printing within ")
        AddMessage(" secondi...", " seconds...")

        ' cliente fornitore 
        AddMessage("L'archivio contiene modifiche non salvate. Chiudere e abbandonare le modifiche?",
                   "In the storage there are some changes that have not been saved yet. Close and discard the changes?")
        ' Third addition of " di "; only the value from the first call is kept.
        AddMessage(" di ", " of ")
        AddMessage(" Lista vuota ", " Empty list ")
        AddMessage("Archivio Clienti", "Customers")
        AddMessage("Archivio Fornitori", "Suppliers")
        AddMessage("Selezione Cliente/Fornitore", "Customer/Supplier Selection")

        AddMessage("Mi dispiace... hai sbagliato la password  :-(", "I'm sorry... Wrong password  :-(")
        AddMessage("Non dimenticarti di inserire la password  ;-)", "Don't forget to enter the password  ;-)")

        AddMessage("Tutti i file", "All files")
        AddMessage("Tutti i file immagine", "All image files")

        AddMessage("Password e conferma sono diverse  :-(", "Password and confirmation are different  :-(")
        AddMessage("Non dimenticarti di" & vbNewLine & "confermare la password  ;-)", "Do not forget to confirm" & vbNewLine & "your password  ;-)")

        AddMessage(" di ", " of ")
        AddMessage(" Lista vuota ", " Empty list ")
        ' This close-and-discard key was already added earlier in the module, so this call stores
        ' nothing new.
        AddMessage("L'archivio contiene modifiche non salvate. Chiudere e abbandonare le modifiche?",
                   "In the storage there are some changes that have not been saved yet. Close and discard the changes?")


        ' articoli 
        AddMessage(" di ", " of ")
        AddMessage(" Lista vuota ", " Empty list ")

        ' menu selezione articolo
        AddMessage("Selezione Articolo", "Item Selection")
        AddMessage("Peso", "Weight")
        AddMessage("Pezzi", "Pieces")
        AddMessage("Non specificata", "Undeclared")
        AddMessage("Materia prima (carico)", "Raw material (loading)")
        AddMessage("Prodotto finito (scarico)", "Final product (unloading)")

        ' pulsanti seleziona deselezione
        AddMessage("Seleziona articolo...", "Select item...")
        AddMessage("Deseleziona articolo", "Deselect item")

        AddMessage("Seleziona cliente...", "Select customer...")
        AddMessage("Deseleziona cliente", "Deselect customer")

        AddMessage("Seleziona fornitore...", "Select supplier...")
        AddMessage("Deseleziona fornitore", "Deselect supplier")

        AddMessage("Seleziona formato stampa...", "Select print format...")
        AddMessage("Deseleziona formato stampa", "Deselect print format")
        AddMessage("Formato stampa personalizzato", "Custom print format")

        AddMessage("Assegna un nome alla Bilancia", "Give the Scale a name")
        AddMessage("Assegna un indirizzo IP valido a", "Give a valid IP address to the")
        AddMessage("L'Agenzia/Sede è un dato fondamentale, inserisci un valore corretto", "The Agency/Office is an essential information, enter a correct value")
        AddMessage("L'identificativo della postazione è un dato fondamentale, inserisci un valore corretto", "The Workstation name is an essential information, enter a correct value")

        AddMessage("Impostazioni Generali", "General Settings")
        AddMessage("Impostazione Bilance", "Scales Settings")
        AddMessage("Impostazioni Stampa", "Printing Settings")
        AddMessage("Impostazioni Database", "Database Settings")

        AddMessage("In scarico", "Unloading")
        AddMessage("In carico", "Loading")
        AddMessage("Non aggiornare", "Not update")
        AddMessage("Richiedi se aggiornare", "Request if to upgrade")
        AddMessage("Aggiorna automaticamente", "Automatically update")
        AddMessage("Sincronizzazione non disponibile", "Synchronization not allowed")

        AddMessage("Seleziona cliente...", "Select customer...")
        ' Same keys as in the customer buttons section above: in English the table keeps "Deselect
        ' customer" from the first call, not the "Deselect customer..." given here.
        AddMessage("Deseleziona cliente", "Deselect customer...")

        AddMessage("Selezione Imballo", "Package Selection")
        AddMessage("Pagina", "Page")

        AddMessage("Esportazione Dati", "Export Data")
        ' The filter uses the description|pattern pairs of Windows Forms file dialogs; both halves
        ' list the same four pairs in the same order (xls, xlsx, csv, txt), so a given filter
        ' index picks the same extension in either language.
        AddMessage("Cartella di lavoro Microsoft Excel (*.xls)|*.xls|Cartella di lavoro Microsoft Excel 2007 (*.xlsx)|*.xlsx|File CSV (*.csv)|*.csv|File di testo (*.txt)|*.txt",
                   "Microsoft Excel Workbook (*.xls)|*.xls|Microsoft Excel 2007 Workbook (*.xlsx)|*.xlsx|CSV file (*.csv)|*.csv|Text file (*.txt)|*.txt")
        AddMessage("Esportazione dati completata con successo. Si desidera aprire direttamente il file?",
                   "Data export completed successfully. You want to open the file?")

        AddMessage("Foglio1", "Sheet1")

        AddMessage("Virgola", "Comma")
        AddMessage("Tabulazione", "Tab")
        AddMessage("Punto e virgola", "Semicolon")

        ' Unlike the similar key in the TCP section, this one ends with a space and no dots, so
        ' the two are separate entries with their own English texts.
        AddMessage("Porta chiusa. Impossibile trasmettere sulla porta ", "Port closed. Failed to send data on ")

        ' eventi tcp
        AddMessage("Impossibile connettersi all'indirizzo specificato...", "Unable to connect to the specified address...")
        AddMessage("Porta chiusa. Impossibile trasmettere sulla porta...", "Port closed. Failed to send data...")
        AddMessage("Connessione interrotta! Impossibile trovare l'indirizzo specificato...", "Lost connection! Specified address not exists...")
    End Sub

    ''' <summary>
    ''' Picks the English half only when currentLanguage equals LANG_EN, so currentLanguage must be
    ''' set before the first call; the Italian text is always the key.
    ''' </summary>
    Private Sub AddMessage(it As String, en As String)
        Dim content As String = it
        If currentLanguage = LANG_EN Then
            content = en
        End If

        ' Checking first, instead of calling Add directly, avoids the ArgumentException
        ' Dictionary.Add raises for an existing key, which would otherwise stop SetDictionary at
        ' the first repeated entry.
        If strToLang.ContainsKey(it) = False Then
            strToLang.Add(it, content)
        End If
    End Sub
End Module
