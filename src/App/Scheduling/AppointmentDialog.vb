' A modal dialog that collects notes, a date-plus-time string and an employee id, which the caller
' reads from its public fields after an OK result. On load it fills a time list in 15-minute steps
' around a range taken from AppState and selects the employee the caller preset.
Imports Session

Namespace App.Scheduling
Public Class AppointmentDialog

    Public Notes As String = ""
    Public ScheduleText As String = ""
    Public EmployeeId As Integer = 0

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        DialogResult = Windows.Forms.DialogResult.OK
        ' Apostrophes become backticks, matching how DatabaseHelper stores names.
        Notes = Me.NotesTextBox.Text.Replace("'", "`")
        ScheduleText = Format(C1DateEdit1.Value, "dd-MMM-yyyy") & " " & ComboBox1.Text
        Me.EmployeeId = Me.NameComboBox.SelectedValue
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub Employees_Telephone_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim firstslot As DateTime = CDate(AppState.Caption).AddHours(-1)
        Dim lastslot As DateTime = CDate(AppState.LastMessage).AddHours(1)
        ' From one hour before Caption to one hour after LastMessage: 09:00 and 17:00 give slots
        ' 08:00 through 17:45, which is 40 entries.
        While firstslot < lastslot
            ComboBox1.Items.Add(Format(firstslot, "hh:mm tt"))
            firstslot = firstslot.AddMinutes(15)
        End While
        ' FindStringExact gives -1 when the date's time is not on a 15-minute slot, leaving no
        ' time selected.
        ComboBox1.SelectedIndex = ComboBox1.FindStringExact(Format(C1DateEdit1.Value, "hh:mm tt"))
        SolvaRex.Merge(Global.DataAccess.DatabaseHelper.FillPbDataSet("SELECT * FROM Employee", "Employee"))
        ' Restores the EmployeeId the caller set before showing the dialog, once the employee list
        ' is loaded.
        Me.NameComboBox.SelectedValue = Me.EmployeeId

    End Sub
End Class
End Namespace
