Imports System.IO
Imports System.Net.Sockets
Imports PC_Count.DataSetMainTableAdapters

''' <summary>
''' The weighing jobs of the main window against the scale stand-in that run.sh starts (127.0.0.1
''' port 2101, gross 1.25 kg, unit weight 2.5 g): lines appended to $SCALE_INPUT change its load.
''' Each test leaves the stand-in's load and the window's selections as it found them.
''' </summary>
Public Class WeighingTests
    Implements IDisposable

    Private ReadOnly main As FormMain

    Public Sub New()
        main = Ui.ShowMain()
        Ui.Clear()
        Assert.True(AtStart(20000))
    End Sub

    ''' <summary>Puts the stand-in back to its starting load and waits until the window shows it.</summary>
    Private Function AtStart(milliseconds As Integer) As Boolean
        Scale("gross 1.25", "tare 0", "pmu 2.5", "stable 1", "platform 1")
        Return Ui.WaitFor(Function() main.TlpSubSelectionsRight.Visible AndAlso main.CurrentGross = 1.25D AndAlso main.CurrentTare = 0 AndAlso
                              main.CurrentPmu = 2.5D AndAlso main.CurrentStable AndAlso main.LblPlatform.Text = "Piattaforma A", milliseconds)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ui.Clear()
        Ui.Run(Sub()
                   ' A dialog that a failed test left open.
                   For Each dialog As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot main AndAlso f.Visible AndAlso f.Modal).ToList()
                       dialog.Close()
                   Next
                   If Not main.ProductNotSelected Then main.BtnProduct.PerformClick()
                   If main.BtnDeselectPackage.Visible Then main.BtnDeselectPackage.PerformClick()
                   If main.BtnDeselectJob.Visible Then main.BtnDeselectJob.PerformClick()
                   main.DeselectOperator()
               End Sub)
        ' Deselecting may send the scale a unit weight or a tare of 0: wait for it before the reset.
        Ui.WaitFor(Function() main.LblPmu.Text <> "- - - - -" AndAlso main.LblTare.Text <> "- - - - -")
        AtStart(10000)
    End Sub

#Region "Helpers"

    ''' <summary>Lines for the stand-in's standard input ("gross 1.5", "stable 0", ...).</summary>
    Private Shared Sub Scale(ParamArray lines As String())
        File.AppendAllText(Environment.GetEnvironmentVariable("SCALE_INPUT"), String.Join(vbLf, lines) & vbLf)
    End Sub

    ''' <summary>Clicks a button once its dialog shows it (the dialogs fade in first).</summary>
    Private Shared Sub Press(button As Button)
        Ui.WaitFor(Function() button.CanSelect)
        button.PerformClick()
    End Sub

    ''' <summary>Types a value into the numeric dialog that the next click opens and confirms it.</summary>
    Private Shared Sub AnswerValue(value As Decimal)
        Ui.OnShown(Of FormInputValue)(Sub(f)
                                          f.NumValue.Value = value
                                          Press(f.BtnOk)
                                      End Sub)
    End Sub

    ''' <summary>Clicks a main-window button without waiting, and returns the dialog it opens, for a
    ''' test that then drives the dialog step by step.</summary>
    Private Function Open(Of TForm As Form)(button As Button) As TForm
        main.BeginInvoke(New MethodInvoker(AddressOf button.PerformClick))
        Dim dialog As TForm = Nothing
        Assert.True(Ui.WaitFor(Function()
                                   dialog = Application.OpenForms.OfType(Of TForm)().FirstOrDefault(Function(f) f.Visible)
                                   Return dialog IsNot Nothing
                               End Function))
        Return dialog
    End Function

    ''' <summary>Opens FormTransaction with a main-window button and presses its store button: returns
    ''' Nothing once the dialog closed on the stored weighing, else its error text (then cancels it).</summary>
    Private Function Store(button As Button) As String
        Dim dialog = Open(Of FormTransaction)(button)
        Return Store(dialog)
    End Function

    Private Function Store(dialog As FormTransaction) As String
        Dim refused As String = Ui.Run(Function()
                                           Press(dialog.BtnStore)
                                           Return dialog.LblError.Text
                                       End Function)
        If Ui.WaitFor(Function() Not dialog.Visible, 2000) Then Return Nothing
        Ui.Run(Sub() dialog.BtnCancel.PerformClick())
        Return refused
    End Function

    ''' <summary>Clears the message bar, runs the action and waits for the bar to show text.</summary>
    Private Function Says(text As String, action As Action) As Boolean
        Ui.Run(Sub()
                   main.LblMessage.Text = String.Empty
                   action()
               End Sub)
        Return Ui.WaitFor(Function() main.LblMessage.Text = text)
    End Function

    ''' <summary>Changes the settings as the user does (settings button, FormSettings, OK); the
    ''' program then restarts its scale link.</summary>
    Private Sub Settings(change As Action(Of FormSettings))
        Ui.ChangeSettings(main, change)
        ' The weight shows again once the new link answers.
        Assert.True(Ui.WaitFor(Function() main.TlpSubSelectionsRight.Visible AndAlso main.CurrentStable, 15000))
    End Sub

    ''' <summary>The operator (FormLogin) and a new job (FormJob) chosen with their buttons; the
    ''' operator is added to the archive first, as FormOperators keeps it.</summary>
    Private Function Begin() As String
        Dim station As String = If(main.Workstation = String.Empty, "Postazione 1", main.Workstation)
        Dim operators As New OperatorsTableAdapter()
        Dim table As New DataSetMain.OperatorsDataTable()
        operators.Fill(table)
        If table.Select("Name = 'Pesatore' AND WorkStation = '" & station & "'").Length = 0 Then
            Dim row = table.NewRow()
            row("Name") = "Pesatore" : row("WorkStation") = station : row("Admin") = False
            table.Rows.Add(row)
            operators.Update(table)
        End If
        Ui.OnShown(Of FormLogin)(Sub(f)
                                     Ui.WaitFor(Function() f.ListViewOperators.Items.Count > 0)
                                     f.ListViewOperators.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = "Pesatore").Selected = True
                                     Press(f.BtnOk)
                                 End Sub)
        Ui.Run(Sub() main.BtnOperator.PerformClick())
        Dim job As String = "W" & Now.Ticks
        Ui.OnShown(Of FormJob)(Sub(f)
                                   Ui.WaitFor(Function() f.BtnOk.CanSelect)
                                   f.TxbJob.Text = job
                                   f.BtnOk.PerformClick()
                               End Sub)
        Ui.Run(Sub() main.BtnNewJob.PerformClick())
        Assert.Equal("Pesatore|" & job, Ui.Run(Function() main.OperatorName & "|" & main.OrderText))
        Return job
    End Function

    ''' <summary>A product added to the archive and chosen with the product button (FormProducts, by
    ''' its code typed in the search box); 10 kg and 1000 pieces in stock.</summary>
    Private Function ChooseProduct(pmu As Decimal) As Integer
        Dim adapter As New ProductsTableAdapter()
        Dim table As New DataSetMain.ProductsDataTable()
        Dim row = table.NewRow()
        Dim code As String = "P" & Now.Ticks
        row("Code") = code : row("Name") = "Vite" : row("Pmu") = pmu : row("StockWgt") = 10 : row("StockPcs") = 1000
        row("Agency") = main.Agency
        table.Rows.Add(row)
        adapter.Update(table)
        Ui.OnShown(Of FormProducts)(Sub(f)
                                        Ui.WaitFor(Function() f.BtnOk.CanSelect AndAlso f.CurrentBindingSource.Count > 0)
                                        f.TxbSearch.Text = code
                                        f.BtnOk.PerformClick()
                                    End Sub)
        Ui.Run(Sub() main.BtnProduct.PerformClick())
        Assert.Equal(code, Ui.Run(Function() main.ProductCode))
        ' The scale takes the product's unit weight.
        Assert.True(Ui.WaitFor(Function() main.CurrentPmu = pmu AndAlso main.LblPmu.Text <> "- - - - -"))
        Return CInt(row("ID"))
    End Function

    ''' <summary>A package added to the archive and chosen with the package button (FormPackages).</summary>
    Private Sub ChoosePackage(target As Single, targetMode As Integer, min As Single, max As Single)
        Dim adapter As New PackagesTableAdapter()
        Dim table As New DataSetMain.PackagesDataTable()
        Dim row = table.NewRow()
        Dim code As String = "C" & Now.Ticks
        row("Code") = code : row("Name") = "Cassetta" : row("Tare") = 0 : row("Target") = target : row("TargetMode") = targetMode
        row("ToleranceMin") = min : row("ToleranceMax") = max : row("Agency") = main.Agency
        table.Rows.Add(row)
        adapter.Update(table)
        Ui.OnShown(Of FormPackages)(Sub(f)
                                        Ui.WaitFor(Function() f.BtnOk.CanSelect AndAlso f.CurrentBindingSource.Count > 0)
                                        f.TxbSearch.Text = code
                                        f.BtnOk.PerformClick()
                                    End Sub)
        Ui.Run(Sub() main.BtnPackage.PerformClick())
        Assert.Equal("Cassetta", Ui.Run(Function() main.PackageText))
    End Sub

    ''' <summary>The job's rows as the database holds them.</summary>
    Private Shared Function Rows(job As String) As DataRow()
        Dim table As New DataSetMain.TransactionsDataTable()
        Call New TransactionsTableAdapter().Fill(table)
        Return table.Select("Job = '" & job & "'")
    End Function

    Private Shared Function Product(id As Integer) As DataRow
        Dim table As New DataSetMain.ProductsDataTable()
        Call New ProductsTableAdapter().Fill(table)
        Return table.Select("ID = " & id).Single()
    End Function

    ''' <summary>A weighing stored at the scale with its own key, sent here over a second link (the
    ''' stand-in serves one link at a time, so the program's link drops and comes back); returns
    ''' the scale's progressive for it, read from its last-weighing frame.</summary>
    Private Shared Function StoreAtTheScale() As Integer
        Using client As New TcpClient("127.0.0.1", 2101)
            Dim stream = client.GetStream()
            stream.Write(New Byte() {2, AscW("P"c), 4}, 0, 3)
            Assert.Equal(6, stream.ReadByte())
            stream.ReadByte()
            stream.Write(New Byte() {2, AscW("M"c), 4}, 0, 3)
            Dim frame As String = String.Empty
            Do Until frame.EndsWith(ChrW(4))
                frame &= ChrW(stream.ReadByte())
            Loop
            Return CInt(frame.Substring(43, 6))
        End Using
    End Function

    ''' <summary>Keeps the stand-in's only link until disposed: each time the program connects again,
    ''' the stand-in drops it for this one, so the program gets no reply.</summary>
    Private NotInheritable Class LinkThief
        Implements IDisposable
        Private ReadOnly stopping As New Threading.ManualResetEvent(False)
        Private ReadOnly worker As Threading.Thread
        Private client As TcpClient

        Public Sub New()
            worker = New Threading.Thread(Sub()
                                              Do Until stopping.WaitOne(0)
                                                  Try
                                                      client = New TcpClient("127.0.0.1", 2101)
                                                      client.GetStream().Read(New Byte(0) {}, 0, 1)
                                                  Catch
                                                  End Try
                                                  If client IsNot Nothing Then client.Close()
                                              Loop
                                          End Sub) With {.IsBackground = True}
            worker.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            stopping.Set()
            If client IsNot Nothing Then client.Close()
            worker.Join()
        End Sub
    End Class

#End Region

    <Fact>
    Public Sub LiveReadingsShowNetTarePmuPiecesAndStability()
        Scale("gross 1.5", "tare 0.1", "pmu 2")
        Assert.True(Ui.WaitFor(Function() main.CurrentNet = 1.4D AndAlso main.CurrentTare = 0.1D AndAlso main.CurrentPmu = 2D))
        Ui.Run(Sub()
                   Assert.Equal(700, main.CurrentPieces)
                   Assert.Equal(1.5D, main.CurrentGross)
                   Assert.Equal("1.400|0.100|2.0000", main.LblNet.Text & "|" & main.LblTare.Text & "|" & main.LblPmu.Text)
                   Assert.Equal("STABILE", main.LblStability.Text)
                   ' The saved name of the only scale, whole, beside a switch button that is off.
                   Assert.Equal(Global.PC_Count.My.Settings.ScaleName_1, main.LblScale.Text)
                   Assert.True(TextRenderer.MeasureText(main.LblScale.Text, main.LblScale.Font).Width <= main.LblScale.Width)
                   Assert.False(main.BtnScale.Enabled)
               End Sub)
        Scale("stable 0")
        Assert.True(Ui.WaitFor(Function() main.LblStability.Text = "IN MOVIMENTO..." AndAlso Not main.CurrentStable))
        Scale("gross 31")
        Assert.True(Ui.WaitFor(Function() main.LblStability.Text = "SOVRACCARICO..."))
        Scale("gross -0.5")
        Assert.True(Ui.WaitFor(Function() main.LblStability.Text = "SOTTO CARICO..."))
    End Sub

    <Fact>
    Public Sub LostLinkShowsTheConnectionMessagesAndComesBack()
        Dim seen As New HashSet(Of String)
        Using New LinkThief()
            Ui.WaitFor(Function()
                           seen.Add(main.LblMessage.Text)
                           seen.Add(main.LblStability.Text)
                           Return main.CurrentNet = 0 AndAlso (seen.Contains("PROBLEMA...") OrElse seen.Contains("NON RAGGIUNGIBILE..."))
                       End Function, 30000)
        End Using
        Assert.Contains("Comunicazione assente...", seen)
        Assert.True(seen.Contains("PROBLEMA...") OrElse seen.Contains("NON RAGGIUNGIBILE..."))
        Assert.True(Ui.WaitFor(Function() main.CurrentNet = 1.25D AndAlso main.LblStability.Text = "STABILE", 20000))
    End Sub

    <Fact>
    Public Sub ZeroIsDoneOnAStableLoadAndRefusedOnAMovingOne()
        Scale("stable 0")
        Assert.True(Ui.WaitFor(Function() Not main.CurrentStable))
        Assert.True(Says("Azzeramento impossibile...", Sub() Press(main.BtnZero)))
        Assert.Equal(1.25D, Ui.Run(Function() main.CurrentGross))

        Scale("stable 1")
        Assert.True(Ui.WaitFor(Function() main.CurrentStable))
        Assert.True(Says("Azzeramento eseguito...", Sub() Press(main.BtnZero)))
        Assert.True(Ui.WaitFor(Function() main.CurrentGross = 0))
    End Sub

    <Fact>
    Public Sub TareTypedAndTakenFromTheGross()
        AnswerValue(0.2D)
        Assert.True(Says("Azzeramento tara eseguito...", Sub() Press(main.BtnTare)))
        Assert.True(Ui.WaitFor(Function() main.CurrentTare = 0.2D AndAlso main.CurrentNet = 1.05D))

        ' The dialog offers the gross; confirming it tares the whole load.
        Dim offered As Decimal
        Ui.OnShown(Of FormInputValue)(Sub(f)
                                          offered = f.NumValue.Value
                                          Press(f.BtnOk)
                                      End Sub)
        Ui.Run(Sub() Press(main.BtnTare))
        Assert.Equal(1.25D, offered)
        Assert.True(Ui.WaitFor(Function() main.CurrentTare = 1.25D AndAlso main.CurrentNet = 0))
    End Sub

    <Fact>
    Public Sub TypedPmuGivesThePieces()
        AnswerValue(5D)
        Assert.True(Says("Peso medio unitario aggiornato...", Sub() Press(main.BtnPmu)))
        Assert.True(Ui.WaitFor(Function() main.CurrentPmu = 5D AndAlso main.CurrentPieces = 250))
    End Sub

    ''' <summary>The sampling dialog waits for the pieces, with the load before them as its start.</summary>
    Private Function Ready(sample As FormSample) As Boolean
        Return main.SampleStatus = 2 AndAlso sample.LblSampleWeight.Text = "Peso campioni  0.000 kg"
    End Function

    <Fact>
    Public Sub SamplingGivesTheUnitWeightAndCancellingKeepsIt()
        Dim sample = Open(Of FormSample)(main.BtnSample)
        Assert.True(Ui.WaitFor(Function() Ready(sample)))
        ' Cancel closes the dialog and ends the sampling at the scale.
        Ui.Run(Sub() Press(sample.BtnCancel))
        Assert.True(Ui.WaitFor(Function() Not sample.Visible AndAlso main.SampleStatus = 0))
        Assert.Equal(2.5D, Ui.Run(Function() main.CurrentPmu))

        ' 20 pieces added to the load weigh 60 g: 3 g each.
        sample = Open(Of FormSample)(main.BtnSample)
        Assert.True(Ui.WaitFor(Function() Ready(sample)))
        Ui.Run(Sub() sample.NumPieces.Value = 20)
        Scale("gross 1.31")
        Assert.True(Ui.WaitFor(Function() main.CurrentNet = 1.31D))
        Ui.Run(Sub() Press(sample.BtnSample))
        Assert.True(Ui.WaitFor(Function() sample.LblStatus.Text = "Campionamento completato con successo..."))
        Assert.True(Ui.WaitFor(Function() main.CurrentPmu = 3D AndAlso main.CurrentPieces = 437))
    End Sub

    <Fact>
    Public Sub PlatformButtonSelectsTheNextPlatform()
        Settings(Sub(f) f.NumPlatforms.Value = 2)
        Try
            Assert.Equal("Piattaforma A", Ui.Run(Function() main.LblPlatform.Text))
            Assert.True(Says("Piattaforma selezionata...", Sub() Press(main.BtnPlatform)))
            Assert.True(Ui.WaitFor(Function() main.LblPlatform.Text = "Piattaforma B"))
        Finally
            Settings(Sub(f) f.NumPlatforms.Value = 1)
        End Try
    End Sub

    <Fact>
    Public Sub StoredWeighingIsInTheJobsListTheDatabaseAndTheStock()
        Dim job As String = Begin()
        Dim id As Integer = ChooseProduct(2.5D)
        Assert.Null(Store(main.BtnStore))
        Assert.True(Ui.WaitFor(Function() main.TransactionsBindingSource.Count = 1))
        Dim row As DataRow = Assert.Single(Rows(job))
        Assert.Equal("1.25|500|2.5|Pesatore|" & id & "|0", String.Join("|", row("Weight"), row("Pieces"), CDbl(row("Pmu")), row("Operator"), row("ProductId"), row("Storage")))
        Assert.True(CInt(row("AlibiMemory")) > 0)
        ' Unloaded from the product's stock.
        Dim stock As DataRow = Product(id)
        Assert.Equal("8.75|500", stock("StockWgt") & "|" & stock("StockPcs"))

        ' With the scale in grams the dialog follows the live weight in grams.
        Settings(Sub(f) f.CmbScaleUm1.SelectedIndex = UM.GR)
        Try
            Dim dialog = Open(Of FormTransaction)(main.BtnStore)
            Scale("gross 1.5")
            Assert.True(Ui.WaitFor(Function() dialog.LblWeight.Text = "1500 g"))
            Ui.Run(Sub() dialog.BtnCancel.PerformClick())
        Finally
            Settings(Sub(f) f.CmbScaleUm1.SelectedIndex = UM.KG)
        End Try
    End Sub

    <Fact>
    Public Sub StoreAsksForTheOperatorTheJobAndTheRequiredFields()
        Assert.True(Says("Operazione impossibile! Selezionare l'operatore...", Sub() Press(main.BtnStore)))
        Dim job As String = Begin()
        Ui.Run(Sub() main.BtnDeselectJob.PerformClick())
        Assert.True(Says("Operazione impossibile! Selezionare l'ordine...", Sub() Press(main.BtnStore)))
        Ui.OnShown(Of FormJob)(Sub(f)
                                   Ui.WaitFor(Function() f.BtnOk.CanSelect)
                                   f.TxbJob.Text = job
                                   f.BtnOk.PerformClick()
                               End Sub)
        Ui.Run(Sub() main.BtnNewJob.PerformClick())
        Settings(Sub(f)
                     f.ChbRequiredProduct.Checked = True
                     f.ChbRequiredNotes.Checked = True
                 End Sub)
        Try
            Assert.True(Says("OPPS! Non dimenticarti l'articolo  ;-)", Sub() Press(main.BtnStore)))
            ChooseProduct(2.5D)
            Assert.Equal("OPPS!" & vbCrLf & "Non dimenticarti le note  ;-)", Store(main.BtnStore))
            Assert.Empty(Rows(job))
        Finally
            Settings(Sub(f)
                         f.ChbRequiredProduct.Checked = False
                         f.ChbRequiredNotes.Checked = False
                     End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub StoreRefusesALoadUnderTheMinimumOrOverTheTolerance()
        Begin()
        Settings(Sub(f) f.NumScaleMinimum1.Value = 2)
        Try
            Assert.True(Says("Carico inferiore al valore minimo!", Sub() Press(main.BtnStore)))
        Finally
            Settings(Sub(f) f.NumScaleMinimum1.Value = 0)
        End Try
        ChoosePackage(1, 1, 0, 1.1F)
        Assert.True(Ui.WaitFor(Function() main.PackageTolerStatus = 2))
        Assert.True(Says("Carico superiore al valore massimo!", Sub() Press(main.BtnStore)))
    End Sub

    <Fact>
    Public Sub TargetBarFollowsTheLoadThroughItsToleranceStates()
        ChoosePackage(2.5F, 1, 2, 3)
        Assert.True(Ui.WaitFor(Function() main.TlpTarget.Visible AndAlso main.PackageTolerStatus = 1))
        Dim full As Integer = Ui.Run(Function() main.PnlTargetBackground.Width - main.PnlTargetBackground.Padding.Horizontal)
        Assert.Equal("2.5 kg", Ui.Run(Function() main.LblTarget.Text))
        Assert.Equal(CInt(full / 2), Ui.Run(Function() main.PnlTargetBar.Width))
        Scale("gross 2.2")
        Assert.True(Ui.WaitFor(Function() main.PackageTolerStatus = 0 AndAlso main.PnlTargetBar.Width = CInt(full * 0.88)))
        Scale("gross 3.2")
        Assert.True(Ui.WaitFor(Function() main.PackageTolerStatus = 2 AndAlso main.PnlTargetBar.Width = full))
        Assert.True(Ui.WaitFor(Function() main.PnlTargetBar.BackColor = Color.Firebrick))
    End Sub

    <Fact>
    Public Sub UnitWeightIsKeptInTheProductAsPmuUpdateModeAsks()
        Settings(Sub(f) f.CmbPmuUpdateMode.SelectedIndex = 1)
        Try
            Dim id As Integer = ChooseProduct(2.5D)
            Dim asked As String = Nothing
            Ui.OnShown(Of FormPmuUpdate)(Sub(f)
                                             asked = f.LblPmu.Text
                                             Press(f.BtnCancel)
                                         End Sub)
            AnswerValue(3D)
            Ui.Run(Sub() Press(main.BtnPmu))
            Assert.True(Ui.WaitFor(Function() asked IsNot Nothing))
            Assert.Equal("3", asked)
            Assert.Equal(2.5D, CDec(Product(id)("Pmu")))

            Ui.OnShown(Of FormPmuUpdate)(Sub(f) Press(f.BtnOk))
            AnswerValue(4D)
            Assert.True(Says("Peso medio unitario archiviato...", Sub() Press(main.BtnPmu)))
            Assert.Equal(4D, CDec(Product(id)("Pmu")))
        Finally
            Settings(Sub(f) f.CmbPmuUpdateMode.SelectedIndex = 0)
        End Try
    End Sub

    <Fact>
    Public Sub ManualWeighingStoresTheTypedValues()
        Settings(Sub(f) f.ChbManualWeighs.Checked = True)
        Try
            Dim job As String = Begin()
            Dim dialog = Open(Of FormTransaction)(main.BtnStoreManual)
            Ui.WaitFor(Function() dialog.BtnStore.CanSelect)
            AnswerValue(100D)
            Ui.Run(Sub() Click(dialog.LblPieces))
            AnswerValue(4D)
            Ui.Run(Sub() Click(dialog.LblPmu))
            Assert.Null(Store(dialog))
            Assert.True(Ui.WaitFor(Function() main.TransactionsBindingSource.Count = 1))
            Dim row As DataRow = Assert.Single(Rows(job))
            Assert.Equal("0.4|100|4|0|0", String.Join("|", row("Weight"), row("Pieces"), CDbl(row("Pmu")), row("AlibiMemory"), row("IdScale")))
        Finally
            Settings(Sub(f) f.ChbManualWeighs.Checked = False)
        End Try
    End Sub

    <Fact>
    Public Sub WeighingStoredAtTheScaleIsSavedWhenRemoteTransactionsAreOn()
        Begin()
        ' A product and a customer, chosen at the scale by their record numbers as the archives are
        ' sent to it: their positions in the agency's lists.
        Dim products As New DataSetMain.ProductsDataTable(), customers As New DataSetMain.CustomersDataTable()
        products.AddProductsRow(products.NewProductsRow())
        products(0).Item("Code") = "P" & Now.Ticks : products(0).Item("Name") = "Vite" : products(0).Item("Agency") = main.Agency
        customers.AddCustomersRow(customers.NewCustomersRow())
        customers(0).Item("Name") = "Rossi Spa" : customers(0).Item("Agency") = main.Agency
        Call New ProductsTableAdapter().Update(products)
        Call New CustomersTableAdapter().Update(customers)
        Dim ids As Integer() = {CInt(products(0).Item("ID")), CInt(customers(0).Item("ID"))}
        Call New ProductsTableAdapter().Fill(products)
        Call New CustomersTableAdapter().Fill(customers)
        Dim codes As String() = New DataTable() {products, customers}.Select(Function(t, i) t.Select("Agency = '" & main.Agency & "'").ToList().FindIndex(Function(r) CInt(r("ID")) = ids(i)) + 1).Select(Function(n) CStr(n)).ToArray()
        ' The scale has a weighing stored before, so its next one changes a known progressive.
        Dim progressive As Integer = StoreAtTheScale() + 1
        Settings(Sub(f) f.CmbRemoteTransaction.SelectedIndex = 1)
        Try
            Dim table As New DataSetMain.TransactionsDataTable()
            Call New TransactionsTableAdapter().Fill(table)
            Dim last As Integer = If(table.Rows.Count = 0, 0, table.AsEnumerable().Max(Function(r) CInt(r("ID"))))
            Scale("gross 1.6", "store " & String.Join(" ", codes))
            Dim stored As DataRow() = Nothing
            Assert.True(Ui.WaitFor(Function()
                                       Dim now As New DataSetMain.TransactionsDataTable()
                                       Call New TransactionsTableAdapter().Fill(now)
                                       stored = now.Select("ID > " & last)
                                       Return stored.Length > 0
                                   End Function, 20000))
            Dim row As DataRow = Assert.Single(stored)
            Assert.Equal("1.6|" & ids(0) & "|Vite|" & ids(1) & "|Rossi Spa|0|Pesatore|0|1|" & progressive,
                         String.Join("|", CDec(CSng(row("Weight"))), row("ProductId"), row("ProductName"), row("CustomerId"), row("CustomerName"),
                                     row("Storage"), row("Operator"), row("IdScale"), row("IdPlatform"), row("AlibiMemory")))
        Finally
            Settings(Sub(f) f.CmbRemoteTransaction.SelectedIndex = 0)
        End Try
    End Sub

    <Fact>
    Public Sub StoreFailsOnANakAndWithoutAReply()
        Dim job As String = Begin()
        ' The stand-in answers NAK to a store on a moving load.
        Scale("stable 0")
        Assert.True(Ui.WaitFor(Function() Not main.CurrentStable))
        Dim dialog = Open(Of FormTransaction)(main.BtnStore)
        Assert.Equal("Memorizzazione fallita! Riprovare...", Ui.Run(Function()
                                                                       Press(dialog.BtnStore)
                                                                       Return dialog.LblError.Text
                                                                   End Function))
        Assert.Equal("Impossibile memorizzare la pesata...", Ui.Run(Function() main.LblMessage.Text))
        ' No reply: the link is lost while the dialog waits.
        Scale("stable 1")
        Assert.True(Ui.WaitFor(Function() main.CurrentStable))
        Using New LinkThief()
            Assert.Equal("Memorizzazione fallita! Riprovare...", Store(dialog))
        End Using
        Assert.Empty(Rows(job))
    End Sub

    <Fact>
    Public Sub StoreFailsWhenTheScalesProgressiveDoesNotChange()
        Dim job As String = Begin()
        Assert.Null(Store(main.BtnStore))
        ' The stand-in acknowledges the next store but keeps its progressive; the new load shows
        ' that it read the line.
        Scale("hold 1", "gross 1.5")
        Try
            Assert.True(Ui.WaitFor(Function() main.CurrentGross = 1.5D))
            Assert.Equal("Memorizzazione fallita! Riprovare...", Store(main.BtnStore))
        Finally
            Scale("hold 0")
        End Try
        Assert.Single(Rows(job))
    End Sub

End Class
