Imports System.IO
Imports System.Threading

Public Class FormLogin

    ''' <summary>
    ''' Main form instance taken from the default forms collection in Load. It supplies the theme,
    ''' the administrator state, the workstation and the button that the closing animation flies to.
    ''' </summary>
    Dim fMain As FormMain
    ''' <summary>
    ''' Stored password of the operator chosen in the list, read from the bound row on selection and
    ''' compared in FormClosing. It keeps the last selection's value until another operator is
    ''' chosen.
    ''' </summary>
    Dim password As String

    ''' <summary>
    ''' Both text boxes open the virtual keyboard on focus and close it on leaving. The search box
    ''' also has its own Enter and Leave handlers below, and those run as well.
    ''' </summary>
    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) Handles TxbPassword.Enter, TxbSearch.Enter
        OpenVirtualKeyboard()
    End Sub

    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) Handles TxbPassword.Leave, TxbSearch.Leave
        CloseVirtualKeyboard()
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        Me.DialogResult = DialogResult.OK
        ' Under Mono setting DialogResult already runs the closing check, which puts it back to None
        ' on a refusal; Close would then shut the dialog past the check.
        If Me.DialogResult = DialogResult.OK Then Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only an OK close is checked; a close with any other result passes straight through.
    ''' </summary>
    Private Sub FormLogin_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            ' Plain text comparison against the password loaded on selection, so an operator whose
            ' stored password is empty is accepted with an empty box.
            If TxbPassword.Text = password Then
                ListViewOperators.Enabled = False
                Dim FinalSize As New Size(100, 100)
                Dim Pace(1) As Double
                Dim PaceSize(1) As Double
                ' Screen position of the centre of the main form's operator button. PointToClient
                ' of the screen corner gives the corner minus the button's screen origin, so
                ' subtracting it from the corner leaves that origin, and half the button's size is
                ' then added.
                Dim ReferencePoint As New Point(Screen.FromControl(fMain).Bounds.Left - fMain.BtnOperator.PointToClient(Screen.FromControl(fMain).Bounds.Location).X + CInt(fMain.BtnOperator.Width / 2), Screen.FromControl(fMain).Bounds.Top - fMain.BtnOperator.PointToClient(Screen.FromControl(fMain).Bounds.Location).Y + CInt(fMain.BtnOperator.Height / 2))
                PnlBottom.Visible = False
                TlpOperators.Visible = False
                ' Distance from the button centre to this form's corner, of which each of the 25
                ' steps moves one twenty-fifth. For example, a form at (400,300) and a centre at
                ' (100,50) give (300,250), or 12 and 10 pixels per step.
                Dim DeltaPoint As New Size((Me.Location.X - ReferencePoint.X), (Me.Location.Y - ReferencePoint.Y))
                Dim ActualSize As New Size(Me.Width, Me.Height)
                PaceSize(0) = DeltaPoint.Width / 25
                PaceSize(1) = DeltaPoint.Height / 25
                ' Size also shrinks by one twenty-fifth per step, so a 500 by 300 form loses 20 by
                ' 12 each time and reaches about zero on the last step.
                Pace(0) = ActualSize.Width / 25
                Pace(1) = ActualSize.Height / 25
                ' Position and size are accumulated as Double and rounded only when assigned, so
                ' each step's rounding does not add up over the 25 steps.
                Dim pW As Double = Me.Width
                Dim pH As Double = Me.Height
                Dim pL As Double = Me.Left
                Dim pT As Double = Me.Top
                For I As Integer = 1 To 25
                    ' Opacity falls from 0.972 at step 1 to 0.3 at step 25. Refresh forces a
                    ' repaint each step because the loop keeps the UI thread busy, and the 10 ms
                    ' sleeps make the animation last at least about a quarter second.
                    Me.Opacity = ((25 - I) * 0.028) + 0.3
                    pL -= PaceSize(0)
                    pT -= PaceSize(1)
                    pW -= Pace(0)
                    pH -= Pace(1)
                    Me.Left = CInt(pL)
                    Me.Top = CInt(pT)
                    Me.Width = CInt(pW)
                    Me.Height = CInt(pH)
                    Thread.Sleep(10)
                    Me.Refresh()
                    PnlMain.Refresh()
                Next
            Else
                If TxbPassword.Text <> String.Empty Then
                    LblError.Text = "OPPS!" & vbNewLine & GlobalMessages.Translate("Mi dispiace... hai sbagliato la password  :-(")
                Else
                    LblError.Text = "OPPS!" & vbNewLine & GlobalMessages.Translate("Non dimenticarti di inserire la password  ;-)")
                End If
                LblError.Visible = True
                TxbPassword.Focus()
                TxbPassword.SelectAll()
                ' Setting the result back to Cancel together with e.Cancel keeps the dialog open
                ' and makes the OK handlers' follow-up check skip their Close.
                Me.DialogResult = DialogResult.Cancel
                e.Cancel = True
                Beep()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the dark palette when the main form asks for it and restores operators from an
    ''' earlier installation if no workstation is set. It then applies the workstation filter and
    ''' builds the list.
    ''' </summary>
    Private Sub FormLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        fMain = My.Forms.FormMain
        If fMain.DarkColors Then
            Me.BackColor = Color.DodgerBlue
            PnlMain.BackColor = Color.FromArgb(45, 45, 45)
            PnlSeparator.BackColor = Color.FromArgb(60, 60, 60)
            ListViewOperators.BackColor = PnlMain.BackColor
            PnlPassword2.BackColor = PnlMain.BackColor
            TxbPassword.BackColor = PnlMain.BackColor
            PnlPassword1.BackColor = Me.BackColor
            PnlSearch.BackColor = Me.BackColor
            TxbSearch.BackColor = PnlMain.BackColor
            PnlSearch1.BackColor = PnlMain.BackColor
            BtnCancel.BackgroundImage = My.Resources.ExitWhite
            BtnOk.BackgroundImage = My.Resources.SaveWhite
            BtnModify.BackgroundImage = My.Resources.ToolsWhite
            BtnCancel.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnCancel.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnOk.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnOk.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnModify.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnModify.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnModify.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnModify.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
            BtnRetry.FlatAppearance.BorderColor = PnlMain.BackColor
            BtnRetry.FlatAppearance.CheckedBackColor = PnlMain.BackColor
            BtnRetry.FlatAppearance.MouseDownBackColor = PnlMain.BackColor
            BtnRetry.FlatAppearance.MouseOverBackColor = PnlMain.BackColor
        End If
        ListViewOperators.View = View.Tile
        ' Any error from the workstation check or the filter assignment is ignored, and the list
        ' is built with whatever filter is in place at that point.
        Try
            CheckExistsOperatorsFromPreviousInstallation()
            OperatorsBindingSource.Filter = WorkStationFilter
        Catch
        End Try
        LoadOperators()
    End Sub

    ''' <summary>
    ''' Refills the operator table, then rebuilds the list view and both image lists from the rows
    ''' the binding source currently exposes, and resets the layout to the list pane.
    ''' </summary>
    Private Sub LoadOperators()
        Try
            OperatorsTableAdapter.Fill(DataSetMain.Operators)
        Catch
            ' A failed fill sets the result to Cancel only when there are no rows to show;
            ' otherwise the rows already loaded are used.
            If OperatorsBindingSource.Count = 0 Then
                Me.DialogResult = DialogResult.Cancel
                Exit Sub
            End If
        End Try
        ' Column 0 holds the list and column 1 the single-operator pane, so widths 100 and 0 show
        ' only the list.
        TlpOperators.ColumnStyles(0).Width = 100
        TlpOperators.ColumnStyles(1).Width = 0
        PnlOperatorCurrent.Visible = False
        BtnModify.Visible = True
        If OperatorsBindingSource.Count > 0 Then
            Dim FindAdmin As Boolean = False
            Dim AppDir As String = ApplicationDirectory(5)
            ListViewOperators.Items.Clear()
            ImageListSmall.Images.Clear()
            ImageListLarge.Images.Clear()
            ' One list item is added per binding-source row, in the same order, so an item's Index
            ' equals its row position. The selection handler relies on this to read the password.
            For I As Integer = 0 To OperatorsBindingSource.Count - 1
                Dim CurrentOperator As DataRowView = OperatorsBindingSource.Item(I)
                Dim ID As String = CurrentOperator.Item("ID").ToString
                Dim Name As String = CurrentOperator.Item("Name").ToString
                Dim [Alias] As String = CurrentOperator.Item("Alias").ToString
                Dim Surname As String = CurrentOperator.Item("Surname").ToString
                Name &= " " & Surname
                Dim Note As String = GlobalMessages.Translate("Utente")
                Dim Admin As Boolean = False
                ' A null Admin value counts as a plain user.
                If CurrentOperator.Item("Admin") IsNot DBNull.Value Then Admin = CBool(CurrentOperator.Item("Admin"))
                If Admin Then
                    Note = GlobalMessages.Translate("Amministratore")
                    FindAdmin = True
                End If
                ' Trimming drops the joining space when either the name or the surname is blank.
                Name = Name.TrimStart(" ").TrimEnd(" ")
                ' The operator's ID names both the picture file and the image key, so the list
                ' item and the selection pane find the same picture. An empty directory result or
                ' a missing file falls back to the default user image.
                Dim UserImageName As String = AppDir & "\" & ID & ".png"
                If (AppDir <> String.Empty) AndAlso My.Computer.FileSystem.FileExists(UserImageName) Then
                    Using BmpStream As New StreamReader(UserImageName)
                        Dim Bmp As Bitmap = LoadBitmapCopy(BmpStream.BaseStream)
                        ImageListSmall.Images.Add(ID, Bmp)
                        ImageListLarge.Images.Add(ID, Bmp)
                    End Using
                Else
                    Dim Bmp As New Bitmap(My.Resources.UserDefault)
                    ImageListSmall.Images.Add(ID, Bmp)
                    ImageListLarge.Images.Add(ID, Bmp)
                End If
                Dim FontName1 As New Font("Arial", 13, FontStyle.Regular)
                Dim FontName3 As New Font("Arial", 12, FontStyle.Regular)
                Dim FontAlias As New Font("Arial", 12, FontStyle.Regular)
                Dim NewItem As ListViewItem
                ' With an alias, the sub-items are the alias, the name if it is not empty, and the
                ' role note; without an alias, they are the name and the note. So only an alias
                ' together with a name gives three sub-items.
                If [Alias] <> String.Empty Then
                    NewItem = ListViewOperators.Items.Add([Alias])
                    NewItem.UseItemStyleForSubItems = False
                    NewItem.ForeColor = Color.Gray
                    NewItem.Font = FontName1
                    If Name <> String.Empty Then
                        Dim SubItemName As ListViewItem.ListViewSubItem = NewItem.SubItems.Add(Name)
                        SubItemName.ForeColor = Color.DimGray
                        SubItemName.Font = FontName3
                    End If
                    Dim SubItemNote As ListViewItem.ListViewSubItem = NewItem.SubItems.Add(Note)
                    SubItemNote.ForeColor = Color.DimGray
                    SubItemNote.Font = FontName3
                Else
                    NewItem = ListViewOperators.Items.Add(Name)
                    NewItem.UseItemStyleForSubItems = False
                    NewItem.ForeColor = Color.Gray
                    NewItem.Font = FontName1
                    Dim SubItemNote As ListViewItem.ListViewSubItem = NewItem.SubItems.Add(Note)
                    SubItemNote.ForeColor = Color.DimGray
                    SubItemNote.Font = FontName3
                End If
                NewItem.ImageKey = ID
                NewItem.Selected = False
            Next
            ListViewOperators.Visible = True
            ' The modify button is hidden when the rows shown include an administrator and the
            ' main form's current user is not one.
            If FindAdmin And Not fMain.IsAdministrator Then BtnModify.Visible = False
        Else
            ListViewOperators.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Switches the layout to the single-operator pane for the first selected item. Deselecting, as
    ''' the retry and modify handlers do, leaves the count at zero, and this handler then does
    ''' nothing.
    ''' </summary>
    Private Sub ListViewOperators_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListViewOperators.SelectedIndexChanged
        If ListViewOperators.SelectedItems.Count > 0 Then
            Dim SelectedItem As ListViewItem = ListViewOperators.SelectedItems(0)
            Dim index As Integer = SelectedItem.Index
            TlpOperators.ColumnStyles(0).Width = 0
            TlpOperators.ColumnStyles(1).Width = 100
            PnlOperatorList.Visible = False
            PnlOperatorCurrent.Visible = True
            Dim AppDir As String = ApplicationDirectory(5)
            Dim UserImageName As String = AppDir & "\" & SelectedItem.ImageKey & ".png"
            If (AppDir <> String.Empty) AndAlso My.Computer.FileSystem.FileExists(UserImageName) Then
                Using BmpStream As New StreamReader(UserImageName)
                    PicOperator.Image = LoadBitmapCopy(BmpStream.BaseStream)
                End Using
            Else
                PicOperator.Image = My.Resources.UserDefault
            End If
            LblName1.Text = SelectedItem.SubItems(0).Text
            ' Three sub-items mean alias, name and note, which fill all three labels. Two mean
            ' either no alias or no name, so the note goes to the third label and the second label
            ' is hidden.
            If SelectedItem.SubItems.Count > 2 Then
                LblName2.Text = SelectedItem.SubItems(1).Text
                LblName3.Text = SelectedItem.SubItems(2).Text
                LblName2.Visible = True
            Else
                LblName3.Text = SelectedItem.SubItems(1).Text
                LblName2.Visible = False
            End If
            ' The item's Index is used as the row position in the binding source, which holds
            ' because LoadOperators adds items in row order.
            Dim SelectCurrentOperator As DataRowView = OperatorsBindingSource.Item(index)
            password = SelectCurrentOperator.Item("Password").ToString
            TxbPassword.Text = String.Empty
            If password <> String.Empty Then
                PnlPassword.Visible = True
                ' Keeps handling window messages for about half a second before focusing the
                ' password box, whose Enter handler then opens the virtual keyboard.
                Dim IntervalToAquire As DateTime = Now.AddMilliseconds(500)
                While IntervalToAquire > Now
                    Application.DoEvents()
                    Thread.Sleep(100)
                End While
                TxbPassword.Focus()
            Else
                ' Without a password, the list is locked and the password panel hidden, so OK with
                ' the empty box matches and logs in.
                ListViewOperators.Enabled = False
                PnlPassword.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shrinks the button to 26 pixels high and grows it back to 36 as a press effect. It then
    ''' clears the selection and returns to the list with the error hidden.
    ''' </summary>
    Private Sub BtnRetry_Click(sender As Object, e As EventArgs) Handles BtnRetry.Click
        Dim CurrentButton As Button = CType(sender, Button)
        While CurrentButton.Height > 26
            CurrentButton.Height -= 1
            CurrentButton.Width -= 1
            CurrentButton.Refresh()
        End While
        While CurrentButton.Height < 36
            CurrentButton.Height += 1
            CurrentButton.Width += 1
            CurrentButton.Refresh()
        End While
        For I As Int32 = 0 To ListViewOperators.Items.Count - 1
            ListViewOperators.Items(I).Selected = False
        Next
        TlpOperators.ColumnStyles(0).Width = 100
        TlpOperators.ColumnStyles(1).Width = 0
        PnlOperatorList.Visible = True
        PnlOperatorCurrent.Visible = False
        ListViewOperators.Enabled = True
        LblError.Visible = False
    End Sub

    ''' <summary>
    ''' Wired to MouseEnter of the three dock buttons. It shows the matching caption, with the Else
    ''' branch covering the cancel button, and grows the button to 65 pixels high.
    ''' </summary>
    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnCancel.MouseEnter, BtnModify.MouseEnter, BtnOk.MouseEnter
        If sender Is BtnModify Then
            LblModify.Visible = True
        ElseIf sender Is BtnOk Then
            LblOk.Visible = True
        Else
            LblCancel.Visible = True
        End If
        Dim CurrentButton As Button = CType(sender, Button)
        ' Width changes by the same step as height, so the difference between them is kept while
        ' the button grows or shrinks.
        While CurrentButton.Height < 65
            CurrentButton.Height += 1
            CurrentButton.Width += 1
            CurrentButton.Refresh()
        End While
    End Sub

    ''' <summary>
    ''' Hides the caption and shrinks the button back to 50 pixels high; a button already at 50 or
    ''' below is left as it is.
    ''' </summary>
    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnCancel.MouseLeave, BtnModify.MouseLeave, BtnOk.MouseLeave
        If sender Is BtnModify Then
            LblModify.Visible = False
        ElseIf sender Is BtnOk Then
            LblOk.Visible = False
        Else
            LblCancel.Visible = False
        End If
        Dim CurrentButton As Button = CType(sender, Button)
        While CurrentButton.Height > 50
            CurrentButton.Height -= 1
            CurrentButton.Width -= 1
            CurrentButton.Refresh()
        End While
    End Sub

    ''' <summary>
    ''' Hovering grows the retry button to 38 pixels high, and leaving returns it to 36, the size
    ''' its click animation ends at.
    ''' </summary>
    Private Sub BtnRetry_MouseDown(sender As Object, e As EventArgs) Handles BtnRetry.MouseEnter
        Dim CurrentButton As Button = CType(sender, Button)
        While CurrentButton.Height < 38
            CurrentButton.Height += 1
            CurrentButton.Width += 1
            CurrentButton.Refresh()
        End While
    End Sub

    Private Sub BtnRetry_MouseLeave(sender As Object, e As EventArgs) Handles BtnRetry.MouseLeave
        Dim CurrentButton As Button = CType(sender, Button)
        While CurrentButton.Height > 36
            CurrentButton.Height -= 1
            CurrentButton.Width -= 1
            CurrentButton.Refresh()
        End While
    End Sub

    ''' <summary>
    ''' Enter in the password box acts like the OK button, including the closing check and its
    ''' refusal case. Handled keeps the key from reaching the box.
    ''' </summary>
    Private Sub TxbPassword_KeyDown(sender As Object, e As KeyEventArgs) Handles TxbPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            Me.DialogResult = DialogResult.OK
            If Me.DialogResult = DialogResult.OK Then Me.Close()
        End If
    End Sub

    Private Sub TxbPassword_TextChanged(sender As Object, e As EventArgs) Handles TxbPassword.TextChanged
        LblError.Visible = False
    End Sub

    Private Sub TxbSearch_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        PnlSearchIcon.Visible = False
    End Sub

    Private Sub TxbSearch_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        If TxbSearch.Text = String.Empty Then
            PnlSearchIcon.Visible = True
        End If
    End Sub

    Private Sub PnlSearchIcon_Click(sender As Object, e As EventArgs) Handles PnlSearchIcon.Click
        TxbSearch.Focus()
    End Sub

    ''' <summary>
    ''' Builds a filter from the parenthesised workstation filter plus, for non-empty text, a prefix
    ''' match on alias, name or surname. For example, "Ma" adds (Alias LIKE 'Ma%') OR (Name LIKE
    ''' 'Ma%') OR (Surname LIKE 'Ma%'), joined with AND.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Dim NewFilter As String = "(" & WorkStationFilter & ")"
        Dim CriteriaToSearch As String = TxbSearch.Text.TrimStart(" ").TrimEnd(" ")
        If CriteriaToSearch <> String.Empty Then
            ' The typed text goes through EscapeLikeValue before it is placed inside the quoted
            ' LIKE patterns.
            Dim SafeCriteria As String = EscapeLikeValue(CriteriaToSearch)
            NewFilter &= " AND " &
                    "(" &
                        "(Alias LIKE '" & SafeCriteria & "%')" & " OR " &
                        "(Name LIKE '" & SafeCriteria & "%')" & " OR " &
                        "(Surname LIKE '" & SafeCriteria & "%')" &
                    ")"
        End If
        ' The list is rebuilt only when the filter text changes. Because Load sets the workstation
        ' filter without parentheses, the first search differs even with an empty box and reloads
        ' once.
        If NewFilter <> OperatorsBindingSource.Filter Then
            OperatorsBindingSource.Filter = NewFilter
            LoadOperators()
        End If
        If TxbSearch.Text <> String.Empty Then TxbSearch.Focus()
    End Sub

    ''' <summary>
    ''' Clearing the search box restores the workstation-only filter at once, without the search
    ''' button.
    ''' </summary>
    Private Sub TxbSearch_TextChanged(sender As Object, e As EventArgs) Handles TxbSearch.TextChanged
        If TxbSearch.Text = String.Empty Then
            Dim NewFilter As String = "(" & WorkStationFilter & ")"
            If NewFilter <> OperatorsBindingSource.Filter Then
                OperatorsBindingSource.Filter = NewFilter
                LoadOperators()
            End If
        End If
    End Sub

    Private Sub TxbSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxbSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Moving the active control to the button takes focus from the box and runs its Leave
            ' handlers before the search. The search then refocuses the box if it holds text.
            Me.ActiveControl = BtnSearch
            BtnSearch_Click(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' DefaultDirection is always True, so each test reduces to checking which button sent the
    ''' click; the tile button falls to Tile.
    ''' </summary>
    Private Sub BtnView_Click(sender As Object, e As EventArgs) Handles BtnViewLarge.Click, BtnViewSmall.Click, BtnViewDetails.Click, BtnViewList.Click, BtnViewTile.Click
        Dim DefaultDirection As Boolean = True
        If DefaultDirection = (sender Is BtnViewLarge) Then
            ListViewOperators.View = View.LargeIcon
        ElseIf DefaultDirection = (sender Is BtnViewSmall) Then
            ListViewOperators.View = View.SmallIcon
        ElseIf DefaultDirection = (sender Is BtnViewDetails) Then
            ListViewOperators.View = View.Details
        ElseIf DefaultDirection = (sender Is BtnViewList) Then
            ListViewOperators.View = View.List
        Else
            ListViewOperators.View = View.Tile
        End If
    End Sub

    ''' <summary>
    ''' Opens the operator editor modally while this form is fully transparent. After an OK it
    ''' clears the search, returns to the list pane and reloads the operators; opacity is restored
    ''' in every case.
    ''' </summary>
    Private Sub BtnModify_Click(sender As Object, e As EventArgs) Handles BtnModify.Click
        Dim ModifyFunctions As New FormOperators
        Me.Opacity = 0
        ModifyFunctions.ShowDialog()
        If ModifyFunctions.DialogResult = DialogResult.OK Then
            ' Clearing the text fires TxbSearch_TextChanged, which may reload with the base filter
            ' before the explicit reload below.
            TxbSearch.Text = String.Empty
            For I As Int32 = 0 To ListViewOperators.Items.Count - 1
                ListViewOperators.Items(I).Selected = False
            Next
            TlpOperators.ColumnStyles(0).Width = 100
            TlpOperators.ColumnStyles(1).Width = 0
            PnlOperatorList.Visible = True
            PnlOperatorCurrent.Visible = False
            ListViewOperators.Enabled = True
            LblError.Visible = False
            LoadOperators()
        End If
        Me.Opacity = 1
    End Sub

    ''' <summary>
    ''' Runs only when the main form has no workstation. If any rows have a WorkStation matching the
    ''' computer name, the computer name becomes the workstation; otherwise the fixed default name
    ''' is used. The main form then reloads its transactions.
    ''' </summary>
    Private Sub CheckExistsOperatorsFromPreviousInstallation()
        If fMain.Workstation = String.Empty Then
            Dim WorkStation As String = "Postazione 1"
            Dim Filter As String = "WorkStation" & " LIKE " & "'" & My.Computer.Name & "'"
            ' Load replaces this filter with the workstation filter right after this method
            ' returns.
            OperatorsBindingSource.Filter = Filter
            OperatorsTableAdapter.Fill(DataSetMain.Operators)
            If OperatorsBindingSource.Count > 0 Then WorkStation = My.Computer.Name
            fMain.Workstation = WorkStation
            fMain.FillTransactions()
        End If
    End Sub

End Class
