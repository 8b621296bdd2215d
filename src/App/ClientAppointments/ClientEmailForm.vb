' Lists one client's rows from the ApptEmail table in a grid and lets the user open or delete
' those appointments. The client comes from SelectedCustomerId, which a caller sets before load or
' which the name box and search dialog change. Each client change goes through
' FullNameComboBox_SelectedIndexChanged into RefreshAppointments, which rebuilds the adapter's
' query. Opening and most deleting go through the shared scheduler in AppState.CurrentSession,
' which StartBookSession must create first. The grid's own row deletion removes rows from
' ApptEmail directly.
Imports System.Data.OleDb
Imports Utilities
Imports Session
Imports ClientSelection
Imports Scheduling3

Namespace App.ClientAppointments
Public Class ClientEmailForm
    ''' <summary>
    ''' Zero means no client is chosen; the name box overwrites this on every selection change.
    ''' </summary>
    Public SelectedCustomerId As Integer = 0

    Private Sub FormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not AppointmentUtilities.CheckScreenAccess("frmEmail", Nothing) Then
            Me.Close()
        Else
            ' Filling the name box selects its first client; a client the caller chose is selected again.
            Dim chosen As Integer = SelectedCustomerId
            ClientAdapter.Fill(SolvaRex)
            If chosen <> 0 Then FullNameComboBox.SelectedValue = chosen
            RefreshAppointments()
        End If
    End Sub

    Private Sub RefreshAppointments()
        ' Clearing first keeps the previous client's rows from staying beside the ones Fill adds.
        Me.SolvaRex.ApptEmail.Clear()
        Me.Client_IDTextBox.Text = SelectedCustomerId
        ' The filter is rebuilt from SelectedCustomerId on each call, e.g. 42 gives WHERE
        ' (Client_ID = 42); later Fill calls reuse this text, so they reload the same client.
        Me.EmailApptAdapter.SelectCommand.CommandText = "SELECT ApptEmail.ApptID, ApptEmail.Id, ApptEmail.Client_ID, ApptEmail.ClientName, ApptEmail.Day_Date, ApptEmail.Name, ApptEmail.Employee, ApptEmail.Status FROM ApptEmail WHERE (Client_ID = " & SelectedCustomerId & ")"
        Me.EmailApptAdapter.Fill(Me.SolvaRex)
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim row As DataGridViewRow
        Dim du As Boolean

        If Not AppointmentUtilities.CheckScreenAccess("frmEmail", Nothing) Then Exit Sub
        If MsgBox("Delete All?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            StartBookSession()
            ' Deletes run with the scheduler in edit mode, which is switched off again after the
            ' loop.
            AppState.CurrentSession.IsEditMode = True
            For Each row In ApptEmailDataGridView.Rows
                ' The result of each delete is not checked; the grid is refilled from the database
                ' afterward instead of losing rows one by one.
                du = AppState.CurrentSession.DeleteAppointmentByTag(ApptEmailDataGridView.Rows(row.Index).DataBoundItem("ApptID"))
            Next
            AppState.CurrentSession.IsEditMode = False
            Me.SolvaRex.ApptEmail.Clear()
            Me.EmailApptAdapter.Fill(Me.SolvaRex)
        End If
    End Sub

    Private Sub FormClosing(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ' The book's session is made when none is open; Show then Hide runs the scheduler's Load once without leaving
    ' it on screen.
    Private Sub StartBookSession()
        If AppState.CurrentSession Is Nothing Then AppState.CurrentSession = New SchedulerForm()
        If AppState.CurrentSession.AutoRefresh = False Then
            AppState.CurrentSession.Show()
            AppState.CurrentSession.Hide()
        End If
    End Sub

    Private Sub ApptEmailDataGridView_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ApptEmailDataGridView.CellContentClick
        Dim du As Boolean
        If Not AppointmentUtilities.CheckScreenAccess("frmEmail", Nothing) Then Exit Sub
        ' A negative row index is a header click, which has no bound ApptID.
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 opens the appointment in the scheduler, and the list is refilled only when
        ' navigation returns True.
        If e.ColumnIndex() = 0 Then
            StartBookSession()
            du = AppState.CurrentSession.NavigateToAppointment(ApptEmailDataGridView.Rows(e.RowIndex).DataBoundItem("ApptID"))

            If du Then
                Me.SolvaRex.ApptEmail.Clear()
                Me.EmailApptAdapter.Fill(Me.SolvaRex)
            End If
        End If
        If e.ColumnIndex() = 1 Then
            If Not AppointmentUtilities.CheckScreenAccess("frmEmail", Nothing) Then Exit Sub
            StartBookSession()
            du = AppState.CurrentSession.DeleteAppointmentByTag(ApptEmailDataGridView.Rows(e.RowIndex).DataBoundItem("ApptID"))
            ' On success only the grid row is removed, without refilling from the database.
            If du Then ApptEmailDataGridView.Rows.RemoveAt(e.RowIndex)
        End If
    End Sub

    Private Sub ApptEmailDataGridView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ApptEmailDataGridView.KeyDown
    End Sub

    Private Sub ApptEmailDataGridView_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles ApptEmailDataGridView.UserDeletingRow
        Dim cmd As OleDbCommand

        If MsgBox("Are you sure you'd like to delete?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Unlike column 1, this deletes the ApptID row from ApptEmail with a parameterized
            ' command and does not go through the scheduler.
            cmd = New OleDbCommand("DELETE FROM ApptEmail WHERE ApptID = ?", OleDbConnection1)
            cmd.Parameters.AddWithValue("ApptID", e.Row.DataBoundItem("ApptID"))
            If OleDbConnection1.State <> ConnectionState.Open Then OleDbConnection1.Open()
            cmd.ExecuteNonQuery()
        Else
            ' Cancelling keeps the row in both the grid and the table.
            e.Cancel = True
        End If
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub AddApptButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub FullNameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullNameComboBox.SelectedIndexChanged
        ' Setting SelectedValue in FormLoad or btnSearch leads here, so this handler keeps the
        ' client id, title and list in step.
        SelectedCustomerId = FullNameComboBox.SelectedValue
        Me.Text = "EMails History " & FullNameComboBox.Text
        RefreshAppointments()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Using frmFind As New ClientSelectForm()
        If frmFind.ShowDialog() = DialogResult.OK Then
            ' Assigning the id fires the name box's change handler, which reloads the list; Using
            ' disposes the dialog whatever it returns.
            FullNameComboBox.SelectedValue = frmFind._selectedClientId
        End If
        End Using
    End Sub

End Class
End Namespace
