' Stand-in for the commercial OnBarcode barcode library (no registry serves it), for this
' project's tests and runs. Only what the program uses: Linear with ForeColor, BackColor, Type,
' Data, X, Y, ShowText and drawBarcode(), and the four BarcodeType values it asks for. The bars
' are encoded by ZXing.Net and drawn here with GDI+.
Imports ZXing.OneD

Namespace Global.OnBarcode.Barcode

    Public Enum BarcodeType
        EAN8
        EAN13
        CODE128
        CODE39EX
    End Enum

    Public Class Linear
        ' Blank space left and right of the bars, in modules.
        Private Const QUIET_ZONE As Integer = 10

        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.White
        Public Property Type As BarcodeType = BarcodeType.CODE128
        Public Property Data As String = String.Empty

        ''' <summary>
        ''' Width of the narrowest bar (one module), in pixels.
        ''' </summary>
        Public Property X As Single = 1

        ''' <summary>
        ''' Height of the bars, in pixels. The text, when shown, goes below them.
        ''' </summary>
        Public Property Y As Single = 60

        Public Property ShowText As Boolean = True

        ''' <summary>
        ''' Draws the barcode on a new bitmap: QUIET_ZONE modules of background each side, bars Y
        ''' pixels high from the top, then the text under them when ShowText. Empty data gives the
        ''' background alone.
        ''' </summary>
        Public Function drawBarcode() As Bitmap
            Dim text As String = If(Data, String.Empty)
            Dim modules() As Boolean = New Boolean() {}

            If text <> String.Empty Then
                Select Case Type
                    Case BarcodeType.EAN8
                        modules = New EAN8Writer().encode(text)
                        If text.Length = 7 Then text = OneDimensionalCodeWriter.CalculateChecksumDigitModulo10(text)
                    Case BarcodeType.EAN13
                        modules = New EAN13Writer().encode(text)
                        If text.Length = 12 Then text = OneDimensionalCodeWriter.CalculateChecksumDigitModulo10(text)
                    Case BarcodeType.CODE128
                        modules = New Code128Writer().encode(text)
                    Case Else
                        modules = New Code39Writer().encode(text)
                End Select
            End If

            Dim moduleWidth As Integer = Math.Max(1, CInt(X))
            Dim barHeight As Integer = Math.Max(1, CInt(Y))
            ' A font only for the text: FormTransaction draws barcodes on a worker thread, and fonts made
            ' there beside the window's own can crash libgdiplus.
            Dim font As Font = If(ShowText, New Font(FontFamily.GenericSansSerif, 10 * moduleWidth, GraphicsUnit.Pixel), Nothing)
            Dim textHeight As Integer = 0
            If ShowText Then textHeight = CInt(Math.Ceiling(font.GetHeight()))

            Dim bmp As New Bitmap((modules.Length + 2 * QUIET_ZONE) * moduleWidth, barHeight + textHeight)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(BackColor)
                Using brush As New SolidBrush(ForeColor)
                    For i As Integer = 0 To modules.Length - 1
                        If modules(i) Then
                            g.FillRectangle(brush, (QUIET_ZONE + i) * moduleWidth, 0, moduleWidth, barHeight)
                        End If
                    Next

                    If ShowText Then
                        Dim format As New StringFormat With {.Alignment = StringAlignment.Center}
                        g.DrawString(text, font, brush, New RectangleF(0, barHeight, bmp.Width, textHeight), format)
                    End If
                End Using
            End Using
            font?.Dispose()

            Return bmp
        End Function
    End Class

End Namespace
