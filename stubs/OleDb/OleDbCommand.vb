' Stands in for System.Data.OleDb.OleDbCommand (Mono's OleDb throws on every call). The Jet SQL text goes through
' JetSql.Translate and runs on the connection's SQLite file; "?" parameters are bound by position.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private ReadOnly _parameters As New OleDbParameterCollection
        ''' <summary>
        ''' The transaction is only stored: it is never handed to the SQLite command, and nothing
        ''' checks it against the connection. OleDbCommand throws when its connection has a pending
        ''' local transaction that the command was not given.
        ''' </summary>
        Private _transaction As DbTransaction

        Public Sub New()
        End Sub
        Public Sub New(cmdText As String)
            CommandText = cmdText
        End Sub
        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText : Me.Connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Public Shadows Property Connection As OleDbConnection

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return Connection
            End Get
            Set(value As DbConnection)
                Connection = DirectCast(value, OleDbConnection)
            End Set
        End Property
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return _transaction
            End Get
            Set(value As DbTransaction)
                _transaction = value
            End Set
        End Property
        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property
        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>
        ''' Cancel and Prepare do nothing here, so a running command cannot be stopped, and Prepare
        ''' neither checks the connection nor prepares anything ahead of execution.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub
        Public Overrides Sub Prepare()
        End Sub
        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function
        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        ' Builds the SQLite command: translated text, one @pN per "?" with the N-th parameter's value.
        Private Function Build() As SqliteCommand
            If Connection Is Nothing OrElse Connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command requires an open and available Connection. The connection's current state is closed.")
            End If
            If String.IsNullOrEmpty(CommandText) Then Throw New InvalidOperationException("The command's CommandText property has not been initialized.")
            Dim likeParameters As New List(Of Integer)
            Dim count As Integer
            Dim text As String = If(CommandType = CommandType.TableDirect, "SELECT * FROM [" & CommandText & "]", CommandText)
            Dim values As Object() = SavedQuery(text)
            Dim cmd As SqliteCommand = Connection.Inner.CreateCommand()
            cmd.CommandText = JetSql.Translate(text, likeParameters, count)
            cmd.CommandTimeout = CommandTimeout
            If count > If(values Is Nothing, _parameters.Count, values.Length) Then Throw New OleDbException("No value given for one or more required parameters.")
            For i As Integer = 0 To count - 1
                If values IsNot Nothing Then cmd.Parameters.Add(New SqliteParameter("@p" & i, JetSql.ToSqlite(values(i), False, False))) : Continue For
                cmd.Parameters.Add(New SqliteParameter("@p" & i, JetSql.ToSqlite(_parameters(i).Value, likeParameters.Contains(i), _parameters(i).OleDbType = OleDbType.Date)))
            Next
            Return cmd
        End Function

        ' A saved query run by name, "Name v1,v2,...", as Access keeps them in its file: the SQL comes from table
        ' SavedQuery and the values, split on commas, stand for its "?" parameters in order ("" is Null, a date
        ' text a date); a name alone takes the command's own parameters. Returns Nothing and leaves the text alone
        ' for anything else.
        Private Function SavedQuery(ByRef text As String) As Object()
            Dim m = System.Text.RegularExpressions.Regex.Match(text, "^\s*(\w+)(?:\s+(.*))?$", System.Text.RegularExpressions.RegexOptions.Singleline)
            If Not m.Success OrElse {"SELECT", "INSERT", "UPDATE", "DELETE", "CREATE", "DROP", "ALTER", "TRANSFORM", "PARAMETERS", "PRAGMA"}.Contains(m.Groups(1).Value.ToUpperInvariant()) Then Return Nothing
            Dim sql As Object
            Using look As SqliteCommand = Connection.Inner.CreateCommand()
                look.CommandText = "SELECT SQL FROM SavedQuery WHERE Name = @n"
                look.Parameters.Add(New SqliteParameter("@n", m.Groups(1).Value))
                Try
                    sql = look.ExecuteScalar()
                Catch ex As SqliteException
                    Return Nothing
                End Try
            End Using
            If sql Is Nothing OrElse sql Is DBNull.Value Then Return Nothing
            text = CStr(sql)
            If Not m.Groups(2).Success Then Return Nothing
            Dim d As Date
            Return m.Groups(2).Value.Split(","c).Select(Function(v) If(v.Trim() = "", DBNull.Value,
                If(Not IsNumeric(v) AndAlso Date.TryParse(v.Trim(), d), CObj(d), v.Trim()))).ToArray()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Using cmd As SqliteCommand = Build()
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Try
                Using cmd As SqliteCommand = Build()
                    Return cmd.ExecuteScalar()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function

        Protected Overrides Function ExecuteDbDataReader(behavior As CommandBehavior) As DbDataReader
            Try
                Dim cmd As SqliteCommand = Build()
                Return New JetDataReader(cmd.ExecuteReader(behavior), cmd.CommandText, Connection.Inner)
            Catch ex As SqliteException
                Throw New OleDbException(ex.Message, ex)
            End Try
        End Function
    End Class
End Namespace
