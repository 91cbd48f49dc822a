' Adds behaviour to the main window: dragging and sizing the borderless window, showing weights,
' handling the touch buttons, choosing the operator, and starting and stopping the scale
' connections. WriteValue turns a raw value into a compact number, then shows it either as digit
' images in TlpNet or as plain text with a unit label in the smaller panels. The members share
' form fields such as mousePoint, prevNet, umNet, currentSeparator and currentOperator.
' StartConnection must run before values are shown, because it sets currentSeparator, attaches the
' port handlers and only then starts TimerApplication. StopConnection undoes those steps in
' reverse order.
Imports System.Globalization.CultureInfo
Imports System.Globalization.NumberFormatInfo
Imports System.Threading
Imports System.Linq
Imports System.IO.Ports
Imports System.Drawing.Printing

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

#Region "First code"

    ''' <summary>
    ''' One handler serves all three window buttons and tells them apart by object identity.
    ''' Maximize switches between Normal and Maximized and changes the button text to match the new
    ''' state.
    ''' </summary>
    Private Sub ControlButton_Click(sender As Object, e As EventArgs) Handles BtnClose.Click, BtnMaximize.Click, BtnMinimize.Click

        Select Case True
            Case sender Is BtnClose
                Me.Close()
            Case sender Is BtnMinimize
                Me.WindowState = FormWindowState.Minimized
            Case sender Is BtnMaximize
                If Me.WindowState = FormWindowState.Maximized Then
                    Me.WindowState = FormWindowState.Normal
                    BtnMaximize.Text = "1"
                Else
                    Me.WindowState = FormWindowState.Maximized
                    BtnMaximize.Text = "2"
                End If
        End Select

    End Sub
    ''' <summary>
    ''' The click offset is stored negated, so that adding it to the cursor's screen position later
    ''' gives the form's top-left corner directly.
    ''' </summary>
    Private Sub TitleBar_MouseDown(sender As Object, e As MouseEventArgs) Handles IconBar.MouseDown, TitleBar.MouseDown

        'save mouse click position inside this object
        mousePoint = New Point(-e.X, -e.Y)

    End Sub
    ''' <summary>
    ''' Clearing to Point.Empty stops dragging once the cursor leaves the bar, because
    ''' TitleBar_MouseMove requires mousePoint to be set.
    ''' </summary>
    Private Sub TitleBare_MouseLeave(sender As Object, e As EventArgs) Handles TitleBar.MouseLeave, IconBar.MouseLeave
        mousePoint = Point.Empty
    End Sub
    ''' <summary>
    ''' The form is moved only while it is in Normal state and the left button is held after a press
    ''' on the bar. Example: a press at (10,5) inside TitleBar with Left 40, and the cursor at
    ''' screen (500,300), places the form at (450,295).
    ''' </summary>
    Private Sub TitleBar_MouseMove(sender As Object, e As MouseEventArgs) Handles TitleBar.MouseMove, IconBar.MouseMove

        If Me.WindowState = FormWindowState.Normal And
        e.Button = Windows.Forms.MouseButtons.Left And
        mousePoint <> Point.Empty Then

            Dim myPosition As Point = Control.MousePosition
            If sender Is TitleBar Then
                ' TitleBar sits TitleBar.Left pixels inside the form, so that horizontal offset is
                ' also subtracted. IconBar needs only the click offset.
                myPosition.Offset(mousePoint.X - TitleBar.Left, mousePoint.Y)
                Me.Location = myPosition
            Else
                myPosition.Offset(mousePoint.X, mousePoint.Y)
                Me.Location = myPosition
            End If

        End If

    End Sub

#End Region

#Region "Weights Grid"
    ''' <summary>
    ''' The value is normalised to use "." and have no spaces. If it is numeric, it is shortened to
    ''' at most 8 characters by dropping decimals one at a time, while the input's decimal count is
    ''' kept where it fits. The result then goes to the panel given in tlp. A negative measureUnit
    ''' leaves the unit display as it is. Input that is not numeric is shown as the cleaned string.
    ''' </summary>
    Private Sub WriteValue(ByVal data As String, ByVal tlp As TableLayoutPanel, Optional measureUnit As Integer = -1)

        'aggiorna tlpcella con i valori numerici:
        'verifica se il valore è numerico
        Dim value As String = data.Replace(",", ".").Replace(" ", String.Empty)
        ' After this point, value uses the culture separator so that the conversion to Decimal
        ' accepts it.
        If (IsNumeric(value)) Then
            'visualizza un dato numerico
            value = value.Replace(".", currentSeparator)
            Dim valueNumeric As Decimal = CType(value, Decimal)

            'numero decimali separatore virgola
            Dim commaDecimals As Integer = 0
            'moltiplica il dato del peso in funzione dell'unità di misura
            Dim meas As Integer = 0
            ' With measureUnit 0, meas is 3, so three fewer trailing zeros are restored later.
            ' Example: "0.250" becomes 250.000, and the loop shows "250".
            If measureUnit = 0 Then
                'moltiplicato per 1000 se in grammi
                valueNumeric *= 1000
                meas = 3
            End If

            ' numero decimali iniziali indicati dal separatore virgola
            Dim commaNumberInitial As Integer = 0
            If value.Contains(currentSeparator) Then
                ' This counts the digits after the separator in the input. Example: "1.500" gives
                ' 3, and this count is the number of decimals the loop pads back to.
                commaNumberInitial = value.Length - (value.IndexOf(currentSeparator) + 1)
            End If

            'compatta al massimo il dato numerico senza troncare i decimali //
            'while: se ci sono decimali diversi da zero e troppi caratteri interi (13 max tabella 5+separatore+3)
            While True

                'sostituisce il separatore
                value = valueNumeric.ToString.Replace(currentSeparator, ".")

                ' toglie gli zeri dopo la virgola
                If value.Contains(".") Then value = value.TrimEnd("0"c)
                ' toglie l'ultimo solo punto dopo la virgola
                value = value.TrimEnd("."c)

                'verifica il numero di decimali dopo la virgola
                Dim numberDecimals As Integer = 0
                ' numberDecimals counts the decimals left after trailing zeros are trimmed. This
                ' count decides both the padding and whether another rounding pass is needed.
                If value.Contains(".") Then
                    numberDecimals = value.Length - (value.IndexOf(".") + 1)
                End If
                ' aggiunge gli zeri dopo la virgola rispetto a quelli iniziali
                ' e rispetto alle unita di misura
                For i = numberDecimals To commaNumberInitial - 1 - meas
                    ' When trimming removed every decimal, the point is added back before the
                    ' first padded zero. Example: "2.00" trims to "2" and is rebuilt as "2.00".
                    If i = 0 Then value &= "."
                    value &= "0"
                Next

                ' break se non ci sono zeri dopo la virgola
                ' se i caratteri > di 8 e sono zeri dopo la virgola termina, altrimenti i decimali sono > di 0 deve togliere una cifra
                If Not (value.Length > 8 And numberDecimals > 0) Then Exit While
                ' Each pass rounds away one decimal and lowers the target padding by one, so the
                ' loop ends. Example: "12.3456789" becomes 12.345679, then 12.34568, which is 8
                ' characters long and ends the loop.
                valueNumeric = Math.Round(valueNumeric, numberDecimals - 1)
                commaNumberInitial -= 1
            End While

            'solo la prima volta vuoto diventa zero
            If value = String.Empty Then value = "0"


        End If

        'aggiorna tlpcella con i valori numerici:
        If tlp Is TlpNet Then

            'valore numerico lunghezza del pannello
            Dim numberColumnTlp As Integer = tlp.ColumnCount
            'valore numerico completo di padding left
            Dim numericPt As String = value.PadLeft(numberColumnTlp)
            ' verifica l'unita di misura ed aggiorna sempre i dati meno significativi size.Height / 8
            If Not measureUnit < 0 And Not umNet = measureUnit Then
                ' umNet caches the unit that is shown, so the unit image is replaced only when the
                ' unit changes.
                umNet = measureUnit
                Select Case measureUnit
                    Case UM.GR
                        PicUnitMeasure.Image = My.Resources.Blue_GR
                    Case UM.KG
                        PicUnitMeasure.Image = My.Resources.Blue_KG
                    Case UM.PCS
                        PicUnitMeasure.Image = My.Resources.Blue_PCS
                End Select
            End If

            ' prevNet holds the last padded string, so an unchanged reading skips rebuilding every
            ' digit cell.
            If Not (prevNet = numericPt) Then
                prevNet = numericPt

                ' verifica se l'intero e composto  da zeri iniziali
                Dim zeroLeft As Boolean = True
                ' zeroLeft stays True only when the value has no decimal point. In that case
                ' column 0 is narrowed to 4 instead of 13.
                If numericPt.Contains(".") Then zeroLeft = False
                ' Columns are filled from right to left: with i from 1 to ColumnCount, the column
                ' is ColumnCount-i. Any character not matched below keeps the Blue_MN image.
                For i = 1 To numberColumnTlp
                    'trova il carattere da visualizzare
                    Dim catchUp As Boolean = False
                    Dim imageKey As Image = My.Resources.Blue_MN
                    Select Case numericPt.Substring(numberColumnTlp - i, 1)
                        Case "."
                            ' punto decimale
                            catchUp = True
                            imageKey = My.Resources.Blue_DT
                        Case ","
                            catchUp = True
                            imageKey = My.Resources.Blue_DT
                        Case "0"
                            imageKey = My.Resources.Blue_0
                        Case "1"
                            imageKey = My.Resources.Blue_1
                        Case "2"
                            imageKey = My.Resources.Blue_2
                        Case "3"
                            imageKey = My.Resources.Blue_3
                        Case "4"
                            imageKey = My.Resources.Blue_4
                        Case "5"
                            imageKey = My.Resources.Blue_5
                        Case "6"
                            imageKey = My.Resources.Blue_6
                        Case "7"
                            imageKey = My.Resources.Blue_7
                        Case "8"
                            imageKey = My.Resources.Blue_8
                        Case "9"
                            imageKey = My.Resources.Blue_9
                        Case " "
                            imageKey = My.Resources.Blue_SP
                    End Select

                    'prepara immagine
                    If catchUp Then
                        ' Separator columns are narrow (width 4), and digit or space columns are
                        ' 13 wide.
                        tlp.ColumnStyles(numberColumnTlp - i).Width = 4
                    Else
                        If zeroLeft And numberColumnTlp - i = 0 Then
                            tlp.ColumnStyles(0).Width = 4
                        Else
                            tlp.ColumnStyles(numberColumnTlp - i).Width = 13
                        End If
                    End If

                    'visualizza immagine della cella 
                    Try
                        ' Errors are ignored, so a cell without a PictureBox is simply skipped.
                        CType(tlp.GetControlFromPosition(numberColumnTlp - i, 0), PictureBox).Image = imageKey
                    Catch
                    End Try

                Next

            End If
        ElseIf tlp Is TlpSmallNet Then
            'aggiorna unita di misura
            If Not measureUnit < 0 Then
                Select Case measureUnit
                    Case UM.GR
                        LblUmNet.Text = " g"
                    Case UM.KG
                        LblUmNet.Text = "kg"
                    Case UM.PCS
                        LblUmNet.Text = "PCS"
                End Select
            End If
            ' The smaller panels show the formatted text directly. Their unit label is updated
            ' only when a unit is passed.
            LblNet.Text = value
        ElseIf tlp Is TlpTare Then
            'aggiorna unita di misura

            If Not measureUnit < 0 Then
                Select Case measureUnit
                    Case UM.GR
                        LblUmTare.Text = " g"
                    Case UM.KG
                        LblUmTare.Text = "kg"
                    Case UM.PCS
                        LblUmTare.Text = "PCS"
                End Select
            End If
            LblTare.Text = value
        ElseIf tlp Is TlpPmu Then
            'aggiorna unita di misura
            If Not measureUnit < 0 Then
                Select Case measureUnit
                    Case UM.GR
                        LblUmPmu.Text = " g"
                    Case UM.KG
                        LblUmPmu.Text = "kg"
                    Case UM.PCS
                        LblUmPmu.Text = "PCS"
                End Select
            End If
            LblPmu.Text = value
        End If

    End Sub
    ''' <summary>
    ''' Header clicks have RowIndex -1 and are ignored, so only data rows open the transaction.
    ''' </summary>
    Private Sub DataGridWeights_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridWeights.CellDoubleClick
        If e.RowIndex >= 0 Then ShowTransaction(DataGridWeights)
    End Sub
    Private Sub BtnStore_Click(sender As Object, e As EventArgs) Handles BtnStore.Click, BtnStoreManual.Click
        ' The clicked button is passed as the source, so ShowTransaction receives whichever of the
        ' two store buttons was used.
        ShowTransaction(sender)
    End Sub
    Private Sub DataGridWeights_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridWeights.CellMouseEnter

        ' Details are shown only while the cursor is over the info column. Errors are ignored,
        ' which also covers header rows with index -1.
        If e.ColumnIndex = ColumnInfo.Index Then
            Try
                ShowDetails(e.RowIndex)
            Catch
            End Try
        End If

    End Sub
    Private Sub DataGridWeights_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridWeights.CellMouseLeave
        If e.ColumnIndex = ColumnInfo.Index Then
            Try
                HideDetails(e.RowIndex)
            Catch
            End Try
        End If
    End Sub
    ''' <summary>
    ''' This keeps the current row highlighted whenever there are rows. A missing CurrentRow raises
    ''' an exception, which is ignored.
    ''' </summary>
    Private Sub DataGridWeights_CurrentCellChanged(sender As Object, e As EventArgs) Handles DataGridWeights.CurrentCellChanged
        Try
            If (TransactionsBindingSource.Count > 0) Then
                If Not DataGridWeights.CurrentRow.Selected Then DataGridWeights.CurrentRow.Selected = True
            End If
        Catch
        End Try
    End Sub

#End Region

#Region "Touch Controls"

    ''' <summary>
    ''' The setter picks a background, border and text palette and then applies it to each themed
    ''' control. ProductNotSelected overrides the product label colour with the border colour.
    ''' </summary>
    Public Property DarkColors As Boolean
        Get
            Return darkStyle
        End Get
        Set(isDark As Boolean)
            ' TlpMain is hidden during the many colour changes and shown again at the end, so the
            ' layout is repainted once and not after each step.
            TlpMain.Visible = False
            TlpMain.Refresh()
            darkStyle = isDark
            If darkStyle Then
                currentBackColor = Color.FromArgb(40, 40, 40)
                currentBorderColor = Color.FromArgb(60, 60, 60)
                LblDateTime.ForeColor = Color.FromArgb(90, 90, 90)
                LblProduct.ForeColor = Color.DarkSlateGray
                BtnProduct.ForeColor = Color.WhiteSmoke
            Else
                currentBackColor = Color.White
                currentBorderColor = Color.LightGray
                LblDateTime.ForeColor = Color.Gainsboro
                LblProduct.ForeColor = Color.CadetBlue
                BtnProduct.ForeColor = Color.FromArgb(40, 40, 40)
            End If
            If ProductNotSelected Then LblProduct.ForeColor = currentBorderColor

            BackColor = currentBackColor
            LblButton1.BackColor = currentBackColor
            LblButton2.BackColor = currentBackColor
            LblButton3.BackColor = currentBackColor
            LblButton4.BackColor = currentBackColor
            LblButton5.BackColor = currentBackColor
            LblButton6.BackColor = currentBackColor
            LblButton7.BackColor = currentBackColor
            LblButton8.BackColor = currentBackColor
            PnlSeparatorMiddle.BackColor = currentBorderColor
            PnlSeparatorBottom.BackColor = currentBorderColor
            PnlSeparatorWeight.BackColor = currentBorderColor
            PnlSeparatorGrid.BackColor = currentBorderColor
            PnlSeparator1.BackColor = currentBorderColor
            DataGridWeights.GridColor = currentBorderColor
            DataGridWeights.BackgroundColor = currentBackColor
            DataGridWeights.DefaultCellStyle.BackColor = currentBackColor
            DataGridWeights.RowHeadersDefaultCellStyle.BackColor = currentBackColor
            DataGridWeights.ColumnHeadersDefaultCellStyle.BackColor = currentBackColor
            TxbSearch.BackColor = currentBackColor
            PnlSearch1.BackColor = currentBackColor
            PnlStorageMode.ForeColor = currentBackColor
            PnlTargetBackground.BackColor = currentBackColor
            LblTarget.ForeColor = currentBackColor
            LblMinBar.ForeColor = currentBackColor

            TlpMain.Visible = True
            TlpMain.Refresh()
        End Set
    End Property

    ''' <summary>
    ''' The message panel is hidden while its image and text change, then shown again. Errors are
    ''' ignored so that showing a message never throws.
    ''' </summary>
    Private Sub ShowMessage(ByVal message As String, Optional errorMessage As Boolean = False, Optional timeout As Integer = 3000, Optional playBeep As Boolean = False)

        Try
            TlpMessage.Visible = False
            If errorMessage Then
                PnlMessage.BackgroundImage = My.Resources.MessageError
            Else
                PnlMessage.BackgroundImage = My.Resources.MessageConfirm
            End If
            LblMessage.Text = message
            ' The timeout in milliseconds becomes a count of timer ticks. Example: 3000 ms with a
            ' 250 ms interval gives 12 ticks.
            timeoutMessage = CType(timeout / TimerApplication.Interval, Integer)
            TlpMessage.Visible = True

            If playBeep Then Beep()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Both a change of position and a change to the list refresh the weight list, so it follows
    ''' navigation and data edits alike.
    ''' </summary>
    Private Sub TransactionsBindingSource_CurrentChanged(sender As Object, e As EventArgs) Handles TransactionsBindingSource.CurrentChanged
        UpdateWeightList()
    End Sub

    Private Sub TransactionsBindingSource_ListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles TransactionsBindingSource.ListChanged
        UpdateWeightList()
    End Sub

    Private Sub BtnNext_Click(sender As Object, e As EventArgs) Handles BtnNext.Click
        MoveNextWeight()
    End Sub

    Private Sub BtnBack_Click(sender As Object, e As EventArgs) Handles BtnBack.Click
        MoveBackWeight()
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        FillTransactions()
    End Sub

    ''' <summary>
    ''' Deleting takes two steps: this shows the confirmation panel, and BtnConfirmDelete_Click
    ''' performs the delete.
    ''' </summary>
    Private Sub BtnDeleteWeight_Click(sender As Object, e As EventArgs) Handles BtnDeleteWeight.Click
        PnlConfirmDelete.Visible = True
    End Sub
    Private Sub BtnDeleteWeight_Leave(sender As Object, e As EventArgs) Handles BtnDeleteWeight.Leave
        ' The panel stays visible only if focus moved to the confirm button. Any other focus
        ' change cancels the delete.
        If Me.ActiveControl IsNot BtnConfirmDelete Then PnlConfirmDelete.Visible = False
    End Sub
    Private Sub BtnConfirmDelete_Click(sender As Object, e As EventArgs) Handles BtnConfirmDelete.Click
        ' Position is -1 when the binding source is empty, so no row ID is read then. The ID comes
        ' from the "ID" column of the current DataRowView.
        If TransactionsBindingSource.Position >= 0 Then
            Dim Id As Integer = CType(CType(TransactionsBindingSource.Current, DataRowView)("ID"), Integer)

            DeleteInputWeight(Id)
        End If
        PnlConfirmDelete.Visible = False
    End Sub
    Private Sub TxbSearch_Enter(sender As Object, e As EventArgs) Handles TxbSearch.Enter
        PnlSearchIcon.Visible = False
    End Sub
    Private Sub TxbSearch_Leave(sender As Object, e As EventArgs) Handles TxbSearch.Leave
        ' The search icon comes back only when the box is left empty, so it never covers typed
        ' text.
        If TxbSearch.Text = String.Empty Then PnlSearchIcon.Visible = True
    End Sub
    Private Sub PnlSearchIcon_Click(sender As Object, e As EventArgs) Handles PnlSearchIcon.Click
        TxbSearch.Focus()
    End Sub
    Private Sub TxbSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxbSearch.KeyDown
        ' Marking Enter as handled stops further key processing, and the typed text is passed to
        ' the search.
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            SearchInputWeight(TxbSearch.Text)
        End If
    End Sub
    ''' <summary>
    ''' LblTargetBack mirrors LblTarget's text, and the next handler keeps LblTarget 2 pixels to its
    ''' left, so the two labels stay paired.
    ''' </summary>
    Private Sub LblTarget_TextChanged(sender As Object, e As EventArgs) Handles LblTarget.TextChanged
        LblTargetBack.Text = LblTarget.Text
    End Sub

    Private Sub LblTargetBack_LocationChanged(sender As Object, e As EventArgs) Handles LblTargetBack.LocationChanged
        LblTarget.Left = LblTargetBack.Left - 2
    End Sub

    Private Sub BtnPrintWeight_Click(sender As Object, e As EventArgs) Handles BtnPrintWeight.Click

        ' The current binding position is passed as is, which is -1 when the list is empty.
        PrintLabel(TransactionsBindingSource.Position, Nothing)

    End Sub
    Private Sub BtnLed_Click(sender As Object, e As EventArgs) Handles BtnLedRed.Click, BtnLedYellow.Click, BtnLedGreen.Click

        ' Green maps to 1, yellow to 2 and red to 0. The value 3 applies only if the sender
        ' matches none of them. The colour is sent for currentScale.
        Dim led As Integer = 3

        If sender Is BtnLedGreen Then
            led = 1
        ElseIf sender Is BtnLedYellow Then
            led = 2
        ElseIf sender Is BtnLedRed Then
            led = 0
        End If

        SetLedColor(currentScale, led)
    End Sub

    Private Sub BtnOperator_Click(sender As Object, e As EventArgs) Handles BtnOperator.Click

        SelectOperator()

    End Sub
    ''' <summary>
    ''' This disables the operator button, the button panels 3 to 7, the store button and the
    ''' navigator. Nothing in this code enables them again.
    ''' </summary>
    Private Sub DisableControls()
        BtnOperator.Enabled = False
        PnlButton3.Enabled = False
        PnlButton4.Enabled = False
        PnlButton5.Enabled = False
        PnlButton6.Enabled = False
        PnlButton7.Enabled = False
        BtnStore.Enabled = False
        TlpNavigator.Enabled = False
    End Sub
    Private Sub LblProduct_Click(sender As Object, e As EventArgs) Handles LblProduct.Click, LblDescriptions.Click

        SelectProduct()

    End Sub
    ''' <summary>
    ''' The same button either selects a product or, when one is already selected, deselects it.
    ''' </summary>
    Private Sub BtnProduct_Click(sender As Object, e As EventArgs) Handles BtnProduct.Click

        If ProductNotSelected Then
            SelectProduct()
        Else
            DeselectProduct()
        End If

    End Sub
    Private Sub BtnSelectJobs_Click(sender As Object, e As EventArgs) Handles BtnPackage.Click, BtnNewJob.Click, BtnOpenJob.Click, BtnDdt.Click, BtnCustomer.Click, BtnBatch.Click

        Select Case True
            Case sender Is BtnNewJob
                SelectJob(True)
            Case sender Is BtnOpenJob
                SelectJob(False)
            Case sender Is BtnDdt
                SelectDdt()
            Case sender Is BtnBatch
                SelectBatch()
            Case sender Is BtnPackage
                SelectPackage()
            Case sender Is BtnCustomer
                SelectCustomer()
        End Select

    End Sub
    Private Sub BtnDeselectJobs_Click(sender As Object, e As EventArgs) Handles BtnDeselectSupplier.Click, BtnDeselectCustomer.Click, BtnDeselectJob.Click, BtnDeselectDdt.Click, BtnDeselectBatch.Click, BtnDeselectPackage.Click


        ' Clearing the order also reapplies the transaction filter. Clearing the ddt or the batch
        ' only updates the job controls.
        Select Case True
            Case sender Is BtnDeselectJob
                lastOrder = String.Empty
                SetTransactionsFilter()
                UpdateJobControls()
            Case sender Is BtnDeselectDdt
                lastDdt = String.Empty
                UpdateJobControls()
            Case sender Is BtnDeselectBatch
                lastBatch = String.Empty
                UpdateJobControls()
            Case sender Is BtnDeselectPackage
                DeselectPackage()
            Case sender Is BtnDeselectCustomer
                DeselectCustomer()
            Case sender Is BtnDeselectSupplier
                DeselectSupplier()
        End Select

    End Sub

    ''' <summary>
    ''' While a product is selected, hovering shows the deselect image. A product without a logo
    ''' also has its background cleared. MouseLeave restores both through UpdateProductControls.
    ''' </summary>
    Private Sub BtnProduct_MouseEnter(sender As Object, e As EventArgs) Handles BtnProduct.MouseEnter
        If Not ProductNotSelected Then
            ' Cambia il background mostrando l'immagine del pulsante deseleziona
            If lastProduct.logo Is Nothing Then
                BtnProduct.BackgroundImage = Nothing
            End If
            BtnProduct.Image = My.Resources.ProductDeselect
        End If

    End Sub
    Private Sub BtnProduct_MouseLeave(sender As Object, e As EventArgs) Handles BtnProduct.MouseLeave
        UpdateProductControls()
    End Sub

    Private Sub BtnJob_MouseEnter(sender As Object, e As EventArgs) Handles BtnPackage.MouseEnter, BtnNewJob.MouseEnter, BtnOpenJob.MouseEnter, BtnDdt.MouseEnter, BtnCustomer.MouseEnter, BtnBatch.MouseEnter

        ' Each job button maps to its own header label, and the same mapping is repeated in
        ' BtnJob_MouseLeave.
        Dim headLabel As Label = Nothing
        Select Case True
            Case sender Is BtnNewJob
                headLabel = LblHeadNewJob
            Case sender Is BtnOpenJob
                headLabel = LblHeadOpenJob
            Case sender Is BtnDdt
                headLabel = LblHeadDdt
            Case sender Is BtnPackage
                headLabel = LblHeadPackage
            Case sender Is BtnBatch
                headLabel = LblHeadBatch
            Case sender Is BtnCustomer
                headLabel = LblHeadCustomer
        End Select

        If Not headLabel Is Nothing Then
            Dim jobButton As Button = CType(sender, Button)
            ' The label is centred over the button in TlpJob coordinates and clamped at -4.
            ' Example: button Left 100, Width 80, label Width 60 and TlpJob.Left 10 give Left 120.
            headLabel.Left = CType(jobButton.Left + jobButton.Width / 2 - headLabel.Width / 2 + TlpJob.Left, Integer)
            If headLabel.Left < -4 Then headLabel.Left = -4
            headLabel.Visible = True
        End If

    End Sub
    Private Sub BtnJob_MouseLeave(sender As Object, e As EventArgs) Handles BtnPackage.MouseLeave, BtnNewJob.MouseLeave, BtnOpenJob.MouseLeave, BtnDdt.MouseLeave, BtnCustomer.MouseLeave, BtnBatch.MouseLeave
        Dim headLabel As Label = Nothing
        Select Case True
            Case sender Is BtnNewJob
                headLabel = LblHeadNewJob
            Case sender Is BtnOpenJob
                headLabel = LblHeadOpenJob
            Case sender Is BtnDdt
                headLabel = LblHeadDdt
            Case sender Is BtnPackage
                headLabel = LblHeadPackage
            Case sender Is BtnBatch
                headLabel = LblHeadBatch
            Case sender Is BtnCustomer
                headLabel = LblHeadCustomer
        End Select

        If Not headLabel Is Nothing Then
            headLabel.Visible = False
        End If

    End Sub
    Private Sub BtnPrintFormat_Click(sender As Object, e As EventArgs) Handles BtnPrintFormat.Click
        SelectPrintFormat()
    End Sub

#End Region

#Region "Operator"
    ''' <summary>
    ''' Resets the operator to a translated placeholder with the default picture, an empty password
    ''' and no admin rights. It also hides the delete button, so deleting needs a selected operator.
    ''' </summary>
    Public Sub DeselectOperator()

        'Aggiorna il pulsante operatore
        currentOperator.name = GlobalMessages.Translate("<nessuno>")
        currentOperator.picture = My.Resources.UserDefault
        currentOperator.password = String.Empty
        currentOperator.admin = False

        LblOperator.Text = currentOperator.name
        BtnOperator.BackgroundImage = currentOperator.picture

        BtnDeleteWeight.Visible = False

    End Sub
    Private Sub SelectOperator()

        ' The login form is shown over a background covering this window. Its result is read only
        ' after it returns, and it is disposed in every case.
        Dim FormNewAccount As New FormLogin()

        UtilityFunctions.OpenDialogBackground(FormNewAccount, Size, Location)

        If FormNewAccount.DialogResult = DialogResult.OK Then
            'Se è selezionato un operatore
            If FormNewAccount.ListViewOperators.SelectedItems.Count > 0 Then

                'La ricerca è stata effettuata per parametri oppure per nome utente
                Dim admin As Boolean = False
                ' Admin rights are decided by comparing LblName3's text with the translated word
                ' for administrator.
                If FormNewAccount.LblName3.Text = GlobalMessages.Translate("Amministratore") Then admin = True
                SetOperator(FormNewAccount.LblName1.Text, FormNewAccount.PicOperator.Image, FormNewAccount.TxbPassword.Text, admin)
            Else
                DeselectOperator()
            End If

        End If

        FormNewAccount.Dispose()

    End Sub

    ''' <summary>
    ''' Stores the operator, updates the operator button and shows the delete button. It is the
    ''' counterpart of DeselectOperator.
    ''' </summary>
    Public Sub SetOperator(name As String, picture As Image, password As String, admin As Boolean)

        currentOperator.name = name
        currentOperator.picture = picture
        currentOperator.password = password
        currentOperator.admin = admin

        'Aggiorna il pulsante operatore
        LblOperator.Text = currentOperator.name
        BtnOperator.BackgroundImage = currentOperator.picture

        BtnDeleteWeight.Visible = True

    End Sub

#End Region


#Region "StartConnection, StopConnection"

    ''' <summary>
    ''' Loads per-scale settings into two-slot arrays, index 0 and 1. For each slot it attaches the
    ''' same three handlers to either the serial or the network object. The timer starts only after
    ''' the handlers and the separator are set.
    ''' </summary>
    Private Sub StartConnection()

        'Imposta tipi
        remoteTransactionMode = My.Settings.RemoteTransactionMode
        numScales = My.Settings.NumScales
        numPlatforms = My.Settings.NumPlatforms

        scaleModel(0) = My.Settings.ScaleModel_1
        scaleModel(1) = My.Settings.ScaleModel_2

        scaleUm(0) = My.Settings.ScaleUm_1
        scaleUm(1) = My.Settings.ScaleUm_2

        scaleName(0) = My.Settings.ScaleName_1
        scaleName(1) = My.Settings.ScaleName_2

        scaleMinWeight(0) = My.Settings.ScaleMinWeight_1
        scaleMinWeight(1) = My.Settings.ScaleMinWeight_2

        currentScale = My.Settings.InputScaleSelected_Local

        connectionMode(0) = My.Settings.ScaleConnectionMode_1
        connectionMode(1) = My.Settings.ScaleConnectionMode_2

        ' Mode 0 selects the serial object and element 0 of the connection name setting. Any other
        ' mode selects the network object and element 1.
        If connectionMode(0) = 0 Then
            connectionName(0) = My.Settings.ScaleConnectionName_1(0)
            'Gestione porte RS232
            AddHandler serialPort1.DataReceived, AddressOf Receiving
            AddHandler serialPort1.ConnectionChange, AddressOf StatusChanging
            AddHandler serialPort1.ErrorMessage, AddressOf ErrorReceiving
        Else
            connectionName(0) = My.Settings.ScaleConnectionName_1(1)
            AddHandler networkPort1.DataReceived, AddressOf Receiving
            AddHandler networkPort1.ConnectionChange, AddressOf StatusChanging
            AddHandler networkPort1.ErrorMessage, AddressOf ErrorReceiving
        End If
        If connectionMode(1) = 0 Then
            connectionName(1) = My.Settings.ScaleConnectionName_2(0)
            'Gestione porte RS232
            AddHandler serialPort2.DataReceived, AddressOf Receiving
            AddHandler serialPort2.ConnectionChange, AddressOf StatusChanging
            AddHandler serialPort2.ErrorMessage, AddressOf ErrorReceiving
        Else
            connectionName(1) = My.Settings.ScaleConnectionName_2(1)
            AddHandler networkPort2.DataReceived, AddressOf Receiving
            AddHandler networkPort2.ConnectionChange, AddressOf StatusChanging
            AddHandler networkPort2.ErrorMessage, AddressOf ErrorReceiving
        End If

        ' Character 4 is set as the end-of-string marker on both serial objects, whatever each
        ' slot's connection mode is.
        serialPort1.EndOfString = CChar(Chr(4))
        serialPort2.EndOfString = CChar(Chr(4))

        ' currentSeparator comes from the current culture. WriteValue relies on it to parse values
        ' and to normalise them to ".".
        currentSeparator = Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator

        'Azzera lo stato della connessione
        For ct = 0 To numScales - 1
            commandStatus(ct) = 0
            connectionStatus(ct) = 0
        Next

        ' With a single scale that has two platforms, the platform selector replaces the scale
        ' panel and shows the current scale's name.
        If numScales < 2 And numPlatforms = 2 Then
            LblPlatform.Text = scaleName(currentScale)
            BtnPlatform.Visible = True
            LblPlatform.Visible = True
            TlpScale.Visible = False
        Else
            BtnPlatform.Visible = False
            LblPlatform.Visible = False
            TlpScale.Visible = True
        End If

        TimerApplication.Start()
    End Sub

    ''' <summary>
    ''' Reverses StartConnection. It stops the timer, waits, disconnects all four port objects,
    ''' waits again, and then removes the handlers from all four. Removing a handler that was never
    ''' added has no effect in VB, so the connection mode does not matter here.
    ''' </summary>
    Private Sub StopConnection()

        ' Disabilita il timer
        TimerApplication.Stop()

        'Chiude la porta se è aperta
        Dim endLoop As DateTime = Now.AddMilliseconds(200)

        ' For 200 ms the message loop keeps being processed, so pending UI events can complete
        ' before the ports close.
        Do While endLoop > Now
            Application.DoEvents()
        Loop

        ' Disconnette le porte

        connectionStatus(0) = 0
        ' Both status slots are set to 0 before disconnecting, whatever numScales is.
        connectionStatus(1) = 0
        serialPort1.Disconnect()
        serialPort2.Disconnect()
        networkPort1.Disconnect()
        networkPort2.Disconnect()

        ' A second 200 ms wait lets disconnect events be handled while the handlers are still
        ' attached.
        endLoop = Now.AddMilliseconds(200)
        Do While endLoop > Now
            Application.DoEvents()
        Loop

        ' Rimuove gli handle degli eventi
        'Gestione porte RS232
        RemoveHandler serialPort1.DataReceived, AddressOf Receiving
        RemoveHandler serialPort1.ConnectionChange, AddressOf StatusChanging
        RemoveHandler serialPort1.ErrorMessage, AddressOf ErrorReceiving
        RemoveHandler serialPort2.DataReceived, AddressOf Receiving
        RemoveHandler serialPort2.ConnectionChange, AddressOf StatusChanging
        RemoveHandler serialPort2.ErrorMessage, AddressOf ErrorReceiving

        RemoveHandler networkPort1.DataReceived, AddressOf Receiving
        RemoveHandler networkPort1.ConnectionChange, AddressOf StatusChanging
        RemoveHandler networkPort1.ErrorMessage, AddressOf ErrorReceiving
        RemoveHandler networkPort2.DataReceived, AddressOf Receiving
        RemoveHandler networkPort2.ConnectionChange, AddressOf StatusChanging
        RemoveHandler networkPort2.ErrorMessage, AddressOf ErrorReceiving

    End Sub

#End Region

End Class
