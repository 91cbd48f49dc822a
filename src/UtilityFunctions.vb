' Stateless helpers shared by the forms, reading only FormMain's agency, workstation and sound
' settings and the application's folder besides their arguments. Dialogs are shown over a
' borderless backdrop, filter strings are built with quotes escaped, exceptions go to a
' size-capped log beside the executable, and pictures become label-printer graphic commands.
Imports Microsoft.VisualBasic

Module UtilityFunctions
  ''' <summary>
  ''' MAIN and IMAGES_OPERATORS have no case in ApplicationDirectory, so they resolve to the
  ''' application folder itself.
  ''' </summary>
  Public Enum FOLDERS
    MAIN
    PRINT
    IMAGES
    DRIVERS
    UTILITIES
    IMAGES_OPERATORS
  End Enum

  ''' <summary>
  ''' ShowDialog blocks until the backdrop's Shown handler has run dialogForm modally and closed the
  ''' backdrop; s and l place the backdrop, over which the dialog is centred.
  ''' </summary>
  Public Sub OpenDialogBackground(ByVal dialogForm As Form, ByVal s As Size, ByVal l As Point)
    Dim dialogBackground As New FormBackground()

    dialogBackground.Size = s
    dialogBackground.Location = l
    dialogBackground.FormDialog = dialogForm

    dialogBackground.ShowDialog()
    GC.Collect()
    GC.WaitForPendingFinalizers()

  End Sub

  ReadOnly Property AgencyFilter() As String
    Get
      ' Only single quotes are doubled, keeping the value inside the quoted literal, e.g. O'Neil
      ' gives Agency LIKE 'O''Neil'.
      Return "Agency LIKE '" & Replace(FormMain.Agency, "'", "''") & "'"
    End Get
  End Property

  ''' <summary>
  ''' The picture read from the stream, copied so that it no longer needs the stream: a Bitmap made
  ''' from a stream reads it for as long as it lives, so the stream may be closed only after this.
  ''' </summary>
  Public Function LoadBitmapCopy(ByVal source As IO.Stream) As Bitmap
    Using streamBitmap As New Bitmap(source)
      Return New Bitmap(streamBitmap)
    End Using
  End Function

  'Rende il testo utilizzabile come valore letterale in un'espressione LIKE del filtro
  Public Function EscapeLikeValue(ByVal value As String) As String
    Dim sb As New System.Text.StringBuilder
    For Each c As Char In value
      Select Case c
        Case "'"c
          sb.Append("''")
        ' Each wildcard or bracket is wrapped in brackets so it matches itself, e.g. 50% becomes
        ' 50[%] and a[b becomes a[[]b.
        Case "["c, "]"c, "*"c, "%"c
          sb.Append("[").Append(c).Append("]")
        Case Else
          sb.Append(c)
      End Select
    Next
    Return sb.ToString
  End Function

  ReadOnly Property WorkStationFilter() As String
    Get
      Return "WorkStation LIKE '" & Replace(FormMain.Workstation, "'", "''") & "'"
    End Get
  End Property

  Public Sub WriteLog(ByVal ex As Exception)

    ' Any failure while building or writing the entry is swallowed, so logging never throws to the
    ' caller.
    Try
      Dim logMessage As String = "Date/Time: " & Now.ToShortDateString & " " & Now.ToShortTimeString & vbTab & vbTab
      logMessage = logMessage & "Application: " & My.Application.Info.ProductName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & vbTab & vbTab
      logMessage = logMessage & "Source: " & ex.Source & vbTab & vbTab
      logMessage = logMessage & "Message: " & ex.Message & vbCrLf

      Dim directoryPath As String = My.Application.Info.DirectoryPath

      If My.Computer.FileSystem.FileExists(directoryPath & "\" & My.Application.Info.AssemblyName & ".log") Then
        ' Past 1,000,000 bytes the log is overwritten with just this entry instead of appended to,
        ' so it restarts rather than growing without limit.
        If My.Computer.FileSystem.GetFileInfo(directoryPath & "\" & My.Application.Info.AssemblyName & ".log").Length > 1000000 Then
          My.Computer.FileSystem.WriteAllText(directoryPath & "\" & My.Application.Info.AssemblyName & ".log", logMessage, False)
        Else
          My.Computer.FileSystem.WriteAllText(directoryPath & "\" & My.Application.Info.AssemblyName & ".log", logMessage, True)
        End If
      Else
        My.Computer.FileSystem.WriteAllText(directoryPath & "\" & My.Application.Info.AssemblyName & ".log", logMessage, True)
      End If

    Catch
    End Try

  End Sub

  ''' <summary>
  ''' folder is compared with the FOLDERS values, and any value without a case leaves the
  ''' application folder itself; a missing folder is created, and an empty string is returned if
  ''' that check or creation fails.
  ''' </summary>
  Public Function ApplicationDirectory(ByVal folder As Integer) As String
    Dim directoryPath As String = My.Application.Info.DirectoryPath

    Select Case folder
      Case FOLDERS.IMAGES
        directoryPath &= "\Images"
      Case FOLDERS.PRINT
        directoryPath &= "\Print"
      Case FOLDERS.DRIVERS
        directoryPath &= "\Drivers"
      Case FOLDERS.UTILITIES
        directoryPath &= "\Utilites"
    End Select

    Try
      If Not My.Computer.FileSystem.DirectoryExists(directoryPath) Then
        My.Computer.FileSystem.CreateDirectory(directoryPath)
      End If
    Catch
      directoryPath = String.Empty
    End Try

    Return directoryPath
  End Function

  Public Sub CoffeeBreak(ByVal milliseconds As Integer)
    Dim spoon As Date

    ' Zero or negative milliseconds give a deadline already past, so the loop does not run.
    spoon = Now.AddMilliseconds(milliseconds)
    Do While spoon > Now
      ' DoEvents keeps the UI processing messages, so event handlers can run during the pause
      ' while the loop keeps the CPU busy.
      System.Windows.Forms.Application.DoEvents()
    Loop
  End Sub

  Public Sub SingSong(ByVal audioFile As Object, Optional ByVal forever As Boolean = False)
    ' audioFile must be a Stream; a failed cast or playback is swallowed silently, and with
    ' forever set the sound loops until stopped.
    If FormMain.SoundEnabled Then
      Try
        If Not forever Then
          My.Computer.Audio.Play(DirectCast(audioFile, System.IO.Stream), AudioPlayMode.Background)
        Else
          My.Computer.Audio.Play(DirectCast(audioFile, System.IO.Stream), AudioPlayMode.BackgroundLoop)
        End If
      Catch
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Pads text to width with the given alignment; longer text is cut only when cut is True.
  ''' </summary>
  Public Function TextAlign(ByVal text As String, ByVal width As Integer, ByVal alignment As HorizontalAlignment, ByVal cut As Boolean) As String
    If String.IsNullOrEmpty(text) Then Return String.Empty
    ' Text at least width long comes back whole unless cut is set.
    If text.Length >= width Then
      If cut Then Return text.Substring(0, width)
      Return text
    End If
    Select Case alignment
      Case HorizontalAlignment.Right
        Return text.PadLeft(width)
      Case HorizontalAlignment.Center
        ' The left gets half the total width, rounded down, e.g. ab at width 6 becomes two spaces,
        ' ab, two spaces; odd slack puts the extra space on the right.
        Return text.PadLeft((width + text.Length) \ 2).PadRight(width)
      Case Else
        Return text.PadRight(width)
    End Select
  End Function

  ''' <summary>
  ''' The picture as the label printer's graphic command (GW x,y,bytes per row,rows,data), scaled
  ''' to length dots wide; a set bit leaves the dot white.
  ''' </summary>
  Public Function EPL_Image(ByVal picture As Image, ByVal x As Integer, ByVal y As Integer, ByVal length As Integer) As String
    If picture Is Nothing OrElse length <= 0 Then Return String.Empty
    ' Rows are rounded up to whole bytes, e.g. length 100 gives 13 bytes, whose last 4 bits lie
    ' past the picture.
    Dim bytesPerRow As Integer = (length + 7) \ 8
    ' Height is scaled to keep the aspect ratio, e.g. a 200x100 picture at length 100 gives 50
    ' rows, never fewer than 1.
    Dim rows As Integer = Math.Max(1, CInt(picture.Height * length / picture.Width))
    Dim result As New System.Text.StringBuilder("GW" & x & "," & y & "," & bytesPerRow & "," & rows & ",")
    Using bmp As New Bitmap(picture, length, rows)
      For row As Integer = 0 To rows - 1
        For b As Integer = 0 To bytesPerRow - 1
          Dim value As Integer = 0
          For bit As Integer = 0 To 7
            Dim col As Integer = b * 8 + bit
            ' Bits run most significant first, left to right; bright pixels and padding columns
            ' beyond length set their bit.
            If col >= length OrElse bmp.GetPixel(col, row).GetBrightness() >= 0.5 Then value = value Or (&H80 >> bit)
          Next
          result.Append(ChrW(value))
        Next
      Next
    End Using
    Return result.Append(vbLf).ToString()
  End Function

End Module
