' Shows and hides the Windows on-screen keyboard, and does nothing unless FormMain.TouchEnabled is
' True. OpenVirtualKeyboard follows the taskbar window to the TIPBand window in its notification
' area; if that window is found, it posts a left click to it whenever the IPTip_Main_Window is
' hidden or disabled. Without TIPBand, it starts TabTip.exe if the file exists, otherwise osk.exe.
' CloseVirtualKeyboard kills osk processes when TabTip.exe is missing; otherwise it posts a close
' command to the keyboard window. Both routines log exceptions through UtilityFunctions.WriteLog
' instead of passing them on.
Imports System.Runtime.InteropServices

Module KeyboardManager
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Function FindWindowEx(ByVal hwndParent As IntPtr, ByVal hwndChildAfter As UInt32, ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Function PostMessage(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer
    End Function

    Private Const SC_CLOSE As UInt32 = &HF060 ' close the window
    Private Const WM_SYSCOMMAND As Integer = &H112
    Private Const WM_LBUTTONDOWN As UInteger = &H201 'Left mousedown
    Private Const WM_LBUTTONUP As UInteger = &H202 'Left mouseup
    Private Const WS_DISABLED As Integer = &H8000000 'Window is disabled
    Private Const WS_VISIBLE As Integer = &H10000000 'Window is visible
    ''' <summary>
    ''' With this index, GetWindowLong returns the window's style bits, which are then masked with
    ''' WS_VISIBLE and WS_DISABLED.
    ''' </summary>
    Private Const GWL_STYLE As Integer = (-16)

    Public Sub OpenVirtualKeyboard()
        If FormMain.TouchEnabled = False Then
            Return
        End If

        Try
            Dim ptr As New IntPtr()
            Dim tiptrayHand As IntPtr = FindWindow("Shell_TrayWnd", Nothing)
            Dim tiptrayFace As New IntPtr(0)
            tiptrayFace = FindWindowEx(tiptrayHand, 0, "TrayNotifyWnd", Nothing)
            Dim ptrBand As IntPtr = IntPtr.Zero
            ' Each lookup uses the previous handle as its parent; only a nonzero result here
            ' selects the click path over starting a process.
            ptrBand = FindWindowEx(tiptrayFace, 0, "TIPBand", Nothing)


            If ptrBand <> IntPtr.Zero Then
                Dim ptrIpTip As New IntPtr()
                ptrIpTip = FindWindow("IPTip_Main_Window", Nothing)
                If ptrIpTip <> IntPtr.Zero Then
                    Dim style As Integer = GetWindowLong(ptrIpTip, GWL_STYLE) And WS_VISIBLE
                    Dim styleDis As Integer = GetWindowLong(ptrIpTip, GWL_STYLE) And WS_DISABLED

                    ' Not applies only to the parenthesised comparison, so the click is sent when
                    ' the window is not visible or when it is disabled; a visible, enabled
                    ' keyboard gets no click.
                    If Not (style = WS_VISIBLE) Or styleDis = WS_DISABLED Then
                        ' Down, then up, posted in that order to form one click; PostMessage
                        ' queues each message and returns without waiting.
                        PostMessage(ptrBand, WM_LBUTTONDOWN, New IntPtr(1), New IntPtr(1441808))
                        PostMessage(ptrBand, WM_LBUTTONUP, New IntPtr(0), New IntPtr(1441808))
                    End If
                End If
            Else
                Dim tabTipName As String = "C:\Program Files\Common Files\Microsoft Shared\ink\TabTip.exe"
                If My.Computer.FileSystem.FileExists(tabTipName) Then
                    System.Diagnostics.Process.Start(tabTipName)
                Else
                    System.Diagnostics.Process.Start("osk.exe")
                End If
            End If
        Catch ex As Exception
            UtilityFunctions.WriteLog(ex)
        End Try
    End Sub
    Public Sub CloseVirtualKeyboard()
        If FormMain.TouchEnabled = True Then
            Try
                Dim ptr As New IntPtr()
                Dim tabTipName As String = "C:\Program Files\Common Files\Microsoft Shared\ink\TabTip.exe"

                ' GetProcessesByName takes a name without ".exe", hence "osk"; every matching
                ' process is killed.
                If My.Computer.FileSystem.FileExists(tabTipName) = False Then
                    tabTipName = "osk"

                    For Each p As System.Diagnostics.Process In System.Diagnostics.Process.GetProcessesByName(tabTipName)
                        p.Kill()
                    Next
                Else
                    ptr = FindWindow("IPTip_Main_Window", Nothing)

                    ' AndAlso skips GetWindowLong when no window was found, and a disabled window
                    ' is not sent the close command.
                    If ptr <> IntPtr.Zero AndAlso (GetWindowLong(ptr, GWL_STYLE) And WS_DISABLED) <> WS_DISABLED Then
                        PostMessage(ptr, WM_SYSCOMMAND, SC_CLOSE, IntPtr.Zero)
                    End If
                End If
            Catch ex As Exception
                UtilityFunctions.WriteLog(ex)
            End Try
        End If
    End Sub
End Module
