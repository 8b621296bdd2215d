' Shows every employee as a calendar resource (column), with their stored schedule entries and
' their weekly off-hours as appointments. EmpGrid_Load fills the Employee table, creates one
' resource per row, records that resource's index in RefIndex and builds the clEmp check list.
' LoadCalendarAppointments then refills the schedule tables, generates grey "Off" blocks from each
' weekly work schedule and adds every SchType 0 row. An appointment's Tag carries its EmpSchedule
' uid, while generated blocks carry -1 or 0, which cal_MouseDown uses to refuse dragging them.
' Every save through EmpScheduleAdapter.Update ORs its row count into lwas, and on closing that
' flag decides whether the "EmployeeSchedule" update counter is incremented.
Imports Localization
Imports SolvaRex

Namespace EmployeeScheduling
Partial Public Class EmployeeScheduleForm
    ''' <summary>
    ''' Read only in EmpGrid_Load, so it must be set before the form loads. Zero means no particular
    ''' employee, and then every active employee starts checked.
    ''' </summary>
    Public _selectedEmployeeId As Integer = 0
    ''' <summary>
    ''' When True, every active employee starts visible and ComboBox1 starts at index 0 instead of
    ''' index 6.
    ''' </summary>
    Public _showAllEmployees As Boolean = False
    Dim lwas As Boolean = False 'set when the user saved schedule changes
    ''' <summary>
    ''' When True, cal_Deleting skips the Yes/No prompt and lets the calendar delete without asking.
    ''' </summary>
    Public _suppressDeleteConfirm As Boolean = False
    ''' <summary>
    ''' Maps an Emp_ID to the calendar resource index stored in RefIndex by EmpGrid_Load. An unknown
    ''' id yields 0, the first resource, whereas empindexb yields -1.
    ''' </summary>
    Private Function empindex(ByVal nid As Integer) As Integer
        Dim r() As SolvaRexDataSet.EmployeeRow
        Dim retval As Integer = 0
        r = SolvaRex.Employee.Select("emp_id=" & nid)
        If r.Length > 0 Then
            retval = r(0).RefIndex
        End If
        Return retval
    End Function
    ''' <summary>
    ''' Builds weekly "Off" blocks for each employee from their EmpWorkSchedule rows, one row per
    ''' weekday in DOW. Each row repeats for a year starting two weeks back. A DayOff row blocks the
    ''' whole working day. Any other row blocks from the day start to StartMin and from EndMin to
    ''' the day end.
    ''' </summary>
    Private Sub CreateTimeoffAppointments()
        Dim nEmpIndex As Integer = 0
        Dim nDate As Date
        Dim dt As Date = [Date].Today.AddDays(-14)
        Dim d As Date
        Dim dend As Date

        Dim a As ComponentGo.Calendars.Appointment

        For Each erow As SolvaRexDataSet.EmployeeRow In SolvaRex.Employee.Rows
            ' The resource index is resolved once per employee and reused for every block of every
            ' weekday row.
            nEmpIndex = empindex(erow.Emp_ID)
            For Each t As SolvaRexDataSet.EmpWorkScheduleRow In DirectCast(SolvaRex.EmpWorkSchedule.Select("Emp_ID=" & erow.Emp_ID), SolvaRexDataSet.EmpWorkScheduleRow())
                ' Full days off get Tag -1 and partial blocks get Tag 0. Neither matches a
                ' schedule uid lookup, and both count as Tag <= 0 in cal_MouseDown.
                If t.DayOff Then
                    d = dt
                    ' d steps by 7 from dt while d < dt+365, so d takes dt+7k for k = 0..52. That
                    ' gives 53 weekly blocks per row, each placed on the DOW weekday found by
                    ' NextDayOfWeek.
                    Do While d < dt.AddDays(365)
                        a = New ComponentGo.Calendars.Appointment

                        ' The date is written in the current culture's short form and then
                        ' reparsed by CDate with a space and the time text appended. A full day
                        ' off runs from the Caption time to the
                        ' LastMessage time, the same values used for the work hours in
                        ' EmpGrid_Load.
                        nDate = CDate(Format(Utilities.AppointmentUtilities.NextDayOfWeek(d, t.DOW), "d") & " " & Session.AppState.Caption)
                        dend = CDate(Format(Utilities.AppointmentUtilities.NextDayOfWeek(d, t.DOW), "d") & " " & Session.AppState.LastMessage)
                        a.Start = nDate
                        a.Text = "Off"
                        a.Duration = dend.Subtract(nDate)
                        a.BusyColor = Color.Black
                        a.BackColor = Color.LightGray
                        a.ResourceIndex = nEmpIndex
                        a.Tag = -1
                        cal.Appointments.Add(a)
                        d = d.AddDays(7)
                    Loop
                Else
                    ' A null or empty StartMin means the employee starts at the day start, so no
                    ' morning block is made.
                    If Not t.IsStartMinNull() Then 'start min 
                        If t.StartMin.Length > 0 Then
                            d = dt
                            Do While d < dt.AddDays(365)
                                nDate = CDate(Format(Utilities.AppointmentUtilities.NextDayOfWeek(d, t.DOW), "d") & " " & Session.AppState.Caption)
                                ' Example: if Caption parses as 8:00 AM and StartMin is "10:00
                                ' AM", the block runs 8:00 to 10:00 with a two-hour Duration.
                                dend = CDate(Format(Utilities.AppointmentUtilities.NextDayOfWeek(d, t.DOW), "d") & " " & t.StartMin)
                                ' Skips the block when the start time is at or before the day
                                ' start, which would give a zero or negative duration.
                                If dend > nDate Then
                                    a = New ComponentGo.Calendars.Appointment
                                    a.Text = "Off"
                                    a.Start = nDate
                                    a.Duration = dend.Subtract(nDate)
                                    a.BusyColor = Color.Black
                                    a.BackColor = Color.LightGray
                                    a.ResourceIndex = nEmpIndex
                                    a.Tag = 0
                                    cal.Appointments.Add(a)
                                End If
                                d = d.AddDays(7)
                            Loop
                        End If
                    End If
                    ' This is the evening counterpart: from the employee's EndMin up to the
                    ' LastMessage day end.
                    If Not t.IsEndMinNull() Then 'end min
                        If t.EndMin.Length > 0 Then
                            d = dt
                            Do While d < dt.AddDays(365)
                                nDate = CDate(Format(Utilities.AppointmentUtilities.NextDayOfWeek(d, t.DOW), "d") & " " & t.EndMin)
                                dend = CDate(Format(Utilities.AppointmentUtilities.NextDayOfWeek(d, t.DOW), "d") & " " & Session.AppState.LastMessage)
                                ' If EndMin is at or after the day end, no evening block is added.
                                If dend > nDate Then
                                    a = New ComponentGo.Calendars.Appointment
                                    a.Text = "Off"
                                    a.Start = nDate
                                    a.Duration = dend.Subtract(nDate)
                                    a.BusyColor = Color.Black
                                    a.BackColor = Color.LightGray
                                    a.ResourceIndex = nEmpIndex
                                    a.Tag = 0
                                    cal.Appointments.Add(a)
                                End If
                                d = d.AddDays(7)
                            Loop
                        End If
                    End If
                End If
            Next
        Next
    End Sub
    ''' <summary>
    ''' Rebuilds every appointment from the database. The calendar and both schedule tables are
    ''' cleared before filling, so only what the database now returns is shown. It relies on
    ''' RefIndex having been set by EmpGrid_Load.
    ''' </summary>
    Private Sub LoadCalendarAppointments()
        Dim a As ComponentGo.Calendars.Appointment
        Dim esrow As SolvaRexDataSet.EmpScheduleRow
        Dim r() As SolvaRexDataSet.EmployeeRow
        cal.Appointments.Clear()

        SolvaRex.EmpSchedule.Clear()
        SolvaRex.EmpWorkSchedule.Clear()
        EmpScheduleAdapter.Fill(SolvaRex)
        EmpWorkschedAdapter.Fill(SolvaRex)
        ' Must follow the EmpWorkSchedule fill, because the off blocks are generated from that
        ' table.
        CreateTimeoffAppointments()

        For Each esrow In SolvaRex.EmpSchedule.Rows

            ' A null SchType is written back as 0 on the row itself. This marks the row modified,
            ' so a later adapter Update writes that value.
            If esrow.IsSchTypeNull Then esrow.SchType = 0

            ' Only type 0 rows become appointments; rows of any other type stay in the table but
            ' are not drawn.
            If esrow.SchType = 0 Then
                a = New ComponentGo.Calendars.Appointment
                r = SolvaRex.Employee.Select("Emp_ID=" & esrow.Emp_ID)
                ' A schedule row whose employee is not in the Employee table falls back to
                ' resource index 1.
                If r.Length = 0 Then
                    a.ResourceIndex = 1
                Else
                    a.ResourceIndex = r(0).RefIndex
                End If

                a.Text = esrow.Notes
                a.ToolTip = a.Text
                a.Start = esrow.ApptDate
                ' Adding duration minutes to ApptDate and subtracting ApptDate again yields a
                ' TimeSpan of exactly duration minutes; for example, 30 gives 00:30.
                a.Duration = esrow.ApptDate.AddMinutes(esrow.duration).Subtract(esrow.ApptDate)
                ' The uid in Tag is the only link back to the row; edit, delete and move handlers
                ' all select the row by "uid=" & Tag.
                a.Tag = esrow.uid
                a.BusyColor = Color.Black
                a.BackColor = Color.DarkGray
                cal.Appointments.Add(a)
                ' DarkGray is 169/255 ≈ 0.66 bright, above 0.5, so these entries get black text.
                ' The branch only matters if BackColor changes.
                Select Case a.BackColor.GetBrightness
                    Case Is <= 0.5
                        a.ForeColor = Color.White
                    Case Else
                        a.ForeColor = Color.Black
                End Select

            End If

        Next
    End Sub
    Private Sub EmpGrid_FormClosing(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        ' The counter is bumped only when at least one adapter Update in this session reported
        ' written rows.
        If lwas Then Utilities.AppointmentUtilities.IncrementUpdateCounter("EmployeeSchedule")
    End Sub
    ''' <summary>
    ''' Denies the form when screen access fails. Otherwise it derives the calendar's first hour and
    ''' work hours from the Caption and LastMessage times, using two resource format strings for the
    ''' hour and minute parts. It then loads employees and appointments and sets the column
    ''' multiplier.
    ''' </summary>
    Private Sub EmpGrid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim er As SolvaRexDataSet.EmployeeRow
        Dim lvi As ListViewItem
        Dim rsc As ComponentGo.Calendars.Resource
        If Not Utilities.AppointmentUtilities.CheckScreenAccess(Me.Name, Nothing) Then
            Me.Close()
            Exit Sub
        End If
        cal.FirstHour = New TimeSpan(CInt(Format(CDate(Session.AppState.Caption), ResourceStrings.aced(331964))), CInt(Format(CDate(Session.AppState.Caption), ResourceStrings.aced(331972))), 0)
        cal.WorkHourBegin = New TimeSpan(CInt(Format(CDate(Session.AppState.Caption), ResourceStrings.aced(331964))), CInt(Format(CDate(Session.AppState.Caption), ResourceStrings.aced(331972))), 0)
        cal.WorkHourEnd = New TimeSpan(CInt(Format(CDate(Session.AppState.LastMessage), ResourceStrings.aced(331964))), CInt(Format(CDate(Session.AppState.LastMessage), ResourceStrings.aced(331972))), 0)
        ' Active employees sort before inactive ones and then by name. Resource indexes, and so
        ' RefIndex and the clEmp item positions, follow this order.
        EmpAdapter.SelectCommand.CommandText = "Select * from Employee order by inactive, name"
        EmpAdapter.Fill(SolvaRex)
        clEmp.Items.Clear()
        For Each er In SolvaRex.Employee.Rows
            rsc = New ComponentGo.Calendars.Resource
            ' A null name is replaced with "" on the row so the text assignments below never see a
            ' null.
            If er.IsNameNull() Then er.Name = ""
            rsc.Text = er.Name
            rsc.Tag = er.Emp_ID
            rsc.ImageIndex = 1
            cal.Resources.Add(rsc)
            ' RefIndex ties a row to its calendar column. empindex, empindexb and the RefIndex
            ' selects all depend on it, and it stays valid only while resources and rows keep this
            ' order.
            er.RefIndex = rsc.Index
            lvi = New ListViewItem
            lvi.Text = er.Name
            ' A column is shown when the employee matches _selectedEmployeeId, or no id was given,
            ' or all are requested, and in every case only if the employee is active.
            If (er.Emp_ID = _selectedEmployeeId Or _selectedEmployeeId = 0 Or _showAllEmployees) And (Not er.Inactive) Then
                lvi.Checked = True
                lvi.ImageIndex = 2
            Else
                ' Unchecked employees keep a hidden resource, so indexes stay aligned with clEmp
                ' and can be shown later from ItemCheck.
                rsc.Visible = False
                lvi.ImageIndex = 5
                rsc.ImageIndex = 5
                If er.Inactive Then
                    rsc.Text = rsc.Text & " (Inactive)"
                    lvi.Text = er.Name & " (Inactive)"
                    lvi.ImageIndex = 6
                    rsc.ImageIndex = 6
                End If
            End If
            clEmp.Items.Add(lvi)
        Next
        ' With exactly one employee, that column is forced visible even if inactive, so the
        ' calendar is never empty.
        If cal.Resources.Count = 1 Then cal.Resources(0).Visible = True
        ' Appointments load only after every RefIndex is set, because their resource indexes are
        ' read from it.
        LoadCalendarAppointments()
        ' Setting SelectedIndex raises SelectedIndexChanged, which sets VisibleColumns from the
        ' chosen entry and the visible column count.
        If _showAllEmployees Then
            ComboBox1.SelectedIndex = 0
        Else
            ComboBox1.SelectedIndex = 6
        End If
    End Sub
    ''' <summary>
    ''' Hides the employee panel only when focus has left every control on it; called from the
    ''' LostFocus handlers.
    ''' </summary>
    Private Sub checkpanel()
        If Not Button1.Focused And Not Button6.Focused And Not Button7.Focused And Not clEmp.Focused Then
            EmpPanel.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Wired to Button2.Click despite its name; it opens the employee panel.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        EmpPanel.Visible = True
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim lvi As ListViewItem
        For Each lvi In clEmp.Items
            lvi.Checked = True
        Next
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim lvi As ListViewItem
        For Each lvi In clEmp.Items
            lvi.Checked = False
        Next
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        EmpPanel.Visible = False
    End Sub
    Private Sub clEmp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles clEmp.LostFocus
        checkpanel()
    End Sub
    Private Sub Button6_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.LostFocus
        checkpanel()
    End Sub
    Private Sub Button7_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.LostFocus
        checkpanel()
    End Sub

    ''' <summary>
    ''' Keeps at least one column visible. Visible resources are counted before the change, and
    ''' unchecking the last one reverts NewValue to CurrentValue. Example: with two visible,
    ''' unchecking one hides it; unchecking the remaining one (count 1) is refused.
    ''' </summary>
    Private Sub clEmp_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles clEmp.ItemCheck
        Dim ncnt As Integer
        ncnt = 0
        If e.NewValue = CheckState.Unchecked Then
            For Each r As ComponentGo.Calendars.Resource In cal.Resources
                If r.Visible Then ncnt += 1
            Next
            If ncnt > 1 Then
                ' The list item index is used as the resource index, which holds because
                ' EmpGrid_Load adds both in the same loop.
                cal.Resources.Item(e.Index).Visible = e.NewValue
            Else
                e.NewValue = e.CurrentValue
            End If
        Else
            cal.Resources.Item(e.Index).Visible = e.NewValue
        End If

        ' Recomputes the column count with the new visibility, using the same formula as
        ' ComboBox1_SelectedIndexChanged.
        If ComboBox1.Text.Length > 0 Then
            cal.VisibleColumns = CInt(CDbl(ComboBox1.Text) * numvis())
        End If
    End Sub

    ''' <summary>
    ''' Counts visible resources with a floor of 1, so the column multiplier never produces zero
    ''' columns.
    ''' </summary>
    Private Function numvis() As Integer
        Dim r As ComponentGo.Calendars.Resource
        Dim retval As Integer = 0

        For Each r In cal.Resources
            If r.Visible Then retval += 1
        Next
        If retval = 0 Then retval = 1
        Return retval
    End Function
    ''' <summary>
    ''' An index of -1 (no employee found) leaves the appointment's current ResourceIndex untouched.
    ''' </summary>
    Public Sub CopyScheduleToAppointment(ByVal drEmployee As SolvaRexDataSet.EmpScheduleRow, ByVal newAppt As ComponentGo.Calendars.Appointment, Optional ByVal nEmpIndex As Integer = -1)
        newAppt.Text = drEmployee.Notes
        newAppt.Start = drEmployee.ApptDate
        ' Start and Duration come straight from the row, so the block spans duration minutes from
        ' ApptDate.
        newAppt.Duration = drEmployee.ApptDate.AddMinutes(drEmployee.duration).Subtract(drEmployee.ApptDate)
        If nEmpIndex >= 0 Then newAppt.ResourceIndex = nEmpIndex
        newAppt.BackColor = Color.DarkGray
        newAppt.BusyColor = Color.Black
        ' Tag receives the row's uid, which later edits and deletes use to find the row again.
        newAppt.Tag = drEmployee.uid
        Select Case newAppt.BackColor.GetBrightness
            Case Is <= 0.5
                newAppt.ForeColor = Color.White
            Case Else
                newAppt.ForeColor = Color.Black
        End Select
    End Sub

    ''' <summary>
    ''' Writes a moved or resized appointment back to its row. The employee comes from the first
    ''' Employee row whose RefIndex equals the appointment's resource index, and the length is
    ''' rounded to whole minutes by CInt. Notes are not written back here.
    ''' </summary>
    Public Sub CopyAppointmentToSchedule(ByVal newAppt As ComponentGo.Calendars.Appointment, ByVal drEmployee As SolvaRexDataSet.EmpScheduleRow)
        Dim r() As SolvaRexDataSet.EmployeeRow
        r = CType(SolvaRex.Employee.Select("Refindex=" & newAppt.ResourceIndex), SolvaRexDataSet.EmployeeRow())
        drEmployee.Emp_ID = r(0).Emp_ID
        drEmployee.ApptDate = newAppt.Start
        drEmployee.duration = CInt(newAppt.End.Subtract(newAppt.Start).TotalMinutes)
        Select Case newAppt.BackColor.GetBrightness
            Case Is <= 0.5
                newAppt.ForeColor = Color.White
            Case Else
                newAppt.ForeColor = Color.Black
        End Select
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Formatting with "d" and reparsing drops the time part, so the view starts at midnight
        ' today.
        cal.FirstDate = CDate(Format(Today, "d"))
        Me.DateTimePicker1.Value = Today
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' ComboBox1.Text is parsed as a number and multiplied by the visible column count; for
        ' example, "2" with 3 visible employees gives 6 columns.
        cal.VisibleColumns = CInt(CDbl(ComboBox1.Text) * numvis())
    End Sub


    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker1.ValueChanged
        ' Like Button4_Click, only the date part of the picker is kept.
        cal.FirstDate = CDate(Format(DateTimePicker1.Value, "d"))
    End Sub
#Region " Defaul Control Arguments "
    ''' <summary>
    ''' Returns the employee's name, or "" when no row has that Emp_ID.
    ''' </summary>
    Private Function GetEmpName(ByVal nID As Integer) As String
        Dim r() As SolvaRexDataSet.EmployeeRow
        Dim retval As String = ""
        r = CType(SolvaRex.Employee.Select("Emp_Id=" & nID), SolvaRexDataSet.EmployeeRow())
        If r.Length > 0 Then retval = r(0).Name
        Return retval
    End Function
    ''' <summary>
    ''' Despite its name, this returns the Name of the employee on resource n, or "" when none
    ''' matches.
    ''' </summary>
    Private Function GetEmpIdFromResource(ByVal n As Integer) As String
        Dim r() As SolvaRexDataSet.EmployeeRow
        Dim retval As String = ""
        r = CType(SolvaRex.Employee.Select("RefIndex=" & n), SolvaRexDataSet.EmployeeRow())
        If r.Length > 0 Then retval = r(0).Name
        Return retval
    End Function
    ''' <summary>
    ''' Returns the Emp_ID as a String, or "" when no employee has that RefIndex.
    ''' </summary>
    Private Function GetIDFromResource(ByVal n As Integer) As String
        Dim r() As SolvaRexDataSet.EmployeeRow
        Dim retval As String = ""
        r = CType(SolvaRex.Employee.Select("RefIndex=" & n), SolvaRexDataSet.EmployeeRow())
        If r.Length > 0 Then retval = r(0).Emp_ID
        Return retval
    End Function
    ''' <summary>
    ''' Like empindex, but an unknown id yields -1, which CopyScheduleToAppointment reads as "leave
    ''' ResourceIndex unchanged".
    ''' </summary>
    Private Function empindexb(ByVal nid As Integer) As Integer
        Dim r() As SolvaRexDataSet.EmployeeRow
        Dim retval As Integer = -1
        r = SolvaRex.Employee.Select("emp_id=" & nid)
        If r.Length > 0 Then
            retval = r(0).RefIndex
        End If
        Return retval
    End Function
    ''' <summary>
    ''' Opens the appointment dialog for a new row, prefilled from the calendar selection. On OK it
    ''' saves the row and adds its appointment, then saves and adds each weekly recurrence.
    ''' </summary>
    Public Sub ShowNewAppointmentDialog()
        Dim ec As Scheduling2.AppointmentForm
        Dim dr As SolvaRexDataSet.EmpWorkScheduleRow
        Dim drw() As SolvaRexDataSet.EmpWorkScheduleRow
        Dim nr As Integer
        ec = New Scheduling2.AppointmentForm
        ec.Record = SolvaRex.EmpSchedule.NewEmpScheduleRow()
        ' With no selected cell, the default is 9:00 AM on the first displayed date.
        If cal.SelectedDateBegin.Date = Date.MinValue Then
            ec.ApptDateDateTimePicker.Value = CDate(Format(cal.FirstDate, "d") & " 9:00 AM")
        Else
            ec.ApptDateDateTimePicker.Value = cal.SelectedDateBegin
        End If

        ec.Record.duration = 30
        Dim na As New ComponentGo.Calendars.Appointment
        ec.tbEmployee.Text = GetEmpIdFromResource(cal.SelectedResource)
        ec.CurrentAppointment = na
        ec.Record.Emp_ID = GetIDFromResource(cal.SelectedResource)
        ' Prefills the dialog with the employee's StartMin/EndMin for that weekday; DayOfWeek is
        ' compared against DOW as its numeric value.
        drw = CType(SolvaRex.EmpWorkSchedule.Select("Emp_ID=" & ec.Record.Emp_ID & " AND DOW=" & ec.ApptDateDateTimePicker.Value.DayOfWeek), SolvaRexDataSet.EmpWorkScheduleRow())
        If drw.Length > 0 Then
            dr = drw(0)
            ec.StartTimeText = dr.StartMin
            ec.EndTimeText = dr.EndMin
        End If
        If ec.ShowDialog() = Windows.Forms.DialogResult.OK Then
            nr = 0
            SolvaRex.EmpSchedule.AddEmpScheduleRow(ec.Record)
            Me.EmpScheduleBindingSource.EndEdit()
            nr = Me.EmpScheduleAdapter.Update(Me.SolvaRex.EmpSchedule)
            lwas = lwas Or nr > 0
            ' When the table holds only this new row, it is refilled and Record is rebound to the
            ' reloaded row, so the appointment gets the row as stored.
            If SolvaRex.EmpSchedule.Rows.Count = 1 Then
                SolvaRex.EmpSchedule.Clear()
                EmpScheduleAdapter.Fill(SolvaRex)
                ec.Record = CType(SolvaRex.EmpSchedule.Rows(0), SolvaRexDataSet.EmpScheduleRow)
            End If
            Me.EmpScheduleBindingSource.ResumeBinding()
            CopyScheduleToAppointment(ec.Record, na, empindexb(ec.Record.Emp_ID))
            cal.Appointments.Add(na)
            ' Each copy lies RecurWeeks weeks after the previous one, up to and including
            ' RecurUntil. For example, with start S and RecurWeeks 2, rows fall on S+14, S+28 and
            ' so on; each is saved and drawn before the next is built.
            If ec.IsRecurring Then
                Dim nrow As SolvaRexDataSet.EmpScheduleRow
                Dim d As Date = na.Start
                d = d.AddDays(7 * ec.RecurWeeks)
                Do While d <= ec.RecurUntil
                    nrow = SolvaRex.EmpSchedule.NewEmpScheduleRow()
                    nrow.Emp_ID = ec.Record.Emp_ID
                    nrow.duration = ec.Record.duration
                    nrow.ApptDate = d
                    nrow.Notes = ec.Record.Notes
                    ' SchType 0 keeps the copies visible when LoadCalendarAppointments reloads.
                    nrow.SchType = 0
                    SolvaRex.EmpSchedule.AddEmpScheduleRow(nrow)
                    Me.EmpScheduleBindingSource.EndEdit()
                    nr = Me.EmpScheduleAdapter.Update(Me.SolvaRex.EmpSchedule)
                    lwas = lwas Or nr > 0
                    Me.EmpScheduleBindingSource.ResumeBinding()
                    na = New ComponentGo.Calendars.Appointment
                    CopyScheduleToAppointment(nrow, na, empindexb(nrow.Emp_ID))
                    cal.Appointments.Add(na)
                    d = d.AddDays(7 * ec.RecurWeeks)

                Loop
            End If

        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ShowNewAppointmentDialog()
    End Sub
    ''' <summary>
    ''' Edits the first selected appointment only. The row is found through the appointment's Tag,
    ''' and the entry keeps the row's employee, as a double click on it does.
    ''' </summary>
    Private Sub EditEmployeeAppointment()
        Dim a As ComponentGo.Calendars.Appointment
        Dim sel As ComponentGo.Calendars.Appointment = Nothing
        Dim dr As SolvaRexDataSet.EmpScheduleRow
        Dim drw() As SolvaRexDataSet.EmpScheduleRow
        Dim nr As Integer
        ' Only the first selected appointment in collection order is edited.
        For Each a In cal.Appointments
            If a.Selected Then
                sel = a
                Exit For
            End If
        Next
        If sel Is Nothing Then Exit Sub
        Dim oc As New Scheduling2.AppointmentForm
        nr = 0
        ' Appointments whose Tag matches no uid, such as generated Off blocks, find no row and the
        ' method ends without a dialog.
        drw = CType(SolvaRex.EmpSchedule.Select("uid=" & sel.Tag), SolvaRexDataSet.EmpScheduleRow())
        If drw.Length > 0 Then
            dr = drw(0)
            ' Forces type 0 on the row so the edited entry remains visible on reload; this also
            ' counts as a pending change.
            dr.SchType = 0
            oc.Record = dr
            oc.tbEmployee.Text = GetEmpName(dr.Emp_ID)
            oc.Record.Emp_ID = dr.Emp_ID
            oc.ApptDateDateTimePicker.Value = dr.ApptDate
            oc.NotesComboBox.Text = dr.Notes
            oc.DurationTextBox.Text = dr.duration
            ' Recurrence is turned off because editing changes this single row only.
            oc.ShowRecurrence = False
            oc.cbRecur.Enabled = False
            Dim dw() As SolvaRexDataSet.EmpWorkScheduleRow = CType(SolvaRex.EmpWorkSchedule.Select("Emp_ID=" & oc.Record.Emp_ID & " AND DOW=" & oc.ApptDateDateTimePicker.Value.DayOfWeek), SolvaRexDataSet.EmpWorkScheduleRow())
            If dw.Length > 0 Then
                oc.StartTimeText = dw(0).StartMin
                oc.EndTimeText = dw(0).EndMin
            End If

            If oc.ShowDialog = Windows.Forms.DialogResult.OK Then
                CopyScheduleToAppointment(oc.Record, sel, empindexb(oc.Record.Emp_ID))
                ' GetChanges returns Nothing when the table has no pending changes, so both checks
                ' are needed before Update is called.
                If Not SolvaRex.EmpSchedule.GetChanges Is Nothing Then
                    If SolvaRex.EmpSchedule.GetChanges.Rows.Count > 0 Then
                        Me.EmpScheduleBindingSource.EndEdit()
                        nr = Me.EmpScheduleAdapter.Update(Me.SolvaRex.EmpSchedule)
                        lwas = lwas Or nr > 0
                        Me.EmpScheduleBindingSource.ResumeBinding()
                    End If
                End If

            End If
        End If
    End Sub


    ''' <summary>
    ''' Enables btnEdit exactly when some appointment is selected.
    ''' </summary>
    Private Sub selectcount()
        Dim a As ComponentGo.Calendars.Appointment
        Dim n As Boolean = False
        For Each a In cal.Appointments
            If a.Selected Then
                n = True
                Exit For
            End If
        Next
        btnEdit.Enabled = n
    End Sub
#End Region

#Region " Calendar Editor Events "
    Private Sub EditEmployeeAppointmentClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        EditEmployeeAppointment()
    End Sub
    ''' <summary>
    ''' Pushes calendar-side changes to the database. Deletes remove the row found by uid. Other
    ''' actions except adds copy position and length back through CopyAppointmentToSchedule. Every
    ''' non-None action then ends with an adapter Update.
    ''' </summary>
    Private Sub cal_Appointmentchannges(ByVal sender As Object, _
        ByVal e As ComponentGo.Calendars.AppointmentEventArgs) Handles cal.AppointmentChanged
        Dim ap As ComponentGo.Calendars.Appointment = e.Appointment

        If e.ProposalDbAction = ComponentGo.Calendars.ProposalDbAction.None Then Exit Sub

        Dim nc As Integer

        If e.ProposalDbAction = ComponentGo.Calendars.ProposalDbAction.ReqDel Then
            Dim s() As SolvaRexDataSet.EmpScheduleRow = CType(SolvaRex.EmpSchedule.Select("uid=" & ap.Tag), SolvaRexDataSet.EmpScheduleRow())
            ' Delete only marks the row; the Update below sends the deletion, and selectcount
            ' refreshes btnEdit afterwards.
            If s.Length > 0 Then s(0).Delete()
            selectcount()
        Else
            If e.ProposalDbAction <> ComponentGo.Calendars.ProposalDbAction.ReqAdd Then
                Dim s() As SolvaRexDataSet.EmpScheduleRow = CType(SolvaRex.EmpSchedule.Select("uid=" & ap.Tag), SolvaRexDataSet.EmpScheduleRow())
                ' Takes the first row matched by the appointment's uid Tag.
                CopyAppointmentToSchedule(ap, s(0))
            End If
        End If
        EmpScheduleBindingSource.EndEdit()
        nc = Me.EmpScheduleAdapter.Update(Me.SolvaRex.EmpSchedule)
        lwas = lwas Or nc > 0
        EmpScheduleBindingSource.ResumeBinding()
    End Sub
    ''' <summary>
    ''' Keeps a single selection by clearing every other selected appointment. A double click opens
    ''' the editor for the clicked entry.
    ''' </summary>
    Private Sub cal_AppointmentClick(ByVal sender As Object, _
        ByVal e As ComponentGo.Calendars.AppointmentClickEventArgs) Handles cal.AppointmentClick
        Dim a As ComponentGo.Calendars.Appointment
        For Each a In cal.Appointments
            If Not a Is e.Appointment Then
                If a.Selected Then a.Selected = False
            End If
        Next
        e.Appointment.Selected = True
        btnEdit.Enabled = True
        ' The cast relies on the click event args deriving from MouseEventArgs to read the click
        ' count.
        If CType(e, Windows.Forms.MouseEventArgs).Clicks > 1 Then
            Dim dr As SolvaRexDataSet.EmpScheduleRow
            Dim drw() As SolvaRexDataSet.EmpScheduleRow

            Dim oc As New Scheduling2.AppointmentForm
            Dim nr As Integer = 0
            drw = CType(SolvaRex.EmpSchedule.Select("uid=" & e.Appointment.Tag), SolvaRexDataSet.EmpScheduleRow())
            If drw.Length > 0 Then
                dr = drw(0)
                oc.Record = dr
                oc.Record.Emp_ID = dr.Emp_ID
                oc.tbEmployee.Text = GetEmpName(dr.Emp_ID)
                oc.ApptDateDateTimePicker.Value = dr.ApptDate
                oc.NotesComboBox.Text = dr.Notes
                oc.DurationTextBox.Text = dr.duration
                oc.CurrentAppointment = e.Appointment
                oc.ShowRecurrence = False
                oc.cbRecur.Enabled = False
                ' The dialog result is not checked: the record is copied back, and saved whenever
                ' the table has pending changes.
                oc.ShowDialog()

                CopyScheduleToAppointment(oc.Record, e.Appointment, empindexb(oc.Record.Emp_ID))
                If Not SolvaRex.EmpSchedule.GetChanges Is Nothing Then
                    If SolvaRex.EmpSchedule.GetChanges.Rows.Count > 0 Then
                        Me.EmpScheduleBindingSource.EndEdit()
                        nr = Me.EmpScheduleAdapter.Update(Me.SolvaRex.EmpSchedule)
                        lwas = lwas Or nr > 0
                        Me.EmpScheduleBindingSource.ResumeBinding()
                    End If
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' A double click on a resource column creates a new entry at the clicked time, following the
    ''' same save and recurrence steps as ShowNewAppointmentDialog.
    ''' </summary>
    Private Sub cal_DateTimeClick(ByVal sender As Object, ByVal e As ComponentGo.Calendars.DateTimeClickEventArgs) Handles cal.DateTimeClick
        Dim newappt As ComponentGo.Calendars.Appointment
        Dim dr As SolvaRexDataSet.EmpWorkScheduleRow
        Dim drw() As SolvaRexDataSet.EmpWorkScheduleRow
        If CType(e, Windows.Forms.MouseEventArgs).Clicks = 2 And e.ResourceIndex >= 0 Then
            Dim ec As New Scheduling2.AppointmentForm
            Dim nr As Integer = 0
            ec.Record = SolvaRex.EmpSchedule.NewEmpScheduleRow()
            ec.ApptDateDateTimePicker.Value = e.DateTime
            newappt = New ComponentGo.Calendars.Appointment
            ' The employee name shown comes from the clicked resource, while Emp_ID below comes
            ' from the calendar's SelectedResource.
            ec.tbEmployee.Text = GetEmpIdFromResource(e.ResourceIndex)
            ec.CurrentAppointment = newappt
            ec.Record.Emp_ID = GetIDFromResource(cal.SelectedResource)
            drw = CType(SolvaRex.EmpWorkSchedule.Select("Emp_ID=" & ec.Record.Emp_ID & " AND DOW=" & ec.ApptDateDateTimePicker.Value.DayOfWeek), SolvaRexDataSet.EmpWorkScheduleRow())
            If drw.Length > 0 Then
                dr = drw(0)
                ec.StartTimeText = dr.StartMin
                ec.EndTimeText = dr.EndMin
            End If

            If ec.ShowDialog() = Windows.Forms.DialogResult.OK Then
                SolvaRex.EmpSchedule.AddEmpScheduleRow(ec.Record)
                Me.EmpScheduleBindingSource.EndEdit()
                nr = Me.EmpScheduleAdapter.Update(Me.SolvaRex.EmpSchedule)
                lwas = lwas Or nr > 0
                ' Same single-row refill as in ShowNewAppointmentDialog, so Record holds the
                ' reloaded row before it is copied to the appointment.
                If SolvaRex.EmpSchedule.Rows.Count = 1 Then
                    SolvaRex.EmpSchedule.Clear()
                    EmpScheduleAdapter.Fill(SolvaRex)
                    ec.Record = CType(SolvaRex.EmpSchedule.Rows(0), SolvaRexDataSet.EmpScheduleRow)
                End If
                Me.EmpScheduleBindingSource.ResumeBinding()
                CopyScheduleToAppointment(ec.Record, newappt, empindexb(ec.Record.Emp_ID))
                cal.Appointments.Add(newappt)
                If ec.IsRecurring Then
                    Dim nrow As SolvaRexDataSet.EmpScheduleRow
                    Dim d As Date = newappt.Start
                    d = d.AddDays(7 * ec.RecurWeeks)
                    ' Weekly copies every RecurWeeks weeks through RecurUntil, each saved with its
                    ' own Update before the next.
                    Do While d <= ec.RecurUntil
                        nrow = SolvaRex.EmpSchedule.NewEmpScheduleRow()
                        nrow.Emp_ID = ec.Record.Emp_ID
                        nrow.duration = ec.Record.duration
                        nrow.ApptDate = d
                        nrow.Notes = ec.Record.Notes
                        SolvaRex.EmpSchedule.AddEmpScheduleRow(nrow)
                        Me.EmpScheduleBindingSource.EndEdit()
                        nr = Me.EmpScheduleAdapter.Update(Me.SolvaRex.EmpSchedule)
                        lwas = lwas Or nr > 0
                        newappt = New ComponentGo.Calendars.Appointment
                        Me.EmpScheduleBindingSource.ResumeBinding()
                        CopyScheduleToAppointment(nrow, newappt, empindexb(nrow.Emp_ID))
                        cal.Appointments.Add(newappt)
                        d = d.AddDays(7 * ec.RecurWeeks)
                    Loop
                End If
            End If
        End If
    End Sub
#End Region

#Region " Calendar Deleting "
    Private Sub cal_Deleting(ByVal sender As Object, _
    ByVal e As ComponentGo.Calendars.DeleteEventArgs) Handles cal.Deleting
        ' Any answer other than Yes cancels the delete; with suppression on, the delete proceeds
        ' silently.
        If Not _suppressDeleteConfirm Then
            Dim n As Integer = MsgBox("Delete selected work hours?", MsgBoxStyle.YesNo)
            If n <> MsgBoxResult.Yes Then
                e.Cancel = True
                Exit Sub
            End If
        End If
    End Sub
#End Region

    Private Sub cal_FirstDateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cal.FirstDateChanged
    End Sub

    ''' <summary>
    ''' On mouse down over an appointment, dropping is disabled for generated Off blocks (Tag &lt;=
    ''' 0) and enabled for stored entries. Pressing empty space keeps the previous setting.
    ''' </summary>
    Private Sub cal_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles cal.MouseDown
        Dim a As ComponentGo.Calendars.Appointment = cal.HitAppointmentTest(New Point(e.X, e.Y))
        If Not a Is Nothing Then
            If a.Tag <= 0 Then
                cal.AllowDrop = False
            Else
                cal.AllowDrop = True
            End If
        End If
    End Sub
    Private Sub cal_RecurrenceQuery(ByVal sender As System.Object, ByVal e As ComponentGo.Calendars.RecurrenceQueryEventArgs) Handles cal.RecurrenceQuery
        ' A CanRecur query is always cancelled after the message box.
        If e.Query = ComponentGo.Calendars.RecurrenceQuery.CanRecur Then
            MsgBox("Appointment can be recurred")
            e.Cancel = True
        End If
    End Sub
    Private Sub cal_VisibleColumnsChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cal.VisibleColumnsChanged
    End Sub

    ''' <summary>
    ''' Opens the work hours dialog modally and reloads afterwards whatever its result, so changed
    ''' hours redraw the Off blocks.
    ''' </summary>
    Private Sub EmpHrs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EmpHrs.Click
        Dim f As New ScheduleApp.ScheduleForm
        f.ShowDialog()
        LoadCalendarAppointments()
    End Sub
    ''' <summary>
    ''' Reloads the calendar only when the dialog closes with OK.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim f As New EmployeeSchedule.EmployeeScheduleForm
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then LoadCalendarAppointments()
    End Sub
    ''' <summary>
    ''' Opens that form for the employee on the first selected appointment's column, passing the id
    ''' through _selectedEmployeeId, and reloads on OK.
    ''' </summary>
    Private Sub DeleteEmployeeTimeOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteEmployeeTimeOffToolStripMenuItem.Click
        Dim a As ComponentGo.Calendars.Appointment
        Dim af As ComponentGo.Calendars.Appointment = Nothing
        For Each a In cal.Appointments
            If a.Selected Then
                af = a
                Exit For
            End If
        Next
        If af Is Nothing Then Exit Sub
        Dim fd As New EmployeeSchedule.EmployeeScheduleForm
        fd._selectedEmployeeId = CInt(GetIDFromResource(af.ResourceIndex))
        If fd.ShowDialog = Windows.Forms.DialogResult.OK Then LoadCalendarAppointments()
    End Sub
    Private Sub EditEmployeeTimeOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditEmployeeTimeOffToolStripMenuItem.Click
        EditEmployeeAppointment()
    End Sub
    ''' <summary>
    ''' Has no Handles clause; Button2's Click is routed to Button5_Click instead.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ShowNewAppointmentDialog()
    End Sub
#Region " Date Navigation "
    ''' <summary>
    ''' Changing the picker raises DateTimePicker1_ValueChanged, which moves cal.FirstDate by the
    ''' same day.
    ''' </summary>
    Private Sub btnleft_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnleft.Click
        DateTimePicker1.Value = DateTimePicker1.Value.AddDays(-1)
    End Sub
    Private Sub btnRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRight.Click
        DateTimePicker1.Value = DateTimePicker1.Value.AddDays(1)
    End Sub
#End Region

    Private Sub EmpGrid_ResizeBegin(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ResizeBegin
        ' Writes an empty line to the debug output each time a resize starts.
        Debug.WriteLine("")
    End Sub
End Class
End Namespace
