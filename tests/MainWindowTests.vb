Imports System.Reflection
Imports PC_Count.DataSetMainTableAdapters

''' <summary>
''' The choices of the main window (operator, job, batch, DDT, customer, supplier, product, package,
''' coffee break, about, closing), each made from its button in the real dialogs against the
''' stand-ins. The rows a test needs go in through the program's adapters and leave with the test.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' Actions that undo what a test put in. Dispose runs them in the order they were added. xUnit
    ''' makes a new instance for each test, so the list belongs to one test.
    ''' </summary>
    Private ReadOnly cleanup As New List(Of Action)
    ''' <summary>
    ''' Exceptions caught while a dialog was being answered. Press throws the first of them after
    ''' the click returns.
    ''' </summary>
    Private ReadOnly failures As New List(Of Exception)
    ''' <summary>
    ''' The main window that every test drives, taken from Ui.ShowMain when the test instance is
    ''' created.
    ''' </summary>
    Private ReadOnly main As FormMain = Ui.ShowMain()
    Private Shared ReadOnly Settings As Global.PC_Count.My.MySettings = Global.PC_Count.My.MySettings.Default

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Ui.Clear runs first. Then each cleanup runs in registration order, so a restore added
        ' early (for example a workstation) runs before the removals added later.
        Ui.Clear()
        For Each a In cleanup
            a()
        Next
    End Sub

#Region "Helpers"

    ''' <summary>Puts a row in through the program's adapter (removed after the test); returns its ID.</summary>
    Private Function AddRow(Of T As {DataTable, New})(fill As Func(Of T, Integer), update As Func(Of T, Integer), ParamArray fields() As Object) As Integer
        ' The fields come in pairs: even indexes are column names and odd indexes are their
        ' values. For example, ("Name", "Dario", "Alias", "") sets two columns.
        Dim table As New T()
        Dim row = table.NewRow()
        For i As Integer = 0 To fields.Length - 1 Step 2
            row(CStr(fields(i))) = fields(i + 1)
        Next
        table.Rows.Add(row)
        update(table)
        ' The key is read after update, when the adapter has written the database's ID back into
        ' the row.
        Dim id As Integer = CInt(row("ID"))
        ' The cleanup reloads the table and deletes by ID, because the program may have changed
        ' the row in the meantime. If the row is already gone, Select finds nothing and update
        ' sends nothing.
        cleanup.Add(Sub()
                        Dim all As New T()
                        fill(all)
                        For Each r As DataRow In all.Select("ID = " & id)
                            r.Delete()
                        Next
                        update(all)
                    End Sub)
        Return id
    End Function

    ''' <summary>
    ''' The arguments map one to one onto the Operators columns, in the order given to AddRow.
    ''' </summary>
    Private Function AddOperator(name As String, [alias] As String, password As String, admin As Boolean, workstation As String) As Integer
        Dim a As New OperatorsTableAdapter()
        Return AddRow(Of DataSetMain.OperatorsDataTable)(AddressOf a.Fill, AddressOf a.Update,
            "Name", name, "Alias", [alias], "Password", password, "Admin", admin, "WorkStation", workstation)
    End Function

    ''' <summary>The operators of a workstation as the database holds them.</summary>
    Private Shared Function Operators(workstation As String, Optional remove As Boolean = False) As DataRow()
        ' Callers that pass remove ignore the result. The returned rows have been deleted and sent
        ' to the database by then, so they can no longer be read.
        Dim all As New DataSetMain.OperatorsDataTable(), adapter As New OperatorsTableAdapter()
        adapter.Fill(all)
        ' The workstation name is placed inside single quotes in the filter, and the names these
        ' tests use contain no quote.
        Dim rows = all.Select("WorkStation = '" & workstation & "'")
        If remove Then
            Array.ForEach(rows, Sub(r) r.Delete())
            adapter.Update(all)
        End If
        Return rows
    End Function

    Private Function AddCustomer(name As String, city As String, kind As Integer) As Integer
        Dim a As New CustomersTableAdapter()
        ' The row gets the main window's agency, so it matches the agency the window works in.
        Return AddRow(Of DataSetMain.CustomersDataTable)(AddressOf a.Fill, AddressOf a.Update,
            "Name", name, "City", city, "C/S", kind, "Agency", main.Agency)
    End Function

    ''' <summary>
    ''' A weighing with a job and a storage. Its Pmu of 2.5 is the value the job test later finds in
    ''' the grid's tooltip.
    ''' </summary>
    Private Sub AddWeighing(job As String, storage As Integer)
        Dim a As New TransactionsTableAdapter()
        AddRow(Of DataSetMain.TransactionsDataTable)(AddressOf a.Fill, AddressOf a.Update,
            "DateTime", Now, "Weight", 1.0F, "Pmu", 2.5D, "Job", job, "Agency", main.Agency, "Storage", storage)
    End Sub

    ''' <summary>
    ''' Answers the next dialog of type T once it has faded in. The steps run outside the answering
    ''' timer, so the dialogs they open are answered too; a failure is kept for Press to throw.
    ''' </summary>
    Private Sub Answer(Of T As Form)(steps As Action(Of T))
        ' BeginInvoke queues the steps on the dialog's own thread, after the shown callback has
        ' returned. The loop pumps messages with DoEvents so the fade-in can go on, and it waits
        ' until opacity reaches 0.9 or 5 seconds pass. On an exception, setting DialogResult to
        ' Cancel closes a modal dialog, so the test does not hang waiting for it.
        Ui.OnShown(Of T)(Sub(f) f.BeginInvoke(Sub()
                                                  Try
                                                      Dim until As Date = Now.AddSeconds(5)
                                                      Do While f.Opacity < 0.9 AndAlso Now < until
                                                          Application.DoEvents()
                                                      Loop
                                                      steps(f)
                                                  Catch ex As Exception
                                                      failures.Add(ex)
                                                      f.DialogResult = DialogResult.Cancel
                                                  End Try
                                              End Sub))
    End Sub

    ''' <summary>Clicks a main window control on the UI thread, then rethrows what went wrong in the dialogs.</summary>
    Private Sub Press(c As Control)
        Ui.Run(Sub() Click(c))
        ' Only the first recorded failure becomes the inner exception. The others stay in the
        ' list.
        If failures.Count > 0 Then Throw New Exception("in a dialog", failures(0))
    End Sub

    ''' <summary>A user's click: PerformClick for buttons, the protected OnClick for panels and pictures.</summary>
    Private Shared Sub Click(c As Control)
        ' Panels and picture boxes have no PerformClick, so their click goes through the protected
        ' OnClick method.
        If TypeOf c Is Button Then DirectCast(c, Button).PerformClick() Else Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>Raises a control's event as the user's mouse or key does (its protected On... method).</summary>
    Private Shared Sub Raise(c As Control, method As String, e As EventArgs)
        ' GetMethod with NonPublic and Instance finds the protected On... method on Control.
        ' Invoke dispatches virtually, so any override in the actual control also runs.
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {e})
    End Sub

    ''' <summary>Chooses an operator in the login dialog (by its first text) and confirms with a password.</summary>
    Private Shared Sub Login(f As FormLogin, name As String, password As String)
        ' First throws when no item carries that text, so an operator missing from the list fails
        ' the step. The failure is then recorded by Answer.
        f.ListViewOperators.Items.Cast(Of ListViewItem).First(Function(i) i.Text = name).Selected = True
        f.TxbPassword.Text = password
        f.BtnOk.PerformClick()
    End Sub

    ''' <summary>Runs the main window with its own workstation, so that only this test's operators show.</summary>
    Private Function UseWorkstation(name As String) As String
        ' The current name is kept so that the cleanup can put it back on the UI thread after the
        ' test.
        Dim before As String = main.Workstation
        Ui.Run(Sub() main.Workstation = name)
        cleanup.Add(Sub() Ui.Run(Sub() main.Workstation = before))
        Return name
    End Function

    ''' <summary>
    ''' Changes settings in FormSettings, opened from the dock (the workstation in use typed in while
    ''' none is saved: OK asks for one). After the test the old values are saved back and applied as
    ''' the dialog's OK applies them (LoadGeneralSettings; a blank workstation can't go back through it).
    ''' </summary>
    Private Sub ChangeSettings(change As Action(Of FormSettings))
        ' Four settings are captured by name through the settings indexer. The cleanup writes them
        ' back, saves, and calls the private LoadGeneralSettings through reflection. It then sets
        ' the workstation directly, which covers the case the summary names.
        Dim before = {"CustomBatchDescription", "CustomDdtDescription", "StorageMode", "Workstation"}.ToDictionary(Function(n) n, Function(n) Settings(n))
        Dim workstation As String = main.Workstation
        cleanup.Add(Sub()
                        For Each kv In before
                            Settings(kv.Key) = kv.Value
                        Next
                        Settings.Save()
                        Ui.Run(Sub()
                                   GetType(FormMain).GetMethod("LoadGeneralSettings", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, Nothing)
                                   main.Workstation = workstation
                               End Sub)
                    End Sub)
        Ui.ChangeSettings(main, change)
    End Sub

    Private Shared Function Descendants(c As Control) As IEnumerable(Of Control)
        ' The search is recursive and depth-first: each child comes first, followed by all of its
        ' own descendants.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(Descendants(x)))
    End Function

    ''' <summary>Picks a file in the next file dialog (Mono's: its file name box and its Open button).</summary>
    Private Shared Sub PickFile(path As String)
        ' A Windows Forms timer still ticks inside a modal dialog's message loop, so it has to be
        ' started before the click that opens the file dialog. It polls every 100 ms for a visible
        ' form of type DialogForm, and it stops before filling in the name so that it acts only
        ' once.
        Dim t As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim d = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().Name = "DialogForm")
                               If d Is Nothing Then Return
                               t.Stop()
                               Descendants(d).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                               Descendants(d).OfType(Of Button).First(Function(b) b.Text.Contains("Open")).PerformClick()
                           End Sub
        t.Start()
    End Sub

    Private Shared Function PngOf(color As Color) As Byte()
        ' An 8 by 8 bitmap filled with one color and saved as PNG bytes. Any pixel, such as (4,
        ' 4), reads back that color.
        Using b As New Bitmap(8, 8), g = Graphics.FromImage(b), s As New IO.MemoryStream()
            g.Clear(color)
            b.Save(s, Imaging.ImageFormat.Png)
            Return s.ToArray()
        End Using
    End Function

#End Region

#Region "Operator"

    <Fact>
    Public Sub OperatorIsChosenByPasswordWithTheRoleDecidingTheAdmin()
        ' A workstation of its own keeps other tests' operators out of the login list, so the list
        ' below holds exactly the two added here.
        Dim ws = UseWorkstation("MW-login")
        AddOperator("Anna", "Capo", "1234", True, ws)
        AddOperator("Bruno", "", "", False, ws)
        Dim listed As String() = Nothing, errors As New List(Of String), stillOpen As Boolean, wildcardFound As Boolean
        Answer(Of FormLogin)(Sub(f)
                                 ' The assertion below shows that an operator is listed by alias
                                 ' when it has one and by name when it does not.
                                 listed = f.ListViewOperators.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                 ' A wildcard in the search text is taken literally: nobody is called "Ca*...".
                                 f.TxbSearch.Text = "Ca*"
                                 f.BtnSearch.PerformClick()
                                 wildcardFound = f.ListViewOperators.Visible
                                 ' The search is cleared again before Login, which finds the
                                 ' operator by its text among the listed items.
                                 f.TxbSearch.Text = String.Empty
                                 ' A wrong password first, then an empty one confirmed with Enter.
                                 ' Each leaves an error message, and the dialog has to stay open
                                 ' after both.
                                 Login(f, "Capo", "4321")
                                 errors.Add(f.LblError.Text)
                                 f.TxbPassword.Text = String.Empty
                                 Raise(f.TxbPassword, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                                 errors.Add(f.LblError.Text)
                                 stillOpen = f.Visible
                                 Login(f, "Capo", "1234")
                             End Sub)
        Press(main.BtnOperator)
        ' Sorting by length makes the comparison independent of list order: the alias has 4
        ' letters and the other name has 5.
        Assert.Equal({"Capo", "Bruno"}, listed.OrderBy(Function(s) s.Length).ToArray())
        Assert.Contains("hai sbagliato la password", errors(0))
        Assert.Contains("inserire la password", errors(1))
        Assert.True(stillOpen)
        Assert.False(wildcardFound)
        Assert.Equal("Capo", main.LblOperator.Text)
        Assert.True(main.IsAdministrator)

        ' An operator without password gets in at once, as a user.
        Answer(Of FormLogin)(Sub(f) Login(f, "Bruno", ""))
        Press(main.BtnOperator)
        Assert.Equal("Bruno", main.LblOperator.Text)
        Assert.False(main.IsAdministrator)

        ' OK with nobody chosen deselects the operator.
        Answer(Of FormLogin)(Sub(f) f.BtnOk.PerformClick())
        Press(main.BtnOperator)
        ' With nobody chosen, the label shows the translated "none" text, and the delete-weight
        ' button is hidden.
        Assert.Equal(GlobalMessages.Translate("<nessuno>"), main.LblOperator.Text)
        Assert.False(main.BtnDeleteWeight.Visible)
    End Sub

    <Fact>
    Public Sub OperatorsAreAddedChangedAndDeletedFromTheLoginWithTheirPictures()
        Dim ws = UseWorkstation("MW-ops")
        ' This cleanup removes every operator of the workstation, including those that the dialogs
        ' create without going through AddRow.
        cleanup.Add(Sub() Operators(ws, remove:=True))
        Dim picture As String = IO.Path.Combine(IO.Path.GetTempPath(), "mw-operator.png")
        ' A red PNG in the temporary folder, for the file dialog to pick as the operator's
        ' picture.
        IO.File.WriteAllBytes(picture, PngOf(Color.Red))
        Dim messages As New List(Of String), listed As String() = Nothing, shownColor As Color
        ' Once: Carla, with a password confirmed at the third try and a picture; then Dario, plain.
        Answer(Of FormLogin)(Sub(f)
                                 f.BtnModify.PerformClick()
                                 listed = f.ListViewOperators.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                 Dim carla = f.ListViewOperators.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "Carla N")
                                 ' The pixel is read from the login list's large image for the
                                 ' aliased operator, which shows that the saved picture reaches
                                 ' the list.
                                 shownColor = DirectCast(f.ImageListLarge.Images(carla.ImageKey), Bitmap).GetPixel(8, 8)
                                 f.BtnCancel.PerformClick()
                             End Sub)
        Answer(Of FormOperators)(Sub(f)
                                     f.BtnAdd.PerformClick()
                                     Answer(Of FormOperator)(Sub(d)
                                                                 d.TxbName.Text = "Dario"
                                                                 d.BtnOk.PerformClick()
                                                             End Sub)
                                     f.BtnAdd.PerformClick()
                                     f.BtnOk.PerformClick()
                                 End Sub)
        ' This answer is registered before Press, so it takes the first FormOperator, the one the
        ' first BtnAdd opens. The plain operator's answer is registered only after that click, so
        ' it can take only the dialog that the second BtnAdd opens.
        Answer(Of FormOperator)(Sub(f)
                                    f.TxbName.Text = "Carla" : f.TxbSurname.Text = "Neri" : f.TxbAlias.Text = "Carla N"
                                    ' Two passwords that differ, then an empty confirmation. Each
                                    ' OK is refused with its own message before the matching
                                    ' confirmation is typed.
                                    f.TxbPassword.Text = "p1" : f.TxbConfirm.Text = "p2"
                                    f.BtnOk.PerformClick()
                                    messages.Add(f.LblMessage.Text)
                                    f.TxbConfirm.Text = String.Empty
                                    f.BtnOk.PerformClick()
                                    messages.Add(f.LblMessage.Text)
                                    f.TxbConfirm.Text = "p1"
                                    ' PickFile has to start before the click, because clicking the
                                    ' picture opens the file dialog and Click does not return
                                    ' until that dialog is done.
                                    PickFile(picture)
                                    Click(f.PicOperator)
                                    f.BtnOk.PerformClick()
                                End Sub)
        Press(main.BtnOperator)
        Assert.Contains("diverse", messages(0))
        Assert.Contains("confermare la password", messages(1))
        Dim stored = Operators(ws)
        Dim carlaRow = stored.Single(Function(r) r("Alias").ToString() = "Carla N")
        Dim carlaId As Integer = CInt(carlaRow("ID"))
        ' The picture is saved under the operator's ID with a .png extension, in the program's
        ' operator images folder.
        Dim file As String = IO.Path.Combine(UtilityFunctions.ApplicationDirectory(UtilityFunctions.FOLDERS.IMAGES_OPERATORS), carlaId & ".png")
        ' File.Delete does not throw for a missing file, so this cleanup is harmless once the test
        ' has removed the picture itself.
        cleanup.Add(Sub() IO.File.Delete(file))
        ' Every value is compared as text, so the Admin flag reads "False".
        Assert.Equal({"Carla", "Neri", "p1", "False"}, {carlaRow("Name"), carlaRow("Surname"), carlaRow("Password"), carlaRow("Admin")}.Select(Function(v) v.ToString()))
        ' DBNull.ToString() returns an empty string, so this finds the operator without an alias
        ' whether the column holds null or "".
        Assert.Equal("Dario", stored.Single(Function(r) r("Alias").ToString() = String.Empty)("Name"))
        Using saved As New Bitmap(file)
            Assert.Equal(Color.Red.ToArgb(), saved.GetPixel(4, 4).ToArgb())
        End Using
        Assert.Equal({"Carla N", "Dario"}, listed.OrderBy(Function(t) t).ToArray())
        Assert.Equal(Color.Red.ToArgb(), shownColor.ToArgb())

        ' Then: Carla gets another alias, the administrator role and her default picture back; Dario goes.
        Answer(Of FormLogin)(Sub(f)
                                 f.BtnModify.PerformClick()
                                 f.BtnCancel.PerformClick()
                             End Sub)
        Answer(Of FormOperators)(Sub(f)
                                     ' Find returns the index of the matching row, and setting
                                     ' Position selects it. BtnModify then edits the aliased
                                     ' operator, and the delete buttons act on the plain operator
                                     ' selected next.
                                     f.CurrentBindingSource.Position = f.CurrentBindingSource.Find("ID", carlaId)
                                     f.BtnModify.PerformClick()
                                     f.CurrentBindingSource.Position = f.CurrentBindingSource.Find("Name", "Dario")
                                     f.BtnDelete.PerformClick()
                                     f.BtnConfirmDelete.PerformClick()
                                     f.BtnOk.PerformClick()
                                     Assert.Equal(String.Empty, f.LblMessage.Text)
                                 End Sub)
        Answer(Of FormOperator)(Sub(f)
                                    f.TxbAlias.Text = "Carla M"
                                    f.ChbAdmin.Checked = True
                                    ' Going back to the default picture makes the program remove
                                    ' the saved file, which the later File.Exists check confirms.
                                    Click(f.LblDefaultImage)
                                    f.BtnOk.PerformClick()
                                End Sub)
        Press(main.BtnOperator)
        stored = Operators(ws)
        ' A single row is left: the other operator is deleted, and the aliased one has its new
        ' alias, the administrator role and its unchanged password.
        Assert.Equal({"Carla M|True|p1"}, stored.Select(Function(r) r("Alias").ToString() & "|" & r("Admin").ToString() & "|" & r("Password").ToString()))
        Assert.False(IO.File.Exists(file))

        ' Last, with an administrator at the station (Carla now is one): a save that fails (Carla already
        ' deleted at another station) keeps the window open with its message.
        Ui.Run(Sub() main.SetOperator("Admin", Nothing, String.Empty, True))
        cleanup.Add(Sub() Ui.Run(Sub() main.DeselectOperator()))
        Dim closedOk As Boolean, failShown As Boolean
        Answer(Of FormLogin)(Sub(f)
                                 f.BtnModify.PerformClick()
                                 f.BtnCancel.PerformClick()
                             End Sub)
        Answer(Of FormOperators)(Sub(f)
                                     ' The workstation's rows are deleted after FormOperators has
                                     ' loaded them. Saving a changed row that the database no
                                     ' longer has then fails, as UpdateOfADeletedRowFails shows
                                     ' for the adapter.
                                     Operators(ws, remove:=True)
                                     Answer(Of FormOperator)(Sub(d)
                                                                 d.TxbAlias.Text = "Carla N"
                                                                 d.BtnOk.PerformClick()
                                                             End Sub)
                                     f.BtnModify.PerformClick()
                                     f.BtnOk.PerformClick()
                                     ' Both values are read before Cancel closes the dialog.
                                     ' Reading them afterwards would show the cancelled state.
                                     closedOk = f.DialogResult = DialogResult.OK
                                     failShown = f.LblMessage.Visible AndAlso f.LblMessage.Text <> String.Empty
                                     f.BtnCancel.PerformClick()
                                 End Sub)
        Press(main.BtnOperator)
        Assert.False(closedOk)
        Assert.True(failShown)
    End Sub

    <Fact>
    Public Sub FirstRunNamesTheWorkstationAfterEarlierOperators()
        ' A blank workstation is set up as on a first run. Cancelling the login leaves the window
        ' with its default workstation name.
        UseWorkstation(String.Empty)
        Answer(Of FormLogin)(Sub(f) f.BtnCancel.PerformClick())
        Press(main.BtnOperator)
        Assert.Equal("Postazione 1", main.Workstation)

        ' Operators kept under this computer's name by an earlier installation give it that name.
        AddOperator("Ezio", "", "", False, Environment.MachineName)
        Ui.Run(Sub() main.Workstation = String.Empty)
        Dim listed As String() = Nothing
        Answer(Of FormLogin)(Sub(f)
                                 listed = f.ListViewOperators.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
                                 f.BtnCancel.PerformClick()
                             End Sub)
        Press(main.BtnOperator)
        Assert.Equal(Environment.MachineName, main.Workstation)
        ' Only the earlier operator is listed, so the login lists by the workstation name it has
        ' just adopted.
        Assert.Equal({"Ezio"}, listed)
    End Sub

#End Region

#Region "Job"

    ''' <summary>The lowest job number not yet used in the agency and storage, read from the database.</summary>
    Private Function LowestFreeJob(storage As Integer) As Integer
        Dim all As New DataSetMain.TransactionsDataTable()
        Call New TransactionsTableAdapter().Fill(all)
        ' Only rows of the main window's agency whose Storage equals the given one count, and jobs
        ' are compared as text. For example, with used jobs "1", "2" and "4", n goes from 1 to 2
        ' to 3, and 3 is returned.
        Dim used = all.Where(Function(r) r("Agency").ToString() = main.Agency AndAlso Not r.IsNull("Storage") AndAlso CInt(r("Storage")) = storage).Select(Function(r) r("Job").ToString()).ToList()
        Dim n As Integer = 1
        While used.Contains(n.ToString())
            n += 1
        End While
        Return n
    End Function

    <Fact>
    Public Sub NewJobProposesTheLowestFreeNumberAndRefusesEmptyOrExistingNames()
        For Each job In {"1", "2", "4"}
            AddWeighing(job, 0)
        Next
        ' The expected number is read from the database rather than fixed at 3, because weighings
        ' left by other tests in storage 0 may use more numbers.
        Dim expected As Integer = LowestFreeJob(0)
        Dim proposed As String = Nothing, empty As Boolean, existing As Boolean, stillOpen As Boolean
        Answer(Of FormJob)(Sub(f)
                               proposed = f.TxbJob.Text
                               ' Whitespace alone counts as empty, and "2" already exists, so both
                               ' OKs are refused. The final name is saved without its surrounding
                               ' spaces.
                               f.TxbJob.Text = "  "
                               f.BtnOk.PerformClick()
                               empty = f.LblMessageEmpty.Visible
                               f.TxbJob.Text = "2"
                               f.BtnOk.PerformClick()
                               existing = f.LblMessageExists.Visible
                               stillOpen = f.Visible
                               f.TxbJob.Text = " MW-J1 "
                               f.BtnOk.PerformClick()
                           End Sub)
        Press(main.BtnNewJob)
        Assert.Equal(expected.ToString(), proposed)
        Assert.True(empty And existing And stillOpen)
        Assert.Equal("MW-J1", main.LblJob.Text)
        Press(main.BtnDeselectJob)
        Assert.Equal(GlobalMessages.Translate("n.n."), main.LblJob.Text)

        ' With load and unload kept apart, the job is opened in the storage chosen.
        ChangeSettings(Sub(f) f.CmbStorageMode.SelectedIndex = 2)
        Dim lastStorage As Integer = Settings.LastStorage
        cleanup.Add(Sub() Settings.LastStorage = lastStorage)
        AddWeighing("1", 1)
        Dim expectedLoad As Integer = LowestFreeJob(1), choice As Boolean
        Answer(Of FormJob)(Sub(f)
                               choice = f.TlpStorageMode.Visible
                               ' A typed number too large for an integer is replaced as any other.
                               f.TxbJob.Text = "202612170001"
                               ' Switching to load proposes a new number for storage 1. With job
                               ' "1" already used there, the lowest free number is at least 2.
                               f.BtnLoad.PerformClick()
                               proposed = f.TxbJob.Text
                               f.BtnOk.PerformClick()
                           End Sub)
        Press(main.BtnNewJob)
        Assert.True(choice)
        Assert.Equal(expectedLoad.ToString(), proposed)
        Assert.Equal(1, main.CurrentStorageMode)
        Assert.Equal(1, Settings.LastStorage)
        ' The label joins two translated words with a single space.
        Assert.Equal(GlobalMessages.Translate("CARICO") & " " & GlobalMessages.Translate("MERCE"), main.LblStorageMode.Text)
        Assert.True(Ui.Run(Function() main.PnlStorageMode.Visible))
        Answer(Of FormJob)(Sub(f)
                               ' Unloading puts the window's storage mode back to 0.
                               f.BtnUnload.PerformClick()
                               f.BtnOk.PerformClick()
                           End Sub)
        Press(main.BtnNewJob)
        Assert.Equal(0, main.CurrentStorageMode)
        Press(main.BtnDeselectJob)
    End Sub

    <Fact>
    Public Sub OpenJobIsSearchedAndFiltersTheWeighings()
        AddWeighing("MW-A", 0)
        AddWeighing("MW-A", 0)
        AddWeighing("MW-B", 0)
        ' Refresh makes the window read the weighings just added.
        Press(main.BtnRefresh)
        Dim found As String() = Nothing
        Answer(Of FormJob)(Sub(f)
                               ' Typing "MW-" filters the job list. The two weighings of one job
                               ' give a single entry, so the list holds two jobs.
                               f.TxbSearch.Text = "MW-"
                               found = f.JobsBindingSource.Cast(Of DataRowView).Select(Function(r) r("Job").ToString()).ToArray()
                               f.TxbSearch.Text = "MW-B"
                               ' After narrowing the search to one job, index 0 is that job.
                               f.ListJobs.SelectedIndex = 0
                               f.BtnOk.PerformClick()
                           End Sub)
        Press(main.BtnOpenJob)
        Assert.Equal({"MW-A", "MW-B"}, found.OrderBy(Function(j) j).ToArray())
        Assert.Equal("MW-B", main.LblJob.Text)
        ' This is a function rather than a value, so the grid's jobs can be read again after
        ' deselecting. The reading runs on the UI thread.
        Dim listed = Function() Ui.Run(Function() main.TransactionsBindingSource.Cast(Of DataRowView).Select(Function(r) r("Job").ToString()).ToArray())
        Assert.Equal({"MW-B"}, listed())
        ' The details that the pointer on the weighing's info cell shows: its own unit weight.
        Dim details As String = Ui.Run(Function()
                                           GetType(DataGridView).GetMethod("OnCellMouseEnter", BindingFlags.NonPublic Or BindingFlags.Instance).
                                               Invoke(main.DataGridWeights, {New DataGridViewCellEventArgs(main.ColumnInfo.Index, 0)})
                                           Return main.DataGridWeights(main.ColumnInfo.Index, 0).ToolTipText
                                       End Function)
        Assert.Contains(GlobalMessages.Translate("P.M.U. :  ") & vbTab & vbTab & "2.5", details)

        Press(main.BtnDeselectJob)
        ' Once the job is deselected, the grid no longer lists that job's weighing.
        Assert.DoesNotContain("MW-B", listed())
    End Sub

#End Region

#Region "Customer, supplier, product, package"

    <Fact>
    Public Sub CustomerAndSupplierComeFromFormCustomersOrAsFreeText()
        AddCustomer("MW Cliente", "Bologna", GlobalConstants.CUSTOMER)
        AddCustomer("MW Fornitore", String.Empty, GlobalConstants.SUPPLIER)
        AddCustomer("MW Fornitore 2", String.Empty, GlobalConstants.SUPPLIER)
        Dim archives As New List(Of Integer)
        ' The helper only registers an answer: it records which archive the dialog opened on and
        ' picks by search text. Each Press below then opens the dialog.
        Dim pick = Sub(search As String) Answer(Of FormCustomers)(Sub(f)
                                                                      archives.Add(f.SelectedArchive)
                                                                      f.TxbSearch.Text = search
                                                                      f.BtnOk.PerformClick()
                                                                  End Sub)
        pick("MW Cliente")
        Press(main.BtnCustomer)
        pick("MW Fornitore")
        Press(main.BtnCustomer)
        ' The first press opens on customers and the second on suppliers, since a customer was
        ' already chosen. A customer label adds the city in parentheses, and a supplier without a
        ' city shows only its name.
        Assert.Equal({GlobalConstants.CUSTOMER, GlobalConstants.SUPPLIER}, archives)
        Assert.Equal("MW Cliente (Bologna)", main.LblCustomer.Text)
        Assert.Equal("MW Fornitore", main.LblSupplier.Text)

        ' Opened on the customer, a supplier picked from the suppliers' list replaces the supplier.
        Answer(Of FormCustomers)(Sub(f)
                                     ' BtnSuppliers switches the list to suppliers, so the pick
                                     ' replaces the supplier and leaves the customer as it was.
                                     f.BtnSuppliers.PerformClick()
                                     f.TxbSearch.Text = "MW Fornitore 2"
                                     f.BtnOk.PerformClick()
                                 End Sub)
        Press(main.BtnCustomer)
        Assert.Equal("MW Fornitore 2", main.LblSupplier.Text)
        Assert.Equal("MW Cliente (Bologna)", main.LblCustomer.Text)

        ' Free text; OK with nothing chosen keeps the dialog open.
        Answer(Of FormCustomers)(Sub(f)
                                     f.TxbTemporaryItem.Text = "Cliente di passaggio"
                                     f.BtnOk.PerformClick()
                                 End Sub)
        Press(main.BtnCustomer)
        Assert.Equal("Cliente di passaggio", main.LblCustomer.Text)
        Dim refused As Boolean
        Answer(Of FormCustomers)(Sub(f)
                                     ' The free text is empty and the search matches nothing, so
                                     ' OK is refused and the dialog stays open.
                                     f.TxbTemporaryItem.Text = String.Empty
                                     f.TxbSearch.Text = "nessun cliente così"
                                     f.BtnOk.PerformClick()
                                     refused = f.Visible
                                     f.BtnCancel.PerformClick()
                                 End Sub)
        Press(main.BtnCustomer)
        Assert.True(refused)
        Assert.Equal("Cliente di passaggio", main.LblCustomer.Text)

        Press(main.BtnDeselectCustomer)
        Press(main.BtnDeselectSupplier)
        ' Joining both labels gives an empty string only when both are blank.
        Assert.Equal(String.Empty, main.LblCustomer.Text & main.LblSupplier.Text)
    End Sub

    <Fact>
    Public Sub ProductBringsItsPictureUnitWeightCustomerAndSupplier()
        ' This waits up to 15000 ms for a positive net from the scale before any unit weight is
        ' checked.
        Assert.True(Ui.WaitFor(Function() main.CurrentNet > 0, 15000))
        Dim pmuBefore As Decimal = main.CurrentPmu
        ' The cleanup appends a "pmu" line with the earlier unit weight to the file that
        ' SCALE_INPUT names. The invariant culture always writes a point as the decimal separator,
        ' for example "pmu 0.5".
        cleanup.Add(Sub() IO.File.AppendAllText(Environment.GetEnvironmentVariable("SCALE_INPUT"), "pmu " & pmuBefore.ToString(Globalization.CultureInfo.InvariantCulture) & vbLf))
        Dim customer = AddCustomer("MW Cliente P", "Modena", GlobalConstants.CUSTOMER)
        Dim supplier = AddCustomer("MW Fornitore P", String.Empty, GlobalConstants.SUPPLIER)
        Dim a As New ProductsTableAdapter()
        ' The product refers to the new customer and supplier by their IDs and carries a blue
        ' picture, so choosing it should bring all three into the window.
        AddRow(Of DataSetMain.ProductsDataTable)(AddressOf a.Fill, AddressOf a.Update, "Code", "MW-P1", "Name", "Vite MW", "Pmu", 5D,
            "CustomerId", customer, "SupplierId", supplier, "Image", PngOf(Color.Blue), "Agency", main.Agency)
        Answer(Of FormProducts)(Sub(f)
                                    f.TxbSearch.Text = "MW-P1"
                                    f.BtnOk.PerformClick()
                                End Sub)
        Press(main.BtnProduct)
        ' The product label shows the code and the name on two lines.
        Assert.Equal("MW-P1" & vbNewLine & "Vite MW", main.LblProduct.Text)
        Assert.Equal(Color.Blue.ToArgb(), Ui.Run(Function() DirectCast(main.BtnProduct.BackgroundImage, Bitmap).GetPixel(4, 4).ToArgb()))
        Assert.Equal("MW Cliente P (Modena)", main.LblCustomer.Text)
        Assert.Equal("MW Fornitore P", main.LblSupplier.Text)
        ' The unit weight reaches the window through the scale, not at once, so it is waited for.
        Assert.True(Ui.WaitFor(Function() main.CurrentPmu = 5D))

        ' Deselecting takes the unit weight off the scale, and the customer and supplier with it.
        Press(main.BtnProduct)
        Assert.True(Ui.WaitFor(Function() main.CurrentPmu = 0D))
        Assert.Equal(GlobalMessages.Translate("Nessun" & vbNewLine & "ARTICOLO"), main.LblProduct.Text)
        Assert.Equal(String.Empty, main.LblCustomer.Text & main.LblSupplier.Text)

        ' OK with nothing chosen keeps the dialog open; free text is taken.
        Dim refused As Boolean
        Answer(Of FormProducts)(Sub(f)
                                    f.TxbSearch.Text = "nessun articolo così"
                                    f.BtnOk.PerformClick()
                                    refused = f.Visible
                                    f.TxbTemporaryItem.Text = "Pezzo speciale"
                                    f.BtnOk.PerformClick()
                                End Sub)
        Press(main.BtnProduct)
        Assert.True(refused)
        Assert.Equal("Pezzo speciale", main.LblProduct.Text)
        Press(main.BtnProduct)
        ' A second press clears the free-text product too.
        Assert.True(main.ProductNotSelected)

        ' The barcode reader's code (a Code 39 "%" in it) selects the product of that code, as its port's data does.
        AddRow(Of DataSetMain.ProductsDataTable)(AddressOf a.Fill, AddressOf a.Update, "Code", "MW%P3", "Name", "Dado MW", "Agency", main.Agency)
        Ui.Run(Sub() GetType(FormMain).GetMethod("EvaluateBarcode", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {"MW%P3"}))
        Assert.Equal("MW%P3" & vbNewLine & "Dado MW", main.LblProduct.Text)
        Press(main.BtnProduct)
    End Sub

    <Fact>
    Public Sub PackageBringsItsTareProductAndTarget()
        Assert.True(Ui.WaitFor(Function() main.CurrentNet > 0, 15000))
        Dim products As New ProductsTableAdapter(), packages As New PackagesTableAdapter()
        Dim product = AddRow(Of DataSetMain.ProductsDataTable)(AddressOf products.Fill, AddressOf products.Update, "Code", "MW-P2", "Name", "Dado MW", "Agency", main.Agency)
        ' The package has a tare of 0.25, a target of 2 and tolerances from 1.5 to 3. It refers to
        ' the product by ID, so choosing it also chooses the product.
        AddRow(Of DataSetMain.PackagesDataTable)(AddressOf packages.Fill, AddressOf packages.Update, "Name", "MW Scatola", "Tare", 0.25F, "Target", 2.0F,
            "TargetMode", 1, "ToleranceMin", 1.5F, "ToleranceMax", 3.0F, "ProductId", product, "Agency", main.Agency)
        Dim refused As Boolean
        Answer(Of FormPackages)(Sub(f)
                                    f.TxbSearch.Text = "nessun imballo così"
                                    f.BtnOk.PerformClick()
                                    refused = f.Visible
                                    f.TxbSearch.Text = "MW Scatola"
                                    f.BtnOk.PerformClick()
                                End Sub)
        Press(main.BtnPackage)
        Assert.True(refused)
        Assert.Equal("MW Scatola", main.LblPackage.Text)
        Assert.Equal("MW-P2" & vbNewLine & "Dado MW", main.LblProduct.Text)
        Assert.True(Ui.WaitFor(Function() main.CurrentTare = 0.25D))
        Assert.True(Ui.WaitFor(Function() main.TlpTarget.Visible))
        ' The target of 2.0 is shown without decimals, followed by "kg".
        Assert.Equal("2 kg", main.LblTarget.Text)
        ' The bar shows the net against the target, below the minimum tolerance here.
        Ui.Pump(500)
        Dim net As Decimal = main.CurrentNet
        Dim inner As Integer = Ui.Run(Function() main.PnlTargetBackground.Width - main.PnlTargetBackground.Padding.Horizontal)
        ' The bar fills the inner width in proportion to net against the target of 2, capped at
        ' full width, within 2 pixels. For example, with an inner width of 200 and a net of 0.5,
        ' the bar is 50 wide.
        Assert.InRange(Ui.Run(Function() main.PnlTargetBar.Width), CInt(inner * Math.Min(net / 2D, 1D)) - 2, CInt(inner * Math.Min(net / 2D, 1D)) + 2)
        ' A net below the 1.5 minimum is expected as UNDER, and any other net here as VALID.
        Assert.Equal(If(net < 1.5D, GlobalConstants.TOLER_STATUS.UNDER, GlobalConstants.TOLER_STATUS.VALID), CType(main.PackageTolerStatus, GlobalConstants.TOLER_STATUS))

        ' Deselecting sends a zero tare and lets the product go.
        Press(main.BtnDeselectPackage)
        Assert.True(Ui.WaitFor(Function() main.CurrentTare = 0D))
        Assert.Equal(String.Empty, main.LblPackage.Text)
        Assert.True(main.ProductNotSelected)
        Assert.True(Ui.WaitFor(Function() Not main.TlpTarget.Visible))
    End Sub

#End Region

#Region "Coffee break, closing"

    <Fact>
    Public Sub CoffeeBreakLocksUntilTheOperatorLogsInAgain()
        Dim ws = UseWorkstation("MW-coffee")
        AddOperator("Franca", "", "c1", False, ws)
        ' An operator has to be logged in first; without one, the break only shows a message, as
        ' the second part of the test checks.
        Answer(Of FormLogin)(Sub(f) Login(f, "Franca", "c1"))
        Press(main.BtnOperator)
        Dim locked As Boolean, during As String = Nothing
        Answer(Of FormCoffee)(Sub(f)
                                  ' Close does not end the break: the dialog stays visible, and
                                  ' during the break the operator label reads "none".
                                  f.Close()
                                  locked = f.Visible
                                  during = main.LblOperator.Text
                                  ' Cancel ends the break. The login answer registered next then
                                  ' logs the same operator back in.
                                  f.BtnCancel.PerformClick()
                              End Sub)
        Answer(Of FormLogin)(Sub(f) Login(f, "Franca", "c1"))
        Press(main.PnlButton7)
        Assert.True(locked)
        Assert.Equal(GlobalMessages.Translate("<nessuno>"), during)
        Assert.Equal("Franca", main.LblOperator.Text)

        ' Without an operator there is no break, only its message.
        Answer(Of FormLogin)(Sub(f) f.BtnOk.PerformClick())
        Press(main.BtnOperator)
        Press(main.PnlButton7)
        Assert.Equal(GlobalMessages.Translate("Operazione impossibile! Selezionare l'operatore..."), main.LblMessage.Text)
        ' No FormCoffee may be open after the refused break.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is FormCoffee)
    End Sub

    <Fact>
    Public Sub ClosingAMainWindowSavesItsStateScaleAndStorage()
        ' A second main window, closed by its close button, so that the shared one stays open.
        Dim before = {Settings.WindowState_Local, Settings.InputScaleSelected_Local, Settings.LastStorage}
        ' The old values are kept in an Object array, so they are cast back to their types before
        ' being saved.
        cleanup.Add(Sub()
                        Settings.WindowState_Local = CType(before(0), FormWindowState)
                        Settings.InputScaleSelected_Local = CInt(before(1))
                        Settings.LastStorage = CInt(before(2))
                        Settings.Save()
                    End Sub)
        ' The extra window is created and shown on the UI thread and set to Normal, which is the
        ' state its close should save.
        Dim other As FormMain = Ui.Run(Function()
                                           Dim f As New FormMain()
                                           f.Show()
                                           f.WindowState = FormWindowState.Normal
                                           Return f
                                       End Function)
        ' These values differ from what the closing window holds, so the checks after Reload prove
        ' that the close wrote its own state, scale and storage.
        Settings.WindowState_Local = FormWindowState.Maximized
        Settings.InputScaleSelected_Local = 1
        Settings.LastStorage = 1
        Ui.Run(Sub() other.BtnClose.PerformClick())
        Assert.True(other.IsDisposed)
        ' Reload reads the settings back from storage, so the checks see what Close saved and not
        ' only values held in memory.
        Settings.Reload()
        Assert.Equal(FormWindowState.Normal, Settings.WindowState_Local)
        Assert.Equal(0, Settings.InputScaleSelected_Local)
        Assert.Equal(0, Settings.LastStorage)
    End Sub

#End Region

#Region "Batch, DDT, about"

    <Fact>
    Public Sub BatchAndDdtComeFromFormBatchUnderTheirCustomDescriptions()
        ' The custom descriptions typed in the settings become the batch and DDT captions in the
        ' main window.
        ChangeSettings(Sub(f)
                           f.TxbCustomBatch.Text = "Lotto MW"
                           f.TxbCustomDdt.Text = "Bolla MW"
                       End Sub)
        Assert.Equal("Lotto MW", main.LblDescrBatch.Text)
        Assert.Equal("Bolla MW", main.LblHeadDdt.Text)

        Answer(Of FormBatch)(Sub(f)
                                 ' The batch is stored without its surrounding spaces.
                                 f.TxbBatch.Text = "  L-77 "
                                 f.BtnOk.PerformClick()
                             End Sub)
        Press(main.BtnBatch)
        Answer(Of FormBatch)(Sub(f)
                                 f.TxbBatch.Text = "D-5"
                                 f.BtnOk.PerformClick()
                             End Sub)
        Press(main.BtnDdt)
        Assert.Equal("L-77", main.LblBatch.Text)
        Assert.Equal("D-5", main.LblDdt.Text)
        ' And, unlike AndAlso, reads both Visible values before combining them.
        Assert.True(Ui.Run(Function() main.BtnDeselectBatch.Visible And main.LblDescrDdt.Visible))

        Press(main.BtnDeselectBatch)
        Press(main.BtnDeselectDdt)
        Assert.Equal(String.Empty, main.LblBatch.Text)
        Assert.Equal(String.Empty, main.LblDdt.Text)
        ' With no batch, its description label is hidden as well.
        Assert.False(Ui.Run(Function() main.LblDescrBatch.Visible))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramFromTheTitleIcon()
        Dim product As String = Nothing, version As String = Nothing
        ' Both labels are read before OK closes the dialog.
        Answer(Of FormAbout)(Sub(f)
                                 product = f.LabelProductName.Text
                                 version = f.LabelVersion.Text
                                 f.OKButton.PerformClick()
                             End Sub)
        ' The about dialog opens from the title bar's icon.
        Press(main.IconBar)
        ' The version has to show four dot-separated numbers.
        Assert.Matches("\d+\.\d+\.\d+\.\d+", version)
        Assert.False(String.IsNullOrEmpty(product))
    End Sub

#End Region

End Class
