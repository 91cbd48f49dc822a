Imports System.Collections.Specialized
Imports System.Configuration
Imports System.Reflection
Imports PC_Count.DataSetMainTableAdapters

''' <summary>
''' The settings: the dock's last button on the main window opens FormSettings filled from
''' My.Settings; OK checks the fields, saves and applies them; Cancel leaves them; the office
''' database sync (the "ODB Sync.exe" stand-in) leads to the archives sent to the scale stand-in.
''' </summary>
Public Class SettingsTests

    Private Shared ReadOnly Property Settings As Global.PC_Count.My.MySettings
        Get
            Return Global.PC_Count.My.Settings
        End Get
    End Property

    ''' <summary>Clicks the dock's settings button as a user does; waits for ShowSettings to end.</summary>
    Private Shared Sub ClickSettings(main As FormMain)
        Dim done As Boolean, failure As Exception = Nothing
        Dim onClick As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Posted, not run through Ui.Run, so that a dialog left open fails the test instead of hanging it.
        main.BeginInvoke(New Action(Sub()
                                        Try
                                            onClick.Invoke(main.PnlButton8, {EventArgs.Empty})
                                        Catch ex As Exception
                                            failure = ex
                                        End Try
                                        done = True
                                    End Sub))
        Assert.True(Ui.WaitFor(Function() done, 60000), "ShowSettings did not return")
        If failure IsNot Nothing Then Throw failure
    End Sub

    ''' <summary>Lets FormSettings end its Shown handler (colours, fade-in) before it is used.</summary>
    Private Shared Sub Settle(f As FormSettings)
        Dim until As Date = Now.AddSeconds(5)
        Do While f.Opacity < 1 AndAlso Now < until
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>All settings, collections copied, to put back at the end of a test.</summary>
    Private Shared Function Snapshot() As Dictionary(Of String, Object)
        Return Ui.Run(Function()
                          Dim values As New Dictionary(Of String, Object)
                          For Each p As SettingsProperty In Settings.Properties
                              Dim v As Object = Settings(p.Name)
                              If TypeOf v Is StringCollection Then
                                  Dim copy As New StringCollection()
                                  copy.AddRange(CType(v, StringCollection).Cast(Of String).ToArray())
                                  v = copy
                              End If
                              values(p.Name) = v
                          Next
                          Return values
                      End Function)
    End Function

    ''' <summary>
    ''' Saves the settings as they were and applies them to the main window as ShowSettings does
    ''' (a blank workstation, the settings' default, can't go back through the dialog: OK refuses it).
    ''' </summary>
    Private Shared Sub Restore(main As FormMain, values As Dictionary(Of String, Object))
        Ui.Run(Sub()
                   Dim text = Function(v As Object) If(TypeOf v Is StringCollection, String.Join(";", CType(v, StringCollection).Cast(Of String)), Convert.ToString(v))
                   For Each kv In values
                       If text(Settings(kv.Key)) <> text(kv.Value) Then Settings(kv.Key) = kv.Value
                   Next
                   Settings.Save()
                   For Each name As String In {"LoadGeneralSettings", "StopConnection", "StartConnection", "UpdateScaleControls"}
                       GetType(FormMain).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, Nothing)
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub OkRefusesEachBadFieldWithItsMessageAndCancelLeavesTheSettings()
        Dim main As FormMain = Ui.ShowMain()
        Dim saved = Snapshot()
        Dim shownScale As String = Ui.Run(Function() main.LblScale.Text)
        Dim dark As Boolean = Ui.Run(Function() main.DarkColors)
        Dim refused As New List(Of String)
        Dim darkWhileOpen As Boolean
        Ui.Clear()
        Ui.OnShown(Of FormSettings)(
            Sub(f)
                Settle(f)
                ' Every field valid, then one made wrong: OK shows its message and the dialog stays.
                Dim tryOk = Sub(spoil As Action)
                                f.NumScales.Value = 2
                                f.TxbScaleName1.Text = "Banco A" : f.TxbScaleName2.Text = "Banco B"
                                f.CmbScaleConnection1.SelectedIndex = 1 : f.TxbScaleAddress1.Text = "127.0.0.1"
                                f.CmbScaleConnection2.SelectedIndex = 1 : f.TxbScaleAddress2.Text = "10.0.0.2"
                                f.TxbAgency.Text = "Sede 1" : f.TxbWorkstation.Text = "Postazione 1"
                                spoil()
                                f.BtnOk.PerformClick()
                                Application.DoEvents()
                                refused.Add(If(f.Visible AndAlso f.LblMessage.Visible, f.LblMessage.Text, "closed"))
                            End Sub
                tryOk(Sub() f.TxbScaleName1.Text = "  ")
                tryOk(Sub() f.TxbScaleName2.Text = "")
                tryOk(Sub() f.TxbScaleAddress1.Text = "192.168.1.")
                tryOk(Sub() f.TxbScaleAddress2.Text = "10.0.0")
                tryOk(Sub() f.TxbAgency.Text = " ")
                tryOk(Sub() f.TxbWorkstation.Text = "")
                ' A valid change and a darker theme (shown at once on the main window), then Cancel.
                f.TxbScaleName1.Text = "Banco annullato"
                f.TxbWorkstation.Text = "Postazione 1"
                f.CmbDarkColor.SelectedIndex = If(dark, 0, 1)
                darkWhileOpen = main.DarkColors
                f.BtnCancel.PerformClick()
            End Sub)
        Try
            ClickSettings(main)
        Finally
            If Ui.Run(Function() Settings.ScaleName_1) <> CStr(saved("ScaleName_1")) Then Restore(main, saved)
        End Try

        Dim t = GlobalMessages.Translate
        Assert.Equal({"OPPS!  " & t("Assegna un nome alla Bilancia") & " 1  ;-)",
                      "OPPS!  " & t("Assegna un nome alla Bilancia") & " 2  ;-)",
                      "OPPS!  " & t("Assegna un indirizzo IP valido a") & "  ""Banco A""  ;-)",
                      "OPPS!  " & t("Assegna un indirizzo IP valido a") & "  ""Banco B""  ;-)",
                      "OPPS!  " & t("L'Agenzia/Sede è un dato fondamentale, inserisci un valore corretto") & "  ;-)",
                      "OPPS!  " & t("L'identificativo della postazione è un dato fondamentale, inserisci un valore corretto") & "  ;-)"},
                     refused)
        Assert.Equal(Not dark, darkWhileOpen)
        Assert.Equal(dark, Ui.Run(Function() main.DarkColors))
        Assert.Equal(CStr(saved("ScaleName_1")), Ui.Run(Function() Settings.ScaleName_1))
        Assert.Equal(shownScale, Ui.Run(Function() main.LblScale.Text))
    End Sub

    <Fact>
    Public Sub OkSavesAndAppliesTheSettingsAndARestartKeepsThem()
        Dim main As FormMain = Ui.ShowMain()
        Dim saved = Snapshot()
        Try
            Ui.Clear()
            Ui.OnShown(Of FormSettings)(
                Sub(f)
                    Settle(f)
                    f.TxbScaleName1.Text = "Banco pesatura"
                    f.TxbWorkstation.Text = "Postazione 7"
                    f.BtnOk.PerformClick()
                End Sub)
            ClickSettings(main)

            Assert.Equal("Banco pesatura", Ui.Run(Function() Settings.ScaleName_1))
            Assert.Equal("Banco pesatura", Ui.Run(Function() main.LblScale.Text))
            Assert.Equal("Postazione 7", Ui.Run(Function() main.Workstation))
            Assert.Equal(GlobalMessages.Translate("Impostazioni salvate correttamente..."), Ui.Run(Function() main.LblMessage.Text))
            ' A restart: the shared file beside the program holds the name, and a fresh load reads it.
            Dim file As New DataSet()
            file.ReadXml(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings.config"), XmlReadMode.ReadSchema)
            Assert.Equal("Banco pesatura", file.Tables("xunit.console").Rows(0)("ScaleName_1"))
            Ui.Run(Sub() Settings.Reload())
            Assert.Equal("Banco pesatura", Ui.Run(Function() Settings.ScaleName_1))
            Assert.Equal("Postazione 7", Ui.Run(Function() Settings.Workstation))
        Finally
            Restore(main, saved)
        End Try
    End Sub

    <Fact>
    Public Sub DatabaseSyncToolLeadsToTheArchivesSentToTheScale()
        Dim main As FormMain = Ui.ShowMain()
        ' One product of this agency, for the sync to send.
        Dim adapter As New ProductsTableAdapter()
        Dim products As New DataSetMain.ProductsDataTable()
        Dim product = products.NewProductsRow()
        product("Code") = "SYNC-1" : product("Name") = "Articolo sincronizzato" : product("Agency") = Ui.Run(Function() main.Agency)
        products.AddProductsRow(product)
        adapter.Update(products)
        Try
            Dim needUpdate As Boolean
            Dim sync As FormDbSync = Nothing
            Ui.Clear()
            Ui.OnShown(Of FormSettings)(
                Sub(f)
                    Settle(f)
                    f.BtnDbSync.PerformClick()
                    needUpdate = f.NeedDBUpdate
                    f.BtnCancel.PerformClick()
                End Sub)
            Ui.OnShown(Of FormDbSync)(Sub(f) sync = f)
            ClickSettings(main)

            Assert.True(needUpdate)
            Assert.NotNull(sync)
            Assert.Equal(Ui.Run(Function() Settings.ScaleName_1), Ui.Run(Function() sync.LblScale1.Text))
            ' It closed by itself: every record was acknowledged by the scale. A poll that comes before the
            ' scale's answer is handled sends the record again, and both are acknowledged.
            Assert.True(sync.MaxRecords >= 1)
            Assert.InRange(Ui.Run(Function() sync.IndexRecord(0)), sync.MaxRecords, sync.MaxRecords + 1)
            Assert.Equal(GlobalMessages.Translate("Sincronizzazione archivi in corso..."), Ui.Run(Function() main.LblMessage.Text))
        Finally
            product.Delete()
            adapter.Update(products)
        End Try
    End Sub

End Class
