Imports System.Drawing.Imaging
Imports System.IO

''' <summary>
''' Product add/modify dialog opened by FormProducts. The caller fills the fields, the category
''' completion list, the storage mode items, CustomerId/SupplierId with their texts, PrintFormat
''' with its file name and ImageProduct, and reads them all back when the result is OK.
''' </summary>
Public Class FormProduct

    Private Sub TextApplication_Enter(sender As Object, e As EventArgs) _
         Handles TxbCode.Enter, TxbName.Enter, TxbBarcode.Enter, TxbCategory.Enter, TxbDescriptions.Enter,
                 NumPmu.Enter, NumStockWgt.Enter, NumStockPcs.Enter
        ' TxbCustomer, TxbSupplier and TxbPrintFormat are read-only and are left out.
        KeyboardManager.OpenVirtualKeyboard()
    End Sub

    Private Sub TextApplication_Leave(sender As Object, e As EventArgs) _
         Handles TxbCode.Leave, TxbName.Leave, TxbBarcode.Leave, TxbCategory.Leave, TxbDescriptions.Leave,
                 NumPmu.Leave, NumStockWgt.Leave, NumStockPcs.Leave
        KeyboardManager.CloseVirtualKeyboard()
    End Sub

#Region "Proprietà"
    Private idCustomer As Integer
    ''' <summary>ID of the linked customer, 0 for none.</summary>
    Property CustomerId As Integer
        Get
            Return idCustomer
        End Get
        Set(value As Integer)
            idCustomer = value
        End Set
    End Property

    Private idSupplier As Integer
    ''' <summary>ID of the linked supplier, 0 for none.</summary>
    Property SupplierId As Integer
        Get
            Return idSupplier
        End Get
        Set(value As Integer)
            idSupplier = value
        End Set
    End Property

    Private printFormatFile As String = String.Empty
    ''' <summary>Full path of the label format file, empty for none.</summary>
    Property PrintFormat As String
        Get
            Return printFormatFile
        End Get
        Set(value As String)
            printFormatFile = value
        End Set
    End Property

    Private productImage As Image
    ''' <summary>
    ''' Picture of the product, Nothing for none. Without a picture the box shows the default
    ''' product image, which is never handed back.
    ''' </summary>
    Property ImageProduct As Image
        Get
            Return productImage
        End Get
        Set(value As Image)
            productImage = value
            If productImage IsNot Nothing Then
                PicProduct.Image = productImage
                LblRemoveImage.Visible = True
            Else
                PicProduct.Image = My.Resources.ProductDefault
                LblRemoveImage.Visible = False
            End If
        End Set
    End Property
#End Region

#Region "Dialog result"
    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        DialogResult = DialogResult.OK 'Chiude la form con pulsante OK
        ' Under Mono setting DialogResult already runs the closing check, which puts it back to None
        ' on a refusal; Close would then shut the dialog past the check.
        If DialogResult = DialogResult.OK Then Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel 'Chiude la form con pulsante Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Cancel, the X and Alt+F4 always close the form; OK closes only when the name is not blank
    ''' after trimming spaces.
    ''' </summary>
    Private Sub Form_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If TxbName.Text.TrimStart(" ").TrimEnd(" ") <> String.Empty Or Not DialogResult = DialogResult.OK Then
            'Nasconde i pannelli ed esegue il fade-out del form
            PnlData.Visible = False
            PnlBottom.Visible = False

            Do While Opacity > 0
                Opacity -= 0.01
                Refresh()
            Loop
        Else
            LblMessage.Visible = True 'Messaggio di aiuto, inserimento del campo Nome obbligatorio
            TxbName.Focus()
            TxbName.SelectAll()
            e.Cancel = True
        End If
    End Sub

    Private Sub TxbName_TextChanged(sender As Object, e As EventArgs) Handles TxbName.TextChanged
        If TxbName.Text.TrimStart(" ").TrimEnd(" ") <> String.Empty Then
            LblMessage.Visible = False
        End If
    End Sub
#End Region

#Region "Caricamento form"
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Starts invisible so Form_Shown can fade it in; the panels stay hidden until then.
        Opacity = 0
        PnlData.Visible = False
        PnlBottom.Visible = False

        UpdateSelectionButtons()

        ' In the dark theme each outer Pnl...1 panel takes the form colour and frames its inner
        ' Pnl...2 panel.
        If FormMain.DarkColors Then
            BackColor = Color.DodgerBlue

            PnlMain.BackColor = Color.FromArgb(40, 40, 40)
            Dim panel2 As Color = Color.FromArgb(50, 50, 50)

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

            PnlSeparator.BackColor = Color.FromArgb(60, 60, 60)

            PnlCode1.BackColor = BackColor : PnlCode2.BackColor = panel2 : TxbCode.BackColor = panel2
            PnlName1.BackColor = BackColor : PnlName2.BackColor = panel2 : TxbName.BackColor = panel2
            PnlBarcode1.BackColor = BackColor : PnlBarcode2.BackColor = panel2 : TxbBarcode.BackColor = panel2
            PnlCategory1.BackColor = BackColor : PnlCategory2.BackColor = panel2 : TxbCategory.BackColor = panel2
            PnlDescriptions1.BackColor = BackColor : PnlDescriptions2.BackColor = panel2 : TxbDescriptions.BackColor = panel2
            PnlPmu1.BackColor = BackColor : PnlPmu2.BackColor = panel2 : NumPmu.BackColor = panel2
            PnlStockWgt1.BackColor = BackColor : PnlStockWgt2.BackColor = panel2 : NumStockWgt.BackColor = panel2
            PnlStockPcs1.BackColor = BackColor : PnlStockPcs2.BackColor = panel2 : NumStockPcs.BackColor = panel2
            PnlCustomer1.BackColor = BackColor : PnlCustomer2.BackColor = panel2 : TxbCustomer.BackColor = panel2
            PnlSupplier1.BackColor = BackColor : PnlSupplier2.BackColor = panel2 : TxbSupplier.BackColor = panel2
            PnlPrintFormat1.BackColor = BackColor : PnlPrintFormat2.BackColor = panel2 : TxbPrintFormat.BackColor = panel2
            CmbStorageMode.BackColor = panel2
            PicProduct.BackColor = panel2

            ' The selection buttons show as flat areas framed in the form colour.
            For Each btn As Button In New Button() {BtnCustomer, BtnSupplier, BtnPrintFormat}
                btn.BackColor = PnlMain.BackColor
                btn.FlatAppearance.BorderColor = BackColor
            Next
        End If
    End Sub

    Private Sub Form_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Do While Opacity < 1
            Opacity += 0.01 ' Effetto progressivo di fade-in della form
            Refresh()
        Loop

        PnlData.Visible = True
        PnlBottom.Visible = True
        TxbCode.Focus()
    End Sub

    Private Sub DockButton_MouseDown(sender As Object, e As EventArgs) Handles BtnOk.MouseEnter, BtnCancel.MouseEnter
        If sender Is BtnOk Then LblOk.Visible = True Else LblCancel.Visible = True
        Dim button As Button = DirectCast(sender, Button)
        ' Hovering grows the button to 65 pixels high and leaving shrinks it back to 50.
        Do While button.Height < 65
            button.Height += 1
            button.Width += 1
            button.Refresh()
        Loop
    End Sub

    Private Sub DockButton_MouseLeave(sender As Object, e As EventArgs) Handles BtnOk.MouseLeave, BtnCancel.MouseLeave
        If sender Is BtnOk Then LblOk.Visible = False Else LblCancel.Visible = False
        Dim button As Button = DirectCast(sender, Button)
        Do While button.Height > 50
            button.Height -= 1
            button.Width -= 1
            button.Refresh()
        Loop
    End Sub
#End Region

#Region "Cliente, fornitore, formato stampa"
    ''' <summary>
    ''' Each selection button either picks an item or, when one is set, clears it.
    ''' </summary>
    Private Sub UpdateSelectionButtons()
        If idCustomer = 0 Then
            BtnCustomer.Text = GlobalMessages.Translate("Seleziona cliente...")
        Else
            BtnCustomer.Text = GlobalMessages.Translate("Deseleziona cliente")
        End If
        If idSupplier = 0 Then
            BtnSupplier.Text = GlobalMessages.Translate("Seleziona fornitore...")
        Else
            BtnSupplier.Text = GlobalMessages.Translate("Deseleziona fornitore")
        End If
        If printFormatFile = String.Empty Then
            BtnPrintFormat.Text = GlobalMessages.Translate("Seleziona formato stampa...")
        Else
            BtnPrintFormat.Text = GlobalMessages.Translate("Deseleziona formato stampa")
        End If
    End Sub

    Private Sub BtnCustomer_Click(sender As Object, e As EventArgs) Handles BtnCustomer.Click
        If idCustomer = 0 Then
            Dim selectedRow As DataRowView = SelectCustomerSupplier(CUSTOMER)
            If selectedRow IsNot Nothing Then
                idCustomer = CInt(selectedRow.Item("ID"))
                TxbCustomer.Text = CustomerText(selectedRow)
            End If
        Else
            idCustomer = 0
            TxbCustomer.Text = GlobalMessages.Translate("<nessuno>")
        End If
        UpdateSelectionButtons()
    End Sub

    Private Sub BtnSupplier_Click(sender As Object, e As EventArgs) Handles BtnSupplier.Click
        If idSupplier = 0 Then
            Dim selectedRow As DataRowView = SelectCustomerSupplier(SUPPLIER)
            If selectedRow IsNot Nothing Then
                idSupplier = CInt(selectedRow.Item("ID"))
                TxbSupplier.Text = CustomerText(selectedRow)
            End If
        Else
            idSupplier = 0
            TxbSupplier.Text = GlobalMessages.Translate("<nessuno>")
        End If
        UpdateSelectionButtons()
    End Sub

    ''' <summary>
    ''' Opens the customer/supplier archive in selection mode on the given archive only, without
    ''' the free-text entry, and returns the chosen row or Nothing.
    ''' </summary>
    Private Function SelectCustomerSupplier(archive As Integer) As DataRowView
        Dim formCustomers As New FormCustomers With {
            .OpenInSelectionMode = True,
            .Size = New Size(800, 550)
        }
        formCustomers.ShowOnly(archive)
        formCustomers.LblDescrTemporaryItem.Visible = False
        formCustomers.PnlTemporaryItem.Visible = False

        ' As in FormPackage: the picker grows from 800x550 in steps of 100x50 while it stays
        ' within FormMain less 100 by 50 (at most 1100x850).
        Dim dimResize As Size = New Size(1100, 850)
        With FormMain
            If dimResize.Width + 100 > .Width Then dimResize.Width = .Width - 100
            If dimResize.Height + 50 > .Height Then dimResize.Height = .Height - 50
        End With
        Do While formCustomers.Width + 100 < dimResize.Width And formCustomers.Height + 50 < dimResize.Height
            formCustomers.Width += 100
            formCustomers.Height += 50
        Loop

        formCustomers.ShowDialog()

        If formCustomers.DialogResult = DialogResult.OK AndAlso formCustomers.CurrentBindingSource.Position >= 0 Then
            Return CType(formCustomers.CurrentBindingSource.Current, DataRowView)
        End If
        Return Nothing
    End Function

    ''' <summary>Name followed by the city when one is set, as FormProducts shows it.</summary>
    Private Function CustomerText(row As DataRowView) As String
        Dim text As String = row.Item("Name").ToString
        Dim city As String = row.Item("City").ToString
        If city <> String.Empty Then text &= " " & city
        Return text
    End Function

    Private Sub BtnPrintFormat_Click(sender As Object, e As EventArgs) Handles BtnPrintFormat.Click
        If printFormatFile = String.Empty Then
            ' The label formats live in the printer formats folder of the settings, as for the
            ' format chosen in FormMain.
            OpenFilePrintFormat.Filter = GlobalMessages.Translate("Formato stampa personalizzato") & "|*.txt;*.rtf"
            OpenFilePrintFormat.InitialDirectory = My.Settings.PrinterFormatsPath
            OpenFilePrintFormat.FileName = String.Empty
            If OpenFilePrintFormat.ShowDialog() = DialogResult.OK Then
                Dim formatFile As New FileInfo(OpenFilePrintFormat.FileName)
                If formatFile.Exists Then
                    printFormatFile = formatFile.FullName
                    TxbPrintFormat.Text = formatFile.Name
                End If
            End If
        Else
            printFormatFile = String.Empty
            TxbPrintFormat.Text = GlobalMessages.Translate("<nessuno>")
        End If
        UpdateSelectionButtons()
    End Sub
#End Region

#Region "Immagine"
    Private Sub PicProduct_Click(sender As Object, e As EventArgs) Handles PicProduct.Click
        ' Filtro con le estensioni di tutti i formati immagine disponibili
        Dim filter As String = String.Empty
        For Each codec As ImageCodecInfo In ImageCodecInfo.GetImageEncoders()
            If filter <> String.Empty Then filter &= ";"
            filter &= codec.FilenameExtension.ToLower
        Next
        OpenFileImage.Filter = GlobalMessages.Translate("Tutti i file immagine") & "|" & filter & "|" &
            GlobalMessages.Translate("Tutti i file") & "|*.*"

        ' Reopens in the folder of the last chosen file; the first time in My Pictures.
        If OpenFileImage.FileName = String.Empty Then
            OpenFileImage.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
        Else
            Dim path As New FileInfo(OpenFileImage.FileName)
            OpenFileImage.InitialDirectory = path.Directory.FullName
            OpenFileImage.FileName = path.Name
        End If

        If OpenFileImage.ShowDialog() = DialogResult.OK Then
            Try
                ' The copy no longer depends on the file, which is closed at once.
                Using imageStream As New FileStream(OpenFileImage.FileName, FileMode.Open, FileAccess.Read)
                    Using fileImage As New Bitmap(imageStream)
                        ImageProduct = New Bitmap(fileImage)
                    End Using
                End Using
            Catch ex As Exception
                ' Not a loadable image: the current picture stays.
            End Try
        End If
    End Sub

    Private Sub LblRemoveImage_Click(sender As Object, e As EventArgs) Handles LblRemoveImage.Click
        ImageProduct = Nothing
    End Sub
#End Region

End Class
