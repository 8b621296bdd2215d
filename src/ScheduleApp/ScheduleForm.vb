' Lets the user pick an employee and edit that employee's weekly work hours in EmpWorkSchedule,
' using the shared secondary OLE DB connection. On load, the combo box is filled from Employee.
' Each selection change reads the saved rows into a fixed seven-row grid whose row index is the
' DOW value. Save deletes all of the employee's rows and reinserts one row for each day that has
' content, then increments the "EmployeeSchedule" update counter and returns OK.
Imports System.Data.OleDb

Namespace ScheduleApp
    ''' <summary>
    ''' Employee work hours (EmpWorkSchedule): per weekday (DOW, Sunday = 0) a day off, or the
    ''' start and end times ("9:00 AM") outside which the calendars draw "Off" blocks. Opened by
    ''' EmployeeScheduling.EmployeeScheduleForm (EmpHrs).
    ''' </summary>
    Public Class ScheduleForm
        Inherits Form

        Friend WithEvents EmployeeComboBox As New ComboBox
        Friend WithEvents HoursGrid As New DataGridView
        Friend WithEvents btnSave As New Button
        Friend WithEvents btnClose As New Button

        Public Sub New()
            EmployeeComboBox.Name = "EmployeeComboBox"
            EmployeeComboBox.DropDownStyle = ComboBoxStyle.DropDownList
            EmployeeComboBox.SetBounds(8, 8, 250, 24)
            HoursGrid.Name = "HoursGrid"
            HoursGrid.SetBounds(8, 40, 420, 220)
            HoursGrid.AllowUserToAddRows = False
            HoursGrid.Columns.Add("Day", "Day")
            HoursGrid.Columns(0).ReadOnly = True
            HoursGrid.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "DayOff", .HeaderText = "DayOff"})
            HoursGrid.Columns.Add("StartMin", "StartMin")
            HoursGrid.Columns.Add("EndMin", "EndMin")
            ' Exactly seven rows are created here and never added or removed, because
            ' AllowUserToAddRows is False, so a row's Index doubles as DOW; WeekdayName takes 1 to
            ' 7, hence d + 1.
            For d As Integer = 0 To 6
                HoursGrid.Rows.Add(WeekdayName(d + 1), False, "", "")
            Next
            btnSave.Name = "btnSave" : btnSave.Text = "Save" : btnSave.SetBounds(272, 268, 75, 26)
            btnClose.Name = "btnClose" : btnClose.Text = "Close" : btnClose.SetBounds(353, 268, 75, 26)
            Controls.AddRange(New Control() {EmployeeComboBox, HoursGrid, btnSave, btnClose})
            Name = "ScheduleForm"
            Text = "Employee Work Hours"
            ClientSize = New Size(440, 302)
        End Sub

        Private Sub OnFormLoad(sender As Object, e As EventArgs) Handles MyBase.Load
            Dim employees As New DataTable
            ' Fill opens the connection itself when it is closed and restores it afterwards, so no
            ' explicit Open is needed here.
            Using a As New OleDbDataAdapter("SELECT Emp_ID, Name FROM Employee ORDER BY Name", Session.AppState.SecondaryConnection)
                a.Fill(employees)
            End Using
            ' DisplayMember and ValueMember are set before DataSource, so that by the time binding
            ' selects an item, SelectedValue is already an Emp_ID.
            EmployeeComboBox.DisplayMember = "Name"
            EmployeeComboBox.ValueMember = "Emp_ID"
            EmployeeComboBox.DataSource = employees
        End Sub

        Private Sub OnEmployeeChanged(sender As Object, e As EventArgs) Handles EmployeeComboBox.SelectedIndexChanged
            ' This skips selection events where SelectedValue is not yet a numeric ID, such as
            ' Nothing while the list is being bound.
            If Not IsNumeric(EmployeeComboBox.SelectedValue) Then Exit Sub
            Dim hours As New DataTable
            ' OLE DB matches ? placeholders by position, so the parameter name is ignored and the
            ' order of AddWithValue calls must follow the order of the ? marks.
            Using a As New OleDbDataAdapter("SELECT DOW, DayOff, StartMin, EndMin FROM EmpWorkSchedule WHERE Emp_ID = ?", Session.AppState.SecondaryConnection)
                a.SelectCommand.Parameters.AddWithValue("Emp_ID", EmployeeComboBox.SelectedValue)
                a.Fill(hours)
            End Using
            ' The grid is reset first so a day with no saved row shows blank instead of keeping
            ' the previous employee's values.
            For Each r As DataGridViewRow In HoursGrid.Rows
                r.SetValues(WeekdayName(r.Index + 1), False, "", "")
            Next
            For Each h As DataRow In hours.Rows
                ' DOW indexes the grid directly: a value outside 0 to 6 throws, and a duplicate
                ' DOW overwrites the earlier row's values.
                Dim r As DataGridViewRow = HoursGrid.Rows(CInt(h("DOW")))
                ' Appending "" turns a DBNull StartMin or EndMin into an empty string, and a null
                ' DayOff reads as False. The Day cell is written back unchanged.
                r.SetValues(r.Cells(0).Value, Not IsDBNull(h("DayOff")) AndAlso CBool(h("DayOff")), h("StartMin") & "", h("EndMin") & "")
            Next
        End Sub

        ''' <summary>Replaces the employee's rows with the grid's non-empty days.</summary>
        Private Sub OnSave(sender As Object, e As EventArgs) Handles btnSave.Click
            If Not IsNumeric(EmployeeComboBox.SelectedValue) Then Exit Sub
            ' EndEdit commits the cell being edited, so a just-ticked DayOff box or just-typed
            ' time is included in the save.
            HoursGrid.EndEdit()
            Dim cn = Session.AppState.SecondaryConnection
            ' Unlike Fill, ExecuteNonQuery needs an open connection. The connection is opened here
            ' and is not closed afterwards.
            If cn.State <> ConnectionState.Open Then cn.Open()
            ' The delete and the inserts run as separate commands with no transaction. If an
            ' insert throws, the deleted rows stay deleted and only the days inserted before it
            ' remain.
            Using del As New OleDbCommand("DELETE FROM EmpWorkSchedule WHERE Emp_ID = ?", cn)
                del.Parameters.AddWithValue("Emp_ID", EmployeeComboBox.SelectedValue)
                del.ExecuteNonQuery()
            End Using
            For Each r As DataGridViewRow In HoursGrid.Rows
                ' Every row is seeded with False, so the checkbox value converts cleanly.
                Dim dayOff As Boolean = CBool(r.Cells(1).Value)
                ' A day is saved when it is marked off or either time is non-blank. For example,
                ' StartMin "9:00 AM" with a blank EndMin is stored with EndMin as "". A blank,
                ' unticked day gets no row and reloads as empty.
                If dayOff Or (r.Cells(2).Value & "").Trim.Length > 0 Or (r.Cells(3).Value & "").Trim.Length > 0 Then
                    Using ins As New OleDbCommand("INSERT INTO EmpWorkSchedule (Emp_ID, DOW, DayOff, StartMin, EndMin) VALUES (?, ?, ?, ?, ?)", cn)
                        ins.Parameters.AddWithValue("Emp_ID", EmployeeComboBox.SelectedValue)
                        ' r.Index is the DOW value, matching the mapping used when loading.
                        ins.Parameters.AddWithValue("DOW", r.Index)
                        ins.Parameters.AddWithValue("DayOff", dayOff)
                        ins.Parameters.AddWithValue("StartMin", (r.Cells(2).Value & "").Trim)
                        ins.Parameters.AddWithValue("EndMin", (r.Cells(3).Value & "").Trim)
                        ins.ExecuteNonQuery()
                    End Using
                End If
            Next
            ' This runs only after all commands have succeeded, because any exception above leaves
            ' the handler before reaching it.
            Utilities.AppointmentUtilities.IncrementUpdateCounter("EmployeeSchedule")
            ' When the form is shown with ShowDialog, setting DialogResult ends the dialog and
            ' returns OK to the caller.
            DialogResult = DialogResult.OK
        End Sub

        Private Sub OnClose(sender As Object, e As EventArgs) Handles btnClose.Click
            ' DialogResult is left unset, so a ShowDialog caller receives Cancel.
            Close()
        End Sub
    End Class
End Namespace
