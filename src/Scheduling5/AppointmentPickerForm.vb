' Shows one resource's appointments in a calendar and lets the user double-click a working-hour
' slot to return that date and time. LoadAppointments must run first: it stores the full
' appointment collection and merges in the employee table that the name lookups query by RefIndex.
' It then copies the chosen resource's appointments into the calendar under column 0. Changing
' NameComboBox repeats that copy for another resource, and the date editor drives the calendar's
' first date. A double-click inside working hours sets SelectedDateTime and DialogOK before
' closing, and FormClosing turns DialogOK into the dialog result.
Namespace Scheduling5
Public Class AppointmentPickerForm
    Public SelectedDateTime As Date

    ''' <summary>
    ''' Becomes True only in the double-click handler, so closing by button or window frame yields
    ''' Cancel.
    ''' </summary>
    Private DialogOK As Boolean = False
    ''' <summary>
    ''' The full collection passed to LoadAppointments; it is only read here, to refill the calendar
    ''' for whichever resource is chosen.
    ''' </summary>
    Dim apps As ComponentGo.Calendars.AppointmentCollection

    ''' <summary>
    ''' Calendar column (RefIndex) of the resource whose appointments are shown.
    ''' </summary>
    Dim selectedResource As Integer = 0
    ''' <summary>
    ''' Emp_ID of the shown resource; Load reads it to preselect the name, and a name selection
    ''' rewrites it.
    ''' </summary>
    Public _selectedEmployeeId As Integer = 0


    Private unload As Boolean = True
    ''' <summary>
    ''' This field and selDateTime are refreshed by the hit tests on every mouse press over the
    ''' calendar.
    ''' </summary>
    Private selResourceId As Integer = 0
    Private selDateTime As Date
    Dim tt As New ToolTip()


    Private Sub dm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If DialogOK = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If


    End Sub

    Private Sub dm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starts with seven columns, then selecting index 6 of ComboBox1 lets its change handler
        ' set VisibleColumns from that item's text.
        Calendar.VisibleColumns = 7
        ComboBox1.SelectedIndex = 6
        ' The name lookup is skipped while no employee id has been set.
        If _selectedEmployeeId <> 0 Then
            NameComboBox.SelectedIndex = NameComboBox.FindStringExact(Utilities.AppointmentUtilities.GetEmployeeName(_selectedEmployeeId))
        End If
        C1DateEdit1.OpenDropDown()
    End Sub
    Public Sub LoadAppointments(ByVal ds As ComponentGo.Calendars.AppointmentCollection, ByVal SelResource As Integer, ByVal dt As Global.SolvaRex.SolvaRexDataSet.EmployeeDataTable)
        apps = ds
        Me.SolvaRex.Merge(dt)
        Calendar.Appointments.Clear()
        selectedResource = SelResource

        ' Each matching appointment is cloned and moved to ResourceIndex 0 so the single-column
        ' calendar shows it; recurrence data is copied explicitly beside the clone.
        For Each apt As ComponentGo.Calendars.Appointment In apps
            If apt.ResourceIndex = selectedResource Then

                Dim app As New ComponentGo.Calendars.Appointment
                app = apt.Clone
                app.IsRecurring = apt.IsRecurring
                If apt.IsRecurring = True Then apt.Recurrence.CopyTo(app.Recurrence)
                app.ResourceIndex = 0
                Calendar.Appointments.Add(app)
            End If
        Next


        ' With no employee row for this RefIndex the name is empty; if no item matches,
        ' SelectedIndex stays -1 and the calendar is disabled so no slot can be picked.
        NameComboBox.SelectedIndex = NameComboBox.FindStringExact(getSalonerName(selectedResource))
        If NameComboBox.SelectedIndex = -1 Then
            Calendar.Enabled = False
        End If

    End Sub

    Private Sub PreviousDayButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviousDayButton.Click
        ' Calls the member named by the resource string on the current date with -1 and stores the
        ' result; the ValueChanged handler then moves the calendar.
        C1DateEdit1.Value = CallByName(C1DateEdit1.Value, Localization.ResourceStrings.aced(403168), CallType.Get, -1)
    End Sub
    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        ' Same call with +1; the calendar follows through ValueChanged.
        C1DateEdit1.Value = CallByName(C1DateEdit1.Value, Localization.ResourceStrings.aced(403168), CallType.Get, 1)
    End Sub

    Private Sub C1DateEdit1_DropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles C1DateEdit1.BeforeDropDownOpen

    End Sub

    Private Sub C1DateEdit1_UpDownButtonClick(ByVal sender As System.Object, ByVal e As C1.Win.C1Input.UpDownButtonClickEventArgs) Handles C1DateEdit1.UpDownButtonClick

    End Sub

    Private Sub dm_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1DateEdit1.ValueChanged
        ' The date is formatted with the general pattern and converted implicitly back into the
        ' calendar's first date.
        Calendar.FirstDate = Format(C1DateEdit1.Value, "g")


    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Sets the calendar directly as well, since assigning Today raises no ValueChanged when
        ' the editor already holds it.
        Calendar.FirstDate = Format(Today, "g")

        C1DateEdit1.Value = Today

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The text is converted implicitly, so every item must be integer text.
        Calendar.VisibleColumns = ComboBox1.Text

    End Sub

    Private Sub dctl_cal_DateTimeClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Function getSalonerName(ByVal salonerId As Integer) As String
        Dim employeeRow As Global.SolvaRex.SolvaRexDataSet.EmployeeRow()
        Dim res As String = ""
        ' The argument is a calendar column (RefIndex), as the callers pass it.
        employeeRow = CType(SolvaRex.Employee.Select("RefIndex=" & salonerId), Global.SolvaRex.SolvaRexDataSet.EmployeeRow())
        ' The first matching row wins; with no match the empty name is returned.
        If employeeRow.Length > 0 Then
            res = employeeRow(0).Name

        End If

        Return res
    End Function
    ''' <summary>
    ''' Returns the Emp_ID of the employee in that calendar column, and 0 otherwise.
    ''' </summary>
    Private Function getSalonerId(ByVal salonerId As Integer) As Integer
        Dim employeeRow As Global.SolvaRex.SolvaRexDataSet.EmployeeRow()
        Dim res As Integer = 0
        employeeRow = CType(SolvaRex.Employee.Select("RefIndex=" & salonerId), Global.SolvaRex.SolvaRexDataSet.EmployeeRow())
        If employeeRow.Length > 0 Then
            res = employeeRow(0).Emp_ID

        End If

        Return res
    End Function
    Private Sub Calendar_DateTimeClick(ByVal sender As Object, ByVal e As ComponentGo.Calendars.DateTimeClickEventArgs) Handles Calendar.DateTimeClick
        ' Single clicks are ignored; seconds are dropped, so a click at 17:59:30 is tested as
        ' 17:59.
        If e.Clicks = 2 Then
            Dim tspan As TimeSpan = New TimeSpan(e.DateTime.Hour _
                                                 , e.DateTime.Minute, 0)
            ' The start bound is inclusive and the end bound is strict. With a 09:00 start, clicks
            ' at 09:00 and 09:15 are accepted.
            If tspan >= Calendar.WorkHourBegin And tspan < Calendar.WorkHourEnd Then

                SelectedDateTime = e.DateTime
                DialogOK = True
                Close()

            End If
        End If
    End Sub


    Private Sub Calendar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar.DoubleClick


    End Sub

    Private Sub NameComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameComboBox.SelectedIndexChanged
        Calendar.Appointments.Clear()
        If NameComboBox.SelectedIndex <> -1 Then
            ' SelectedValue is taken as the RefIndex column; apps must already be set by
            ' LoadAppointments or the loop below has nothing to enumerate.
            selectedResource = CInt(NameComboBox.SelectedValue)
            _selectedEmployeeId = getSalonerId(selectedResource)

            For Each apt As ComponentGo.Calendars.Appointment In apps
                If apt.ResourceIndex = selectedResource Then
                    ' The title changes only when at least one appointment matches, so a resource
                    ' with none keeps the previous title.
                    Me.Text = "Scheduler For Resource : " & getSalonerName(selectedResource)
                    Dim app As New ComponentGo.Calendars.Appointment
                    app = apt.Clone
                    app.IsRecurring = apt.IsRecurring
                    If apt.IsRecurring = True Then apt.Recurrence.CopyTo(app.Recurrence)
                    app.ResourceIndex = 0
                    Calendar.Appointments.Add(app)
                End If
            Next
            ' Re-enables the calendar that LoadAppointments may have disabled.
            Calendar.Enabled = True
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub dctl_Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1DateEdit1.TextChanged

    End Sub

    Private Sub C1DateEdit1_VisualStyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1DateEdit1.VisualStyleChanged

    End Sub

    Private Sub C1DateEdit1_DropDownOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1DateEdit1.DropDownOpened

    End Sub

    Private Sub Calendar_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Calendar.MouseDown
        Dim pos As Point
        pos.X = e.X
        pos.Y = e.Y

        ' The hit tests give the appointment, column and time under the pointer.
        Dim app As ComponentGo.Calendars.Appointment = Calendar.HitAppointmentTest(pos)
        selResourceId = Calendar.HitResourceTest(pos)
        selDateTime = Calendar.HitDateTimeTest(pos)
        If app IsNot Nothing Then
            ' An appointment with a negative Tag turns dropping off; any other Tag turns it on.
            If app.Tag < 0 Then
                Calendar.AllowDrop = False
            Else
                Calendar.AllowDrop = True
            End If
        Else
            ' On an empty spot the tooltip shows the pointed date and time, day first, in 24-hour
            ' form.
            tt.AutoPopDelay = 5000
            tt.InitialDelay = 1000
            tt.ReshowDelay = 500
            tt.ShowAlways = True
            tt.SetToolTip(Calendar, Format(selDateTime, "dd/MM/yyyy HH:mm"))
        End If
    End Sub

End Class
End Namespace
