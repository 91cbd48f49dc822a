' Runs once the form is first shown: it calls ChangeColor, records the starting selection of three
' port lists, and shows each option panel only if its check box is ticked.
Partial Public Class FormSettings
    Inherits System.Windows.Forms.Form

    ' Array di appoggio per tener traccia delle ultime selezioni porta

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ChangeColor()
        ' Slots 0, 1 and 2 hold the selections as they are at display time; -1 means no item is
        ' selected.
        lastPortIndex(0) = CmbScalePort1.SelectedIndex
        lastPortIndex(1) = CmbScalePort2.SelectedIndex
        lastPortIndex(2) = CmbRemoteControlsPort.SelectedIndex

        ' Panel visibility is set from the check box only at this point.
        If ChbPrinterDirect.Checked = True Then
            PnlPrinterDirect.Visible = True
        Else
            PnlPrinterDirect.Visible = False
        End If

        If ChbRemoteDatabaseEnabled.Checked = True Then
            PnlRemoteDatabase.Visible = True
        Else
            PnlRemoteDatabase.Visible = False
        End If
    End Sub

End Class
