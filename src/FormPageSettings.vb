' Page-setup dialog that holds a printer name, font zoom, orientation, margins and page size in
' fields, loaded from My.Settings and written back and saved only when OK is clicked. Sizes and
' margins are kept in hundredths of an inch, the unit of the Margins class, and shown on the form
' in millimetres through the factor 3.937. Setting control values on Load raises the change
' handlers, which write the converted values back into the fields. Each of the four margin
' handlers clamps each pair of margins to the page width or height, swapped when the page is
' landscape.
Imports System.Drawing.Printing

Public Class FormPageSettings

    Private currentPrinter As String
    Private pageZoom As Single
    Private pageLandscape As Boolean
    Private pageMargins As New Margins                  ' Margins object (Left, Right, Top, Bottom)
    Private pageSizeIndex As Integer
    ''' <summary>
    ''' Parallel to pageSizes: entry i of this list names entry i there, and index 7 is CUSTOM,
    ''' which the rest of the class hardcodes.
    ''' </summary>
    Private ReadOnly pageKindList() As String = {"A2", "A3", "A4", "A5", "A6", "B4", "B5", "CUSTOM"}
    ''' <summary>
    ''' Portrait width by height in hundredths of an inch; A4 827 x 1169 is 8.27 x 11.69 inches. The
    ''' last entry starts from settings and is replaced by LoadPageSettings, CustomSize and the
    ''' custom-size boxes.
    ''' </summary>
    Private ReadOnly pageSizes() As Size = {New Size(1654, 2339), New Size(1169, 1654), New Size(827, 1169), New Size(583, 827), New Size(413, 583), New Size(984, 1390), New Size(693, 984),
                                   My.Settings.PrinterSizeCustom}
    '               A2                       A3                      A4                     A5                    A6                    B4                    B5                    CUSTOM

    ' Properties
    Public ReadOnly Property Printer() As String       ' Driver name of the selected printer
        Get
            ' Set only by LoadPageSettings; SavePageSettings never writes it back.
            Return currentPrinter
        End Get
    End Property

    Public Property FontZoom() As Single        ' Zoom of the font
        Get
            Return pageZoom
        End Get
        Set(ByVal value As Single)
            pageZoom = value
        End Set
    End Property

    Public Property Landscape() As Boolean         ' Boolean value indicating whether the page is oriented landscape
        Get
            Return pageLandscape
        End Get
        Set(ByVal value As Boolean)
            pageLandscape = value
        End Set
    End Property

    Public Property Margins() As Margins      ' Margins object (Left, Right, Top, Bottom)
        Get
            Return pageMargins
        End Get
        Set(ByVal value As Margins)
            pageMargins = value
        End Set
    End Property

    Public ReadOnly Property KindList() As String()     ' Array of strings with each predefined page kind
        Get
            ' Returns the field's own array, so changing its entries changes the names the dialog
            ' loads into the combo box.
            Return pageKindList
        End Get
    End Property

    Public Property SizeIndex() As Integer     ' Zero-based index of (KindList/Sizes) Size used
        Get
            Return pageSizeIndex
        End Get
        Set(ByVal value As Integer)
            ' No range check; SetPageValues and the margin handlers index pageSizes with this
            ' value, so anything outside 0 to 7 throws there.
            pageSizeIndex = value
        End Set
    End Property

    Public ReadOnly Property Sizes() As Size()     ' Array of predefined Size objects
        Get
            Return pageSizes
        End Get
    End Property

    Public Property CustomSize() As Size       ' Custom size (Position 7 in Sizes)
        Get
            ' Size is a structure, so this returns a copy; changes reach the array only through
            ' the setter.
            Return pageSizes(7)
        End Get
        Set(ByVal value As Size)
            pageSizes(7) = value
        End Set
    End Property

    ' Methods 
    Public Sub LoadPageSettings()     ' Load the page settings
        currentPrinter = My.Settings.PrinterReport
        pageZoom = My.Settings.PrinterZoom
        pageLandscape = My.Settings.PrinterLandscape
        ' The setting holds at least four strings in the order Left, Right, Top, Bottom;
        ' SavePageSettings writes them back as text in the same order.
        pageMargins.Left = CInt(My.Settings.PrinterMargins.Item(0))
        pageMargins.Right = CInt(My.Settings.PrinterMargins.Item(1))
        pageMargins.Top = CInt(My.Settings.PrinterMargins.Item(2))
        pageMargins.Bottom = CInt(My.Settings.PrinterMargins.Item(3))
        pageSizeIndex = My.Settings.PrinterSizeIndex
        ' Reloading the custom size lets Cancel drop edits made in the custom width and height
        ' boxes.
        pageSizes(7) = My.Settings.PrinterSizeCustom
    End Sub

    Public Sub SavePageSettings()     ' Save the page settings
        My.Settings.PrinterZoom = pageZoom
        My.Settings.PrinterLandscape = pageLandscape
        ' Items are replaced in place; nothing reaches disk until My.Settings.Save runs in
        ' BtnOk_Click.
        My.Settings.PrinterMargins.Item(0) = pageMargins.Left.ToString
        My.Settings.PrinterMargins.Item(1) = pageMargins.Right.ToString
        My.Settings.PrinterMargins.Item(2) = pageMargins.Top.ToString
        My.Settings.PrinterMargins.Item(3) = pageMargins.Bottom.ToString
        My.Settings.PrinterSizeIndex = pageSizeIndex
        My.Settings.PrinterSizeCustom = pageSizes(7)
    End Sub

    Private Sub FormPageSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs first so the control values set below come from the stored settings.
        LoadPageSettings()
        ' Clearing can raise SelectedIndexChanged while the list is empty; the Items.Count guard
        ' in that handler keeps -1 out of pageSizeIndex.
        CmbPageSize.Items.Clear()
        CmbPageSize.Items.AddRange(pageKindList)
        CmbPageSize.SelectedIndex = pageSizeIndex

        ' May raise CheckedChanged, which sets pageLandscape again and refreshes the size boxes.
        RdbHorizontal.Checked = pageLandscape

        ' The track bar holds the zoom times ten, so 1.0 becomes 10.
        TrackBarZoom.Value = CInt(pageZoom * 10)
        SetPageValues()     ' Set values according to the selected size
        ' Converts to millimetres: 100 / 3.937 = 25.4, shown as 25. The margin handler then stores
        ' 25 * 3.937 = 98.4, rounded to 98, so a stored 100 comes back as 98.
        NumMarginLeft.Value = CInt(Math.Round(pageMargins.Left / 3.937, 0))
        NumMarginRight.Value = CInt(Math.Round(pageMargins.Right / 3.937, 0))
        NumMarginTop.Value = CInt(Math.Round(pageMargins.Top / 3.937, 0))
        NumMarginBottom.Value = CInt(Math.Round(pageMargins.Bottom / 3.937, 0))
    End Sub

    Private Sub BtnOk_Click(sender As Object, e As EventArgs) Handles BtnOk.Click
        SavePageSettings()
        My.Settings.Save()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        ' The handlers write to the fields as the user edits, so reloading restores the stored
        ' values for callers that read the properties after Cancel.
        LoadPageSettings()
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub RdbHorizontal_CheckedChanged(sender As Object, e As EventArgs) Handles RdbHorizontal.CheckedChanged
        If RdbHorizontal.Checked Then
            pageLandscape = True
        Else
            pageLandscape = False
        End If
        SetPageValues()     ' Set values according to the selected size
    End Sub

    Private Sub CmbPageSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPageSize.SelectedIndexChanged
        ' Skips the update while the list is empty, when SelectedIndex is -1.
        If CmbPageSize.Items.Count > 0 Then
            pageSizeIndex = CmbPageSize.SelectedIndex
        End If
        SetPageValues()     ' Set values according to the selected size
    End Sub

    Private Sub SetPageValues()
        ' Only the CUSTOM entry lets the user edit width and height.
        If pageSizeIndex = 7 Then
            PnlPageCustom.Enabled = True
        Else
            PnlPageCustom.Enabled = False
        End If
        ' currentSize is a copy, so writes to pageSizes(7) made by NumCustomSize_ValueChanged
        ' while the boxes are set below do not change the values read here.
        Dim currentSize As Size = pageSizes(pageSizeIndex)
        If pageLandscape Then
            ' Landscape shows the stored portrait size swapped. A4 gives 1169 / 3.937 = 296.9,
            ' shown as 297 wide, and 827 / 3.937 = 210.06, shown as 210 high.
            NumCustomWidth.Value = CInt(Math.Round(currentSize.Height / 3.937, 0))
            NumCustomHeight.Value = CInt(Math.Round(currentSize.Width / 3.937, 0))
            PnlPreview.BackgroundImage = My.Resources.Paper_Horizontal
        Else
            NumCustomWidth.Value = CInt(Math.Round(currentSize.Width / 3.937, 0))
            NumCustomHeight.Value = CInt(Math.Round(currentSize.Height / 3.937, 0))
            PnlPreview.BackgroundImage = My.Resources.Paper_Vertical
        End If
    End Sub

    Private Sub NumCustomSize_ValueChanged(sender As Object, e As EventArgs) Handles NumCustomWidth.ValueChanged, NumCustomHeight.ValueChanged
        If pageSizeIndex = 7 Then       ' Is Custom Page Size
            ' Millimetres back to hundredths of an inch: 210 * 3.937 = 826.77, rounded to 827.
            Dim convertedCustomWidth As Integer = CInt(Math.Round(CDbl(NumCustomWidth.Value) * 3.937, 0))
            Dim convertedCustomHeight As Integer = CInt(Math.Round(CDbl(NumCustomHeight.Value) * 3.937, 0))
            ' pageSizes keeps portrait order, so landscape box values are swapped back before they
            ' are stored.
            If pageLandscape Then
                pageSizes(7).Width = convertedCustomHeight
                pageSizes(7).Height = convertedCustomWidth
            Else
                pageSizes(7).Width = convertedCustomWidth
                pageSizes(7).Height = convertedCustomHeight
            End If
        End If
    End Sub

    Private Sub NumMarginLeft_ValueChanged(sender As Object, e As EventArgs) Handles NumMarginLeft.ValueChanged
        Dim convertedLeftMargin As Integer = CInt(Math.Round(CDbl(NumMarginLeft.Value) * 3.937, 0))
        Dim convertedRightMargin As Integer = CInt(Math.Round(CDbl(NumMarginRight.Value) * 3.937, 0))
        Dim pageWidth As Integer = pageSizes(pageSizeIndex).Width
        Dim pageHeight As Integer = pageSizes(pageSizeIndex).Height
        If pageLandscape Then
            pageWidth = pageSizes(pageSizeIndex).Height
            pageHeight = pageSizes(pageSizeIndex).Width
        End If

        ' Compares both margins in hundredths of an inch against the oriented page width; the left
        ' margin is the one reduced.
        If convertedLeftMargin + convertedRightMargin > pageWidth Then      ' Margin cannot be wider than the page
            convertedLeftMargin = Math.Max(0, pageWidth - convertedRightMargin)
            ' Setting Value raises this handler again. The outer call ends last, so the clamped
            ' value is stored. For A4 portrait with a right margin of 50 mm (197), a left margin
            ' of 320 mm (1260) exceeds 827, so left becomes 630 and shows as 160 mm.
            NumMarginLeft.Value = CInt(Math.Round(convertedLeftMargin / 3.937, 0))
        End If
        pageMargins.Left = convertedLeftMargin
    End Sub

    Private Sub NumMarginRight_ValueChanged(sender As Object, e As EventArgs) Handles NumMarginRight.ValueChanged
        Dim convertedLeftMargin As Integer = CInt(Math.Round(CDbl(NumMarginLeft.Value) * 3.937, 0))
        Dim convertedRightMargin As Integer = CInt(Math.Round(CDbl(NumMarginRight.Value) * 3.937, 0))
        Dim pageWidth As Integer = pageSizes(pageSizeIndex).Width
        Dim pageHeight As Integer = pageSizes(pageSizeIndex).Height
        If pageLandscape Then
            pageWidth = pageSizes(pageSizeIndex).Height
            pageHeight = pageSizes(pageSizeIndex).Width
        End If

        If convertedLeftMargin + convertedRightMargin > pageWidth Then      ' Margin cannot be wider than the page
            ' Same clamp as the left margin, but the right margin is reduced to what the left one
            ' leaves, never below zero.
            convertedRightMargin = Math.Max(0, pageWidth - convertedLeftMargin)
            NumMarginRight.Value = CInt(Math.Round(convertedRightMargin / 3.937, 0))
        End If
        pageMargins.Right = convertedRightMargin
    End Sub

    Private Sub NumMarginTop_ValueChanged(sender As Object, e As EventArgs) Handles NumMarginTop.ValueChanged
        Dim convertedTopMargin As Integer = CInt(Math.Round(CDbl(NumMarginTop.Value) * 3.937, 0))
        Dim convertedBottomMargin As Integer = CInt(Math.Round(CDbl(NumMarginBottom.Value) * 3.937, 0))
        Dim pageWidth As Integer = pageSizes(pageSizeIndex).Width
        Dim pageHeight As Integer = pageSizes(pageSizeIndex).Height

        If pageLandscape Then       ' Reverse the parameters for Landscape
            pageWidth = pageSizes(pageSizeIndex).Height
            pageHeight = pageSizes(pageSizeIndex).Width
        End If

        ' Vertical limit uses the oriented page height, which is the stored width in landscape.
        If convertedTopMargin + convertedBottomMargin > pageHeight Then      ' Margin cannot be higher than the page
            convertedTopMargin = Math.Max(0, pageHeight - convertedBottomMargin)
            NumMarginTop.Value = CInt(Math.Round(convertedTopMargin / 3.937, 0))
        End If

        pageMargins.Top = convertedTopMargin
    End Sub

    Private Sub NumMarginBottom_ValueChanged(sender As Object, e As EventArgs) Handles NumMarginBottom.ValueChanged
        Dim convertedTopMargin As Integer = CInt(Math.Round(CDbl(NumMarginTop.Value) * 3.937, 0))
        Dim convertedBottomMargin As Integer = CInt(Math.Round(CDbl(NumMarginBottom.Value) * 3.937, 0))
        Dim pageWidth As Integer = pageSizes(pageSizeIndex).Width
        Dim pageHeight As Integer = pageSizes(pageSizeIndex).Height

        If pageLandscape Then       ' Reverse the parameters for Landscape
            pageWidth = pageSizes(pageSizeIndex).Height
            pageHeight = pageSizes(pageSizeIndex).Width
        End If

        If convertedTopMargin + convertedBottomMargin > pageHeight Then      ' Margin cannot be higher than the page
            ' The bottom margin is reduced to what the top margin leaves, never below zero.
            convertedBottomMargin = Math.Max(0, pageHeight - convertedTopMargin)
            NumMarginBottom.Value = CInt(Math.Round(convertedBottomMargin / 3.937, 0))
        End If

        pageMargins.Bottom = convertedBottomMargin
    End Sub

    Private Sub TrackBarZoom_Scroll(sender As Object, e As EventArgs) Handles TrackBarZoom.Scroll
        ' Track bar 15 gives a zoom of 1.5; the division is done as Double before conversion to
        ' Single.
        pageZoom = CSng(TrackBarZoom.Value / 10)
    End Sub

End Class
