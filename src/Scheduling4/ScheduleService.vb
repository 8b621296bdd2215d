' Checks employee appointments and work schedules in a database for clashes and availability, and
' sets the colours of calendar appointments. Every query is built as SQL text and run on the
' shared secondary connection, which is opened on demand and left open. Most functions go through
' FillDataSet; CountExistingAppointments fills its own untyped DataSet. The rows that come back
' are walked one by one or filtered in memory with Select. Calendar appointments are mapped to an
' employee id through the current session before querying. When FillDataSet fails it returns an
' empty dataset, so the checks that use it then see no rows.
Imports ComponentGo.Calendars

Namespace Scheduling4
Module ScheduleService
    ''' <summary>
    ''' Runs the query and loads its rows into a new typed dataset under tableName, so that the
    ''' typed table accessor for that name sees them. Any exception while opening or filling is
    ''' caught and dropped, and the dataset comes back empty or part-filled.
    ''' </summary>
    Private Function FillDataSet(sql As String, tableName As String) As SolvaRex.SolvaRexDataSet
        Dim result As New SolvaRex.SolvaRexDataSet

        Try
            ' The connection is shared through Session.AppState, so it is opened only when needed
            ' and never closed here.
            If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then
                Session.AppState.SecondaryConnection.Open()
            End If

            Dim adapter As New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)

            adapter.Fill(result, tableName)

        Catch ex As Exception

        End Try

        Return result
    End Function
    ''' <summary>
    ''' Lists appointments on the given facility that overlap a proposed booking, one line per
    ''' clash, each line ending in CRLF. It returns an empty string when there is no clash or when
    ''' resourceId is 0.
    ''' </summary>
    Public Function GetOverlappingAppointmentsMessage(startTime As Date, resourceId As Integer, durationMinutes As Integer, Optional excludeUid As Integer = 0) As String

        Dim message As String = ""

        ' A resourceId of 0 means no facility, so no query is run.
        If resourceId = 0 Then
            Return ""
        End If

        Dim sql As String

        sql = "SELECT e.* "
        sql += "FROM EmployeeAppointment e "
        ' The window runs from startTime to exactly one day later, not from midnight. For example,
        ' 14:00 searches up to 14:00 the next day.
        sql &= "WHERE ApptDate >= cdate(#" & Format(startTime, "MM/dd/yyyy HH:mm:ss") & "#) "
        sql &= "AND ApptDate < cdate(#" & Format(startTime.AddDays(1), "MM/dd/yyyy HH:mm:ss") & "#) "
        sql &= "AND Facility_ID = " & resourceId & " "
        ' excludeUid leaves out the appointment being edited, so it does not clash with itself.
        ' The default of 0 excludes only a uid of 0.
        sql &= "AND uid <> " & excludeUid & " "
        sql += "ORDER BY ApptDate"

        Dim overlaps As Boolean = False
        Dim dataSet As SolvaRex.SolvaRexDataSet
        Dim endTime As Date

        dataSet = FillDataSet(sql, "EmployeeAppointment")

        If dataSet.TableItems.Count > 0 Then
            If dataSet.EmployeeAppointment.Rows.Count > 0 Then

                For Each row As SolvaRex.SolvaRexDataSet.EmployeeAppointmentRow In dataSet.EmployeeAppointment.Rows
                    overlaps = False
                    ' An existing row's end is its ApptDate plus its duration column in minutes.
                    endTime = row.ApptDate.AddMinutes(row("duration"))

                    ' The first test catches a new start that falls inside the existing booking.
                    ' The second catches a new booking that starts earlier and runs past the
                    ' existing start. For example, with an existing booking at 10:00 for 30
                    ' minutes, a new booking at 9:45 for 30 minutes ends at 10:15, so it clashes.
                    ' A new booking starting at 10:30 does not, because the end is exclusive.
                    If startTime >= row.ApptDate And startTime < endTime Then overlaps = True
                    If startTime < row.ApptDate And startTime.AddMinutes(durationMinutes) > row.ApptDate Then overlaps = True

                    If overlaps Then
                        If message.Length > 0 Then message &= vbCrLf

                        message = message & row.ApptDate & " " & row.Fname & " " & row.Lname & " " & row.Description
                    End If
                Next
            End If
        End If


        If message.Length > 0 Then message &= vbCrLf
        Return message
    End Function
    ''' <summary>
    ''' Builds a one-sentence description of the appointment with the given uid, searched only among
    ''' appointments in the day-long window from startTime. If that uid is not found in the window,
    ''' it returns an empty string.
    ''' </summary>
    Public Function BuildAppointmentSummary(startTime As Date, appointmentUid As Integer) As String

        Dim summary As String = ""
        Dim dataSet As SolvaRex.SolvaRexDataSet
        Dim rows() As SolvaRex.SolvaRexDataSet.EmployeeAppointmentRow
        Dim row As SolvaRex.SolvaRexDataSet.EmployeeAppointmentRow
        Dim parts(9) As String

        Dim sql As String

        sql = "SELECT e.* "
        sql += "FROM EmployeeAppointment e "
        sql &= "WHERE ApptDate >= cdate(#" & Format(startTime, "MM/dd/yyyy HH:mm:ss") & "#) "
        sql &= "AND ApptDate < cdate(#" & Format(startTime.AddDays(1), "MM/dd/yyyy HH:mm:ss") & "#) "
        sql &= "ORDER BY ApptDate"

        dataSet = FillDataSet(sql, "EmployeeAppointment")

        If dataSet.TableItems.Count > 0 Then

            If dataSet.EmployeeAppointment.Rows.Count > 0 Then

                ' The uid filter is applied in memory to the rows already fetched for the window,
                ' not in the SQL.
                rows = dataSet.EmployeeAppointment.Select("uid = " & appointmentUid)

                If rows.Length > 0 Then

                    row = rows(0)

                    parts(0) = row.Fname

                    parts(1) = " "
                    parts(2) = row.Lname
                    parts(3) = " has a "
                    parts(4) = row.Description
                    parts(5) = " for "
                    parts(6) = row.Name
                    parts(7) = " on "
                    parts(8) = Format(row.ApptDate, "ddd mmm d yyyy h:mm tt")
                    parts(9) = ". This is a pending appointment you may select. When selected it will become reserved."

                    ' The ten parts are joined with no separator, so parts 1, 3, 5, 7 and 9 carry
                    ' their own spacing and wording.
                    summary = String.Concat(parts)
                End If
            End If
        End If

        Return summary
    End Function
    ''' <summary>
    ''' Uses the same overlap logic and output format as GetOverlappingAppointmentsMessage, but
    ''' matches on Resource_ID instead of Facility_ID. It has no early return for resourceId 0.
    ''' </summary>
    Public Function GetAppointmentConflictText(startTime As Date, resourceId As Integer, durationMinutes As Integer, Optional excludeUid As Integer = 0) As String
        Dim message As String = ""
        Dim sql As String

        sql = "SELECT e.* "
        sql += "FROM EmployeeAppointment e "
        sql &= "WHERE ApptDate >= cdate(#" & Format(startTime, "MM/dd/yyyy HH:mm:ss") & "#) "
        sql &= "AND ApptDate < cdate(#" & Format(startTime.AddDays(1), "MM/dd/yyyy HH:mm:ss") & "#) "
        sql &= "AND Resource_ID = " & resourceId & " "
        sql &= "AND uid <> " & excludeUid & " "
        sql += "ORDER BY ApptDate"
        Dim overlaps As Boolean = False
        Dim dataSet As SolvaRex.SolvaRexDataSet
        Dim endTime As Date
        dataSet = FillDataSet(sql, "EmployeeAppointment")

        If dataSet.TableItems.Count > 0 Then

            If dataSet.EmployeeAppointment.Rows.Count > 0 Then

                For Each row As SolvaRex.SolvaRexDataSet.EmployeeAppointmentRow In dataSet.EmployeeAppointment.Rows
                    overlaps = False
                    endTime = row.ApptDate.AddMinutes(row("duration"))

                    If startTime >= row.ApptDate And startTime < endTime Then overlaps = True
                    If startTime < row.ApptDate And startTime.AddMinutes(durationMinutes) > row.ApptDate Then overlaps = True

                    If overlaps Then
                        If message.Length > 0 Then message &= vbCrLf

                        message = message & row.ApptDate & " " & row.Fname & " " & row.Lname & " " & row.Description
                    End If
                Next
            End If
        End If
        If message.Length > 0 Then message &= vbCrLf
        Return message
    End Function
    ''' <summary>
    ''' Returns the uid of the first other appointment that has the same service and client in the
    ''' day-long window from the given appointment's date, or 0 if there is none. Unlike
    ''' FillDataSet, a failing query here is not caught and reaches the caller.
    ''' </summary>
    Public Function CountExistingAppointments(appointment As SolvaRex.SolvaRexDataSet.ApptRow) As Integer

        Dim existingUid As Integer = 0

        Dim sql As String

        Dim adapter As OleDb.OleDbDataAdapter

        Dim resultSet As DataSet

        If Session.AppState.SecondaryConnection.State <> ConnectionState.Open Then
            Session.AppState.SecondaryConnection.Open()
        End If

        sql = "SELECT uid "
        sql += "FROM EmployeeAppointment "
        sql &= "WHERE ApptDate >= CDate(#" & Format(appointment.ApptDate, "MM/dd/yyyy HH:mm:ss") & "#) "
        sql &= "AND ApptDate < CDate(#" & Format(appointment.ApptDate.AddDays(1), "MM/dd/yyyy HH:mm:ss") & "#) "
        sql &= "AND service_id = " & appointment.Service_ID & " "
        sql &= "AND client_id = " & appointment.Client_ID & " "
        ' Leaving out the appointment's own uid stops a saved appointment from matching itself.
        sql &= "AND uid <> " & appointment.uid & " "

        adapter = New OleDb.OleDbDataAdapter(sql, Session.AppState.SecondaryConnection)

        resultSet = New DataSet

        adapter.Fill(resultSet)

        If resultSet.Tables.Count > 0 Then
            If resultSet.Tables(0).Rows.Count > 0 Then
                ' Only the first row is read. If there are several matches, which uid comes back
                ' depends on the database's row order, because the query has no ORDER BY.
                existingUid = resultSet.Tables(0).Rows(0)("uid")
            End If
        End If

        Return existingUid
    End Function
    ''' <summary>
    ''' Returns True if any work-schedule row for this employee and weekday number is flagged
    ''' DayOff. It returns False when there are no rows, which includes a failed query.
    ''' </summary>
    Public Function IsDayOff(resourceId As Integer, dayNumber As Integer) As Boolean
        Dim dayOff As Boolean = False

        Dim sql As String = "SELECT * FROM EmpWorkSchedule WHERE Emp_ID = " & resourceId & " AND DOW = " & dayNumber
        Dim schedule = FillDataSet(sql, "EmpWorkSchedule")

        Dim workRows() As SolvaRex.SolvaRexDataSet.EmpWorkScheduleRow

        workRows = schedule.EmpWorkSchedule.Select

        For Each workRow In workRows
            If workRow.DayOff Then
                dayOff = True
            End If
        Next

        Return dayOff
    End Function
    ''' <summary>
    ''' Same test as IsDayOff, but the weekday comes from the appointment's start and the employee
    ''' comes from its resource index. Date.DayOfWeek counts Sunday as 0.
    ''' </summary>
    Public Function IsDayOffForAppointment(appointment As ComponentGo.Calendars.Appointment) As Boolean
        Dim dayOff As Boolean = False
        Dim startTime As Date = appointment.Start
        Dim dayNumber As Integer = startTime.DayOfWeek
        Dim resourceId = Session.AppState.CurrentSession.GetEmployeeId(appointment.ResourceIndex)
        Dim sql As String = "SELECT * FROM EmpWorkSchedule WHERE Emp_ID = " & resourceId & " AND DOW = " & dayNumber
        Dim schedule = FillDataSet(sql, "EmpWorkSchedule")
        Dim selectedRows() As SolvaRex.SolvaRexDataSet.EmpWorkScheduleRow
        Dim workRows() As SolvaRex.SolvaRexDataSet.EmpWorkScheduleRow

        ' Select with no filter returns all rows of the table as a typed array. The second array
        ' holds the same rows.
        selectedRows = schedule.EmpWorkSchedule.Select

        workRows = selectedRows

        For Each workRow In workRows
            If workRow.DayOff Then
                dayOff = True
            End If
        Next

        Return dayOff
    End Function
    ''' <summary>
    ''' Decides whether a booking of durationMinutes at startTime falls outside the employee's
    ''' working hours for that weekday or overlaps an EmpSchedule booking on that date. Any single
    ''' failing test makes the result True.
    ''' </summary>
    Public Function IsSlotUnavailable(resourceId As Integer, startTime As Date, durationMinutes As Integer) As Boolean

        Dim startText As String
        Dim endText As String

        Dim scheduleStart As String
        Dim scheduleEnd As String

        Dim dayNumber As Integer
        Dim unavailable As Boolean = False
        Dim workRows() As SolvaRex.SolvaRexDataSet.EmpWorkScheduleRow

        dayNumber = startTime.DayOfWeek

        Dim sql As String = "SELECT * FROM EmpWorkSchedule WHERE Emp_ID = " & resourceId & " AND DOW = " & dayNumber
        Dim schedule = FillDataSet(sql, "EmpWorkSchedule")

        workRows = schedule.EmpWorkSchedule.Select

        ' Times are compared as zero-padded 24-hour "HH:mm" strings, so text order matches clock
        ' order. For example, "09:30" sorts before "10:00".
        startText = Format(startTime, "HH:mm")
        endText = Format(startTime.AddMinutes(durationMinutes), "HH:mm")

        For Each workRow In workRows

            ' Missing or empty StartMin and EndMin values are replaced in the in-memory row by
            ' Session.AppState.Caption and LastMessage, which are then parsed with CDate. A value
            ' that is not a date throws here, outside the Try.
            If workRow.IsStartMinNull Then workRow.StartMin = Session.AppState.Caption
            If workRow.IsEndMinNull Then workRow.EndMin = Session.AppState.LastMessage

            If workRow.StartMin.Length = 0 Then workRow.StartMin = Session.AppState.Caption
            If workRow.EndMin.Length = 0 Then workRow.EndMin = Session.AppState.LastMessage

            scheduleStart = Format(CDate(workRow.StartMin), "HH:mm")
            scheduleEnd = Format(CDate(workRow.EndMin), "HH:mm")

            ' Working hours of 09:00 to 17:00 and a booking from 16:30 to 17:30 give an end of
            ' "17:30", which is later than "17:00", so the slot is unavailable. A start exactly at
            ' 17:00 passes the first test but fails nothing in the second unless its end is later.
            If startText < scheduleStart Or startText > scheduleEnd Then
                unavailable = True
            End If

            If startText > scheduleEnd Or endText > scheduleEnd Then
                unavailable = True
            End If
        Next

        ' Errors in the booking check are swallowed, and whatever the working-hours check decided
        ' is returned.
        Try
            ' Unlike the appointment queries, this window is the whole calendar day: midnight of
            ' startTime's date up to midnight of the next day.
            Dim fromDate As String = Format(startTime, "MM/dd/yyyy")
            Dim toDate As String = Format(startTime.AddDays(1), "MM/dd/yyyy")

            sql = "select * from  EmpSchedule where Emp_ID = " & resourceId & " and ApptDate >= cdate(#" & fromDate & "#) and ApptDate < cdate(#" & toDate & "#) "

            schedule = FillDataSet(sql, "EmpSchedule")

            Dim bookedRows() As SolvaRex.SolvaRexDataSet.EmpScheduleRow

            bookedRows = schedule.EmpSchedule.Select


            For Each booked In bookedRows
                If startTime <= booked.ApptDate And startTime.AddMinutes(durationMinutes) > booked.ApptDate Then
                    unavailable = True
                End If
                If startTime < booked.ApptDate.AddMinutes(booked.duration) And startTime.AddMinutes(durationMinutes) > booked.ApptDate Then
                    unavailable = True
                End If
            Next

            ' With no bookings that day, the slot must also fit within the Caption and LastMessage
            ' times parsed as a day start and end.
            If bookedRows.Length = 0 Then
                If startText < Format(CDate(Session.AppState.Caption), "HH:mm") Or endText > Format(CDate(Session.AppState.LastMessage), "HH:mm") Then
                    unavailable = True
                End If
            End If

        Catch ex As Exception

        End Try

        Return unavailable
    End Function
    ''' <summary>
    ''' Same availability rules as IsSlotUnavailable, applied to a calendar appointment. It uses the
    ''' appointment's own Start and End instead of a duration, and finds the employee through the
    ''' session's resource index.
    ''' </summary>
    Public Function IsAppointmentUnavailable(appointment As ComponentGo.Calendars.Appointment) As Boolean

        Dim startText As String
        Dim endText As String

        Dim scheduleStart As String
        Dim scheduleEnd As String

        Dim dayNumber As Integer
        Dim resourceId As Integer
        Dim unavailable As Boolean = False

        Dim sql As String
        Dim schedule As SolvaRex.SolvaRexDataSet
        Dim workRows() As SolvaRex.SolvaRexDataSet.EmpWorkScheduleRow
        Dim bookedRows() As SolvaRex.SolvaRexDataSet.EmpScheduleRow


        dayNumber = appointment.Start.DayOfWeek
        resourceId = Session.AppState.CurrentSession.GetEmployeeId(appointment.ResourceIndex)

        sql = "SELECT * FROM EmpWorkSchedule WHERE Emp_ID = " & resourceId & " AND DOW = " & dayNumber
        schedule = FillDataSet(sql, "EmpWorkSchedule")

        workRows = schedule.EmpWorkSchedule.Select

        startText = Format(appointment.Start, "HH:mm")
        ' The end time comes from appointment.End. An appointment that runs past midnight formats
        ' to an early "HH:mm" value.
        endText = Format(appointment.End, "HH:mm")

        For Each workRow In workRows

            If workRow.IsStartMinNull Then workRow.StartMin = Session.AppState.Caption
            If workRow.IsEndMinNull Then workRow.EndMin = Session.AppState.LastMessage

            If workRow.StartMin.Length = 0 Then workRow.StartMin = Session.AppState.Caption
            If workRow.EndMin.Length = 0 Then workRow.EndMin = Session.AppState.LastMessage

            scheduleStart = Format(CDate(workRow.StartMin), "HH:mm")
            scheduleEnd = Format(CDate(workRow.EndMin), "HH:mm")

            If startText < scheduleStart Or startText > scheduleEnd Then
                unavailable = True
            End If

            If startText > scheduleEnd Or endText > scheduleEnd Then
                unavailable = True
            End If
        Next

        Try

            Dim fromDate As String = Format(appointment.Start, "MM/dd/yyyy")
            Dim toDate As String = Format(appointment.Start.AddDays(1), "MM/dd/yyyy")

            sql = "select * from  EmpSchedule where Emp_ID = " & resourceId & " and ApptDate >= cdate(#" & fromDate & "#) and ApptDate < cdate(#" & toDate & "#) "

            schedule = FillDataSet(sql, "EmpSchedule")

            bookedRows = schedule.EmpSchedule.Select


            For Each booked In bookedRows
                ' Both overlap tests take End as exclusive, so an appointment ending exactly when
                ' a booking starts is not a clash.
                If appointment.Start <= booked.ApptDate And appointment.End > booked.ApptDate Then
                    unavailable = True
                End If
                If appointment.Start < booked.ApptDate.AddMinutes(booked.duration) And appointment.End > booked.ApptDate Then
                    unavailable = True
                End If
            Next

            If bookedRows.Length = 0 Then
                If startText < Format(CDate(Session.AppState.Caption), "HH:mm") Or endText > Format(CDate(Session.AppState.LastMessage), "HH:mm") Then
                    unavailable = True
                End If
            End If

        Catch ex As Exception

        End Try

        Return unavailable
    End Function
    ''' <summary>
    ''' Sets the busy and back colours of a calendar appointment from its data row. The assignments
    ''' run in order and each later one overwrites the earlier ones, so the last matching rule wins.
    ''' </summary>
    Public Sub ApplyBusyColors(appointment As ComponentGo.Calendars.Appointment, row As SolvaRex.SolvaRexDataSet.ApptRow)

        ' Black is the busy colour when none of the flags below apply.
        appointment.BusyColor = Color.Black

        If row.IsPackagePart Then
            appointment.BusyColor = Color.Red
        End If

        If row.IsStandingApp Then
            appointment.BusyColor = Color.Green
        End If

        ' When both flags are set, this overrides the red and green chosen just above it.
        If row.IsStandingApp And row.IsPackagePart Then
            appointment.BusyColor = Color.YellowGreen
        End If

        ' An Online type beats every package or standing colour. For example, a standing package
        ' appointment that is Online ends up blue.
        If row.ApptType = "Online" Then
            appointment.BusyColor = Color.Blue
        End If

        ' Status 3 greys the background. Every other status takes a colour derived from the
        ' service id.
        If row.Status = 3 Then
            appointment.BackColor = Color.Gray
        Else
            appointment.BackColor = Utilities.AppointmentUtilities.ToColor(row.Service_ID)
        End If

        ' Status 2 is checked last, so its yellow busy colour overrides every other busy-colour
        ' rule, including Online.
        If row.Status = 2 Then
            appointment.BusyColor = Color.Yellow
        End If

    End Sub
End Module
End Namespace
