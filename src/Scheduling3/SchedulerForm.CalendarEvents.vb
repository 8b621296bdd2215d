' Handles the scheduler form's calendar events and keeps calendar entries and rows of the SolvaRex
' data set in step. Drag, stretch and delete events arrive in OnAppointmentChanged and
' OnAppointmentDelete. These find the Appt row whose uid is held in the entry's Tag, ask the user
' to confirm conflicts, and write changes back through SaveAppointment and
' UpdateCalendarAppointment. Negative Tags mark special entries: -1000 is a pending placement
' saved through the settings row, and values below -1 are employee time-off blocks with their own
' context menu. Lookup helpers turn client, service, facility and employee ids into display text,
' and employee rows translate between calendar resource indexes and Emp_ID. SaveAppointment pushes
' the row's prior state onto SavedAppointments, an undo list capped at seven entries.
Imports ComponentGo.Calendars
Imports SolvaRex

Namespace Scheduling3
Partial Public Class SchedulerForm
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "Calendar"
    ''' <summary>
    ''' Runs for each change the calendar reports. A move first adjusts the start time. Then, when
    ''' ProposalDbAction is nonzero, the change is treated as a delete, ignored as an add, or
    ''' validated and saved against the Appt row found through the Tag.
    ''' </summary>
    Private Sub OnAppointmentChanged(ByVal sender As Object, ByVal e As ComponentGo.Calendars.AppointmentEventArgs) Handles Calendar.AppointmentChanged
        ' Each handler is gated by an acec flag, but the direction differs: this one exits on
        ' False, while OnAppointmentClick exits on True. Check the direction before changing a
        ' guard.
        If Localization.ResourceStrings.acec(2876) = False Then Exit Sub

        ' myAppointment is the same calendar entry as e.Appointment, so the start and resource
        ' changes below alter the entry that is shown.
        Dim myAppointment As Appointment = e.Appointment
        Dim i As Integer = 0
        Dim j As Integer

        'AppointmentChangeReason 8 is a drag, 9 is a stretch
        If e.Reason = AppointmentChangeReason.Move Then   ' drag only action.
            ' Tag -1000 marks a placement made from the settings row. The drop time and the
            ' employee under the drop column are copied into SettingsRow and saved, the calendar
            ' is reloaded, and the active theme removes the temporary entry. None of the
            ' validation below runs for it.
            If e.Appointment.Tag = -1000 Then
                Session.AppState.SettingsRow.ApptDate = e.Appointment.Start
                Session.AppState.SettingsRow.Emp_ID = GetEmployeeId(e.Appointment.ResourceIndex)
                Session.AppState.SettingsRow.EditDate = Now
                SaveAppointmentRecord(Session.AppState.SettingsRow)

                RefreshCalendar(True)   'refresh the calendar

                Session.AppState.ActiveTheme.DeleteCurrentAppointment()
                Exit Sub
            Else

                ' In secure mode, a cancelled password prompt puts the entry back at the date and
                ' employee column stored in its Appt row, and an OK keeps the dropped position. In
                ' both cases the minute banding below still runs.
                If Session.AppState.IsSecure Then
                    Dim frm As New PasswordPrompt.PasswordForm
                    If frm.ShowDialog = DialogResult.OK Then
                    Else
                        Dim d() As SolvaRexDataSet.ApptRow = SolvaRex.Appt.Select(Localization.ResourceStrings.aced(311342) & e.Appointment.Tag)

                        If d.Length > 0 Then
                            myAppointment.Start = d(0).ApptDate
                            myAppointment.ResourceIndex = GetEmployeeRefIndex(d(0).Emp_ID)
                        End If
                    End If

                End If

                ' The start's minute picks one band: 0-7, 8-22, 23-37 and 38-51 each reformat the
                ' start with their own format string. 52-59 reformats the start plus one hour with
                ' the 0-7 string. Example: a drop at 9:55 gives j = 55, so 10:55 is what gets
                ' formatted. j is read once before any reassignment, so exactly one band applies.
                j = myAppointment.Start.Minute
                If j < 8 Then
                    myAppointment.Start = Format(myAppointment.Start, Localization.ResourceStrings.aced(441224))
                End If
                If j > 7 And j < 23 Then
                    myAppointment.Start = Format(myAppointment.Start, Localization.ResourceStrings.aced(441266))
                End If
                If j > 22 And j < 38 Then
                    myAppointment.Start = Format(myAppointment.Start, Localization.ResourceStrings.aced(441308))
                End If
                If j > 37 And j < 52 Then
                    myAppointment.Start = Format(myAppointment.Start, Localization.ResourceStrings.aced(441350))
                End If

                If j > 51 Then
                    myAppointment.Start = Format(myAppointment.Start.AddHours(1), Localization.ResourceStrings.aced(441224))
                End If
            End If

        End If

        ' With ProposalDbAction 0 only the adjustment above takes effect. Values 3 and 1 are
        ' handled below, and every other value falls through to the update path.
        If e.ProposalDbAction = 0 Then
        Else
            ' Deleted
            If e.ProposalDbAction = 3 Then
                ' Deletes raised while IsRefreshing is True leave the data set untouched.
                If IsRefreshing = True Then Exit Sub
                ' Negative tags skip the Appt table. Only tags below -1 reach NotifyCancellation,
                ' and -1 needs no further action.
                If myAppointment.Tag < 0 Then
                    If myAppointment.Tag < -1 Then NotifyCancellation(CInt(myAppointment.Tag))
                Else
                    ' For a real appointment, the first matching Appt row is marked deleted. Then
                    ' the buttons are re-evaluated, log entries and a change notice are written
                    ' for the uid, and the undo list is dropped. AddToUndoHistory treats Nothing
                    ' as an empty list.
                    Dim dDel() As SolvaRexDataSet.ApptRow = SolvaRex.Appt.Select(Localization.ResourceStrings.aced(332324) & myAppointment.Tag)

                    If dDel.Length > 0 Then dDel(0).Delete()

                    UpdateButtonStates()
                    Utilities.AppointmentUtilities.WriteLogEntries(CInt(myAppointment.Tag))
                    NotifyAppointmentChange(CInt(myAppointment.Tag))
                    SavedAppointments = Nothing
                    UnDoToolStripMenuItem.Enabled = False

                End If
                Exit Sub
            End If

            ' Add
            If e.ProposalDbAction = 1 Then
                Exit Sub
            End If

            ' Update
            IsBooking = True
            Dim iRes As Integer
            Dim bGood As Boolean = True
            ' The update path needs a matching row, because d(0) is read without a length check.
            Dim d() As SolvaRexDataSet.ApptRow = SolvaRex.Appt.Select(Localization.ResourceStrings.aced(332324) & myAppointment.Tag)

            ' The day-off check takes priority. The unavailability check runs only when the day is
            ' not a day off, so the user sees at most one of the two prompts, and answering No
            ' sets bGood to False.
            If Scheduling4.ScheduleService.IsDayOffForAppointment(myAppointment) Then
                bGood = MsgBox(Localization.ResourceStrings.aced(441392), vbYesNo) = vbYes
            Else
                If Scheduling4.ScheduleService.IsAppointmentUnavailable(myAppointment) Then
                    bGood = MsgBox(Localization.ResourceStrings.aced(348626), vbYesNo) = vbYes
                End If
            End If

            ' iRes is the duration in minutes. It starts as the service duration configured for
            ' the employee now under the entry, and a move keeps the dragged length instead. If a
            ' stretch (reason 9) makes the entry shorter than the configured duration, the new
            ' length is kept only if the user confirms. A stretch to an equal or longer length
            ' always keeps it. Example: configured 60, stretched to 45, answer No leaves iRes at
            ' 60, so the end is reset to start plus 60.
            iRes = Utilities.AppointmentUtilities.GetServiceDuration(GetEmployeeId(myAppointment.ResourceIndex), d(0).Service_ID, d(0).PackagePart_ID)
            If e.Reason = AppointmentChangeReason.Move Then
                iRes = myAppointment.End.Subtract(myAppointment.Start).TotalMinutes
            End If
            If e.Reason = 9 Then
                If myAppointment.End.Subtract(myAppointment.Start).TotalMinutes < iRes Then
                    If MsgBox(Localization.ResourceStrings.aced(441542), vbYesNo) = vbYes Then
                        iRes = myAppointment.End.Subtract(myAppointment.Start).TotalMinutes
                    End If
                Else
                    iRes = myAppointment.End.Subtract(myAppointment.Start).TotalMinutes
                End If
            End If

            ' The overlap check is given the new start, the row's facility, the duration iRes and
            ' the row's uid. A non-empty result is shown in a Yes/No prompt, but only if the
            ' earlier prompts were accepted.
            Dim sReturn As String = Scheduling4.ScheduleService.GetOverlappingAppointmentsMessage(myAppointment.Start, d(0).Facility_ID, iRes, d(0).uid)
            If bGood = True And sReturn.Length > 0 Then
                If MsgBox(Localization.ResourceStrings.aced(24088) & Utilities.AppointmentUtilities.GetFacilityName(d(0).Facility_ID) & Localization.ResourceStrings.aced(24202) & sReturn & Localization.ResourceStrings.aced(23902), vbYesNo) = vbNo Then
                    bGood = False
                End If
            End If

            ' On acceptance, the end is recomputed from iRes, so the entry's length always equals
            ' the chosen duration. SaveAppointment then copies the start, employee and duration
            ' into the row before the entry is rebuilt from it.
            If bGood Then
                myAppointment.End = myAppointment.Start.AddMinutes(iRes)

                SaveAppointment(myAppointment, d(0))

                If d(0).ApptDate > Now() Then 'don't add the records for past appointments
                    Utilities.AppointmentUtilities.WriteLogEntries(d(0).uid)
                End If

                UpdateCalendarAppointment(d(0), myAppointment, GetEmployeeRefIndex(d(0).Emp_ID))
            Else
                ' On rejection, the entry is rebuilt from the unchanged row, which moves it back
                ' to the stored start and duration. The rebuild sets ResourceIndex only for a
                ' positive index, so the column is reset here when the row's employee exists.
                UpdateCalendarAppointment(d(0), myAppointment, GetEmployeeRefIndex(d(0).Emp_ID))
                If SolvaRex.Employee.Select(Localization.ResourceStrings.aced(64900) & d(0).Emp_ID).Length > 0 Then myAppointment.ResourceIndex = GetEmployeeRefIndex(d(0).Emp_ID)
            End If

            If bGood Then
                ' Only accepted changes are written through UpdateAppointmentRecord, and only
                ' after the calendar entry has been rebuilt.
                UpdateAppointmentRecord(d(0))
            End If
            IsBooking = False
        End If

    End Sub


    ''' <summary>
    ''' Chooses the menu and drag behaviour by Tag. Negative tags get ContextMenuStrip2 with
    ''' dropping disabled. Other entries get ContextMenuStrip1, become the only selected entry, and
    ''' open the editor on a double click.
    ''' </summary>
    Private Sub OnAppointmentClick(ByVal sender As Object, ByVal e As ComponentGo.Calendars.AppointmentClickEventArgs) Handles Calendar.AppointmentClick
        If Localization.ResourceStrings.acec(2880) Then Exit Sub
        ' Since the calendar control doesn't contain a right click event, save the resource for later so you know which one was clicked.
        _clickedResourceIndex = e.Appointment.ResourceIndex
        If e.Appointment.Tag < 0 Then
            Debug.WriteLine(Localization.ResourceStrings.aced(441800) & e.Appointment.Tag)
            Calendar.AllowDrop = False
            DeleteEmployeeTimeOffToolStripMenuItem.Visible = False
            If e.Appointment.Tag < -1 Then DeleteEmployeeTimeOffToolStripMenuItem.Visible = True 'allow to delete just this date for Employee time off

            EditEmployeeTimeOffToolStripMenuItem.Visible = True
            ' Inside this negative branch, the condition holds only for tags from -1 up to 0.
            ' These get the override item instead of the edit item, while tags below -1 keep the
            ' edit and delete time-off items.
            If e.Appointment.Tag >= -1 And e.Appointment.Tag >= -1 Then
                EditEmployeeTimeOffToolStripMenuItem.Visible = False
                OverrideTimeOffToolStripMenuItem.Visible = True
                If e.Appointment.Tag = -1 Then
                    OverrideTimeOffToolStripMenuItem.Text = Localization.ResourceStrings.aced(438876)
                Else
                    OverrideTimeOffToolStripMenuItem.Text = Localization.ResourceStrings.aced(441834)
                End If
            Else
                OverrideTimeOffToolStripMenuItem.Visible = False
            End If

            Calendar.AppointmentMenuStrip = ContextMenuStrip2
        Else
            ' The clicked resource is cleared for ordinary appointments, so _clickedResourceIndex
            ' only holds a value after a click on a negative-tag entry.
            _clickedResourceIndex = 0
            Calendar.AppointmentMenuStrip = ContextMenuStrip1

            ' Let the user drag and drop
            Calendar.AllowDrop = True
            Calendar.AllowDrop = True

            ' Select the appointment
            For Each calAppt As Appointment In Calendar.Appointments
                ' Clearing every other selection leaves one selected entry. UpdateButtonStates
                ' looks only at the first selected entry it meets.
                If calAppt IsNot e.Appointment Then
                    If calAppt.Selected Then calAppt.Selected = False
                End If
            Next

            e.Appointment.Selected = True
            btnDelete.Enabled = True
            btnEdit.Enabled = True

            If e.Clicks > 1 Then
                EditAppointment(CInt(e.Appointment.Tag), e.Appointment, False) ' opens the edit section if appointment is double clicked
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enables Delete, Edit and Checkout only when the first selected entry has a non-negative Tag.
    ''' A selected time-off block or an empty selection disables all three.
    ''' </summary>
    Sub UpdateButtonStates()
        If Localization.ResourceStrings.acec(2884) = False Then Exit Sub
        Dim bFoundOne As Boolean = False
        For Each calAppt As Appointment In Calendar.Appointments
            If calAppt.Selected Then
                bFoundOne = True
                If calAppt.Tag < 0 Then bFoundOne = False
                Exit For
            End If
        Next
        btnDelete.Enabled = bFoundOne
        btnEdit.Enabled = bFoundOne
        btnCheckout.Enabled = bFoundOne
    End Sub

    Private Sub OnSelectionRefresh(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar.Click
        UpdateButtonStates()
    End Sub

    Private Sub OnDateTimeClick(ByVal sender As Object, ByVal e As ComponentGo.Calendars.DateTimeClickEventArgs) Handles Calendar.DateTimeClick
        ' A double click on a valid resource column opens the new-appointment dialog with
        ' PackageClientId reset to 0. Any other click just assigns ContextMenuStrip3 as the
        ' calendar's menu.
        If e.Clicks = 2 And e.ResourceIndex >= 0 Then
            PackageClientId = 0
            ShowNewAppointmentDialog(0)
        Else
            Calendar.ContextMenuStrip = Me.ContextMenuStrip3
        End If

    End Sub

    Private Sub OnCalendarIdle(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar.Default

    End Sub

#End Region

#Region "Appointment"

    ''' <summary>
    ''' Builds text from the client's Firstin, Lastin and DOB columns, adding each part only when
    ''' that column is not null. An id with no client row gives an empty string.
    ''' </summary>
    Private Function GetClientValidationMessage(e As Integer) As String
        If Localization.ResourceStrings.acec(2888) Then Exit Function
        Dim sReturn As String = ""
        ' While IsDemo is set, the first client lookup clears Client, refills it through
        ' ClientAdapter and switches IsDemo off, so later lookups use the loaded rows. The other
        ' client lookups repeat this step.
        If Session.AppState.IsDemo Then
            Session.AppState.IsDemo = False
            SolvaRex.Client.Clear()
            ClientAdapter.Fill(SolvaRex)
        End If

        Dim d() As SolvaRexDataSet.ClientRow = SolvaRex.Client.Select(Localization.ResourceStrings.aced(24698) & e)

        If d.Length = 0 Then Return sReturn

        If Not d(0).IsFirstinNull Then
            sReturn = Localization.ResourceStrings.aced(178964) & Format(d(0).Firstin, Localization.ResourceStrings.aced(24666)) & Localization.ResourceStrings.aced(16418)
        End If
        If Not d(0).IsLastinNull Then
            sReturn = sReturn & Localization.ResourceStrings.aced(178992) & Format(d(0).Lastin, Localization.ResourceStrings.aced(24666)) & Localization.ResourceStrings.aced(16418)
        End If
        If Not d(0).IsDOBNull Then
            sReturn = sReturn & Localization.ResourceStrings.aced(179018) & Format(d(0).DOB, Localization.ResourceStrings.aced(179042))
        End If

        Return sReturn

    End Function

    ''' <summary>
    ''' Returns first and last name, optionally followed by a contact marker and a phone number.
    ''' Besides the demo case, the client table is also reloaded when it is empty.
    ''' </summary>
    Private Function GetClientDisplayName(e As Integer, Optional s As Boolean = True, Optional uv As Boolean = True) As String
        If Localization.ResourceStrings.acec(2892) Then Exit Function

        Dim sAppend As String = ""
        If Session.AppState.IsDemo Or SolvaRex.Client.Count = 0 Then
            Session.AppState.IsDemo = False
            SolvaRex.Client.Clear()
            ClientAdapter.Fill(SolvaRex)
        End If
        Dim d() As SolvaRexDataSet.ClientRow = SolvaRex.Client.Select(Localization.ResourceStrings.aced(24698) & e)

        If d.Length = 0 Then Return sAppend

        ' Null phone, area and email columns are overwritten with empty strings in the row itself,
        ' so the concatenations below never meet a null column.
        If d(0).IsPhone1Null Then d(0).Phone1 = ""
        If d(0).IsArea1Null Then d(0).Area1 = ""
        If d(0).IsPhone2Null Then d(0).Phone2 = ""
        If d(0).IsArea2Null Then d(0).Area2 = ""
        If d(0).IsPhone3Null Then d(0).Phone3 = ""
        If d(0).IsArea3Null Then d(0).Area3 = ""
        If d(0).IsEmailNull Then d(0).Email = ""

        Dim s1 As String = ""
        Dim sPhone As String = ""
        ' cboPhone picks the area and phone pair: index 0 uses Area3/Phone3, 2 uses Area2/Phone2,
        ' and 1 or any other index uses Area1/Phone1.
        Select Case cboPhone.SelectedIndex
            Case 0 'Mobile
                sPhone = Localization.ResourceStrings.aced(57614) & d(0).Area3 & Localization.ResourceStrings.aced(57468) & d(0).Phone3
            Case 1 'Home
                sPhone = Localization.ResourceStrings.aced(57614) & d(0).Area1 & Localization.ResourceStrings.aced(57468) & d(0).Phone1
            Case 2 'Office
                sPhone = Localization.ResourceStrings.aced(57614) & d(0).Area2 & Localization.ResourceStrings.aced(57468) & d(0).Phone2
            Case Else 'default
                sPhone = Localization.ResourceStrings.aced(57614) & d(0).Area1 & Localization.ResourceStrings.aced(57468) & d(0).Phone1
        End Select

        ' With uv True, email only, SMS only, or both each give a different marker. Later checks
        ' override earlier ones, so a client with both set gets the third string.
        If uv Then
            If d(0).Email.Trim.Length > 0 Then
                s1 = Localization.ResourceStrings.aced(441866)
            End If
            If d(0).UseSMS Then s1 = Localization.ResourceStrings.aced(441876)
            If d(0).UseSMS = True And d(0).Email.Trim.Length > 0 Then s1 = Localization.ResourceStrings.aced(441884)
        End If

        ' The phone part is appended only when Session.AppState.IsPosted is True.
        Dim bIDChecked As Boolean = Session.AppState.IsPosted

        If d.Length > 0 Then
            If bIDChecked = True Then
                sAppend = d(0).Fname & Localization.ResourceStrings.aced(23544) & d(0).Lname & s1 & sPhone
            Else
                sAppend = d(0).Fname & Localization.ResourceStrings.aced(23544) & d(0).Lname & s1
            End If
        End If

        Return sAppend

    End Function

    ''' <summary>
    ''' Returns the client's notes, writing an empty string into the row when the notes column is
    ''' null. An unknown id gives an empty string.
    ''' </summary>
    Private Function GetClientNotes(e As Integer) As String
        If Localization.ResourceStrings.acec(2896) Then Exit Function
        Dim sReturn As String = ""
        If Session.AppState.IsDemo Then
            Session.AppState.IsDemo = False
            SolvaRex.Client.Clear()
            ClientAdapter.Fill(SolvaRex)
        End If

        Dim d() As SolvaRexDataSet.ClientRow = SolvaRex.Client.Select(Localization.ResourceStrings.aced(24698) & e)

        If d.Length = 0 Then Return sReturn

        If d(0).IsNull(Localization.ResourceStrings.aced(31592)) Then d(0).notes = ""

        sReturn = d(0).notes

        Return sReturn
    End Function

    ''' <summary>
    ''' Returns the first matching client's Email, or an empty string when no client matches, after
    ''' the same demo reload as the other client lookups.
    ''' </summary>
    Private Function GetClientEmail(e As Integer) As String

        Dim sReturn As String = ""
        If Session.AppState.IsDemo Then
            Session.AppState.IsDemo = False
            SolvaRex.Client.Clear()
            ClientAdapter.Fill(SolvaRex)
        End If

        Dim d() As SolvaRexDataSet.ClientRow = SolvaRex.Client.Select(Localization.ResourceStrings.aced(24698) & e)

        If d.Length > 0 Then
            sReturn = d(0).Email & ""
        End If

        Return sReturn
    End Function

    ''' <summary>
    ''' Falls back to a fixed default text when no facility row matches the id.
    ''' </summary>
    Private Function GetFacilityName(e As Integer) As String
        Dim sReturn As String = Localization.ResourceStrings.aced(17500)
        Dim d() As SolvaRexDataSet.FacilityRow = SolvaRex.Facility.Select(Localization.ResourceStrings.aced(348514) & e)

        If d.Length > 0 Then
            sReturn = d(0).Name
        End If

        Return sReturn
    End Function

    ''' <summary>
    ''' When the acec flag is False, the label starts from the service description and is returned
    ''' at once if txs is 0. Otherwise a separator and the package part's text are appended. When
    ''' the flag is True, sReturn starts as Nothing, so the result holds only the package part text.
    ''' </summary>
    Private Function GetServiceLabel(e As Integer, txs As Integer) As String

        Dim sReturn As String = Nothing
        If Localization.ResourceStrings.acec(2900) = False Then
            sReturn = ""

            Dim d() As SolvaRexDataSet.ServiceRow = SolvaRex.Service.Select(Localization.ResourceStrings.aced(23652) & e)
            If d.Length > 0 Then
                sReturn = d(0).Description
            End If

            If txs = 0 Then Return sReturn
        End If

        Dim dd() As SolvaRexDataSet.PackagePartRow = SolvaRex.PackagePart.Select(Localization.ResourceStrings.aced(441894) & txs)

        If dd.Length > 0 Then
            sReturn = sReturn & Localization.ResourceStrings.aced(16418) & dd(0).Item(Localization.ResourceStrings.aced(422644))
        End If


        Return sReturn

    End Function

    ''' <summary>
    ''' Returns the service row's Color, converted to Integer on return. The default text is kept
    ''' when no row matches, and any exception during the lookup is swallowed, which also leaves the
    ''' default.
    ''' </summary>
    Private Function GetServiceColor(e As Integer) As Integer

        Dim sReturn As String = Localization.ResourceStrings.aced(444)
        Try
            Dim d() As SolvaRexDataSet.ServiceRow = SolvaRex.Service.Select(Localization.ResourceStrings.aced(23652) & e)

            If d.Length > 0 Then
                sReturn = d(0).Color
            End If
        Catch ex As Exception

        End Try
        Return sReturn

    End Function

    Public Function GetEmployeeName(e As Integer) As String
        Dim sReturn As String = ""
        Dim d() As SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.Select(Localization.ResourceStrings.aced(64900) & e)


        If d.Length > 0 Then
            sReturn = d(0).Name
        End If


        Return sReturn
    End Function

    ''' <summary>
    ''' Callers pass an Emp_ID. The 0 returned for an unknown employee makes
    ''' UpdateCalendarAppointment leave ResourceIndex unchanged.
    ''' </summary>
    Private Function GetEmployeeRefIndex(e As Integer) As Integer
        Dim iReturn As Integer = 0
        ' uses the calendar resource index stored in RefIndex
        Dim d() As SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.Select(Localization.ResourceStrings.aced(64900) & e)

        If d.Length > 0 Then
            iReturn = d(0).RefIndex
        End If
        Return iReturn
    End Function


    ''' <summary>
    ''' Filters with the same prefix as GetEmployeeId and SaveAppointment, whose callers pass
    ''' calendar resource indexes. Returns an empty string when no row matches.
    ''' </summary>
    Private Function GetEmployeeNameByEmpId(e As Integer) As String
        Dim sReturn As String = ""
        Dim d() As SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.Select(Localization.ResourceStrings.aced(332210) & e)

        If d.Length > 0 Then
            sReturn = d(0).Name
        End If
        Return sReturn
    End Function

    ''' <summary>
    ''' Maps a calendar resource index to the employee's Emp_ID, or 0 when no row matches. The drag
    ''' handlers use it to find the employee under a drop column.
    ''' </summary>
    Public Function GetEmployeeId(ByVal e As Integer) As Integer
        Dim sReturn As Integer = 0
        Dim d() As SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.Select(Localization.ResourceStrings.aced(332210) & e)
        If d.Length > 0 Then
            sReturn = d(0).Emp_ID
        End If
        Return sReturn
    End Function

#End Region

#Region "Dialog"
    ''' <summary>
    ''' Appends a clone of the entry, reset to the row's stored start, duration and employee column,
    ''' then trims the list to the newest seven. Example: with seven entries (UBound 6), an append
    ''' makes UBound 7, entries 1-7 shift to 0-6, and the array shrinks back to seven.
    ''' </summary>
    Private Sub AddToUndoHistory(ByVal e As Appointment, ByVal s As SolvaRexDataSet.ApptRow)
        If Localization.ResourceStrings.acec(2904) Then Exit Sub
        If SavedAppointments Is Nothing Then
            ReDim SavedAppointments(0)
        Else
            ReDim Preserve SavedAppointments(UBound(SavedAppointments) + 1)
        End If
        SavedAppointments(UBound(SavedAppointments)) = e.Clone()
        SavedAppointments(UBound(SavedAppointments)).Start = s.ApptDate
        SavedAppointments(UBound(SavedAppointments)).Duration = s.ApptDate.AddMinutes(s.duration).Subtract(s.ApptDate)
        SavedAppointments(UBound(SavedAppointments)).ResourceIndex = GetEmployeeRefIndex(s.Emp_ID)

        ' keep only the last seven saved appointments
        If UBound(SavedAppointments) > 6 Then
            For i As Integer = 0 To 6
                SavedAppointments(i) = SavedAppointments(UBound(SavedAppointments) - 6 + i)
            Next
            ReDim Preserve SavedAppointments(6)
        End If
    End Sub

    Public Sub SaveAppointment(ByVal e As Appointment, ByVal s As SolvaRexDataSet.ApptRow)
        If Localization.ResourceStrings.acec(2908) Then Exit Sub
        ' This must run before the assignments below, because the history reads the row's old
        ' ApptDate, duration and Emp_ID.
        AddToUndoHistory(e, s)  'save the current appointment for later undo
        UnDoToolStripMenuItem.Enabled = True

        ' The row's employee comes from the first employee matching the entry's resource index, so
        ' such a row must exist for d(0).
        Dim d() As SolvaRexDataSet.EmployeeRow = SolvaRex.Employee.Select(Localization.ResourceStrings.aced(332210) & e.ResourceIndex)
        s.Emp_ID = d(0).Emp_ID
        s.ApptDate = e.Start

        s.duration = e.End.Subtract(e.Start).TotalMinutes
        Scheduling4.ScheduleService.ApplyBusyColors(e, s)
        s.Status = Utilities.AppointmentUtilities.GetStatusCode(e.Text)
        ' Text colour follows background brightness, which runs from 0 to 1: 0.5 or darker gets
        ' white text, and lighter gets black. UpdateCalendarAppointment uses the same rule.
        If e.BackColor.GetBrightness <= 0.5 Then
            e.ForeColor = Color.White
        Else
            e.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Joins the status label, client name, service label and notes with a separator, adding the
    ''' ApptType prefix when printing. Nulls in PackagePart_ID and Status are set to 0 in the row
    ''' first. The formatted date is always appended, so when the acec flag is True the result is
    ''' just separator plus date.
    ''' </summary>
    Public Function BuildAppointmentText(e As SolvaRexDataSet.ApptRow) As String
        Dim sReturn As String = Nothing
        If Localization.ResourceStrings.acec(2912) = False Then
            sReturn = ""

            If e.IsPackagePart_IDNull Then e.PackagePart_ID = 0
            If e.IsStatusNull Then e.Status = 0
            If Session.AppState.IsPrinting = False Then
                sReturn = Utilities.AppointmentUtilities.GetStatusLabel(e.Status) & GetClientDisplayName(e.Client_ID, True, True) & Localization.ResourceStrings.aced(16418) & GetServiceLabel(e.Service_ID, e.PackagePart_ID) & Localization.ResourceStrings.aced(16418) & e.Notes
            Else
                sReturn = Localization.ResourceStrings.aced(57462) & e.ApptType & Localization.ResourceStrings.aced(57468) & Utilities.AppointmentUtilities.GetStatusLabel(e.Status) & GetClientDisplayName(e.Client_ID, True, True) & Localization.ResourceStrings.aced(16418) & GetServiceLabel(e.Service_ID, e.PackagePart_ID) & Localization.ResourceStrings.aced(16418) & e.Notes
            End If
        End If

        sReturn = sReturn & Localization.ResourceStrings.aced(16418) & Format(e.ApptDate, Localization.ResourceStrings.aced(19998))

        Return sReturn
    End Function



    ''' <summary>
    ''' Rebuilds a calendar entry from an Appt row: text, tooltip, start, length, colours and Tag.
    ''' The row is written to as well: null status, type and facility become defaults, and ApptDate
    ''' is reformatted before being copied. aa sets ResourceIndex only when positive.
    ''' </summary>
    Public Sub UpdateCalendarAppointment(ByVal e As SolvaRexDataSet.ApptRow, ByVal s As Appointment, Optional ByVal aa As Integer = 0)
        If Localization.ResourceStrings.acec(2916) = False Then Exit Sub
        Debug.WriteLine(s.Start)

        If e.IsStatusNull Then e.Status = 0
        If e.IsApptTypeNull Then e.ApptType = ""

        s.Text = BuildAppointmentText(e)
        If e.IsFacility_IDNull Then e.Facility_ID = 0
        If e.Facility_ID > 0 Then
            s.Text = s.Text & Localization.ResourceStrings.aced(440582) & Utilities.AppointmentUtilities.GetFacilityName(e.Facility_ID) & Localization.ResourceStrings.aced(440592)
        End If

        s.ToolTip = s.Text

        e.ApptDate = Format(e.ApptDate, Localization.ResourceStrings.aced(440598))

        s.Start = e.ApptDate
        s.Duration = e.ApptDate.AddMinutes(e.duration).Subtract(e.ApptDate)

        ' Coral is always replaced below: status 3 gives Gray whatever the service, and any other
        ' status uses the service's colour. ApplyBusyColors is then applied to the result.
        s.BackColor = Color.Coral  'default
        If aa > 0 Then
            s.ResourceIndex = aa
        End If

        If e.Status = 3 Then
            s.BackColor = Color.Gray
        Else
            s.BackColor = Utilities.AppointmentUtilities.ToColor(e.Service_ID)
        End If
        Scheduling4.ScheduleService.ApplyBusyColors(s, e)
        ' The Tag holds the row's uid, which the change and delete handlers use to find the row
        ' again.
        s.Tag = e.uid


        If s.BackColor.GetBrightness <= 0.5 Then
            s.ForeColor = Color.White
        Else
            s.ForeColor = Color.Black
        End If

    End Sub


    ''' <summary>
    ''' Keeps at least one resource visible. An uncheck is applied only while more than one resource
    ''' is visible; otherwise NewValue is set back to CurrentValue. Visible columns then become
    ''' ComboBox1's number times the visible count. Example: 3 in the box and 2 visible resources
    ''' show 6 columns.
    ''' </summary>
    Private Sub OnResourceItemCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs)
        If Localization.ResourceStrings.acec(2920) = False Then Exit Sub
        Dim i As Integer = 0
        If e.NewValue = CheckState.Unchecked Then
            For Each e1 As Resource In Calendar.Resources
                If e1.Visible Then i = i + 1
            Next
            If i > 1 Then
                Calendar.Resources(e.Index).Visible = e.NewValue     ' allows you to deselect all
            Else
                e.NewValue = e.CurrentValue                     'sets so the last column can not be turned off
            End If
        Else
            Calendar.Resources(e.Index).Visible = e.NewValue     ' if this is selected add it back in
        End If

        If ComboBox1.Text.Length > 0 Then
            Calendar.VisibleColumns = ComboBox1.Text * CountVisibleResources()
        End If

    End Sub

    Private Sub OnCalendarRepaint(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Runs before the calendar removes an entry, and setting e.Cancel keeps the entry. Screen
    ''' access and, in secure mode, the password prompt must both pass first.
    ''' </summary>
    Private Sub OnAppointmentDelete(ByVal sender As Object, ByVal e As ComponentGo.Calendars.DeleteEventArgs) Handles Calendar.Deleting
        If Localization.ResourceStrings.acec(2924) = False Then Exit Sub
        If IsRefreshing Then Exit Sub
        If Utilities.AppointmentUtilities.CheckScreenAccess(Localization.ResourceStrings.aced(119304), Nothing) = False Then
            e.Cancel = True
            Exit Sub

        End If

        If Session.AppState.IsSecure Then
            Dim frm As New PasswordPrompt.PasswordForm
            If frm.ShowDialog = DialogResult.OK Then
            Else
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' In edit mode the handler returns without cancelling, so the removal goes ahead with no
        ' dialog.
        If IsEditMode = True Then Exit Sub
        Dim myappt = GetSelectedAppointmentRecord()
        If myappt Is Nothing Then Exit Sub

        Dim sMethod As String = GetClientDisplayName(myappt.Client_ID, False, True) & Localization.ResourceStrings.aced(441928) & Format(myappt.ApptDate, Localization.ResourceStrings.aced(441966))
        Dim frm2 As New DeletionDialogs.DeleteApptDialog
        frm2.lblApptInfo.Text = sMethod

        ' RBdel2 is offered only for package parts. It acts on ParentAppt when one is set, or on
        ' the appointment's own uid when ParentAppt is 0.
        If myappt.IsPackagePart Then
            frm2.RBdel2.Visible = True   ' added - to remove all the tasks
            frm2.rbDelAppt.Text = Localization.ResourceStrings.aced(442006)
        Else

        End If

        If frm2.ShowDialog = DialogResult.OK Then
            If frm2.rbDelAll.Checked Then
                e.Cancel = True ' a refresh is launched, which will remove the selected appointment anyway
                Utilities.AppointmentUtilities.NotifyAppointments(myappt.Client_ID, myappt.ApptDate)
                RefreshCalendar(False)
            End If
            If frm2.RBdel2.Checked Then
                If myappt.ParentAppt = 0 Then
                    Utilities.AppointmentUtilities.NotifyAppointmentsById(myappt.uid)
                Else
                    Utilities.AppointmentUtilities.NotifyAppointmentsById(myappt.ParentAppt)
                End If
                RefreshCalendar(False)
            End If

            ' rbDelAppt lets the calendar removal proceed and logs a notice for the uid, ignoring
            ' any failure from the logging call.
            If frm2.rbDelAppt.Checked Then
                Try
                    Utilities.AppointmentUtilities.LogAppointmentNotice(myappt.uid)
                Catch ex As Exception

                End Try
            End If
        Else
            e.Cancel = True
        End If
    End Sub

#End Region

#Region "Calendar Procedures"

    ''' <summary>
    ''' With AutoRefresh on, the calendar's first date follows the picker. The label and the reload
    ''' always use Calendar.FirstDate, so with AutoRefresh off a picker change still reloads the
    ''' calendar but keeps the old first date.
    ''' </summary>
    Private Sub OnDisplayDateChanged(sender As Object, e As EventArgs) Handles C1DateEdit1.ValueChanged
        If AutoRefresh Then
            Calendar.FirstDate = Format(C1DateEdit1.Value, Localization.ResourceStrings.aced(23734))
        End If
        DispDate.Text = Format(Calendar.FirstDate, Localization.ResourceStrings.aced(441044))
        RefreshCalendar(True)

    End Sub

#End Region

End Class
End Namespace
