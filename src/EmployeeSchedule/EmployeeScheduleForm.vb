' Lets the user bulk-delete employee schedule entries. Load fills the employee list, and the
' delete button builds a filtered query on EmpSchedule, fills the local table and marks matching
' rows Deleted. After a Yes/No confirmation showing a summary, it sends the deletions to the
' database and closes with OK. The checkbox handlers only toggle the filter panels. A caller can
' preselect an employee by setting _selectedEmployeeId before the form loads.
Namespace EmployeeSchedule
Public Class EmployeeScheduleForm
    ''' <summary>
    ''' Any value above zero is selected in the name combo on load; zero keeps the default
    ''' selection.
    ''' </summary>
    Public _selectedEmployeeId As Integer = 0

    Private Sub EmployeeScheduleForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        EmpAdapter.Fill(SolvaRex.Employee)
        ' This blank row with Emp_ID 0 serves as the "all employees" choice, which makes the query
        ' use Emp_ID >= 0.
        Dim row = SolvaRex.Employee.NewEmployeeRow
        row.Emp_ID = 0
        row.Name = ""
        SolvaRex.Employee.AddEmployeeRow(row)
        If _selectedEmployeeId > 0 Then NameComboBox.SelectedValue = _selectedEmployeeId
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Cond As String = ""
        Dim Cond2 As String = ""
        Dim SelCon As String = ""
        Dim Cond3 As String = ""
        Dim Cond4 As String = ""
        Dim LogString As String = ""

        ' The "?" placeholders are positional, so parameters must be added in the order their
        ' marks appear: Emp_ID before Notes.
        EmpScheduleAdapter.SelectCommand.Parameters.Clear()

        If NameComboBox.SelectedValue = 0 Then
            Cond = " Emp_ID >= 0 "
        Else
            Cond = " Emp_ID = ? "
            EmpScheduleAdapter.SelectCommand.Parameters.AddWithValue("Emp_ID", NameComboBox.SelectedValue)
        End If

        LogString = "CHANGES: " & NameComboBox.Text

        If TypeCB.Checked Then
            Cond2 = " AND Notes = ?"
            EmpScheduleAdapter.SelectCommand.Parameters.AddWithValue("Notes", NotesComboBox.Text)
            LogString += " - " & NotesComboBox.Text & " "
        End If

        ' Both date bounds are inclusive and written into the SQL text as yyyy/MM/dd.
        If dateCB.Checked = True Then
            SelCon = " AND ApptDate >= '" & Format(StartDate.Value, "yyyy/MM/dd") & "' AND ApptDate <= '" & _
                       Format(EndDate.Value, "yyyy/MM/dd") & "'"
            LogString += " From: " & Format(StartDate.Value, "MM/dd/yy") & " To: " & Format(EndDate.Value, "MM/dd/yy")
        End If

        ' Day of week is not part of the query; it only extends the summary here and is applied to
        ' the fetched rows below.
        If DOWCB.Checked Then
            LogString += " Days:"

            If MondayCB.Checked Then
                LogString += " Monday"
            End If

            If TuesdayCB.Checked Then
                LogString += " Tuesday"
            End If

            If WednesdayCB.Checked Then
                LogString += " Wednesday"
            End If

            If ThursdayCB.Checked Then
                LogString += " Thursday"
            End If

            If FridayCB.Checked Then
                LogString += " Friday"
            End If

            If SaturdayCB.Checked Then
                LogString += " Saturday"
            End If

            If SundayCB.Checked Then
                LogString += " Sunday"
            End If

        End If

        EmpScheduleAdapter.SelectCommand.CommandText = "SELECT * FROM EmpSchedule WHERE" & Cond & Cond2 & SelCon

        SolvaRex.EmpSchedule.Clear()
        EmpScheduleAdapter.Fill(SolvaRex.EmpSchedule)

        If SolvaRex.EmpSchedule.Rows.Count > 0 Then

            For Each row As Global.SolvaRex.SolvaRexDataSet.EmpScheduleRow In SolvaRex.EmpSchedule.Rows

                ' With the day filter on, a row is deleted only if its ApptDate falls on a checked
                ' day. For example, with Monday and Friday checked, a Wednesday entry is kept.
                ' With the filter off, every fetched row is deleted.
                If DOWCB.Checked Then
                    Dim apptDay As DayOfWeek = row.ApptDate.DayOfWeek

                    If MondayCB.Checked Then
                        If apptDay = DayOfWeek.Monday Then row.Delete()
                    End If

                    If TuesdayCB.Checked Then
                        If apptDay = DayOfWeek.Tuesday Then row.Delete()
                    End If

                    If WednesdayCB.Checked Then
                        If apptDay = DayOfWeek.Wednesday Then row.Delete()
                    End If

                    If ThursdayCB.Checked Then
                        If apptDay = DayOfWeek.Thursday Then row.Delete()
                    End If

                    If FridayCB.Checked Then
                        If apptDay = DayOfWeek.Friday Then row.Delete()
                    End If

                    If SaturdayCB.Checked Then
                        If apptDay = DayOfWeek.Saturday Then row.Delete()
                    End If

                    If SundayCB.Checked Then
                        If apptDay = DayOfWeek.Sunday Then row.Delete()
                    End If
                Else
                    row.Delete()
                End If
            Next

            ' GetChanges is Nothing when no row was marked, for example when no fetched row fell
            ' on a checked day.
            If Not SolvaRex.EmpSchedule.GetChanges Is Nothing Then
                If SolvaRex.EmpSchedule.GetChanges.Rows.Count > 0 Then
                    ' Yes sends the deletions and bumps the "EmployeeSchedule" update counter
                    ' before closing with OK; No closes with Cancel and sends nothing.
                    If MsgBox(LogString, vbYesNo) = MsgBoxResult.Yes Then
                        EmpScheduleAdapter.Update(SolvaRex.EmpSchedule)
                        Utilities.AppointmentUtilities.IncrementUpdateCounter("EmployeeSchedule")
                        Me.DialogResult = DialogResult.OK
                        Me.Close()
                    Else
                        Me.DialogResult = DialogResult.Cancel
                        Me.Close()
                    End If
                Else
                    MsgBox("No records found")
                End If
            Else
                MsgBox("No records found")
            End If
        Else
            MsgBox("No records found")
        End If


    End Sub

    ''' <summary>
    ''' The delete button reads dateCB itself, not the panel, to decide whether the date filter
    ''' applies.
    ''' </summary>
    Private Sub dateCB_CheckedChanged(sender As Object, e As EventArgs) Handles dateCB.CheckedChanged

        If dateCB.Checked Then
            DatePanel.Enabled = True
        Else
            DatePanel.Enabled = False
        End If

    End Sub

    Private Sub TypeCB_CheckedChanged(sender As Object, e As EventArgs) Handles TypeCB.CheckedChanged

        If TypeCB.Checked Then
            TypePanel.Enabled = True
        Else
            TypePanel.Enabled = False
        End If

    End Sub

    Private Sub DOWCB_CheckedChanged(sender As Object, e As EventArgs) Handles DOWCB.CheckedChanged
        If DOWCB.Checked Then
            DOWPanel.Enabled = True
        Else
            DOWPanel.Enabled = False
        End If
    End Sub
End Class
End Namespace
