' A clock-in and clock-out dialog that records one punch for one employee. On load it can gate the
' employee list behind a password dialog. It then fills the employee and time-clock tables into
' the shared dataset and adds a bound time-clock row. Choosing an employee shows that employee's
' last status and preselects the opposite direction. OK stamps the current time and direction onto
' the row at index 0, writes the table back, and may also save an appointment entry.
Imports System.Data.OleDb
Imports Session
Imports PasswordPrompt
Imports Utilities
Imports App.DataAccess

Namespace TimeClock
Public Class ClockInForm

    ''' <summary>
    ''' Set only after the password dialog returns OK; the load then selects the first employee in
    ''' the filtered list.
    ''' </summary>
    Private ClassChecked As Boolean = False

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim UserTimeClock As Global.SolvaRex.SolvaRexDataSet.EmpTimeClockRow
        ' Commits pending bound edits into the row, so the null check below sees what the controls
        ' hold.
        EmpTimeClockBindingSource.EndEdit()

        UserTimeClock = SolvaRex.EmpTimeClock.Rows(0)

        ' With no time bound, the dialog stays open so the user can retry.
        If UserTimeClock.IsClockTimeNull() Then

            MsgBox("NO DATA Entered")
            EmpTimeClockBindingSource.ResumeBinding()

            Return
        End If


        ' The picker value only decides the null check; the saved time is always the moment OK is
        ' pressed.
        UserTimeClock.ClockTime = Now

        If InRadioButton2.Checked Then

            UserTimeClock.INorOut = "IN"
        Else
            UserTimeClock.INorOut = "OUT"

        End If

        EmpTimeClockAdapter.Update(SolvaRex.EmpTimeClock)

        If AppState.HasUpdate = True Then
            ' Substring(0, 1) passes "I" or "O".
            DatabaseHelper.SaveAppointment(EmployeeBindingSource.Current("EmpFullName"), EmployeeBindingSource.Current("Emp_ID"), UserTimeClock.ClockTime, UserTimeClock.INorOut.Substring(0, 1))
        End If
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub EmpTime_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If AppState.ShowNotes = True Then

            Dim t As New PasswordForm

            If t.ShowDialog() <> Windows.Forms.DialogResult.OK Then
                Me.Close()

                Exit Sub
            Else
                ClassChecked = True

                EmpDropDownPanel.Visible = False
                EmpPanel.Visible = True
                EmpPanel.Left = EmpDropDownPanel.Left
                EmpPanel.Top = EmpDropDownPanel.Top
                ' Only employees whose Class equals the id returned by the password form are
                ' listed.
                EmpDataAdapter.SelectCommand.CommandText = "SELECT Employee.Emp_ID, Employee.Name AS EmpFullName, Employee.Software, Employee.Attendance, Employee.TimeEntry, Employee.Class FROM Employee Where Class = " & CStr(t.EmployeeId)
            End If

        Else
            EmpDataAdapter.SelectCommand.CommandText = "SELECT Employee.Emp_ID, Employee.Name AS EmpFullName, Employee.Software, Employee.Attendance, Employee.TimeEntry, Employee.Class FROM Employee"
        End If

        EmpDataAdapter.Fill(SolvaRex)

        EmpTimeClockAdapter.Fill(SolvaRex)
        ' Adds the row that the bound controls edit.
        EmpTimeClockBindingSource.AddNew()

        Label1.Text = Format(Now, "hh:mm tt")
        Label2.Text = Format(Now, "MM/dd/yy")
        ' The hidden picker gets its window here so that its binding is live under Mono, which binds only
        ' created controls; the punch time then reaches the row.
        Dim pickerHandle As IntPtr = ClockTimeDateTimePicker.Handle
        ClockTimeDateTimePicker.Value = Now

        If ClassChecked = True Then
            NameComboBox.SelectedIndex = 0
        End If


    End Sub

    Private Sub TmrClock(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick


        Label1.Text = Format(Now, "hh:mm tt")

        Label2.Text = Format(Now, "MM/dd/yy")
        Me.Refresh()

    End Sub

    Private Sub EmpCodeTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles EmpCodeTextBox.KeyDown

        If e.KeyCode = Keys.Enter Then

            Dim EmpBarCode() As Global.SolvaRex.SolvaRexDataSet.EmployeeRow
            ' Doubling single quotes keeps the Select filter valid; for example, O'Neil becomes
            ' 'O''Neil'.
            EmpBarCode = SolvaRex.Employee.Select("Emp_ID = '" & Me.EmpCodeTextBox.Text.Trim.Replace("'", "''") & "'")

            ' Zero or several matches leave the current employee unchanged.
            If EmpBarCode.Length = 1 Then
                EmployeeBindingSource.Position = EmployeeBindingSource.Find("Emp_ID", EmpBarCode(0).Emp_ID)
                InRadioButton2.Focus()

            End If


        End If

    End Sub

    Private Sub EmpCodeTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmpCodeTextBox.TextChanged

    End Sub

    Private Sub NameComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NameComboBox.SelectedIndexChanged

        ' A selected value of 0 or less skips the status lookup.
        If NameComboBox.SelectedValue > 0 Then

            lblText.Text = "Last Status" & " at " & AppointmentUtilities.GetDescriptionWithDate(CInt(NameComboBox.SelectedValue))

            Label3.Text = NameComboBox.Text


            ' A last code of "IN" preselects Out; any other code preselects In.
            If AppointmentUtilities.GetRecentSaleCode(CInt(NameComboBox.SelectedValue)) = "IN" Then
                rbOut.Checked = True
            Else
                InRadioButton2.Checked = True

            End If
        End If

    End Sub
End Class
End Namespace
