' Partial form code that prints appointment slips, runs the undo history, adjusts appointment text
' and status, and opens helper dialogs from calendar buttons and menu items. The two print
' handlers follow the same path: they take the first selected calendar appointment, find its row
' in the Appt table by the appointment's Tag, and swap in a report template chosen by AppState
' flags. They then configure the optional picture subreport, load data into a fresh data set, fill
' the report fields, offset the margins and print. Undo reads the SavedAppointments array from its
' end and shrinks it after each successful restore. AutoRefresh and _suppressEvents gate the
' phone-view handlers so that programmatic changes do not trigger extra refreshes.
Imports Localization
Imports Session
Imports Utilities
Imports SolvaRex

Namespace Scheduling3
Partial Public Class SchedulerForm
    Inherits Form

    ''' <summary>
    ''' Exits early when screen access is denied or nothing is selected, and stops when the user
    ''' cancels the dialog. Otherwise it builds and prints the slip only if a matching Appt row
    ''' exists.
    ''' </summary>
    Private Sub PrintNextAppointment(sender As Object, e As EventArgs) Handles Button8.Click
        If AppointmentUtilities.CheckScreenAccess(ResourceStrings.aced(49744), Nothing) = False Then Exit Sub

        ' Only the first selected appointment in calendar order is used, even when several are
        ' selected.
        Dim y As ComponentGo.Calendars.Appointment = Nothing
        For Each item As ComponentGo.Calendars.Appointment In Calendar.Appointments
            If item.Selected = True Then
                y = item
                Exit For
            End If
        Next

        If y Is Nothing Then Exit Sub

        Dim dr As SolvaRexDataSet.ApptRow

        ' OK sets the cellphone flag passed to LoadSaleDetails, Yes continues with it False, and
        ' Cancel aborts. Any other result also continues with the flag False.
        Dim x As New Dialogs5.ConfirmDialog
        Dim cellphone As Boolean = False
        Dim dlgResult As DialogResult = x.ShowDialog
        x.Dispose()
        Select Case dlgResult
            Case DialogResult.OK
                cellphone = True
            Case DialogResult.Yes
            Case DialogResult.Cancel
                Exit Sub
        End Select

        Dim intSelected As Integer = 0
        ' The filter is a resource prefix joined with the appointment's Tag, so Tag must hold the
        ' key text of the Appt row. When no row matches, nothing is printed.
        Dim Dr1() As SolvaRexDataSet.ApptRow = CType(SolvaRex.Appt.Select(ResourceStrings.aced(311342) & y.Tag), SolvaRexDataSet.ApptRow())
        If Dr1.Length > 0 Then
            dr = Dr1(0)

            Dim pb As New SolvaRexDataSet
            ' Both flags are checked independently, so when both are True the second template
            ' replaces the first.
            If AppState.IsReviewed Then
                NextApptReport.Clear()
                NextApptReport.CopyFrom(NextApptReportPOS58)
            End If
            If AppState.IsArchived Then
                NextApptReport.Clear()
                NextApptReport.CopyFrom(NextApptReportPOS582)
            End If
            ' The sale details are merged into a new, empty data set, so the report binds only to
            ' this client's ApptEmail rows.
            pb.Merge(AppointmentUtilities.LoadSaleDetails(dr.Client_ID, cellphone))
            ' This runs after the template copy, because CopyFrom would otherwise overwrite the
            ' picture subreport settings.
            ShowReportPicture(AppState.IsWrapped, AppState.Filter, AppState.Zoom, AppState.Page)
            NextApptReport.DataSource.Recordset = pb.ApptEmail
            NextApptReport.Fields(ResourceStrings.aced(12276)).Text = AppState.State & ResourceStrings.aced(16418) & AppState.FilterText & ResourceStrings.aced(16418) & ResourceStrings.aced(57462) & AppState.SearchText & ResourceStrings.aced(57468) & AppState.SelectedCode
            NextApptReport.Fields(ResourceStrings.aced(178850)).Text = AppState.Extension
            NextApptReport.Fields(ResourceStrings.aced(179058)).Text = AppState.Keyword
            NextApptReport.Fields(ResourceStrings.aced(25464)).Text = GetClientDisplayName(dr.Client_ID, False, True)
            ' The first ApptEmail row decides which pair of fixed texts is used: a null value
            ' gives one fixed text and a blank second field. Otherwise the value is formatted and
            ' the second field takes a value from another column of that row.
            If pb.ApptEmail.Rows(0).IsNull(ResourceStrings.aced(179148)) Then
                NextApptReport.Fields(ResourceStrings.aced(179168)).Text = ResourceStrings.aced(179182)
                NextApptReport.Fields(ResourceStrings.aced(179252)).Text = ""
            Else
                NextApptReport.Fields(ResourceStrings.aced(179168)).Text = ResourceStrings.aced(179268) & Format(pb.ApptEmail.Rows(0)(ResourceStrings.aced(179148)), ResourceStrings.aced(24666))
                NextApptReport.Fields(ResourceStrings.aced(179252)).Text = ResourceStrings.aced(179284) & CStr(pb.ApptEmail.Rows(0)(ResourceStrings.aced(31582)))
            End If
            ' The offset settings are multiplied by 1440 to convert inches into twips, so an
            ' offset of 0.25 becomes 360.
            NextApptReport.Layout.MarginLeft = My.MySettings.Default.ReceiptOffsetX * 1440
            NextApptReport.Layout.MarginTop = My.MySettings.Default.ReceiptOffsetY * 1440

            NextApptReport.Render()
            ' AppState.Notes is used as the printer name. When it is empty, the report is rendered
            ' but never sent to a printer.
            If AppState.Notes.Length > 0 Then
                NextApptReport.Document.PrinterSettings.PrinterName = AppState.Notes
                NextApptReport.Document.Print()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Employee data and calendar resources are reloaded only when the employee dialog returns OK.
    ''' The panel is hidden whatever the result.
    ''' </summary>
    Private Sub EditEmployees(sender As Object, e As EventArgs) Handles btn_EmpOrder.Click

        Dim x As New App.Employees2.EmployeeForm
        Select Case x.ShowDialog
            Case DialogResult.OK
                SolvaRex.Employee.Clear()
                EmpAdapter.Fill(SolvaRex)
                Calendar.Resources.Clear()
                ' AutoRefresh is cleared before the refresh, and OnShowPhoneChanged and
                ' RefreshPhoneView do nothing while it stays False.
                AutoRefresh = False
                RefreshCalendar(False)
            Case Else

        End Select
        x.Dispose()
        EmpPanel.Visible = False

    End Sub
    ''' <summary>
    ''' Works like PrintNextAppointment but has no confirmation dialog. It loads details by the
    ''' appointment's DateBegin and fills the note and validation fields.
    ''' </summary>
    Private Sub PrintNextAppointmentDirect(sender As Object, e As EventArgs) Handles Button9.Click
        If AppointmentUtilities.CheckScreenAccess(ResourceStrings.aced(178804), Nothing) = False Then Exit Sub

        Dim y As ComponentGo.Calendars.Appointment = Nothing
        For Each item As ComponentGo.Calendars.Appointment In Calendar.Appointments
            If item.Selected = True Then
                y = item
                Exit For
            End If
        Next

        If y Is Nothing Then Exit Sub

        Dim intSelected As Integer = 0
        Dim Dr As SolvaRexDataSet.ApptRow

        Dim Dr1() As SolvaRexDataSet.ApptRow = CType(SolvaRex.Appt.Select(ResourceStrings.aced(311342) & y.Tag), SolvaRexDataSet.ApptRow())
        If Dr1.Length > 0 Then
            If AppState.IsReviewed Then
                NextApptReport.Clear()
                NextApptReport.CopyFrom(NextApptReportPOS58)
            End If

            If AppState.IsArchived Then
                NextApptReport.Clear()
                NextApptReport.CopyFrom(NextApptReportPOS582)
            End If
            Dr = Dr1(0)
            Dim pb As New SolvaRexDataSet
            ' Here the rows come from the client and the appointment's start date instead of the
            ' cellphone flag.
            pb.Merge(AppointmentUtilities.LoadSaleDetailsByDate(Dr.Client_ID, y.DateBegin))
            NextApptReport.DataSource.Recordset = pb.ApptEmail
            ShowReportPicture(AppState.IsWrapped, AppState.Filter, AppState.Zoom, AppState.Page)
            NextApptReport.Fields(ResourceStrings.aced(12276)).Text = AppState.State & ResourceStrings.aced(16418) & AppState.FilterText & ResourceStrings.aced(16418) & ResourceStrings.aced(57462) & AppState.SearchText & ResourceStrings.aced(57468) & AppState.SelectedCode
            ' This field gets a fixed resource text, whereas PrintNextAppointment puts
            ' AppState.Extension here.
            NextApptReport.Fields(ResourceStrings.aced(178850)).Text = ResourceStrings.aced(178874)
            ' Combines the client's stored notes and this appointment's own Notes, each preceded
            ' by a resource label.
            NextApptReport.Fields(ResourceStrings.aced(178922)).Text = ResourceStrings.aced(442984) & GetClientNotes(Dr.Client_ID) & ResourceStrings.aced(443018) & Dr.Notes

            NextApptReport.Fields(ResourceStrings.aced(443050)).Text = GetClientValidationMessage(Dr.Client_ID)
            NextApptReport.Fields(ResourceStrings.aced(25464)).Text = GetClientDisplayName(Dr.Client_ID, False, True)
            If pb.ApptEmail.Rows(0).IsNull(ResourceStrings.aced(179148)) Then
                NextApptReport.Fields(ResourceStrings.aced(179168)).Text = ResourceStrings.aced(179182)
                NextApptReport.Fields(ResourceStrings.aced(179252)).Text = ""
            Else
                NextApptReport.Fields(ResourceStrings.aced(179168)).Text = ResourceStrings.aced(179268) & Format(pb.ApptEmail.Rows(0)(ResourceStrings.aced(179148)), ResourceStrings.aced(24666))
                NextApptReport.Fields(ResourceStrings.aced(179252)).Text = ResourceStrings.aced(179284) & CStr(pb.ApptEmail.Rows(0)(ResourceStrings.aced(31582)))
            End If
            NextApptReport.Layout.MarginLeft = My.MySettings.Default.ReceiptOffsetX * 1440
            NextApptReport.Layout.MarginTop = My.MySettings.Default.ReceiptOffsetY * 1440

            NextApptReport.Render()
            ' Only printing is guarded here. A print failure shows its message prefixed by a
            ' resource text, and the form stays open.
            Try
                If AppState.Notes.Length > 0 Then
                    NextApptReport.Document.PrinterSettings.PrinterName = AppState.Notes
                    NextApptReport.Document.Print()
                End If
            Catch ex As Exception
                MsgBox(ResourceStrings.aced(179100) & ex.Message)
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Shows or hides the picture subreport on NextApptReport. When shown, it sets the image source
    ''' and height and chooses left or right top alignment. The same resource name identifies both
    ''' the subreport field and the picture field inside it.
    ''' </summary>
    Public Sub ShowReportPicture(ByVal showPicture As Boolean, ByVal picturePath As String, ByVal heightFactor As Double, ByVal alignment As Integer)
        If showPicture Then
            NextApptReport.Fields(ResourceStrings.aced(152328)).Visible = True 'finds the subreport connected to the main report    
            NextApptReport.Fields(ResourceStrings.aced(152328)).Subreport.Fields(ResourceStrings.aced(152328)).Picture = picturePath 'Finds the image in the subreport
            ' Height is heightFactor rows of ReportRowHeight, so a factor of 2 gives twice
            ' ReportRowHeight.
            NextApptReport.Fields(ResourceStrings.aced(152328)).Subreport.Fields(ResourceStrings.aced(152328)).Height = heightFactor * ReportRowHeight
            ' Only 0 gives top-left alignment, and any other value, negatives included, gives
            ' top-right.
            If alignment = 0 Then
                NextApptReport.Fields(ResourceStrings.aced(152328)).Subreport.Fields(ResourceStrings.aced(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.TopLeft
            Else
                NextApptReport.Fields(ResourceStrings.aced(152328)).Subreport.Fields(ResourceStrings.aced(152328)).PictureAlign = C1.C1Report.PictureAlignEnum.TopRight
            End If
        Else
            NextApptReport.Fields(ResourceStrings.aced(152328)).Visible = False 'finds the subreport connected to the main report         
        End If
    End Sub
    ''' <summary>
    ''' Acts on the first selected appointment only and returns after it, even when no Appt row
    ''' matches.
    ''' </summary>
    Private Sub UpdateAppointmentText(sender As Object, e As EventArgs) Handles ConfirmApptToolStripMenuItem.Click
        For Each y As ComponentGo.Calendars.Appointment In Calendar.Appointments
            If y.Selected = True Then
                Dim dr() As SolvaRexDataSet.ApptRow = CType(SolvaRex.Appt.Select(ResourceStrings.aced(311342) & y.Tag), SolvaRexDataSet.ApptRow())
                If dr.Length > 0 Then
                    Dim pa As SolvaRexDataSet.ApptRow = dr(0)
                    ' Status 0 or 6 is moved to 4, and every other status is left unchanged before
                    ' the label is built.
                    If pa.Status = 0 Or pa.Status = 6 Then pa.Status = 4
                    ' Both branches build the same text of status label, client name, service
                    ' label and notes. When IsPrinting is True, the appointment type is put in
                    ' front, wrapped in two resource texts.
                    If AppState.IsPrinting = False Then
                        y.Text = AppointmentUtilities.GetStatusLabel(pa.Status) & GetClientDisplayName(pa.Client_ID, True, True) & ResourceStrings.aced(16418) & GetServiceLabel(pa.Service_ID, pa.PackagePart_ID) & ResourceStrings.aced(16418) & pa.Notes
                    Else
                        y.Text = ResourceStrings.aced(57462) & pa.ApptType & ResourceStrings.aced(57468) & AppointmentUtilities.GetStatusLabel(pa.Status) & GetClientDisplayName(pa.Client_ID, True, True) & ResourceStrings.aced(16418) & GetServiceLabel(pa.Service_ID, pa.PackagePart_ID) & ResourceStrings.aced(16418) & pa.Notes
                    End If
                    ' A facility name is appended only for a positive Facility_ID, wrapped in a
                    ' pair of resource texts.
                    If pa.Facility_ID > 0 Then
                        y.Text = y.Text & ResourceStrings.aced(440582) & AppointmentUtilities.GetFacilityName(pa.Facility_ID) & ResourceStrings.aced(440592)
                    End If

                    ' The possibly changed status is written back through UpdateAppointmentRecord
                    ' after the calendar text is set.
                    UpdateAppointmentRecord(pa)
                End If
                Exit Sub

            End If
        Next
    End Sub
    ''' <summary>
    ''' Restores the calendar appointment named by the last SavedAppointments entry to its saved
    ''' start, duration and resource. It then drops the last two entries, or clears the array and
    ''' disables the undo menu item when only two remain.
    ''' </summary>
    Private Sub UndoLastChange()
        If SavedAppointments IsNot Nothing Then
            Dim x As ComponentGo.Calendars.Appointment = Nothing
            For Each item As ComponentGo.Calendars.Appointment In Calendar.Appointments
                If item.Tag = SavedAppointments(UBound(SavedAppointments)).Tag Then
                    x = item
                    Exit For
                End If
            Next

            ' When the appointment is no longer on the calendar, its history entry is dropped without a restore.

            Dim docard() As SolvaRexDataSet.ApptRow = CType(SolvaRex.Appt.Select(ResourceStrings.aced(332324) & CStr(SavedAppointments(UBound(SavedAppointments)).Tag)), SolvaRexDataSet.ApptRow())
            ' The restore runs only when both the calendar item and its Appt row are found. Either
            ' way, the history is trimmed below.
            If x IsNot Nothing AndAlso docard.Length > 0 Then
                ' The current placement is kept so that a failed save can put the item back.
                Dim oldStart = x.Start
                Dim oldDuration = x.Duration
                Dim oldResourceIndex = x.ResourceIndex
                x.Start = SavedAppointments(UBound(SavedAppointments)).Start
                x.Duration = SavedAppointments(UBound(SavedAppointments)).Duration
                x.ResourceIndex = SavedAppointments(UBound(SavedAppointments)).ResourceIndex
                ' The calendar item is moved first, then saved and the record updated. On failure
                ' it returns to its old placement and the method exits before trimming, so the
                ' same entry remains available for another try.
                Try
                    SaveAppointment(x, docard(0))
                    UpdateAppointmentRecord(docard(0))
                Catch ex As Exception
                    x.Start = oldStart
                    x.Duration = oldDuration
                    x.ResourceIndex = oldResourceIndex
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
            End If
            ' An upper bound of 1 means two entries are left, so the array is cleared instead of
            ' resized.
            If UBound(SavedAppointments) = 1 Then
                SavedAppointments = Nothing
                UnDoToolStripMenuItem.Enabled = False
            Else
                ' Dropping two entries lowers the upper bound by 2, so six entries (bound 5)
                ' become four (bound 3).
                ReDim Preserve SavedAppointments(UBound(SavedAppointments) - 2) 'get ready for next undo

            End If
        End If
    End Sub
    ''' <summary>
    ''' Same restore and trim as UndoLastChange, but the user must confirm first.
    ''' </summary>
    Private Sub UndoLastChangeConfirmed()
        If SavedAppointments IsNot Nothing Then
            Dim x As ComponentGo.Calendars.Appointment = Nothing
            For Each item As ComponentGo.Calendars.Appointment In Calendar.Appointments
                If item.Tag = SavedAppointments(UBound(SavedAppointments)).Tag Then
                    x = item
                    Exit For
                End If
            Next


            Dim docard() As SolvaRexDataSet.ApptRow = CType(SolvaRex.Appt.Select(ResourceStrings.aced(332324) & CStr(SavedAppointments(UBound(SavedAppointments)).Tag)), SolvaRexDataSet.ApptRow())
            If x IsNot Nothing AndAlso docard.Length > 0 Then
                ' Answering No leaves both the appointment and the history untouched. The question
                ' is only asked when there is something to restore.
                If MsgBox(ResourceStrings.aced(443076), MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

                Dim oldStart = x.Start
                Dim oldDuration = x.Duration
                Dim oldResourceIndex = x.ResourceIndex
                x.Start = SavedAppointments(UBound(SavedAppointments)).Start
                x.Duration = SavedAppointments(UBound(SavedAppointments)).Duration
                x.ResourceIndex = SavedAppointments(UBound(SavedAppointments)).ResourceIndex
                Try
                    SaveAppointment(x, docard(0))
                    UpdateAppointmentRecord(docard(0))
                Catch ex As Exception
                    x.Start = oldStart
                    x.Duration = oldDuration
                    x.ResourceIndex = oldResourceIndex
                    MsgBox(ex.Message)
                    Exit Sub
                End Try
            End If
            If UBound(SavedAppointments) = 1 Then
                SavedAppointments = Nothing
                UnDoToolStripMenuItem.Enabled = False
            Else
                ReDim Preserve SavedAppointments(UBound(SavedAppointments) - 2) 'get ready for next undo

            End If
        End If
    End Sub

    ''' <summary>
    ''' Both the menu item and the button use the confirmed undo.
    ''' </summary>
    Private Sub UndoToolStripClick(sender As Object, e As EventArgs) Handles UnDoToolStripMenuItem.Click
        UndoLastChangeConfirmed()
    End Sub

    Private Sub UndoButtonClick(sender As Object, e As EventArgs) Handles btnUndo.Click
        UndoLastChangeConfirmed()
    End Sub

    ''' <summary>
    ''' The skin is turned off while the modal scheduler form is open, then turned back on from
    ''' saved settings after the calendar is refreshed.
    ''' </summary>
    Private Sub ShowDateRangeDialog(sender As Object, e As EventArgs) Handles Button10.Click
        AppState.ReportSettings.SkinUI1.Active = False
        Dim x As New AppointmentScheduler.SchedulerForm
        ' The other form's TodayDate comes from this form's date editor, reformatted with a
        ' resource pattern and parsed back.
        x.TodayDate = CDate(Format(C1DateEdit1.Value, ResourceStrings.aced(380934)))
        x.ShowDialog()
        x.Dispose()
        RefreshCalendar(False)
        AppState.ReportSettings.SkinUI1.SkinFile = My.MySettings.Default.SkinFile
        AppState.ReportSettings.SkinUI1.Active = My.MySettings.Default.SkinActive
    End Sub

    Private Sub EmployeeList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles EmployeeList.SelectedIndexChanged

    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

    ''' <summary>
    ''' Reuses an open ticket list form when FindOpenForm returns one, otherwise creates one. It
    ''' then resets _ticketForm, sets the id and reloads before showing the form.
    ''' </summary>
    Private Sub OpenReportViewer(sender As Object, e As EventArgs) Handles Button11.Click

        Dim ctrlMissives As TicketManagement.TicketListForm = AppointmentUtilities.FindOpenForm(ResourceStrings.aced(175038))
        If ctrlMissives Is Nothing Then ctrlMissives = New TicketManagement.TicketListForm
        ctrlMissives._ticketForm = Nothing
        ctrlMissives._selectedTxnId = AppointmentUtilities.GetFirstClientId()
        ctrlMissives.ReloadTickets()
        ctrlMissives.Show()
        ctrlMissives.BringToFront()
    End Sub

    ''' <summary>
    ''' Switches AppState.IsPosted with the phone option and refreshes the calendar. Nothing happens
    ''' while AutoRefresh is False.
    ''' </summary>
    Private Sub OnShowPhoneChanged(sender As Object, e As EventArgs) Handles rbShowPhone.CheckedChanged
        If AutoRefresh = False Then Exit Sub
        ' The flag swallows exactly one event, the one raised when this handler checks
        ' rbShowService below.
        If _suppressEvents Then
            _suppressEvents = False
            Exit Sub
        End If
        If rbShowPhone.Checked Then
            ' Without screen access, the handler turns the phone view off and selects the service
            ' option instead. It does not refresh.
            If AppointmentUtilities.CheckScreenAccess(ResourceStrings.aced(179616), Nothing) = False Then
                AppState.IsPosted = False
                _suppressEvents = True
                rbShowService.Checked = True
                Exit Sub
            End If
            AppState.IsPosted = True
        Else
            AppState.IsPosted = False
        End If
        RefreshCalendar(False)
    End Sub
    Private Sub NoOpHandlerC(sender As Object, e As EventArgs)
    End Sub
    Private Sub NoOpHandlerD(sender As Object, e As EventArgs)
    End Sub
    ''' <summary>
    ''' Opens the slot picker for the clicked resource with this calendar's hours and first date. On
    ''' OK it moves the calendar to the picked time and resource and opens the new-appointment
    ''' dialog with 0.
    ''' </summary>
    Private Sub OpenResourceAppointment(sender As Object, e As ComponentGo.Calendars.ResourceClickEventArgs)          'add new appt with new client

        Dim Card As New Scheduling5.AppointmentPickerForm

        Card.Text = ResourceStrings.aced(81640) & GetEmployeeNameByEmpId(e.ResourceIndex)

        Card.Calendar.FirstHour = Calendar.FirstHour
        Card.Calendar.WorkHourBegin = Calendar.WorkHourBegin
        Card.Calendar.WorkHourEnd = Calendar.WorkHourEnd
        Card.Calendar.FirstDate = Calendar.FirstDate
        Card.C1DateEdit1.Value = Card.Calendar.FirstDate
        Card.C1DateEdit1.Value = Card.Calendar.FirstDate

        ' The resource index limits the picker to that resource's appointments, while
        ' NewAppointment passes -1.
        Card.LoadAppointments(Calendar.Appointments, e.ResourceIndex, SolvaRex.Employee)
        If Card.ShowDialog = DialogResult.OK Then
            Calendar.SelectedDateBegin = Card.SelectedDateTime
            Calendar.FirstDate = Format(Card.SelectedDateTime, ResourceStrings.aced(23734))
            Calendar.SelectedResource = e.ResourceIndex

            ShowNewAppointmentDialog(0)
        End If
        Card.Dispose()

    End Sub
    Private Sub OnNewAppointmentClick(sender As Object, e As EventArgs) Handles FindNextAvailableAppointmentToolStripMenuItem.Click
        NewAppointment()
    End Sub
    ''' <summary>
    ''' Like OpenResourceAppointment but not bound to one resource. The picked employee id from the
    ''' picker is passed on, while the calendar's selected resource is set to 0.
    ''' </summary>
    Private Sub NewAppointment()
        Dim Card As New Scheduling5.AppointmentPickerForm
        Card.Text = ResourceStrings.aced(81640) & (GetEmployeeNameByEmpId(0))
        Card.Calendar.FirstHour = Calendar.FirstHour
        Card.Calendar.WorkHourBegin = Calendar.WorkHourBegin
        Card.Calendar.WorkHourEnd = Calendar.WorkHourEnd
        Card.Calendar.FirstDate = Calendar.FirstDate
        Card.C1DateEdit1.Value = Card.Calendar.FirstDate
        Card.C1DateEdit1.Value = Card.Calendar.FirstDate

        Card.LoadAppointments(Calendar.Appointments, -1, SolvaRex.Employee)
        If Card.ShowDialog = DialogResult.OK Then
            Calendar.SelectedDateBegin = Card.SelectedDateTime
            Calendar.FirstDate = Format(Card.SelectedDateTime, ResourceStrings.aced(23734))
            Calendar.SelectedResource = 0

            ShowNewAppointmentDialog(Card._selectedEmployeeId)
        End If
        Card.Dispose()
    End Sub
    Private Sub OnNewAppointmentMenuClick(sender As Object, e As EventArgs) Handles btnNextAppt.Click
        NewAppointment()
    End Sub
    ''' <summary>
    ''' Opens the picker for the first selected appointment that has an Appt row, starting at that
    ''' appointment's date and resource. On OK it opens the new-appointment dialog for the picked
    ''' employee.
    ''' </summary>
    Private Sub EditSelectedAppointment3(sender As Object, e As EventArgs) Handles FindNextAvailableAppointmentToolStripMenuItem1.Click

        For Each x As ComponentGo.Calendars.Appointment In Calendar.Appointments
            If x.Selected = True Then
                Dim dr() As SolvaRexDataSet.ApptRow = CType(SolvaRex.Appt.Select(ResourceStrings.aced(311342) & x.Tag), SolvaRexDataSet.ApptRow())
                If dr.Length > 0 Then
                    Dim pa As SolvaRexDataSet.ApptRow = dr(0)
                    Dim Card As New Scheduling5.AppointmentPickerForm
                    Card.Text = ResourceStrings.aced(81640) & (GetEmployeeName(pa.Emp_ID))
                    Card.Calendar.FirstHour = Calendar.FirstHour
                    Card.Calendar.WorkHourBegin = Calendar.WorkHourBegin
                    Card.Calendar.WorkHourEnd = Calendar.WorkHourEnd
                    ' The picker starts on the appointment's own date, whereas the other picker
                    ' methods start on the calendar's FirstDate.
                    Card.Calendar.FirstDate = CDate(Format(pa.ApptDate, ResourceStrings.aced(24666)))
                    Card.C1DateEdit1.Value = Card.Calendar.FirstDate

                    Card.LoadAppointments(Calendar.Appointments, x.ResourceIndex, SolvaRex.Employee)
                    If Card.ShowDialog = DialogResult.OK Then
                        Calendar.SelectedDateBegin = Card.SelectedDateTime
                        Calendar.FirstDate = Format(Card.SelectedDateTime, ResourceStrings.aced(23734))
                        Calendar.SelectedResource = x.ResourceIndex

                        ShowNewAppointmentDialog(Card._selectedEmployeeId)

                    End If
                    Card.Dispose()

                End If
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Asks for a date for the first selected appointment and calls AddAppointmentAt with the
    ''' appointment's Tag as an integer. It passes the date editor's new value and a moment built
    ''' from the chosen date and the original start.
    ''' </summary>
    Private Sub ChangeSelectedDate(sender As Object, e As EventArgs) Handles CopyAppointmentToNewDateToolStripMenuItem.Click
        Dim x As ComponentGo.Calendars.Appointment = Nothing
        For Each item As ComponentGo.Calendars.Appointment In Calendar.Appointments
            If item.Selected = True Then
                x = item
                Exit For
            End If
        Next

        If x Is Nothing Then Exit Sub


        Dim cal0 As New DateSelection.DateSelectionDialog
        cal0.MonthCalendar1.SelectionStart = CDate(Format(x.Start, ResourceStrings.aced(24666)))
        If cal0.ShowDialog = DialogResult.OK Then
            C1DateEdit1.Value = cal0.SelectedDate
            ' The target is built by joining two formatted strings, the chosen date in one pattern
            ' and x.Start in another, then parsing the result with CDate.
            AddAppointmentAt(CInt(x.Tag), x, CDate(Format(cal0.SelectedDate, ResourceStrings.aced(24666)) & Format(x.Start, ResourceStrings.aced(442818))))

        End If
        cal0.Dispose()

    End Sub
    ''' <summary>
    ''' Asks for a new date for the first selected appointment, then hands it to EditAppointment
    ''' with True.
    ''' </summary>
    Private Sub MoveSelectedAppointment(sender As Object, e As EventArgs) Handles ReScheduleThisAppointmentToolStripMenuItem.Click
        Dim x As ComponentGo.Calendars.Appointment = Nothing
        For Each item As ComponentGo.Calendars.Appointment In Calendar.Appointments
            If item.Selected = True Then
                x = item
                Exit For
            End If
        Next

        If x Is Nothing Then Exit Sub


        Dim cal0 As New DateSelection.DateSelectionDialog
        Dim dte As Date = CDate(Format(x.Start, ResourceStrings.aced(24666)))
        cal0.MonthCalendar1.SelectionStart = dte
        If cal0.ShowDialog = DialogResult.OK Then
            ' _dateEditValue is set before EditAppointment runs, so it holds the picked date
            ' during that call. The date editor is updated only afterward.
            _dateEditValue = cal0.SelectedDate

            EditAppointment(CInt(x.Tag), x, True)

            C1DateEdit1.Value = cal0.SelectedDate

        End If
        cal0.Dispose()
    End Sub
    ''' <summary>
    ''' While AutoRefresh is on, a new phone choice forces the phone view to refresh.
    ''' </summary>
    Private Sub RefreshPhoneView(sender As Object, e As EventArgs) Handles cboPhone.SelectedIndexChanged
        If AutoRefresh Then
            ' Setting False and then True raises CheckedChanged even when the option was already
            ' checked, so OnShowPhoneChanged runs again and refreshes with the new choice.
            rbShowPhone.Checked = False
            rbShowPhone.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Only a Tier above 2 can enter a prepayment, and any other tier sees a message. A receipt
    ''' confirmed with OK is saved as a one-element transaction array.
    ''' </summary>
    Private Sub PrintGiftReceipt(sender As Object, e As EventArgs) Handles PrePaidButton.Click

        If AppState.Tier > 2 Then
            Dim x As New PrePayment.PrePayEntryForm

            If x.ShowDialog = DialogResult.OK Then
                Dim dr(0) As SolvaRexDataSet.PrePayTransactionsRow
                dr(0) = x._receipt
                AppointmentUtilities.SaveTransactions(dr, True)
            End If
            x.Dispose()

        Else
            MsgBox(ResourceStrings.aced(443172))
        End If
    End Sub

End Class
End Namespace
