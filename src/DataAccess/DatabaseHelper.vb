' Helpers that run SQL text against the shared Session.AppState.SecondaryConnection and hand back
' results as adapters, typed datasets, scalars or row counts. Most helpers open the connection
' first if it is not already open, and then leave it open for later calls. The fill and execute
' helpers catch every exception and return an empty dataset, 0 or a flag instead, so callers
' cannot tell a failure from an empty result. ExecuteAndGetId and GetLastIdentity follow a
' statement with a stored scalar query on the same connection.
Imports System.Data.OleDb


Namespace DataAccess

    Module DatabaseHelper
        ''' <summary>
        ''' The command builder derives the update, delete and insert commands from this select
        ''' text, so the query should read a single table and include its key columns. No exception
        ''' is caught here, so build failures reach the caller.
        ''' </summary>
        Public Function CreateAdapterWithAllCommands(ByVal SQLQuery As String) As OleDbDataAdapter
            Dim adapt As OleDbDataAdapter = New OleDbDataAdapter(SQLQuery, Session.AppState.SecondaryConnection)

            Dim oleDBCmdBldr As OleDbCommandBuilder = New OleDbCommandBuilder(adapt)
            adapt.UpdateCommand = oleDBCmdBldr.GetUpdateCommand()
            adapt.DeleteCommand = oleDBCmdBldr.GetDeleteCommand()
            adapt.InsertCommand = oleDBCmdBldr.GetInsertCommand()
            Return adapt
        End Function
        ''' <summary>
        ''' Only the insert command is generated, so the adapter's Update can add rows but cannot
        ''' change or delete them.
        ''' </summary>
        Public Function CreateAdapterWithInsert(ByVal SQLQuery As String) As OleDbDataAdapter
            Dim adapt As OleDbDataAdapter = New OleDbDataAdapter(SQLQuery, Session.AppState.SecondaryConnection)

            Dim oleDBCmdBldr As OleDbCommandBuilder = New OleDbCommandBuilder(adapt)
            adapt.InsertCommand = oleDBCmdBldr.GetInsertCommand()
            Return adapt
        End Function
        ''' <summary>
        ''' Runs a stored query and converts its scalar result to Integer. The connection is not
        ''' opened here, so the caller must already have it open.
        ''' </summary>
        Public Function GetLastIdentity() As Integer
            Dim cmd As OleDbCommand = New OleDbCommand(Localization.ResourceStrings.aced(198796), Session.AppState.SecondaryConnection)
            Return cmd.ExecuteScalar()
        End Function
        ''' <summary>
        ''' On any failure, the new dataset comes back with nothing filled into it. FillAaoDataSet
        ''' and FillHzDataSet follow the same steps for their own dataset types.
        ''' </summary>
        Public Function FillPbDataSet(ByVal SQL As String, ByVal table As String) As SolvaRex.SolvaRexDataSet
            Dim ds As SolvaRex.SolvaRexDataSet = New SolvaRex.SolvaRexDataSet
            Try
                If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then
                    Session.AppState.SecondaryConnection.Open()
                End If
                Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(SQL, Session.AppState.SecondaryConnection)
                adapter.Fill(ds, table)
            Catch ex As Exception

            End Try
            Return ds
        End Function
        Public Function FillAaoDataSet(ByVal SQL As String, ByVal table As String) As Scheduling.SchedulingDataSet
            Dim ds As Scheduling.SchedulingDataSet = New Scheduling.SchedulingDataSet
            Try
                If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then
                    Session.AppState.SecondaryConnection.Open()
                End If
                Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(SQL, Session.AppState.SecondaryConnection)
                adapter.Fill(ds, table)
            Catch ex As Exception

            End Try
            Return ds
        End Function
        ''' <summary>
        ''' Reads the first column value named by the resource key from the first row of the query
        ''' result. The result is 0 if the table is missing, has no rows, or anything throws; for
        ''' example, a Nothing Id throws on Length and gives 0.
        ''' </summary>
        Public Function CountRecords(ByVal SQL As String, ByVal Id As String) As Integer
            Dim ds As DataSet
            Dim i As Integer = 0
            Try
                Dim ssql As String = Localization.ResourceStrings.aced(198834) & SQL
                ' An empty Id leaves the query with only the prefix and SQL, and nothing else is
                ' appended.
                If Id.Length > 0 Then
                    ssql = ssql & Localization.ResourceStrings.aced(64248) & Id
                End If
                ds = FillPbDataSet(ssql, Localization.ResourceStrings.aced(198894))
                If ds.Tables.Contains(Localization.ResourceStrings.aced(198894)) Then
                    If ds.Tables(Localization.ResourceStrings.aced(198894)).Rows.Count > 0 Then
                        i = ds.Tables(Localization.ResourceStrings.aced(198894)).Rows(0)(Localization.ResourceStrings.aced(130760))
                    End If
                End If
            Catch ex As Exception

            End Try
            Return i
        End Function
        Public Function FillHzDataSet(ByVal SQL As String, ByVal table As String) As fa.ControlDataModel
            Dim ds As fa.ControlDataModel = New fa.ControlDataModel
            Try
                If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then
                    Session.AppState.SecondaryConnection.Open()
                End If
                Dim adapter As OleDbDataAdapter = New OleDbDataAdapter(SQL, Session.AppState.SecondaryConnection)
                adapter.Fill(ds, table)
            Catch ex As Exception

            End Try
            Return ds
        End Function
        ''' <summary>
        ''' The scalar query must run on the same connection right after the statement so that it
        ''' reads that statement's result. Any failure in either step returns 0.
        ''' </summary>
        Public Function ExecuteAndGetId(ByVal nSql As String) As Integer
            Dim intRecNum As Integer = 0
            Try
                If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then
                    Session.AppState.SecondaryConnection.Open()
                End If
                Dim comm As OleDbCommand
                Dim cmd As OleDbCommand = New OleDbCommand(nSql, Session.AppState.SecondaryConnection)
                cmd.CommandType = CommandType.Text
                cmd.ExecuteNonQuery()
                comm = New OleDbCommand(CStr(Localization.ResourceStrings.aced(198796)), Session.AppState.SecondaryConnection)
                intRecNum = comm.ExecuteScalar()
            Catch ex As Exception
            End Try
            Return intRecNum
        End Function
        ''' <summary>
        ''' Returns True when the statement runs. On an exception it returns False unless the
        ''' message contains a set text. Both checks use UCase with InStr, where 0 means the text
        ''' was not found, so matching ignores case.
        ''' </summary>
        Public Function TryExecuteCommand(ByVal strSqn As String) As Boolean
            Dim blnreturn As Boolean = True
            Try
                If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then

                    Session.AppState.SecondaryConnection.Open()

                End If
                Dim cmd As OleDbCommand = New OleDbCommand(strSqn, Session.AppState.SecondaryConnection)
                cmd.CommandType = CommandType.Text

                cmd.ExecuteNonQuery()
            Catch ex As Exception
                If InStr(UCase(ex.Message), UCase(Localization.ResourceStrings.aced(198906))) = 0 Then
                    blnreturn = False
                End If

                ' This check overrides the first one. If the SQL contains one set text and the
                ' error message contains another, the result is True even when the first check set
                ' it to False.
                If InStr(UCase(strSqn), UCase(Localization.ResourceStrings.aced(198956))) <> 0 _
                And InStr(UCase(ex.Message), UCase(Localization.ResourceStrings.aced(198984))) <> 0 Then
                    blnreturn = True
                End If
            End Try

            Return blnreturn
        End Function
        ''' <summary>
        ''' Returns the count from ExecuteNonQuery, which is -1 for statements other than insert,
        ''' update or delete. It returns 0 when anything throws. ExecuteCommandRows behaves the same
        ''' way.
        ''' </summary>
        Public Function ExecuteCommand(ByVal nSql As String) As Integer
            Dim intRecNum As Integer = 0
            Try
                If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then
                    Session.AppState.SecondaryConnection.Open()
                End If

                Dim cmd As OleDbCommand = New OleDbCommand(nSql, Session.AppState.SecondaryConnection)
                cmd.CommandType = CommandType.Text
                intRecNum = cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Return intRecNum
        End Function
        ' True while the program is in read-only mode (AppState.IsReadOnly); the scheduler then skips its edits.
        Public Function NoViewOnly() As Boolean
            Return Session.AppState.IsReadOnly
        End Function
        Public Function ExecuteCommandRows(ByVal nSql As String) As Integer
            Dim intRecNum As Integer = 0
            Try
                If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then
                    Session.AppState.SecondaryConnection.Open()
                End If

                Dim cmd As OleDbCommand = New OleDbCommand(nSql, Session.AppState.SecondaryConnection)
                cmd.CommandType = CommandType.Text
                intRecNum = cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Return intRecNum
        End Function
    End Module
End Namespace
