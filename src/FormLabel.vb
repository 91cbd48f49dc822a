''' <summary>
''' Renders a label on a hidden, off-screen form and prints it. On load it applies any custom
''' descriptions from FormMain. When shown, it draws two Code 128 barcodes from BarcodeProduct and
''' BarcodePieces into their panels, repaints, passes PnlLabel and Copies to LabelManager.Print, and
''' closes. Copies and both barcode properties must therefore be set before the form is shown. The
''' product and customer labels hide themselves whenever their text is empty.
''' </summary>
Public Class FormLabel
    Public Property Copies As Integer
        Get
            Return labelCopies
        End Get
        Set(value As Integer)
            labelCopies = value
        End Set
    End Property
    Private labelCopies As Integer

    Public Enum BARCODE_TYPE
        EAN_8
        EAN_13
        CODE_128
        CODE_39
    End Enum

    Public Property BarcodeProduct As String
        Get
            Return barcode1
        End Get
        Set(value As String)
            barcode1 = value
        End Set
    End Property
    Private barcode1 As String

    Public Property BarcodePieces As String
        Get
            Return barcode2
        End Get
        Set(value As String)
            barcode2 = value
        End Set
    End Property
    Private barcode2 As String

    Sub FormLabel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Invisible and out of view while rendering
        Me.Opacity = 0
        ' The form's top-left corner goes to the screen's bottom-right corner, so the window stays
        ' outside the visible area while the label renders.
        Me.Location = New Point(Screen.FromControl(Me).Bounds.Width, Screen.FromControl(Me).Bounds.Height)

        ' Set custom label descriptions
        If FormMain.CUSTOM_DESCRIPTION_JOB <> String.Empty Then
            LblDescr3.Text = FormMain.CUSTOM_DESCRIPTION_JOB
        End If
        If FormMain.CUSTOM_DESCRIPTION_BATCH <> String.Empty Then
            LblDescr5.Text = FormMain.CUSTOM_DESCRIPTION_BATCH
        End If
    End Sub

    Private Sub FormLabel_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Create barcodes
        UpdateBarcodes()

        ' Repaint to ensure the correct label dimensions are captured
        Me.Refresh()

        ' Create label
        Dim labelArtwork As New LabelManager
        ' This call must come after UpdateBarcodes and Refresh so the panel already holds the
        ' barcode images. The form closes straight after, so each instance prints only once.
        labelArtwork.Print(PnlLabel, Copies, True)

        ' Close after printing
        Me.Close()
    End Sub

    Private Sub UpdateBarcodes()
        ' The panel height is passed in; CreateBarcode then asks for 20 more and crops 20 rows off
        ' the top.
        PnlBarcode1.BackgroundImage = CreateBarcode(BarcodeProduct, BARCODE_TYPE.CODE_128, PnlBarcode1.Height, False, 2)
        PnlBarcode2.BackgroundImage = CreateBarcode(BarcodePieces, BARCODE_TYPE.CODE_128, PnlBarcode2.Height, False, 2)
    End Sub

    ''' <summary>
    ''' The type is taken as an Integer: EAN_8 is 0, EAN_13 is 1 and CODE_128 is 2. Any other value
    ''' falls to Case Else and gives Code 39 extended. Omitted colors arrive as an empty Color, so
    ''' they default to black bars on a transparent background.
    ''' </summary>
    Function CreateBarcode(data As String, typeBarcode As Integer, Optional heightBarcode As Integer = 30, Optional showText As Boolean = False, Optional widthMultiplier As Integer = 1, Optional barcodeColor As System.Drawing.Color = Nothing, Optional backColor As System.Drawing.Color = Nothing) As System.Drawing.Image
        Dim Bar As New OnBarcode.Barcode.Linear

        If barcodeColor = Nothing Then
            Bar.ForeColor = System.Drawing.Color.Black
        Else
            Bar.ForeColor = barcodeColor
        End If

        If backColor = Nothing Then
            Bar.BackColor = System.Drawing.Color.Transparent
        Else
            Bar.BackColor = backColor
        End If

        Select Case typeBarcode
            Case BARCODE_TYPE.EAN_8
                Bar.Type = OnBarcode.Barcode.BarcodeType.EAN8
                ' Data longer than seven characters is replaced by seven zeros. Shorter data is
                ' left-padded, so "123" becomes "0000123".
                If data.Length > 7 Then
                    Bar.Data = "0000000"
                Else
                    Bar.Data = data
                    While Bar.Data.Length < 7
                        Bar.Data = "0" & Bar.Data
                    End While
                End If
            Case BARCODE_TYPE.EAN_13
                Bar.Type = OnBarcode.Barcode.BarcodeType.EAN13
                ' The same rule applies with twelve characters, so "4006381" becomes
                ' "000004006381".
                If data.Length > 12 Then
                    Bar.Data = "000000000000"
                Else
                    Bar.Data = data
                    While Bar.Data.Length < 12
                        Bar.Data = "0" & Bar.Data
                    End While
                End If
            Case BARCODE_TYPE.CODE_128
                Bar.Type = OnBarcode.Barcode.BarcodeType.CODE128
                Bar.Data = data
            Case Else
                Bar.Type = OnBarcode.Barcode.BarcodeType.CODE39EX
                Bar.Data = data
        End Select

        Bar.X = widthMultiplier
        Bar.Y = heightBarcode + 20
        Bar.ShowText = showText

        Using rendered As System.Drawing.Image = Bar.drawBarcode()
            Using full As Bitmap = New Bitmap(rendered)
                ' The rectangle skips the top 20 rows, so a 150-pixel-tall render yields a
                ' 130-pixel image.
                Dim partB As Rectangle = New Rectangle(0, 20, full.Width, full.Height - 20)

                ' The section is drawn into a new bitmap, so disposing rendered and full
                ' afterwards does not affect the returned image.
                Return CopyBitmapSection(full, partB)
            End Using
        End Using
    End Function

    Function CopyBitmapSection(ByVal source As Bitmap, ByVal part As Rectangle) As Bitmap
        Dim ret As Bitmap = New Bitmap(part.Width, part.Height)
        Dim g As Graphics = Graphics.FromImage(ret)
        ' The part rectangle is the source area in pixels, and it is drawn at the new bitmap's
        ' origin.
        g.DrawImage(source, 0, 0, part, GraphicsUnit.Pixel)
        g.Dispose()
        Return ret
    End Function

    Private Sub Lbl_TextChanged(sender As Object, e As EventArgs) Handles LblProductCode.TextChanged, LblProductName.TextChanged, LblProductCategory.TextChanged, LblProductDescription.TextChanged, LblCustomerAddress.TextChanged
        Dim Lbl As Label = sender

        ' An empty label is hidden so a blank field shows nothing on the printed label.
        If Lbl.Text = String.Empty Then
            Lbl.Visible = False
        Else
            Lbl.Visible = True
        End If
    End Sub
End Class
