' Stands in for System.Data.OleDb.OleDbConnection (Mono's OleDb throws on every call). It opens the SQLite file that
' "Data Source" names (|DataDirectory| is AppDomain data "DataDirectory", else the program's folder), ignores the
' Jet-only keys, and makes a missing file from Data/Schema.sql next to the program.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Friend Inner As SqliteConnection

        Public Sub New()
        End Sub
        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                ' Any string is stored as given, whether or not the connection is open and
                ' whatever its keys; System.Data.OleDb throws on a malformed string and on a
                ' change while the connection is open.
                _connectionString = If(value, "")
            End Set
        End Property

        Private Function Key(name As String) As String
            For Each part As String In _connectionString.Split(";"c)
                Dim i As Integer = part.IndexOf("="c)
                ' A value quoted so as to hold a semicolon is cut at that semicolon here, which
                ' the OLE DB connection-string parser does not do.
                If i > 0 AndAlso String.Equals(part.Substring(0, i).Trim(), name, StringComparison.OrdinalIgnoreCase) Then Return part.Substring(i + 1).Trim()
            Next
            Return ""
        End Function

        Public ReadOnly Property Provider As String
            Get
                Return Key("Provider")
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim dir As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(dir) Then dir = AppDomain.CurrentDomain.BaseDirectory
                Dim file As String = Key("Data Source").Replace("|DataDirectory|", dir.TrimEnd("/"c, "\"c) & "\")
                Return file.Replace("\"c, Path.DirectorySeparatorChar)
            End Get
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                ' A fixed value, returned even while the connection is closed, where
                ' System.Data.OleDb throws on a closed connection.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Inner Is Nothing, ConnectionState.Closed, Inner.State)
            End Get
        End Property

        Public Overrides Sub ChangeDatabase(databaseName As String)
        End Sub

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            If Key("Data Source") = "" Then Throw New InvalidOperationException("The ConnectionString property has not been initialized.")
            Dim file As String = DataSource
            Dim schema As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "Schema.sql")
            Dim create As Boolean = Not IO.File.Exists(file)
            If create AndAlso Not IO.File.Exists(schema) Then Throw New OleDbException("Could not find file '" & file & "'.")
            JetSql.RegisterFunctions()
            Inner = New SqliteConnection("Data Source=" & file & ";Default Timeout=10")
            Inner.Open()
            If create Then
                Using cmd As SqliteCommand = Inner.CreateCommand()
                    cmd.CommandText = IO.File.ReadAllText(schema)
                    cmd.ExecuteNonQuery()
                End Using
            End If
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If Inner Is Nothing Then Return
            Inner.Dispose()
            Inner = Nothing
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        ' The command builder asks how parameters are written: "?" markers only, as Jet has.
        Public Overrides Function GetSchema(collectionName As String) As DataTable
            If Not String.Equals(collectionName, DbMetaDataCollectionNames.DataSourceInformation, StringComparison.OrdinalIgnoreCase) Then Return MyBase.GetSchema(collectionName)
            Dim t As New DataTable(DbMetaDataCollectionNames.DataSourceInformation)
            t.Columns.Add(DbMetaDataColumnNames.ParameterMarkerFormat, GetType(String))
            t.Columns.Add(DbMetaDataColumnNames.ParameterNamePattern, GetType(String))
            t.Columns.Add(DbMetaDataColumnNames.ParameterNameMaxLength, GetType(Integer))
            t.Rows.Add("?", "", 0)
            Return t
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            ' The isolation level is ignored and the SQLite transaction is returned as it is, not
            ' an OleDbTransaction.
            Return Inner.BeginTransaction()
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function
        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public NotInheritable Class OleDbException
        Inherits DbException
        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class
End Namespace
