' Handles the scheduler calendar's menu, button and timer actions: opening a client, entering or
' toggling employee time off, marking no-shows and refreshing the view. Most actions take the
' first selected calendar appointment and use its Tag, either to filter the Appt table by uid or
' to build a stored-procedure call. Time-off blocks carry negative Tags, and each time-off write
' bumps the "EmployeeSchedule" update counter. IsBooking keeps timer refreshes from overlapping.
Imports ComponentGo.Calendars
Imports SolvaRex
Imports Utilities
Imports Session
Imports DataAccess
Imports ClientManagement
Imports ServicePriceReports
Imports Scheduling4

Namespace Scheduling3
Partial Public Class SchedulerForm
    Inherits Form


    ''' <summary>
    ''' Writes the calendar's resource hit-test result to debug output. MousePosition is in screen
    ''' coordinates.
    ''' </summary>
    Private Sub LogResourceHitTest(ByVal sender As Object, ByVal e As PopupEventArgs)

        Dim v As New Point

        v = MousePosition
        Diagnostics.Debug.WriteLine(Calendar.HitResourceTest(v))


    End Sub


    ''' <summary>
    ''' Uses only the first selected appointment. When no Appt row matches its Tag, no client form
    ''' opens.
    ''' </summary>
    Private Sub OpenClientForSelected(ByVal sender As Object, ByVal e As EventArgs) Handles ViewClientInformationToolStripMenuItem.Click
        Dim Selected As Appointment = Nothing
        For Each i In Calendar.Appointments

            If i.Selected Then
                Selected = i

                Exit For
            End If
        Next
        If Selected Is Nothing Then Exit Sub

        Dim cliid As Integer = 0

        ' The Tag is concatenated into the filter text, so it must form a valid uid value.
        Dim s() As SolvaRexDataSet.ApptRow = CType(SolvaRex.Appt.Select("uid=" & Selected.Tag), SolvaRexDataSet.ApptRow())

        If s.Length > 0 Then
            cliid = s(0).Client_ID
        Else
            Exit Sub
        End If

        ' Any client form already held in AppState.Mailer is closed before the new one replaces
        ' it.
        AppointmentUtilities.CloseFormByName(AppState.Mailer)
        AppState.Mailer = New ClientForm
        AppState.IsDemo = False
        AppState.Mailer.ClientID = cliid
        AppState.Mailer.Show()

    End Sub


    ''' <summary>
    ''' Skips the tick when hints or AutoRefresh are off, or when IsBooking shows work already in
    ''' progress.
    ''' </summary>
    Private Sub OnRefreshTick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        If AppState.ShowHints = False Then Exit Sub
        If IsBooking Then Exit Sub
        If AutoRefresh = False Then Exit Sub

        IsBooking = True
        ' Counts ticks toward a periodic full rebuild. With EnableBackup off, the count resets
        ' every tick, so the 100-tick rebuild never fires.
        _employeeCount = _employeeCount + 1
        If AppState.EnableBackup = False Then _employeeCount = 0

        Cursor = Cursors.WaitCursor
        ' Both counters are captured before LoadUpdates, so changes made by that call can be
        ' detected afterwards.
        Dim saveView As Integer = AppState.LoginAttempts
        Dim prevStartDate As Integer = AppState.ExportCount
        AppointmentUtilities.LoadUpdates(True)

        ' A changed ExportCount, or a count that has reached 101, forces a full
        ' RefreshCalendar(False). If only LoginAttempts changed, RefreshCalendar(True) runs
        ' instead.
        If AppState.ExportCount <> prevStartDate Or _employeeCount > 100 Then
            _employeeCount = 0
            RefreshCalendar(False)
        Else
            If AppState.LoginAttempts <> saveView Then
                RefreshCalendar(True)
            End If

        End If
        Cursor = Cursors.Default
        IsBooking = False

    End Sub

    Private Sub OpenPanel(ByVal sender As Object, ByVal e As EventArgs) Handles btnApptNet.Click
        ' The appointment form is created once and reused on later clicks.
        If AppState.DefaultTheme Is Nothing Then
            AppState.DefaultTheme = New AppointmentApp.AppointmentForm
        End If
        AppState.DefaultTheme.Show()
        AppState.DefaultTheme.Focus()


    End Sub

    Private Sub rbShowService_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbShowService.CheckedChanged

    End Sub

    ''' <summary>
    ''' Prefills a 30-minute time-off entry for the employee at _employeeIndex and the date in
    ''' _dateHit. Recurrence and all-day are disabled.
    ''' </summary>
    Private Sub AddAppointment2(ByVal sender As Object, ByVal e As EventArgs) Handles QuickEmployeeTimeOffToolStripMenuItem.Click

        Dim emt As New Scheduling2.AppointmentForm
        Dim id As Integer = 0

        Dim apptemp As SolvaRexDataSet.EmpScheduleRow = SolvaRex.EmpSchedule.NewEmpScheduleRow

        emt.Record = apptemp

        emt.Record.Emp_ID = GetEmployeeId(_employeeIndex)
        emt.tbEmployee.Text = GetEmployeeName(emt.Record.Emp_ID)

        emt.ApptDateDateTimePicker.Value = _dateHit
        emt.DurationTextBox.Text = 30

        emt.ShowRecurrence = False
        emt.cbAllDay.Visible = False

        emt.cbRecur.Enabled = False
        If emt.ShowDialog = DialogResult.OK Then
            apptemp = emt.Record
            ' The secondary connection is opened on demand and left open.
            If AppState.SecondaryConnection.State <> ConnectionState.Open Then AppState.SecondaryConnection.Open()
            ' OleDb binds parameters by position, so the AddWithValue order must match the
            ' procedure's parameter order.
            Dim ins As New OleDb.OleDbCommand("CreateEmpTimeOff", AppState.SecondaryConnection)
            ins.Parameters.AddWithValue("Emp_ID", apptemp.Emp_ID)
            ins.Parameters.AddWithValue("ApptDate", apptemp.ApptDate)
            ins.Parameters.AddWithValue("duration", apptemp.duration)
            ins.Parameters.AddWithValue("Notes", apptemp.Notes)
            ins.Parameters.AddWithValue("SchType", DBNull.Value)
            ins.ExecuteNonQuery()
            AppointmentUtilities.IncrementUpdateCounter("EmployeeSchedule")

            Dim NewAppt As Appointment = New Appointment
            Dim s() As SolvaRexDataSet.EmployeeRow
            s = CType(SolvaRex.Employee.Select("Emp_ID=" & apptemp.Emp_ID), SolvaRexDataSet.EmployeeRow())
            ' The block is drawn only when the employee row exists, because its RefIndex gives the
            ' calendar column.
            If s.Length > 0 Then
                NewAppt.ResourceIndex = s(0).RefIndex

                NewAppt.Text = apptemp.Notes
                NewAppt.ToolTip = NewAppt.Text
                NewAppt.Start = apptemp.ApptDate
                ' Converts the minute count into a TimeSpan; a duration of 30 gives 00:30:00.
                NewAppt.Duration = apptemp.ApptDate.AddMinutes((apptemp.duration)).Subtract(apptemp.ApptDate)
                ' The negated schedule value becomes the block's Tag. The lookup key is the start
                ' formatted as M/d/yy h:mmtt.
                NewAppt.Tag = -AppointmentUtilities.GetEmpScheduleValue(apptemp.Emp_ID, Format((apptemp.ApptDate), "M/d/yy h:mmtt"))
                NewAppt.BusyColor = Color.Black
                NewAppt.BackColor = Color.DarkGray
                Calendar.Appointments.Add(NewAppt)


                Dim co As Color
                co = NewAppt.BackColor
                Dim brightness As Single

                ' DarkGray's brightness is about 0.66, which is above 0.5, so the text colour is
                ' black.
                brightness = CType(co.GetBrightness, Single)
                If brightness <= 0.5 Then
                    NewAppt.ForeColor = Color.White
                Else
                    NewAppt.ForeColor = Color.Black
                End If

            End If


        End If
        ' The dialog is disposed whatever result it returned.
        emt.Dispose()

    End Sub
    Private Sub ContextMenuStrip3_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip3.Opening

    End Sub


    Private Sub OpenDateDialog(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QStats.Click

        ' Stops without a message when screen access is denied.
        If AppointmentUtilities.CheckScreenAccess("AccessCalendarQStats", Nothing) = False Then
            Exit Sub
        End If

        Dim frm As New ServicePriceLevelForm

        frm.SelectedDate = CDate(C1DateEdit1.Value)
        frm.ShowDialog()
        frm.Dispose()


    End Sub

    Private Sub HandleSelectionCheck(ByVal sender As Object, ByVal e As EventArgs) Handles C1DateEdit1.TextChanged

        If AppState.EnableAlerts Then


        End If


    End Sub

    ''' <summary>
    ''' Negates the Tag before sending it, so a block tagged -42 sends "DeleteAppt 42".
    ''' </summary>
    Private Sub NotifyCancellation(ByVal ApptID As Integer)

        DatabaseHelper.TryExecuteCommand("DeleteAppt " & CStr(-ApptID))
        AppointmentUtilities.IncrementUpdateCounter("EmployeeSchedule")

    End Sub
    Private Sub DeleteAppointment(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteEmployeeTimeOffToolStripMenuItem.Click

        If AppointmentUtilities.CheckScreenAccess("DeleteUpdateEmployeeTimeOff", Nothing) = False Then Exit Sub

        Dim i As Appointment = Nothing
        Dim Selected As Appointment = Nothing
        For Each i In Calendar.Appointments

            If i.Selected = True Then

                Selected = i

                Exit For
            End If
        Next

        If Selected Is Nothing Then Exit Sub

        ' After Exit For, i still holds the selected appointment, so the Remove below removes the
        ' same block that was deleted in the database.
        NotifyCancellation(Selected.Tag)

        Calendar.Appointments.Remove(i)

    End Sub


    ''' <summary>
    ''' Marks the first selected appointment as status 5. Changing a completed appointment (status
    ''' 3) needs an extra access right.
    ''' </summary>
    Private Sub UpdateAppointmentStatus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoShowToolStripMenuItem.Click


        Dim Selected As SolvaRexDataSet.ApptRow = Nothing
        For Each i In Calendar.Appointments

            If i.Selected Then

                Dim s() As SolvaRexDataSet.ApptRow = CType(SolvaRex.Appt.Select("uid=" & i.Tag), SolvaRexDataSet.ApptRow())

                If s.Length > 0 Then
                    Selected = s(0)

                    If Selected.Status = 3 Then
                        If AppointmentUtilities.CheckScreenAccess("NoShowChangeCompleted", Nothing) = False Then Exit Sub
                    End If


                    Selected.Status = 5
                    ' In printing mode the label gains a "Type:" prefix. The facility name is
                    ' appended only for a positive Facility_ID.
                    If AppState.IsPrinting = False Then

                        i.Text = AppointmentUtilities.GetStatusLabel(Selected.Status) + GetClientDisplayName(Selected.Client_ID, True, True) + " " + GetServiceLabel(Selected.Service_ID, Selected.PackagePart_ID) + " " + Selected.Notes


                    Else
                        i.Text = "Type:" + Selected.ApptType + " " + AppointmentUtilities.GetStatusLabel(Selected.Status) + GetClientDisplayName(Selected.Client_ID, True, True) + " " + GetServiceLabel(Selected.Service_ID, Selected.PackagePart_ID) + " " + Selected.Notes


                    End If
                    If Selected.Facility_ID > 0 Then
                        i.Text = i.Text + "  ( " + AppointmentUtilities.GetFacilityName(Selected.Facility_ID) + " )"

                    End If
                    ScheduleService.ApplyBusyColors(i, Selected)

                    ' The row is saved only after the calendar text and colours are updated.
                    UpdateAppointmentRecord(Selected)
                End If
                Exit For
            End If
        Next

    End Sub

    Private Sub RunButton9Action(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintClientNotesToolStripMenuItem.Click
        ' Runs the direct print handler with Button9 as the sender.
        PrintNextAppointmentDirect(Button9, New EventArgs)


    End Sub

    ''' <summary>
    ''' Toggles a time-off block between active (Tag -1) and overridden (Tag -0.5). The displayed
    ''' text and colour change to match.
    ''' </summary>
    Private Sub ToggleAppointmentHold(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OverrideTimeOffToolStripMenuItem.Click


        If AppointmentUtilities.CheckScreenAccess("DeleteUpdateEmployeeTimeOff", Nothing) = False Then Exit Sub

        Dim i As Appointment = Nothing
        Dim Selected As Appointment = Nothing
        For Each i In Calendar.Appointments

            If i.Selected = True Then

                Selected = i

                Exit For
            End If
        Next


        If Selected Is Nothing Then Exit Sub


        Dim cmd As String = ""
        ' Only a Tag of exactly -1 is overridden. Any other Tag, including -0.5 from an earlier
        ' override, recreates a 30-minute block.
        If Selected.Tag = -1 Then
            cmd = "OverrideEmpTimeOff " + GetEmployeeId(Selected.ResourceIndex).ToString + "," + Format((Selected.Start), "M/d/yy h:mmtt") + ""
            DatabaseHelper.TryExecuteCommand(cmd)

            Selected.Tag = -0.5
            ' Spaces are stripped before the prefix is added and then re-inserted by
            ' SpaceOutCharacters. The reverse branch strips them first, so "Deleted:" can be
            ' removed cleanly.
            Selected.Text = "Deleted:" + Selected.Text.Replace(" ", "")


            Selected.Text = AppointmentUtilities.SpaceOutCharacters(Selected.Text)


            Selected.BackColor = Color.White

        Else


            ' The command text is built by concatenation: employee id, start, 30 minutes, "Del"
            ' and 1.
            cmd = "CreateEmpTimeOff " + GetEmployeeId(Selected.ResourceIndex).ToString + "," + Format((Selected.Start), "M/d/yy h:mmtt") + "," + "30" + "," + "Del" + "," + "1"
            DatabaseHelper.TryExecuteCommand(cmd)


            Selected.Tag = -1


            Selected.Text = Selected.Text.Replace(" ", "")
            Selected.Text = Selected.Text.Replace("Deleted:", "")
            Selected.Text = AppointmentUtilities.SpaceOutCharacters(Selected.Text)

            Selected.BackColor = Color.DarkGray

        End If


        AppointmentUtilities.IncrementUpdateCounter("EmployeeSchedule")

    End Sub


    Private Sub OnReloadClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        RefreshCalendar(False)
    End Sub

    ''' <summary>
    ''' Centres btnRefresh over DispDate. With Left 100, Width 200 and a button width of 80, the new
    ''' Left is 100 + 100 - 40 = 160.
    ''' </summary>
    Private Sub CenterRefreshButton(ByVal sender As Object, ByVal e As System.EventArgs)

        btnRefresh.Left = DispDate.Left + DispDate.Width / 2 - btnRefresh.Width / 2
    End Sub
End Class
End Namespace
