' A stand-in for SQL Server, for this project's tests and runs: this part hands the T-SQL to SQLite
' (Mono.Data.Sqlite) and types the results as SQL Server would.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>The result of one statement: columns and rows for a query, else the rows changed.</summary>
Public Class StatementResult
    Public Names As New List(Of String)
    ' int, bigint, real, float, decimal, datetime, bit, nvarchar, varbinary
    Public Types As New List(Of String)
    Public Precision As New List(Of Byte)
    Public Scale As New List(Of Byte)
    Public Rows As New List(Of Object())
    Public IsQuery As Boolean
    ' SELECT, INSERT, UPDATE, DELETE or other (no row count)
    Public Kind As String
    Public RowsAffected As Integer
End Class

Public Class SqliteBackend

    Private ReadOnly connection As SqliteConnection

    Public Sub New(ByVal path As String)
        connection = New SqliteConnection("Data Source=" & path & ";Version=3")
        connection.Open()
    End Sub

    ''' <summary>
    ''' Runs the statements of a batch in order. Results are added to results; the first failing
    ''' statement stops the batch and its message is returned (Nothing when all ran).
    ''' </summary>
    Public Function RunBatch(ByVal sql As String, ByVal parameters As Dictionary(Of String, Object), ByVal results As List(Of StatementResult)) As String
        ' One connection for every client: last_insert_rowid() stays with its batch
        SyncLock connection
            For Each statement As String In SplitStatements(Translate(sql))
                Try
                    results.Add(RunStatement(statement, parameters))
                Catch ex As Exception
                    Return ex.Message.Replace(vbLf, " ").Replace(vbCr, "")
                End Try
            Next
        End SyncLock
        Return Nothing
    End Function

    ' Only what SQLite lacks from the program's own T-SQL
    Private Shared Function Translate(ByVal sql As String) As String
        ' SCOPE_IDENTITY() becomes last_insert_rowid(), which gives 0 on a connection that has
        ' inserted nothing. SQL Server's SCOPE_IDENTITY() gives NULL when the current scope made
        ' no identity value.
        sql = Regex.Replace(sql, "SCOPE_IDENTITY\s*\(\s*\)", "last_insert_rowid()", RegexOptions.IgnoreCase)
        ' Any seed and increment in IDENTITY(seed, increment) are dropped, so keys here start at 1
        ' and step by 1. SQL Server honours the given seed and step, so IDENTITY(100, 5) starts at
        ' 100 there.
        sql = Regex.Replace(sql, "\bINT\s+IDENTITY\b(\s*\(\s*\d+\s*,\s*\d+\s*\))?(\s+NOT\s+NULL)?(\s+PRIMARY\s+KEY)?",
                            "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
        sql = Regex.Replace(sql, "\bIF\s+OBJECT_ID\s*\(\s*N?'[^']*'\s*(,\s*N?'U'\s*)?\)\s+IS\s+NULL\s+CREATE\s+TABLE\b",
                            "CREATE TABLE IF NOT EXISTS", RegexOptions.IgnoreCase)
        Return sql
    End Function

    ' Splits on ; outside strings and [names], dropping comments
    Private Shared Function SplitStatements(ByVal sql As String) As List(Of String)
        Dim statements As New List(Of String)
        Dim current As New StringBuilder()
        Dim i As Integer = 0
        While i < sql.Length
            Dim c As Char = sql(i)
            If c = "'"c OrElse c = "["c OrElse c = """"c Then
                Dim closing As Char = If(c = "["c, "]"c, c)
                Dim j As Integer = sql.IndexOf(closing, i + 1)
                If j < 0 Then j = sql.Length - 1
                current.Append(sql, i, j - i + 1)
                i = j + 1
            ElseIf c = "-"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "-"c Then
                Dim j As Integer = sql.IndexOf(vbLf, i)
                i = If(j < 0, sql.Length, j)
            ElseIf c = "/"c AndAlso i + 1 < sql.Length AndAlso sql(i + 1) = "*"c Then
                Dim j As Integer = sql.IndexOf("*/", i + 2)
                i = If(j < 0, sql.Length, j + 2)
            ElseIf c = ";"c Then
                statements.Add(current.ToString())
                current.Clear()
                i += 1
            Else
                current.Append(c)
                i += 1
            End If
        End While
        statements.Add(current.ToString())
        statements.RemoveAll(Function(s) s.Trim() = "")
        Return statements
    End Function

    Private Function RunStatement(ByVal statement As String, ByVal parameters As Dictionary(Of String, Object)) As StatementResult
        Dim result As New StatementResult()
        Dim firstWord As Match = Regex.Match(statement, "^\s*(\w+)")
        result.Kind = firstWord.Groups(1).Value.ToUpperInvariant()

        Using command As New SqliteCommand(statement, connection)
            For Each p As KeyValuePair(Of String, Object) In parameters
                command.Parameters.Add(New SqliteParameter(p.Key, p.Value))
            Next
            Using reader As SqliteDataReader = command.ExecuteReader()
                result.IsQuery = reader.FieldCount > 0
                If result.IsQuery Then
                    While reader.Read()
                        Dim values(reader.FieldCount - 1) As Object
                        reader.GetValues(values)
                        result.Rows.Add(values)
                    End While
                    For i As Integer = 0 To reader.FieldCount - 1
                        result.Names.Add(reader.GetName(i))
                        TypeColumn(result, i, reader.GetDataTypeName(i), reader.GetFieldType(i))
                    Next
                End If
                reader.Close()
                result.RowsAffected = reader.RecordsAffected
            End Using
        End Using
        If result.IsQuery Then result.RowsAffected = result.Rows.Count
        Return result
    End Function

    ''' <summary>
    ''' A column of a table gets its declared type (Mono.Data.Sqlite maps it to the field type);
    ''' a computed column gets the type of its values.
    ''' </summary>
    Private Shared Sub TypeColumn(ByVal result As StatementResult, ByVal index As Integer, ByVal declared As String, ByVal fieldType As Type)
        Dim precision As Byte = 0
        Dim scale As Byte = 0
        If String.IsNullOrEmpty(declared) Then
            fieldType = Nothing
            For Each row As Object() In result.Rows
                If Not IsDBNull(row(index)) Then
                    fieldType = row(index).GetType()
                    Exit For
                End If
            Next
        End If

        Dim sqlType As String
        ' A computed column whose values are all null, or that has no rows, is reported as int
        ' here. SQL Server types it from its expression, not from its values.
        If fieldType Is Nothing OrElse fieldType Is GetType(Integer) OrElse fieldType Is GetType(Short) OrElse fieldType Is GetType(Byte) Then
            sqlType = "int"
        ElseIf fieldType Is GetType(Long) Then
            ' Mono.Data.Sqlite maps an INTEGER column to Long, and the column is reported as
            ' bigint only if some value lies outside the Int32 range. SQL Server keeps a column's
            ' declared type whatever values it holds.
            sqlType = "int"
            For Each row As Object() In result.Rows
                If Not IsDBNull(row(index)) AndAlso (CLng(row(index)) > Integer.MaxValue OrElse CLng(row(index)) < Integer.MinValue) Then sqlType = "bigint"
            Next
        ElseIf fieldType Is GetType(Single) Then
            sqlType = "real"
        ElseIf fieldType Is GetType(Double) Then
            sqlType = "float"
        ElseIf fieldType Is GetType(Decimal) Then
            sqlType = "decimal"
            ' Without a declared (p, s), a decimal is reported here as precision 18, scale 6. SQL
            ' Server's default for a decimal is (18, 0).
            precision = 18
            scale = 6
            Dim m As Match = Regex.Match(declared, "\(\s*(\d+)\s*(,\s*(\d+)\s*)?\)")
            If m.Success Then
                precision = CByte(m.Groups(1).Value)
                scale = If(m.Groups(3).Success, CByte(m.Groups(3).Value), CByte(0))
            End If
        ElseIf fieldType Is GetType(DateTime) Then
            sqlType = "datetime"
        ElseIf fieldType Is GetType(Boolean) Then
            sqlType = "bit"
        ElseIf fieldType Is GetType(Byte()) Then
            sqlType = "varbinary"
        Else
            sqlType = "nvarchar"
        End If

        ' Every value in the column's type
        For Each row As Object() In result.Rows
            Dim v As Object = row(index)
            If IsDBNull(v) Then Continue For
            Select Case sqlType
                Case "int" : row(index) = Convert.ToInt32(v, CultureInfo.InvariantCulture)
                Case "bigint" : row(index) = Convert.ToInt64(v, CultureInfo.InvariantCulture)
                Case "real" : row(index) = Convert.ToSingle(v, CultureInfo.InvariantCulture)
                Case "float" : row(index) = Convert.ToDouble(v, CultureInfo.InvariantCulture)
                Case "decimal" : row(index) = Convert.ToDecimal(v, CultureInfo.InvariantCulture)
                Case "datetime" : row(index) = Convert.ToDateTime(v, CultureInfo.InvariantCulture)
                Case "bit" : row(index) = Convert.ToBoolean(v, CultureInfo.InvariantCulture)
                Case "varbinary" : If TypeOf v Is String Then row(index) = Encoding.UTF8.GetBytes(CStr(v))
                Case Else : row(index) = Convert.ToString(v, CultureInfo.InvariantCulture)
            End Select
        Next

        result.Types.Add(sqlType)
        result.Precision.Add(precision)
        result.Scale.Add(scale)
    End Sub

End Class
