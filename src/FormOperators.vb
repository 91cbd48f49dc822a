''' <summary>
''' Manages the operator list in a data grid bound to CurrentBindingSource, which is filtered by the
''' work station filter and by the search text. Adding or editing a record opens a FormOperator
''' dialog and copies its fields back into the row. Each row's picture is kept in the image column,
''' tagged New, Custom or Default. BtnOk first writes the table through CurrentTableAdapter, then
''' syncs the picture files named by row ID, and closes the form only if both succeed. Load hides
''' the form, Shown fades it in before filling the table, and closing fades it out.
''' </summary>
Public Class FormOperators

    Private Const IMAGE_NEW As String = "New"
    Private Const IMAGE_CUSTOM As String = "Custom"
    Private Const IMAGE_DEFAULT As String = "Default"

    ''' <summary>
    ''' Set to My.Forms.FormMain in Form_Load; gives the dark-colour setting and the work station
    ''' stamped on saved rows.
    ''' </summary>
    Private fMain As FormMain

    ''' <summary>
    ''' Number of timer ticks the message label stays visible, set by ShowMessage and counted down
    ''' by TimerApplication_Tick.
    ''' </summary>
    Private timeoutMessage As Integer

    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        KeyboardManager.OpenVirtualKeyboard()
    End Sub

    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        MoveNexOperator()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        MoveBackOperator()
    End Sub

    Private Sub DataGridTable_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridTable.CellDoubleClick
        ModifyRecord()
    End Sub

    Private Sub BtnAddModify_Click(sender As Object, e As EventArgs) Handles BtnModify.Click, BtnAdd.Click
        If sender Is BtnAdd Then
            AddRecord()
        Else
            ModifyRecord()
        End If
    End Sub

    Private Sub BtnDelete_Click(sender As Object, e As EventArgs) Handles BtnDelete.Click
        PnlConfirmDelete.Visible = True
    End Sub

    Private Sub BtnDelete_Leave(sender As Object, e As EventArgs) Handles BtnDelete.Leave
        ' Leave also fires when the user clicks the confirm button itself, so the panel stays open
        ' in that one case and BtnConfirmDelete_Click can still run.
        If ActiveControl IsNot BtnConfirmDelete Then PnlConfirmDelete.Visible = False
    End Sub

    Private Sub CurrentBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles CurrentBindingSource.CurrentChanged
        ' CurrentChanged and ListChanged both refresh the counter and buttons, so moving,
        ' filtering, adding and deleting all keep them in step.
        UpdateOperatorList()
    End Sub

    Private Sub CurrentBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles CurrentBindingSource.ListChanged
        UpdateOperatorList()
    End Sub

    Private Sub DataGridTable_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles DataGridTable.RowsAdded
        ' e.RowIndex is the first new row and e.RowCount the number of rows added, so rows
        ' e.RowIndex through e.RowIndex + RowCount - 1 get a picture.
        For i As Integer = 0 To e.RowCount - 1
            Dim fulName As String
            Dim baseImage As Image
            Dim idOperator As Integer
            idOperator = DataGridTable.Item(ColumnID.Index, e.RowIndex + i).Value
            Dim directory As String = UtilityFunctions.ApplicationDirectory(5)
            ' Picture files are named by operator ID, e.g. ID 12 gives directory\12.png;
            ' BtnOk_Click writes and deletes the same names.
            fulName = directory & "\" & idOperator & ".png"
            If directory <> String.Empty AndAlso My.Computer.FileSystem.FileExists(fulName) Then
                Dim reader As IO.StreamReader = New IO.StreamReader(fulName)
                Dim bitmapImage As Bitmap = LoadBitmapCopy(reader.BaseStream)
                ' The Custom tag marks a picture already on disk, so BtnOk_Click neither saves nor
                ' deletes it.
                bitmapImage.Tag = IMAGE_CUSTOM
                DataGridTable.Item(ColumnImage.Index, e.RowIndex + i).Value = bitmapImage
                reader.Close()
            Else
                ' With no directory or no file, the built-in default picture is used; its Default
                ' tag lets BtnOk_Click delete any stale file for that ID.
                baseImage = My.Resources.UserDefault
                baseImage.Tag = IMAGE_DEFAULT
                DataGridTable.Item(ColumnImage.Index, e.RowIndex + i).Value = baseImage
            End If
        Next
    End Sub

    Private Sub BtnConfirmDelete_Click(sender As Object, e As EventArgs) Handles BtnConfirmDelete.Click
        If CurrentBindingSource.Position >= 0 Then
            ' The ID is read from the current row and the row is then searched for by ID, not
            ' removed at Position.
            Dim idRows As Integer = CType(CurrentBindingSource.Current, DataRowView)("ID")
            DeleteOperator(idRows)
        End If
        PnlConfirmDelete.Visible = False
    End Sub

    Private Sub TxbSearch_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        PnlSearchIcon.Visible = False
    End Sub

    Private Sub TxbSearch_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        If TxbSearch.Text = String.Empty Then PnlSearchIcon.Visible = True
    End Sub

    Private Sub PnlSearchIcon_Click(sender As Object, e As EventArgs) Handles PnlSearchIcon.Click
        TxbSearch.Focus()
    End Sub

    Private Sub TxbSearch_TextChanged(sender As Object, e As EventArgs) Handles TxbSearch.TextChanged
        SetFilter(TxbSearch.Text)
    End Sub

    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnOk.MouseEnter, BtnCancel.MouseEnter
        If sender Is BtnOk Then
            LblOk.Visible = True
        Else
            LblCancel.Visible = True
        End If
        ' The loop grows the hovered button one pixel at a time up to 65 high, refreshing each
        ' step to draw the animation; it runs on the UI thread until done.
        Dim comm As Button = sender
        While comm.Height < 65
            comm.Height += 1
            comm.Width += 1
            comm.Refresh()
        End While
    End Sub

    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnOk.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnOk Then
            LblOk.Visible = False
        Else
            LblCancel.Visible = False
        End If
        Dim comm As Button = sender
        ' Shrinks the button back to 50 high in the same way, so the two handlers undo each other.
        While comm.Height > 50
            comm.Height -= 1
            comm.Width -= 1
            comm.Refresh()
        End While
    End Sub

    Private Sub UpdateOperatorList()
        ' With rows present, the label reads "position of count"; e.g. Position 2 of 5 rows shows
        ' "3" + translated " di " + "5".
        If CurrentBindingSource.Count > 0 Then
            BtnModify.Enabled = True
            BtnDelete.Enabled = True
            Dim position As String = "0"
            If CurrentBindingSource.Position >= 0 Then
                position = (CurrentBindingSource.Position + 1).ToString
                BtnNext.Enabled = True
                BtnBack.Enabled = True
            Else
                BtnModify.Enabled = False
                BtnDelete.Enabled = False
            End If
            position &= GlobalMessages.Translate(" di ") & CurrentBindingSource.Count
            LblNumRecords.Text = position
        Else
            LblNumRecords.Text = GlobalMessages.Translate(" Lista vuota ")
            BtnNext.Enabled = False
            BtnBack.Enabled = False
            BtnModify.Enabled = False
            BtnDelete.Enabled = False
        End If
    End Sub

    Private Sub ShowMessage(message As String, Optional errorMessage As Boolean = False, Optional timeout As Integer = 3000)
        ' Hiding the label first, then showing it again, redraws it even when the same text is set
        ' twice.
        LblMessage.Visible = False
        If errorMessage Then
            LblMessage.ForeColor = Color.DeepPink
        Else
            LblMessage.ForeColor = Color.DodgerBlue
        End If
        LblMessage.Text = message
        ' Converts milliseconds to timer ticks; e.g. with a 100 ms interval, 3000 ms becomes 30
        ' ticks.
        timeoutMessage = CInt(timeout / TimerApplication.Interval)
        LblMessage.Visible = True
    End Sub

    Private Sub TimerApplication_Tick(sender As Object, e As EventArgs) Handles TimerApplication.Tick
        ' Each tick uses up one unit of the countdown; once it reaches zero the label is hidden
        ' and stays hidden until ShowMessage is called again.
        If timeoutMessage > 0 Then
            timeoutMessage -= 1
            LblMessage.Visible = True
        Else
            LblMessage.Visible = False
        End If
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Try
            ' Saving the rows first means a failure throws into the Catch before any picture file
            ' is written or deleted, and the form stays open.
            UpdateRecords()
            Dim directory As String
            For i As Integer = 0 To DataGridTable.RowCount - 1
                directory = UtilityFunctions.ApplicationDirectory(5)
                If directory <> String.Empty Then
                    Dim imageOperator As Image = DataGridTable.Item(ColumnImage.Index, i).Value
                    ' Mono's grid keeps a blank row for each operator added, with no picture.
                    If imageOperator Is Nothing Then Continue For
                    Dim fullPath As String = directory & "\" & DataGridTable.Item(ColumnID.Index, i).Value.ToString & ".png"
                    ' Only pictures tagged New are written; after saving, the tag becomes Custom,
                    ' as if loaded from disk.
                    If imageOperator.Tag.ToString = IMAGE_NEW Then
                        imageOperator.Tag = IMAGE_CUSTOM
                        ' A new Bitmap is built from the image and then saved as PNG.
                        Dim bitmap As New Bitmap(imageOperator)
                        ' Under Mono the image is written by libgdiplus, which takes "\" literally (no MONO_IOMAP).
                        bitmap.Save(fullPath.Replace("\", IO.Path.DirectorySeparatorChar), System.Drawing.Imaging.ImageFormat.Png)
                    ElseIf imageOperator.Tag.ToString = IMAGE_DEFAULT AndAlso My.Computer.FileSystem.FileExists(fullPath) Then
                        ' Elsewhere than on Windows (Mono) the delete with a UI option fails.
                        If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                            My.Computer.FileSystem.DeleteFile(fullPath, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
                        Else
                            My.Computer.FileSystem.DeleteFile(fullPath)
                        End If
                    End If
                End If
            Next
            ' Reached only when the update and every file operation succeeded.
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            ShowMessage(ex.Message, True, 5000)
            Beep()
        End Try
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub


    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        TlpMain.Visible = False
        ' The fade lowers Opacity in 0.01 steps, about 100 redraws, before the form closes;
        ' TlpMain is hidden first so only the background fades.
        While Opacity > 0
            Opacity -= 0.01
            Refresh()
        End While
    End Sub

    Private Sub Form_Load(sender As Object, e As EventArgs) Handles Me.Load
        fMain = My.Forms.FormMain
        ' The form starts fully transparent with its layout hidden; Form_Shown fades it in and
        ' reveals the layout.
        Opacity = 0
        TlpMain.Visible = False

        'Dark colors
        If fMain.DarkColors Then
            BackColor = Color.DodgerBlue
            PnlMain.BackColor = Color.FromArgb(45, 45, 45)
            PnlSeparator1.BackColor = Color.FromArgb(60, 60, 60)
            PnlSeparatorTop.BackColor = Color.FromArgb(60, 60, 60)
            PnlSeparatorBottom.BackColor = Color.FromArgb(60, 60, 60)

            PnlSearch.BackColor = BackColor
            TxbSearch.BackColor = PnlMain.BackColor
            PnlSearch1.BackColor = PnlMain.BackColor

            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.SaveWhite

            BtnCancel.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnOk.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseOverBackColor = PnlMain.BackColor

            DataGridTable.GridColor = PnlMain.BackColor
            DataGridTable.BackgroundColor = PnlMain.BackColor
            DataGridTable.DefaultCellStyle.BackColor = PnlMain.BackColor
            DataGridTable.RowHeadersDefaultCellStyle.BackColor = PnlMain.BackColor
            DataGridTable.ColumnHeadersDefaultCellStyle.BackColor = PnlMain.BackColor
        End If
    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        While Opacity < 1
            Opacity += 0.01
            Refresh()
        End While
        ' The table is filled only after the fade-in, so loading rows and pictures happens once
        ' the form is visible.
        TlpMain.Visible = True
        'Fill the list of the operators.
        Try
            'Attach the subgroup filtering to the bindingSource
            CurrentBindingSource.Filter = UtilityFunctions.WorkStationFilter
            CurrentTableAdapter.Fill(DataSetMain.Operators)
            ' Mono's grid raises no RowsAdded for rows it binds, so their pictures are loaded here.
            DataGridTable_RowsAdded(DataGridTable, New DataGridViewRowsAddedEventArgs(0, DataGridTable.RowCount))
        Catch ex As Exception
            ShowMessage(ex.Message, True, 5000)
        End Try
    End Sub

    Private Sub UpdateRecords()
        Try
            ' Validate commits any pending control edit, EndEdit commits the binding source's
            ' current row, and only then does Update write the table.
            Validate()
            CurrentBindingSource.EndEdit()
            CurrentTableAdapter.Update(DataSetMain.Operators)
        Catch ex As Exception
            ' Shows the error and rethrows, so BtnOk_Click's Catch also runs, showing the message
            ' again and beeping instead of closing.
            ShowMessage(ex.Message, True, 5000)
            Throw
        End Try
    End Sub

    Private Sub MoveNexOperator()
        CurrentBindingSource.MoveNext()
    End Sub

    Private Sub MoveBackOperator()
        CurrentBindingSource.MovePrevious()
    End Sub

    Private Sub AddRecord()
        ' The list form is made transparent while the dialog is open and made visible again
        ' afterwards, whatever the dialog result.
        Opacity = 0
        Dim modifyOperator As New FormOperator
        modifyOperator.PicOperator.Image = My.Resources.UserDefault
        modifyOperator.PicOperator.Image.Tag = IMAGE_DEFAULT
        modifyOperator.TxbName.Text = String.Empty
        modifyOperator.TxbSurname.Text = String.Empty
        modifyOperator.TxbAlias.Text = String.Empty
        modifyOperator.ChbAdmin.Checked = False
        modifyOperator.TxbPassword.Text = String.Empty
        modifyOperator.TxbConfirm.Text = String.Empty
        modifyOperator.ShowDialog()
        'Process the result
        If modifyOperator.DialogResult = DialogResult.OK Then
            'Reset the search filter for see the new added record
            TxbSearch.Text = String.Empty

            Dim newRowView As DataRowView = CurrentBindingSource.AddNew
            'Fill the DataRowView that need to be add
            newRowView("Name") = modifyOperator.TxbName.Text.TrimStart(" "c).TrimEnd(" "c)
            newRowView("Surname") = modifyOperator.TxbSurname.Text.TrimStart(" "c).TrimEnd(" "c)
            newRowView("Alias") = modifyOperator.TxbAlias.Text.TrimStart(" "c).TrimEnd(" "c)
            newRowView("Password") = modifyOperator.TxbPassword.Text
            newRowView("Admin") = modifyOperator.ChbAdmin.Checked
            ' The row is stamped with the main form's work station, so it passes the work station
            ' filter.
            newRowView("WorkStation") = fMain.Workstation
            ' Mono's AddNew leaves the position on the old row, so the new row itself is ended.
            newRowView.EndEdit()
            'Refresh the image of the current row
            ' Mono's grid keeps no current row for a row added this way, so the new row is found by its index.
            DataGridTable.Item(ColumnImage.Index, CurrentBindingSource.IndexOf(newRowView)).Value = modifyOperator.PicOperator.Image
        End If
        Opacity = 1
    End Sub

    Private Sub ModifyRecord()
        ' No current row means nothing to edit, so the dialog does not open.
        If CurrentBindingSource.Position >= 0 Then
            Opacity = 0
            Dim modifyOperator As New FormOperator
            ' The picture is taken from the grid's current row, while the text fields come from
            ' the binding source's current row.
            Dim img As Image = DataGridTable.Item(ColumnImage.Index, DataGridTable.CurrentRow.Index).Value
            modifyOperator.PicOperator.Image = img
            'Informations can be modify
            Dim drv As DataRowView = CurrentBindingSource.Current
            modifyOperator.TxbName.Text = drv("Name").ToString
            modifyOperator.TxbSurname.Text = drv("Surname").ToString
            modifyOperator.TxbAlias.Text = drv("Alias").ToString
            Dim adminRecord As Boolean = False
            ' A DBNull Admin value is shown as unchecked.
            If drv("Admin") IsNot DBNull.Value Then adminRecord = CType(drv("Admin"), Boolean)
            modifyOperator.ChbAdmin.Checked = adminRecord
            modifyOperator.TxbPassword.Text = drv("Password").ToString
            ' The confirm box starts equal to the stored password.
            modifyOperator.TxbConfirm.Text = modifyOperator.TxbPassword.Text
            modifyOperator.ShowDialog()
            'Process the result
            If modifyOperator.DialogResult = DialogResult.OK Then
                ' Changes go into the current row only; they reach the database when BtnOk_Click
                ' runs UpdateRecords.
                drv("Name") = modifyOperator.TxbName.Text.TrimStart(" "c).TrimEnd(" "c)
                drv("Surname") = modifyOperator.TxbSurname.Text.TrimStart(" "c).TrimEnd(" "c)
                drv("Alias") = modifyOperator.TxbAlias.Text.TrimStart(" "c).TrimEnd(" "c)
                drv("Password") = modifyOperator.TxbPassword.Text
                drv("Admin") = modifyOperator.ChbAdmin.Checked
                drv("WorkStation") = fMain.Workstation
                'Refresh the image of the current row
                DataGridTable.Item(ColumnImage.Index, DataGridTable.CurrentRow.Index).Value = modifyOperator.PicOperator.Image
            End If
            Opacity = 1
        End If
    End Sub

    Private Sub DeleteOperator(id As Integer)
        'Search for the ID record selected
        Dim indexItems As Integer = CurrentBindingSource.Find("ID", id)
        'Remove the record found
        If indexItems >= 0 Then CurrentBindingSource.RemoveAt(indexItems)
    End Sub

    Private Sub SetFilter(value As String)
        ' The work station condition is always kept in parentheses and combined with the search by
        ' AND.
        Dim unionFilter As String = "(" & UtilityFunctions.WorkStationFilter & ")"
        Dim finalValue As String = EscapeLikeValue(value.TrimStart(" "c).TrimEnd(" "c))
        ' Matches names that start with the text, e.g. "  Ro " becomes "(filter) AND ((Alias LIKE
        ' 'Ro%') OR (Name LIKE 'Ro%') OR (Surname LIKE 'Ro%'))"; empty or all-space text leaves
        ' only the work station condition.
        If finalValue <> String.Empty Then unionFilter &= " AND ((Alias LIKE '" & finalValue & "%')" & " OR (Name LIKE '" & finalValue & "%')" & " OR (Surname LIKE '" & finalValue & "%'))"
        ' The filter is assigned only when the string changed, so typing that yields the same
        ' filter does not reapply it.
        If unionFilter <> CurrentBindingSource.Filter Then CurrentBindingSource.Filter = unionFilter
    End Sub
End Class
