' Drives a scheduler form's calendar from the SolvaRex dataset. It loads employees as calendar
' resources, paints non-working hours and schedule entries as blocked appointments, and turns
' appointment rows into labeled, colored calendar entries. OnFormLoad fills the lookup tables,
' checks setup, and calls RefreshCalendar while AutoRefresh is still False, so the first refresh
' builds the resources and the employee list. Later refreshes either clear and reload everything
' or, with refreshChanged, reconcile the visible days through RebuildDayAppointments. Calendar
' entries link back to rows by Tag: an appointment entry's Tag is its positive uid, while blocks
' get negative Tags (-1, -0.5, or the negated schedule uid). Each employee row's RefIndex is the
' resource index its appointments use as ResourceIndex.
Imports ComponentGo.Calendars
Imports Scheduling4
Imports Session
Imports SolvaRex
Imports SolvaRex.SolvaRexDataSet
Imports Utilities

Namespace Scheduling3

Partial Public Class SchedulerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reconciles the calendar entries for the days shown with the Appt rows in that span, without
    ''' clearing the whole calendar. A row whose uid matches an existing entry updates that entry in
    ''' place, and an unmatched row becomes a new entry. In-range appointment entries that have no
    ''' row are left selected when Calendar.Delete() runs. The user's earlier selection is restored
    ''' after the delete.
    ''' </summary>
    Private Sub RebuildDayAppointments()

        ' get selected appointment 
        Dim appt As Appointment
        Dim row As ApptRow
        Dim apptRows() As ApptRow

        Dim startDate As New DateTime
        Dim endDate As New DateTime
        Dim filter As String
        Dim newAppts() As Appointment
        Dim selectedAppt As Appointment
        Dim newAppt As Appointment
        Dim isNew As Boolean

        LoadAppointments()

        startDate = Calendar.FirstDate

        ' An empty box would make CInt fail below, so one day is the fallback.
        If ComboBox1.Text = "" Then ComboBox1.Text = "1"

        ' ComboBox1 holds the number of days shown; with "3" and a first date of the 10th, endDate
        ' is the 12th.
        endDate = startDate.AddDays(CInt(ComboBox1.Text) - 1)

        ' The lower bound is strict against midnight of startDate, so a row at exactly 12:00 AM on
        ' the first day is left out. The upper bound stops at 11:59 PM of endDate.
        filter = "ApptDate > #" & Format(startDate, "MM/dd/yyyy") & "# and ApptDate<=#" & Format(endDate, "MM/dd/yyyy") & " 11:59 PM" & "#"
        apptRows = SolvaRex.Appt.Select(filter)

        ' First pass: remember the selected entry (if several are selected, the last one wins),
        ' clear every selection, then mark each appointment entry (positive Tag) that starts
        ' inside the span. Blocks have negative Tags and stay unmarked.
        For Each appt In CType(Calendar, RootCalendar).Appointments
            If appt.Selected Then selectedAppt = appt
            appt.Selected = False
            If appt.Tag > 0 Then
                If appt.Start > ("#" & Format(startDate, "MM/dd/yyyy") & "#") And appt.Start < ("#" & Format(endDate, "MM/dd/yyyy") & " 11:59 PM" & "#") Then
                    appt.Selected = True
                End If
            End If
        Next

        For Each row In apptRows
            newAppt = New Appointment
            isNew = True
            ' An entry carrying this uid is unmarked whether or not its fields match, so it is no
            ' longer selected at the delete. Only an entry that IsSameAppointment accepts is
            ' refreshed, and the search stops there.
            For Each appt In CType(Calendar, RootCalendar).Appointments
                If appt.Tag = row.uid Then
                    appt.Selected = False
                    isNew = False
                    If IsSameAppointment(appt, row) Then
                        UpdateCalendarAppointment(row, appt, GetEmployeeRefIndex(row.Emp_ID))
                        Exit For
                    End If
                End If
            Next
            ' Rows with no entry carrying their uid are collected here and added only after
            ' Calendar.Delete() runs.
            If isNew Then

                ' The array grows by one slot per new row; Nothing means no new rows yet.
                If newAppts Is Nothing Then
                    ReDim newAppts(0)
                Else
                    ReDim Preserve newAppts(UBound(newAppts) + 1)
                End If
                newAppt = New Appointment
                UpdateCalendarAppointment(row, newAppt, GetEmployeeRefIndex(row.Emp_ID))
                newAppts(UBound(newAppts)) = newAppt

            End If
        Next

        ' At this point the selected entries are the in-range appointment entries whose uid had no
        ' row in apptRows.
        Calendar.Delete()

        ' Reselecting after the delete restores the highlight cleared in the first pass.
        If Not selectedAppt Is Nothing Then selectedAppt.Selected = True

        ' now add new appointments 
        If Not newAppts Is Nothing Then
            For Each appt In newAppts
                CType(Calendar, RootCalendar).Appointments.Add(appt)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Redraws the calendar. IsRefreshing blocks re-entry and is reset in Finally even if a step
    ''' throws. With refreshChanged False, the appointment and schedule tables are cleared and
    ''' reloaded and all blocks are redrawn. With True, only RebuildDayAppointments and the per-row
    ''' pass run.
    ''' </summary>
    Public Sub RefreshCalendar(Optional refreshChanged As Boolean = False)

        If Not IsRefreshing Then

            IsRefreshing = True

            Dim freshData As SolvaRexDataSet
            Dim appt As ApptRow
            Dim sortedAppts() As ApptRow
            Dim employee As EmployeeRow
            Dim employees() As EmployeeRow
            Dim index As Integer
            Dim empResource As Resource
            Dim listItem As ListViewItem
            Dim schedule As EmpScheduleRow
            Dim blockAppt As Appointment
            Dim include As Boolean
            Dim matches() As ApptRow
            Dim calAppt As Appointment
            Dim ex As Exception
            Dim b, bg As System.Drawing.Color

            ' Layout stays suspended while many entries are added; the Finally block resumes it on
            ' every exit.
            Me.SuspendLayout()
            Calendar.SuspendLayout()

            Try

            Dim filterText As String

            filterText = ""

            ' freshData is a new, empty dataset. In the refreshChanged pass below, a row is
            ' redrawn only if freshData.Appt holds its uid; otherwise include is False.
            freshData = New SolvaRexDataSet

            If refreshChanged Then
                RebuildDayAppointments()
            Else

                ' Full reload: calendar entries and the appointment and schedule tables are
                ' emptied first, so the fills start from scratch instead of merging into stale
                ' rows.
                CType(Calendar, RootCalendar).Appointments.Clear()
                SolvaRex.Appt.Clear()
                SolvaRex.EmpSchedule.Clear()
                SolvaRex.EmpWorkSchedule.Clear()

                LoadAppointments()

            End If


            ' When the employee table is empty after setup, it is refilled. Each row's RefIndex is
            ' then recovered from the resource whose Tag holds its Emp_ID, so appointments still
            ' map to the existing resource columns.
            If SolvaRex.Employee.Rows.Count = 0 And AutoRefresh Then
                EmpAdapter.Fill(SolvaRex)
                empResource = New Resource
                For Each empResource In CType(Calendar, RootCalendar).Resources
                    employees = SolvaRex.Employee.Select("Emp_ID=" & CStr(empResource.Tag))
                    If employees.Length > 0 Then
                        employees(0).RefIndex = empResource.Index
                    End If
                Next
            End If

            If Not refreshChanged Then

                EmpScheduleAdapter.Fill(SolvaRex)
                EmpWorkschedAdapter.Fill(SolvaRex)

                ' OnFormLoad calls this before it sets AutoRefresh to True, so its first refresh
                ' takes this branch and builds the resources and the list.
                If Not AutoRefresh Then

                    SolvaRex.Employee.Clear()
                    EmpAdapter.Fill(SolvaRex)

                    EmployeeList.Items.Clear()

                    CType(Calendar, RootCalendar).Resources.Clear()
                    Dim sortedEmployees() As DataRow
                    ' Sorting by Name fixes the resource order. Each row's RefIndex records the
                    ' index the calendar gave its resource, which later becomes ResourceIndex for
                    ' that employee's appointments and blocks.
                    sortedEmployees = SolvaRex.Employee.Select("", "Name")
                    For index = 0 To sortedEmployees.Length - 1
                        employee = sortedEmployees(index)
                        empResource = New Resource
                        If employee.IsNameNull Then employee.Name = ""
                        empResource.Text = employee.Name
                        empResource.Tag = employee.Emp_ID
                        empResource.ImageIndex = 1
                        CType(Calendar, RootCalendar).Resources.Add(empResource)
                        employee.RefIndex = empResource.Index

                        listItem = New ListViewItem
                        listItem.Text = employee.Name
                        ' Emp_ID above 1 are ordinary staff; inactive ones stay in the list but
                        ' are unchecked, hidden and suffixed "(inactive)". Emp_ID 1 and below show
                        ' only when AppState.CanSave is set. Emp_ID 1 is also the fallback
                        ' resource for appointments whose employee is missing.
                        If employee.Emp_ID > 1 Then
                            ' displaying only active employees and deleted employees do not exist so we only look for is active (not deleted)
                            If employee.Inactive Then
                                empResource.Visible = False
                                empResource.Text = empResource.Text & " (inactive)"
                                listItem.Text = employee.Name & " (inactive)"
                                listItem.Checked = False
                                listItem.ImageIndex = 6
                                empResource.ImageIndex = 6
                            Else
                                listItem.Checked = True
                                listItem.ImageIndex = 2
                            End If
                        Else
                            If AppState.CanSave Then
                                empResource.Visible = True
                                listItem.Checked = True
                            Else
                                empResource.Visible = False
                                listItem.Checked = False
                            End If
                            listItem.ImageIndex = 5
                            empResource.ImageIndex = 5
                        End If
                        EmployeeList.Items.Add(listItem)
                    Next
                    ' A lone resource is forced visible so the calendar keeps a column, even if
                    ' the branch above hid it.
                    If CType(Calendar, RootCalendar).Resources.Count = 1 Then
                        CType(Calendar, RootCalendar).Resources(0).Visible = True
                    End If
                End If

                ' Work-schedule blocks are drawn before the schedule entries and appointments.
                AddWorkScheduleBlocks()

                ' A schedule row with a null SchType counts as type 0, and only type 0 rows become
                ' blocks. Each block is tagged with its negated uid, which keeps it apart from
                ' appointment entries that use the positive uid; RebuildDayAppointments only looks
                ' at Tag > 0.
                For Each schedule In SolvaRex.EmpSchedule.Rows
                    If schedule.IsSchTypeNull Then
                        schedule.SchType = 0
                    End If
                    If schedule.SchType = 0 Then

                        blockAppt = New Appointment
                        employees = SolvaRex.Employee.Select("emp_id=" & schedule.Emp_ID)
                        If employees.Length > 0 Then
                            blockAppt.ResourceIndex = employees(0).RefIndex
                            blockAppt.Text = schedule.Notes
                            blockAppt.ToolTip = blockAppt.Text
                            blockAppt.Start = schedule.ApptDate
                            ' Adding duration minutes to ApptDate and subtracting ApptDate back
                            ' yields a TimeSpan; 45 gives 00:45:00.
                            blockAppt.Duration = schedule.ApptDate.AddMinutes(schedule.duration).Subtract(schedule.ApptDate)
                            blockAppt.Tag = -schedule.uid
                            blockAppt.BusyColor = Color.Black
                            blockAppt.BackColor = Color.DarkGray

                            CType(Calendar, RootCalendar).Appointments.Add(blockAppt)

                            b = blockAppt.BackColor
                            ' GetBrightness is the HSL lightness from 0 to 1: the largest and
                            ' smallest channel averaged, then scaled. DarkGray's channels of 169
                            ' give about 0.66, so this block gets black text.
                            If b.GetBrightness <= 0.5 Then
                                blockAppt.ForeColor = Color.White
                            Else
                                blockAppt.ForeColor = Color.Black
                            End If
                        End If

                    End If
                Next

            End If

            AppointmentUtilities.IsTxnAbsent(0)

            ' Each row is handled in its own Try, so one bad row shows a message and the remaining
            ' rows still draw.
            For Each appt In SolvaRex.Appt.Rows

                Try
                    include = True
                    ' In the refreshChanged pass, the existing entry for a matched uid is deleted
                    ' by Tag before redrawing, so it isn't drawn twice.
                    If refreshChanged Then
                        matches = freshData.Appt.Select("uid=" & appt.uid)
                        If matches.Length > 0 Then
                            DeleteAppointmentByTag(appt.uid)
                        Else
                            include = False
                        End If
                    End If

                    If include Then

                        calAppt = New Appointment
                        ' An employee missing from the table falls back to the Emp_ID 1 resource.
                        employees = SolvaRex.Employee.Select("emp_id=" & appt.Emp_ID)
                        If employees.Length = 0 Then
                            employees = SolvaRex.Employee.Select("emp_id=1")
                            calAppt.ResourceIndex = employees(0).RefIndex
                        Else
                            calAppt.ResourceIndex = employees(0).RefIndex
                        End If

                        ' Null columns get defaults before they are read, because typed row
                        ' properties throw on DBNull. A Status of 0 becomes 6 when IsTxnAbsent
                        ' reports true for the client.
                        If appt.IsStatusNull Then appt.Status = 0
                        If AppointmentUtilities.IsTxnAbsent(appt.Client_ID) Then
                            If appt.Status = 0 Then appt.Status = 6
                        End If
                        If appt.IsApptTypeNull Then appt.ApptType = ""
                        If appt.IsPackagePart_IDNull Then appt.PackagePart_ID = 0
                        If appt.IsFacility_IDNull Then appt.Facility_ID = 0

                        ' When printing, the label is prefixed with the appointment type;
                        ' otherwise it starts with the status, followed by client, service and
                        ' notes run together.
                        If Not AppState.IsPrinting Then
                            calAppt.Text = AppointmentUtilities.GetStatusLabel(appt.Status) & GetClientDisplayName(appt.Client_ID, True, True) & "" & GetServiceLabel(appt.Service_ID, appt.PackagePart_ID) & "" & appt.Notes
                        Else
                            calAppt.Text = "" & appt.ApptType & "" & AppointmentUtilities.GetStatusLabel(appt.Status) & GetClientDisplayName(appt.Client_ID, True, True) & "" & GetServiceLabel(appt.Service_ID, appt.PackagePart_ID) & "" & appt.Notes
                        End If


                        If appt.Facility_ID > 0 Then
                            calAppt.Text = calAppt.Text & "Room: " & AppointmentUtilities.GetFacilityName(appt.Facility_ID) & "  "
                        End If

                        ' The start time is appended in 12-hour form, so 14:05 reads "2:05 PM".
                        calAppt.Text = calAppt.Text & "" & Format(appt.ApptDate, "h:mm tt")
                        calAppt.ToolTip = calAppt.Text

                        ' Round-tripping through the "g" short date/time format drops seconds:
                        ' 10:15:42 AM is written back to the row as 10:15 AM, and that value
                        ' becomes the entry's start.
                        appt.ApptDate = Format(appt.ApptDate, "g")
                        calAppt.Start = appt.ApptDate
                        calAppt.Duration = appt.ApptDate.AddMinutes(appt.duration).Subtract(appt.ApptDate)
                        calAppt.Tag = appt.uid


                        ' ApplyBusyColors sets colors from the row before the brightness check
                        ' below reads BackColor.
                        ScheduleService.ApplyBusyColors(calAppt, appt)

                        CType(Calendar, RootCalendar).Appointments.Add(calAppt)

                        bg = calAppt.BackColor
                        If bg.GetBrightness <= 0.5 Then
                            calAppt.ForeColor = Color.White
                        Else
                            calAppt.ForeColor = Color.Black
                        End If

                    End If

                Catch ex
                    MsgBox("Error: " & ex.Message)
                End Try

            Next

            ' An ascending sort puts null EditDates first, so sortedAppts(0) holds the earliest
            ' EditDate or an unset one. An unset one is given Now minus 15 minutes, and
            ' LastEditDate is capped at Now.
            sortedAppts = SolvaRex.Appt.Select("", "EditDate")
            If sortedAppts.Length > 0 Then
                If sortedAppts(0).IsEditDateNull Then
                    sortedAppts(0).EditDate = Now.AddMinutes(-15)
                End If
                LastEditDate = sortedAppts(0).EditDate
                If LastEditDate > Now Then LastEditDate = Now
            End If

            AppState.LoginAttempts = AppState.CurrentUpdate.Appt


            ' The cursor is reset only on the success path. The Finally block below resumes layout
            ' and clears IsRefreshing on every exit.
            Cursor = Cursors.Arrow
            Finally
            Calendar.ResumeLayout()
            Me.ResumeLayout()

            IsRefreshing = False
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Empties the PackagePart and Service tables before the adapters refill the dataset, so rows
    ''' removed at the source don't linger.
    ''' </summary>
    Public Sub ReloadServiceData()

        SolvaRex.PackagePart.Clear()
        SolvaRex.Service.Clear()

        ItemAdapter.Fill(SolvaRex)
        PackagePartDataAdapter.Fill(SolvaRex)

    End Sub

    ''' <summary>
    ''' Gates access, loads the lookup tables, checks minimum setup, then builds the calendar.
    ''' RangeStart and RangeEnd must be set before RefreshCalendar because AddWorkScheduleBlocks
    ''' reads them. AutoRefresh is set True only afterwards, so the first refresh builds the
    ''' resources and the employee list.
    ''' </summary>
    Private Sub OnFormLoad(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim missingSetup As Boolean

        ' Each failed check sets ForceClose and closes the form before anything is loaded. A
        ' screen level above 0 sets ForceClose, but the form still opens.
        If Not AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) Then
            ForceClose = True
            Me.Close()
            Return
        Else
            If AppState.IsQueued And AppState.Phone.Length = 0 Then
                ForceClose = True
                Me.Close()
                Exit Sub
            End If
            If AppointmentUtilities.GetScreenLevel(Me.Name) > 0 Then ForceClose = True
        End If

        ' Index 0 sets the day count that RebuildDayAppointments reads from ComboBox1.Text.
        ComboBox1.SelectedIndex = 0

        btnRefresh.Visible = AppState.ShowHints

        ' Caption and LastMessage hold the day's start and end times as text. Their "HH" and "mm"
        ' parts become the TimeSpan hours and minutes, so "8:30 AM" gives 08:30:00 and "6:00 PM"
        ' gives 18:00:00.
        Calendar.FirstHour = New TimeSpan(Format(CDate(AppState.Caption), "HH"), Format(CDate(AppState.Caption), "mm"), 0)

        Calendar.WorkHourBegin = New TimeSpan(Format(CDate(AppState.Caption), "HH"), Format(CDate(AppState.Caption), "mm"), 0)

        Calendar.WorkHourEnd = New TimeSpan(Format(CDate(AppState.LastMessage), "HH"), Format(CDate(AppState.LastMessage), "mm"), 0)

        ItemAdapter.Fill(SolvaRex)

        ' The query skips deleted employees and adds an empty RefIndex column, which is later
        ' filled with each employee's resource index.
        EmpAdapter.SelectCommand.CommandText = "SELECT  Emp_id, Name, '' as RefIndex, DeviceName, DeviceLibrary, HideFromApptScreen, InactiveDate, Inactive FROM Employee where Deleted = 0 order By Name"
        EmpAdapter.Fill(SolvaRex)
        ClientAdapter.Fill(SolvaRex)
        PackagePartDataAdapter.Fill(SolvaRex)
        FacilityAdapter.Fill(SolvaRex)

        ' A table with exactly one row counts as missing setup; for services and clients, that
        ' single row must also have a blank description or name. Blank values are caught because
        ' appending "" turns DBNull into an empty string.
        missingSetup = False
        If SolvaRex.Employee.Rows.Count = 1 Then
            missingSetup = True
        End If
        If SolvaRex.Service.Rows.Count = 1 Then
            If SolvaRex.Service.Rows(0)("Description") & "" = "" Then
                missingSetup = True
            End If
        End If
        If SolvaRex.Client.Rows.Count = 1 Then
            If SolvaRex.Client.Rows(0)("Fname") & SolvaRex.Client.Rows(0)("Lname") & "" = "" Then
                missingSetup = True
            End If
        End If

        If missingSetup Then
            MsgBox("The system requires at least two employees, two services and two clients in order to schedule appointments.")
            ForceClose = True
            Me.Close()
            Return
        End If

        EmployeeList.Items.Clear()
        ' The work-schedule blocks are laid out around this 28-day window.
        RangeStart = Today.AddDays(-14)
        RangeEnd = Today.AddDays(14)

        RefreshCalendar(False)

        ' ReportRowHeight is read from the nested detail field of NextApptReport.
        ReportRowHeight = NextApptReport.Fields("SubApptDetail1").Subreport.Fields("SubApptDetail1").Height

        ' The date picker and the calendar both start on today.
        C1DateEdit1.Value = Now.Date
        Calendar.FirstDate = Now.Date
        C1DateEdit1.OpenDropDown()

        cboPhone.SelectedIndex = 0

        btnApptNet.Visible = AppState.SkipIntro

        AutoRefresh = True
        DateEditSynced = True

        DispDate.Text = Format(Now, "M/dd/yyyy hh:mm tt")

        Calendar.Focus()

    End Sub

    ''' <summary>
    ''' Returns the employee's RefIndex, or 0 when no row has that Emp_ID.
    ''' </summary>
    Private Function GetEmployeeIndex(empId As Integer) As Integer

        Dim employees() As EmployeeRow
        GetEmployeeIndex = 0
        employees = SolvaRex.Employee.Select("emp_id=" & empId)
        If employees.Length > 0 Then
            GetEmployeeIndex = employees(0).RefIndex
        End If

    End Function

    ''' <summary>
    ''' Needs _certStoreItem loaded by AddWorkScheduleBlocks. Only the day part of each date reaches
    ''' the filter, and both bounds are inclusive.
    ''' </summary>
    Private Function HasScheduleEntry(empId As Integer, fromDate As Date, toDate As Date) As Boolean

        Dim entries() As EmpScheduleRow


        Dim filter As String

        ' The times are dropped from both bounds, so a block from 8:00 AM to 5:00 PM on one day
        ' matches only entries dated that day.
        filter = "emp_id=" & empId & " and [date] >=#" & Format(fromDate, "MM/dd/yyyy") & "# and [date] <=#" & Format(toDate, "MM/dd/yyyy") & "#"

        entries = _certStoreItem.Select(filter)
        If entries.Length > 0 Then Return True

        Return False

    End Function


    ''' <summary>
    ''' Draws "Do Not Schedule" blocks from EmpWorkSchedule. A DayOff row blocks the whole working
    ''' day from Caption to LastMessage; other rows block the time before StartMin and after EndMin.
    ''' Each rule repeats weekly. When HasScheduleEntry finds an entry for that day, the block is
    ''' labeled vacation, tagged -0.5 and shown on white; otherwise it is tagged -1 on dark gray.
    ''' </summary>
    Private Sub AddWorkScheduleBlocks()

        Dim block As Appointment
        Dim weekDate As Date
        Dim resIndex As Integer
        Dim employee As EmployeeRow
        Dim workDay As EmpWorkScheduleRow
        Dim workDays() As EmpWorkScheduleRow
        Dim blockStart As Date
        Dim blockEnd As Date

        resIndex = 0

        ' firstDay is fixed at 14 days before today, regardless of RangeStart.
        Dim firstDay As Date = Today.AddDays(-14)

        ' _certStoreItem must be loaded here, before any HasScheduleEntry call reads it.
        _certStoreItem = AppointmentUtilities.GetEmployeeSchedule(RangeStart, RangeEnd)

        ' put the work schedules

        For Each employee In SolvaRex.Employee.Rows

            resIndex = GetEmployeeIndex(employee.Emp_ID)

            workDays = SolvaRex.EmpWorkSchedule.Select("emp_id=" & employee.Emp_ID)

            For Each workDay In workDays
                If workDay.DayOff Then

                    weekDate = firstDay
                    ' weekDate steps a week at a time. With RangeEnd at today+14, the loop runs
                    ' for offsets -14, -7, 0, 7, 14 and 21 (six weeks), and NextDayOfWeek picks
                    ' the DOW day from each.
                    While weekDate < (RangeEnd.AddDays(14))

                        block = New Appointment
                        ' Date text and time text are joined after a space and parsed by CDate.
                        ' Caption, LastMessage, StartMin and EndMin must hold times the current
                        ' culture reads.
                        blockStart = CDate(Format(AppointmentUtilities.NextDayOfWeek(weekDate, workDay.DOW), "d") & " " & AppState.Caption)
                        blockEnd = CDate(Format(AppointmentUtilities.NextDayOfWeek(weekDate, workDay.DOW), "d") & " " & AppState.LastMessage)
                        block.Start = blockStart
                        If HasScheduleEntry(workDay.Emp_ID, blockStart, blockEnd) Then
                            block.Text = "(On Vacation) Do Not Schedule"
                            block.Tag = -0.5
                            block.Text = AppointmentUtilities.SpaceOutCharacters(block.Text)
                            block.BackColor = Color.White
                        Else
                            block.Text = "Do Not Schedule"
                            block.Tag = -1
                            block.Text = AppointmentUtilities.SpaceOutCharacters(block.Text)
                            block.BackColor = Color.DarkGray
                        End If
                        ' The duration is LastMessage minus Caption on that day; 8:00 AM to 6:00
                        ' PM gives 10 hours.
                        block.Duration = blockEnd.Subtract(blockStart)
                        block.BusyColor = Color.Black
                        block.ResourceIndex = resIndex
                        CType(Calendar, RootCalendar).Appointments.Add(block)
                        weekDate = weekDate.AddDays(7)
                    End While

                Else
                    ' StartMin marks when the employee starts, and the gap from Caption up to it
                    ' is blocked; Caption 8:00 AM with StartMin 10:00 AM gives a two-hour block.
                    If Not workDay.IsStartMinNull Then
                        If workDay.StartMin.Length > 0 Then
                            weekDate = firstDay
                            While weekDate < (RangeEnd.AddDays(14))

                                blockStart = CDate(Format(AppointmentUtilities.NextDayOfWeek(weekDate, workDay.DOW), "d") & " " & AppState.Caption)
                                blockEnd = CDate(Format(AppointmentUtilities.NextDayOfWeek(weekDate, workDay.DOW), "d") & " " & workDay.StartMin)

                                ' A StartMin at or before the day's start leaves nothing to block,
                                ' so no block is added.
                                If blockEnd > blockStart Then
                                    block = New Appointment
                                    If HasScheduleEntry(workDay.Emp_ID, blockStart, blockEnd) Then
                                        block.Text = "(On Vacation) Do Not Schedule"
                                        block.Tag = -0.5
                                        block.Text = AppointmentUtilities.SpaceOutCharacters(block.Text)
                                        block.BackColor = Color.White
                                    Else
                                        block.Text = "Do Not Schedule"
                                        block.Tag = -1
                                        block.Text = AppointmentUtilities.SpaceOutCharacters(block.Text)
                                        block.BackColor = Color.DarkGray
                                    End If

                                    block.Start = blockStart
                                    block.Duration = blockEnd.Subtract(blockStart)
                                    block.BusyColor = Color.Black
                                    block.ResourceIndex = resIndex
                                    CType(Calendar, RootCalendar).Appointments.Add(block)
                                End If
                                weekDate = weekDate.AddDays(7)
                            End While

                        End If
                    End If

                    ' The time from EndMin to LastMessage is blocked the same way; EndMin 4:00 PM
                    ' with LastMessage 6:00 PM gives a two-hour block.
                    If Not workDay.IsEndMinNull Then
                        If workDay.EndMin.Length > 0 Then
                            weekDate = firstDay
                            While weekDate < (RangeEnd.AddDays(14))

                                blockStart = CDate(Format(AppointmentUtilities.NextDayOfWeek(weekDate, workDay.DOW), "d") & " " & workDay.EndMin)
                                blockEnd = CDate(Format(AppointmentUtilities.NextDayOfWeek(weekDate, workDay.DOW), "d") & " " & AppState.LastMessage)

                                ' An EndMin at or after LastMessage leaves nothing to block, so no
                                ' block is added.
                                If blockEnd > blockStart Then
                                    block = New Appointment
                                    If HasScheduleEntry(workDay.Emp_ID, blockStart, blockEnd) Then
                                        block.Text = "(On Vacation) Do Not Schedule"
                                        block.Tag = -0.5
                                        block.Text = AppointmentUtilities.SpaceOutCharacters(block.Text)
                                        block.BackColor = Color.White
                                    Else
                                        block.Text = "Do Not Schedule"
                                        block.Tag = -1
                                        block.Text = AppointmentUtilities.SpaceOutCharacters(block.Text)
                                        block.BackColor = Color.DarkGray
                                    End If

                                    block.Start = blockStart
                                    block.Duration = blockEnd.Subtract(blockStart)
                                    block.BusyColor = Color.Black
                                    block.ResourceIndex = resIndex
                                    CType(Calendar, RootCalendar).Appointments.Add(block)
                                End If

                                weekDate = weekDate.AddDays(7)

                            End While
                        End If
                    End If
                End If

            Next

        Next

    End Sub


End Class

End Namespace
