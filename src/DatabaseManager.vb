Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Prepares the database that the table adapters use (My.Settings.DatabaseConnectionString) and
''' lists the SQL Server instances for the settings page.
''' </summary>
Public Class DatabaseManager

    ' The schema ships beside the program
    Private Const SCHEMA_FILE As String = "Schema.sql"
    Private Const SCHEMA_FOLDER As String = "Database"

    ''' <summary>
    ''' Creates the tables of the DataSet (Products, Customers, Packages, Operators, Transactions)
    ''' that the database is missing, from Database\Schema.sql. Runs at start before the first fill.
    ''' A database that cannot be reached (or refuses the schema) is left to the first fill, which
    ''' shows the error to the operator; a missing schema file throws.
    ''' </summary>
    Public Sub InitializeDatabase(ByVal dataSet As DataSetMain)
        ' Each CREATE TABLE of the schema is guarded by IF OBJECT_ID(...) IS NULL
        Dim schema As String = File.ReadAllText(Path.Combine(My.Application.Info.DirectoryPath, SCHEMA_FOLDER, SCHEMA_FILE))

        Try
            Using connection As New SqlConnection(My.Settings.DatabaseConnectionString)
                connection.Open()
                Using command As New SqlCommand(schema, connection)
                    command.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            ' The first fill reports it
        End Try
    End Sub

    ''' <summary>
    ''' The SQL Server instances found on the network, as "server" or "server\instance".
    ''' </summary>
    Public Function SQLServerList() As List(Of String)
        Dim servers As New List(Of String)
        Dim sources As DataTable = SqlDataSourceEnumerator.Instance.GetDataSources()

        For Each source As DataRow In sources.Rows
            Dim server As String = source("ServerName").ToString()
            Dim instance As String = source("InstanceName").ToString()
            If instance <> "" Then
                server &= "\" & instance
            End If
            servers.Add(server)
        Next

        Return servers
    End Function

End Class
