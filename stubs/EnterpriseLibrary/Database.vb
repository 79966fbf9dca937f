' Stand-in for Enterprise Library's Data Access Application Block Database (SQL Server flavour),
' working on MariaDB through MySqlConnector. It takes the T-SQL the callers send and turns it into
' MariaDB's: EXEC (or a bare procedure name) becomes CALL, TOP n becomes LIMIT n, ISNULL becomes
' IFNULL, dbo. is dropped and [names] become `names`.
Imports System.Text
Imports System.Text.RegularExpressions
Imports MySqlConnector

Namespace Microsoft.Practices.EnterpriseLibrary.Data

    ''' <summary>
    ''' One database; every call opens its own connection. A reader closes its connection when the
    ''' reader is closed.
    ''' </summary>
    Public Class Database

        Private ReadOnly _connectionString As String
        ' Number of parameters of each stored procedure, by name.
        Private ReadOnly _parameterCounts As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

        Private Shared ReadOnly ProcedureCall As New Regex(
            "^\s*(?:(EXEC|EXECUTE)\s+)?(?:(?:\[dbo\]|dbo)\.)?\[?(\w+)\]?(?:\s+(.*?))?\s*;?\s*$",
            RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private Shared ReadOnly StatementWords As New HashSet(Of String)(
            {"SELECT", "INSERT", "UPDATE", "DELETE", "CALL", "WITH", "SET", "SHOW", "CREATE", "DROP",
             "ALTER", "TRUNCATE", "REPLACE", "DECLARE", "BEGIN", "USE", "DO", "IF", "WHILE"},
            StringComparer.OrdinalIgnoreCase)
        Private Shared ReadOnly SchemaPrefix As New Regex("(?:\[dbo\]|\bdbo)\.", RegexOptions.IgnoreCase)
        Private Shared ReadOnly BracketName As New Regex("\[([^\]]*)\]")
        Private Shared ReadOnly IsNullCall As New Regex("\bISNULL(\s*\()", RegexOptions.IgnoreCase)
        Private Shared ReadOnly TopClause As New Regex("(\bSELECT\s+(?:DISTINCT\s+)?)TOP\s*\(?\s*(\d+)\s*\)?\s+", RegexOptions.IgnoreCase)

        Public Sub New(connectionString As String)
            _connectionString = connectionString
        End Sub

        Public ReadOnly Property ConnectionString As String
            Get
                Return _connectionString
            End Get
        End Property

        Public Function GetSqlStringCommand(query As String) As DbCommand
            Return New MySqlCommand(query)
        End Function

        Public Sub AddInParameter(command As DbCommand, name As String, dbType As DbType, value As Object)
            Dim parameter = command.CreateParameter()
            parameter.ParameterName = name
            parameter.DbType = dbType
            parameter.Direction = ParameterDirection.Input
            parameter.Value = If(value Is Nothing, DBNull.Value, value)
            command.Parameters.Add(parameter)
        End Sub

        Public Function ExecuteReader(commandType As CommandType, commandText As String) As IDataReader
            Dim connection = OpenConnection()
            Try
                Return TextCommand(connection, commandType, commandText).ExecuteReader(CommandBehavior.CloseConnection)
            Catch
                connection.Dispose()
                Throw
            End Try
        End Function

        Public Function ExecuteReader(storedProcedureName As String, ParamArray parameterValues As Object()) As IDataReader
            Dim connection = OpenConnection()
            Try
                Return ProcedureCommand(connection, storedProcedureName, parameterValues).ExecuteReader(CommandBehavior.CloseConnection)
            Catch
                connection.Dispose()
                Throw
            End Try
        End Function

        Public Function ExecuteReader(command As DbCommand) As IDataReader
            Dim connection = OpenConnection()
            Try
                PrepareCommand(command, connection)
                Return command.ExecuteReader(CommandBehavior.CloseConnection)
            Catch
                connection.Dispose()
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Nothing when there is no row, DBNull when the first column of the first row is NULL.
        ''' </summary>
        Public Function ExecuteScalar(command As DbCommand) As Object
            Using connection = OpenConnection()
                PrepareCommand(command, connection)
                Return command.ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteScalar(commandType As CommandType, commandText As String) As Object
            Using connection = OpenConnection()
                Return TextCommand(connection, commandType, commandText).ExecuteScalar()
            End Using
        End Function

        Public Function ExecuteScalar(storedProcedureName As String, ParamArray parameterValues As Object()) As Object
            Using connection = OpenConnection()
                Return ProcedureCommand(connection, storedProcedureName, parameterValues).ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' Rows affected; for a procedure, those of its last statement.
        ''' </summary>
        Public Function ExecuteNonQuery(storedProcedureName As String, ParamArray parameterValues As Object()) As Integer
            Using connection = OpenConnection()
                Return ProcedureCommand(connection, storedProcedureName, parameterValues).ExecuteNonQuery()
            End Using
        End Function

        Private Function OpenConnection() As MySqlConnection
            Dim connection As New MySqlConnection(_connectionString)
            Try
                connection.Open()
            Catch
                connection.Dispose()
                Throw
            End Try
            Return connection
        End Function

        Private Shared Sub PrepareCommand(command As DbCommand, connection As MySqlConnection)
            command.Connection = connection
            command.CommandText = TranslateText(command.CommandText)
        End Sub

        ''' <summary>
        ''' A procedure called with values: CALL name(@p0, ...), the values bound in order. Their
        ''' number must be the procedure's number of parameters.
        ''' </summary>
        Private Function ProcedureCommand(connection As MySqlConnection, name As String, values As Object()) As MySqlCommand
            If values Is Nothing OrElse values.Length = 0 Then
                Return CallCommand(connection, name, New List(Of String))
            End If
            Dim count = ParameterCount(connection, name)
            If count >= 0 AndAlso count <> values.Length Then
                Throw New InvalidOperationException("The number of parameters does not match number of values for stored procedure.")
            End If
            Dim command As New MySqlCommand With {.Connection = connection}
            Dim names As New List(Of String)
            For i = 0 To values.Length - 1
                names.Add("@p" & i)
                command.Parameters.AddWithValue("@p" & i, If(values(i) Is Nothing, DBNull.Value, values(i)))
            Next
            command.CommandText = "CALL " & name.Trim() & "(" & String.Join(", ", names) & ")"
            Return command
        End Function

        ''' <summary>
        ''' A command from SQL text: "EXEC name args", "name args" or a bare procedure name become a
        ''' CALL; other text is translated.
        ''' </summary>
        Private Function TextCommand(connection As MySqlConnection, commandType As CommandType, commandText As String) As MySqlCommand
            If commandType = CommandType.StoredProcedure Then
                Return CallCommand(connection, commandText.Trim(), New List(Of String))
            End If
            Dim match = ProcedureCall.Match(commandText)
            If match.Success AndAlso (match.Groups(1).Success OrElse Not StatementWords.Contains(match.Groups(2).Value)) Then
                Return CallCommand(connection, match.Groups(2).Value, SplitArguments(match.Groups(3).Value))
            End If
            Return New MySqlCommand(TranslateText(commandText), connection)
        End Function

        ''' <summary>
        ''' CALL name(args), trailing parameters the arguments leave out given NULL.
        ''' </summary>
        Private Function CallCommand(connection As MySqlConnection, name As String, arguments As List(Of String)) As MySqlCommand
            Dim count = ParameterCount(connection, name)
            While arguments.Count < count
                arguments.Add("NULL")
            End While
            Return New MySqlCommand("CALL " & name & "(" & String.Join(", ", arguments) & ")", connection)
        End Function

        ''' <summary>
        ''' Number of parameters the procedure declares, or -1 when there is no such procedure (the
        ''' CALL then fails on the server with its own message).
        ''' </summary>
        Private Function ParameterCount(connection As MySqlConnection, name As String) As Integer
            SyncLock _parameterCounts
                If _parameterCounts.ContainsKey(name) Then Return _parameterCounts(name)
            End SyncLock
            Dim query = "SELECT (SELECT COUNT(*) FROM information_schema.ROUTINES WHERE ROUTINE_SCHEMA = DATABASE() AND ROUTINE_TYPE = 'PROCEDURE' AND ROUTINE_NAME = @name), " &
                        "(SELECT COUNT(*) FROM information_schema.PARAMETERS WHERE SPECIFIC_SCHEMA = DATABASE() AND ROUTINE_TYPE = 'PROCEDURE' AND SPECIFIC_NAME = @name)"
            Dim found As Long, count As Integer
            Using command As New MySqlCommand(query, connection)
                command.Parameters.AddWithValue("@name", name)
                Using reader = command.ExecuteReader()
                    reader.Read()
                    found = Convert.ToInt64(reader(0))
                    count = Convert.ToInt32(reader(1))
                End Using
            End Using
            If found = 0 Then Return -1
            SyncLock _parameterCounts
                _parameterCounts(name) = count
            End SyncLock
            Return count
        End Function

        ''' <summary>
        ''' Splits "a, 'b,c', 3" at the commas outside quotes.
        ''' </summary>
        Private Shared Function SplitArguments(text As String) As List(Of String)
            Dim arguments As New List(Of String)
            If String.IsNullOrWhiteSpace(text) Then Return arguments
            Dim current As New StringBuilder
            Dim inQuote = False
            For Each c In text
                If c = "'"c Then inQuote = Not inQuote
                If c = ","c AndAlso Not inQuote Then
                    arguments.Add(current.ToString().Trim())
                    current.Clear()
                Else
                    current.Append(c)
                End If
            Next
            arguments.Add(current.ToString().Trim())
            Return arguments
        End Function

        ''' <summary>
        ''' T-SQL text to MariaDB text; quoted literals are left as they are.
        ''' </summary>
        Private Shared Function TranslateText(sql As String) As String
            Dim result As New StringBuilder
            Dim limit As String = Nothing
            Dim position = 0
            While position < sql.Length
                Dim quote = sql(position)
                If quote = "'"c OrElse quote = "`"c Then
                    Dim finish = position + 1
                    While finish < sql.Length
                        If sql(finish) = quote Then
                            If finish + 1 < sql.Length AndAlso sql(finish + 1) = quote Then
                                finish += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        finish += 1
                    End While
                    finish = Math.Min(finish + 1, sql.Length)
                    result.Append(sql, position, finish - position)
                    position = finish
                Else
                    Dim finish = sql.IndexOfAny({"'"c, "`"c}, position)
                    If finish < 0 Then finish = sql.Length
                    Dim code = sql.Substring(position, finish - position)
                    code = SchemaPrefix.Replace(code, "")
                    code = BracketName.Replace(code, "`$1`")
                    code = IsNullCall.Replace(code, "IFNULL$1")
                    Dim top = TopClause.Match(code)
                    If top.Success Then
                        limit = top.Groups(2).Value
                        code = TopClause.Replace(code, "$1", 1)
                    End If
                    result.Append(code)
                    position = finish
                End If
            End While
            If limit Is Nothing Then Return result.ToString()
            Return result.ToString().TrimEnd().TrimEnd(";"c) & " LIMIT " & limit
        End Function

    End Class

End Namespace
