Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports PC_Count.DataSetMainTableAdapters

''' <summary>
''' Labels, reports and exports. Normal labels and reports print to the CUPS queue "PDF" that run.sh
''' sets up (Debian's cups-pdf writes each job as a PDF into ~/PDF of the printing user); direct-mode
''' labels go through the spooler stand-in, one file a job in $WINSPOOL_SPOOL_DIR.
''' </summary>
Public Class PrintingTests

    Private Shared ReadOnly Flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private Shared ReadOnly Settings As PC_Count.My.MySettings = PC_Count.My.MySettings.Default
    Private Shared ReadOnly PdfFolder As String = File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).
        First(Function(p) p(0) = Environment.UserName)(5) & "/PDF"
    Private Shared ReadOnly SpoolFolder As String = If(Environment.GetEnvironmentVariable("WINSPOOL_SPOOL_DIR"), "/tmp/winspool-spool")

    Private Shared Function OpenMain() As FormMain
        Ui.Clear()
        Dim main As FormMain = Ui.ShowMain()
        Assert.True(Ui.WaitFor(Function() main.CurrentNet > 0, 15000))
        Return main
    End Function

    ''' <summary>
    ''' Sets the printing mode and applies it as the program does after its settings dialog; returns
    ''' what puts back the mode found.
    ''' </summary>
    Private Shared Function SetPrinting(main As FormMain, direct As Boolean, askCopies As Boolean) As Action
        Dim found As Boolean() = {Settings.PrinterDirectMode, Settings.PrinterRequestCopies}
        Ui.Run(Sub()
                   Settings.PrinterDirectMode = direct
                   Settings.PrinterRequestCopies = askCopies
                   GetType(FormMain).GetMethod("InitializePrinter", Flags).Invoke(main, Nothing)
               End Sub)
        Return Sub() SetPrinting(main, found(0), found(1))
    End Function

    ''' <summary>Runs work under an operator and a new job, deselected afterwards.</summary>
    Private Shared Sub InNewJob(main As FormMain, work As Action)
        Ui.Run(Sub() main.SetOperator("Collaudo", Nothing, String.Empty, False))
        Ui.OnShown(Of FormJob)(Sub(f) f.BtnOk.PerformClick())
        Ui.Run(Sub() main.BtnNewJob.PerformClick())
        Try
            work()
        Finally
            Ui.Run(Sub()
                       main.BtnDeselectJob.PerformClick()
                       main.DeselectOperator()
                   End Sub)
        End Try
    End Sub

    ''' <summary>Stores the scale's weighing from the main window with the print button of its dialog.</summary>
    Private Shared Sub StoreWithPrint(main As FormMain)
        Ui.OnShown(Of FormTransaction)(Sub(f) f.BtnPrint.PerformClick())
        Ui.Run(Sub() main.BtnStore.PerformClick())
    End Sub

    Private Shared Function Files(folder As String) As String()
        Return If(Directory.Exists(folder), Directory.GetFiles(folder), New String() {})
    End Function

    ''' <summary>The files that appear in folder beside those in before, once count are there.</summary>
    Private Shared Function NewFiles(folder As String, before As String(), Optional count As Integer = 1) As String()
        Dim found As String() = {}
        Ui.WaitFor(Function()
                       found = Files(folder).Except(before).OrderBy(Function(f) f).ToArray()
                       Return found.Length >= count
                   End Function, 30000)
        Return found
    End Function

    ''' <summary>
    ''' Whether the queue writes, after the files in before, a PDF whose page is width x height points
    ''' (within 1) and whose text holds text.
    ''' </summary>
    Private Shared Function Printed(before As String(), width As Double, height As Double, Optional text As String = "") As Boolean
        Return Ui.WaitFor(Function() Files(PdfFolder).Except(before).Any(
            Function(pdf)
                Dim page As String = Tool("pdfinfo", """" & pdf & """").Split(CChar(vbLf)).FirstOrDefault(Function(l) l.StartsWith("Page size:"))
                If page Is Nothing Then Return False ' not complete yet
                Dim words As String() = page.Split(" "c).Where(Function(w) w <> String.Empty).ToArray()
                Return Math.Abs(Double.Parse(words(2), CultureInfo.InvariantCulture) - width) <= 1 AndAlso
                    Math.Abs(Double.Parse(words(4), CultureInfo.InvariantCulture) - height) <= 1 AndAlso
                    Tool("pdftotext", """" & pdf & """ -").Contains(text)
            End Function), 30000)
    End Function

    Private Shared Function Tool(name As String, arguments As String) As String
        Using p = Process.Start(New ProcessStartInfo(name, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
            Dim text = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Return text
        End Using
    End Function

    ''' <summary>Answers the next file dialog, which Mono draws as a form of its own, with path.</summary>
    Private Shared Sub AnswerFileDialog(path As String)
        Dim dialogType As Type = GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)
        Dim answer As Action(Of Form) =
            Sub(f)
                Dim all As Func(Of Control, IEnumerable(Of Control)) = Nothing
                all = Function(c) c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(all(x)))
                all(f).OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                CType(f.AcceptButton, Button).PerformClick()
            End Sub
        Dim handler As [Delegate] = [Delegate].CreateDelegate(GetType(Action(Of )).MakeGenericType(dialogType), answer, answer.GetType().GetMethod("Invoke"))
        GetType(Ui).GetMethod("OnShown").MakeGenericMethod(dialogType).Invoke(Nothing, {handler})
    End Sub

    ''' <summary>Opens the weighings window from the main window's dock, runs work with it open, and closes it.</summary>
    Private Shared Sub WithWeighings(main As FormMain, work As Action(Of FormTransactions))
        Dim weighings As FormTransactions = Nothing
        Ui.OnShown(Of FormTransactions)(Sub(f) weighings = f)
        Ui.Run(Sub() main.BeginInvoke(Sub() GetType(Control).GetMethod("OnClick", Flags).Invoke(main.PnlButton6, {EventArgs.Empty})))
        Assert.True(Ui.WaitFor(Function() weighings IsNot Nothing AndAlso weighings.TlpMain.Visible, 20000))
        Try
            work(weighings)
        Finally
            Ui.Run(Sub() weighings.BtnClose.PerformClick())
            Assert.True(Ui.WaitFor(Function() Not Application.OpenForms.OfType(Of FormBackground).Any(), 20000))
        End Try
    End Sub

    ''' <summary>A weighing of today with a product, a customer and a package from the archives; returns its ID.</summary>
    Private Shared Function InsertWeighing(main As FormMain, productName As String) As Integer
        Dim agency As String = Ui.Run(Function() main.Agency)
        Dim products As New DataSetMain.ProductsDataTable()
        products.AddProductsRow(products.NewProductsRow())
        With products(0)
            .Item("Code") = "P-12" : .Item("Name") = productName : .Item("Barcode") = "8001234567890"
            .Item("Notes") = "Acciaio" & vbCrLf & "Zincato" : .Item("Agency") = agency
        End With
        Call New ProductsTableAdapter().Update(products)
        Dim customers As New DataSetMain.CustomersDataTable()
        customers.AddCustomersRow(customers.NewCustomersRow())
        With customers(0)
            .Item("Code") = "C-7" : .Item("Name") = "Rossi Spa" : .Item("City") = "Torino" : .Item("Agency") = agency
        End With
        Call New CustomersTableAdapter().Update(customers)
        Dim packages As New DataSetMain.PackagesDataTable()
        packages.AddPackagesRow(packages.NewPackagesRow())
        With packages(0)
            .Item("Code") = "I-3" : .Item("Name") = "Cassetta" : .Item("Tare") = 0.5F : .Item("Agency") = agency
        End With
        Call New PackagesTableAdapter().Update(packages)
        Dim weighings As New DataSetMain.TransactionsDataTable()
        weighings.AddTransactionsRow(weighings.NewTransactionsRow())
        With weighings(0)
            .Item("DateTime") = Date.Today.AddSeconds(3723) : .Item("Weight") = 2.5F : .Item("Tare") = 0.25F
            .Item("Pmu") = 5D : .Item("Pieces") = 500 : .Item("Batch") = String.Empty
            .Item("ProductId") = products(0).Item("ID") : .Item("ProductName") = productName
            .Item("CustomerId") = customers(0).Item("ID") : .Item("PackageId") = packages(0).Item("ID")
            .Item("Agency") = agency : .Item("Storage") = If(main.StorageMode = 2, 1, main.StorageMode)
        End With
        Call New TransactionsTableAdapter().Update(weighings)
        Return CInt(weighings(0).Item("ID"))
    End Function

    <Fact>
    Public Sub StoringWithPrintPrintsTheLabelToThePdfQueue()
        Dim main As FormMain = OpenMain()
        Dim before As String() = Files(PdfFolder)
        InNewJob(main, Sub() StoreWithPrint(main))
        ' The label's page is the label size of the label settings (hundredths of an inch).
        Dim size As Size = Ui.Run(Function() Settings.LabelSize)
        If Settings.LabelLandscape Then size = New Size(size.Height, size.Width)
        Assert.True(Printed(before, size.Width * 0.72, size.Height * 0.72))
    End Sub

    <Fact>
    Public Sub EachStoreOfAJobIsKeptAndLabelledFromItsOwnRow()
        Dim main As FormMain = OpenMain()
        Dim restore As Action = SetPrinting(main, True, False)
        Dim job As String = Nothing
        Dim before As String() = Files(SpoolFolder)
        Try
            InNewJob(main, Sub()
                               job = Ui.Run(Function() main.OrderText)
                               For Each gross As Decimal In {1.6D, 0.9D}
                                   File.AppendAllText(Environment.GetEnvironmentVariable("SCALE_INPUT"), "gross " & gross.ToString(CultureInfo.InvariantCulture) & vbLf)
                                   Assert.True(Ui.WaitFor(Function() main.CurrentNet = gross AndAlso main.CurrentStable))
                                   StoreWithPrint(main)
                               Next
                               ' Both weighings are in the job's list.
                               Assert.Equal(2, Ui.Run(Function() main.TransactionsBindingSource.Count))
                           End Sub)
            ' Both rows are in the database, and each label shows its own net.
            Dim rows As New DataSetMain.TransactionsDataTable()
            Call New TransactionsTableAdapter().Fill(rows)
            Assert.Equal({1.6D, 0.9D}, rows.Select("Job = '" & job & "'", "ID").Select(Function(r) CDec(CSng(r("Weight")))))
            Dim labels As String() = NewFiles(SpoolFolder, before, 2).Select(Function(f) File.ReadAllText(f)).ToArray()
            Assert.Equal(2, labels.Length)
            Assert.Contains("""Netto " & 1.6D.ToString() & " kg""", labels(0))
            Assert.Contains("""Netto " & 0.9D.ToString() & " kg""", labels(1))
        Finally
            File.AppendAllText(Environment.GetEnvironmentVariable("SCALE_INPUT"), "gross 1.25" & vbLf)
            restore()
        End Try
    End Sub

    <Fact>
    Public Sub DirectModeSpoolsTheDefaultTemplateOnceACopy()
        Dim main As FormMain = OpenMain()
        Dim restore As Action = SetPrinting(main, True, True)
        Try
            ' The weighing is stored as a REAL.
            Dim net As String = Ui.Run(Function() CDec(CSng(main.CurrentNet)).ToString())
            Dim pieces As Integer = Ui.Run(Function() main.CurrentPieces)
            Dim before As String() = Files(SpoolFolder)
            Ui.OnShown(Of FormCopies)(Sub(f)
                                          f.NumCopies.Value = 2
                                          f.BtnOk.PerformClick()
                                      End Sub)
            InNewJob(main, Sub() StoreWithPrint(main))
            Dim jobs As String() = NewFiles(SpoolFolder, before, 2)
            Assert.Equal(2, jobs.Length)
            Dim label As String = File.ReadAllText(jobs(0))
            Assert.Equal(label, File.ReadAllText(jobs(1)))
            Assert.Contains("A24,216,0,3,1,1,N,""Netto " & net & " kg""" & vbLf, label)
            Assert.Contains("B24,346,0,1,2,4,60,B,""" & pieces & """" & vbLf, label)
            Assert.DoesNotContain("#", label)
            Assert.EndsWith("P1" & vbLf, label)
        Finally
            restore()
        End Try
    End Sub

    <Fact>
    Public Sub ReprintFillsTheChosenTemplateFromWeighingProductCustomerAndPackage()
        Dim main As FormMain = OpenMain()
        Dim name As String = "Vite " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim id As Integer = InsertWeighing(main, name)
        Dim template As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "Cliente.txt")
        ' \ddd is a byte; a section [..] is dropped when a code in it comes out empty (the batch).
        File.WriteAllText(template, "\065\066[#PCC #PNM #PD2|][Lotto #BCH|][#CNM, #CCT|]#ICC #ITR #WNT #WTR #WAM #WDD.#WDM #WTH:#WTM:#WTS #XYZ\013\010")
        Dim restore As Action = SetPrinting(main, True, False)
        Try
            AnswerFileDialog(template)
            Ui.Run(Sub() main.BtnPrintFormat.PerformClick())
            Assert.Equal("Cliente", Ui.Run(Function() main.BtnPrintFormat.Text))
            Dim before As String() = Files(SpoolFolder)
            WithWeighings(main, Sub(weighings)
                                    Ui.Run(Sub() weighings.TransactionsBindingSource.Position = weighings.TransactionsBindingSource.Find("ID", id))
                                    Ui.Run(Sub() weighings.BtnPrintTicket.PerformClick())
                                End Sub)
            Dim expected As String = Ui.Run(Function() "AB" & "P-12 " & name & " Zincato|" & "Rossi Spa, Torino|" &
                                                "I-3 " & 0.5D.ToString() & " " & 2.5D.ToString() & " " & 0.25D.ToString() & " 500 " &
                                                Date.Today.ToString("dd.MM") & " 01:02:03 #XYZ" & vbCrLf)
            Assert.Equal(expected, File.ReadAllText(NewFiles(SpoolFolder, before).Single()))
        Finally
            restore()
        End Try
    End Sub

    <Fact>
    Public Sub WeighingsReportPrintsWithThePageSettingsToThePdfQueue()
        Dim main As FormMain = OpenMain()
        Dim landscape As Boolean = Settings.PrinterLandscape, sizeIndex As Integer = Settings.PrinterSizeIndex
        Dim margins As String() = Settings.PrinterMargins.Cast(Of String).ToArray()
        Try
            ' Set in the page settings dialog that the settings' layout button opens: a wide right margin on
            ' A2, then A4 turned, where a left margin typed leaves none (not less than none), then 10 mm each.
            Dim failure As Exception = Nothing, leftLeft As Decimal = -1
            Ui.OnShown(Of FormPageSettings)(Sub(f)
                                                Try
                                                    f.CmbPageSize.SelectedIndex = 0
                                                    f.NumMarginRight.Value = 400
                                                    f.CmbPageSize.SelectedIndex = 2
                                                    f.RdbHorizontal.Checked = True
                                                    f.NumMarginLeft.Value = 10
                                                    leftLeft = f.NumMarginLeft.Value
                                                    f.NumMarginRight.Value = 10
                                                    f.NumMarginLeft.Value = 10
                                                    f.BtnOk.PerformClick()
                                                Catch ex As Exception
                                                    failure = ex
                                                    f.Close()
                                                End Try
                                            End Sub)
            Ui.Run(Sub() Call New FormPageSettings().ShowDialog())
            If failure IsNot Nothing Then Throw failure
            Assert.Equal(0D, leftLeft)
            Dim before As String() = Files(PdfFolder)
            WithWeighings(main, Sub(weighings)
                                    Ui.OnShown(Of FormFields)(Sub(f) f.BtnCancel.PerformClick())
                                    ' Mono's preview has no working print button and leaves its preview controller on
                                    ' the document: print it as the print button of .NET's preview does.
                                    Ui.OnShown(Of PrintPreviewDialog)(Sub(f)
                                                                          f.Document.PrintController = New Printing.StandardPrintController()
                                                                          f.Document.Print()
                                                                          f.Close()
                                                                      End Sub)
                                    Ui.Run(Sub() weighings.BtnReport.PerformClick())
                                End Sub)
            ' A4 (827 x 1169 hundredths of an inch) turned, with the report's title.
            Assert.True(Printed(before, 1169 * 0.72, 827 * 0.72, Ui.Run(Function() GlobalMessages.Translate("Pesate del ")).Trim()))
        Finally
            Settings.PrinterLandscape = landscape
            Settings.PrinterSizeIndex = sizeIndex
            Settings.PrinterMargins.Clear()
            Settings.PrinterMargins.AddRange(margins)
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Public Sub ExportWritesTheWeighingsWithTheChosenSeparator()
        Dim main As FormMain = OpenMain()
        Dim name As String = "Vite " & Guid.NewGuid().ToString("N").Substring(0, 8)
        InsertWeighing(main, name)
        Dim separator As Integer = Settings.FieldSeparator
        Dim csv As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), name.Replace(" ", "_") & ".csv")
        Try
            WithWeighings(main, Sub(weighings)
                                    ' Exported twice to one file: tabs first, then ";" over it.
                                    For Each index As Integer In {1, 2}
                                        Ui.OnShown(Of FormFieldSeparator)(Sub(f)
                                                                              f.CmbSeparator.SelectedIndex = index
                                                                              f.BtnOk.PerformClick()
                                                                          End Sub)
                                        ' The window's export as its button sets it up, run on the window's thread: the
                                        ' button's own thread puts Mono's windows on two threads, which crash at random.
                                        Dim export As New ReportManagement With {.DataGrid = weighings.DataGridInput, .Title = name}
                                        Ui.Run(Sub() GetType(ReportManagement).GetMethod("ExportData", Flags).Invoke(export, {csv}))
                                    Next
                                End Sub)
            ' One line a weighing, each field quoted, ";" between them.
            Dim line As String = File.ReadAllLines(csv).Single(Function(l) l.Contains(name))
            Dim fields As String() = line.Split(";"c)
            Assert.Contains("""" & name & """", fields)
            Assert.All(fields, Sub(f) Assert.Matches("^""[^""]*""$", f))
            Assert.Equal(2, Settings.FieldSeparator)
        Finally
            Settings.FieldSeparator = separator
        End Try
    End Sub

    <Fact>
    Public Sub PrintingWithoutThePrinterSaysSo()
        Dim main As FormMain = OpenMain()
        Dim restore As Action = SetPrinting(main, Settings.PrinterDirectMode, Settings.PrinterRequestCopies)
        ' As when the label printer was removed after the program set it up.
        Ui.Run(Sub() GetType(FormMain).GetField("printerLabel", Flags).SetValue(main, "PCCount-removed"))
        Try
            InNewJob(main, Sub() StoreWithPrint(main))
            Assert.Equal(Ui.Run(Function() GlobalMessages.Translate("Stampante non presente...")), Ui.Run(Function() main.LblMessage.Text))
        Finally
            restore()
        End Try
    End Sub

End Class
