' Loads the employee table into a typed dataset and edits it through a binding source, saving
' through EmpAdapter when OK is clicked, before the schedule dialog opens, and while the form
' closes. Each save path checks that the employee code and the comment are non-empty first. The
' close-time save cancels the close on a validation failure or an exception, so the user stays on
' the form. Removing an employee passes an access check, a balance check, a confirmation and a
' password dialog, then runs a parameterised delete and refills the dataset.
Imports System.Data.OleDb
Imports Session
Imports Utilities
Imports Prompts
Imports EmployeeScheduling
Imports App.DataAccess

Namespace App.Employees
Partial Public Class EmployeeForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Commission, booth-rental and deduction inputs. WithEvents lets methods in this class attach
    ''' to their events through Handles clauses.
    ''' </summary>
    Friend WithEvents SrvCommPct3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SrvCommPct2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SrvCommPct1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SrvCommScale5TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SrvCommScale4TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SrvCommScale3TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SrvCommScale2TextBox As System.Windows.Forms.TextBox
    Friend WithEvents SrvCommScale1TextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbRetCommStep As System.Windows.Forms.RadioButton
    Friend WithEvents rbRetCommSlide As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSrvCommStep As System.Windows.Forms.RadioButton
    Friend WithEvents rbSrvCommSlide As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BoothRentalTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents SendSchCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents BoothRenter As System.Windows.Forms.CheckBox
    Friend WithEvents MiscDeductTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button

    ''' <summary>
    ''' Runs on every close, including one started by CloseForm or by LoadForm's failed access
    ''' check. Only pending changes (GetChanges not Nothing) are validated and written.
    ''' </summary>
    Private Sub SaveOnFormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' An exception anywhere in this block ends the save, reports the error and cancels the close.
        Try
            ' Validate the changes in the DataGridView to the Employee DataSet.
            Me.BindingSource1.EndEdit()

            ' Update the underlying database.
            If SolvaRex1.Employee.GetChanges Is Nothing = False Then

                ' DBNull becomes "" so the late-bound .Length check below works on an empty string
                ' instead of failing on DBNull.
                If IsDBNull(Me.BindingSource1.Current("EmpCode")) = True Then
                    Me.BindingSource1.Current("EmpCode") = ""
                End If

                If Me.BindingSource1.Current("EmpCode").Length = 0 Then
                    MsgBox("Employee Code Cannot be Empty", , )
                    Me.EmpCodeTextBox.Focus()
                    ' Cancelling keeps the form open with focus on the bad field, so the user can
                    ' fix it or discard it.
                    e.Cancel = True
                    Exit Sub
                End If

                If IsDBNull(Me.BindingSource1.Current("Name")) = True Then
                    Me.BindingSource1.Current("Name") = ""
                End If

                If Me.BindingSource1.Current("Name").Length = 0 Then
                    MsgBox("Comment Cannot be Empty", MsgBoxStyle.Information, )
                    Me.TextBox1.Focus()
                    e.Cancel = True
                    Exit Sub
                End If

                Dim k As System.Int32
                ' Update sends the table's inserts, updates and deletes to the database; its
                ' return value is the number of rows affected.
                k = EmpAdapter.Update(SolvaRex1, "Employee")

            Else

            End If

            ' Runs even when nothing was saved here, refreshing the shared employee list whenever
            ' AppState reports an update.
            If AppState.HasUpdate Then
                DatabaseHelper.LoadEmployees()
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, )
            e.Cancel = True
        End Try

    End Sub

    ''' <summary>
    ''' Setup order matters: access check, fill, empty-table handling, trial-mode trimming, then
    ''' repositioning and the lookup loaders that depend on the bound row.
    ''' </summary>
    Private Sub LoadForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If AppointmentUtilities.CheckScreenAccess(Me.Name, Me) = False Then
            Me.Close()
            Exit Sub
        End If

        Me.EmpAdapter.Fill(Me.SolvaRex1)
        ' With no employees, a blank row is added through AddNew, which raises AddingNew so the
        ' row gets the next code. The details tab is then selected.
        If Me.SolvaRex1.Employee.Rows.Count = 0 Then
            Me.BindingSource1.AddNew()
            Me.TabControl1.SelectedIndex = 1
        End If

        If AppState.HasTrialMode = True Then
            ' Removing page 0 shifts the remaining pages down one index. The selection made above
            ' refers to the index before this removal.
            Me.TabControl1.TabPages.RemoveAt(0)
            Me.BindingNavigator1.Visible = False
        End If

        Me.BindingSource1.MoveFirst()
        ' False means only values are refreshed, not the schema, so the bound controls redraw for
        ' the first row.
        Me.BindingSource1.ResetBindings(False)

        LoadPricingLevel()
        LoadCommissionModes()
        FormatCommissionTextBoxes()

        EmailTextBox.Visible = AppState.IsExpired
        Label20.Visible = AppState.IsExpired

        SendSchCheckBox.Visible = AppState.IsQueued

        BoothRenter.Visible = True

        _initialized = False

    End Sub

    Private Sub HandleEnterKeyPress(ByVal e As Object, ByVal s As System.Windows.Forms.KeyPressEventArgs)

        ' 13 is the carriage return sent by Enter. Enter is turned into a Tab so focus moves to
        ' the next field.
        If Asc(s.KeyChar) = 13 Then

            ' TextBox1 keeps its normal Enter handling and is not advanced to the next field.
            If ActiveControl.Name = "TextBox1" Then
                Exit Sub
            End If
            s.Handled = True
            Me.ProcessDialogKey(Keys.Tab)
        End If

    End Sub

    Private Sub HandleEnterPreviewKey(ByVal e As Object, ByVal s As System.Windows.Forms.PreviewKeyDownEventArgs)

        ' Unlike the KeyPress handler, this does not mark the key handled and has no TextBox1
        ' exception.
        If s.KeyValue = Keys.Enter Then
            Me.ProcessDialogKey(Keys.Tab)
        End If

    End Sub

    Private Sub CloseForm(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub SaveRecords(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Checks the control text, not the bound row, so it catches an empty field before EndEdit
        ' pushes it into the dataset. The code is trimmed but the comment below is not.
        If EmpCodeTextBox.Text.Trim.Length = 0 Then
            MsgBox("Employee Code Cannot be Empty", , )
            EmpCodeTextBox.Focus()
            Exit Sub
        End If

        ' Like the code check above, this one stops the save after the message.
        If TextBox1.Text.Length = 0 Then
            MsgBox("Comment Cannot be Empty", MsgBoxStyle.Information, )
            TextBox1.Focus()
            Exit Sub
        End If

        ' EndEdit commits pending control edits to the current row; without it, Update would miss
        ' the last field typed.
        Me.BindingSource1.EndEdit()

        ' Update the underlying database.
        Dim K As System.Int32
        K = EmpAdapter.Update(SolvaRex1, "Employee")

    End Sub

    Private Sub BindingNavigatorMoveLastItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveLastItem.Click

    End Sub

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub SelectDetailsTab(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Me.TabControl1.SelectedIndex = 1
    End Sub

    Private Sub PromptAndShowSelectionDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' Access is checked against the fixed screen name "SecureEmployee". No form is passed, so
        ' a denial only returns.
        If AppointmentUtilities.CheckScreenAccess("SecureEmployee", Nothing) = False Then
            Exit Sub
        End If

        ' An employee for whom HasPositiveBalance2 returns True for the current Emp_ID cannot be
        ' removed.
        If AppointmentUtilities.HasPositiveBalance2(CInt(Me.BindingSource1.Current("Emp_ID"))) = True Then
            MsgBox("You can not delete this employee until he's assigned to a customer!")
            Exit Sub
        End If

        ' Only Yes continues; No and Cancel both leave the record untouched.
        If MsgBox("Are You sure, you want To delete this employee?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then

            Dim xyzform As PasswordDialog

            xyzform = New PasswordDialog

            ' The delete runs only when the password dialog returns OK.
            If xyzform.ShowDialog = System.Windows.Forms.DialogResult.OK Then

                ReloadEmployees()

            End If
        End If

    End Sub

    Private Sub ReloadEmployees()

        ' The connection is opened only if it is not already open, and this method leaves it open.
        If OleDbConnection1.State <> ConnectionState.Open Then
            OleDbConnection1.Open()
        End If

        Dim uniquecolorstring As String
        uniquecolorstring = "delete from ijempoff where Emp_ID = ?"

        Dim ijcodecommand1 As OleDbCommand
        ijcodecommand1 = New OleDbCommand(uniquecolorstring, OleDbConnection1)
        ' OleDb binds parameters by position to each "?", so the name given here does not affect
        ' which placeholder it fills.
        ijcodecommand1.Parameters.AddWithValue("@Emp_ID", Me.BindingSource1.Current("Emp_ID"))

        ' A failed delete is reported, and the grid is then left as it is.
        Try
            ijcodecommand1.ExecuteNonQuery()

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, )
            Exit Sub
        End Try

        ' Binding is suspended while the dataset is cleared and refilled, so bound controls do not
        ' react to the briefly empty table. The position afterwards depends on the refilled rows.
        Me.BindingSource1.SuspendBinding()
        Me.SolvaRex1.Clear()
        Me.EmpAdapter.Fill(Me.SolvaRex1)
        Me.BindingSource1.ResumeBinding()

        ' Reassigning the navigator's source makes it pick up the refilled list's count and
        ' position.
        Me.BindingNavigator1.BindingSource = Me.BindingSource1

    End Sub

    Private Sub ShowEmployeeDetailsDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchedule.Click

        ' Same code check as SaveRecords, but the comment is not checked here before saving.
        If EmpCodeTextBox.Text.Trim.Length = 0 Then
            MsgBox("Employee Code Cannot be Empty", , )
            EmpCodeTextBox.Focus()
            Exit Sub
        End If

        Me.BindingSource1.EndEdit()

        ' Update the underlying database.
        Dim K As System.Int32
        ' Saving first means a new employee is written before its Emp_ID is read from the form for
        ' the schedule dialog.
        K = EmpAdapter.Update(SolvaRex1, "Employee")
        Dim A As EmployeeScheduleForm

        A = New EmployeeScheduleForm
        ' CInt throws if Emp_IDTextBox holds non-numeric text, such as an empty string for a row
        ' with no ID.
        A._selectedEmployeeId = CInt(Me.Emp_IDTextBox.Text)
        A.ShowDialog()
        ' The dialog is disposed as soon as it closes, because a form shown with ShowDialog is not
        ' disposed automatically.
        A.Dispose()

        Me.BindingSource1.ResumeBinding()
    End Sub

    Private Sub BindingNavigatorMoveNextItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingNavigatorMoveNextItem.Click

    End Sub

    Private Sub ValidateTextBox1(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.LostFocus
        ' Runs on every loss of focus, trimming before the check, so "   " counts as empty.
        TextBox1.Text = TextBox1.Text.Trim

        If TextBox1.Text.Length = 0 Then
            MsgBox("Comment Cannot be Empty", MsgBoxStyle.Information, )
            ' Focus returns to the field, so the message can reappear each time focus leaves while
            ' the comment is still empty.
            TextBox1.Focus()
        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub FilterKeyPressInput(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Handled is set to the helper's result: True discards the key, False lets it reach the
        ' control.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)

    End Sub

    Private Sub HandlePlaceholderD(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub FilterKeyPressInputAlt(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Identical to FilterKeyPressInput.
        e.Handled = AppointmentUtilities.IsSignedKeyAllowed(e.KeyChar, Me, sender, True)

    End Sub

    Private Sub HandlePlaceholderE(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub BindingSource1_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingSource1.CurrentChanged

    End Sub

    Private Sub ApplyNewRowDefaultCode(ByVal sender As Object, ByVal e As System.ComponentModel.AddingNewEventArgs) Handles BindingSource1.AddingNew

        ' The default is set before the row is created, so the new row's EmpCode takes the next
        ' code.
        SolvaRex1.Employee.Columns.Item("EmpCode").DefaultValue = NextEmployeeCode()

    End Sub

    Private Sub BindingSource1_CurrentItemChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BindingSource1.CurrentItemChanged
    End Sub

End Class
End Namespace
