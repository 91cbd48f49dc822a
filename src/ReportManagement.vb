' Prints, previews and exports the contents of a DataGridView as a tabular report. Print and
' Preview load the saved page settings, reset the shared counters and hand a PrintDocument to the
' printing system. That system calls Report_PrintPage once per page, and recordCounter,
' pageCounter and the sums in totalColumns carry over between those calls until Report_EndPrint
' resets them. Only visible columns with non-blank headers are used, in display order; when more
' than one row is selected, only the selected rows are printed or exported, in grid order.
' ExportToFile asks for a target file and sends the data to an Excel, CSV or padded-text writer
' chosen by the file's extension.
Imports System.Data.OleDb
Imports System.IO
Imports System.Threading

Public Class ReportManagement

    ''' <summary>
    ''' These strings are translated once, when the instance is constructed, so a later language
    ''' change does not affect an existing instance.
    ''' </summary>
    Private ReadOnly MSG_TOTAL As String = GlobalMessages.Translate("TOTALE")
    Private ReadOnly MSG_PAGE As String = GlobalMessages.Translate("Pagina")

    Private ReadOnly MSG_EXPORT As String = GlobalMessages.Translate("Esportazione Dati")
    Private ReadOnly MSG_FILE_FILTER As String = GlobalMessages.Translate( _
                      "Cartella di lavoro Microsoft Excel (*.xls)|*.xls|Cartella di lavoro Microsoft Excel 2007 (*.xlsx)|*.xlsx|File CSV (*.csv)|*.csv|File di testo (*.txt)|*.txt")
    Private ReadOnly MSG_SUCCESS As String = GlobalMessages.Translate( _
                          "Esportazione dati completata con successo. Si desidera aprire direttamente il file?")
    Private ReadOnly MSG_SHEET1 As String = GlobalMessages.Translate("Foglio1")
    ''' <summary>
    ''' Row 0 holds the separator characters written to files and row 1 their translated names shown
    ''' in the separator dialog. The same index selects from both rows, so the two rows must keep
    ''' the same order and length.
    ''' </summary>
    Private ReadOnly MSG_SEPARATORS As String()() = {New String() {",", vbTab, ";"}, _
                                                     New String() {GlobalMessages.Translate("Virgola"), _
                                                                   GlobalMessages.Translate("Tabulazione"), _
                                                                   GlobalMessages.Translate("Punto e virgola")}}

    Private Const EXT_XLS As Integer = 1
    Private Const EXT_XLSX As Integer = 2
    Private Const EXT_CSV As Integer = 3
    Private Const EXT_TXT As Integer = 4

    Private titleReport As String
    Private dataGridReport As DataGridView
    ''' <summary>
    ''' Grid column Index values, not display positions, of the columns to sum; ResetCounters copies
    ''' them into totalColumns.
    ''' </summary>
    Private totalColumnsIndex As Integer()
    ''' <summary>
    ''' Running sums keyed by grid column Index. The key set decides which columns get totals. The
    ''' values persist across PrintPage calls until a group break or ResetCounters sets them back to
    ''' zero.
    ''' </summary>
    Private ReadOnly totalColumns As New Dictionary(Of Integer, Decimal)
    ''' <summary>
    ''' Grid column Index whose change of value triggers a group break in the printout; -1 turns
    ''' grouping off.
    ''' </summary>
    Private sortedColumn As Integer = -1

    ''' <summary>
    ''' Multiplier for every font size in PrintPage; for example, 1.2 turns the 10-point body text
    ''' into 12 points.
    ''' </summary>
    Private fontZoom As Single

    ''' <summary>
    ''' Both counters persist between PrintPage calls. recordCounter is the next record to print,
    ''' 0-based over TotalDataGridRows, and pageCounter counts the pages already drawn.
    ''' </summary>
    Private pageCounter As Integer
    Private recordCounter As Integer

    ''' <summary>
    '''  Titolo del report
    ''' </summary>
    Public Property Title As String
        Get
            Return titleReport
        End Get
        Set(value As String)
            titleReport = value
        End Set
    End Property

    ''' <summary>
    '''  DataGrid del report
    ''' </summary>
    Public Property DataGrid As DataGridView
        Get
            Return dataGridReport
        End Get
        Set(value As DataGridView)
            dataGridReport = value
        End Set
    End Property

    ''' <summary>
    '''  Ordinamento in base a una colonna selezionata
    ''' </summary>
    Public Property SortingTotal As Integer
        Get
            Return sortedColumn
        End Get
        Set(value As Integer)
            sortedColumn = value
        End Set
    End Property

    ''' <summary>
    '''  Imposta l'array delle colonne contenenti valori monetari
    ''' </summary>
    ''' <param name="columnIndex">Array</param>
    Public Sub SetColumnsWithTotal(columnIndex As Integer())
        ' Only the array is stored here; totalColumns is rebuilt from it in ResetCounters, so a
        ' change takes effect at the next Print or Preview.
        totalColumnsIndex = columnIndex
    End Sub

    ''' <summary>
    '''  Stampa il report
    ''' </summary>
    Public Sub Print()

        Dim doc As New Printing.PrintDocument

        ' PrintPage is raised once per page for as long as HasMorePages is set. EndPrint resets
        ' the counters, so the same document can be rendered again, for instance when printing
        ' from the preview dialog.
        AddHandler doc.PrintPage, AddressOf Report_PrintPage
        AddHandler doc.EndPrint, AddressOf Report_EndPrint

        ' impostazioni layout
        Dim pageSettings As New FormPageSettings

        pageSettings.LoadPageSettings()

        fontZoom = pageSettings.FontZoom

        Dim printersList As New List(Of String)

        ' The saved printer is applied only if it is still installed; otherwise the document keeps
        ' the default printer.
        For Each p As String In Printing.PrinterSettings.InstalledPrinters
            printersList.Add(p)
        Next

        If printersList.Contains(pageSettings.Printer) Then doc.PrinterSettings.PrinterName = pageSettings.Printer

        doc.DefaultPageSettings.Landscape = pageSettings.Landscape

        ' SizeIndex picks matching entries from Sizes and KindList. PaperSize dimensions are in
        ' hundredths of an inch, so 827 by 1169 describes an A4 sheet.
        Dim i As Integer = pageSettings.SizeIndex
        Dim sizeWidth As Integer = pageSettings.Sizes(i).Width
        Dim sizeHeight As Integer = pageSettings.Sizes(i).Height

        Dim selectedPaper As New Printing.PaperSize(pageSettings.KindList(i), sizeWidth, sizeHeight)

        selectedPaper.PaperName = pageSettings.KindList(i)
        doc.DefaultPageSettings.PaperSize = selectedPaper

        doc.DefaultPageSettings.Margins = pageSettings.Margins

        doc.DocumentName = CleanText(titleReport)

        ' Must run before printing starts, because PrintPage continues from whatever recordCounter
        ' and totalColumns already hold.
        ResetCounters()

        Try
            ' Any exception raised while printing is shown in a message box instead of propagating
            ' to the caller.
            doc.Print()
        Catch exceptionObj As Exception

            MsgBox(exceptionObj.Message)
        End Try

    End Sub

    ''' <summary>
    '''  Anteprima del report
    ''' </summary>
    Public Sub Preview()

        ' Same document setup as Print; the preview dialog then renders the pages through the same
        ' PrintPage handler.
        Dim doc As New Printing.PrintDocument

        AddHandler doc.PrintPage, AddressOf Report_PrintPage
        AddHandler doc.EndPrint, AddressOf Report_EndPrint

        ' impostazioni layout
        Dim pageSettings As New FormPageSettings

        pageSettings.LoadPageSettings()

        fontZoom = pageSettings.FontZoom

        Dim printersList As New List(Of String)

        For Each p As String In Printing.PrinterSettings.InstalledPrinters
            printersList.Add(p)
        Next

        If printersList.Contains(pageSettings.Printer) Then doc.PrinterSettings.PrinterName = pageSettings.Printer

        doc.DefaultPageSettings.Landscape = pageSettings.Landscape

        Dim i As Integer = pageSettings.SizeIndex
        Dim sizeWidth As Integer = pageSettings.Sizes(i).Width
        Dim sizeHeight As Integer = pageSettings.Sizes(i).Height

        Dim selectedPaper As New Printing.PaperSize(pageSettings.KindList(i), sizeWidth, sizeHeight)

        selectedPaper.PaperName = pageSettings.KindList(i)
        doc.DefaultPageSettings.PaperSize = selectedPaper

        doc.DefaultPageSettings.Margins = pageSettings.Margins

        doc.DocumentName = CleanText(titleReport)

        ResetCounters()

        Dim PrintView As New PrintPreviewDialog
        PrintView.StartPosition = FormStartPosition.CenterScreen
        PrintView.ShowIcon = False
        ' Zoom 1 shows the page at full size, starting from the first page.
        PrintView.PrintPreviewControl.Zoom = 1
        PrintView.PrintPreviewControl.StartPage = 0
        PrintView.PrintPreviewControl.Document = doc

        ' The dialog is sized against the working area of the monitor that shows the main form.
        Dim currentScreen As Screen = Screen.FromControl(My.Forms.FormMain)
        Dim pageWidth As Integer
        Dim pageHeight As Integer

        ' In landscape the paper's height becomes the horizontal extent, so the two dimensions are
        ' swapped before the fit checks.
        If doc.DefaultPageSettings.Landscape Then
            pageWidth = doc.DefaultPageSettings.PaperSize.Height
            pageHeight = doc.DefaultPageSettings.PaperSize.Width
        Else
            pageWidth = doc.DefaultPageSettings.PaperSize.Width
            pageHeight = doc.DefaultPageSettings.PaperSize.Height
        End If

        ' Each dimension uses the page size if it fits within the working area minus 50, otherwise
        ' that limit. For example, portrait A4 (827 x 1169) on a 1920 x 1040 area gives a width of
        ' 827 and a height of 990.
        If currentScreen.WorkingArea.Width - 50 > pageWidth Then
            PrintView.Width = pageWidth
        Else
            PrintView.Width = currentScreen.WorkingArea.Width - 50
        End If

        If currentScreen.WorkingArea.Height - 50 > pageHeight Then
            PrintView.Height = pageHeight
        Else
            PrintView.Height = currentScreen.WorkingArea.Height - 50
        End If

        Try

            PrintView.ShowDialog()

        Catch exceptionObj As Exception

            MsgBox(exceptionObj.Message)
        End Try

        PrintView.Dispose()
    End Sub

    ''' <summary>
    '''  Stampa i dati sulla pagina
    ''' </summary>
    ''' <param name="sender">Sender</param>
    ''' <param name="e">Parametro</param>
    Private Sub Report_PrintPage(sender As Object, e As Drawing.Printing.PrintPageEventArgs)

        Try

            ' The fonts are created for each page and disposed at the end of this handler.
            Dim fntContent As New Font("Arial", 10 * fontZoom, FontStyle.Regular, GraphicsUnit.Point)
            Dim fntContentBold As New Font("Arial", 10 * fontZoom, FontStyle.Bold, GraphicsUnit.Point)
            Dim fntTitle As New Font("Arial", 14 * fontZoom, FontStyle.Bold, GraphicsUnit.Point)

            ' A body line is 1.5 times the font height. The bottom limit is raised by one such
            ' line to leave a strip for the page number.
            Dim lineHeight As Single = fntContent.GetHeight(e.Graphics) * 1.5
            Dim printWidth As Integer = e.MarginBounds.Width
            Dim printHeight As Integer = e.MarginBounds.Height
            Dim leftPrint As Integer = e.MarginBounds.Left
            Dim rightPrint As Integer = e.MarginBounds.Right
            Dim topPrint As Integer = e.MarginBounds.Top
            Dim bottomPrint As Integer = e.MarginBounds.Bottom - CInt(lineHeight)
            ' This count depends on the grid's selection, so it can be smaller than the grid's row
            ' count.
            Dim totalRows As Integer = TotalDataGridRows()
            Dim columnsCount As Integer = DataGridReport.ColumnCount

            Dim columnsWidth As New List(Of Single)
            Dim totalPosY As Single = topPrint
            Dim totalWidth As Single = 0

            ' colIndex is treated as a display position, so columns print in on-screen order. This
            ' first pass adds up the on-screen widths of the enabled columns.
            For colIndex As Integer = 0 To columnsCount - 1

                If ColumnEnabled(colIndex) Then totalWidth += ColumnByDisplayIndex(colIndex).Width

            Next

            For colIndex As Integer = 0 To columnsCount - 1

                If ColumnEnabled(colIndex) Then

                    ' Each enabled column gets its share of the printable width. With 700 units
                    ' and on-screen widths of 100, 200 and 100 (total 400), the columns get 175,
                    ' 350 and 175. Disabled columns get 0, which keeps columnsWidth indexed by
                    ' display position.
                    columnsWidth.Add(((printWidth * ColumnByDisplayIndex(colIndex).Width) / totalWidth)) ' larghezza percentuale sull'intera larghezza

                Else
                    columnsWidth.Add(0)
                End If

            Next

            ' INTESTAZIONE DELLE COLONNE

            ' Titolo del report
            lineHeight = fntTitle.GetHeight(e.Graphics) * 2

            ' The title is shortened with an ellipsis to fit between the margins and is repeated
            ' at the top of every page.
            Dim rptTitle As String = AbrString(titleReport, fntContentBold, leftPrint, rightPrint, e)

            e.Graphics.DrawString(rptTitle, fntTitle, Brushes.Black, leftPrint, totalPosY)

            totalPosY += lineHeight

            lineHeight = fntContent.GetHeight(e.Graphics) * 1.5

            ' disegna bordi colonne e nomi colonne
            e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY, rightPrint, totalPosY)
            ' Header borders span the full printable width; the vertical lines at the margins
            ' frame the header row.
            e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY, leftPrint, totalPosY + lineHeight)
            e.Graphics.DrawLine(Pens.Black, rightPrint, totalPosY, rightPrint, totalPosY + lineHeight)

            Dim titleLeftPosX As Single = leftPrint

            For colIndex As Integer = 0 To columnsCount - 1

                If ColumnEnabled(colIndex) Then

                    ' Text is centred as column start + half the column width - half the text
                    ' width. For a start of 100, a width of 175 and a text width of 60, that gives
                    ' 157.5. Adding lineHeight / 6 to Y lowers the text inside the row.
                    Dim columnHeaderName As String = AbrString(ColumnByDisplayIndex(colIndex).HeaderText, fntContentBold, titleLeftPosX, titleLeftPosX + columnsWidth.Item(colIndex), e)
                    Dim columnHeaderNameWitdh As Single = e.Graphics.MeasureString(columnHeaderName, fntContentBold).Width / 2

                    e.Graphics.DrawString(columnHeaderName, fntContentBold, Brushes.Black, titleLeftPosX + columnsWidth.Item(colIndex) / 2 - columnHeaderNameWitdh, totalPosY + lineHeight / 6)
                    titleLeftPosX += columnsWidth.Item(colIndex)

                End If

            Next

            totalPosY += lineHeight

            ' disegna bordi colonne inferiore
            e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY, rightPrint, totalPosY)

            ' STAMPA RECORD
            While totalPosY + lineHeight < bottomPrint And recordCounter < totalRows

                ' Row height is counted in lines, with a minimum of 1.
                Dim rowHeight As Integer = 1

                ' calcolo dell'altezza riga (se il testo contiene "a capo" e va su più righe)
                For colIndex As Integer = 0 To columnsCount - 1

                    If ColumnEnabled(colIndex) Then

                        Dim maxCellHeight As Integer = 1
                        Dim cellString As String = ItemByDisplayIndex(colIndex, recordCounter).FormattedValue.ToString

                        ' A multi-line cell is split on LF, CR characters are stripped and blank
                        ' lines are dropped. For example, "A" CR LF CR LF "B" yields two lines.
                        ' The tallest cell among the enabled columns sets the row height.
                        If cellString.Contains(vbLf) Then

                            Dim cellContentRows As New List(Of String)
                            Dim cellStringComplete As String() = cellString.Split(vbLf)

                            For rowIndex As Integer = 0 To cellStringComplete.Length - 1

                                Dim cellLine As String = cellStringComplete(rowIndex).Trim(vbCr).Trim(vbLf)

                                If cellLine.Trim(" ") <> String.Empty Then cellContentRows.Add(cellLine)

                            Next

                            maxCellHeight = cellContentRows.Count

                        End If

                        If rowHeight < maxCellHeight Then rowHeight = maxCellHeight

                    End If

                Next

                ' Extra lines added after this record at a group break: 1 blank line without
                ' totals, or a total line plus a blank line with totals.
                Dim extraRows As Integer = 0

                ' righe aggiuntive per il totale al cambio di valore della colonna ordinata
                If recordCounter < totalRows - 1 And sortedColumn >= 0 Then

                    ' sortedColumn is a grid column Index, but ItemByDisplayIndex searches by
                    ' display position, so it is converted first. Formatted values of this record
                    ' and the next are compared.
                    Dim value As String = ItemByDisplayIndex(DataGridReport.Columns(sortedColumn).DisplayIndex, recordCounter).FormattedValue.ToString
                    Dim nextValue As String = ItemByDisplayIndex(DataGridReport.Columns(sortedColumn).DisplayIndex, recordCounter + 1).FormattedValue.ToString

                    If nextValue <> value Then

                        extraRows = If(totalColumns.Count = 0, 1, 2)

                    End If

                End If

                ' If the row and its group lines do not fit, the loop ends without advancing
                ' recordCounter, so the same record opens the next page.
                If totalPosY + lineHeight * (rowHeight + extraRows) >= bottomPrint Then Exit While

                titleLeftPosX = leftPrint

                ' stampa delle colonne
                For colIndex As Integer = 0 To columnsCount - 1

                    If ColumnEnabled(colIndex) Then

                        Dim cellValue As String = ItemByDisplayIndex(colIndex, recordCounter).FormattedValue.ToString

                        ' Each line of a multi-line cell is drawn one line further down. Values in
                        ' such cells are never added to the totals.
                        If cellValue.Contains(vbLf) Then

                            Dim cellcontentRowIndex As Integer = 0
                            Dim cellContentRows As New List(Of String)
                            Dim cellStringComplete As String() = cellValue.Split(vbLf)

                            For rowIndex As Integer = 0 To cellStringComplete.Length - 1

                                Dim cellLine As String = cellStringComplete(rowIndex).Trim(vbCr).Trim(vbLf)

                                If cellLine.Trim(" ") <> String.Empty Then cellContentRows.Add(cellLine)

                            Next

                            If cellContentRows.Count > 0 Then

                                For rowIndex As Integer = 0 To cellContentRows.Count - 1

                                    Dim titleLeftPosYY As Single = totalPosY + lineHeight * cellcontentRowIndex

                                    Dim cellContent As String = AbrString(cellContentRows(rowIndex), fntContent, titleLeftPosX, titleLeftPosX + columnsWidth.Item(colIndex), e)
                                    Dim cellContentWidth As Single = e.Graphics.MeasureString(cellContent, fntContent).Width / 2
                                    e.Graphics.DrawString(cellContent, fntContent, Brushes.Black, titleLeftPosX + columnsWidth.Item(colIndex) / 2 - cellContentWidth, titleLeftPosYY + lineHeight / 6)
                                    cellcontentRowIndex += 1

                                Next

                            End If

                        Else

                            Dim cellContent As String = AbrString(cellValue, fntContent, titleLeftPosX, titleLeftPosX + columnsWidth.Item(colIndex), e)
                            Dim cellContentWidth As Single = e.Graphics.MeasureString(cellContent, fntContent).Width / 2
                            e.Graphics.DrawString(cellContent, fntContent, Brushes.Black, titleLeftPosX + columnsWidth.Item(colIndex) / 2 - cellContentWidth, totalPosY + lineHeight / 6)

                            ' Only single-line cells in total columns that IsNumeric accepts are
                            ' added, keyed by the column's grid Index.
                            If totalColumns.ContainsKey(ColumnByDisplayIndex(colIndex).Index) Then

                                If IsNumeric(cellValue) Then

                                    totalColumns(ColumnByDisplayIndex(colIndex).Index) += CDec(cellValue)

                                End If

                            End If

                        End If

                        titleLeftPosX += columnsWidth.Item(colIndex)

                    End If

                Next

                ' The top border is redrawn for each row; the side borders span rowHeight lines.
                e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY, rightPrint, totalPosY)
                ' disegna bordi laterali della riga
                e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY, leftPrint, totalPosY + lineHeight * rowHeight)
                e.Graphics.DrawLine(Pens.Black, rightPrint, totalPosY, rightPrint, totalPosY + lineHeight * rowHeight)

                totalPosY += lineHeight * rowHeight

                ' disegna bordi colonne inferiore
                e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY, rightPrint, totalPosY)

                ' totale

                If extraRows > 0 Then

                    ' extraRows is 2 only when totals are configured, so this branch draws the
                    ' group's total line.
                    If extraRows > 1 Then

                        titleLeftPosX = leftPrint

                        ' Makes sure the total label is drawn only once, before the first total
                        ' column.
                        Dim eraseFirstColumn As Boolean = False

                        ' stampa dei totali
                        For colIndex As Integer = 0 To columnsCount - 1

                            If ColumnEnabled(colIndex) Then

                                If totalColumns.ContainsKey(ColumnByDisplayIndex(colIndex).Index) Then

                                    If Not eraseFirstColumn Then

                                        ' The label is cut to fit between leftPrint + 10 and the
                                        ' start of the first total column. If that column is the
                                        ' leftmost, there is no room, AbrString returns an empty
                                        ' string and no label appears.
                                        Dim totalCell As String = AbrString(MSG_TOTAL, fntContentBold, leftPrint + 10, titleLeftPosX, e)
                                        e.Graphics.DrawString(totalCell, fntContentBold, Brushes.Black, leftPrint + 10, totalPosY + lineHeight / 6)

                                        eraseFirstColumn = True

                                    End If

                                    ' The sum is printed with Decimal.ToString in the current
                                    ' culture, with no extra formatting.
                                    Dim totalValue As Decimal = totalColumns.Item(ColumnByDisplayIndex(colIndex).Index)
                                    Dim totalFormatted As String = AbrString(totalValue.ToString, fntContentBold, titleLeftPosX, titleLeftPosX + columnsWidth.Item(colIndex), e)
                                    Dim cellContentWidth As Single = e.Graphics.MeasureString(totalFormatted, fntContentBold).Width / 2
                                    e.Graphics.DrawString(totalFormatted, fntContentBold, Brushes.Black, titleLeftPosX + columnsWidth.Item(colIndex) / 2 - cellContentWidth, totalPosY + lineHeight / 6)

                                End If

                                titleLeftPosX += columnsWidth.Item(colIndex)

                            End If

                        Next

                        ' The keys are kept and every sum is set back to 0, so the next group
                        ' starts counting from zero.
                        Dim totalValues As New List(Of Integer)

                        For Each totalIndex As Integer In totalColumns.Keys

                            totalValues.Add(totalIndex)

                        Next

                        totalColumns.Clear()

                        For totalIndex As Integer = 0 To totalValues.Count - 1

                            totalColumns.Add(totalValues.Item(totalIndex), 0)

                        Next

                        ' disegna bordi colonne inferiore
                        e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY + lineHeight, rightPrint, totalPosY + lineHeight)

                        ' bordi finali colonne

                        e.Graphics.DrawLine(Pens.Black, rightPrint, totalPosY, rightPrint, totalPosY + lineHeight)
                        e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY, leftPrint, totalPosY + lineHeight)

                    End If

                    ' Skips the total line and the blank gap, or just the gap when there are no
                    ' totals.
                    totalPosY += lineHeight * extraRows
                End If

                ' Advances only after the row and its group lines have been fully drawn.
                recordCounter += 1
            End While

            ' Setting HasMorePages makes the PrintDocument raise PrintPage again, and the counters
            ' carry on from where this page stopped.
            If recordCounter < totalRows Then

                e.HasMorePages = True

            Else

                ' Totale senza dettaglio pagine. Disegna riga finale

                If totalColumns.Count > 0 Then

                    ' disegna bordi colonne inferiore
                    e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY + lineHeight, rightPrint, totalPosY + lineHeight)

                    ' bordi finali colonne
                    e.Graphics.DrawLine(Pens.Black, leftPrint, totalPosY, leftPrint, totalPosY + lineHeight)
                    e.Graphics.DrawLine(Pens.Black, rightPrint, totalPosY, rightPrint, totalPosY + lineHeight)

                    ' Final total line after the last record. With grouping active it holds only
                    ' the sums since the last group break, because every break sets them back to
                    ' zero.
                    titleLeftPosX = leftPrint

                    Dim eraseFirstColumn As Boolean = False

                    ' stampa dei totali
                    For colIndex As Integer = 0 To columnsCount - 1

                        If ColumnEnabled(colIndex) Then

                            If totalColumns.ContainsKey(ColumnByDisplayIndex(colIndex).Index) Then

                                If Not eraseFirstColumn Then

                                    Dim totalCell As String = AbrString(MSG_TOTAL, fntContentBold, leftPrint + 10, titleLeftPosX, e)
                                    e.Graphics.DrawString(totalCell, fntContentBold, Brushes.Black, leftPrint + 10, totalPosY + lineHeight / 6)

                                    eraseFirstColumn = True

                                End If

                                Dim totalValue As Decimal = totalColumns.Item(ColumnByDisplayIndex(colIndex).Index)
                                Dim totalFormatted As String = AbrString(totalValue.ToString, fntContentBold, titleLeftPosX, titleLeftPosX + columnsWidth.Item(colIndex), e)
                                Dim cellContentWidth As Single = e.Graphics.MeasureString(totalFormatted, fntContentBold).Width / 2
                                e.Graphics.DrawString(totalFormatted, fntContentBold, Brushes.Black, titleLeftPosX + columnsWidth.Item(colIndex) / 2 - cellContentWidth, totalPosY + lineHeight / 6)

                            End If

                            titleLeftPosX += columnsWidth.Item(colIndex)

                        End If

                    Next

                    ' If the total line runs into the footer strip, the page number is moved below
                    ' it.
                    If totalPosY + lineHeight > bottomPrint Then bottomPrint = CInt(totalPosY + lineHeight)

                End If

            End If

            ' The page number is right-aligned in the footer strip reserved at the top of the
            ' handler.
            pageCounter += 1

            Dim pageCount As String = MSG_PAGE & " " & pageCounter
            Dim pageCountLength As Single = e.Graphics.MeasureString(pageCount, fntContent).Width

            e.Graphics.DrawString(pageCount, fntContent, Brushes.Black, rightPrint - pageCountLength, bottomPrint)

            fntContent.Dispose()
            fntContentBold.Dispose()
            fntTitle.Dispose()

        Catch ex As Exception
            ' An exception ends the job after this page, because HasMorePages stays false unless
            ' it was already set.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    '''  Operazioni al termine delle stampe
    ''' </summary>
    ''' <param name="sender">Sender</param>
    ''' <param name="e">Parametri</param>
    Private Sub Report_EndPrint(sender As Object, e As Drawing.Printing.PrintEventArgs)

        ' Runs after printing and after each preview rendering, so every run starts from the first
        ' record with zeroed totals.
        ResetCounters()

    End Sub

    ''' <summary>
    '''  Reset dei controlli sui record in stampa
    ''' </summary>
    Private Sub ResetCounters()

        recordCounter = 0
        pageCounter = 0

        totalColumns.Clear()

        ' Without SetColumnsWithTotal the dictionary stays empty, so no totals are printed and
        ' group breaks add only a blank line.
        If Not totalColumnsIndex Is Nothing Then
            For i As Integer = 0 To totalColumnsIndex.Length - 1

                totalColumns.Add(totalColumnsIndex(i), 0)

            Next
        End If

    End Sub

    ''' <summary>
    '''  Rimuove caratteri non idonei al titolo
    ''' </summary>
    ''' <param name="strIn">Stringa da verificare</param>
    ''' <returns>Stringa ripulita</returns>
    Private Function CleanText(strIn As String) As String
        ' Sostituisce i caratteri non validi con "_".
        Try
            ' Replaces each character that Windows does not allow in file names; "Sales 1/2: Q?"
            ' becomes "Sales 1_2_ Q_".
            Return strIn.Replace("\", "_").Replace("/", "_").Replace(":", "_").Replace("*", "_").Replace("?", _
                                     "_").Replace("""", "_").Replace("<", "_").Replace(">", "_").Replace("|", "_")
        Catch
            ' In caso di errore il titolo risulta vuoto.
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    '''  Restituisce una stringa di lunghezza consentita in spazio disponibile
    ''' </summary>
    ''' <param name="str">Stringa</param>
    ''' <param name="strFont">Font</param>
    ''' <param name="startPos">Posizione inizio</param>
    ''' <param name="endPos">Posizione fine</param>
    ''' <param name="e">Parametri</param>
    Private Function AbrString(str As String, strFont As Font, startPos As Single, endPos As Single, e As Drawing.Printing.PrintPageEventArgs) As String
        ' restituisce una stringa di lunghezza consentita in spazio disponibile

        Dim abrStr As String = String.Empty
        ' Returns the text unchanged if it fits. Otherwise it returns the longest prefix that
        ' still fits with "..." appended, or an empty string if nothing fits.
        Dim maxWidth As Single = 0

        ' When endPos is not to the right of startPos there is no room, and the result is an empty
        ' string.
        If startPos < endPos Then maxWidth = endPos - startPos

        If maxWidth > 0 Then

            abrStr = str.TrimEnd(" ")

            Dim strWidth As Single = e.Graphics.MeasureString(abrStr, strFont).Width

            If abrStr.Length > 0 AndAlso strWidth > maxWidth Then

                ' Characters are removed from the end until the text plus "..." fits and no longer
                ' ends in a space, so "Total amount" never becomes "Total ...".
                While abrStr.Length > 0 AndAlso (strWidth > maxWidth Or abrStr(abrStr.Length - 1) = " ")

                    abrStr = abrStr.Substring(0, abrStr.Length - 1)
                    strWidth = e.Graphics.MeasureString(abrStr + "...", strFont).Width

                End While

                ' If every character had to be removed, the result stays empty instead of a bare
                ' "...".
                If abrStr.Length > 0 Then abrStr += "..."

            End If

        End If

        Return abrStr

    End Function

    ''' <summary>
    '''  Verifica abilitazione di una colonna
    ''' </summary>
    ''' <param name="indexColumn">Indice colonna</param>
    ''' <returns>Vero o falso</returns>
    Private Function ColumnEnabled(indexColumn As Integer) As Boolean
        ' Returns true only for a visible column whose header is not blank after trimming spaces.
        Dim colonna As DataGridViewColumn = ColumnByDisplayIndex(indexColumn)

        If Not colonna Is Nothing AndAlso colonna.Visible And colonna.HeaderText.Trim(" ") <> String.Empty Then

            Return True

        Else

            Return False

        End If

    End Function

    ''' <summary>
    '''  Restituisce le informazioni di una colonna in base all'indice di visualizzazione
    ''' </summary>
    ''' <param name="index">Indice</param>
    ''' <returns>Colonna. Nothing se non trovata</returns>
    Private Function ColumnByDisplayIndex(index As Integer) As DataGridViewColumn

        ' Linear search over the columns; returns Nothing when no column has this display
        ' position.
        For Each col As DataGridViewColumn In DataGridReport.Columns
            If col.DisplayIndex = index Then Return col
        Next

        Return Nothing
    End Function

    ''' <summary>
    '''   Restituisce il contenuto di una cella in base all'indice di visualizzazione della colonna
    ''' </summary>
    ''' <param name="columnindex">Indice colonna</param>
    ''' <param name="rowIndex">Record</param>
    ''' <returns>Cella. Nothing se non trovata</returns>
    Private Function ItemByDisplayIndex(columnindex As Integer, rowIndex As Integer) As DataGridViewCell

        For Each col As DataGridViewColumn In DataGridReport.Columns
            If col.DisplayIndex = columnindex Then
                ' The printed record number is mapped to an actual grid row, which matters when
                ' only the selected rows are used.
                Dim ind As Integer = ItemRowIndex(rowIndex)
                Return DataGridReport.Item(col.Index, ind)
            End If
        Next

        Return Nothing
    End Function

    ''' <summary>
    ''' Restituisce il numero di rekord a schermo
    ''' </summary>
    ''' <returns>Intero</returns>
    Private Function TotalDataGridRows() As Integer

        ' Selecting more than one row limits printing and export to those rows; with one or no row
        ' selected, the whole grid is used.
        If DataGridReport.SelectedRows.Count > 1 Then
            Return DataGridReport.SelectedRows.Count
        Else
            Return DataGridReport.RowCount
        End If

    End Function

    ''' <summary>
    '''  Indice della collection da cui estrarre il valore associato al record in stampa
    ''' </summary>
    ''' <param name="id">Indice</param>
    ''' <returns>Intero</returns>
    Private Function ItemRowIndex(id As Integer) As Integer

        If DataGridReport.SelectedRows.Count > 1 Then

            Dim selectedRowIndex As New List(Of Integer)

            For Each row As DataGridViewRow In DataGridReport.SelectedRows
                ' SelectedRows follows the order of selection, so the indices are sorted to keep
                ' grid order. With rows 7, 2 and 5 selected, id 1 maps to row 5. The list is
                ' rebuilt on every call.
                selectedRowIndex.Add(row.Index)
            Next

            ' riordina la lista all'indice ordinato
            selectedRowIndex.Sort()

            Return selectedRowIndex(id)

        Else
            Return id
        End If

    End Function

    ''' <summary>
    '''  Esporta il contenuto della datagrid in un file formattato
    ''' </summary>
    Public Sub ExportToFile()

        ' salva il file
        Dim saveFile As New SaveFileDialog
        saveFile.Title = MSG_EXPORT
        saveFile.Filter = MSG_FILE_FILTER
        saveFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        ' The report title, with characters invalid in file names replaced, is suggested as the
        ' file name.
        saveFile.FileName = CleanText(titleReport)

        ' preimposta le scelte precedenti
        saveFile.FilterIndex = My.Settings.ExportDataExtension
        Dim retval As DialogResult = saveFile.ShowDialog()

        If retval = Windows.Forms.DialogResult.OK Then

            'Salva le ultime preferenze
            My.Settings.ExportDataExtension = saveFile.FilterIndex

            ' The export runs on the UI thread. The path is passed as Object because that is the
            ' signature of the export routine.
            ExportData(saveFile.FileName)

        End If

    End Sub

    ''' <summary>
    '''  Imposta le scelte dell'utente e attiva l'export
    ''' </summary>
    ''' <param name="filePath">Parametro</param>
    Private Sub ExportData(filePath As Object)

        Try
            Dim fileName As String = CType(filePath, String)

            ' se il file esiste già
            If My.Computer.FileSystem.FileExists(fileName) Then
                ' Only Windows has the recycle bin; elsewhere (Mono) the delete with a UI option fails.
                If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                    ' The existing file is removed first, so every export writes to a new, empty
                    ' file.
                    My.Computer.FileSystem.DeleteFile(fileName,
                                                      FileIO.UIOption.OnlyErrorDialogs,
                                                      FileIO.RecycleOption.SendToRecycleBin)
                Else
                    My.Computer.FileSystem.DeleteFile(fileName)
                End If
            End If

            ' The extension test is case-sensitive; any other ending, including an upper-case
            ' ".XLS", goes to the text export.
            If fileName.EndsWith(".xls") Or fileName.EndsWith(".xlsx") Then
                ExportToExcel(fileName)

            ElseIf fileName.EndsWith(".csv") Then
                ExportToCsv(fileName)

            Else
                ExportToTxt(fileName)

            End If

            If MsgBox(MSG_SUCCESS, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                Try
                    ' Process.Start opens the exported file with the application associated with
                    ' its extension.
                    Process.Start(filePath.ToString)

                Catch exceptionObj As Exception

                    MsgBox(exceptionObj.Message)

                End Try
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    '''  Exporta i dati in formato Excel
    ''' </summary>
    ''' <param name="File">Percorso e nome del file</param>
    Private Sub ExportToExcel(File As String)

        Dim connectionString As String

        ' The ACE provider writes .xlsx workbooks and the Jet provider writes .xls; HDR=Yes makes
        ' the first sheet row hold the column names.
        If File.EndsWith(".xlsx") Then
            connectionString = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & File & ";Extended Properties=""Excel 12.0;HDR=Yes;Format=xlsx"""
        Else
            connectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & File & ";Extended Properties=""Excel 8.0;HDR=YES;Format=xls"""
        End If

        'workbook
        Using con As New OleDbConnection
            con.ConnectionString = connectionString
            con.Open()

            Dim dbcomm As New OleDbCommand
            dbcomm.Connection = con

            Dim query As String = String.Empty
            Dim create As String = String.Empty

            ' Builds two lists at once: the bracketed column names for INSERT and the same names
            ' with types for CREATE TABLE.
            For colIndex As Integer = 0 To dataGridReport.ColumnCount - 1

                If ColumnEnabled(colIndex) Then

                    If query <> String.Empty Then

                        query &= ","
                        create &= ","

                    End If

                    query &= "["
                    create &= "["
                    ' Dots and brackets are removed from header names so that each name stays
                    ' valid inside the square brackets.
                    Dim colHeader As String = ColumnByDisplayIndex(colIndex).HeaderText
                    colHeader = colHeader.Replace(".", "")
                    colHeader = colHeader.Replace("[", "")
                    colHeader = colHeader.Replace("]", "")

                    Dim coun As Integer = 1
                    Dim cname As String = colHeader

                    ' Duplicate names get a counter suffix; two "Amount" headers become [Amount]
                    ' and [Amount (2)].
                    While query.Contains("[" & cname & "]")

                        coun += 1
                        cname = colHeader & " (" & coun & ")"

                    End While

                    query &= cname
                    create &= cname

                    query &= "]"
                    create &= "]"

                    ' The column type comes from the column's format string. A format with D, d, G
                    ' or g becomes a date (for example "dd/MM/yyyy"), N becomes float ("N2"), C
                    ' becomes currency ("C2"), and anything else becomes char(255).
                    Dim colType As String = ColumnByDisplayIndex(colIndex).DefaultCellStyle.Format

                    If colType.Contains("D") Or colType.Contains("d") Or colType.Contains("G") Or colType.Contains("g") Then

                        create &= " date"

                    ElseIf colType.Contains("N") Then

                        create &= " float"

                    ElseIf colType.Contains("C") Then

                        create &= " currency"

                    Else


                        create &= " char(255)"

                    End If

                End If

            Next

            ' The translated sheet name becomes the table name, which makes it the name of the
            ' worksheet.
            dbcomm.CommandText = "CREATE TABLE " & MSG_SHEET1 & " (" & create & ")"
            dbcomm.ExecuteNonQuery()

            Dim totalRows As Integer = TotalDataGridRows()

            For rowIndex As Integer = 0 To totalRows - 1

                Dim Values As String = String.Empty
                ' The command is reused for every row, so the previous row's parameters are
                ' cleared first.
                dbcomm.Parameters.Clear()

                For colIndex As Integer = 0 To dataGridReport.ColumnCount - 1

                    If ColumnEnabled(colIndex) Then

                        If Values <> String.Empty Then Values &= ","

                        Dim colType As String = ColumnByDisplayIndex(colIndex).DefaultCellStyle.Format

                        If colType.Contains("N") Or colType.Contains("C") Then

                            ' Number and currency values are written inline, with the culture's
                            ' decimal separator turned into "." and empty values written as NULL.
                            Dim numValue As String = ItemByDisplayIndex(colIndex, rowIndex).Value.ToString.Replace(My.Application.UICulture.NumberFormat.CurrencyDecimalSeparator, ".")
                            Values &= If(numValue.Trim() = String.Empty, "NULL", numValue)

                        ElseIf colType.Contains("D") Or colType.Contains("d") Or colType.Contains("G") Or colType.Contains("g") Then

                            ' OleDb parameters are positional, so AddWithValue must be called in
                            ' the same order as the "?" placeholders in Values.
                            Values &= "?"
                            dbcomm.Parameters.AddWithValue("?", ItemByDisplayIndex(colIndex, rowIndex).Value.ToString)

                        Else

                            Values &= "?"
                            ' Text columns export the value as displayed in the grid; date columns
                            ' export the underlying value as a string.
                            dbcomm.Parameters.AddWithValue("?", ItemByDisplayIndex(colIndex, rowIndex).FormattedValue.ToString)

                        End If

                    End If

                Next

                Dim campi As String = "INSERT INTO " & MSG_SHEET1 & " (" & query & ") values (" & Values & ")"

                dbcomm.CommandText = (campi)
                dbcomm.ExecuteNonQuery()

            Next

            con.Close()
        End Using
    End Sub

    ''' <summary>
    '''  Export in formato CSV
    ''' </summary>
    ''' <param name="fileName">Percorso e nome del file</param>
    Private Sub ExportToCsv(fileName As String)

        Dim fieldSeparation As New FormFieldSeparator
        fieldSeparation.CmbSeparator.Items.Clear()
        ' The dialog lists the translated separator names, in the same order as the separator
        ' characters in MSG_SEPARATORS(0).
        fieldSeparation.CmbSeparator.Items.AddRange(MSG_SEPARATORS(1))

        Dim selectedIndex As Integer = My.Settings.FieldSeparator

        ' A stored index outside the list selects the last entry. For example, a stored 5 with
        ' three items selects 2 (semicolon), and the check below then saves 2.
        If selectedIndex < fieldSeparation.CmbSeparator.Items.Count Then
            fieldSeparation.CmbSeparator.SelectedIndex = selectedIndex
        Else
            fieldSeparation.CmbSeparator.SelectedIndex = fieldSeparation.CmbSeparator.Items.Count - 1
        End If

        ' The dialog result is not checked, so whatever is selected when the dialog closes is
        ' used.
        fieldSeparation.ShowDialog()

        If fieldSeparation.CmbSeparator.SelectedIndex <> selectedIndex Then

            selectedIndex = fieldSeparation.CmbSeparator.SelectedIndex
            My.Settings.FieldSeparator = selectedIndex

        End If


        ' StreamWriter overwrites the file and writes UTF-8 text.
        Using writer As StreamWriter = New StreamWriter(fileName)

            ' exporta righe valori
            Dim totalRows As Integer = TotalDataGridRows()

            ' Only data rows are written; the file has no header line.
            For rowIndex As Integer = 0 To totalRows - 1

                ' per ogni riga dati
                Dim rowValues As New List(Of String)
                Dim rowCsv As String = String.Empty

                For colIndex As Integer = 0 To dataGridReport.ColumnCount - 1

                    If ColumnEnabled(colIndex) Then

                        If rowCsv <> String.Empty Then rowCsv += MSG_SEPARATORS(0)(selectedIndex)

                        ' Each field is quoted, embedded quotes are doubled and commas become
                        ' dots. A cell showing He said "1,5" is written as "He said ""1.5""".
                        rowCsv += """" & ItemByDisplayIndex(colIndex, rowIndex).FormattedValue.ToString.Replace(",", ".").Replace("""", """""") & """"

                    End If

                Next

                writer.WriteLine(rowCsv)

            Next

            writer.Close()

        End Using

    End Sub

    ''' <summary>
    '''  Export in formato testo
    ''' </summary>
    ''' <param name="fileName">Percorso e nome del file</param>
    Private Sub ExportToTxt(fileName As String)

        ' Same separator dialog and saved preference as the CSV export.
        Dim fieldSeparation As New FormFieldSeparator
        fieldSeparation.CmbSeparator.Items.Clear()
        fieldSeparation.CmbSeparator.Items.AddRange(MSG_SEPARATORS(1))

        Dim selectedIndex As Integer = My.Settings.FieldSeparator

        If selectedIndex < fieldSeparation.CmbSeparator.Items.Count Then
            fieldSeparation.CmbSeparator.SelectedIndex = selectedIndex
        Else
            fieldSeparation.CmbSeparator.SelectedIndex = fieldSeparation.CmbSeparator.Items.Count - 1
        End If

        fieldSeparation.ShowDialog()

        If fieldSeparation.CmbSeparator.SelectedIndex <> selectedIndex Then

            selectedIndex = fieldSeparation.CmbSeparator.SelectedIndex
            My.Settings.FieldSeparator = selectedIndex

        End If

        ' larghezza colonne
        Dim columnWidths(dataGridReport.ColumnCount - 1) As Integer

        ' First pass: each column's width is the length of its longest formatted value in the
        ' exported rows. Headers are not counted, and disabled columns stay at 0.
        For colIndex As Integer = 0 To dataGridReport.ColumnCount - 1

            If ColumnEnabled(colIndex) Then

                For rowIndex As Integer = 0 To TotalDataGridRows() - 1

                    Dim cellValue As String = ItemByDisplayIndex(colIndex, rowIndex).FormattedValue.ToString

                    If columnWidths(colIndex) < cellValue.Length Then columnWidths(colIndex) = cellValue.Length

                Next

            End If

        Next

        Using writer As StreamWriter = New StreamWriter(fileName)

            Dim totalRows As Integer = TotalDataGridRows()

            For rowIndex As Integer = 0 To totalRows - 1

                Dim rowValues As String = String.Empty

                For colIndex As Integer = 0 To dataGridReport.ColumnCount - 1

                    If ColumnEnabled(colIndex) Then

                        Dim cellValue As String = ItemByDisplayIndex(colIndex, rowIndex).FormattedValue.ToString

                        ' Values are padded to the column width and every field, including the
                        ' last, is followed by the separator. With a width of 6 and a tab, "abc"
                        ' becomes "abc   " followed by a tab.
                        rowValues += cellValue.PadRight(columnWidths(colIndex)) & MSG_SEPARATORS(0)(selectedIndex)

                    End If

                Next

                writer.WriteLine(rowValues)

            Next

            writer.Close()

        End Using

    End Sub

End Class
