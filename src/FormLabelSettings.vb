Imports System.Drawing.Printing

''' <summary>
''' Dialog that edits the label page settings. The fields hold sizes and margins in hundredths of an
''' inch, while the controls show whole millimetres, converted with the factor 3.937.
''' </summary>
Public Class FormLabelSettings


    '----------------------------------------------------------------------------------------------------------
    'FIELDS
    '----------------------------------------------------------------------------------------------------------
    Dim currentPrinter As String
    Dim pageLandscape As Boolean
    ''' <summary>
    ''' LoadPageSettings writes into this object, so after a caller sets LabelMargins it changes the
    ''' caller's Margins instance.
    ''' </summary>
    Dim pageMargins As New Printing.Margins
    Dim pageSize As Size
    Dim pageBlackAndWhite As Boolean
    Dim splitTwoCopiesPerPage As Boolean



    '----------------------------------------------------------------------------------------------------------
    'ENUM
    '----------------------------------------------------------------------------------------------------------
    Enum IMAGE_PREVIEW
        ''' <summary>
        ''' These values are indexes into ImageListPaper and must keep the order of its images 0 to
        ''' 3.
        ''' </summary>
        VERTICAL_COLOR
        HORIZONTAL_COLOR
        VERTICAL_BLACK
        HORIZONTAL_BLACK
    End Enum


    '----------------------------------------------------------------------------------------------------------
    'PROPERTIES
    '----------------------------------------------------------------------------------------------------------
    Public ReadOnly Property Printer As String
        Get
            ' Read-only: only LoadPageSettings sets it.
            Return currentPrinter
        End Get
    End Property

    Public Property Landscape As Boolean
        Get
            Return pageLandscape
        End Get
        Set(value As Boolean)
            pageLandscape = value
        End Set
    End Property

    Public Property LabelMargins As Margins
        Get
            Return pageMargins
        End Get
        Set(value As Margins)
            pageMargins = value
        End Set
    End Property

    Public Property LabelSize As Size
        Get
            Return pageSize
        End Get
        Set(value As Size)
            pageSize = value
        End Set
    End Property

    Public Property BlackAndWhite As Boolean
        Get
            Return pageBlackAndWhite
        End Get
        Set(value As Boolean)
            pageBlackAndWhite = value
        End Set
    End Property

    Public Property SplitTwoCopies As Boolean
        Get
            Return splitTwoCopiesPerPage
        End Get
        Set(value As Boolean)
            splitTwoCopiesPerPage = value
        End Set
    End Property


    '----------------------------------------------------------------------------------------------------------
    'SUBROUTINES
    '----------------------------------------------------------------------------------------------------------
    Public Sub LoadPageSettings()
        currentPrinter = My.Settings.PrinterLabel
        pageLandscape = My.Settings.LabelLandscape
        ' LabelMargins holds four strings in the order left, right, top, bottom. SavePageSettings
        ' writes the same indexes, so both must change together.
        pageMargins.Left = CInt(My.Settings.LabelMargins(0))
        pageMargins.Right = CInt(My.Settings.LabelMargins(1))
        pageMargins.Top = CInt(My.Settings.LabelMargins(2))
        pageMargins.Bottom = CInt(My.Settings.LabelMargins(3))
        pageSize = My.Settings.LabelSize
        pageBlackAndWhite = My.Settings.LabelBlackAndWhite
        splitTwoCopiesPerPage = My.Settings.LabelSplitTwoCopies
    End Sub

    ''' <summary>
    ''' Writes only to My.Settings and does not call My.Settings.Save. The printer is never written.
    ''' </summary>
    Public Sub SavePageSettings()
        My.Settings.LabelLandscape = pageLandscape
        My.Settings.LabelMargins(0) = pageMargins.Left.ToString
        My.Settings.LabelMargins(1) = pageMargins.Right.ToString
        My.Settings.LabelMargins(2) = pageMargins.Top.ToString
        My.Settings.LabelMargins(3) = pageMargins.Bottom.ToString
        My.Settings.LabelSize = pageSize
        My.Settings.LabelBlackAndWhite = pageBlackAndWhite
        My.Settings.LabelSplitTwoCopies = splitTwoCopiesPerPage
    End Sub


    '----------------------------------------------------------------------------------------------------------
    'EVENT
    '----------------------------------------------------------------------------------------------------------
    Private Sub FormLabelSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Load Global or Personal Label Settings from My.Settings to Fields
        LoadPageSettings()
        ' Setting Checked raises the CheckedChanged handlers when the value changes, so these
        ' lines can already run SetPageValues and UpdatePreview. SetPageValues is called below for
        ' the case where nothing changed.
        RdbHorizontal.Checked = pageLandscape
        ChbBlackAndWhite.Checked = pageBlackAndWhite
        ChbSplitTwoCopies.Checked = splitTwoCopiesPerPage

        'Set Controls values to current printer settings     
        SetPageValues()

        'Round Label margins from 1/100 Inch to Whole Millimeters 
        NumMarginLeft.Value = CInt(Math.Round(pageMargins.Left / 3.937, 0))
        ' Each assignment here raises its margin handler when the value changes, and that handler
        ' stores the rounded millimetre value back in pageMargins. 100 hundredths of an inch show
        ' as 25 mm and are kept as 98. The handler reads the other control of its pair, which may
        ' still hold its old value.
        NumMarginRight.Value = CInt(Math.Round(pageMargins.Right / 3.937, 0))
        NumMarginTop.Value = CInt(Math.Round(pageMargins.Top / 3.937, 0))
        NumMarginBottom.Value = CInt(Math.Round(pageMargins.Bottom / 3.937, 0))

        'Load Page Preview
        UpdatePreview()
    End Sub


    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        'Save Global or Personal Label Settings from Fields to My.Settings
        SavePageSettings()
        My.Settings.Save()

        ' Set before Close so that ShowDialog returns OK.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        'Restore Global or Personal Label Settings from My.Settings to Fields   
        LoadPageSettings()
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RdbHorizontal_CheckedChanged(sender As Object, e As EventArgs) Handles RdbHorizontal.CheckedChanged
        If Me.RdbHorizontal.Checked Then
            pageLandscape = True
        Else
            pageLandscape = False
        End If
        SetPageValues()
    End Sub

    Private Sub SetPageValues()
        'Load current page settings
        Dim landscape As Boolean = pageLandscape
        Dim printerSize As Size = pageSize

        'If Landscape was set then invert Size values
        If landscape Then
            ' pageSize keeps its stored orientation and only the controls swap, so in landscape
            ' the width box shows pageSize.Height. Example: 1000 / 3.937 = 254 mm. Setting
            ' NumCustomWidth raises NumCustomSize_ValueChanged, which rebuilds pageSize from both
            ' boxes while NumCustomHeight still holds its previous value.
            NumCustomWidth.Value = CInt(Math.Round(printerSize.Height / 3.937, 0))
            NumCustomHeight.Value = CInt(Math.Round(printerSize.Width / 3.937, 0))
        Else
            NumCustomWidth.Value = CInt(Math.Round(printerSize.Width / 3.937, 0))
            NumCustomHeight.Value = CInt(Math.Round(printerSize.Height / 3.937, 0))
        End If

        UpdatePreview()
    End Sub

    Private Sub NumCustomSize_ValueChanged(sender As Object, e As EventArgs) Handles NumCustomHeight.ValueChanged, NumCustomWidth.ValueChanged
        'Convert value from Millimeters to 1/100 Inch
        Dim sizeX As Integer = CInt(Math.Round(Convert.ToDouble(NumCustomWidth.Value) * 3.937, 0))
        ' Mirror of SetPageValues: in landscape the height box feeds pageSize.Width. Example: 254
        ' mm * 3.937 = 999.998, rounded to 1000.
        Dim sizeY As Integer = CInt(Math.Round(Convert.ToDouble(NumCustomHeight.Value) * 3.937, 0))

        'If Landscape was set then invert Size values
        If pageLandscape Then
            pageSize.Width = sizeY
            pageSize.Height = sizeX
        Else
            pageSize.Width = sizeX
            pageSize.Height = sizeY
        End If

        UpdatePreview()
    End Sub

    Private Sub NumMarginLeft_ValueChanged(sender As Object, e As EventArgs) Handles NumMarginLeft.ValueChanged
        'Convert value from Millimeters to 1/100 Inch
        Dim marginLeft As Integer = CInt(Math.Round(Convert.ToDouble(NumMarginLeft.Value) * 3.937, 0))
        Dim marginRight As Integer = CInt(Math.Round(Convert.ToDouble(NumMarginRight.Value) * 3.937, 0))

        'Check values
        Dim paperWidth As Integer = pageSize.Width
        Dim paperHeight As Integer = pageSize.Height
        'If Landscape was set then invert Size values
        If pageLandscape Then
            paperWidth = pageSize.Height
            paperHeight = pageSize.Width
        End If
        'If margine left is greater than paper width the margin is maximum
        'If margine left and right are greater than paper width then margin left is equal to paper width - margin right
        If (marginLeft + marginRight) > paperWidth Then
            ' Writing the clamped value back to NumMarginLeft raises this handler again. That
            ' inner run stores its own rounded value, then this run assigns its marginLeft last.
            ' Example: paper 1000, right 400, left 200 mm = 787 gives 1187, so left becomes 600
            ' and the control shows 152 mm.
            marginLeft = paperWidth - marginRight
            'Update control
            NumMarginLeft.Value = CInt(Math.Round(marginLeft / 3.937, 0))
        End If

        'Set new page setting                                     
        pageMargins.Left = marginLeft
        UpdatePreview()
    End Sub

    Private Sub NumMarginRight_ValueChanged(sender As Object, e As EventArgs) Handles NumMarginRight.ValueChanged
        'Convert value from Millimeters to 1/100 Inch
        Dim marginLeft As Integer = CInt(Math.Round(Convert.ToDouble(NumMarginLeft.Value) * 3.937, 0))
        Dim marginRight As Integer = CInt(Math.Round(Convert.ToDouble(NumMarginRight.Value) * 3.937, 0))

        'Check values
        Dim paperWidth As Integer = pageSize.Width
        Dim paperHeight As Integer = pageSize.Height
        'If Landscape was set then invert Size values
        If pageLandscape Then
            paperWidth = pageSize.Height
            paperHeight = pageSize.Width
        End If
        'If margine right is greater than paper width the margin is maximum
        'If margine left and right are greater than paper width then margin right is equal to paper width - margin left
        If (marginLeft + marginRight) > paperWidth Then
            ' Mirror of the left margin: the left margin stays and the right one is cut to what
            ' remains of the paper width.
            marginRight = paperWidth - marginLeft
            'Update control
            NumMarginRight.Value = CInt(Math.Round(marginRight / 3.937, 0))
        End If

        'Set new page setting   
        pageMargins.Right = marginRight
        UpdatePreview()
    End Sub

    Private Sub NumMarginTop_ValueChanged(sender As Object, e As EventArgs) Handles NumMarginTop.ValueChanged
        'Convert value from Millimeters to 1/100 Inch
        Dim marginTop As Integer = CInt(Math.Round(Convert.ToDouble(NumMarginTop.Value) * 3.937, 0))
        Dim marginBottom As Integer = CInt(Math.Round(Convert.ToDouble(NumMarginBottom.Value) * 3.937, 0))

        'Check values
        Dim paperWidth As Integer = pageSize.Width
        Dim paperHeight As Integer = pageSize.Height
        'If Landscape was set then invert Size values
        If pageLandscape Then
            paperWidth = pageSize.Height
            paperHeight = pageSize.Width
        End If
        'If margine top is greater than paper height the margin is maximum
        'If margine top and bottom are greater than paper height then margin top is equal to paper height - margin bottom
        If (marginTop + marginBottom) > paperHeight Then
            ' Same rule on the height: top is cut so that top plus bottom fit the paper height,
            ' and the write-back raises this handler again.
            marginTop = paperHeight - marginBottom
            'Update control
            NumMarginTop.Value = CInt(Math.Round(marginTop / 3.937, 0))
        End If

        'Set new page setting   
        pageMargins.Top = marginTop
        UpdatePreview()
    End Sub

    Private Sub NumMarginBottom_ValueChanged(sender As Object, e As EventArgs) Handles NumMarginBottom.ValueChanged
        'Convert value from Millimeters to 1/100 Inch
        Dim marginTop As Integer = CInt(Math.Round(Convert.ToDouble(NumMarginTop.Value) * 3.937, 0))
        Dim marginBottom As Integer = CInt(Math.Round(Convert.ToDouble(NumMarginBottom.Value) * 3.937, 0))

        'Check values
        Dim paperWidth As Integer = pageSize.Width
        Dim paperHeight As Integer = pageSize.Height
        'If Landscape was set then invert Size values
        If pageLandscape Then
            paperWidth = pageSize.Height
            paperHeight = pageSize.Width
        End If
        'If margine bottom is greater than paper height the margin is maximum
        'If margine top and bottom are greater than paper height then margin bottom is equal to paper height - margin top
        If (marginTop + marginBottom) > paperHeight Then
            marginBottom = paperHeight - marginTop
            'Update control
            NumMarginBottom.Value = CInt(Math.Round(marginBottom / 3.937, 0))
        End If

        'Set new page setting   
        pageMargins.Bottom = marginBottom
        UpdatePreview()
    End Sub

    Private Sub ChbBlackAndWhite_CheckedChanged(sender As Object, e As EventArgs) Handles ChbBlackAndWhite.CheckedChanged
        'Set new page setting 
        pageBlackAndWhite = ChbBlackAndWhite.Checked
        UpdatePreview()
    End Sub

    ''' <summary>
    ''' No preview update, since this option does not change the preview.
    ''' </summary>
    Private Sub ChbSplitTwoCopies_CheckedChanged(sender As Object, e As EventArgs) Handles ChbSplitTwoCopies.CheckedChanged
        'Set new page setting 
        splitTwoCopiesPerPage = ChbSplitTwoCopies.Checked
    End Sub

    ''' <summary>
    ''' Width and height must be positive because both are divisors below; otherwise the preview
    ''' stays as it was. Any exception inside also leaves the preview as far as it got.
    ''' </summary>
    Private Sub UpdatePreview()
        'Check Page size values
        If pageSize.Width > 0 And pageSize.Height > 0 Then
            'Set preview proportional to label size 
            Try
                Dim previewWidth As Decimal = TlpPreview.Width
                Dim previewHeight As Decimal = TlpPreview.Height
                'If Landscape was set then invert Size values
                If pageLandscape Then
                    If pageSize.Height > pageSize.Width Then
                        ' The larger side of the label fills the preview area and the other side
                        ' is scaled. Example: portrait 400 x 800 in a 200 x 200 area gives width
                        ' 200 * 400 / 800 = 100. In landscape the sides swap before the
                        ' comparison.
                        previewHeight = Math.Round(previewWidth * pageSize.Width / pageSize.Height, 0)
                    Else
                        previewWidth = Math.Round(previewHeight * pageSize.Height / pageSize.Width, 0)
                    End If
                Else
                    If pageSize.Height > pageSize.Width Then
                        previewWidth = Math.Round(previewHeight * pageSize.Width / pageSize.Height, 0)
                    Else
                        previewHeight = Math.Round(previewWidth * pageSize.Height / pageSize.Width, 0)
                    End If
                End If

                'Load Black & White or Color background image
                If pageBlackAndWhite Then
                    ' Only the vertical images are used; the panel shape alone shows the
                    ' orientation.
                    PnlImage.BackgroundImage = ImageListPaper.Images(IMAGE_PREVIEW.VERTICAL_BLACK)
                Else
                    PnlImage.BackgroundImage = ImageListPaper.Images(IMAGE_PREVIEW.VERTICAL_COLOR)
                End If

                'Set preview size proportional to paper                  
                PnlPreview.Size = New Size(Convert.ToInt32(previewWidth), Convert.ToInt32(previewHeight))

                'Set preview margins proportional to page margin
                Dim marginLeft As Decimal = Math.Round((previewWidth * pageMargins.Left) / If(pageLandscape, pageSize.Height, pageSize.Width), 0)
                Dim marginRight As Decimal = Math.Round((previewWidth * pageMargins.Right) / If(pageLandscape, pageSize.Height, pageSize.Width), 0)
                Dim marginTop As Decimal = Math.Round((previewHeight * pageMargins.Top) / If(pageLandscape, pageSize.Width, pageSize.Height), 0)
                Dim marginBottom As Decimal = Math.Round((previewHeight * pageMargins.Bottom) / If(pageLandscape, pageSize.Width, pageSize.Height), 0)
                ' Margins scale by the same factor as the panel: 100 hundredths on a page 1000
                ' wide in a 200 pixel preview give 20 pixels of padding.
                PnlPreview.Padding = New Padding(Convert.ToInt32(marginLeft), Convert.ToInt32(marginTop), Convert.ToInt32(marginRight), Convert.ToInt32(marginBottom))
            Catch
            End Try
        End If
    End Sub

End Class
