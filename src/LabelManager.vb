Imports System.Drawing.Printing

Public Class LabelManager

    Private bmpLabel As Bitmap
    Private frmPreview As Form
    Private SplitTwoCopies As Boolean

    ''' <summary>
    ''' Print a control as a label
    ''' </summary>
    ''' <param name="ctrl">Control to be printed as Label</param>
    ''' <param name="numCopies">Number of copies to Print</param>
    ''' <param name="preview">Show a preview</param>
    ''' <remarks></remarks>
    Public Sub Print(ByVal ctrl As Control, Optional ByVal numCopies As Integer = 1, Optional ByVal preview As Boolean = True)

        'Draw a bitmap
        Dim bmp As New Bitmap(ctrl.Width, ctrl.Height)
        ' Only the DPI metadata changes here, not the pixel size, so the bitmap keeps the
        ' control's pixel dimensions.
        bmp.SetResolution(300.0F, 300.0F)
        ctrl.DrawToBitmap(bmp, New Rectangle(0, 0, ctrl.Width, ctrl.Height))

        'Set the Print Document
        Dim printDoc As New PrintDocument
        AddHandler printDoc.PrintPage, AddressOf Label_PrintPage

        Dim labelSettings As New FormLabelSettings
        labelSettings.LoadPageSettings()
        If labelSettings.BlackAndWhite Then
            bmpLabel = bmp
            printDoc.DefaultPageSettings.Color = False
        Else
            bmpLabel = bmp
            printDoc.DefaultPageSettings.Color = True
        End If
        ' Copied to a field because the PrintPage handler reads and clears it. Each Print call
        ' sets it again.
        SplitTwoCopies = labelSettings.SplitTwoCopies

        'Set the Printer
        Dim AvaiblePrinters As New List(Of String)
        For Each printer As String In PrinterSettings.InstalledPrinters
            AvaiblePrinters.Add(printer)
        Next
        ' A saved printer name that is not installed is ignored, and the printer already set on
        ' the document is used.
        If AvaiblePrinters.Contains(labelSettings.Printer) Then printDoc.PrinterSettings.PrinterName = labelSettings.Printer
        printDoc.DefaultPageSettings.Landscape = labelSettings.Landscape

        'Set the Paper Size
        Dim PaperSizeLabel As New PaperSize("CUSTOM", labelSettings.LabelSize.Width, labelSettings.LabelSize.Height) With {.PaperName = "CUSTOM"}
        printDoc.DefaultPageSettings.PaperSize = PaperSizeLabel
        printDoc.DefaultPageSettings.Margins = labelSettings.LabelMargins

        'Set the number of copies
        printDoc.DocumentName = GlobalMessages.Translate("Etichetta")
        ' The copy count covers the whole document, including the second page when SplitTwoCopies
        ' is set.
        printDoc.DefaultPageSettings.PrinterSettings.Copies = numCopies

        'Display the Preview
        If preview Then
            Dim PreviewSize As Size = labelSettings.LabelSize
            ' In landscape the printable width and height swap. With 400 x 200 and margins of 10
            ' on each side, the preview is 180 x 380.
            If (printDoc.DefaultPageSettings.Landscape) Then
                PreviewSize.Width = labelSettings.LabelSize.Height
                PreviewSize.Height = labelSettings.LabelSize.Width
            End If
            PreviewSize.Width -= (labelSettings.LabelMargins.Left + labelSettings.LabelMargins.Right)
            PreviewSize.Height -= (labelSettings.LabelMargins.Top + labelSettings.LabelMargins.Bottom)
            ' ShowPreview returns once the form is shown, so printing starts while the preview is
            ' still on screen.
            ShowPreview(PreviewSize)
        End If

        'Try printing
        Try
            printDoc.Print()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'Draw the image to print on paper
    Private Sub Label_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        e.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
        e.Graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        ' The bitmap is stretched over the page minus the margins, so the control's aspect is kept
        ' only if the label size matches it.
        e.Graphics.DrawImage(bmpLabel, e.PageSettings.Margins.Left, e.PageSettings.Margins.Top, e.PageSettings.Bounds.Width - (e.PageSettings.Margins.Left + e.PageSettings.Margins.Right), e.PageSettings.Bounds.Height - (e.PageSettings.Margins.Top + e.PageSettings.Margins.Bottom))
        If Me.SplitTwoCopies Then
            ' Cleared before requesting another page, so a job stops after at most two pages.
            Me.SplitTwoCopies = False
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub

    ''' <summary>
    ''' The source bitmap is changed in place, and the same object is returned.
    ''' </summary>
    Function Grayscale(ByRef source As Bitmap) As Bitmap
        'Transform the image to Grayscale
        Dim grayscaleColor As Integer
        For h As Integer = 0 To source.Height - 1
            For w As Integer = 0 To source.Width - 1
                Dim scrColor As Color = source.GetPixel(w, h)
                ' The weights sum to 1, so the value stays in 0..255. Assigning to Integer rounds
                ' half to even: (200,100,50) gives 124.5, which becomes 124.
                grayscaleColor = scrColor.R * 0.3 + scrColor.G * 0.59 + scrColor.B * 0.11
                source.SetPixel(w, h, Color.FromArgb(grayscaleColor, grayscaleColor, grayscaleColor))
            Next
        Next
        Return source
    End Function

    Private Sub ShowPreview(ByVal labelSize As Size)
        'Draw a label on the screen

        'Set the preview form
        frmPreview = New Form With {
            .StartPosition = FormStartPosition.CenterScreen,
            .BackgroundImageLayout = ImageLayout.Stretch,
            .FormBorderStyle = FormBorderStyle.None
        }

        'Set form dimensions
        Dim formSize As Size = labelSize
        Dim ScreenInfo As Screen = Screen.FromControl(FormMain)
        ' The label image is compared with the screen in proportion, so the scaled side is the
        ' one that would reach the screen edge first.
        If bmpLabel.Height * ScreenInfo.Bounds.Width > bmpLabel.Width * ScreenInfo.Bounds.Height Then
            'portrait

            'set the height
            Dim maxHeight As Integer = (ScreenInfo.Bounds.Height / 5) * 3
            If formSize.Height > maxHeight Then
                Do While formSize.Height > maxHeight
                    formSize.Height -= 1
                Loop
            Else
                Do While formSize.Height < maxHeight
                    formSize.Height += 1
                Loop
            End If

            'set the width to keep proportion
            formSize.Width = (formSize.Height * bmpLabel.Width) / bmpLabel.Height
        Else
            'landscape

            'set the width and the height to keep proportion
            Do While formSize.Width > (ScreenInfo.Bounds.Width / 10) * 8
                ' The width shrinks until it is at most 80% of the screen width, and the height
                ' follows the bitmap aspect. A narrower label keeps its label size.
                formSize.Width -= 1
                formSize.Height = (formSize.Width * bmpLabel.Height) / bmpLabel.Width
            Loop
        End If
        frmPreview.Size = formSize

        'Set the label image
        frmPreview.BackgroundImage = bmpLabel

        'Block the form header and frame
        frmPreview.Text = String.Empty
        frmPreview.ShowInTaskbar = False
        frmPreview.ControlBox = False
        ' With no border or control box the user cannot close this form; only the timer closes it.
        frmPreview.TopMost = True

        'Show the label on screen
        frmPreview.Show()

        'Close the preview after 2 seconds
        Dim tmr As New Timer
        ' The handler closes the form stored in the timer's Tag.
        tmr.Tag = frmPreview
        AddHandler tmr.Tick, AddressOf ClosePreview
        tmr.Interval = 2000
        tmr.Start()

    End Sub

    Private Sub ClosePreview(sender As Object, e As EventArgs)
        Dim tmr As Timer = CType(sender, Timer)
        tmr.Stop()
        CType(tmr.Tag, Form).Close()
    End Sub

End Class
