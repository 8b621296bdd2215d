Namespace VendorContacts
Public Class VendorForm


    Private Sub PPRPlugin_VendorForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Commits the edit still pending in the bound controls; without this, the last typed value
        ' is not seen as a change.
        VendorBindingSource.EndEdit()
        ' GetChanges returns Nothing when no row was added, changed or deleted, so the adapter
        ' only runs when there is something to write.
        If Not SolvaRex.Vendor.GetChanges Is Nothing Then
            Me.VendorDataAdapter.Update(SolvaRex.Vendor)
        End If
    End Sub

    Private Sub PPRPlugin_VendorForm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Enter acts as Tab except in the two multiline boxes, where it must add a new line. This
        ' relies on KeyPreview being on.
        If ((Me.ActiveControl.Name <> "AddressTextBox") And (Me.ActiveControl.Name <> "NotesTextBox")) Then
            If Asc(e.KeyChar) = Keys.Enter Then
                e.Handled = True
                ProcessDialogKey(Keys.Tab)
            End If
        End If
    End Sub

    Private Sub PPRPlugin_VendorForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' On denied access the form closes before any data is loaded.
        If Utilities.AppointmentUtilities.CheckScreenAccess("PPRPlugin_Vendor_maint_Adv", Me) = False Then
            Me.Close()
            Exit Sub
        End If

        Me.VendorDataAdapter.Fill(Me.SolvaRex)
        ' A new vendor starts with both boxes clear, as Jet's Yes/No columns are never Null (Mono's check box binding throws
        ' on the Null of a new row when the navigator's Add makes it current).
        Me.SolvaRex.Vendor.Columns("OnRolodex").DefaultValue = False
        Me.SolvaRex.Vendor.Columns("VendorListOnly").DefaultValue = False

    End Sub


    Private Sub CancelButton_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub SendButton_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim NewOrderFile As New Dialogs6.EmailSenderForm

        ' Set the Email Information
        NewOrderFile.tbSendTo.Text = EmailTextBox.Text

        NewOrderFile.Show()

    End Sub

    Private Sub VisitButton_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' A blank website does nothing. Launch errors are shown rather than thrown.
        If WebsiteTextBox.Text.Trim.Length = 0 Then
            Exit Sub
        End If

        Try
            System.Diagnostics.Process.Start(WebsiteTextBox.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub


    Private Sub VendorListingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles VendorListingToolStripMenuItem1.Click

        ' Mono's EndEdit does not take the focused box's typed value, as .NET's does: it goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
        ' Pending edits are saved before the report is opened.
        Me.VendorBindingSource.EndEdit()
        If Not Me.SolvaRex.Vendor.GetChanges Is Nothing Then
            Me.VendorDataAdapter.Update(Me.SolvaRex.Vendor)
        End If

        Me.VendorBindingSource.ResumeBinding()

        Dim ChangeAction As New Reports.ReportForm
        ChangeAction.LoadVendorReport(False) ' Rolodex False
        ' The dialog is skipped if the report form was disposed while loading.
        If Not ChangeAction.IsDisposed Then ChangeAction.ShowDialog()

    End Sub

    Private Sub RolodexListingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RolodexListingToolStripMenuItem.Click
        ' Mono's EndEdit does not take the focused box's typed value, as .NET's does: it goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
        Me.VendorBindingSource.EndEdit()
        If Not Me.SolvaRex.Vendor.GetChanges Is Nothing Then
            Me.VendorDataAdapter.Update(Me.SolvaRex.Vendor)
        End If

        Me.VendorBindingSource.ResumeBinding()

        Dim ChangeAction As New Reports.ReportForm
        ChangeAction.LoadVendorReport(True) ' Rolodex True
        If Not ChangeAction.IsDisposed Then ChangeAction.ShowDialog()

    End Sub

    Private Sub WebsiteLabel_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub NotesLabel_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub NameLabel_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub AddressLabel_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PhoneLabel1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        Me.VendorBindingSource.EndEdit()
        If Not Me.SolvaRex.Vendor.GetChanges Is Nothing Then
            Me.VendorDataAdapter.Update(Me.SolvaRex.Vendor)
        End If

        Me.VendorBindingSource.ResumeBinding()
    End Sub

    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.VendorBindingSource.EndEdit()
        Dim position As Integer = Me.VendorBindingSource.Position
        ' Clearing and refilling from the database throws away every unsaved edit, including the
        ' one EndEdit just committed to the table.
        Me.SolvaRex.Vendor.Clear()
        Me.VendorDataAdapter.Fill(Me.SolvaRex)
        Me.VendorBindingSource.ResumeBinding()
        ' Puts the user back on the row they were viewing before the reload.
        Me.VendorBindingSource.Position = position
    End Sub

    Private Sub BindingSource1_PositionChanged(sender As Object, e As EventArgs) Handles VendorBindingSource.PositionChanged

    End Sub

    Private Sub BindingNavigatorAddNewItem_Click(sender As Object, e As EventArgs) Handles BindingNavigatorAddNewItem.Click, BindingNavigatorDeleteItem.Click, BindingNavigatorMoveFirstItem.Click, BindingNavigatorMovePreviousItem.Click, BindingNavigatorMoveNextItem.Click, BindingNavigatorMoveLastItem.Click
        ' Mono's navigator does not validate the focused box before it acts, as .NET's does: its typed value goes to the row first.
        If Me.ActiveControl IsNot Nothing Then For Each b As Binding In Me.ActiveControl.DataBindings : b.WriteValue() : Next
    End Sub

    Private Sub VendorDataAdapter_RowUpdated(sender As Object, e As OleDb.OleDbRowUpdatedEventArgs) Handles VendorDataAdapter.RowUpdated
        ' A new vendor's key is read back right after its insert (as ClientForm does), so a later save of it finds its row.
        If e.Status = UpdateStatus.Continue AndAlso e.StatementType = StatementType.Insert Then e.Row("Id") = CInt(New OleDb.OleDbCommand("SELECT @@IDENTITY", e.Command.Connection).ExecuteScalar())
    End Sub
End Class
End Namespace
