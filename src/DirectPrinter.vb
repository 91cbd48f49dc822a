Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' Sends data through the Windows spooler as a raw job, so the bytes must already be in the
''' printer's own language. The driver does not render them.
''' </summary>
Public Class DirectPrinter
    ' Structure and API declarions:
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Public Structure DOCINFOW
        <MarshalAs(UnmanagedType.LPWStr)> Public pDocName As String

        ''' <summary>
        ''' Left as Nothing, so the job goes to the printer's port rather than to a file.
        ''' </summary>
        <MarshalAs(UnmanagedType.LPWStr)> Public pOutputFile As String

        ''' <summary>
        ''' "RAW" tells the spooler to pass the bytes to the printer unchanged.
        ''' </summary>
        <MarshalAs(UnmanagedType.LPWStr)> Public pDataType As String
    End Structure
    ''' <summary>
    ''' SetLastError lets Marshal.GetLastWin32Error read the failure code of these calls.
    ''' </summary>
    <DllImportAttribute("winspool.Drv", EntryPoint:="OpenPrinterW", ExactSpelling:=True, CharSet:=CharSet.Unicode,
        SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function OpenPrinter(ByVal src As String, ByRef hPrinter As IntPtr, ByVal pd As Int32) As Boolean
    End Function
    <DllImportAttribute("winspool.Drv", EntryPoint:="ClosePrinter", ExactSpelling:=True, CharSet:=CharSet.Unicode,
        SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function ClosePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Level 1 makes the spooler read pDI as DOC_INFO_1, whose three string fields DOCINFOW matches
    ''' in order.
    ''' </summary>
    <DllImportAttribute("winspool.Drv", EntryPoint:="StartDocPrinterW", ExactSpelling:=True,
        CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function StartDocPrinter(ByVal hPrinter As IntPtr, ByVal level As Int32,
                                           ByRef pDI As DOCINFOW) As Boolean
    End Function

    <DllImportAttribute("winspool.Drv", EntryPoint:="EndDocPrinter", ExactSpelling:=True,
        CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function EndDocPrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    <DllImportAttribute("winspool.Drv", EntryPoint:="StartPagePrinter", ExactSpelling:=True,
        CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function StartPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    <DllImportAttribute("winspool.Drv", EntryPoint:="EndPagePrinter", ExactSpelling:=True,
        CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function EndPagePrinter(ByVal hPrinter As IntPtr) As Boolean
    End Function

    <DllImportAttribute("winspool.Drv", EntryPoint:="WritePrinter", ExactSpelling:=True,
        CharSet:=CharSet.Unicode, SetLastError:=True, CallingConvention:=CallingConvention.StdCall)>
    Public Shared Function WritePrinter(ByVal hPrinter As IntPtr, ByVal pBytes As IntPtr, ByVal dwCount As Int32,
                                        ByRef dwWritten As Int32) As Boolean
    End Function

    ''' <summary>
    ''' The caller owns ptrBytes and must keep it valid until this returns. numBytes counts bytes,
    ''' not characters. The result is True only when WritePrinter succeeds, and a failure to open or
    ''' start returns False.
    ''' </summary>
    Public Shared Function SendBytesToPrinter(printerName As String, ptrBytes As IntPtr, numBytes As Integer,
                                              Optional documentName As String = "Document") As Boolean
        Dim hPrinter As IntPtr  ' The printer handle.
        Dim dwError As Int32    ' Last error - in case there was trouble.
        Dim di As New DOCINFOW
        Dim dwWritten As Int32
        Dim bSuccess As Boolean = False ' Assume failure unless you specifically succeed.
        di = New DOCINFOW With {
            .pDocName = documentName,
            .pDataType = "RAW"
        }

        ' Open the printer.
        If (OpenPrinter(printerName, hPrinter, 0)) Then
            ' Start a document.
            If (StartDocPrinter(hPrinter, 1, di)) Then
                ' Start a page.
                If (StartPagePrinter(hPrinter)) Then
                    ' Write your printer-specific bytes to the printer.
                    bSuccess = WritePrinter(hPrinter, ptrBytes, numBytes, dwWritten)
                    ' The page, the document and the handle are closed in reverse order of
                    ' opening, even when the write failed, so no job or handle is left open.
                    EndPagePrinter(hPrinter)
                End If
                EndDocPrinter(hPrinter)
            End If

            ClosePrinter(hPrinter)
        End If
        If bSuccess = False Then
            dwError = Marshal.GetLastWin32Error()
        End If
        Return bSuccess

    End Function

    ''' <summary>
    ''' A missing file returns False without touching the printer. The job is named after the file
    ''' without its extension.
    ''' </summary>
    Public Shared Function SendFileToPrinter(printerName As String, filePath As String) As Boolean
        ' Parameter holding successfulness of function.
        Dim bSuccess As Boolean = False
        Dim fi As FileInfo
        ' Check that the file provided as input does exist.
        If My.Computer.FileSystem.FileExists(filePath) Then
            ' Create a FileInfo object from the given filepath 
            ' to easy access the file's name. 
            fi = New FileInfo(filePath)
            ' Get the name to uniquely identify the transmission
            ' to the printer.
            Dim docName As String = Path.GetFileNameWithoutExtension(fi.Name)

            ' Create a FileStream to open and traverse the file
            Dim fs As New FileStream(filePath, FileMode.Open, FileAccess.Read)
            ' Create a BinaryReader on the file stream to easy read the bytes.
            Dim br As New BinaryReader(fs)
            ' Create a byte array to hold the bytes.
            Dim bytes(fs.Length) As Byte
            ' The whole file is read into memory and copied once more into unmanaged memory before
            ' it is sent.
            bytes = br.ReadBytes(fs.Length)

            ' Unmanaged pointer.
            Dim ptrUnmanagedBytes As IntPtr = Marshal.AllocCoTaskMem(fs.Length)

            ' Copy the managed byte array into unmanaged memory.
            Marshal.Copy(bytes, 0, ptrUnmanagedBytes, fs.Length)
            ' Send the unmanaged bytes to the printer.
            bSuccess = SendBytesToPrinter(printerName, ptrUnmanagedBytes, fs.Length, docName)
            ' Free the unmanaged memory that you allocated earlier.
            Marshal.FreeCoTaskMem(ptrUnmanagedBytes)
            ' Release the file.
            br.Close()

        End If
        Return bSuccess
    End Function

    ' When the function is given a string and a printer name,
    ' the function sends the string to the printer as raw bytes.
    Public Shared Function SendStringToPrinter(printerName As String, strToPrint As String,
                                               Optional documentName As String = "Document") As Boolean
        Dim bSuccess As Boolean = False ' Assume failure unless you specifically succeed.
        Dim pBytes As IntPtr
        Dim dwCount As Int32

        ' How many bytes does the string take in the system ANSI code page?
        dwCount = System.Text.Encoding.Default.GetByteCount(strToPrint)
        ' Assume that the printer is expecting ANSI text, and then convert
        ' the string to ANSI text.
        pBytes = Marshal.StringToCoTaskMemAnsi(strToPrint)

        ' Send the converted ANSI string to the printer.
        If SendBytesToPrinter(printerName, pBytes, dwCount, documentName) Then
            bSuccess = True
        End If
        ' Memory from StringToCoTaskMemAnsi is freed whatever the print result.
        Marshal.FreeCoTaskMem(pBytes)
        Return bSuccess
    End Function
End Class
