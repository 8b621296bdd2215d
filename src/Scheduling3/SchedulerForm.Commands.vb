' Runs the scheduler form's appointment commands: creating an appointment from an existing one,
' editing, check-in, marking pending, checkout, report dialogs, and calendar navigation and
' hit-testing. Most commands take the calendar item's Tag as an Appt uid, find that row in the
' SolvaRex Appt table, change it, rebuild the item's text in one shared layout, and save it
' through UpdateAppointmentRecord or SaveAppointmentRecord. When an appointment date falls outside
' RangeStart..RangeEnd, that bound is moved 14 days past the date and RefreshCalendar reloads.
' OpenAppointmentReport stores the checked-out uids in Session.AppState.SelectedIds, and
' RefreshMarkedAppointments later sets those rows to status 3.
Imports ComponentGo.Calendars
Imports SolvaRex

Namespace Scheduling3
Partial Public Class SchedulerForm
    Inherits Form

    ''' <summary>
    ''' Opens the appointment dialog for a new row dated startDate1, copying type, client, employee,
    ''' service, duration, facility, notes and package fields from the existing row whose uid is
    ''' given; sender is not read. If no row matches, the dialog opens with only the date set. On
    ''' OK, package parts go through CreatePackageParts, and every other appointment is saved,
    ''' reloaded and placed on the calendar. Weekly copies follow when the dialog asks for
    ''' recurrence.
    ''' </summary>
    Public Sub AddAppointmentAt(ByVal uid As Integer, ByVal sender As Appointment, ByVal startDate1 As Date)
        Dim newItem As New Appointment
        Dim item As SolvaRexDataSet.ApptRow
        Dim ApptSelected2 As SolvaRexDataSet.ApptRow()
        Dim ApptForm As New Forms.AppointmentForm
        ' Set when the view range is widened and RefreshCalendar runs; it then stops this method
        ' from adding the calendar item by hand.
        Dim makearecuracce As Boolean = False
        ApptForm._appointment = SolvaRex.Appt.NewApptRow()
        ApptForm.C1DateEdit1.Value = startDate1
        ApptSelected2 = SolvaRex.Appt.Select("Uid = " & uid)
        If ApptSelected2.Length > 0 Then
            item = ApptSelected2(0)
            ' A package part whose ParentAppt is non-zero cannot serve as a template, so the
            ' dialog is disposed and nothing is created. A part with a null or zero parent
            ' continues.
            If item.IsPackagePart Then
                If item.IsParentApptNull() Then
                Else
                    If item.ParentAppt <> 0 Then
                        ApptForm.Dispose()
                        Exit Sub
                    End If
                End If
            End If
            ' The new row takes the requested start date, not the template's date; all other
            ' fields come from the template.
            ApptForm._appointment.ApptDate = startDate1
            ApptForm._appointment.ApptType = item.ApptType
            ApptForm._appointment.Client_ID = item.Client_ID
            ApptForm._appointment.Emp_ID = item.Emp_ID
            ApptForm._appointment.duration = item.duration
            ApptForm._appointment.Facility_ID = If(item.IsFacility_IDNull(), 0, item.Facility_ID)
            ApptForm._appointment.Facility_Name = item.Facility_Name
            ApptForm._appointment.IsPackagePart = item.IsPackagePart
            ApptForm._appointment.Notes = item.Notes
            ApptForm._appointment.PackagePart_ID = item.PackagePart_ID
            If Not item.IsParentApptNull() Then ApptForm._appointment.ParentAppt = item.ParentAppt
            ApptForm._appointment.Service_ID = item.Service_ID
            ApptForm._appointment.Status = item.Status
            ApptForm._employeeName = GetEmployeeName(item.Emp_ID)
            ApptForm._calendarAppointment = newItem
            ApptForm._serviceName = GetServiceLabel(item.Service_ID, 0)
            ApptForm._clientName = GetClientDisplayName(item.Client_ID, False, False)
            ' This writes 0 into the template row itself when its facility is null, so
            ' GetFacilityName always gets a number.
            If item.IsFacility_IDNull() Then item.Facility_ID = 0
            ApptForm._facilityName = GetFacilityName(item.Facility_ID)
            ApptForm.NotesTextBox.Text = item.Notes
            ApptForm.DurationTextBox.Text = item.duration
        End If

        If ApptForm.ShowDialog() = DialogResult.OK Then
            ' Any successful save clears the saved undo state and disables Undo.
            SavedAppointments = Nothing
            UnDoToolStripMenuItem.Enabled = False
            PackageClientId = ApptForm._appointment.Client_ID
            Dim which As Integer
            Dim mstarty As Date
            ' Package appointments skip the save, reload and calendar steps below.
            ' CreatePackageParts builds them, and the method returns early.
            If ApptForm._appointment.IsPackagePart Then
                mstarty = ApptForm._appointment.ApptDate
                CreatePackageParts(ApptForm._appointment, ApptForm._isRecurring, SolvaRex)
                If ApptForm._isRecurring Then
                    ' Recurrence repeats every 7 * _weeksBetween days, up to and including
                    ' _recurrenceEnd. For example, with _weeksBetween = 2 and an end 30 days after
                    ' the first date, parts are created at +14 and +28 days, and +42 stops the
                    ' loop.
                    mstarty = mstarty.AddDays(7 * ApptForm._weeksBetween)
                    Do Until mstarty > ApptForm._recurrenceEnd
                        ApptForm._appointment.ApptDate = mstarty
                        CreatePackageParts(ApptForm._appointment, True, SolvaRex)
                        mstarty = mstarty.AddDays(7 * ApptForm._weeksBetween)
                    Loop
                End If
                ApptForm.Dispose()
                Exit Sub
            Else
                ' A standalone appointment has no parent. A recurring choice marks only this first
                ' row as standing.
                ApptForm._appointment.ParentAppt = 0
                ApptForm._appointment.IsStandingApp = ApptForm._isRecurring
                SaveAppointmentRecord(ApptForm._appointment)
                SolvaRex.Appt.AddApptRow(ApptForm._appointment)

                ' A count of 1 means the table holds only the new row. The whole data set is
                ' refilled and row 0 is taken as the saved appointment, so it carries the values
                ' loaded from the database.
                If SolvaRex.Appt.Rows.Count = 1 Then
                    SolvaRex.Appt.Clear()
                    Me.ApptAdapter.Fill(Me.SolvaRex)
                    ApptForm._appointment = SolvaRex.Appt.Rows(0)
                Else
                    ' Key fields are kept before Clear discards the in-memory row, so the saved
                    ' row can be found again after the reload.
                    Dim tempid As Integer = ApptForm._appointment.Client_ID
                    Dim oldServy As Integer = ApptForm._appointment.Service_ID
                    Dim oldEmp As Integer = ApptForm._appointment.Emp_ID
                    Dim oldAppDate As Date = ApptForm._appointment.ApptDate
                    SolvaRex.Appt.Clear()
                    ' A date past RangeEnd moves RangeEnd to 14 days after it; a date before
                    ' RangeStart moves RangeStart to 14 days before it. Only in those two cases
                    ' does RefreshCalendar run. Otherwise just the Appt table is refilled.
                    If oldAppDate > RangeEnd Then
                        RangeEnd = oldAppDate.AddDays(14)
                        RefreshCalendar(False)
                        makearecuracce = True
                    ElseIf oldAppDate < RangeStart Then
                        RangeStart = oldAppDate.AddDays(-14)
                        RefreshCalendar(False)
                        makearecuracce = True
                    Else
                        Me.ApptAdapter.Fill(SolvaRex.Appt)
                    End If
                    With SolvaRex.Appt
                        ' The row is re-found by client, employee, service and the date's default
                        ' string form. Indexing (0) throws if the reloaded table holds no matching
                        ' row.
                        ApptForm._appointment = .Select("Client_ID = " & tempid & " AND Emp_ID =  " & oldEmp & " AND  Service_ID = " & oldServy & " AND ApptDate = '" & oldAppDate.ToString & "'")(0)
                    End With
                End If
                If makearecuracce = False Then
                    ' Only when the range was not widened is the calendar item built from the row
                    ' and added here.
                    UpdateCalendarAppointment(ApptForm._appointment, newItem, GetEmployeeRefIndex(ApptForm._appointment.Emp_ID))
                    Calendar.Appointments.Add(newItem)
                End If
                ' Each further occurrence is a separate row saved through SaveAppointmentRecord
                ' and given its own calendar item. Only client, employee, duration, date, service
                ' and notes are copied, plus the standing flag. These rows are not added to
                ' SolvaRex.Appt.
                If ApptForm._isRecurring = True Then
                    Dim mstestframe As Date = ApptForm._appointment.ApptDate
                    Dim mstartDate As Date = mstestframe.AddDays(7 * ApptForm._weeksBetween)
                    Do Until mstartDate > ApptForm._recurrenceEnd
                        Dim item1 As SolvaRexDataSet.ApptRow = SolvaRex.Appt.NewApptRow()
                        item1.Client_ID = ApptForm._appointment.Client_ID
                        item1.Emp_ID = ApptForm._appointment.Emp_ID
                        item1.duration = ApptForm._appointment.duration
                        item1.ApptDate = mstartDate
                        item1.Service_ID = ApptForm._appointment.Service_ID
                        item1.Notes = ApptForm._appointment.Notes
                        item1.IsStandingApp = True
                        SaveAppointmentRecord(item1)
                        newItem = New Appointment
                        UpdateCalendarAppointment(item1, newItem, GetEmployeeRefIndex(item1.Emp_ID))

                        Calendar.Appointments.Add(newItem)
                        mstartDate = mstartDate.AddDays(7 * ApptForm._weeksBetween)
                    Loop
                End If
            End If
        End If
        ApptForm.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the appointment dialog on the existing row itself, so edits change that row in place.
    ''' Package parts are never edited here. IsBooking stays True for the whole call and is reset on
    ''' each exit path. With clicknew, the dialog date combines the day in _dateEditValue with the
    ''' appointment's own time.
    ''' </summary>
    Private Sub EditAppointment(ByVal uid As Integer, ByVal sender As Appointment, Optional ByVal clicknew As Boolean = False)
        IsBooking = True
        Dim makearecuracce As Boolean = False
        Dim apptep As SolvaRexDataSet.ApptRow
        Dim ApptSelected2 As SolvaRexDataSet.ApptRow()
        Dim ApptForm As New Forms.AppointmentForm
        Dim index As Integer = 0

        ' The calendar first jumps to the clicked item's start. The "G" string is converted back
        ' to a date by the assignment.
        Calendar.FirstDate = Format(sender.Start, "G")
        ApptSelected2 = SolvaRex.Appt.Select("Uid = " & uid)
        If ApptSelected2.Length > 0 Then
            apptep = ApptSelected2(0)
            If apptep.IsPackagePart Then
                IsBooking = False
                Exit Sub
            End If

            ApptForm._appointment = apptep
            ApptForm._clientName = GetClientDisplayName(apptep.Client_ID, False, False)
            ApptForm._employeeName = GetEmployeeName(apptep.Emp_ID)
            ApptForm._serviceName = GetServiceLabel(apptep.Service_ID, apptep.PackagePart_ID)
            If apptep.IsFacility_IDNull() Then apptep.Facility_ID = 0
            ApptForm._facilityName = GetFacilityName(apptep.Facility_ID)
            If clicknew = True Then
                ' The date part comes from _dateEditValue and the time from the row. For example,
                ' a row at 9:30 AM and a date-edit day D give D 9:30 AM.
                ApptForm.C1DateEdit1.Value = CDate(Format(_dateEditValue, "d") + Format(apptep.ApptDate, " h:mm tt"))
            Else
                ApptForm.C1DateEdit1.Value = apptep.ApptDate
            End If
            ApptForm.NotesTextBox.Text = apptep.Notes
            ApptForm.DurationTextBox.Text = apptep.duration
            ApptForm._isServiceMode = False
            ' Recurrence cannot be chosen while editing; recurring copies are created only in
            ' AddAppointmentAt.
            ApptForm.cbRecur.Enabled = False
            If ApptForm.ShowDialog() = DialogResult.OK Then
                SavedAppointments = Nothing
                UnDoToolStripMenuItem.Enabled = False
                CurrentUserId = Session.AppState.PendingCount
                ' The calendar item is updated before the one-second shift below, so it shows the
                ' date as the dialog set it.
                UpdateCalendarAppointment(ApptForm._appointment, sender, GetEmployeeRefIndex(ApptForm._appointment.Emp_ID))
                ' The stored date is moved forward one second before the update. The range checks
                ' that follow use this shifted value.
                ApptForm._appointment.ApptDate = ApptForm._appointment.ApptDate.AddSeconds(1)
                UpdateAppointmentRecord(ApptForm._appointment)
                Utilities.AppointmentUtilities.WriteLogEntries(ApptForm._appointment.uid)

                Dim mdate As Date = ApptForm._appointment.ApptDate
                If mdate > RangeEnd Then
                    RangeEnd = mdate.AddDays(14)
                    RefreshCalendar(False)
                    makearecuracce = True
                ElseIf mdate < RangeStart Then
                    RangeStart = mdate.AddDays(-14)
                    RefreshCalendar(False)
                    makearecuracce = True
                Else
                    ' Inside the range, an offline flag forces a full RefreshCalendar and clears
                    ' the flag. FirstDate is saved and restored around that refresh. Otherwise
                    ' only the Appt table is refilled.
                    If Session.AppState.IsOffline Then
                        Session.AppState.IsOffline = False
                        Dim mstarty As Date = Calendar.FirstDate
                        RefreshCalendar(False)
                        makearecuracce = True
                        Calendar.FirstDate = mstarty
                    Else
                        Me.ApptAdapter.Fill(SolvaRex.Appt)
                    End If
                End If
                ' Whichever branch ran, the view ends on the day of the edited appointment.
                Calendar.FirstDate = Format(mdate, "d")
            End If
        End If
        IsBooking = False

    End Sub
    ''' <summary>
    ''' Edits the first selected calendar item; its Tag holds the Appt uid. Nothing happens when no
    ''' item is selected.
    ''' </summary>
    Private Sub EditSelectedAppointment2(ByVal sender As Object, ByVal e As EventArgs) Handles btnEdit.Click
        Dim apt As Appointment
        Dim itrm As Appointment = Nothing
        For Each apt In Calendar.Appointments
            If apt.Selected Then
                itrm = apt
                Exit For
            End If
        Next
        If itrm Is Nothing Then

        Else
            EditAppointment(CInt(itrm.Tag), itrm)
        End If

    End Sub
    ''' <summary>
    ''' Shows the client form modally with its client panel made visible.
    ''' </summary>
    Private Sub OnOpenClientListClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnFind.Click
        Dim startdate As New App.ClientAppointments.ClientEmailForm
        startdate.ClientPanel.Visible = True
        startdate.ShowDialog()
    End Sub

    ''' <summary>
    ''' Builds a checkout form for the first selected appointment and hands it to the ticket list
    ''' form, which is reloaded and shown. Session.AppState.SelectedIds receives the uids of the
    ''' rows passed as line items, and RefreshMarkedAppointments later reads those uids.
    ''' </summary>
    Private Sub OpenAppointmentReport()
        Dim appt As Appointment
        Dim ApptType1 As SolvaRexDataSet.ApptRow
        Dim ApptSelected2 As SolvaRexDataSet.ApptRow()
        Dim ApptSelected As Appointment = Nothing
        Dim clientid, servy, emp, ClientId1 As Integer
        Dim loyal As String
        Dim dateFrom As String
        Dim dateTo As String
        Dim i As Integer
        Dim ClientSelected() As SolvaRexDataSet.ClientRow
        Dim Rpt As TicketManagement.TicketListForm
        Dim Parameter As PointOfSale2.CheckoutForm

        ' When FindOpenForm returns an open form, that form is focused and no new checkout is
        ' started.
        If Utilities.AppointmentUtilities.FindOpenForm("") IsNot Nothing Then
            Utilities.AppointmentUtilities.FindOpenForm("").Focus()
        Else
            For Each appt In Calendar.Appointments
                If appt.Selected Then
                    ApptSelected = appt
                    Exit For
                End If
            Next
            If ApptSelected Is Nothing Then Exit Sub
            Session.AppState.Step = CInt(ApptSelected.Tag)
            ' Stops when the status code read from the item's text is 3, the value
            ' RefreshMarkedAppointments writes into checked-out rows.
            If Utilities.AppointmentUtilities.GetStatusCode(ApptSelected.Text) = 3 Then
                Exit Sub
            End If

            ClientId1 = 0
            clientid = 0
            emp = 0
            servy = 0
            loyal = ""
            dateFrom = ""
            dateTo = ""
            Session.AppState.Step = CInt(ApptSelected.Tag)
            ApptSelected2 = SolvaRex.Appt.Select("Uid = " & ApptSelected.Tag)

            If ApptSelected2.Length > 0 Then
                ' The checkout is billed to the parent client found from the appointment's client,
                ' while ClientId1 keeps the appointment's own client for the row filter.
                clientid = Utilities.AppointmentUtilities.GetParentClientId(ApptSelected2(0).Client_ID)
                ClientId1 = ApptSelected2(0).Client_ID
                dateFrom = Format(ApptSelected2(0).ApptDate, "")
                dateTo = Format(ApptSelected2(0).ApptDate, "")
                ' The single-row result is replaced by a filter built from the client's id list.
                ' Its first row supplies the employee and service for the checkout form.
                ApptSelected2 = SolvaRex.Appt.Select(Utilities.AppointmentUtilities.BuildClientIdList(ClientId1) & "" & dateFrom & "" & dateTo & "'")
                ApptType1 = ApptSelected2(0)
                emp = ApptSelected2(0).Emp_ID
                servy = ApptSelected2(0).Service_ID
                ClientSelected = SolvaRex.Client.Select("Client_ID = " & clientid)
                If ClientSelected.Length > 0 Then
                    loyal = ClientSelected(0).Loyalty & ""

                End If
            End If
            'collects the ids of the selected appointments
            i = 0
            ' The array grows by one slot on each row, and the new uid goes in the last slot. With
            ' three rows the lengths run 1, 2, 3, holding the uids at indexes 0, 1, 2. With no
            ' rows, SelectedIds keeps its earlier contents.
            For Each ApptType1 In ApptSelected2
                If i = 0 Then
                    Session.AppState.SelectedIds = New Integer(0) {}
                    i = 1
                Else
                    ReDim Preserve Session.AppState.SelectedIds(Session.AppState.SelectedIds.Length)
                End If
                Session.AppState.SelectedIds(Session.AppState.SelectedIds.Length - 1) = ApptType1.uid
            Next
            Parameter = New PointOfSale2.CheckoutForm
            Parameter.ClientId = clientid
            Parameter.EmployeeId = emp
            Parameter.ServiceId = servy
            ' Line items are set only when rows were found; with none the checkout form keeps its
            ' own default.
            If ApptSelected2.Length > 0 Then Parameter.LineItems = ApptSelected2

            ' An open ticket list form is reused when FindOpenForm finds one; otherwise a new one
            ' is created.
            Rpt = Utilities.AppointmentUtilities.FindOpenForm("PRReports")
            If Rpt Is Nothing Then Rpt = New TicketManagement.TicketListForm

            Rpt._ticketForm = Parameter
            Rpt._selectedTxnId = clientid
            Rpt.ReloadTickets()
            Rpt.Show()
            Rpt.BringToFront()
        End If

    End Sub
    ''' <summary>
    ''' Sets every row whose uid is in Session.AppState.SelectedIds to status 3 in the data set. For
    ''' each row that has a calendar item, it runs the database command and rebuilds the item's
    ''' text. It resets Session.AppState.Step to 0 at the end.
    ''' </summary>
    Public Sub RefreshMarkedAppointments()
        Dim appt As Appointment
        Dim ApptSelected2 As SolvaRexDataSet.ApptRow()
        Dim index As Integer = 0
        Dim itime As Integer
        For Each itime In Session.AppState.SelectedIds
            index = itime
            ApptSelected2 = SolvaRex.Appt.Select("Uid = " & index)
            If ApptSelected2.Length > 0 Then
                Dim ApptType1 As SolvaRexDataSet.ApptRow = ApptSelected2(0)
                ApptType1.Status = 3
                Dim itrm As Appointment = Nothing
                For Each appt In Calendar.Appointments
                    ' Tag holds the uid, so the item is matched by comparing Tag with the row's
                    ' uid.
                    If appt.Tag = ApptType1.uid Then
                        itrm = appt
                        Exit For
                    End If
                Next
                ' The database command and the text rebuild run only for rows that have a calendar
                ' item. Other uids are just written to the debug output, although their row status
                ' was still changed to 3.
                If itrm IsNot Nothing Then

                    DataAccess.DatabaseHelper.TryExecuteCommand("" & index)
                    UpdateCalendarAppointment(ApptType1, itrm, GetEmployeeRefIndex(ApptType1.Emp_ID))
                    ' Display text is the status label and client, then the service, then the
                    ' notes, one per line. In printing mode a blank line and the appointment type
                    ' come first.
                    If Session.AppState.IsPrinting = False Then
                        Dim ApptC As Appointment = itrm
                        ApptC.Text = Utilities.AppointmentUtilities.GetStatusLabel(ApptType1.Status) & GetClientDisplayName(ApptType1.Client_ID, True, True) & vbCrLf & GetServiceLabel(ApptType1.Service_ID, ApptType1.PackagePart_ID) & vbCrLf & ApptType1.Notes
                    Else
                        Dim ApptC As Appointment = itrm
                        ApptC.Text = vbCrLf & ApptType1.ApptType & vbCrLf & Utilities.AppointmentUtilities.GetStatusLabel(ApptType1.Status) & GetClientDisplayName(ApptType1.Client_ID, True, True) & vbCrLf & GetServiceLabel(ApptType1.Service_ID, ApptType1.PackagePart_ID) & vbCrLf & ApptType1.Notes
                    End If

                    ' A facility id above 0 adds a facility line. Items without a facility get no
                    ' such line.
                    If ApptType1.Facility_ID > 0 Then itrm.Text = itrm.Text & vbCrLf & "Fac: " & Utilities.AppointmentUtilities.GetFacilityName(ApptType1.Facility_ID) & vbCrLf
                Else
                    Debug.WriteLine(ApptType1.uid)
                End If
            End If
        Next
        Session.AppState.Step = 0
    End Sub


    ''' <summary>
    ''' The toolbar checkout button and the context menu checkout item both run
    ''' OpenAppointmentReport.
    ''' </summary>
    Private Sub OnOpenReportClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheckout.Click
        OpenAppointmentReport()
    End Sub

    ''' <summary>
    ''' Any open form held in Session.AppState.Mailer is closed before a new client form replaces
    ''' it, so only one stays open.
    ''' </summary>
    Private Sub OnNewRecordClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button5.Click
        Utilities.AppointmentUtilities.CloseFormByName(Session.AppState.Mailer)
        Session.AppState.Mailer = New ClientManagement.ClientForm
        Session.AppState.IsDemo = False
        Session.AppState.Mailer.Show()
    End Sub

    ''' <summary>
    ''' Despite the name, this handles the send-email menu item. It opens the message form for the
    ''' first selected item only.
    ''' </summary>
    Private Sub OnDeleteAppointmentClick(ByVal sender As Object, ByVal e As EventArgs) Handles SendEmailToolStripMenuItem.Click
        Dim appt As Appointment
        For Each appt In Calendar.Appointments
            If appt.Selected Then
                OpenClientMessageForm(appt)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Runs the client history report from the selected appointment's date for its client. The
    ''' dialog is shown only if the report form was not disposed while running.
    ''' </summary>
    Private Sub OnClientHistoryClick(ByVal sender As Object, ByVal e As EventArgs) Handles PrintClientHistoryToolStripMenuItem.Click
        Dim appt As Appointment
        Dim ApptSelected2 As SolvaRexDataSet.ApptRow()
        Dim ApptSelected As Appointment = Nothing
        For Each appt In Calendar.Appointments
            If appt.Selected Then
                ApptSelected = appt
                Exit For
            End If
        Next
        If ApptSelected Is Nothing Then Exit Sub
        ApptSelected2 = SolvaRex.Appt.Select("Uid = " & ApptSelected.Tag)
        If ApptSelected2.Length > 0 Then
            Dim mhistory As New Reports.ReportForm
            mhistory.StartDate.Value = ApptSelected2(0).ApptDate
            mhistory.RunClientHistoryReport(ApptSelected2(0).Client_ID)
            If mhistory.IsDisposed Then
            Else
                mhistory.ShowDialog()
            End If
        End If
    End Sub

    Private Sub OnPrintReportClick(ByVal sender As Object, ByVal e As EventArgs) Handles CheckOutToolStripMenuItem.Click
        OpenAppointmentReport()
    End Sub

    ''' <summary>
    ''' Moves the selected appointment to status 2 when its status is 0, 4, 5 or 6; any other status
    ''' is left as it is. Its text and colors are then rebuilt, and the row is saved even if the
    ''' status did not change.
    ''' </summary>
    Private Sub OnCheckInClick(ByVal sender As Object, ByVal e As EventArgs) Handles CheckInToolStripMenuItem.Click
        Dim appt As Appointment
        Dim itrm As Appointment = Nothing
        For Each appt In Calendar.Appointments
            If appt.Selected Then
                itrm = appt
                Exit For
            End If
        Next
        If itrm Is Nothing Then Exit Sub

        Dim ApptType1 As SolvaRexDataSet.ApptRow
        Dim ApptSelected2 As SolvaRexDataSet.ApptRow()
        ApptSelected2 = SolvaRex.Appt.Select("Uid = " & itrm.Tag)
        If ApptSelected2.Length > 0 Then
            ApptType1 = ApptSelected2(0)
            If ApptType1.Status = 0 Then
                ApptType1.Status = 2

            End If
            If ApptType1.Status = 4 Then
                ApptType1.Status = 2
            End If
            If ApptType1.Status = 5 Then
                ApptType1.Status = 2
            End If
            If ApptType1.Status = 6 Then
                ApptType1.Status = 2
            End If

            If Session.AppState.IsPrinting = False Then
                Dim ApptC As Appointment = itrm
                ApptC.Text = Utilities.AppointmentUtilities.GetStatusLabel(ApptType1.Status) & GetClientDisplayName(ApptType1.Client_ID, True, True) & vbCrLf & GetServiceLabel(ApptType1.Service_ID, ApptType1.PackagePart_ID) & vbCrLf & ApptType1.Notes
            Else
                Dim ApptC As Appointment = itrm
                ApptC.Text = vbCrLf & ApptType1.ApptType & vbCrLf & Utilities.AppointmentUtilities.GetStatusLabel(ApptType1.Status) & GetClientDisplayName(ApptType1.Client_ID, True, True) & vbCrLf & GetServiceLabel(ApptType1.Service_ID, ApptType1.PackagePart_ID) & vbCrLf & ApptType1.Notes
            End If

            If ApptType1.Facility_ID > 0 Then itrm.Text = itrm.Text & vbCrLf & "Fac: " & Utilities.AppointmentUtilities.GetFacilityName(ApptType1.Facility_ID) & vbCrLf
            ' Colors are applied after the text and status are final, so they match the new
            ' status.
            Scheduling4.ScheduleService.ApplyBusyColors(itrm, ApptType1)

            'well and then just save the thing

            UpdateAppointmentRecord(ApptType1)


        End If

    End Sub

    ''' <summary>
    ''' Checks every employee in the list, and the next handler unchecks all of them. Neither
    ''' reloads the calendar.
    ''' </summary>
    Private Sub OnCheckAllEmployeesClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.Click
        Dim vItem As ListViewItem
        For Each vItem In EmployeeList.Items
            vItem.Checked = True
        Next
    End Sub


    Private Sub OnUncheckAllEmployeesClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.Click
        Dim vItem As ListViewItem
        For Each vItem In EmployeeList.Items
            vItem.Checked = False
        Next
    End Sub

    ''' <summary>
    ''' Either button losing focus may hide the employee panel through HideEmployeePanelIfUnfocused.
    ''' </summary>
    Private Sub OnRefreshClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button6.LostFocus
        HideEmployeePanelIfUnfocused()
    End Sub

    Private Sub OnRefreshMenuClick(ByVal sender As Object, ByVal e As EventArgs) Handles Button7.LostFocus
        HideEmployeePanelIfUnfocused()
    End Sub


    Private Sub OnCalendarDragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Calendar.DragDrop


    End Sub

    Private Sub OnCalendarDragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Calendar.DragOver

    End Sub

    ''' <summary>
    ''' Only runs while DateEditSynced is set. It copies the calendar's first date into the date
    ''' edit and widens the loaded range when that date leaves it. For example, scrolling to a day
    ''' past RangeEnd moves RangeEnd to 14 days after that day and reloads.
    ''' </summary>
    Private Sub OnCalendarFirstDateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Calendar.FirstDateChanged
        If Not DateEditSynced Then Exit Sub
        C1DateEdit1.Value = Calendar.FirstDate
        If Calendar.FirstDate < RangeStart Then
            RangeStart = Calendar.FirstDate.AddDays(-14)
            RefreshCalendar(False)
        End If
        If Calendar.FirstDate > RangeEnd Then
            RangeEnd = Calendar.FirstDate.AddDays(14)
            RefreshCalendar(False)
        End If
    End Sub



    ''' <summary>
    ''' Character 26 is what Ctrl+Z produces in KeyPress, so Ctrl+Z on the calendar starts a
    ''' confirmed undo.
    ''' </summary>
    Private Sub OnKeyPressUndo(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Calendar.KeyPress
        If Asc(e.KeyChar) = 26 Then UndoLastChangeConfirmed()
    End Sub


    Private Sub OnCalendarMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Calendar.MouseClick

    End Sub


    ''' <summary>
    ''' Handles MouseDown, not mouse moves. Each press records the employee column and date-time
    ''' under the pointer in _employeeIndex and _dateHit, which other handlers read.
    ''' </summary>
    Private Sub OnCalendarMouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Calendar.MouseDown

        Dim where As Point
        where.X = e.X
        where.Y = e.Y
        Dim appt As Appointment = Calendar.HitAppointmentTest(where)
        _employeeIndex = Calendar.HitResourceTest(where)

        _dateHit = Calendar.HitDateTimeTest(where)


        ' On empty space, the tooltip shows the date and time under the pointer.
        If appt Is Nothing Then
            _hoverTip.AutoPopDelay = 5000
            _hoverTip.InitialDelay = 1000
            _hoverTip.ReshowDelay = 500
            _hoverTip.ShowAlways = True
            _hoverTip.SetToolTip(Calendar, Format(_dateHit, "MM/dd/yyyy hh:mm tt"))
        Else
            ' Dropping is turned off when the pressed item's Tag is negative and turned back on
            ' for other items.
            If appt.Tag < 0 Then
                Calendar.AllowDrop = False
            Else
                Calendar.AllowDrop = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' The calendar's own recurrence handling is cancelled; recurring appointments here are stored
    ''' as separate rows.
    ''' </summary>
    Private Sub OnRecurrenceQuery(ByVal sender As Object, ByVal e As RecurrenceQueryEventArgs) Handles Calendar.RecurrenceQuery
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Sets the selected appointment back to status 0. A row at status 3 needs CheckScreenAccess to
    ''' pass first, and a refusal leaves everything unchanged. The text, colors and save then follow
    ''' the same steps as check-in.
    ''' </summary>
    Private Sub OnMarkPendingClick(ByVal sender As Object, ByVal e As EventArgs) Handles MarkNotCheckedInToolStripMenuItem.Click
        Dim appt As Appointment
        Dim itrm As Appointment = Nothing
        For Each appt In Calendar.Appointments
            If appt.Selected Then
                itrm = appt
                Exit For
            End If
        Next
        If itrm Is Nothing Then Exit Sub

        Dim ApptType1 As SolvaRexDataSet.ApptRow
        Dim ApptSelected2 As SolvaRexDataSet.ApptRow()
        ApptSelected2 = SolvaRex.Appt.Select("Uid = " & itrm.Tag)
        If ApptSelected2.Length > 0 Then
            ApptType1 = ApptSelected2(0)
            If ApptType1.Status = 3 Then
                If Utilities.AppointmentUtilities.CheckScreenAccess("", Nothing) = False Then
                    Exit Sub
                End If
            End If
            ApptType1.Status = 0
            If Session.AppState.IsPrinting = False Then
                Dim ApptC As Appointment = itrm
                ApptC.Text = Utilities.AppointmentUtilities.GetStatusLabel(ApptType1.Status) & GetClientDisplayName(ApptType1.Client_ID, True, True) & vbCrLf & GetServiceLabel(ApptType1.Service_ID, ApptType1.PackagePart_ID) & vbCrLf & ApptType1.Notes
            Else
                Dim ApptC As Appointment = itrm
                ApptC.Text = vbCrLf & ApptType1.ApptType & vbCrLf & Utilities.AppointmentUtilities.GetStatusLabel(ApptType1.Status) & GetClientDisplayName(ApptType1.Client_ID, True, True) & vbCrLf & GetServiceLabel(ApptType1.Service_ID, ApptType1.PackagePart_ID) & vbCrLf & ApptType1.Notes
            End If
            If ApptType1.Facility_ID > 0 Then itrm.Text = itrm.Text & vbCrLf & "Fac: " & Utilities.AppointmentUtilities.GetFacilityName(ApptType1.Facility_ID) & vbCrLf
            Scheduling4.ScheduleService.ApplyBusyColors(itrm, ApptType1)

            'well and then just save the thing

            UpdateAppointmentRecord(ApptType1)


        End If
    End Sub

    ''' <summary>
    ''' Opens the schedule form for the employee column last clicked, showing all employees, and
    ''' reloads the calendar after the dialog closes so schedule changes appear.
    ''' </summary>
    Private Sub OnOpenScheduleSettingsClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnEmpSchedule.Click
        Dim empid As Integer = GetEmployeeId(_clickedResourceIndex)
        Dim empform As New EmployeeScheduling.EmployeeScheduleForm
        empform._selectedEmployeeId = empid
        empform._showAllEmployees = True
        empform.ShowDialog()
        RefreshCalendar(False)
    End Sub

    ''' <summary>
    ''' Unlike the settings button, this path needs CheckScreenAccess to pass and does not set
    ''' _showAllEmployees.
    ''' </summary>
    Private Sub OnSecureSettingsClick(ByVal sender As Object, ByVal e As EventArgs) Handles EditEmployeeTimeOffToolStripMenuItem.Click
        If Utilities.AppointmentUtilities.CheckScreenAccess("", Nothing) = False Then Exit Sub
        Dim empid As Integer = GetEmployeeId(_clickedResourceIndex)
        Dim empform As New EmployeeScheduling.EmployeeScheduleForm
        empform._selectedEmployeeId = empid

        empform.ShowDialog()
        RefreshCalendar(False)
    End Sub

    ''' <summary>
    ''' The previous and next day buttons move the date edit by one day. Any redraw happens in the
    ''' date edit's own handlers.
    ''' </summary>
    Private Sub OnPreviousDayClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnleft.Click
        C1DateEdit1.Value = C1DateEdit1.Value.AddDays(-1)
    End Sub

    Private Sub OnNextDayClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnRight.Click
        C1DateEdit1.Value = C1DateEdit1.Value.AddDays(1)
    End Sub
End Class

End Namespace
