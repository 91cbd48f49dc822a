' Stand-in for the framework's System.Management (WMI), which throws NotImplementedException under
' Mono, for this project's tests and runs. Only what SoftwareActivation.GeneraCodiceId uses. It
' answers as a machine whose WMI has none of the asked classes: every query gives an empty
' collection, so the caller takes its own defaults.
Imports System.Collections.Generic

Namespace Global.System.Management

    Public Class ManagementScope
        Public Sub New(path As String)
        End Sub
    End Class

    Public Class SelectQuery
        Public Sub New(queryOrClassName As String)
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Public Sub New(scope As ManagementScope, query As SelectQuery)
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Return New ManagementObjectCollection
        End Function
    End Class

    Public Class ManagementObjectCollection
        Inherits ObjectModel.ReadOnlyCollection(Of ManagementObject)

        Public Sub New()
            MyBase.New(New List(Of ManagementObject))
        End Sub
    End Class

    Public Class ManagementObject
        Public ReadOnly Property Path As New ManagementPath
        Public ReadOnly Property Properties As New PropertyDataCollection
    End Class

    Public Class ManagementPath
        Public Property Path As String = String.Empty

        Public Overrides Function ToString() As String
            Return Path
        End Function
    End Class

    Public Class PropertyDataCollection
        Inherits ObjectModel.ReadOnlyCollection(Of PropertyData)

        Public Sub New()
            MyBase.New(New List(Of PropertyData))
        End Sub
    End Class

    Public Class PropertyData
        Public Property Name As String
        Public Property Value As Object
    End Class

End Namespace
