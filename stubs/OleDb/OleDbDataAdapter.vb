' Stands in for System.Data.OleDb.OleDbDataAdapter, OleDbCommandBuilder and the row-update events (Mono's OleDb
' throws on every call). Fill and Update are System.Data.Common's; the builder reads key columns from SQLite.
Imports System.Data.Common

Namespace System.Data.OleDb

    Public Delegate Sub OleDbRowUpdatedEventHandler(sender As Object, e As OleDbRowUpdatedEventArgs)
    Public Delegate Sub OleDbRowUpdatingEventHandler(sender As Object, e As OleDbRowUpdatingEventArgs)

    Public NotInheritable Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs
        Public Sub New(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
        Public Shadows ReadOnly Property Command As OleDbCommand
            Get
                Return DirectCast(MyBase.Command, OleDbCommand)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Unlike System.Data.OleDb, this class has no Command property typed as OleDbCommand, so a
    ''' RowUpdating handler gets the base class's IDbCommand and must cast it itself.
    ''' </summary>
    Public NotInheritable Class OleDbRowUpdatingEventArgs
        Inherits RowUpdatingEventArgs
        Public Sub New(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping)
            MyBase.New(dataRow, command, statementType, tableMapping)
        End Sub
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Event RowUpdated As OleDbRowUpdatedEventHandler
        Public Event RowUpdating As OleDbRowUpdatingEventHandler

        Public Sub New()
        End Sub
        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub
        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub
        Public Sub New(selectCommandText As String, selectConnectionString As String)
            Me.New(selectCommandText, New OleDbConnection(selectConnectionString))
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property
        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property
        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property
        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return DirectCast(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property

        Protected Overrides Function CreateRowUpdatedEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatedEventArgs
            Return New OleDbRowUpdatedEventArgs(dataRow, command, statementType, tableMapping)
        End Function
        Protected Overrides Function CreateRowUpdatingEvent(dataRow As DataRow, command As IDbCommand, statementType As StatementType, tableMapping As DataTableMapping) As RowUpdatingEventArgs
            Return New OleDbRowUpdatingEventArgs(dataRow, command, statementType, tableMapping)
        End Function
        Protected Overrides Sub OnRowUpdated(value As RowUpdatedEventArgs)
            RaiseEvent RowUpdated(Me, DirectCast(value, OleDbRowUpdatedEventArgs))
        End Sub
        Protected Overrides Sub OnRowUpdating(value As RowUpdatingEventArgs)
            RaiseEvent RowUpdating(Me, DirectCast(value, OleDbRowUpdatingEventArgs))
        End Sub
    End Class

    Public NotInheritable Class OleDbCommandBuilder
        Inherits DbCommandBuilder

        Public Sub New()
            QuotePrefix = "[" : QuoteSuffix = "]"
        End Sub
        Public Sub New(adapter As OleDbDataAdapter)
            Me.New() : DataAdapter = adapter
        End Sub

        Public Shadows Property DataAdapter As OleDbDataAdapter
            Get
                Return DirectCast(MyBase.DataAdapter, OleDbDataAdapter)
            End Get
            Set(value As OleDbDataAdapter)
                MyBase.DataAdapter = value
            End Set
        End Property
        Public Shadows Function GetInsertCommand() As OleDbCommand
            Return DirectCast(MyBase.GetInsertCommand(), OleDbCommand)
        End Function
        Public Shadows Function GetUpdateCommand() As OleDbCommand
            Return DirectCast(MyBase.GetUpdateCommand(), OleDbCommand)
        End Function
        Public Shadows Function GetDeleteCommand() As OleDbCommand
            Return DirectCast(MyBase.GetDeleteCommand(), OleDbCommand)
        End Function
        Public Shadows Function GetInsertCommand(useColumnsForParameterNames As Boolean) As OleDbCommand
            Return DirectCast(MyBase.GetInsertCommand(useColumnsForParameterNames), OleDbCommand)
        End Function
        Public Shadows Function GetUpdateCommand(useColumnsForParameterNames As Boolean) As OleDbCommand
            Return DirectCast(MyBase.GetUpdateCommand(useColumnsForParameterNames), OleDbCommand)
        End Function
        Public Shadows Function GetDeleteCommand(useColumnsForParameterNames As Boolean) As OleDbCommand
            Return DirectCast(MyBase.GetDeleteCommand(useColumnsForParameterNames), OleDbCommand)
        End Function

        ''' <summary>
        ''' The body is empty, so generated parameters keep OleDbParameter's defaults (type
        ''' VarWChar, precision and scale 0). The System.Data.OleDb builder sets the type, precision
        ''' and scale of each parameter from the column's schema row.
        ''' </summary>
        Protected Overrides Sub ApplyParameterInfo(parameter As DbParameter, datarow As DataRow, statementType As StatementType, whereClause As Boolean)
        End Sub
        Protected Overloads Overrides Function GetParameterName(parameterOrdinal As Integer) As String
            Return "p" & parameterOrdinal
        End Function
        Protected Overloads Overrides Function GetParameterName(parameterName As String) As String
            Return parameterName
        End Function
        Protected Overrides Function GetParameterPlaceholder(parameterOrdinal As Integer) As String
            Return "?"
        End Function
        Protected Overrides Sub SetRowUpdatingHandler(adapter As DbDataAdapter)
            Dim a As OleDbDataAdapter = DirectCast(adapter, OleDbDataAdapter)
            If adapter IsNot MyBase.DataAdapter Then
                AddHandler a.RowUpdating, AddressOf OnRowUpdating
            Else
                RemoveHandler a.RowUpdating, AddressOf OnRowUpdating
            End If
        End Sub
        Private Sub OnRowUpdating(sender As Object, e As OleDbRowUpdatingEventArgs)
            RowUpdatingHandler(e)
        End Sub
    End Class
End Namespace
