Imports PC_Count.DataSetMainTableAdapters

''' <summary>
''' The program's own table adapters against the SQL Server stand-in that run.sh starts: each table
''' gets a row inserted, changed and deleted through Update and read back by Fill.
''' </summary>
Public Class DatabaseTests

    ''' <summary>
    ''' A Shared constructor runs once, before the class is first used, so every test below starts
    ''' with the database that DatabaseManager.InitializeDatabase prepares from a new DataSetMain,
    ''' and no test repeats that set-up.
    ''' </summary>
    Shared Sub New()
        Dim manager As New PC_Count.DatabaseManager()
        manager.InitializeDatabase(New PC_Count.DataSetMain())
    End Sub

    ''' <summary>Inserts a row, checks it, changes it, checks it, deletes it.</summary>
    Private Shared Sub RoundTrip(Of TTable As DataTable)(fill As Func(Of TTable, Integer), update As Func(Of TTable, Integer),
                                                        newTable As Func(Of TTable), setFirst As Action(Of DataRow),
                                                        checkFirst As Action(Of DataRow), change As Action(Of DataRow),
                                                        checkChanged As Action(Of DataRow))
        ' Each phase reads into a new table from newTable and fill, so what is checked is what the
        ' database gave back, not the row still in memory. Update returns the number of rows it
        ' wrote, and insert, change and delete must each return exactly 1.
        Dim table As TTable = newTable()
        Dim row As DataRow = table.NewRow()
        setFirst(row)
        table.Rows.Add(row)
        Assert.Equal(1, update(table))
        ' The ID is read only after Update, because the insert has to write the database's key
        ' back into the row. A value above 0 shows that this happened.
        Dim id As Integer = CInt(row("ID"))
        Assert.True(id > 0)

        Dim read As TTable = newTable()
        fill(read)
        ' Single fails when the filter matches no row or more than one, so a lost row and a
        ' duplicate row both fail here.
        Dim found As DataRow = read.Select("ID = " & id).Single()
        checkFirst(found)

        ' Only the found row is changed, so Update on the refilled table sends one changed row and
        ' must report 1, even though the table holds every row of the database.
        change(found)
        Assert.Equal(1, update(read))
        Dim again As TTable = newTable()
        fill(again)
        checkChanged(again.Select("ID = " & id).Single())

        ' Delete only marks the row as deleted. The following Update sends the delete, and a new
        ' Fill proves the row is gone from the database.
        again.Select("ID = " & id).Single().Delete()
        Assert.Equal(1, update(again))
        Dim gone As TTable = newTable()
        fill(gone)
        Assert.Empty(gone.Select("ID = " & id))
    End Sub

    <Fact>
    Public Sub ProductsKeepImageAndCategories()
        Dim adapter As New ProductsTableAdapter()
        ' These are 20000 bytes running 0 to 250 and then starting over (byte 251 is 0, byte 252
        ' is 1). The assertion on Image therefore checks both the length and the order of a large
        ' binary value.
        Dim picture As Byte() = Enumerable.Range(0, 20000).Select(Function(i) CByte(i Mod 251)).ToArray()
        RoundTrip(Of DataSetMain.ProductsDataTable)(
            AddressOf adapter.Fill, AddressOf adapter.Update, Function() New DataSetMain.ProductsDataTable(),
            Sub(r)
                ' A Pmu with six decimals, 1.234567, checks that the column keeps decimal places
                ' and does not round them.
                r("Code") = "P-1" : r("Name") = "Vite M4" : r("Pmu") = 1.234567D : r("Category") = "Viteria"
                r("StockWgt") = 2.5F : r("Image") = picture : r("Agency") = "Sede"
            End Sub,
            Sub(r)
                Assert.Equal("Vite M4", r("Name"))
                Assert.Equal(1.234567D, CDec(r("Pmu")))
                Assert.Equal(picture, CType(r("Image"), Byte()))
                ' Barcode is never set, so it must come back as DBNull and not as an empty string.
                Assert.True(IsDBNull(r("Barcode")))
            End Sub,
            Sub(r)
                r("Name") = "Vite M5"
                ' Assigning DBNull.Value clears the stored image. checkChanged then expects DBNull
                ' back.
                r("Image") = DBNull.Value
            End Sub,
            Sub(r)
                Assert.Equal("Vite M5", r("Name"))
                Assert.True(IsDBNull(r("Image")))
            End Sub)

        ' FillCategories lists each category once.
        Dim table As New DataSetMain.ProductsDataTable()
        ' Two products share one category, so FillCategories has to return that category once even
        ' though two rows carry it.
        For Each name As String In {"A", "B"}
            Dim r = table.NewProductsRow()
            r("Name") = name : r("Category") = "Bulloneria"
            table.AddProductsRow(r)
        Next
        adapter.Update(table)
        Dim categories As New DataSetMain.ProductsDataTable()
        adapter.FillCategories(categories)
        Assert.Single(categories.Select("Category = 'Bulloneria'"))
    End Sub

    <Fact>
    Public Sub CustomersKeepTheirKind()
        ' The C/S column keeps the customer-or-supplier kind. The row starts as SUPPLIER and is
        ' changed to CUSTOMER, so both constants go through the database.
        Dim adapter As New CustomersTableAdapter()
        RoundTrip(Of DataSetMain.CustomersDataTable)(
            AddressOf adapter.Fill, AddressOf adapter.Update, Function() New DataSetMain.CustomersDataTable(),
            Sub(r)
                r("Name") = "Rossi Srl"
                r("City") = "Bologna"
                r("C/S") = GlobalConstants.SUPPLIER
            End Sub,
            Sub(r)
                Assert.Equal("Bologna", r("City"))
                Assert.Equal(GlobalConstants.SUPPLIER, CInt(r("C/S")))
            End Sub,
            Sub(r) r("C/S") = GlobalConstants.CUSTOMER,
            Sub(r) Assert.Equal(GlobalConstants.CUSTOMER, CInt(r("C/S"))))
    End Sub

    <Fact>
    Public Sub PackagesKeepTargetAndTolerances()
        Dim adapter As New PackagesTableAdapter()
        ' The float values 0.25, 95 and 105 are exact in binary, so CSng can compare them with
        ' Assert.Equal and no tolerance is needed.
        RoundTrip(Of DataSetMain.PackagesDataTable)(
            AddressOf adapter.Fill, AddressOf adapter.Update, Function() New DataSetMain.PackagesDataTable(),
            Sub(r)
                r("Name") = "Scatola"
                r("Tare") = 0.25F
                r("Target") = 100.0F
                r("TargetMode") = 2
                r("ToleranceMin") = 95.0F
            End Sub,
            Sub(r)
                Assert.Equal(0.25F, CSng(r("Tare")))
                Assert.Equal(2, CInt(r("TargetMode")))
            End Sub,
            Sub(r) r("ToleranceMax") = 105.0F,
            Sub(r) Assert.Equal(105.0F, CSng(r("ToleranceMax"))))
    End Sub

    <Fact>
    Public Sub OperatorsKeepTheirRole()
        Dim adapter As New OperatorsTableAdapter()
        ' The Admin flag is stored True and then switched to False, so both boolean values make a
        ' round trip.
        RoundTrip(Of DataSetMain.OperatorsDataTable)(
            AddressOf adapter.Fill, AddressOf adapter.Update, Function() New DataSetMain.OperatorsDataTable(),
            Sub(r)
                r("Name") = "Mario"
                r("Password") = "1234"
                r("Admin") = True
                r("WorkStation") = "Banco 1"
            End Sub,
            Sub(r) Assert.True(CBool(r("Admin"))),
            Sub(r) r("Admin") = False,
            Sub(r) Assert.False(CBool(r("Admin"))))
    End Sub

    <Fact>
    Public Sub TransactionsListJobsAndNullStorages()
        Dim adapter As New TransactionsTableAdapter()
        ' The timestamp includes seconds, so the equality below also checks that the DateTime
        ' column keeps seconds.
        Dim stamp As New Date(2026, 3, 4, 10, 20, 30)
        RoundTrip(Of DataSetMain.TransactionsDataTable)(
            AddressOf adapter.Fill, AddressOf adapter.Update, Function() New DataSetMain.TransactionsDataTable(),
            Sub(r)
                r("DateTime") = stamp : r("Weight") = 1.5F : r("Pmu") = 2.5D : r("Pieces") = 600
                r("S/N") = "X1" : r("Job") = "Commessa 7"
            End Sub,
            Sub(r)
                Assert.Equal(stamp, CDate(r("DateTime")))
                Assert.Equal("X1", r("S/N"))
                ' Storage is not set on insert, so it has to come back null. The change step then
                ' stores 1 in it.
                Assert.True(IsDBNull(r("Storage")))
            End Sub,
            Sub(r) r("Storage") = 1,
            Sub(r) Assert.Equal(1, CInt(r("Storage"))))

        Dim table As New DataSetMain.TransactionsDataTable()
        ' Two rows share one job, one with a null Storage and one with 0. FillJobs must list both
        ' rows, and FillNullStorages must return only the null one, so 0 is not treated as null.
        For Each storage As Object In {DBNull.Value, 0}
            Dim r = table.NewTransactionsRow()
            r("Job") = "Commessa 8" : r("Storage") = storage
            table.AddTransactionsRow(r)
        Next
        adapter.Update(table)
        Dim jobs As New DataSetMain.TransactionsDataTable()
        adapter.FillJobs(jobs)
        Assert.Equal(2, jobs.Select("Job = 'Commessa 8'").Length)
        Dim nulls As New DataSetMain.TransactionsDataTable()
        adapter.FillNullStorages(nulls)
        ' All alone would pass on an empty result. The Single on the next line makes sure that at
        ' least the new null-storage row is there.
        Assert.True(nulls.Rows.Cast(Of DataRow).All(Function(r) IsDBNull(r("Storage"))))
        Assert.Single(nulls.Select("Job = 'Commessa 8'"))
    End Sub

    ''' <summary>
    ''' This is optimistic concurrency in ADO.NET. A row loaded before its delete and then changed
    ''' makes the update hit no row, and DataAdapter.Update raises DBConcurrencyException when a
    ''' command affects zero rows.
    ''' </summary>
    <Fact>
    Public Sub UpdateOfADeletedRowFails()
        Dim adapter As New CustomersTableAdapter()
        Dim table As New DataSetMain.CustomersDataTable()
        ' The positional arguments follow the typed row's column order. The sixth argument puts
        ' CUSTOMER in C/S.
        table.AddCustomersRow("C9", "Bianchi", "", "", "", GlobalConstants.CUSTOMER, "")
        adapter.Update(table)
        Dim stale As New DataSetMain.CustomersDataTable()
        adapter.Fill(stale)
        ' The ID is taken before Delete. Once the delete has been sent, the row is removed from
        ' the table, and its fields can no longer be read.
        Dim id As Integer = table(0).ID
        table(0).Delete()
        adapter.Update(table)
        stale.Select("ID = " & id).Single()("Name") = "Verdi"
        Assert.Throws(Of DBConcurrencyException)(Function() adapter.Update(stale))
    End Sub

End Class
