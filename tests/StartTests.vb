''' <summary>The start: the activation check, and the main window created behind it.</summary>
Public Class StartTests

    ''' <summary>Types a code into the activation window, as the start shows it, and presses Attiva.</summary>
    Private Shared Function TryActivation(code As String) As String
        Ui.Clear()
        Ui.Run(Sub()
                   Using activation As New SoftwareActivation()
                       activation.Show()
                       activation.TxbActivationCode.Text = code
                       activation.BtnActivation.PerformClick()
                       activation.Hide()
                   End Using
               End Sub)
        Assert.True(Ui.WaitFor(Function() Ui.Messages.Count > 0))
        Return Ui.Messages(0)
    End Function

    <Fact>
    Public Sub ActivationRefusesAnEmptyOrWrongCode()
        Assert.StartsWith("Inserire il Codice di Attivazione", TryActivation(String.Empty))
        Assert.Equal(GlobalMessages.Translate("Codice di attivazione errato!"), TryActivation("AAAAA-BBBBB-CCCCC-DDDDD"))
        Assert.NotEqual("AAAAA-BBBBB-CCCCC-DDDDD", Ui.Run(Function() Global.PC_Count.My.Settings.ActivationCode))
    End Sub

    <Fact>
    Public Sub MainWindowLoadsWithTheStandIns()
        Dim main As FormMain = Ui.ShowMain()
        ' The scale stand-in's weight reaches the window.
        Assert.True(Ui.WaitFor(Function() main.CurrentNet > 0, 15000))
        Assert.Equal(1.25D, Ui.Run(Function() main.CurrentGross))
    End Sub

End Class
