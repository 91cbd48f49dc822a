Imports System.Reflection
Imports PC_Count.DataSetMainTableAdapters

''' <summary>
''' The archive windows as the main window's dock opens them (products, customers and suppliers,
''' packages, weighings), driven through their buttons and their real dialogs against the SQL
''' Server stand-in, with an administrator at the station.
''' </summary>
Public Class ArchiveTests

    ''' <summary>
    ''' The shared main window, shown, with an administrator (or nobody) logged in. The pointer
    ''' rests in the screen's corner: a dialog's OK button opening under it would start its hover
    ''' growth, which never ends where the button's cell is too small for it.
    ''' </summary>
    Private Shared Sub Station(admin As Boolean)
        Ui.Run(Sub()
                   Cursor.Position = Point.Empty
                   Dim main = Global.PC_Count.My.MyProject.Forms.FormMain
                   main.Show()
                   If admin Then main.SetOperator("Admin", Nothing, String.Empty, True) Else main.DeselectOperator()
               End Sub)
    End Sub

    ''' <summary>Closes what a failed test left open, innermost first, and logs the administrator out.</summary>
    Private Shared Sub Leave()
        For i As Integer = 1 To 5
            Ui.Run(Sub() Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso TypeOf f IsNot FormMain)?.Close())
            Ui.Pump(100)
        Next
        Station(False)
    End Sub

    ''' <summary>A click on a control that has no PerformClick (the dock's panels, the date labels).</summary>
    ''' <summary>
    ''' Clicks a dock button without waiting (the window opens modally behind the dock's backdrop)
    ''' and returns the window once it shows.
    ''' </summary>
    Private Shared Function FromDock(Of T As Form)(button As Func(Of FormMain, Control)) As T
        Dim shown As T = Nothing
        Ui.OnShown(Of T)(Sub(f) shown = f)
        Ui.Run(Sub()
                   Dim main = Global.PC_Count.My.MyProject.Forms.FormMain
                   main.BeginInvoke(New Action(Sub() Click(button(main))))
               End Sub)
        Assert.True(Ui.WaitFor(Function() shown IsNot Nothing))
        Ui.Pump(100)
        Return shown
    End Function

    ''' <summary>Closes the window with its close button and waits until the dock's backdrop has gone.</summary>
    Private Shared Sub CloseWindow(close As Button)
        Ui.Run(Sub() close.PerformClick())
        Assert.True(Ui.WaitFor(Function() Not Application.OpenForms.OfType(Of FormBackground)().Any()))
    End Sub

    ''' <summary>The value of column in the rows the window lists.</summary>
    Private Shared Function Listed(source As BindingSource, column As String) As String()
        Return Ui.Run(Function() source.Cast(Of DataRowView).Select(Function(r) r(column).ToString()).ToArray())
    End Function

    ''' <summary>The rows of a table in the database whose column holds value.</summary>
    Private Shared Function Stored(Of TTable As {DataTable, New})(fill As Func(Of TTable, Integer), column As String, value As String) As DataRow()
        Dim table As New TTable()
        fill(table)
        Return table.Rows.Cast(Of DataRow).Where(Function(r) r(column).ToString() = value).ToArray()
    End Function

    Private Shared Function Agency() As String
        Return Ui.Run(Function() Global.PC_Count.My.MyProject.Forms.FormMain.Agency)
    End Function

    ''' <summary>Stores a product with 10 kg and 4000 pieces in stock as test data; returns its ID.</summary>
    Private Shared Function NewProduct(code As String) As Integer
        Dim table As New DataSetMain.ProductsDataTable()
        Dim r = table.NewProductsRow()
        r("Code") = code : r("Name") = code : r("StockWgt") = 10 : r("StockPcs") = 4000 : r("Agency") = Agency()
        table.AddProductsRow(r)
        Call New ProductsTableAdapter().Update(table)
        Return r.ID
    End Function

    ''' <summary>Stores a weighing of the product as test data, at 8:00 daysAgo days ago; returns its ID.</summary>
    Private Shared Function NewWeighing(productId As Integer, name As String, daysAgo As Integer, weight As Single, pieces As Integer, storage As Integer) As Integer
        Dim table As New DataSetMain.TransactionsDataTable()
        Dim r = table.NewTransactionsRow()
        r("DateTime") = Today.AddDays(-daysAgo).AddHours(8) : r("Weight") = weight : r("Pieces") = pieces
        r("ProductId") = productId : r("ProductName") = name : r("Storage") = storage : r("Agency") = Agency()
        table.AddTransactionsRow(r)
        Call New TransactionsTableAdapter().Update(table)
        Return r.ID
    End Function

    <Fact>
    Public Sub ProductsAreAddedChangedAndDeletedThroughTheirDialog()
        Dim adapter As New ProductsTableAdapter()
        Station(True)
        Try
            Dim suppliers As New DataSetMain.CustomersDataTable()
            suppliers.AddCustomersRow("T11-F1", "Fornitore T11", "", "Sassuolo", "", GlobalConstants.SUPPLIER, Agency())
            Call New CustomersTableAdapter().Update(suppliers)
            Dim win = FromDock(Of FormProducts)(Function(m) m.PnlButton2)
            ' A blank name is refused; then a finished product with a picture and a supplier picked
            ' from its archive, and a raw material, are added.
            Dim refused As Boolean
            Ui.OnShown(Of FormCustomers)(Sub(c)
                                             c.TxbSearch.Text = "Fornitore T11"
                                             c.BtnOk.PerformClick()
                                         End Sub)
            Ui.OnShown(Of FormProduct)(Sub(d)
                                           d.TxbName.Text = "  "
                                           d.BtnOk.PerformClick()
                                           refused = d.Visible And d.LblMessage.Visible
                                           d.TxbCode.Text = "T11-P1" : d.TxbName.Text = "Vite T11" : d.TxbBarcode.Text = "800111"
                                           d.TxbCategory.Text = "CatT11" : d.TxbDescriptions.Text = "Zincata"
                                           d.NumPmu.Value = 2.5D : d.NumStockWgt.Value = 10 : d.NumStockPcs.Value = 4000
                                           d.CmbStorageMode.SelectedIndex = 0
                                           d.ImageProduct = New Bitmap(4, 4)
                                           ' The supplier archive opens modally: from a queued call, so that it gets answered.
                                           d.BeginInvoke(New Action(Sub()
                                                                        d.BtnSupplier.PerformClick()
                                                                        d.BtnOk.PerformClick()
                                                                    End Sub))
                                       End Sub)
            Ui.Run(Sub() win.BtnAdd.PerformClick())
            Assert.True(refused)
            Ui.OnShown(Of FormProduct)(Sub(d)
                                           d.TxbCode.Text = "T11-P2" : d.TxbName.Text = "Filo T11" : d.TxbCategory.Text = "CatT11"
                                           d.CmbStorageMode.SelectedIndex = 1
                                           d.BtnOk.PerformClick()
                                       End Sub)
            Ui.Run(Sub() win.BtnAdd.PerformClick())
            Ui.Run(Sub() win.BtnSave.PerformClick())
            Dim row = Stored(Of DataSetMain.ProductsDataTable)(AddressOf adapter.Fill, "Code", "T11-P1").Single()
            Assert.Equal({"Vite T11", "800111", "CatT11", "Zincata", Agency(), "0", suppliers(0).ID.ToString()},
                         {"Name", "Barcode", "Category", "Notes", "Agency", "Storage", "SupplierId"}.Select(Function(c) row(c).ToString()))
            Assert.Equal(2.5D, CDec(row("Pmu")))
            Assert.Equal(4000, CInt(row("StockPcs")))
            Assert.IsType(Of Byte())(row("Image"))
            Assert.Single(Stored(Of DataSetMain.ProductsDataTable)(AddressOf adapter.Fill, "Code", "T11-P2"))
            CloseWindow(win.BtnClose)

            ' Reopened: the window lists the unload storage only, so does the search by category,
            ' and the finished product's dialog offers the category for completion.
            win = FromDock(Of FormProducts)(Function(m) m.PnlButton2)
            Dim opened As String() = Listed(win.CurrentBindingSource, "Name")
            Assert.True(opened.Contains("Vite T11") AndAlso Not opened.Contains("Filo T11"))
            Ui.Run(Sub() win.TxbSearch.Text = "catt1")
            Assert.Equal({"Vite T11"}, Listed(win.CurrentBindingSource, "Name"))
            Dim loaded As Object() = Nothing
            Ui.OnShown(Of FormProduct)(Sub(d)
                                           loaded = {d.TxbCategory.AutoCompleteCustomSource.Contains("CatT11"), d.NumPmu.Value,
                                                     d.TxbSupplier.Text, d.ImageProduct IsNot Nothing}
                                           d.TxbName.Text = "Vite T11 lunga"
                                           d.BtnOk.PerformClick()
                                       End Sub)
            Ui.Run(Sub() win.BtnModify.PerformClick())
            Assert.Equal(New Object() {True, 2.5D, "Fornitore T11 Sassuolo", True}, loaded)
            ' Closing with the change unsaved asks, and the first answer (Yes) saves it.
            Ui.Clear()
            CloseWindow(win.BtnClose)
            Assert.Contains(GlobalMessages.Translate("L'archivio contiene modifiche non salvate. Salvare le modifiche?"), Ui.Messages)
            Assert.Equal("Vite T11 lunga", Stored(Of DataSetMain.ProductsDataTable)(AddressOf adapter.Fill, "Code", "T11-P1").Single()("Name"))

            ' Delete goes through its confirmation and reaches the database on save.
            win = FromDock(Of FormProducts)(Function(m) m.PnlButton2)
            Ui.Run(Sub() win.TxbSearch.Text = "T11-P")
            Ui.Run(Sub()
                       win.BtnDelete.PerformClick()
                       win.BtnConfirmDelete.PerformClick()
                       win.BtnSave.PerformClick()
                   End Sub)
            Assert.Empty(Listed(win.CurrentBindingSource, "Name"))
            CloseWindow(win.BtnClose)
            Assert.Empty(Stored(Of DataSetMain.ProductsDataTable)(AddressOf adapter.Fill, "Code", "T11-P1"))
        Finally
            Leave()
        End Try
    End Sub

    <Fact>
    Public Sub EditingIsHiddenWithoutAnAdministrator()
        Station(False)
        Try
            Dim win = FromDock(Of FormProducts)(Function(m) m.PnlButton2)
            Assert.False(Ui.Run(Function() win.BtnAdd.Visible Or win.BtnModify.Visible Or win.BtnDelete.Visible Or win.BtnSave.Visible))
            CloseWindow(win.BtnClose)
        Finally
            Leave()
        End Try
    End Sub

    <Fact>
    Public Sub SuppliersAreAddedChangedAndDeletedThroughTheirDialog()
        Dim adapter As New CustomersTableAdapter()
        Station(True)
        Try
            ' A supplier is listed already when the new one is added.
            Dim existing As New DataSetMain.CustomersDataTable()
            existing.AddCustomersRow("T11-S0", "Bianchi T11", "", "Sassuolo", "", GlobalConstants.SUPPLIER, Agency())
            adapter.Update(existing)
            Dim win = FromDock(Of FormCustomers)(Function(m) m.PnlButton3)
            Ui.Run(Sub() win.BtnSuppliers.PerformClick())
            Dim refused As Boolean
            Ui.OnShown(Of FormCustomer)(Sub(d)
                                            d.BtnOk.PerformClick()
                                            refused = d.Visible And d.LblMessage.Visible
                                            d.TxbCode.Text = "T11-S1" : d.TxbName.Text = " Rossi T11 " : d.TxbAddress.Text = "Via Emilia 1"
                                            d.TxbCity.Text = "Vignola" : d.TxbVat.Text = "IT0011"
                                            d.BtnOk.PerformClick()
                                        End Sub)
            Ui.Run(Sub() win.BtnAdd.PerformClick())
            Assert.True(refused)
            Ui.Run(Sub() win.BtnSave.PerformClick())
            Dim row = Stored(Of DataSetMain.CustomersDataTable)(AddressOf adapter.Fill, "Code", "T11-S1").Single()
            Assert.Equal({"Rossi T11", "Via Emilia 1", "Vignola", "IT0011", GlobalConstants.SUPPLIER.ToString(), Agency()},
                         {"Name", "Address", "City", "Vat", "C/S", "Agency"}.Select(Function(c) row(c).ToString()))

            ' The search (here by city) lists it among the suppliers, not among the customers.
            Ui.Run(Sub() win.TxbSearch.Text = "vigno")
            Assert.Equal({"Rossi T11"}, Listed(win.CurrentBindingSource, "Name"))
            Ui.Run(Sub() win.BtnCustomers.PerformClick())
            Assert.Empty(Listed(win.CurrentBindingSource, "Name"))
            Ui.Run(Sub() win.BtnSuppliers.PerformClick())

            Dim loaded As String = Nothing
            Ui.OnShown(Of FormCustomer)(Sub(d)
                                            loaded = d.TxbName.Text
                                            d.TxbName.Text = "Rossi T11 Srl"
                                            d.BtnOk.PerformClick()
                                        End Sub)
            Ui.Run(Sub() win.BtnModify.PerformClick())
            Assert.Equal("Rossi T11", loaded)
            Ui.Run(Sub() win.BtnSave.PerformClick())
            Assert.Equal("Rossi T11 Srl", Stored(Of DataSetMain.CustomersDataTable)(AddressOf adapter.Fill, "Code", "T11-S1").Single()("Name"))

            ' Deleted after its confirmation, and saved by the answer to the prompt on closing.
            Ui.Run(Sub()
                       win.BtnDelete.PerformClick()
                       win.BtnConfirmDelete.PerformClick()
                   End Sub)
            Assert.Empty(Listed(win.CurrentBindingSource, "Name"))
            Ui.Clear()
            CloseWindow(win.BtnClose)
            Assert.Contains(GlobalMessages.Translate("L'archivio contiene modifiche non salvate. Salvare le modifiche?"), Ui.Messages)
            Assert.Empty(Stored(Of DataSetMain.CustomersDataTable)(AddressOf adapter.Fill, "Code", "T11-S1"))
        Finally
            Leave()
        End Try
    End Sub

    <Fact>
    Public Sub PackagesAreAddedChangedAndDeletedThroughTheirDialog()
        Dim adapter As New PackagesTableAdapter()
        Station(True)
        Try
            Dim productId = NewProduct("T11-K1")
            ' A package is listed already when the new one is added.
            Dim existing As New DataSetMain.PackagesDataTable()
            existing.AddPackagesRow("T11-I0", "Sacco T11", 0, 1, 1, 0, 0, 0, 0, Agency(), 0)
            adapter.Update(existing)
            Dim win = FromDock(Of FormPackages)(Function(m) m.PnlButton5)
            ' A blank name is refused; then 2.5 kg at 2 % with the product picked from its archive.
            Dim refused As Boolean
            Ui.OnShown(Of FormProducts)(Sub(p)
                                            p.TxbSearch.Text = "T11-K1"
                                            p.BtnOk.PerformClick()
                                        End Sub)
            Ui.OnShown(Of FormPackage)(Sub(d)
                                           d.BtnOk.PerformClick()
                                           refused = d.Visible And d.LblMessage.Visible
                                           d.TxbCode.Text = "T11-I1" : d.TxbName.Text = "Cassa T11" : d.NumTare.Value = 0.25D
                                           d.CmbTargetMode.SelectedIndex = 0
                                           d.NumTarget.Value = 2.5D
                                           d.ActiveControl = d.NumPercent
                                           d.NumPercent.Value = 2
                                           ' The product archive opens modally: from a queued call, so that it gets answered.
                                           d.BeginInvoke(New Action(Sub()
                                                                        d.BtnProduct.PerformClick()
                                                                        d.BtnOk.PerformClick()
                                                                    End Sub))
                                       End Sub)
            Ui.Run(Sub() win.BtnAdd.PerformClick())
            Assert.True(refused)
            Ui.Run(Sub() win.BtnSave.PerformClick())
            Dim row = Stored(Of DataSetMain.PackagesDataTable)(AddressOf adapter.Fill, "Code", "T11-I1").Single()
            Assert.Equal({"Cassa T11", "0.25", "2.5", CInt(GlobalConstants.UM.KG).ToString(), "2.45", "2.55", "2", productId.ToString(), Agency()},
                         {"Name", "Tare", "Target", "TargetMode", "ToleranceMin", "ToleranceMax", "TolerPercent", "ProductId", "Agency"}.Select(
                             Function(c) If(TypeOf row(c) Is Single, CDec(row(c)).ToString(Globalization.CultureInfo.InvariantCulture), row(c).ToString())))

            ' Found by the search and changed to 100 pieces: the tolerances follow the percentage.
            Ui.Run(Sub() win.TxbSearch.Text = "cassa t1")
            Assert.Equal({"T11-I1"}, Listed(win.CurrentBindingSource, "Code"))
            Dim loaded As Object() = Nothing
            Ui.OnShown(Of FormPackage)(Sub(d)
                                           loaded = {d.CmbTargetMode.SelectedIndex, d.NumToleranceMax.Value, d.TxbProduct.Text}
                                           d.CmbTargetMode.SelectedIndex = 1
                                           d.ActiveControl = d.NumTarget
                                           d.NumTarget.Value = 100
                                           d.BtnOk.PerformClick()
                                       End Sub)
            Ui.Run(Sub() win.BtnModify.PerformClick())
            Assert.Equal(New Object() {0, 2.55D, "T11-K1 T11-K1"}, loaded)
            Ui.Run(Sub() win.BtnSave.PerformClick())
            row = Stored(Of DataSetMain.PackagesDataTable)(AddressOf adapter.Fill, "Code", "T11-I1").Single()
            Assert.Equal({CInt(GlobalConstants.UM.PCS), 100, 98, 102}, {"TargetMode", "Target", "ToleranceMin", "ToleranceMax"}.Select(Function(c) CInt(row(c))))

            Ui.Run(Sub()
                       win.BtnDelete.PerformClick()
                       win.BtnConfirmDelete.PerformClick()
                   End Sub)
            Ui.Clear()
            CloseWindow(win.BtnClose)
            Assert.Contains(GlobalMessages.Translate("L'archivio contiene modifiche non salvate. Salvare le modifiche?"), Ui.Messages)
            Assert.Empty(Stored(Of DataSetMain.PackagesDataTable)(AddressOf adapter.Fill, "Code", "T11-I1"))
        Finally
            Leave()
        End Try
    End Sub

    <Fact>
    Public Sub WeighingsBetweenTwoDatesAreSearchedAndTotalled()
        Station(True)
        Try
            Dim productId = NewProduct("T11-W1")
            Dim current = NewWeighing(productId, "Dado T11-1", 0, 1.5F, 600, 0)
            Dim older = NewWeighing(productId, "Dado T11-1", 3, 2.0F, 800, 0)
            NewWeighing(productId, "Dado T11-1", 0, 5.0F, 2000, 1)
            Dim win = FromDock(Of FormTransactions)(Function(m) m.PnlButton6)
            Dim ids = Function() Listed(win.TransactionsBindingSource, "ID").Select(AddressOf Integer.Parse).OrderBy(Function(i) i).ToArray()
            ' Today's unloads only (the load is filtered out), found by the product's name.
            Ui.Run(Sub() win.TxbSearch.Text = "dado t11-1")
            Assert.Equal({current}, ids())
            ' The start moved back three days with FormDate.
            Ui.OnShown(Of FormDate)(Sub(d)
                                        d.Calendar.SetDate(Today.AddDays(-3))
                                        d.BtnOk.PerformClick()
                                    End Sub)
            Ui.Run(Sub() Click(win.LblDateStart))
            Assert.Equal({current, older}, ids())
            Assert.True(Ui.WaitFor(Function() win.LblTotal.Text.Contains(" " & 3.5D & " kg / 1400 ")), Ui.Run(Function() win.LblTotal.Text))

            ' The weight column hidden in FormFields (opened before the report) stays hidden, and a
            ' width set in the grid is kept for the next opening.
            Ui.OnShown(Of FormFields)(Sub(f)
                                          Click(f.Lbl_04)
                                          f.BtnCancel.PerformClick()
                                      End Sub)
            Ui.OnShown(Of PrintPreviewDialog)(Sub(p) p.Close())
            Ui.Run(Sub() win.BtnReport.PerformClick())
            Assert.False(Ui.Run(Function() win.ColumnWeight.Visible))
            Ui.Run(Sub() win.ColumnPieces.Width = 123)
            CloseWindow(win.BtnClose)
            win = FromDock(Of FormTransactions)(Function(m) m.PnlButton6)
            Assert.Equal({"False", "123"}, Ui.Run(Function() {win.ColumnWeight.Visible.ToString(), win.ColumnPieces.Width.ToString()}))
            CloseWindow(win.BtnClose)
        Finally
            Ui.Run(Sub() Global.PC_Count.My.Settings.ShowItem_Local(4) = "True")
            Leave()
        End Try
    End Sub

    <Fact>
    Public Sub DeletedWeighingGivesItsStockBackOnSave()
        Station(True)
        Try
            Dim productId = NewProduct("T11-W2")
            Dim first = NewWeighing(productId, "Dado T11-2", 0, 1.5F, 600, 0)
            Dim second = NewWeighing(productId, "Dado T11-2", 0, 2.0F, 800, 0)
            Dim win = FromDock(Of FormTransactions)(Function(m) m.PnlButton6)
            Ui.Run(Sub() win.TxbSearch.Text = "dado t11-2")
            Dim delete = Sub(id As Integer) Ui.Run(Sub()
                                                       win.TransactionsBindingSource.Position = win.TransactionsBindingSource.Find("ID", id)
                                                       win.BtnDelete.PerformClick()
                                                       win.BtnConfirmDelete.PerformClick()
                                                   End Sub)
            ' A deletion discarded (the first answer confirms) comes back and offers no correction.
            delete(first)
            Assert.Single(Listed(win.TransactionsBindingSource, "ID"))
            Ui.Run(Sub() win.BtnRefresh.PerformClick())
            Assert.Equal(2, Listed(win.TransactionsBindingSource, "ID").Length)

            delete(second)
            Ui.Clear()
            Ui.Run(Sub() win.BtnSave.PerformClick())
            Assert.Contains(GlobalMessages.Translate("A seguito delle modifiche la giacenza/magazzino di alcuni prodotti non corrisponde. Aggiornare le giacenze in archivio?"), Ui.Messages)
            CloseWindow(win.BtnClose)

            Dim adapter As New TransactionsTableAdapter()
            Assert.Empty(Stored(Of DataSetMain.TransactionsDataTable)(AddressOf adapter.Fill, "ID", second.ToString()))
            Dim products As New ProductsTableAdapter()
            Dim product = Stored(Of DataSetMain.ProductsDataTable)(AddressOf products.Fill, "ID", productId.ToString()).Single()
            ' The unload of 2 kg / 800 pieces is given back to the stock of 10 kg / 4000 pieces.
            Assert.Equal({12D, 4800D}, {CDec(product("StockWgt")), CDec(product("StockPcs"))})
        Finally
            Leave()
        End Try
    End Sub

End Class
