' Declares, on the form, delegate signatures for text received per scale or as a buffer, for error
' messages and for connection status changes, along with enums for model, PMU update mode and
' sample status.
Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Private Delegate Sub BarcodeReceivingDelegate(buffer As String)

    Private Delegate Sub ErrorReceivingDelegate(scale As Integer, message As String)

    Private Enum MODEL As Integer
        SW = 0
        LA = 1
    End Enum

    Private Enum PMU_UPDATE As Integer
        NONE = 0
        REQUEST = 1
        AUTOMATIC = 2
    End Enum

    Private Delegate Sub ReceivingDelegate(scale As Integer, data As String)

    Private Delegate Sub RemoteControlsReceivingDelegate(buffer As String)

    ''' <summary>
    ''' This is the only public type declared here, so its values can be used outside FormMain.
    ''' </summary>
    Public Enum SCALE_SAMPLE_STATUS As Integer
        OFF = 0
        BUSY = 1
        READY = 2
        SUCCESS = 3
    End Enum

    Private Delegate Sub StatusChangingDelegate(scale As Integer, connection As Integer)
End Class
