' Keeps the scheduler calendar's Appointment objects, whose Tag holds a record uid, in step with
' Appt rows in the database and in the in-memory SolvaRex dataset. A new booking goes from
' ShowNewAppointmentDialog through AppointmentForm into SaveAppointmentRecord. That method inserts
' the row over AppState.SecondaryConnection and writes the new uid back before a calendar
' Appointment is built from the row. Package services fan out through CreatePackageParts,
' UpdateAppointmentRecord rewrites existing rows, and RebuildScheduleEntries removes calendar
' entries listed in DelAppt. CurrentUserId is shared state: it is set before a save, copied into
' the row by the save, then reset to 0.
Imports ComponentGo.Calendars
Imports System.Data.OleDb
Imports System.IO
Imports DataAccess
Imports Session
Imports Utilities
Imports Dialogs6
Imports Dialogs8
Imports Forms
Imports SolvaRex

Namespace Scheduling3
Partial Public Class SchedulerForm
    Inherits Form

    ''' <summary>
    ''' Counts resources with Visible set, floored at 1 so the column count built from it never
    ''' drops to zero.
    ''' </summary>
    Private Function CountVisibleResources() As Integer
        Dim resCount As Integer = 0
        For Each res As Resource In Calendar.Resources
            If res.Visible Then resCount += 1
        Next
        If resCount = 0 Then resCount = 1
        Return resCount
    End Function
    Private Sub UpdateVisibleColumns(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Columns equal the number in ComboBox1 times the visible resources; for example "3" with
        ' two visible employees gives 6 columns. CInt throws if the combo text is not numeric.
        Calendar.VisibleColumns = CInt(ComboBox1.Text) * CountVisibleResources()
    End Sub
    ''' <summary>
    ''' Scans for the first appointment whose Tag equals the argument, moves the calendar to that
    ''' day and opens it for editing. Returns False and changes nothing when no Tag matches.
    ''' </summary>
    Public Function NavigateToAppointment(ClientID As Integer) As Boolean
        Dim LocateAppt As Appointment = Nothing
        Dim Success As Boolean = False
        For Each Ap As Appointment In Calendar.Appointments
            If Ap.Tag = ClientID Then
                LocateAppt = Ap
                Exit For
            End If
        Next
        If Not LocateAppt Is Nothing Then
            ' Formatting with "d" keeps only the short date, so the calendar opens at the start of
            ' the appointment's day rather than at its time.
            Calendar.FirstDate = Format(LocateAppt.Start, "d")
            EditAppointment(LocateAppt.Tag, LocateAppt, False)
            Success = True
        End If
        Return Success
    End Function

    ''' <summary>
    ''' Removes every calendar appointment with a positive Tag that matches a KeyID in the DelAppt
    ''' table of the dataset FillPbDataSet returns. It borrows the selection because Calendar.Delete
    ''' acts on the selected set.
    ''' </summary>
    Private Sub RebuildScheduleEntries()
        If DatabaseHelper.NoViewOnly Then Exit Sub
        Dim delAppt As Appointment = Nothing

        Dim selCount As Integer = 0
        Try
            ' Remembers the user's first selected appointment so it can be reselected after the
            ' selection is used for deletion.
            If Calendar.Appointments.SelectedCount > 0 Then
                delAppt = Calendar.Appointments.FirstSelected
            End If

            ' The window starts ten minutes before LastEditDate; for example, LastEditDate 14:30
            ' gives ApptDate >= 14:20. The date is written as a #-delimited literal in month/day
            ' order.
            Dim apdt As SolvaRexDataSet = DatabaseHelper.FillPbDataSet("Select * from Appt where ApptDate >= #" & Format(LastEditDate.AddMinutes(-10), "MM/dd/yyyy H:mm:ss") & "#", "")

            ' Clears every selection first, so Calendar.Delete removes only the matched
            ' appointments and none the user had selected.
            For Each ap As Appointment In Calendar.Appointments

                ap.Selected = False
            Next
            For Each ap As Appointment In Calendar.Appointments

                If ap.Tag > 0 Then
                    If apdt.DelAppt.Select("KeyID=" & ap.Tag).Length > 0 Then
                        ap.Selected = True
                    End If
                End If
            Next

            ' Delete runs only when at least one appointment matched.
            If Calendar.Appointments.SelectedCount > 0 Then
                Calendar.Delete()
            End If

            If Not delAppt Is Nothing Then delAppt.Selected = True
        Catch ex As Exception
            ' Errors are only shown, not rethrown, so any deletions already made stay in effect.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the SolvaRex.Appt row whose uid equals the Tag of the first selected appointment
    ''' that has one. Each selected appointment examined is stored in ClickedAppointment, so with no
    ''' match that field holds the last selected one and Nothing is returned.
    ''' </summary>
    Private Function GetSelectedAppointmentRecord() As SolvaRexDataSet.ApptRow
        Dim iRowAppt As SolvaRexDataSet.ApptRow

        Dim clRowAppts() As SolvaRexDataSet.ApptRow
        For Each Ap As Appointment In Calendar.Appointments

            If Ap.Selected Then
                ClickedAppointment = Ap
                clRowAppts = SolvaRex.Appt.Select("uid=" & Ap.Tag)
                If clRowAppts.Length > 0 Then
                    iRowAppt = clRowAppts(0)
                    Return iRowAppt
                End If
            End If
        Next

        Return Nothing
    End Function
    ''' <summary>
    ''' Linear scan that stops at the first appointment whose Tag equals ApptID.
    ''' </summary>
    Public Function HasAppointmentWithTag(ByVal ApptID As Integer) As Boolean
        Dim Found As Boolean = False
        For Each Ap As Appointment In Calendar.Appointments

            If Ap.Tag = ApptID Then
                Found = True
                Exit For
            End If
        Next
        Return Found
    End Function
    ''' <summary>
    ''' Makes the matching appointment the only selected one because Calendar.Delete removes the
    ''' selection. The result is Delete's return value, or False when no Tag matches; the prior
    ''' selection is lost.
    ''' </summary>
    Public Function DeleteAppointmentByTag(ByVal ApptID As Integer) As Boolean
        Dim iRowAppt As Appointment = Nothing
        Dim Success As Boolean = False
        For Each Ap As Appointment In Calendar.Appointments

            If Ap.Tag = ApptID Then
                iRowAppt = Ap
                Exit For
            End If
        Next
        If Not iRowAppt Is Nothing Then
            For Each Ap As Appointment In Calendar.Appointments

                Ap.Selected = False
            Next
            iRowAppt.Selected = True
            Success = Calendar.Delete()
        End If
        Return Success
    End Function
    ''' <summary>
    ''' Opens a non-modal EmailSenderForm prefilled with the client's email and SMS phone. Nothing
    ''' happens when no Appt row has a uid equal to the appointment's Tag.
    ''' </summary>
    Private Sub OpenClientMessageForm(ByVal selApp As Appointment)
        If DatabaseHelper.NoViewOnly Then Exit Sub
        Dim appRw As SolvaRexDataSet.ApptRow
        Dim clApptRows() As SolvaRexDataSet.ApptRow
        Dim clientEmail As String = ""
        clApptRows = SolvaRex.Appt.Select("uid=" & selApp.Tag)
        If clApptRows.Length > 0 Then
            appRw = clApptRows(0)
            clientEmail = GetClientEmail(appRw.Client_ID)
            Try
                Dim wksFrm As EmailSenderForm
                wksFrm = New EmailSenderForm
                wksFrm.DefaultEmail = clientEmail
                wksFrm.DefaultPhone = AppointmentUtilities.GetSmsPhoneNumber(appRw.Client_ID)
                wksFrm.tbSendTo.Text = clientEmail
                ' The texting option is shown only when a phone number was found.
                If wksFrm.DefaultPhone.Length > 0 Then wksFrm.cbTexting.Visible = True
                wksFrm.Show()
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Turns a package service into one Appt record and calendar entry per non-break PackagePart
    ''' row, placed end to end; break parts only advance the clock. etPt is the same row object as
    ''' etPt1, so the caller's ApptDate ends advanced by the whole package length. For example,
    ''' parts of 30, 15 (break) and 45 minutes from 9:00 create entries at 9:00 and 9:45, and leave
    ''' ApptDate at 10:30.
    ''' </summary>
    Private Sub CreatePackageParts(ByVal etPt1 As SolvaRexDataSet.ApptRow, ByVal IsStatingApp As Boolean, ds As SolvaRexDataSet)


        If DatabaseHelper.NoViewOnly Then Exit Sub
        Dim etPt As SolvaRexDataSet.ApptRow = etPt1
        Dim cnt As Integer = 0
        ' Parts come back in the order Select returns them, since no sort expression is given.
        Dim pckPart() As SolvaRexDataSet.PackagePartRow = SolvaRex.PackagePart.Select("Service_ID=" & etPt.Service_ID, "")
        Dim pckPtApptRow As SolvaRexDataSet.ApptRow
        Dim appt As Appointment
        For Each pkPart As SolvaRexDataSet.PackagePartRow In pckPart
            If pkPart.isbreak Then
                etPt.ApptDate = etPt.ApptDate.AddMinutes(pkPart.Duration)
            Else
                pckPtApptRow = ds.Appt.NewRow
                pckPtApptRow.IsPackagePart = True
                pckPtApptRow.PackagePart_ID = pkPart.PackagePart_ID
                pckPtApptRow.Client_ID = etPt.Client_ID
                pckPtApptRow.Emp_ID = etPt.Emp_ID
                pckPtApptRow.duration = pkPart.Duration
                pckPtApptRow.ApptDate = etPt.ApptDate
                pckPtApptRow.Service_ID = etPt.Service_ID
                pckPtApptRow.Facility_ID = etPt.Facility_ID
                pckPtApptRow.IsStandingApp = IsStatingApp
                pckPtApptRow.CreateDate = Now
                pckPtApptRow.EditDate = Now
                ' The Sequence 1 part is the parent with ParentAppt 0. Later parts point at cnt,
                ' which stays 0 for any part met before Sequence 1.
                If pkPart.Sequence = 1 Then
                    pckPtApptRow.ParentAppt = 0
                Else
                    pckPtApptRow.ParentAppt = cnt
                End If
                pckPtApptRow.Notes = etPt.Notes
                SaveAppointmentRecord(pckPtApptRow)
                If pkPart.Sequence = 1 Then
                    ' Read right after the Sequence 1 part is saved; this value becomes the
                    ' ParentAppt of every later part in this call.
                    cnt = AppointmentUtilities.GetCurrentCounterValue()
                End If
                appt = New Appointment
                UpdateCalendarAppointment(pckPtApptRow, appt, GetEmployeeRefIndex(pckPtApptRow.Emp_ID))
                Calendar.Appointments.Add(appt)
                etPt.ApptDate = etPt.ApptDate.AddMinutes(pkPart.Duration)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Runs the package-part query for ptVal through TryExecuteCommand, then bumps the "Appt"
    ''' update counter whatever that query did.
    ''' </summary>
    Private Sub NotifyAppointmentChange(ByVal ptVal As Integer)
        DatabaseHelper.TryExecuteCommand("Select * from Appt where IsPackagePart = True and PackagePart_ID = " & ptVal)
        AppointmentUtilities.IncrementUpdateCounter("Appt")
    End Sub
    ''' <summary>
    ''' Loads the whole Appt table into a fresh dataset so the OleDbCommandBuilder can generate the
    ''' INSERT. It copies the row in, updates, then reads Max(uid) back into ApptR.uid so callers
    ''' build calendar entries with the database id.
    ''' </summary>
    Private Sub SaveAppointmentRecord(ByVal ApptR As SolvaRexDataSet.ApptRow)
        If DatabaseHelper.NoViewOnly Then Exit Sub
        Dim cApp As SolvaRexDataSet.ApptRow
        Dim apCs1 As OleDbCommand
        Dim apCs2 As OleDbCommandBuilder
        Dim apapAp As OleDbDataAdapter
        Dim apdsApp As SolvaRexDataSet
        Dim cmd_text As String = "Select * from Appt"
        apapAp = New OleDbDataAdapter(cmd_text, AppState.SecondaryConnection)
        apCs2 = New OleDbCommandBuilder(apapAp)
        apCs1 = New OleDbCommand("Select Max(uid) from appt", AppState.SecondaryConnection)

        apdsApp = New SolvaRexDataSet
        apapAp.Fill(apdsApp, "Appt")
        cApp = apdsApp.Appt.NewRow()

        ' Columns are copied by name from the SolvaRex.Appt schema, so ApptR must carry every
        ' one of those columns.
        For Each col As DataColumn In SolvaRex.Appt.Columns
            cApp(col.ColumnName) = ApptR(col.ColumnName)
        Next
        ' Passing ApptDate through the "g" format (short date plus short time) drops seconds; for
        ' example, 09:15:42 is stored as 09:15.
        cApp.ApptDate = Format(cApp.ApptDate, "g")
        cApp.OrigEntryBy = CurrentUserId
        cApp.EdittedBy = CurrentUserId
        ' Reset so the user id is stamped only on this save; later saves in the same booking
        ' record 0.
        CurrentUserId = 0
        apdsApp.Appt.Rows.Add(cApp)
        Dim apptRows As Integer
        apptRows = apapAp.Update(apdsApp.Appt)
        ApptR.uid = CInt(apCs1.ExecuteScalar())

        ' The shared update counter is bumped only when the adapter reports a written row.
        If apptRows > 0 Then
            AppointmentUtilities.IncrementUpdateCounter("Appt")
        End If

    End Sub
    ''' <summary>
    ''' Loads only the row with ApptR's uid so the command builder issues an UPDATE, then overwrites
    ''' every column from ApptR and stamps EditDate. EdittedBy changes only when CurrentUserId is
    ''' non-zero.
    ''' </summary>
    Private Sub UpdateAppointmentRecord(ByVal ApptR As SolvaRexDataSet.ApptRow)
        Dim selAppt As SolvaRexDataSet.ApptRow
        Dim apCs2 As OleDbCommandBuilder
        Dim apapAp As OleDbDataAdapter
        Dim apdsApp As SolvaRexDataSet
        If DatabaseHelper.NoViewOnly Then Exit Sub
        Dim cmd_text As String = "Select * from Appt where uid=" & ApptR.uid
        apapAp = New OleDbDataAdapter(cmd_text, AppState.SecondaryConnection)
        apCs2 = New OleDbCommandBuilder(apapAp)
        Dim apptRows As Integer
        apdsApp = New SolvaRexDataSet
        apapAp.Fill(apdsApp, "Appt")
        ' An unknown uid ends with a message; nothing is written and the counter is not bumped.
        If apdsApp.Appt.Rows.Count = 0 Then
            MsgBox("No record returned on appt lookup. Contact support.")
            Exit Sub
        End If
        selAppt = apdsApp.Appt.Rows(0)
        For Each col As DataColumn In SolvaRex.Appt.Columns
            selAppt(col.ColumnName) = ApptR(col.ColumnName)
        Next
        selAppt.ApptDate = Format(selAppt.ApptDate, "g")
        selAppt.EditDate = Now
        If Not CurrentUserId = 0 Then selAppt.EdittedBy = CurrentUserId
        CurrentUserId = 0
        apptRows = apapAp.Update(apdsApp.Appt)


        If apptRows > 0 Then
            AppointmentUtilities.IncrementUpdateCounter("Appt")
        End If


    End Sub
    ''' <summary>
    ''' Books one or more appointments through AppointmentForm. After OK, each selected service
    ''' becomes its own record, placed straight after the previous one. The calendar's loaded range
    ''' is then widened or refreshed so the new entries show.
    ''' </summary>
    Public Sub ShowNewAppointmentDialog(Optional ByVal RsID As Integer = 0)
        If DatabaseHelper.NoViewOnly Then Exit Sub
        Dim appb As AppointmentForm
        Dim nwApp As Appointment

        ' On Tier 0, with more than 300 Appt rows loaded, a ReminderForm is shown instead and no
        ' booking opens.
        If AppState.Tier = 0 Then
            If SolvaRex.Appt.Rows.Count > 300 Then
                Dim rmdFrm As New ReminderForm
                rmdFrm.MessageLabel.Text = ""
                rmdFrm.MessageLabel.Visible = True
                rmdFrm.ShowDialog()
                Exit Sub
            End If
        End If

        IsBooking = True

        ' Non-empty AppState.Phone is parsed as a date. Unless it is later than C1DateEdit1, a
        ' message is shown, the file's first line or a non-blank AppState.Email is started as a
        ' process, and booking stops.
        If AppState.Phone.Length > 0 Then
            If CDate(AppState.Phone) > C1DateEdit1.Value Then
                'dont issue a warning to the client

            Else
                MsgBox("We have temporarily suspended your account." & vbCrLf &
                          "Please follow the link to make credit card updates.")
                Dim sfk() As String = File.ReadAllLines(AppointmentUtilities.GetDirectoryPath(Application.ExecutablePath) & "U3F\nxt2.txt")
                Dim clbk As String = sfk(0)
                If AppState.Email.Trim.Length > 0 Then clbk = AppState.Email
                Process.Start(clbk)
                Exit Sub


            End If
        Else


        End If
        appb = New AppointmentForm
        appb._isServiceMode = True
        appb._appointment = SolvaRex.Appt.NewRow

        'the timeslot defaults to the start time of the selected timeslot.
        If Calendar.SelectedDateBegin.Date = Date.MinValue Then
            ' A MinValue begin means no slot is selected, so the default becomes midnight of the
            ' first displayed day.
            appb.C1DateEdit1.Value = CDate(Microsoft.VisualBasic.Format(Calendar.FirstDate, "d") + " 12:00 AM")
        Else
            appb.C1DateEdit1.Value = Calendar.SelectedDateBegin
        End If
        'default appointment duration is 30 minutes
        appb._appointment.ApptDate = appb.C1DateEdit1.Value
        appb._appointment.duration = 30

        nwApp = New Appointment
        ' set the employee of the appointment
        If RsID = 0 Then
            appb._employeeName = GetEmployeeNameByEmpId(Calendar.SelectedResource)
        Else
            appb._employeeName = GetEmployeeName(RsID)
        End If

        appb._calendarAppointment = nwApp
        If PackageClientId <> 0 Then
            appb._clientName = GetClientDisplayName(PackageClientId, True, True)
        End If

        If appb.ShowDialog() = DialogResult.OK Then
            Dim fappt As Date
            fappt = appb._appointment.ApptDate
            SavedAppointments = Nothing
            UnDoToolStripMenuItem.Enabled = False
            PackageClientId = appb._appointment.Client_ID
            ' Consumed and reset by the first SaveAppointmentRecord, so only the first record
            ' saved in this booking carries this value.
            CurrentUserId = AppState.PendingCount
            Dim cnt As Integer = 0
            appb._appointment.ParentAppt = 0
            appb._appointment.IsStandingApp = appb._isRecurring
            Dim iRes As Integer = 0
            ' iRes accumulates service durations to stagger start times; for example, services of
            ' 30 and 45 minutes booked at 10:00 start at 10:00 and 10:30.
            For Each srvx As SolvaRexDataSet.ServiceRow In appb._selectedServices
                Dim ds As New SolvaRexDataSet
                Dim apptDt As SolvaRexDataSet.ApptRow

                apptDt = ds.Appt.NewRow
                apptDt.Client_ID = appb._appointment.Client_ID
                apptDt.Service_ID = srvx.Service_ID
                apptDt.Emp_ID = appb._appointment.Emp_ID
                apptDt.ApptDate = appb._appointment.ApptDate.AddMinutes(iRes)
                apptDt.Notes = appb._appointment.Notes
                apptDt.duration = srvx.duration
                apptDt.ApptType = appb._appointment.ApptType
                apptDt.IsStandingApp = appb._appointment.IsStandingApp
                apptDt.IsPackagePart = srvx.IsPackage
                apptDt.Facility_ID = appb._appointment.Facility_ID
                apptDt.EditDate = appb._appointment.EditDate
                apptDt.CreateDate = appb._appointment.EditDate
                ' Status is set to 6 only when IsTxnAbsent reports true for the client.
                If AppointmentUtilities.IsTxnAbsent(appb._appointment.Client_ID) Then apptDt.Status = 6
                iRes += srvx.duration
                If apptDt.IsPackagePart Then
                    ' The start is captured first because CreatePackageParts advances
                    ' apptDt.ApptDate through the shared row. Each recurrence resets it from dtme.
                    Dim dtme As Date = apptDt.ApptDate
                    CreatePackageParts(apptDt, appb._isRecurring, ds)
                    If appb._isRecurring Then
                        ' Repeats every 7 × _weeksBetween days while not past _recurrenceEnd. For
                        ' example, with _weeksBetween 2 and an end 28 days after the start, copies
                        ' fall on days 14 and 28, since a date equal to the end still runs.
                        dtme = dtme.AddDays(7 * appb._weeksBetween)
                        Do Until dtme > appb._recurrenceEnd
                            apptDt.ApptDate = dtme
                            CreatePackageParts(apptDt, True, ds)
                            dtme = dtme.AddDays(7 * appb._weeksBetween)
                        Loop
                    End If

                Else


                    ' Saving first sets apptDt.uid, so the calendar entry built next carries the
                    ' database id in its Tag.
                    SaveAppointmentRecord(apptDt)
                    nwApp = New Appointment
                    UpdateCalendarAppointment(apptDt, nwApp, GetEmployeeRefIndex(apptDt.Emp_ID))
                    Calendar.Appointments.Add(nwApp)
                    If appb._isRecurring Then
                        Dim stRng As Date = apptDt.ApptDate.AddDays(7 * appb._weeksBetween)
                        Dim uRow As SolvaRexDataSet.ApptRow
                        ' Each recurring copy is a new SolvaRex.Appt row, added to the loaded
                        ' table before it is saved, and a fresh row is taken for each pass.
                        uRow = SolvaRex.Appt.NewRow

                        Do Until stRng > appb._recurrenceEnd
                            uRow.Client_ID = apptDt.Client_ID
                            uRow.Emp_ID = apptDt.Emp_ID
                            uRow.duration = apptDt.duration
                            uRow.ApptDate = stRng
                            uRow.Service_ID = apptDt.Service_ID
                            uRow.Notes = apptDt.Notes
                            uRow.IsStandingApp = True
                            uRow.EditDate = apptDt.EditDate
                            uRow.CreateDate = apptDt.CreateDate

                            SolvaRex.Appt.Rows.Add(uRow)

                            SaveAppointmentRecord(uRow)
                            nwApp = New Appointment
                            UpdateCalendarAppointment(uRow, nwApp, GetEmployeeRefIndex(uRow.Emp_ID))
                            Calendar.Appointments.Add(nwApp)
                            stRng = stRng.AddDays(7 * appb._weeksBetween)
                            uRow = SolvaRex.Appt.NewRow
                        Loop
                    End If

                End If
            Next srvx


            If cnt > 0 Then
                AppointmentUtilities.IncrementUpdateCounter("Appt")
            End If
            Dim Client_ID As Integer = appb._appointment.Client_ID
            Dim Service_ID As Integer = appb._selectedServices(0).Service_ID
            Dim Emp_ID As Integer = appb._appointment.Emp_ID
            Dim ApptDate As Date = appb._appointment.ApptDate
            Dim xDt As Date
            Dim RtrnToday As Boolean = False

            ' A booking past the loaded RangeEnd extends the range to 14 days beyond the booking
            ' and reloads; one before RangeStart moves it 14 days earlier.
            If ApptDate > RangeEnd Then
                RangeEnd = ApptDate.AddDays(14)
                RefreshCalendar(False)
                RtrnToday = True

            Else
                If ApptDate < RangeStart Then
                    RangeStart = ApptDate.AddDays(-14)
                    RefreshCalendar(False)
                    RtrnToday = True

                Else

                    ' In offline mode, FirstDate is kept across a full refresh and IsOffline is
                    ' cleared; otherwise RefreshCalendar(True) is used.
                    If AppState.IsOffline Then
                        xDt = Calendar.FirstDate
                        AppState.IsOffline = False
                        RefreshCalendar(False)
                        Calendar.FirstDate = xDt
                    Else
                        RefreshCalendar(True)
                    End If

                    RtrnToday = True

                End If
            End If

            If (CDate(Format(ApptDate, "d")) <> Calendar.FirstDate) Then
                Calendar.FirstDate = Format(ApptDate, "d")
            End If
            If appb._appointment.IsApptDateNull() Then appb._appointment.ApptDate = ApptDate

            ' The view finally lands on the day of the first booked appointment, whatever the
            ' range logic set before.
            Calendar.FirstDate = Format(fappt, "d")


        End If
        ' Cleared once the dialog is closed, whether it was confirmed or cancelled.
        IsBooking = False
    End Sub
    Private Sub HideEmployeePanel(sender As Object, e As EventArgs) Handles Button1.Click
        EmpPanel.Visible = False
    End Sub

    Private Sub ShowEmployeePanel(sender As Object, e As EventArgs) Handles Button2.Click
        EmpPanel.Visible = True
        EmployeeList.Focus()
    End Sub

    Private Sub EditSelectedAppointment(sender As Object, e As EventArgs) Handles EditAppointmentToolStripMenuItem.Click
        For Each ap As Appointment In Calendar.Appointments

            If ap.Selected Then
                EditAppointment(ap.Tag, ap, False)

                Exit For
            End If
        Next
    End Sub

    Private Sub DeleteMenuItemClicked(sender As Object, e As EventArgs) Handles DeleteAppointmentToolStripMenuItem.Click
        Calendar.Delete()
    End Sub

    Private Sub AddAppointment(sender As Object, e As EventArgs) Handles Button3.Click
        ShowNewAppointmentDialog(0)
    End Sub

    ''' <summary>
    ''' Refuses to uncheck the last visible resource by putting back the current value, so at least
    ''' one column group always stays. List indexes are used directly as Resources indexes.
    ''' </summary>
    Private Sub OnResourceItemChecked(sender As Object, e As ItemCheckEventArgs) Handles EmployeeList.ItemCheck
        If DatabaseHelper.NoViewOnly Then Exit Sub
        Dim rsVz As Integer = 0
        If e.NewValue = CheckState.Unchecked Then
            For Each res As Resource In Calendar.Resources
                If res.Visible Then rsVz += 1
            Next
            If rsVz > 1 Then
                Calendar.Resources.Item(e.Index).Visible = CBool(e.NewValue)
            Else
                e.NewValue = e.CurrentValue
            End If
        Else
            ' CBool of a checked state is True, so checking shows the resource.
            Calendar.Resources.Item(e.Index).Visible = CBool(e.NewValue)
        End If

        ' The column count is recomputed after visibility changes, using the same product as
        ' UpdateVisibleColumns.
        If ComboBox1.Text.Length > 0 Then Calendar.VisibleColumns = CInt(CDbl(ComboBox1.Text) * CountVisibleResources())
    End Sub

    Private Sub HideEmployeePanelIfUnfocused()
        ' The panel stays open while focus is on one of its own controls.
        If Button1.Focused OrElse Button6.Focused OrElse Button7.Focused OrElse EmployeeList.Focused OrElse btn_EmpOrder.Focused Then Exit Sub
        EmpPanel.Visible = False
    End Sub
    Private Sub OnEmployeePanelLostFocus(sender As Object, e As EventArgs) Handles EmployeeList.LostFocus
        HideEmployeePanelIfUnfocused()
    End Sub

    Private Sub GoToToday(sender As Object, e As EventArgs) Handles Button4.Click
        ' Jumps the view and the date picker to today.
        Calendar.FirstDate = Format(Today, "d")
        C1DateEdit1.Value = Today
    End Sub

    Private Sub DeleteButtonClicked(sender As Object, e As EventArgs) Handles btnDelete.Click
        ' Acts on the current selection, like the context-menu delete.
        Calendar.Delete()
    End Sub
End Class
End Namespace
