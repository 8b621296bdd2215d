' Edits service groups and their ordered service items, loading both tables and the service list
' into the typed dataset on Load and writing changes back through two OleDb adapters. Saving goes
' through updatedatabase, which both OK and FormClosing call. Cancel detaches the closing handler
' first, so the form closes without saving. Before group rows are written, each one's org_id is
' set to its Group_ID. After the group table is saved and refilled, items of groups whose Group_ID
' equals org_id are renumbered in sequence.
Namespace ServiceGroups
Public Class ServiceGroupForm

    ''' <summary>
    ''' Both adapters are kept as fields so that updatedatabase and the delete handler can reuse the
    ''' commands built in Load.
    ''' </summary>
    Dim ServiceGroupAdapter As New OleDb.OleDbDataAdapter

    Dim ServiceGroupItemAdapter As New OleDb.OleDbDataAdapter

    Private Sub ServiceGroup_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        updatedatabase()
    End Sub

    Private Sub ServiceGroup_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' These adapters replace the empty ones created with the fields, so they must be set up
        ' before any Fill or Update runs.
        ServiceGroupAdapter = DataAccess.DatabaseHelper.CreateAdapterWithAllCommands("Select * from ServiceGroup")
        ServiceGroupItemAdapter = DataAccess.DatabaseHelper.CreateAdapterWithAllCommands("Select * from ServiceGroupItem")

        ServiceGroupAdapter.Fill(Me.SolvaRex, "ServiceGroup")
        ServiceGroupItemAdapter.Fill(Me.SolvaRex, "ServiceGroupItem")

        ' Service rows are merged in from a separate dataset rather than filled by an adapter
        ' here, so this form uses them only for lookups and never writes them back.
        Me.SolvaRex.Merge(DataAccess.DatabaseHelper.FillPbDataSet("select * from service", "service"))
    End Sub

    Private Sub ServiceGroupItemDataGridView_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ServiceGroupItemDataGridView.CellContentClick

    End Sub

    ''' <summary>
    ''' Returns the duration of the first Service row with this id, or 0 when none matches; for
    ''' example, an id with no service row yields 0.
    ''' </summary>
    Private Function GetServiceDuration(serviceid As Integer) As Integer
        GetServiceDuration = 0
        Dim ServicegGRows() As Global.SolvaRex.SolvaRexDataSet.ServiceRow = SolvaRex.Service.Select("service_id=" + serviceid.ToString)
        If ServicegGRows.Length > 0 Then
            GetServiceDuration = ServicegGRows(0).duration
        End If

    End Function


    Private Sub ServiceGroupItemBindingSource_CurrentChanged(sender As Object, e As System.EventArgs) Handles ServiceGroupItemBindingSource.CurrentChanged

    End Sub

    Private Sub ServiceGroupItemBindingSource_CurrentItemChanged(sender As Object, e As System.EventArgs) Handles ServiceGroupItemBindingSource.CurrentItemChanged

    End Sub

    Private Sub ServiceGroupItemDataGridView_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ServiceGroupItemDataGridView.CellValueChanged
        ' Runs only for edits in the Service column and only when a service is chosen; it skips
        ' when no column of that name exists.
        If ServiceGroupItemDataGridView.Columns("Service") Is Nothing Then Exit Sub
        If e.ColumnIndex <> ServiceGroupItemDataGridView.Columns("Service").Index Then Exit Sub
        If IsDBNull(ServiceGroupItemBindingSource.Current("service_id")) Then Exit Sub

        ' Replaces any duration already on the item with the chosen service's duration.
        ServiceGroupItemBindingSource.Current("duration") = GetServiceDuration(ServiceGroupItemBindingSource.Current("service_id"))
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        ' With the handler removed, closing does not call updatedatabase, so pending edits are not
        ' saved.
        RemoveHandler Me.FormClosing, AddressOf ServiceGroup_FormClosing
        Me.Close()
    End Sub
    Private Sub updatedatabase()
        Dim SourceMatch() As Global.SolvaRex.SolvaRexDataSet.ServiceGroupRow
        Dim ServiceMatch() As Global.SolvaRex.SolvaRexDataSet.ServiceGroupItemRow
        Dim ServiceMatchRow As Global.SolvaRex.SolvaRexDataSet.ServiceGroupItemRow
        Dim SequenceNumber As Integer
        ' Ending edits commits pending grid input to the rows, so GetChanges and Update see it.
        Me.ServiceGroupBindingSource.EndEdit()
        Me.ServiceGroupItemBindingSource.EndEdit()
        For Each CurrentRow As Global.SolvaRex.SolvaRexDataSet.ServiceGroupRow In Me.SolvaRex.ServiceGroup.Rows
            ' Deleted rows are skipped because reading their fields throws.
            If CurrentRow.RowState <> DataRowState.Deleted Then CurrentRow.org_id = CurrentRow.Group_ID
        Next
        Dim DataTableChange As DataTable
        ' The table is written only when it has changes; it is then cleared and refilled, so its
        ' rows hold what is now stored.
        DataTableChange = Me.SolvaRex.ServiceGroup.GetChanges
        If DataTableChange Is Nothing Then
        ElseIf DataTableChange.Rows.Count = 0 Then
        Else
            Me.ServiceGroupAdapter.Update(Me.SolvaRex.ServiceGroup)
            Me.SolvaRex.ServiceGroup.Clear()
            Me.ServiceGroupAdapter.Fill(Me.SolvaRex.ServiceGroup)
        End If

        ' This filter compares two columns within each row, keeping groups whose Group_ID equals
        ' org_id.
        SourceMatch = Me.SolvaRex.ServiceGroup.Select("Group_ID=org_id")
        If SourceMatch.Length > 0 Then
            For Each SourceRow As Global.SolvaRex.SolvaRexDataSet.ServiceGroupRow In SourceMatch
                ' Each matching item gets the group's Group_ID and a sequence starting at 1 in the
                ' order Select returns; for example, three items become 1, 2 and 3.
                ServiceMatch = Me.SolvaRex.ServiceGroupItem.Select("group_id=" + SourceRow.org_id.ToString)
                If ServiceMatch.Length > 0 Then
                    SequenceNumber = 0
                    For Each ServiceMatchRow In ServiceMatch
                        ServiceMatchRow.Group_ID = SourceRow.Group_ID
                        SequenceNumber = SequenceNumber + 1
                        ServiceMatchRow.sequence = SequenceNumber
                    Next
                End If
            Next
        End If

        DataTableChange = Me.SolvaRex.ServiceGroupItem.GetChanges
        If DataTableChange Is Nothing Then
        Else
            ' Item changes are written after the group pass, so the renumbered sequences are saved
            ' too.
            Me.ServiceGroupItemAdapter.Update(Me.SolvaRex.ServiceGroupItem)
            Me.SolvaRex.ServiceGroupItem.Clear()
            Me.ServiceGroupItemAdapter.Fill(Me.SolvaRex, "ServiceGroupItem")
        End If

    End Sub

    Private Sub btnOK_Click(sender As System.Object, e As System.EventArgs) Handles btnOK.Click
        updatedatabase()
    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As System.Object, e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click
    End Sub

    Private Sub BindingNavigatorDeleteItem_Click(sender As System.Object, e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click
        Dim SingleGroupAlias As String
        Dim CancelEdit As String

        ' With no current group there is nothing to delete. Otherwise, after confirmation, the
        ' deletion is written at once rather than waiting for OK.
        If Me.ServiceGroupBindingSource.Current Is Nothing Then Exit Sub
        If MsgBox("Are you sure you want to delete this group ?", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Me.ServiceGroupBindingSource.EndEdit()
            Me.ServiceGroupItemBindingSource.EndEdit()
            SingleGroupAlias = Me.ServiceGroupBindingSource.Current("alias")
            Me.ServiceGroupBindingSource.RemoveCurrent()
            CancelEdit = "cancel edit because column changed. alias =" + SingleGroupAlias
            Me.ServiceGroupAdapter.Update(Me.SolvaRex.ServiceGroup)
            Me.SolvaRex.ServiceGroup.Clear()
            Me.ServiceGroupAdapter.Fill(Me.SolvaRex.ServiceGroup)
            CancelEdit = "after load" + SingleGroupAlias
            ' Pending item edits are written here too, and then both tables are reloaded from the
            ' database.
            Me.ServiceGroupItemAdapter.Update(Me.SolvaRex.ServiceGroupItem)
            Me.SolvaRex.ServiceGroupItem.Clear()
            Me.ServiceGroupItemAdapter.Fill(Me.SolvaRex, "ServiceGroupItem")
        End If
    End Sub
End Class
End Namespace
