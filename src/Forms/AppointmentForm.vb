' Runs a modal dialog that builds or edits one appointment row for the caller. In service mode it
' can instead build a block of time from several checked services. Load fills the SolvaRex dataset
' from the adapters and keeps a cleaned copy of the services in data, then preselects entries
' using the name fields the caller set. Combo, duration, notes and type-radio changes all lead to
' checkOKtoWrite, which enables Button1. Picking an employee rebuilds the service table from the
' copy with that employee's prices. Button1 copies the controls into _appointment, runs conflict,
' duplicate and overlap prompts that the user can abort, and only then returns OK.
Imports C1.Win.C1FlexGrid
Imports C1.Win.C1Input
Imports SolvaRex
Imports Localization
Imports Session
Imports Utilities
Imports Scheduling4
Imports ClientManagement
Imports ClientSelection
Imports PasswordPrompt
Imports DataAccess

Namespace Forms
Public Class AppointmentForm
    ''' <summary>
    ''' The caller sets these four names before showing the form; Load selects each combo entry by
    ''' exact text, and Button1 writes the chosen service and employee text back.
    ''' </summary>
    Public _serviceName As String
    Public _employeeName As String
    Public _facilityName As String
    Public _clientName As String
    Public _appointment As SolvaRexDataSet.ApptRow
    ''' <summary>
    ''' Button1 sets these three recurrence fields when cbRecur is checked, before its conflict
    ''' prompts, so they stay set even if the user then declines to save.
    ''' </summary>
    Public _isRecurring As Boolean = False
    Public _calendarAppointment As ComponentGo.Calendars.Appointment
    Public _isServiceMode As Boolean = False
    Public _weeksBetween As Integer
    Public _recurrenceEnd As Date


    ''' <summary>
    ''' While True, buildService leaves DurationTextBox as it is instead of loading the service's
    ''' duration; Load sets it False at its end.
    ''' </summary>
    Private bEntry As Boolean
    Private data As New SolvaRexDataSet
    ''' <summary>
    ''' Filled by updateLabelsOfService with the service rows whose Include column is true.
    ''' </summary>
    Public _selectedServices() As SolvaRexDataSet.ServiceRow
    ''' <summary>
    ''' Holds one of four resource strings picked by the type radio buttons; when
    ''' AppState.IsPrinting is set, checkOKtoWrite requires it to be non-empty.
    ''' </summary>
    Private Apptstring As String
    ''' <summary>
    ''' Timer1 hides the service panel once bViewOpen is True and more than 20 seconds have passed
    ''' since dtLastView.
    ''' </summary>
    Private bViewOpen As Boolean
    Private dtLastView As Date


    Private Sub Form2_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    ''' <summary>
    ''' Load checks access, fills the lists, preselects the caller's values and then sets up either
    ''' service mode or single-service mode. The order matters, because preselecting combos fires
    ''' their change handlers.
    ''' </summary>
    Private Sub ApptForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim sSQL As String
        Dim qp As SolvaRexDataSet.FacilityRow
        Dim dtOpen As DateTime
        Dim dtClose As DateTime
        Dim serviceRow As SolvaRexDataSet.ServiceRow
        Dim packageRow As SolvaRexDataSet.ServiceRow

        ' If the access check fails, the form closes before any data is loaded.
        If Not AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) Then
            Me.Close()
            Exit Sub
        End If

        If AppState.IsSecure Then
            Dim pf As New PasswordForm
            If pf.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The employee id from the password dialog is stored in AppState.PendingCount;
                ' cancelling the prompt closes the form.
                AppState.PendingCount = pf.EmployeeId
            Else
                Me.Close()
                Exit Sub
            End If
        End If
        ' Time slots run from one hour before AppState.Caption up to one hour after
        ' AppState.LastMessage, in 15-minute steps, with the end left out. For example, 9:00 AM
        ' and 5:00 PM give 8:00 AM through 5:45 PM, which is 40 entries. Both values must convert
        ' with CDate.
        dtOpen = CDate(AppState.Caption).AddHours(-1)
        dtClose = CDate(AppState.LastMessage).AddHours(1)
        While dtOpen < dtClose
            ComboBox1.Items.Add(Format(dtOpen, "h:mm tt"))
            dtOpen = dtOpen.AddMinutes(15)

        End While

        DurationPanel.Visible = Not _isServiceMode
        ServicePanel.Left = 8
        ServicePanel.Top = 189
        appttypePanel.Visible = AppState.IsPrinting


        ItemAdapter.SelectCommand.CommandText = "SELECT Service_ID, Service_Number, Description, Duration, Cost, Provider, Commission, Comments, IsPackagePart, IsTaxable, PriceLevel, active FROM SalonService order by Description"
        ItemAdapter.Fill(SolvaRex)
        If AppState.IsExpanded Or AppState.IsHidden Then
            SolvaRex.Service.Merge(AppointmentUtilities.BuildServiceSummary().Service)
        End If
        ' Delete only marks the fetched rows; AcceptChanges below then removes them, so neither
        ' this table nor the data copy holds services without a description.
        For Each serviceRow In SolvaRex.Service.Rows
            If serviceRow.Description.Length = 0 Then
                serviceRow.Delete()
            End If
        Next
        SolvaRex.Service.AcceptChanges()
        ' data keeps the cleaned base service list; updateEmployeePricelevel rebuilds
        ' SolvaRex.Service from it before applying one employee's prices. The package labels
        ' below are added to this copy as well.
        data.Service.Merge(SolvaRex.Service)
        FacilityAdapter.Fill(SolvaRex)
        ' A Facility_ID 0 row named "Room 1" is inserted first, so the facility list always has at
        ' least one entry.
        qp = SolvaRex.Facility.NewFacilityRow()
        qp.Facility_ID = 0
        qp.Name = "Room 1"
        SolvaRex.Facility.Rows.InsertAt(qp, 0)
        EmpAdapter.SelectCommand.CommandText = "SELECT Emp_ID, Firstname, LastName FROM Employee WHERE Active = True order by LastName"
        EmpAdapter.Fill(SolvaRex)
        sSQL = "SELECT Client.Client_ID, Client.FullName FROM Client order by firstname"
        ' When AppState.IsPosted is False, the client query comes from resource string 23356
        ' instead of the SQL above.
        If Not AppState.IsPosted Then
            sSQL = ResourceStrings.GetString(23356)

        End If

        ClientAdapter.SelectCommand.CommandText = sSQL

        ClientAdapter.Fill(SolvaRex)

        ' FindStringExact returns -1 for an unknown name, which leaves no selection. A changed
        ' employee selection here runs updateEmployeePricelevel, which rebuilds SolvaRex.Service
        ' from data before the package labels below are added.
        EmployeeComboBox.SelectedIndex = EmployeeComboBox.FindStringExact(_employeeName)
        ServiceComboBox.SelectedIndex = ServiceComboBox.FindStringExact(_serviceName)
        NameComboBox.SelectedIndex = NameComboBox.FindStringExact(_facilityName)
        ' Package rows get a marker in their description and a duration from GetServiceDuration.
        ' The same is done to data, so later price rebuilds, which copy from data, keep the marker
        ' and duration.
        For Each packageRow In SolvaRex.Service.Rows
            If packageRow.IsPackage Then
                packageRow.Description = packageRow.Description & " ** PACKAGE **"
                packageRow.duration = AppointmentUtilities.GetServiceDuration(packageRow.Service_ID)
            End If
        Next
        For Each packageRow In data.Service.Rows
            If packageRow.IsPackage Then
                packageRow.Description = packageRow.Description & " ** PACKAGE **"
                packageRow.duration = AppointmentUtilities.GetServiceDuration(packageRow.Service_ID)
            End If
        Next
        FullNameComboBox.SelectedIndex = FullNameComboBox.FindStringExact(_clientName)
        ' The time slot is taken from C1DateEdit1's time if it is listed, or else from
        ' AppState.Caption, or else the first slot. For example, a time of 10:20 AM matches no
        ' 15-minute entry and falls through. Selecting a slot also sets DateTimePicker1.
        ComboBox1.SelectedIndex = ComboBox1.FindStringExact(Format(C1DateEdit1.Value, "h:mm tt"))
        If ComboBox1.SelectedIndex = -1 Then
            ComboBox1.SelectedIndex = ComboBox1.FindStringExact(AppState.Caption.Trim)
            If ComboBox1.SelectedIndex = -1 Then ComboBox1.SelectedIndex = 0
        End If


        ' dispApptType sets the radio buttons from the stored type; their CheckedChanged handlers
        ' then run GetApptType again.
        If AppState.IsPrinting Then

            Apptstring = _appointment.ApptType
            dispApptType()

        End If
        ' Durations from 15 to 240 in 15-minute steps, 16 items, are left-padded to three
        ' characters (" 15" … "240"). Every later FindStringExact on cboDuration pads its text the
        ' same way so that it matches.
        Dim n As String = ""
        Dim c As Integer = 15

        Do
            n = CStr(c)
            While n.Length < 3
                n = " " & n
            End While

            cboDuration.Items.Add(n)
            c = c + 15
        Loop Until c > 240

        TabButtonServices.SetFontSize(14)

        ' In service mode the duration starts at 30 and the panel opens with the Include column
        ' shown. The Description column is narrowed by the Include width, so the grid's total
        ' width stays the same.
        If _isServiceMode Then

            Me.Text = "Add a Block of Time to your Calendar"
            _appointment.duration = 30
            _appointment.Emp_ID = CInt(EmployeeComboBox.SelectedValue)
            _appointment.CreateDate = Now
            cbWeeks.SelectedIndex = 0
            ServicePanel.Visible = True
            bViewOpen = True
            dtLastView = Now
            DescSearch.TabIndex = 0


            TabButtonServices.Text = "Close Services"
            DescSearch.Focus()
            ServiceC1FlexGrid.Cols("Include").Visible = True
            ServiceC1FlexGrid.Cols("Description").Width = ServiceC1FlexGrid.Cols("Description").Width - ServiceC1FlexGrid.Cols("Include").Width

        Else
            ' In single-service mode buildService fills lblService and the duration from the
            ' preselected service, and the recurrence controls are hidden.
            buildService()
            ServiceC1FlexGrid.Cols("Include").Visible = False

            TabButtonServices.Text = "Service"
            Me.Text = "Assign Service"
            GroupBox1.Visible = False
            cbRecur.Visible = False
            mopix.Visible = False
            slpix.Visible = True

        End If

        bEntry = False

    End Sub

    ''' <summary>
    ''' Rebuilds SolvaRex.Service from the cleaned copy in data, then overlays the given employee's
    ''' prices. This way, prices from a previously chosen employee never remain.
    ''' </summary>
    Private Sub updateEmployeePricelevel(ByVal e_ID As Integer)
        ' The binding position is saved before Clear, because clearing the table resets it; it is
        ' restored by index afterward.
        Dim si As Integer = ServiceBindingSource.Position
        Dim ep As SolvaRexDataSet
        SolvaRex.Service.Clear()
        SolvaRex.Merge(data.Service)
        ' The returned dataset's EmpServicePriceLevel rows give a price, and optionally a
        ' duration, per Service_ID; rows marked Deleted are skipped.
        ep = AppointmentUtilities.ClearZeroServicePrices(e_ID)
        Dim epr As SolvaRexDataSet.EmpServicePriceLevelRow
        For Each epr In ep.EmpServicePriceLevel.Rows
            If epr.RowState <> DataRowState.Deleted Then
                Dim s() As SolvaRexDataSet.ServiceRow = CType(SolvaRex.Service.Select("Service_ID=" & CStr(epr.Service_ID)), SolvaRexDataSet.ServiceRow())
                Dim Service As SolvaRexDataSet.ServiceRow
                For Each Service In s
                    ' Cost is always replaced. Duration is replaced only when it is non-null and
                    ' non-zero; for example, Amount 45 with Duration 0 sets cost 45 and keeps the
                    ' base duration.
                    Service.cost = epr.Amount
                    If Not epr.IsDurationNull() Then
                        If epr.Duration <> 0 Then Service.duration = epr.Duration
                    End If

                Next
            End If
        Next
        If si > -1 Then
            ServiceBindingSource.Position = si
            ' Any exception from scrolling the grid to the restored row is swallowed.
            Try
                ServiceC1FlexGrid.TopRow = ServiceC1FlexGrid.Row
                ServiceC1FlexGrid.Select(ServiceC1FlexGrid.Row, 0)
            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' This returns the service's "IsPackagePart" value, and False when no row has that Service_ID.
    ''' </summary>
    Private Function itemincart(ByVal n As Integer) As Boolean

        Dim s() As SolvaRexDataSet.ServiceRow
        Dim b As Boolean = False
        s = CType(SolvaRex.Service.Select("Service_ID=" & CStr(n)), SolvaRexDataSet.ServiceRow())

        If s.Length > 0 Then
            b = CBool(s(0)("IsPackagePart"))

        End If
        Return b
    End Function


    ''' <summary>
    ''' Handles OK: copies the controls into _appointment, then runs each check in turn. Declining
    ''' any prompt exits with the form still open, except for the duplicate prompt, which cancels
    ''' the dialog.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim n As String, sWarning As String
        Dim sMsg As String
        Dim nID As Integer
        Dim sOverlaps As String

        ' When AppState.IsLoaded is set in service mode, the summary for that date and client is
        ' shown first; Cancel exits before anything is written to _appointment.
        If AppState.IsLoaded And _isServiceMode Then
            sMsg = ScheduleService.BuildAppointmentSummary(CDate(C1DateEdit1.Value), CInt(FullNameComboBox.SelectedValue))
            If sMsg.Length > 0 Then
                If MsgBox(sMsg + vbCrLf + vbCrLf + "Are you sure?", MsgBoxStyle.OkCancel) <> MsgBoxResult.Ok Then Exit Sub

            End If
        End If
        n = ServiceComboBox.Text
        _serviceName = n
        n = EmployeeComboBox.Text
        _employeeName = n
        _appointment.Client_ID = CInt(FullNameComboBox.SelectedValue)
        _appointment.Service_ID = CInt(ServiceComboBox.SelectedValue)
        _appointment.Emp_ID = CInt(EmployeeComboBox.SelectedValue)
        ' The date part comes from C1DateEdit1 and the time from DateTimePicker1, which ComboBox1
        ' drives; the time format is resource string 19998.
        _appointment.ApptDate = CDate(Format(C1DateEdit1.Value, "d") + " " + Format(DateTimePicker1.Value, ResourceStrings.GetString(19998)))

        _appointment.Notes = NotesTextBox.Text
        ' Service mode reads the duration from cboDuration; otherwise it reads DurationTextBox.
        If _isServiceMode Then

            _appointment.duration = CInt(cboDuration.Text)
        Else
            _appointment.duration = CInt(DurationTextBox.Text)
        End If


        _appointment.ApptType = Apptstring

        _appointment.IsPackagePart = itemincart(_appointment.Service_ID)

        _appointment.Facility_ID = CInt(NameComboBox.SelectedValue)
        _appointment.EditDate = Now
        ' Checks every repeat date for employee conflicts. The dates start at ApptDate and step 7
        ' × weeks days, up to and including _recurrenceEnd. For example, a two-week gap with an
        ' end six weeks later checks four dates. Text is kept for the first nine conflicts only.
        If cbRecur.Checked Then
            _isRecurring = True
            _weeksBetween = CInt(cbWeeks.Text)
            _recurrenceEnd = CDate(C1DateEdit2.Value)

            Dim s1 As String = ""
            Dim se As String = ""
            Dim dt As Date = _appointment.ApptDate
            Dim nHits As Integer = 0

            While dt <= _recurrenceEnd

                ' The last argument here is 0, whereas the single-date check below passes
                ' _appointment.uid.
                se = ScheduleService.GetAppointmentConflictText(dt, _appointment.Emp_ID, _appointment.duration, 0)
                If se.Length > 0 Then
                    nHits = nHits + 1
                    If nHits < 10 Then
                        s1 = s1 + se
                    End If

                End If
                dt = dt.AddDays(7 * _weeksBetween)
            End While
            ' Beyond nine conflicts only a count is added; for example, 12 conflicts show nine
            ' texts and "...and 3 more."
            If nHits > 9 Then
                s1 = s1 + vbCrLf & vbCrLf & "...and " & CStr(nHits - 9) & " more."
            End If


            If s1.Length > 0 Then
                If MsgBox("Having problems with these appointments." + vbCrLf + vbCrLf + s1 + vbCrLf + vbCrLf + "Do you want to save this Appointment anyway?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            End If

        End If

        ' A positive count brings up the duplicate prompt; No sets DialogResult to Cancel, which
        ' closes the dialog instead of returning to it.
        nID = ScheduleService.CountExistingAppointments(_appointment)
        If nID > 0 Then
            If MsgBox("This Appointment was Updated - Are you certain that you want to save anyway and Create a duplicate Appointment?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If
        End If


        ' Looks for overlaps in the same facility over the appointment's duration, passing this
        ' appointment's uid.
        sOverlaps = ScheduleService.GetOverlappingAppointmentsMessage(_appointment.ApptDate, _appointment.Facility_ID, _appointment.duration, _appointment.uid)
        If (sOverlaps.Length > 0) Then


            If MsgBox("Appointment Overlaps with the Appointment: " + vbCrLf + NameComboBox.Text + " @ " + vbCrLf + sOverlaps + vbCrLf + vbCrLf + "Do you want to save this Appointment anyway?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub


        End If
        sWarning = ""
        ' Checks employee conflicts for this one date and time, passing the appointment's uid.
        sWarning = ScheduleService.GetAppointmentConflictText(_appointment.ApptDate, _appointment.Emp_ID, _appointment.duration, _appointment.uid)
        If sWarning.Length > 0 Then
            If MsgBox("Having problems with this appointment. (" + sWarning + ")" + vbCrLf + vbCrLf + "Do you want to try this appointment anyway?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        ' When both flags are set and the client's flag field is False, the user is asked about
        ' opt-in. With a phone number, the resource 24574 command runs with the client id
        ' appended. Without one, the client form opens for that client. Either way
        ' AppState.IsOffline becomes True.
        If AppState.IsExpired And AppState.IsStarted Then
            If Not AppointmentUtilities.GetClientBoolField(CInt(FullNameComboBox.SelectedValue)) Then
                If MsgBox("Do You Want to update this client's Opt-in status", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    If AppointmentUtilities.HasClientPhoneNumber(CInt(FullNameComboBox.SelectedValue)) Then
                        DatabaseHelper.TryExecuteCommand(ResourceStrings.GetString(24574) & CStr(CInt(FullNameComboBox.SelectedValue)))
                    Else
                        Button4_Click(Me, New System.EventArgs)
                    End If
                    AppState.IsOffline = True
                End If


            End If

        End If

        ' When AppState.IsExpanded is set, the grouped services are selected in the dataset, and
        ' updateLabelsOfService refreshes the labels, duration and _selectedServices from them.
        If AppState.IsExpanded Then
            AppointmentUtilities.SelectGroupServices(SolvaRex)
            updateLabelsOfService()
        End If
        ' Setting DialogResult closes the modal form and returns OK to the caller, which reads the
        ' public fields.
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' DateTimePicker1 gets C1DateEdit1's date plus the slot text; Button1 takes the
        ' appointment time from it.
        DateTimePicker1.Value = CDate(Format(C1DateEdit1.Value, "d-MMM-yyyy") + " " + ComboBox1.Text)
    End Sub


    ''' <summary>
    ''' Enables Button1 only when a client and an employee are selected and there is a service. In
    ''' service mode that means a non-empty lblService; otherwise a selected ServiceComboBox entry.
    ''' The duration must be a number above zero, and the appointment type must be set when
    ''' AppState.IsPrinting is set.
    ''' </summary>
    Private Sub checkOKtoWrite(Optional ByVal SNew As String = "")

        Dim b As Boolean = False


        b = FullNameComboBox.SelectedIndex >= 0
        b = b And EmployeeComboBox.SelectedIndex >= 0

        If _isServiceMode Then
            b = b And lblService.Text.Trim.Length > 0
        Else
            b = b And ServiceComboBox.SelectedIndex >= 0
        End If


        Dim snd As String
        snd = DurationTextBox.Text.Trim
        ' SNew lets the cboDuration handler test its text before LostFocus copies it into
        ' DurationTextBox. For example, "0" or "abc" disables the button, while "45" keeps it
        ' enabled if the other rules hold.
        If SNew.Length > 0 Then snd = SNew
        If IsNumeric(snd) Then
            b = b And CInt(snd) > 0
        Else
            b = False
        End If

        If AppState.IsPrinting Then
            b = b And Not String.IsNullOrEmpty(Apptstring)
        End If


        Button1.Enabled = b

        If Button1.Enabled Then Button1.Refresh()


    End Sub

    ''' <summary>
    ''' Each employee change re-runs validation and then rebuilds the service prices for that
    ''' employee.
    ''' </summary>
    Private Sub empcombobox_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmployeeComboBox.SelectedIndexChanged
        checkOKtoWrite()
        updateEmployeePricelevel(CInt(EmployeeComboBox.SelectedValue))


    End Sub


    Private Sub fullnamecombobox_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullNameComboBox.SelectedIndexChanged

        checkOKtoWrite()
        ' Client details are shown only when a client is actually selected.
        If FullNameComboBox.SelectedIndex >= 0 Then
            Dim c_id As Integer = CInt(FullNameComboBox.SelectedValue)
            AppointmentUtilities.ShowClientInfo(c_id)
        End If

    End Sub

    ''' <summary>
    ''' Builds lblService as a comma-joined list of the Include-checked services and sums their
    ''' durations. A null duration counts as 30 and is written back into the row. For example, 45 +
    ''' null gives 75, and " 75" is appended to cboDuration if it is not listed.
    ''' </summary>
    Private Sub updateLabelsOfService()
        Dim duration As Integer = 0
        Dim s As SolvaRexDataSet.ServiceRow
        ' EndEdit commits a pending grid check-box edit, so the Include filter below sees it.
        ServiceBindingSource.EndEdit()

        _selectedServices = CType(SolvaRex.Service.Select("Include"), SolvaRexDataSet.ServiceRow())
        ServiceBindingSource.ResumeBinding()

        lblService.Text = ""
        For Each s In _selectedServices

            If lblService.Text.Length = 0 Then
                lblService.Text = s.Description
            Else
                lblService.Text = lblService.Text + "," + s.Description
            End If
            If s.IsdurationNull() Then s.duration = 30

            duration = duration + s.duration
        Next
        Dim nx As Integer = cboDuration.FindStringExact(CStr(duration).PadLeft(3))
        If nx < 0 Then nx = cboDuration.Items.Add(CStr(duration).PadLeft(3))
        cboDuration.SelectedIndex = nx
        checkOKtoWrite()

    End Sub

    ''' <summary>
    ''' Single-service mode: shows the selected service and its duration (30 when null), lists the
    ''' padded duration in cboDuration, and locks cboDuration for package services.
    ''' </summary>
    Private Sub buildService()
        If ServiceComboBox.SelectedValue Is Nothing Then Exit Sub
        Dim s() As SolvaRexDataSet.ServiceRow

        s = CType(SolvaRex.Service.Select("Service_ID=" & ServiceComboBox.SelectedValue), SolvaRexDataSet.ServiceRow())
        If s.Length > 0 Then
            lblService.Text = s(0).Description
            If s(0).IsdurationNull() Then s(0).duration = 30

            ' Outside entry, the text box takes the service's duration; the padded value below
            ' comes from whatever the box then holds.
            If Not bEntry Then DurationTextBox.Text = CStr(s(0).duration)
            Dim n As String = DurationTextBox.Text.Trim

            While n.Length < 3
                n = " " + n
            End While
            Dim nx As Integer = cboDuration.FindStringExact(n)
            If nx < 0 Then nx = cboDuration.Items.Add(n)
            cboDuration.SelectedIndex = nx
            If s(0).IsPackage Then
                cboDuration.Enabled = False
            Else
                cboDuration.Enabled = True
            End If

        End If

    End Sub
    ''' <summary>
    ''' Service mode sums the checked services; otherwise the one selected service is loaded.
    ''' </summary>
    Private Sub service_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceComboBox.SelectedIndexChanged

        If _isServiceMode Then
            updateLabelsOfService()
        Else
            buildService()
        End If
        checkOKtoWrite()

    End Sub


    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1DateEdit1.ValueChanged
        checkOKtoWrite()
        ' Each date change resets the recurrence end to six months after the new date.
        C1DateEdit2.Value = CDate(C1DateEdit1.Value).AddMonths(6)


    End Sub

    ''' <summary>
    ''' Re-validates whenever DurationTextBox's text changes.
    ''' </summary>
    Private Sub NameComboBox_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DurationTextBox.TextChanged

        checkOKtoWrite()
    End Sub


    Private Sub NotesTextBox_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotesTextBox.TextChanged
        checkOKtoWrite()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        'open client form
        Dim cf As New ClientForm

        ' AppState.IsDemo is reset to False first. If it is True after the client form closes,
        ' clients are reloaded, and a positive AppState.Warnings is used as the client id to
        ' select.
        AppState.IsDemo = False
        cf.IsAddingClient = True
        cf.ShowDialog()
        If AppState.IsDemo Then
            SolvaRex.Client.Clear()
            ClientAdapter.Fill(SolvaRex)
            If AppState.Warnings > 0 Then
                Dim c() As SolvaRexDataSet.ClientRow = CType(SolvaRex.Client.Select("Client_ID=" & CStr(AppState.Warnings)), SolvaRexDataSet.ClientRow())
                If c.Length > 0 Then FullNameComboBox.SelectedIndex = FullNameComboBox.FindStringExact(c(0).FullName)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the client form for the selected client, if any; Button1 also calls this when the
    ''' client has no phone number.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        'Open Client Appts

        Dim cf As New ClientForm()
        AppState.IsDemo = False
        If FullNameComboBox.SelectedIndex >= 0 Then cf.SavedClientId = CInt(FullNameComboBox.SelectedValue)

        cf.ShowDialog()
        cf.Dispose()

    End Sub


    Private Sub cbRecur_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbRecur.CheckedChanged

        GroupBox1.Enabled = cbRecur.Checked

    End Sub

    ''' <summary>
    ''' Enter is consumed and moves focus as Tab would.
    ''' </summary>
    Private Sub DescSearch_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Asc(e.KeyChar) = Keys.Enter Then
            e.Handled = True
            ProcessDialogKey(Windows.Forms.Keys.Tab)



        End If

    End Sub


    ''' <summary>
    ''' If several radios are checked, the last test wins; with none checked, Apptstring keeps its
    ''' previous value.
    ''' </summary>
    Private Sub GetApptType()
        If rbPreBook.Checked Then
            Apptstring = ResourceStrings.GetString(24722)
        End If

        If rbRequest.Checked Then
            Apptstring = ResourceStrings.GetString(24730)
        End If

        If rbReferral.Checked Then
            Apptstring = ResourceStrings.GetString(24738)
        End If

        If rbWalkin.Checked Then
            Apptstring = ResourceStrings.GetString(24746)
        End If
        checkOKtoWrite()
    End Sub


    Private Sub dispApptType()

        rbPreBook.Checked = (Apptstring = ResourceStrings.GetString(24722))
        rbRequest.Checked = (Apptstring = ResourceStrings.GetString(24730))
        rbReferral.Checked = (Apptstring = ResourceStrings.GetString(24738))
        rbWalkin.Checked = (Apptstring = ResourceStrings.GetString(24746))

    End Sub
    Private Sub rbNameOfPrebook_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPreBook.CheckedChanged

        GetApptType()

    End Sub

    Private Sub rbNameOfRequest_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRequest.CheckedChanged
        GetApptType()


    End Sub

    Private Sub rbNameOfRefferal_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbReferral.CheckedChanged
        GetApptType()


    End Sub

    Private Sub rbNameOfWalkin_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbWalkin.CheckedChanged
        GetApptType()

    End Sub


    ''' <summary>
    ''' Copies a typed duration into DurationTextBox, which re-runs validation. It then pads the
    ''' value and adds it to the list if missing; for example, typing "50" adds " 50" and selects
    ''' it.
    ''' </summary>
    Private Sub cboDuration_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDuration.LostFocus
        DurationTextBox.Text = cboDuration.Text
        Dim n As String = DurationTextBox.Text.Trim

        While n.Length < 3
            n = " " + n
        End While
        Dim nx As Integer = cboDuration.FindStringExact(n)
        If nx < 0 Then nx = cboDuration.Items.Add(n)
        cboDuration.SelectedIndex = nx
        checkOKtoWrite()

    End Sub


    ''' <summary>
    ''' Passes the combo text so validation sees the new duration before LostFocus copies it.
    ''' </summary>
    Private Sub textBoxDuration_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDuration.SelectedIndexChanged
        checkOKtoWrite(cboDuration.Text)

    End Sub

    Private Sub cboDuration_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDuration.TextChanged

        'Text changed - we will do nothing because we will allow the user to choose
        'all the various features of the text box and not alter it with our code

    End Sub


    Private Sub btnAddNewClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim p As New ClientSelectForm
        ' The chosen client is selected by its id value, not by name text.
        If p.ShowDialog() = Windows.Forms.DialogResult.OK Then
            FullNameComboBox.SelectedValue = p._selectedClientId
        End If
        p.Dispose()
    End Sub

    ''' <summary>
    ''' Toggles the service panel by the button's current text; resetting dtLastView restarts
    ''' Timer1's 20-second auto-close.
    ''' </summary>
    Private Sub TabButtonServices_Clicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabButtonServices.Clicked
        If TabButtonServices.Text = "Service" Then
            TabButtonServices.Text = "Close Services"
            ServicePanel.Visible = True
            bViewOpen = True
            dtLastView = Now
            DescSearch.Focus()
        Else
            TabButtonServices.Text = "Service"
            ServicePanel.Visible = False
            bViewOpen = False
            dtLastView = Now
            DescSearch.Focus()
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If bViewOpen Then
            BtnCloseList.Visible = True

            ' Only the open/close handlers set dtLastView, so the panel closes 20 seconds after it
            ' was opened, whatever is done inside it.
            If (Now - dtLastView).TotalSeconds > 20 Then
                TabButtonServices.Text = "Service"
                ServicePanel.Visible = False
                bViewOpen = False
            End If
        Else
            BtnCloseList.Visible = False
        End If
    End Sub

    Private Sub BtnCloseList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCloseList.Click
        ServicePanel.Visible = False
        bViewOpen = False
        BtnCloseList.Visible = False
    End Sub

    Private Sub BtnCloseList_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ServicePanel.Visible = False
        bViewOpen = False

    End Sub


    Private Sub DescSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SNSearch.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Down Then
            ServiceC1FlexGrid.Focus()
        End If


    End Sub
    ''' <summary>
    ''' Keeps the grid sorted by Service_Number and moves to the first row, in number order, whose
    ''' number contains the typed text. For example, "12" matches both "0123" and "1200" and picks
    ''' "0123". Single quotes are doubled for the filter expression.
    ''' </summary>
    Private Sub SNSearch_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SNSearch.TextChanged
        If ServiceC1FlexGrid.SortColumn Is Nothing Then
            ServiceC1FlexGrid.Sort(SortFlags.Ascending, ServiceC1FlexGrid.Cols("Service_Number").Index)
        End If
        If ServiceC1FlexGrid.SortColumn.Name <> "Service_Number" Then
            ServiceC1FlexGrid.Sort(SortFlags.Ascending, ServiceC1FlexGrid.Cols("Service_Number").Index)


        End If
        Dim s() As SolvaRexDataSet.ServiceRow
        s = CType(SolvaRex.Service.Select("Service_Number Like " + "'%" + SNSearch.Text.Replace("'", "''") + "%'", "Service_Number"), SolvaRexDataSet.ServiceRow())

        If s.Length > 0 Then
            Dim n As Integer = ServiceBindingSource.Find("Service_Number", s(0).Service_Number)
            If n > -1 Then
                ServiceBindingSource.Position = n
                Try
                    ServiceC1FlexGrid.TopRow = ServiceC1FlexGrid.Row
                    ServiceC1FlexGrid.Select(ServiceC1FlexGrid.Row, 0)
                Catch ex As Exception

                End Try


            End If
        End If


    End Sub

    Private Sub DescSearch_KeyDown1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DescSearch.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Down Then
            ServiceC1FlexGrid.Focus()


        End If


    End Sub
    ''' <summary>
    ''' Same search as SNSearch_Change, but on Description: the grid is re-sorted by description and
    ''' the binding moves to the first matching description.
    ''' </summary>
    Private Sub DescSearch_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescSearch.TextChanged
        If ServiceC1FlexGrid.SortColumn Is Nothing Then
            ServiceC1FlexGrid.Sort(SortFlags.Ascending, ServiceC1FlexGrid.Cols("Description").Index)
        End If
        If ServiceC1FlexGrid.SortColumn.Name <> "Description" Then
            ServiceC1FlexGrid.Sort(SortFlags.Ascending, ServiceC1FlexGrid.Cols("Description").Index)

        End If

        Dim s() As SolvaRexDataSet.ServiceRow
        s = CType(SolvaRex.Service.Select("Description Like " + "'%" + DescSearch.Text.Replace("'", "''") + "%'", "Description"), SolvaRexDataSet.ServiceRow())

        If s.Length > 0 Then
            Dim n As Integer = ServiceBindingSource.Find("Description", s(0).Description)
            If n > -1 Then
                ServiceBindingSource.Position = n
                Try
                    ServiceC1FlexGrid.TopRow = ServiceC1FlexGrid.Row
                    ServiceC1FlexGrid.Select(ServiceC1FlexGrid.Row, 0)
                Catch ex As Exception

                End Try

            End If
        End If

    End Sub

    Private Sub ServiceC1FlexGrid_AfterRowColChange(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RangeEventArgs) Handles ServiceC1FlexGrid.AfterRowColChange

    End Sub


    Private Sub ServiceC1FlexGrid_CellChecked(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles ServiceC1FlexGrid.CellChecked
        If e.Col = ServiceC1FlexGrid.Cols("Include").Index Then
            updateLabelsOfService()

        End If

    End Sub


    Private Sub ServiceC1FlexGrid_CellChanged(ByVal sender As System.Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles ServiceC1FlexGrid.CellChanged
        If e.Col = ServiceC1FlexGrid.Cols("Include").Index Then
            updateLabelsOfService()
        End If
    End Sub

    ''' <summary>
    ''' Row 0 is the header. The column 1 value is looked up under the field named by resource
    ''' 24844, and is then set as ServiceComboBox's value, which runs service_Changed.
    ''' </summary>
    Private Sub ServiceC1FlexGrid_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ServiceC1FlexGrid.DoubleClick
        If ServiceC1FlexGrid.Row > 0 Then
            ServicePanel.Visible = False
            bViewOpen = False
            Dim i As Integer = ServiceBindingSource.Find(ResourceStrings.GetString(24844), ServiceC1FlexGrid.GetData(ServiceC1FlexGrid.Row, 1))
            If i > -1 Then
                ServiceBindingSource.Position = i
                ServiceComboBox.SelectedValue = ServiceC1FlexGrid.GetData(ServiceC1FlexGrid.Row, 1)
            End If

        End If

    End Sub

    ''' <summary>
    ''' In service mode, Enter toggles the check box in column 5 of the selected row. Enter is
    ''' consumed in either mode.
    ''' </summary>
    Private Sub ServiceC1FlexGrid_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ServiceC1FlexGrid.KeyDown
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            If _isServiceMode Then

                If ServiceC1FlexGrid.GetCellCheck(ServiceC1FlexGrid.Selection.r1, 5) = CheckEnum.Checked Then
                    ServiceC1FlexGrid.SetCellCheck(ServiceC1FlexGrid.Selection.r1, 5, CheckEnum.Unchecked)
                Else
                    ServiceC1FlexGrid.SetCellCheck(ServiceC1FlexGrid.Selection.r1, 5, CheckEnum.Checked)
                End If


            End If
            e.Handled = True
        End If


    End Sub

    ''' <summary>
    ''' Re-summing on each show or hide keeps lblService and the duration in step with the checks.
    ''' </summary>
    Private Sub ServicePanel_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ServicePanel.VisibleChanged
        If _isServiceMode Then
            updateLabelsOfService()
        End If

    End Sub

    Private Sub ServiceC1FlexGrid_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ServiceC1FlexGrid.MouseClick
        If Not _isServiceMode Then Exit Sub
        ' A click below the header toggles column 5 of the selected row, except when column 5
        ' itself is selected; that case is left to the grid.
        If e.Y > ServiceC1FlexGrid.Top + ServiceC1FlexGrid.Rows(0).Top Then
            If ServiceC1FlexGrid.Selection.c1 = 5 Then

            ElseIf ServiceC1FlexGrid.GetCellCheck(ServiceC1FlexGrid.Selection.r1, 5) = CheckEnum.Checked Then
                ServiceC1FlexGrid.SetCellCheck(ServiceC1FlexGrid.Selection.r1, 5, CheckEnum.Unchecked)
            Else
                ServiceC1FlexGrid.SetCellCheck(ServiceC1FlexGrid.Selection.r1, 5, CheckEnum.Checked)

            End If


        End If
    End Sub

    Private Sub TabButtonServices_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabButtonServices.Load

    End Sub

    ''' <summary>
    ''' slpix opens the service panel and mopix closes it; each click shows the other picture, so
    ''' only one is visible at a time.
    ''' </summary>
    Private Sub mopix_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles slpix.Click, mopix.Click
        If sender Is slpix Then
            TabButtonServices.Text = "Close Services"
            ServicePanel.Visible = True
            bViewOpen = True
            dtLastView = Now
            slpix.Visible = False
            mopix.Visible = True
            DescSearch.Focus()
        Else
            TabButtonServices.Text = "Service"
            ServicePanel.Visible = False
            bViewOpen = False
            dtLastView = Now
            slpix.Visible = True
            mopix.Visible = False
            DescSearch.Focus()

        End If
    End Sub
End Class
End Namespace
