' Builds the byte stream sent to the label printer for one weighing record. It picks a template
' file, gathers values from the record and from the product, package, customer and supplier
' lookups, then copies the template byte by byte, replacing four-character # codes with those
' values. Byte 92 followed by three digits becomes one raw byte, and text between byte 91 and byte
' 93 forms a block that can be dropped when one of its codes resolves to empty. It shares FormMain
' fields: printFormatFile records the chosen template, printerLogo caches the logo between calls,
' and printImages, scaleUm, scaleName, printerFormatsDirectory and temporaryFormatFile are read.
' Errors are logged and shown, and the bytes built so far are still returned.
Imports System.Data.SqlClient
Imports System.IO
Imports System.ComponentModel
Imports System.Text
Imports OnBarcode.Barcode.WinForms
Imports Microsoft.VisualBasic.CompilerServices

Partial Public Class FormMain
    Inherits Form

#Region "Label"
    ''' <summary>
    ''' Returns raw printer bytes, not text. The result list grows while the template is scanned. If
    ''' an exception is caught partway, whatever the list already holds is returned. When no
    ''' template file exists, the returned array is empty.
    ''' </summary>
    Private Function PrintFormatOutput(ByVal record As DataRowView) As Byte()
        Dim result As New List(Of Byte)
        Try
            ' **************************************************************************************
            ' cerco formato etichetta di stampa
            ' **************************************************************************************
            Dim formatName As String = String.Empty
            Dim id As Integer = 0
            ' ProductId picks the product whose Label column names a per-product template. A zero
            ' or non-numeric id leaves formatName empty, so the fallbacks below decide the
            ' template.
            Dim wert As Object = record("ProductId")
            If wert IsNot Nothing AndAlso IsNumeric(wert) Then id = CInt(wert)
            '
            If id > 0 Then formatName = FormProducts.LoadProduct(id).Item("Label").ToString()
            '
            Dim msg As String = GlobalMessages.Translate("Etichetta personalizzata non disponibile...")
            ' The template is chosen in this order: the product's Label, then temporaryFormatFile,
            ' then the file LABEL in printerFormatsDirectory. msg follows that choice, so the
            ' message shown when the file is missing refers to a custom label or to the standard
            ' one.
            printFormatFile = formatName
            If printFormatFile = String.Empty Then printFormatFile = temporaryFormatFile
            If printFormatFile = String.Empty Then
                msg = GlobalMessages.Translate("Etichetta standard non disponibile...")
                printFormatFile = printerFormatsDirectory & "\LABEL"
                ' The default labels directory uses LABEL.rtf and any other directory uses
                ' LABEL.txt. For example, a directory ending with LABEL_PATH_DEFAULT resolves to
                ' that directory plus \LABEL.rtf.
                If printerFormatsDirectory.EndsWith(LABEL_PATH_DEFAULT) Then
                    printFormatFile &= ".rtf"
                Else
                    printFormatFile &= ".txt"
                End If
            End If

            ' All value gathering and substitution happen only when the chosen file exists.
            ' Otherwise result stays empty and msg is shown at the end.
            If My.Computer.FileSystem.FileExists(printFormatFile) Then
                ' dichiaro i campi disponibili
                ' variabile sistema
                Dim idArticle As Integer = 0
                ' The weighing record's own ID is the value that #WID prints.
                wert = record("ID")
                If wert IsNot Nothing Then idArticle = CInt(wert)

                ' ******************************************************************************************************************
                ' carico logo
                ' ******************************************************************************************************************
                If printerLogo Is Nothing Then
                    ' The logo is loaded only while printerLogo is Nothing, so later labels reuse
                    ' the cached image. A missing Logo.png falls back to the DefaultLogo resource,
                    ' and so does a read failure, which is also logged.
                    If My.Computer.FileSystem.FileExists(ApplicationDirectory(2) & "\Logo.png") Then
                        Try
                            Using objStreamReader = New StreamReader(ApplicationDirectory(2) & "\Logo.png")
                                printerLogo = LoadBitmapCopy(objStreamReader.BaseStream)
                            End Using
                        Catch ex As Exception
                            ' File can not be opened
                            printerLogo = My.Resources.DefaultLogo
                            WriteLog(ex)
                        End Try
                    Else
                        printerLogo = My.Resources.DefaultLogo
                    End If
                End If
                ' ******************************************************************************************************************
                ' carico unità di misura
                ' ******************************************************************************************************************
                Dim weightUm As String = "kg"
                Dim weightFactor As Integer = 1
                ' The record's scale id indexes scaleUm to choose the unit. A gram scale sets
                ' factor 1000, so #UTR, #UNT and #UGR multiply by 1000 and append g; for example,
                ' 1.25 prints as 1250 g. Any other unit keeps kg and factor 1.
                wert = record("idScale")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then
                    Select Case scaleUm(CInt(wert))
                        Case UM.GR
                            weightUm = "g"
                            weightFactor = 1000
                        Case UM.KG
                            weightUm = "kg"
                    End Select
                End If
                ' ******************************************************************************************************************
                ' carico data ora
                ' ******************************************************************************************************************
                Dim dt As Date = Nothing
                ' dt starts as Nothing, which for Date is Date.MinValue. A missing or invalid date
                ' therefore gives day 1, month 1, year 1 and time 00:00:00, so #WDY would print
                ' 0001.
                wert = record("DateTime")
                If wert IsNot Nothing AndAlso IsDate(wert) Then dt = CDate(wert)
                Dim dd As Integer = dt.Day()
                Dim mm As Integer = dt.Month()
                Dim yy As Integer = dt.Year()
                Dim hh As Integer = dt.Hour()
                Dim nn As Integer = dt.Minute()
                Dim ss As Integer = dt.Second()
                ' ******************************************************************************************************************
                ' carico peso
                ' ******************************************************************************************************************
                Dim Peso As Decimal = 0
                ' Peso is the net weight. #WGR adds tara to it to print the gross weight.
                wert = record("Weight")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then Peso = CDec(wert)
                ' ******************************************************************************************************************
                ' carico TARA
                ' ******************************************************************************************************************
                Dim tara As Decimal = 0
                wert = record("Tare")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then tara = CDec(wert)
                ' ******************************************************************************************************************
                ' carico PMU
                ' ******************************************************************************************************************
                Dim pmu As Decimal = 0
                wert = record("Pmu")
                ' pmu is converted to Double before printing by #WPR and #UPR.
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then pmu = CDec(wert)
                ' ******************************************************************************************************************
                ' carico numero pezzi
                ' ******************************************************************************************************************
                Dim Qta As Integer = 0
                wert = record("Pieces")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then Qta = CInt(wert)
                ' ******************************************************************************************************************
                ' carico Serial
                ' ******************************************************************************************************************
                Dim serial As String = record("S/N").ToString()
                ' ******************************************************************************************************************
                ' carico Batch
                ' ******************************************************************************************************************
                Dim Batch As String = record("Batch").ToString()
                ' ******************************************************************************************************************
                ' carico alibi memory (numero seguenziale)
                ' ******************************************************************************************************************
                Dim alibi As Integer = 0
                wert = record("AlibiMemory")
                ' An alibi value of 0 leaves #WFS empty, which can drop the enclosing block.
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then alibi = CInt(wert)
                ' ******************************************************************************************************************
                ' carico target
                ' ******************************************************************************************************************
                Dim Peso1 As Decimal = 0
                wert = record("Target")
                ' Peso1 holds the target value printed by #SET.
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then
                    Peso1 = CDec(wert)
                End If
                ' ******************************************************************************************************************
                ' carico target mode
                ' ******************************************************************************************************************
                Dim targetUnitOfMeasure As String = weightUm
                ' TargetMode is cast to UM to label the target. Values other than GR, KG and PCS
                ' keep the scale unit chosen above.
                wert = record("TargetMode")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then
                    Select Case CType(wert, UM)
                        Case UM.GR
                            targetUnitOfMeasure = "g"
                        Case UM.KG
                            targetUnitOfMeasure = "kg"
                        Case UM.PCS
                            targetUnitOfMeasure = "PCS"
                    End Select
                End If
                ' ******************************************************************************************************************
                ' carico tolleranza
                ' * Se scritta anche la percentuale usa quella altrimenti preleva le tolleranze minime e massime
                ' *	Max - Min	oppure	+/-	et %
                ' ******************************************************************************************************************
                Dim tolleranza As String = String.Empty
                ' A positive percentage gives text such as +/-2%. With zero or a negative
                ' percentage, the minimum and maximum are used instead: min 0.5, max 1.2 and kg
                ' give 0.5/1.2 kg. Without a numeric max it is Min 0.5 kg, and with neither it is
                ' Min 0 kg. A non-numeric TolerPercent leaves the text empty.
                wert = record("TolerPercent")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then
                    If CDec(wert) > 0 Then
                        tolleranza = "+/-" & CDec(wert).ToString() & "%"
                    Else
                        tolleranza = "0"
                        wert = record("ToleranceMin")
                        If wert IsNot Nothing AndAlso IsNumeric(wert) Then
                            tolleranza = CDec(wert).ToString()
                        End If
                        wert = record("ToleranceMax")
                        If wert IsNot Nothing AndAlso IsNumeric(wert) Then
                            ' The minimum text built above becomes the left side of min/max,
                            ' followed by the target unit.
                            tolleranza = tolleranza & "/" & CDec(wert).ToString() & " " & targetUnitOfMeasure
                        Else
                            tolleranza = "Min " & tolleranza & " " & targetUnitOfMeasure
                        End If
                    End If
                End If
                ' ******************************************************************************************************************
                ' campi articolo
                ' * codice, nome, barcode, note
                ' * prodotto selezionato (così come sono visualizzati) se presenti
                ' ******************************************************************************************************************
                Dim tbProductCode As String = String.Empty
                Dim tbProductName As String = String.Empty
                Dim tbProductBarcode As String = String.Empty
                Dim tbProductNotes As String() = New String() {String.Empty, String.Empty, String.Empty}
                Dim productPicture As Image = Nothing
                ' id is reused for each lookup. The product is loaded again here to read its
                ' display fields.
                id = 0
                wert = record("ProductId")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then id = CInt(wert)
                '
                If id > 0 Then
                    Dim f = FormProducts.LoadProduct(id)
                    tbProductCode = f.Item("Code").ToString()
                    tbProductName = f.Item("Name").ToString()
                    tbProductBarcode = f.Item("Barcode").ToString()
                    Dim lineForeach As String
                    ' Notes are split on CR. Only the first three pieces are kept; extra lines are
                    ' ignored and missing ones stay empty. CR and LF are stripped, so with CRLF
                    ' text such as A, CR, LF, B, the second piece starts with LF and becomes B.
                    Dim lines As String() = f.Item("Notes").ToString().Split(vbCr)
                    Dim idx As Integer = 0
                    For Each lineForeach In lines
                        If idx < tbProductNotes.Length Then tbProductNotes(idx) = lineForeach.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty)
                        idx += 1
                    Next
                    ' The picture is read only when printImages is set and the Image column is not
                    ' DBNull. Its bytes pass through a MemoryStream into LoadBitmapCopy. Any
                    ' failure is swallowed and productPicture stays Nothing, and that Nothing is
                    ' what #PIC then passes to EPL_Image.
                    If printImages Then
                        If f("Image") IsNot DBNull.Value Then
                            Try
                                GC.Collect() : GC.WaitForPendingFinalizers()
                                Dim bits As Byte() = CType(f("Image"), Byte())
                                Dim memStream As New MemoryStream(bits)
                                productPicture = LoadBitmapCopy(memStream)
                                memStream.Dispose()
                            Catch
                            End Try
                        End If
                    End If
                Else
                    ' Without a product id, the name and notes come from the record's own columns,
                    ' and the product code and barcode stay empty.
                    tbProductName = record("ProductName").ToString()
                    Dim lineForeach As String
                    Dim lines As String() = record("ProductNotes").ToString().Split(vbCr)
                    Dim idx As Integer = 0
                    For Each lineForeach In lines
                        ' Same three-line split as above, applied to the record's ProductNotes
                        ' column.
                        If idx < tbProductNotes.Length Then tbProductNotes(idx) = lineForeach.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty)
                        idx += 1
                    Next
                End If
                ' ******************************************************************************************************************
                ' categoria impiegata per classificare l'articolo
                ' trattata come campo testo libero
                ' ******************************************************************************************************************
                Dim tbCategory As String = record("Category").ToString()
                ' ******************************************************************************************************************
                ' campi imballo
                ' * codice, descrizione, tara
                ' * confezione selezionata (così come sono visualizzati) se presenti
                ' ******************************************************************************************************************
                Dim tbPackCode As String = String.Empty
                Dim tbPackName As String = String.Empty
                Dim tbPackGross As Decimal = 0
                id = 0
                ' PackageId drives the package lookup the same way ProductId drives the product
                ' lookup.
                wert = record("PackageId")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then id = CInt(wert)
                '
                If id > 0 Then
                    Dim f = FormPackages.LoadPackage(id)
                    tbPackCode = f.Item("Code").ToString()
                    tbPackName = f.Item("Name").ToString()
                    wert = f.Item("Tare")
                    ' tbPackGross comes from the package's Tare column and is printed by #ITR. It
                    ' stays 0 when that value is not numeric.
                    If wert IsNot Nothing AndAlso IsNumeric(wert) Then tbPackGross = CDec(wert)
                Else
                    ' Without a package id, only the name is known, so #ICC prints empty and #ITR
                    ' prints 0.
                    tbPackName = record("PackageName").ToString()
                End If
                ' ******************************************************************************************************************
                ' clienti
                ' * codice, ragione sociale, indirizzo, città, partita iva
                ' ******************************************************************************************************************
                Dim tbBuyerCode As String = String.Empty
                Dim tbBuyerName As String = String.Empty
                Dim tbBuyerAddress As String = String.Empty
                Dim tbBuyerCity As String = String.Empty
                Dim tbBuyerVat As String = String.Empty
                id = 0
                ' CustomerId selects the buyer fields. With no id, only the record's CustomerName
                ' is used.
                wert = record("CustomerId")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then id = CInt(wert)
                '
                If id > 0 Then
                    Dim f = FormCustomers.LoadCustomer(id)
                    tbBuyerCode = f.Item("Code").ToString()
                    tbBuyerName = f.Item("Name").ToString()
                    tbBuyerAddress = f.Item("Address").ToString()
                    tbBuyerCity = f.Item("City").ToString()
                    tbBuyerVat = f.Item("Vat").ToString()
                Else
                    tbBuyerName = record("CustomerName").ToString()
                End If
                ' ******************************************************************************************************************
                ' fornitori
                ' * codice, ragione sociale, indirizzo, città, partita iva
                ' ******************************************************************************************************************
                Dim tbSupplierCode As String = String.Empty
                Dim tbSupplierName As String = String.Empty
                Dim tbSupplierAddress As String = String.Empty
                Dim tbSupplierCity As String = String.Empty
                Dim tbSupplierVat As String = String.Empty
                id = 0
                ' Supplier fields are read by SupplierId through FormCustomers.LoadCustomer, using
                ' the same loader and the same column names as the buyer.
                wert = record("SupplierId")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then id = CInt(wert)
                '
                If id > 0 Then
                    Dim f = FormCustomers.LoadCustomer(id)
                    tbSupplierCode = f.Item("Code").ToString()
                    tbSupplierName = f.Item("Name").ToString()
                    tbSupplierAddress = f.Item("Address").ToString()
                    tbSupplierCity = f.Item("City").ToString()
                    tbSupplierVat = f.Item("Vat").ToString()
                Else
                    ' Without a supplier id, only the record's SupplierName is available, and the
                    ' other supplier codes print empty.
                    tbSupplierName = record("SupplierName").ToString()
                End If
                ' ******************************************************************************************************************
                ' ordine di produzione
                ' ******************************************************************************************************************
                Dim jobOrder As String = record("Job").ToString()
                ' ******************************************************************************************************************
                ' bolla in arrivo
                ' ******************************************************************************************************************
                Dim ddt As String = record("Ddt").ToString()
                ' ******************************************************************************************************************
                ' note (vettore testo libero)
                ' ******************************************************************************************************************
                Dim tbNotes As String() = New String() {String.Empty, String.Empty, String.Empty}
                Dim lineForeach2 As String
                ' The record's Notes use the same three-line split, feeding #TX1, #TX2 and #TX3.
                Dim lines2 As String() = record("Notes").ToString().Split(vbCr)
                Dim idx2 As Integer = 0
                For Each lineForeach2 In lines2
                    If idx2 < tbNotes.Length Then tbNotes(idx2) = lineForeach2.Replace(vbCr, String.Empty).Replace(vbLf, String.Empty)
                    idx2 += 1
                Next
                ' ******************************************************************************************************************
                ' nome bilancia
                ' ******************************************************************************************************************
                Dim idScale As String = String.Empty
                ' scaleName, indexed by the scale id, gives the text for #WBL.
                wert = record("IdScale")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then
                    idScale = scaleName(CInt(wert))
                End If
                '
                'WBL	Weight Balance [Identificativo della bilancia]
                'WPL	Weight Platform [Indica piattaforma di pesata: A-A+B-B]
                '
                Dim weightPlatformLabel As String = String.Empty
                wert = record("IdPlatform")
                If wert IsNot Nothing AndAlso IsNumeric(wert) Then
                    ' Each platform mode gets its own label, and both remote modes share one
                    ' label. Any other value leaves the text empty.
                    Select Case CInt(wert)
                        Case GroupMode.A_B
                            weightPlatformLabel = GlobalMessages.Translate("Piattaforma") & " A+B"
                        Case GroupMode.Remote_A, GroupMode.Remote_B
                            weightPlatformLabel = GlobalMessages.Translate("Bilancia remota")
                        Case GroupMode.B_Only
                            weightPlatformLabel = GlobalMessages.Translate("Piattaforma") & " B"
                        Case GroupMode.A_Only
                            weightPlatformLabel = GlobalMessages.Translate("Piattaforma") & " A"
                    End Select
                End If
                ' ******************************************************************************************************************
                ' operatore
                ' ******************************************************************************************************************
                Dim Operator_ As String = record("Operator").ToString()
                ' ******************************************************************************************************************
                ' ditta
                ' ******************************************************************************************************************
                Dim tbAgency As String = record("Agency").ToString()
                ' ******************************************************************************************************************
                ' postazione di carico
                ' ******************************************************************************************************************
                Dim tbWorkstation As String = record("Workstation").ToString()
                ' ******************************************************************************************************************
                ' apro file
                ' ******************************************************************************************************************
                Dim fs As New FileStream(printFormatFile, FileMode.Open, FileAccess.Read)
                Dim br As New BinaryReader(CType(fs, Stream))
                Dim data(CInt(fs.Length)) As Byte
                data = br.ReadBytes(CInt(fs.Length))
                fs.Close()
                ' smplstart is the output index where the current block began. smplstop marks that
                ' block for removal. A smplstart of 0 means no block is open.
                Dim smplstart As Integer = 0
                Dim smplstop As Boolean = False
                ' ******************************************************************************************************************
                ' analizzo struttura
                ' ******************************************************************************************************************
                For k As Integer = 0 To data.Length - 1
                    ' The closing byte 93 and the opening byte 91 are both control bytes and are
                    ' never written to the output.
                    If data(k) = 93 Then
                        smplstop = False
                        smplstart = 0
                    ElseIf smplstop Then
                        '# dati articoli trattati fuori dal separatore di campione
                        Do While result.Count > smplstart
                            result.RemoveAt(smplstart)
                        Loop
                    ElseIf data(k) = 91 Then
                        ' Remembers where this block's output starts, so it can be removed later.
                        smplstart = result.Count
                    ElseIf k <= data.Length - 4 And data(k) = 92 Then ' trovata codifica ascii
                        Dim cod3 As String = ChrW(data(k + 1)) & ChrW(data(k + 2)) & ChrW(data(k + 3))
                        If IsNumeric(cod3) AndAlso CInt(cod3) < 255 Then
                            Dim c As Integer = CInt(cod3)
                            result.Add(CByte(c))
                            ' This skips the three digits; the loop's Next then moves past the
                            ' last one.
                            k += cod3.Length
                        Else
                            result.Add(data(k))
                        End If
                    ElseIf k <= data.Length - 4 And data(k) = 35 Then ' # trovato codice di sistema
                        '##################################################################################
                        ' WID Weight ID [Codice identificativo]
                        ' WDD Weight Day [Giorno di pesatura]
                        ' WDM Weight Month [Mese di pesatura]
                        ' WDY Weight Year [Anno di pesatura]
                        ' WTH Weight time hour [Ora di pesatura] WTM Weight time minute [Minuti di pesatura]
                        ' WTS Weight time second [secondi di pesatura]
                        'JOB Job Order [Commessa in produzione]
                        'DDT Delivery Note [Numero documento]
                        '
                        'CCC Customer Code [Codice cliente]
                        'CNM Customer Name [Ragione sociale
                        'CAD Customer Address [Indirizzo cliente]
                        'CCT Customer City [Città cliente]
                        'CCI customer VAT identification Number [Partita iva]
                        '
                        'SCC Supplier Code [Codice fornitore]
                        'SNM Supplier Name [Ragione sociale
                        'SAD Supplier Address [Indirizzo fornitore]
                        'SCT Supplier City [Città fornitore]
                        'SCI Supplier VAT identification Number [Partita iva]
                        'HDI description premium Article image [Logo]
                        'PIC description premium Article image [Immagine articolo opzione premium]
                        Dim codeValue As String = String.Empty
                        ' cod4 includes the leading #, so each Case compares all four characters.
                        Dim cod4 As String = ChrW(data(k)) & ChrW(data(k + 1)) & ChrW(data(k + 2)) & ChrW(data(k + 3))
                        Select Case cod4
                            Case "#WID"
                                codeValue = idArticle.ToString()
                            Case "#WDD"
                                ' Date and time parts are zero-padded; for example, day 5 prints
                                ' as 05 and the year prints with four digits.
                                codeValue = dd.ToString().PadLeft(2, "0"c)
                            Case "#WDM"
                                codeValue = mm.ToString().PadLeft(2, "0"c)
                            Case "#WDY"
                                codeValue = yy.ToString().PadLeft(4, "0"c)
                            Case "#WTH"
                                codeValue = hh.ToString().PadLeft(2, "0"c)
                            Case "#WTM"
                                codeValue = nn.ToString().PadLeft(2, "0"c)
                            Case "#WTS"
                                codeValue = ss.ToString().PadLeft(2, "0"c)
                                '
                            Case "#SER"
                                ' Serial, lot, job and delivery note pass through TextAlign with
                                ' fixed widths of 10, 12, 20 and 6 and centre alignment. #BCH
                                ' prints the same batch value without alignment.
                                codeValue = TextAlign(serial, 10, HorizontalAlignment.Center, False)
                            Case "#LOT"
                                codeValue = TextAlign(Batch, 12, HorizontalAlignment.Center, False)
                            Case "#BCH"
                                codeValue = Batch
                            Case "#WFS" ' rilevo alibi memory 
                                If alibi > 0 Then
                                    ' The alibi number is padded to six digits, so 42 prints as
                                    ' 000042. A value of 0 leaves the code empty.
                                    codeValue = alibi.ToString().PadLeft(6, "0"c)
                                End If
                            Case "#JOB"
                                codeValue = TextAlign(jobOrder, 20, HorizontalAlignment.Center, False)
                            Case "#DDT"
                                codeValue = TextAlign(ddt, 6, HorizontalAlignment.Center, False)
                            Case "#TX1"
                                codeValue = tbNotes(0)
                            Case "#TX2"
                                codeValue = tbNotes(1)
                            Case "#TX3"
                                codeValue = tbNotes(2)
                                ' anagrafica aggiuntiva da bilancia
                            Case "#WBL"
                                codeValue = idScale
                            Case "#WPL"
                                codeValue = weightPlatformLabel
                            Case "#WOP"
                                codeValue = Operator_
                            Case "#AGC"
                                codeValue = tbAgency
                            Case "#WRK"
                                codeValue = tbWorkstation
                            Case "#WTR"
                                codeValue = tara.ToString()
                            Case "#WNT"
                                codeValue = Peso.ToString()
                            Case "#WGR"
                                ' Gross is net plus tare, using the record values without the unit
                                ' factor.
                                codeValue = (Peso + tara).ToString()
                            Case "#UTR"
                                ' The unit factor applies to the #U codes. With a gram scale, a
                                ' net of 1.25 and a tare of 0.3 print as 1250 g, 300 g and 1550 g,
                                ' each centred in width 10.
                                codeValue = TextAlign((tara * weightFactor).ToString() & " " & weightUm, 10, HorizontalAlignment.Center, False)
                            Case "#UNT"
                                codeValue = TextAlign((Peso * weightFactor).ToString() & " " & weightUm, 10, HorizontalAlignment.Center, False)
                            Case "#UGR"
                                codeValue = TextAlign(((Peso * weightFactor) + (tara * weightFactor)).ToString() & " " & weightUm, 10, HorizontalAlignment.Center, False)
                            Case "#WKG"
                                codeValue = weightUm
                            Case "#WPR"
                                codeValue = Convert.ToDouble(pmu).ToString()
                            Case "#WAM"
                                codeValue = Qta.ToString()
                            Case "#UPR"
                                ' #UPR always appends g, whatever the scale unit, and centres the
                                ' text in width 16.
                                codeValue = TextAlign(Convert.ToDouble(pmu).ToString() & " g", 16, HorizontalAlignment.Center, False)
                            Case "#UAM"
                                codeValue = TextAlign(Qta.ToString(), 10, HorizontalAlignment.Center, False)
                            Case "#SET"
                                codeValue = Peso1.ToString()
                            Case "#SKG"
                                codeValue = targetUnitOfMeasure
                            Case "#TOL"
                                codeValue = tolleranza
                            Case "#PCC"
                                codeValue = tbProductCode
                            Case "#PNM"
                                codeValue = tbProductName
                            Case "#PBR"
                                codeValue = tbProductBarcode
                            Case "#PD1"
                                codeValue = tbProductNotes(0)
                            Case "#PD2"
                                codeValue = tbProductNotes(1)
                            Case "#PD3"
                                codeValue = tbProductNotes(2)
                            Case "#ICC"
                                codeValue = tbPackCode
                            Case "#INM"
                                codeValue = tbPackName
                            Case "#ITR"
                                codeValue = tbPackGross.ToString()
                            Case "#GNM"
                                codeValue = tbCategory
                            Case "#CCC"
                                codeValue = tbBuyerCode
                            Case "#CNM"
                                codeValue = tbBuyerName
                            Case "#CAD"
                                codeValue = tbBuyerAddress
                            Case "#CCT"
                                codeValue = tbBuyerCity
                            Case "#CCI"
                                codeValue = tbBuyerVat
                            Case "#SCC"
                                codeValue = tbSupplierCode
                            Case "#SNM"
                                codeValue = tbSupplierName
                            Case "#SAD"
                                codeValue = tbSupplierAddress
                            Case "#SCT"
                                codeValue = tbSupplierCity
                            Case "#SCI"
                                codeValue = tbSupplierVat
                            ' #HD1, #HD2 and #HD3 always resolve to empty. Inside a block that
                            ' already has output, they trigger the block's removal.
                            Case "#HD1"
                                codeValue = String.Empty
                            Case "#HD2"
                                codeValue = String.Empty
                            Case "#HD3"
                                codeValue = String.Empty
                            ' Image codes carry three four-digit parameters in the form
                            ' (xxxx,yyyy,llll) right after the code. They give x, y and a length
                            ' for EPL_Image.
                            Case "#PIC", "#HDI"
                                ' carico x e y
                                Dim x As Integer = 0
                                Dim y As Integer = 0
                                Dim len As Integer = 0
                                Dim numero As String
                                '
                                numero = ChrW(data(k + 5)) & ChrW(data(k + 6)) & ChrW(data(k + 7)) & ChrW(data(k + 8))
                                If IsNumeric(numero) Then
                                    x = CInt(numero)
                                End If
                                '
                                numero = ChrW(data(k + 10)) & ChrW(data(k + 11)) & ChrW(data(k + 12)) & ChrW(data(k + 13))
                                If IsNumeric(numero) Then
                                    y = CInt(numero)
                                End If
                                '
                                numero = ChrW(data(k + 15)) & ChrW(data(k + 16)) & ChrW(data(k + 17)) & ChrW(data(k + 18))
                                If IsNumeric(numero) Then
                                    len = CInt(numero)
                                End If
                                '
                                If len > 0 Then
                                    ' This skips the 16-character parameter text. With the later
                                    ' skip of 3 and the loop's Next, k advances 20 bytes in total,
                                    ' past #PIC(0100,0050,0200).
                                    k = k + "(0000,0000,0000)".Length()
                                    If cod4 = "#PIC" Then
                                        codeValue = EPL_Image(productPicture, x, y, len)
                                    Else
                                        codeValue = EPL_Image(printerLogo, x, y, len)
                                    End If
                                Else
                                    ' formato errato
                                    codeValue = cod4
                                End If
                            ' An unknown code is written back as its own four characters, so a #
                            ' that does not start a known code stays in the text.
                            Case Else
                                ' formato errato
                                codeValue = cod4
                        End Select
                        ' Values are encoded with Encoding.Default. An empty value marks the open
                        ' block for removal only when smplstart is above 0 and the block has
                        ' already produced output. A block starting at output index 0, or an empty
                        ' code that comes first in its block, does not set smplstop.
                        If codeValue <> String.Empty Then
                            result.AddRange(System.Text.Encoding.Default.GetBytes(codeValue))
                        ElseIf smplstart > 0 And smplstart < result.Count Then
                            smplstop = True
                        End If
                        ' Skips the remaining three code characters; the loop's Next supplies the
                        ' fourth step.
                        k = k + (cod4.Length - 1)
                    Else
                        ' Every other byte is copied unchanged, including text inside an open
                        ' block.
                        result.Add(data(k))
                    End If
                Next

            Else
                ' Shown only when no template file was found. In that case the returned array is
                ' empty.
                ShowMessage(msg, True, 5000, True)
            End If
        Catch ex As Exception
            ' Any failure while gathering values or parsing is logged and shown. The bytes
            ' produced so far are still returned below.
            WriteLog(ex)
            ShowMessage(ex.Message, True, 5000, True)
        End Try
        Return result.ToArray
    End Function

#End Region

End Class
